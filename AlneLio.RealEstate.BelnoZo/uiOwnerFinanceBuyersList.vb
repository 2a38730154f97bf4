' Lists owner-finance buyers and opens each one in a container form whose save, delete, new and
' close buttons call back into this list's own handlers. Search replaces the shown entities with a
' collection filtered on the dialog's criteria. Import passes each imported buyer through
' AddEntity, the same handler the save button uses.
Imports AlneLio.RealEstate.Data.EntityClasses
Imports AlneLio.RealEstate.Data
Imports AlneLio.RealEstate.Data.Builder
Imports SD.LLBLGen.Pro.ORMSupportClasses

Public Class uiOwnerFinanceBuyersList

    Protected Overrides Sub ShowDetail(ByVal value As SD.LLBLGen.Pro.ORMSupportClasses.IEntity2)
        Dim obj As BuyerEntity = CType(value, BuyerEntity)
        ' Only new buyers are stamped, so an existing buyer keeps the discriminator it was loaded
        ' with.
        If obj.IsNew Then
            obj.Discriminator = BuyerBuilder.BuyerTypes.OwnerFinance
        End If
        Dim frmCon As New frmContainer(New frmOwnerFinance(obj))

        frmCon.frmManager.SaveClick = AddressOf AddEntity
        frmCon.frmManager.DeleteClick = AddressOf RemoveEntity
        frmCon.frmManager.NewClick = AddressOf NewEntity
        frmCon.frmManager.CloseClick = AddressOf frmCon.CloseForm
        ' An empty name, as on a fresh buyer, falls back to a generic caption.
        If obj.Name = "" Then
            frmCon.Text = "Owner Finance Buyer"
        Else
            frmCon.Text = obj.Name
        End If

        ShowDetailForm(frmCon.frmManager)
        frmCon.Show()
        frmCon.frmManager.Show()

    End Sub

    Public Overrides Sub Search()
        Dim dlg As New dlgOwnerFinanceBuyerSearch
        ' On cancel the current entities are left unchanged.
        If dlg.ShowDialog() = DialogResult.OK Then
            Me.Entities = OwnerFinanceBuilder.FilterOwnerFinanceCollection(dlg.MoveInDate, dlg.MonthlyIncome, dlg.MonthlyPayment, dlg.SalesPrice, dlg.DownPayment, dlg.FundingType, dlg.FICO)

        End If
        dlg.Dispose()
        dlg = Nothing
    End Sub

    Public Overrides Sub Importing()


        Dim ob As New OwnerFinanceImportBuilder
        ob.Importing()
        If ob.ImportedEntities.Count > 0 Then
            Dim ent As BuyerEntity
            For Each ent In ob.ImportedEntities
                Me.AddEntity(ent)
            Next
            ent = Nothing
        End If
        ob = Nothing

    End Sub
End Class
