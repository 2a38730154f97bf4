Imports AlneLio.RealEstate.Data.EntityClasses
Imports SD.LLBLGen.Pro.ORMSupportClasses

''' <summary>
''' Supplier grid of the contact list. A row opens in frmSupplier inside a frmContainer,
''' and that form's Save, Delete and New come back to this list.
''' </summary>
Public Class uiSupplierList

    Protected Overrides Sub ShowDetail(ByVal value As IEntity2)
        Dim entity As SupplierEntity = CType(value, SupplierEntity)
        Dim form As New frmSupplier(entity)
        Dim container As New frmContainer(form)

        form.SaveClick = New frmDetail.SaveEntity(AddressOf Me.AddEntity)
        form.DeleteClick = New frmDetail.DeleteEntity(AddressOf Me.RemoveEntity)
        form.NewClick = New frmDetail.NewEntity(AddressOf Me.NewEntity)
        form.CloseClick = New frmDetail.CloseForm(AddressOf container.CloseForm)

        ' In VB a Nothing name also equals "", so an unnamed supplier gets the generic caption.
        If entity.Name = "" Then
            container.Text = "Supplier"
        Else
            container.Text = entity.Name
        End If

        Me.ShowDetailForm(form)

        container.Show()
        form.Show()
    End Sub

    Public Overrides Sub Search()
        Dim dlg As New dlgSupplierSearch
        ' Cancelling keeps the current rows; OK replaces them with the matches.
        If dlg.ShowDialog = DialogResult.OK Then
            Me.Entities = Builder.SupplierBuilder.FilterCollection(dlg.MaterialName, dlg.Area, dlg.City, dlg.State)
        End If
        dlg.Dispose()
        dlg = Nothing
    End Sub

    Public Overrides Sub Importing()
        Dim importer As New SupplierImportBuilder
        ' ImportedEntities is set only when the wizard finished, so a cancelled import adds nothing.
        If importer.Importing() Then
            For Each entity As SupplierEntity In importer.ImportedEntities
                Me.AddEntity(entity)
            Next
        End If
        importer = Nothing
    End Sub

End Class
