Imports AlneLio.RealEstate.Data.EntityClasses
Imports SD.LLBLGen.Pro.ORMSupportClasses

''' <summary>
''' Real Estate Agent grid of the contact list. A row opens in frmAgent inside a frmContainer,
''' and that form's Save, Delete and New come back to this list.
''' </summary>
Public Class uiAgentList

    Protected Overrides Sub ShowDetail(ByVal value As IEntity2)
        Dim entity As AgentEntity = CType(value, AgentEntity)
        Dim form As New frmAgent(entity)
        Dim container As New frmContainer(form)

        form.SaveClick = New frmDetail.SaveEntity(AddressOf Me.AddEntity)
        form.DeleteClick = New frmDetail.DeleteEntity(AddressOf Me.RemoveEntity)
        form.NewClick = New frmDetail.NewEntity(AddressOf Me.NewEntity)
        form.CloseClick = New frmDetail.CloseForm(AddressOf container.CloseForm)

        ' In VB a Nothing name also equals "", so an unnamed real estate agent gets the generic caption.
        If entity.Name = "" Then
            container.Text = "Real Estate Agent"
        Else
            container.Text = entity.Name
        End If

        Me.ShowDetailForm(form)

        container.Show()
        form.Show()
    End Sub

    Public Overrides Sub Search()
        Dim dlg As New dlgAgentSearch
        ' Cancelling keeps the current rows; OK replaces them with the matches.
        If dlg.ShowDialog = DialogResult.OK Then
            Me.Entities = Builder.AgentBuilder.FilterCollection(dlg.Area, dlg.City, dlg.State)
        End If
        dlg.Dispose()
        dlg = Nothing
    End Sub

    Public Overrides Sub Importing()
        Dim importer As New AgentImportBuilder
        ' ImportedEntities is set only when the wizard finished, so a cancelled import adds nothing.
        If importer.Importing() Then
            For Each entity As AgentEntity In importer.ImportedEntities
                Me.AddEntity(entity)
            Next
        End If
        importer = Nothing
    End Sub

End Class
