' Shows, searches and imports rehab buyers for the shared list base. A detail form opens inside a
' container window, with its buttons wired back to this list. Searching swaps the list's entities
' for a collection filtered by dialog criteria. Importing adds each buyer that an import builder
' returns.
Imports AlneLio.RealEstate.Data
Imports AlneLio.RealEstate.Data.EntityClasses
Imports AlneLio.RealEstate.Data.HelperClasses
Imports AlneLio.RealEstate.Data.DatabaseSpecific
Imports AlneLio.RealEstate.Data.FactoryClasses
Imports AlneLio.RealEstate.Data.Builder

Partial Public Class uiRehabBuyersList
    Inherits uiListBase


    Protected Overrides Sub ShowDetail(ByVal value As SD.LLBLGen.Pro.ORMSupportClasses.IEntity2)
        Dim buyer As BuyerEntity = CType(value, BuyerEntity)

        ' New buyers are marked Rehabber; existing ones keep their type.
        If buyer.IsNew Then
            buyer.Discriminator = BuyerBuilder.BuyerTypes.Rehabber
        End If

        Dim containerForm As frmContainer
        Dim detailForm As New frmRehabBuyer(buyer)
        containerForm = New frmContainer(detailForm)

        ' Saves, deletes and new requests from the detail form run through this list's own
        ' methods, while Close shuts the container.
        detailForm.SaveClick = New frmDetail.SaveEntity(AddressOf Me.AddEntity)
        detailForm.DeleteClick = New frmDetail.DeleteEntity(AddressOf Me.RemoveEntity)
        detailForm.NewClick = New frmDetail.NewEntity(AddressOf Me.NewEntity)
        detailForm.CloseClick = New frmDetail.CloseForm(AddressOf containerForm.CloseForm)

        If buyer.Name = "" Then
            containerForm.Text = "Rehab Buyer"
        Else
            containerForm.Text = buyer.Name
        End If

        Me.ShowDetailForm(detailForm)
        containerForm.Show()
        detailForm.Show()
    End Sub

    Public Overrides Sub Search()
        Dim frm As New dlgRehabBuyerSearch

        If frm.ShowDialog = DialogResult.OK Then
            ' The worker runs only around the filter call, which itself runs here and replaces
            ' Entities.
            Me.SearchWorker.RunWorkerAsync()
            Me.Entities = RehabBuyerBuilder.FilterRehabCollection(frm.Profit, frm.MonthlyIncome, frm.MonthlyPayment, frm.SalesPrice, frm.DownPayment, frm.FundingType, frm.FICO)
            Me.SearchWorker.CancelAsync()
        End If
        frm.Dispose()
        frm = Nothing
    End Sub

    Public Overrides Sub Importing()
        Dim builder As New RehabberImportBuilder
        builder.Importing()

        Dim entity As BuyerEntity
        ' Imported buyers go through AddEntity, the same path as a save from the detail form.
        If builder.ImportedEntities.Count > 0 Then
            For Each entity In builder.ImportedEntities
                Me.AddEntity(entity)
            Next
            entity = Nothing
        End If
        builder = Nothing
    End Sub
End Class
