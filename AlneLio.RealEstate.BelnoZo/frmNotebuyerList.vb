' A list window for note buyer lenders, built on the shared contact-list form. The constructor
' hands the base form a lender list control and an empty lender collection. The LoadEntities
' override fills that list from the note buyer builder. Each toolbar handler forwards to a
' base-form operation or to a print or scheduling helper. Handlers that act on a selection first
' check that at least one row is chosen.
Imports AlneLio.RealEstate.Data.EntityClasses
Imports AlneLio.RealEstate.Data.FactoryClasses
Imports AlneLio.RealEstate.Data.HelperClasses
Imports AlneLio.RealEstate.Data
Imports SD.LLBLGen.Pro.ORMSupportClasses

Public Class frmNotebuyerList
    Inherits frmContactList

    Public Sub New()
        ' VB requires MyBase.New as the first statement, so the list control and the typed lender
        ' collection reach the base form before the designer components are created.
        MyBase.New(New uiNoteBuyerLenderList, New AlneLio.RealEstate.Data.HelperClasses.EntityCollection(Of LenderEntity))
        InitializeComponent()
        ' Set after InitializeComponent, so this value is in place once the designer setup has
        ' finished.
        Me.GridLayoutName = "NoteBuyerLendersList"
    End Sub

    Protected Overrides Sub LoadEntities()
        ' Replaces the base loading step, so the grid shows the lenders returned by the note buyer
        ' builder.
        uiList.Entities = Builder.NoteBuyerBuilder.GetLenders()
    End Sub

    ''' <summary>
    ''' This handler and the ones below up to the Save item pass the click straight to the inherited
    ''' operation, with no handling of their own.
    ''' </summary>
    Private Sub itmClose_ItemClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles itmClose.ItemClick
        CloseForm()
    End Sub

    Private Sub itmDelete_ItemClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles itmDelete.ItemClick
        DeleteItems()
    End Sub

    Private Sub itmExportHTML_ItemClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles itmExportHTML.ItemClick
        ExportHTML()
    End Sub

    Private Sub itmExportExcel_ItemClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles itmExportExcel.ItemClick
        ExportExcel()
    End Sub

    Private Sub itmExportMHT_ItemClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles itmExportMHT.ItemClick
        ExportMHT()
    End Sub

    Private Sub itmExportPDF_ItemClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles itmExportPDF.ItemClick
        ExportPDF()
    End Sub

    Private Sub itmExportRTF_ItemClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles itmExportRTF.ItemClick
        ExportRTF()
    End Sub

    Private Sub itmImport_ItemClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles itmImport.ItemClick
        Importing()
    End Sub

    Private Sub itmNew_ItemClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles itmNew.ItemClick
        NewItem()
    End Sub

    Private Sub itmOpen_ItemClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles itmOpen.ItemClick
        OpenItem()
    End Sub

    Private Sub itmRefresh_ItemClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles itmRefresh.ItemClick
        RefreshData()
    End Sub

    Private Sub itmSave_ItemClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles itmSave.ItemClick
        SaveAll()
    End Sub

    Private Sub itmPrintLetter_ItemClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles itmPrintLetter.ItemClick
        ' Exits when no rows are selected, so PrintLetter never receives an empty selection; the
        ' selection is then read a second time for the call.
        If Me.uiList.GetSelectedRows.Count = 0 Then Exit Sub
        PrintItem.PrintLetter(Me.uiList.GetSelectedRows())
    End Sub

    Private Sub itmPrintEnvelope_ItemClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles itmPrintEnvelope.ItemClick
        ' Return here has the same effect as Exit Sub in the sibling handlers: nothing is printed
        ' without a selection.
        If uiList.GetSelectedRows.Count = 0 Then Return
        PrintItem.PrintEnvelopes(uiList.GetSelectedRows)
    End Sub

    Private Sub itmPrintReport_ItemClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles itmPrintReport.ItemClick
        If Me.uiList.GetSelectedRows.Count = 0 Then Exit Sub
        ' The lender report type picks which report PrintReport produces for the selected rows.
        PrintItem.PrintReport(Me.uiList.GetSelectedRows(), PrintItem.ReportType.LenderReport)
    End Sub

    Private Sub itmReminder_ItemClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles itmReminder.ItemClick
        If Me.uiList.GetSelectedRows.Count = 0 Then Exit Sub
        ' The scheduling object exists only inside the With block; it is built over the current
        ' selection and then used for the single reminder call.
        With New ScheduleContactItem(Me.uiList.GetSelectedRows)
            .SetReminders()
        End With
    End Sub

    Private Sub itmScheduleLetter_ItemClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles itmScheduleLetter.ItemClick
        If Me.uiList.GetSelectedRows.Count = 0 Then Exit Sub
        ' Same pattern as the reminder handler, but sets a letter schedule for the selected
        ' contacts.
        With New ScheduleContactItem(Me.uiList.GetSelectedRows)
            .SetLetterSchedule()
        End With
    End Sub

    Private Sub itmChart_ItemClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles itmChart.ItemClick
        If Me.uiList.GetSelectedRows.Count = 0 Then Exit Sub
        ' The lender chart type chooses the chart drawn for the selected rows, and the
        ' empty-selection guard above applies here too.
        PrintItem.PrintChart(Me.uiList.GetSelectedRows(), PrintItem.ChartType.LenderChart)
    End Sub
End Class
