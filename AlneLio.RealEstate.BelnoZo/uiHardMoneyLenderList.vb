' Opens hard money lender records in a detail form hosted by a container window, and adds lenders
' produced by an import builder. ShowDetail connects the form's save, delete, new and close
' callbacks back to this list and to the container, while Importing hands each imported lender to
' AddEntity.
Imports AlneLio.RealEstate.Data.FactoryClasses
Imports AlneLio.RealEstate.Data.EntityClasses
Imports SD.LLBLGen.Pro.ORMSupportClasses
Public Class uiHardMoneyLenderList

    Protected Overrides Sub ShowDetail(ByVal value As SD.LLBLGen.Pro.ORMSupportClasses.IEntity2)

        Dim entity As LenderEntity = CType(value, LenderEntity)

        ' Only unsaved lenders are tagged as hard money, so existing records keep their stored
        ' type.
        If entity.IsNew Then
            entity.Discriminator = Data.Builder.LenderBuilder.LenderTypes.HardMoney
        End If

        Dim container As frmContainer
        Dim form As New frmHardMoney(CType(value, LenderEntity))

        container = New frmContainer(form)

        form.SaveClick = New frmDetail.SaveEntity(AddressOf Me.AddEntity)
        form.DeleteClick = New frmDetail.DeleteEntity(AddressOf Me.RemoveEntity)
        form.NewClick = New frmDetail.NewEntity(AddressOf Me.NewEntity)
        form.CloseClick = New frmDetail.CloseForm(AddressOf container.CloseForm)

        ' An unnamed lender gets a generic window caption.
        If entity.Name = "" Then
            container.Text = "Hard Money Lender"
        Else
            container.Text = entity.Name
        End If

        Me.ShowDetailForm(form)

        container.Show()
        form.Show()


    End Sub

    Public Overrides Sub Importing()
        'Implement importing code for detail
        Dim importer As New HardmoneyImportBuilder
        importer.Importing()
        Dim ContactEntity As LenderEntity
        If importer.ImportedEntities.Count > 0 Then
            ' Each imported lender goes through AddEntity, the same path a save from the detail
            ' form takes.
            For Each ContactEntity In importer.ImportedEntities
                AddEntity(ContactEntity)
            Next
            ContactEntity = Nothing
        End If
        importer = Nothing
    End Sub

End Class
