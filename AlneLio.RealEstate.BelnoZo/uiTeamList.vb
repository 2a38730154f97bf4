Imports AlneLio.RealEstate.Data.EntityClasses
Imports SD.LLBLGen.Pro.ORMSupportClasses

''' <summary>
''' Team Member grid of the contact list. A row opens in frmTeam inside a frmContainer,
''' and that form's Save, Delete and New come back to this list.
''' </summary>
Public Class uiTeamList

    Protected Overrides Sub ShowDetail(ByVal value As IEntity2)
        Dim entity As TeamEntity = CType(value, TeamEntity)
        Dim form As New frmTeam(entity)
        Dim container As New frmContainer(form)

        form.SaveClick = New frmDetail.SaveEntity(AddressOf Me.AddEntity)
        form.DeleteClick = New frmDetail.DeleteEntity(AddressOf Me.RemoveEntity)
        form.NewClick = New frmDetail.NewEntity(AddressOf Me.NewEntity)
        form.CloseClick = New frmDetail.CloseForm(AddressOf container.CloseForm)

        ' In VB a Nothing name also equals "", so an unnamed team member gets the generic caption.
        If entity.Name = "" Then
            container.Text = "Team Member"
        Else
            container.Text = entity.Name
        End If

        Me.ShowDetailForm(form)

        container.Show()
        form.Show()
    End Sub

    Public Overrides Sub Importing()
        Dim importer As New TeamImportBuilder
        ' ImportedEntities is set only when the wizard finished, so a cancelled import adds nothing.
        If importer.Importing() Then
            For Each entity As TeamEntity In importer.ImportedEntities
                Me.AddEntity(entity)
            Next
        End If
        importer = Nothing
    End Sub

End Class
