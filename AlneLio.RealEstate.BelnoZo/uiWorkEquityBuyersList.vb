' Lists work equity buyers and supplies the detail, search and import steps the base list class
' calls through overrides. Buyers come back to the list through inherited members: the detail
' form's save callback and the import loop both use AddEntity, while a confirmed search replaces
' Entities.
Imports AlneLio.RealEstate.Data
Imports AlneLio.RealEstate.Data.EntityClasses
Imports AlneLio.RealEstate.Data.EntityFactories
Imports AlneLio.RealEstate.Data.HelperClasses
Imports SD.LLBLGen.Pro.ORMSupportClasses
Imports DevExpress.XtraGrid.Views.Base
Imports DevExpress.XtraGrid.Views.Grid
Imports AlneLio.SDK
Public Class uiWorkEquityBuyersList


    Protected Overrides Sub ShowDetail(ByVal value As IEntity2)
        Dim buyer As BuyerEntity = DirectCast(value, BuyerEntity)

        ' Only unsaved buyers are tagged as work equity, so an existing record keeps its loaded
        ' discriminator.
        If buyer.IsNew Then
            buyer.Discriminator = Data.Builder.BuyerBuilder.BuyerTypes.WorkEquity
        End If

        Dim ctl As New frmWorkEquity(buyer)
        Dim frm As New frmContainer(ctl)

        ' The editor's buttons call back into this list's inherited members, while Close goes to
        ' the hosting container form.
        ctl.SaveClick = AddressOf AddEntity
        ctl.DeleteClick = AddressOf RemoveEntity
        ctl.NewClick = AddressOf NewEntity
        ctl.CloseClick = AddressOf frm.CloseForm

        ' In Visual Basic a Nothing string also equals "", so a buyer with no name still gets the
        ' generic title.
        If buyer.Name = "" Then
            frm.Text = "Work Equity Buyer"
        Else
            frm.Text = buyer.Name
        End If

        ShowDetailForm(ctl)
        frm.Show()
        ctl.Show()
    End Sub


    Public Overrides Sub Search()
        Dim dlg As New dlgWorkEquityBuyerSearch
        If dlg.ShowDialog() = DialogResult.OK Then

            ' Entities is replaced only when the dialog returns OK; on cancel the current list
            ' stays.
            Entities = Builder.WorkEquityBuilder.FilterWorkCollection(dlg.MoveInDate, _
                                                                      dlg.MonthlyIncome, _
                                                                      dlg.MonthlyPayment, _
                                                                      dlg.SalesPrice, _
                                                                      dlg.DownPayment, _
                                                                      dlg.FundingType, _
                                                                      dlg.FICO, dlg.WorkType)
        End If
        ' Runs whatever the dialog result, releasing the modal form.
        dlg.Dispose()
        dlg = Nothing
    End Sub

    Public Overrides Sub Importing()
        Dim bld As New WorkEquityImportBuilder
        bld.Importing()
        Dim entity As BuyerEntity
        If bld.ImportedEntities.Count > 0 Then
            ' Each imported buyer goes through AddEntity, the same route the detail form's Save
            ' uses.
            For Each entity In bld.ImportedEntities
                AddEntity(entity)
            Next
            entity = Nothing
        End If
        bld = Nothing
    End Sub
End Class
