Imports AlneLio.RealEstate.Data.EntityClasses
Imports SD.LLBLGen.Pro.ORMSupportClasses

''' <summary>
''' Doorknocker grid of the contact list. A row opens in frmDoorKnocker inside a frmContainer,
''' and that form's Save, Delete and New come back to this list.
''' </summary>
Public Class uiDoorknockerList

    Protected Overrides Sub ShowDetail(ByVal value As IEntity2)
        Dim entity As DoorknockerEntity = CType(value, DoorknockerEntity)
        Dim form As New frmDoorKnocker(entity)
        Dim container As New frmContainer(form)

        form.SaveClick = New frmDetail.SaveEntity(AddressOf Me.AddEntity)
        form.DeleteClick = New frmDetail.DeleteEntity(AddressOf Me.RemoveEntity)
        form.NewClick = New frmDetail.NewEntity(AddressOf Me.NewEntity)
        form.CloseClick = New frmDetail.CloseForm(AddressOf container.CloseForm)

        ' In VB a Nothing name also equals "", so an unnamed doorknocker gets the generic caption.
        If entity.Name = "" Then
            container.Text = "Doorknocker"
        Else
            container.Text = entity.Name
        End If

        Me.ShowDetailForm(form)

        container.Show()
        form.Show()
    End Sub

    Public Overrides Sub Search()
        Dim dlg As New dlgDoorknockerSearch
        ' Cancelling keeps the current rows; OK replaces them with the matches.
        If dlg.ShowDialog = DialogResult.OK Then
            Me.Entities = Builder.DoorknockerBuilder.FilterCollection(dlg.Area, dlg.City, dlg.State)
        End If
        dlg.Dispose()
        dlg = Nothing
    End Sub

    Public Overrides Sub Importing()
        Dim importer As New DoorknockerImportBuilder
        ' ImportedEntities is set only when the wizard finished, so a cancelled import adds nothing.
        If importer.Importing() Then
            For Each entity As DoorknockerEntity In importer.ImportedEntities
                Me.AddEntity(entity)
            Next
        End If
        importer = Nothing
    End Sub

End Class
