' Lists retail buyers and opens a detail form for one buyer inside a container window. The form's
' save, delete, new and close actions are wired back to this list's AddEntity, RemoveEntity and
' NewEntity and to the container's CloseForm. Search replaces the listed entities with a filtered
' collection, and import adds each imported buyer through AddEntity.
Imports System.ComponentModel
Imports AlneLio.RealEstate.Data
Imports AlneLio.RealEstate.Data.EntityClasses
Imports AlneLio.RealEstate.Data.CollectionClasses

Public Class uiRetailBuyerList

    Protected Overrides Sub ShowDetail(ByVal value As SD.LLBLGen.Pro.ORMSupportClasses.IEntity2)
        Dim Entity As BuyerEntity = CType(value, BuyerEntity)

        ' A new buyer is marked as retail before the detail form receives it.
        If Entity.IsNew Then Entity.Discriminator = Data.Builder.BuyerBuilder.BuyerTypes.Retail

        Dim Detail As New frmRetailBuyer(Entity)
        Dim Container As New frmContainer(Detail)

        Detail.SaveClick = New frmDetail.SaveEntity(AddressOf AddEntity)
        Detail.DeleteClick = New frmDetail.DeleteEntity(AddressOf RemoveEntity)
        Detail.NewClick = New frmDetail.NewEntity(AddressOf NewEntity)
        ' Close is routed to the container so closing the detail also closes its host window.
        Detail.CloseClick = New frmDetail.CloseForm(AddressOf Container.CloseForm)

        ' An unnamed buyer, such as a new one, gets a generic caption.
        If Entity.Name = "" Then
            Container.Text = "Retail Buyer"
        Else
            Container.Text = Entity.Name
        End If

        ShowDetailForm(Detail)

        CType(Container, System.Windows.Forms.Form).Show()
        Detail.Show()

    End Sub

    Public Overrides Sub Search()
        Dim dlg As New dlgRetailBuyerSearch
        ' Any result other than OK leaves the current list unchanged.
        If dlg.ShowDialog = System.Windows.Forms.DialogResult.OK Then
            Me.Entities = Builder.RetailBuyerBuilder.FilterRetailCollection(dlg.MoveInDate, dlg.MonthlyIncome, dlg.MonthlyPayment, dlg.SalesPrice, dlg.DownPayment, dlg.FundingType, dlg.FICO)
        End If
        dlg.Dispose()
        dlg = Nothing
    End Sub

    Public Overrides Sub Importing()
        Dim bld As New RetailBuyerImportBuilder
        bld.Importing()
        ' When nothing was imported, the list is left as it was.
        If bld.ImportedEntities.Count > 0 Then
            Dim col As BuyerEntity
            For Each col In bld.ImportedEntities
                Me.AddEntity(col)
            Next
            col = Nothing
        End If
        bld = Nothing
    End Sub

End Class
