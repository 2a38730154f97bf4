' Presents retail buyers in a list form built on frmContactList. The constructor hands the base
' form a buyer-specific list control and a BuyerEntity collection, and the LoadEntities override
' fills the list from RetailBuyerBuilder.GetBuyers. Each toolbar item handler forwards to a method
' of the base form, so this form adds no data handling of its own. Printing, charting, reminders
' and letter schedules act on the rows currently selected in uiList and do nothing when none are
' selected. Reports and charts use the buyer variants of the PrintItem enums.
Imports AlneLio.RealEstate.Data
Imports AlneLio.RealEstate.Data.EntityClasses
Imports AlneLio.RealEstate.Data.FactoryClasses
Imports AlneLio.RealEstate.Data.HelperClasses
Imports AlneLio.RealEstate.Data.DatabaseSpecific
Imports SD.LLBLGen.Pro.ORMSupportClasses
Imports DevExpress.XtraBars

Public Class frmRetailList
    Inherits frmContactList

    Public Sub New()
        ' The base form receives the list control and a new empty typed collection before
        ' InitializeComponent runs, so changing either type changes which entities the shared
        ' contact-list logic works on.
        MyBase.New(New uiRetailBuyerList, New EntityCollection(Of BuyerEntity))

        'This call is required by the Windows Form Designer.
        InitializeComponent()

        'Add any initialization after the InitializeComponent() call.
        Me.GridLayoutName = "RetailBuyersList"
    End Sub
    ''' <summary>
    ''' Overrides the base hook for loading data by replacing the list's Entities with whatever
    ''' RetailBuyerBuilder.GetBuyers returns.
    ''' </summary>
    Protected Overrides Sub LoadEntities()
        Me.uiList.Entities = Builder.RetailBuyerBuilder.GetBuyers
    End Sub
    ''' <summary>
    ''' These handlers only forward to base-class operations, so the close, delete, export, import,
    ''' new, open, refresh and save behaviour lives in frmContactList.
    ''' </summary>
    Private Sub itmClose_ItemClick(ByVal sender As Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles itmClose.ItemClick
        Me.CloseForm()
    End Sub
    Private Sub itmDelete_ItemClick(ByVal sender As Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles itmDelete.ItemClick
        Me.DeleteItems()
    End Sub
    Private Sub itmExportHTML_ItemClick(ByVal sender As Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles itmExportHTML.ItemClick
        Me.ExportHTML()
    End Sub
    Private Sub itmExportExcel_ItemClick(ByVal sender As Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles itmExportExcel.ItemClick
        Me.ExportExcel()
    End Sub
    Private Sub itmExportMHT_ItemClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles itmExportMHT.ItemClick
        Me.ExportMHT()
    End Sub
    Private Sub itmExportPDF_ItemClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles itmExportPDF.ItemClick
        Me.ExportPDF()
    End Sub
    Private Sub itmExportRTF_ItemClick(ByVal sender As Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles itmExportRTF.ItemClick
        Me.ExportRTF()
    End Sub
    Private Sub itmImport_ItemClick(ByVal sender As Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles itmImport.ItemClick
        Me.Importing()
    End Sub
    Private Sub itmNew_ItemClick(ByVal sender As Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles itmNew.ItemClick
        Me.NewItem()
    End Sub
    Private Sub itmOpen_ItemClick(ByVal sender As Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles itmOpen.ItemClick
        Me.OpenItem()
    End Sub
    Private Sub itmRefresh_ItemClick(ByVal sender As Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles itmRefresh.ItemClick
        Me.RefreshData()
    End Sub
    Private Sub itmSave_ItemClick(ByVal sender As Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles itmSave.ItemClick
        Me.SaveAll()
    End Sub
    Private Sub itmPrintLetter_ItemClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles itmPrintLetter.ItemClick
        ' Selection is checked first so that the printing routine never receives an empty row set;
        ' the same guard recurs in every selection-based handler below.
        If Me.uiList.GetSelectedRows.Count = 0 Then Exit Sub

        PrintItem.PrintLetter(Me.uiList.GetSelectedRows)
    End Sub

    Private Sub itmPrintEnvelope_ItemClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles itmPrintEnvelope.ItemClick
        If uiList.GetSelectedRows.Count = 0 Then Return
        PrintItem.PrintEnvelopes(uiList.GetSelectedRows)
    End Sub
    Private Sub itmPrintReport_ItemClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles itmPrintReport.ItemClick
        If Me.uiList.GetSelectedRows.Count = 0 Then Exit Sub

        ' BuyerReport picks the buyer layout among the PrintItem report types.
        PrintItem.PrintReport(Me.uiList.GetSelectedRows, PrintItem.ReportType.BuyerReport)
    End Sub

    Private Sub itmReminder_ItemClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles itmReminder.ItemClick
        If Me.uiList.GetSelectedRows.Count = 0 Then Exit Sub

        ' A ScheduleContactItem is built over the selected rows and then asked to set reminders;
        ' the reference is cleared once that is done.
        Dim SItem As New ScheduleContactItem(Me.uiList.GetSelectedRows)
        SItem.SetReminders()
        SItem = Nothing
    End Sub

    Private Sub itmScheduleLetter_ItemClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles itmScheduleLetter.ItemClick
        If Me.uiList.GetSelectedRows.Count = 0 Then Exit Sub

        Dim SItem As New ScheduleContactItem(Me.uiList.GetSelectedRows)
        SItem.SetLetterSchedule()
        SItem = Nothing
    End Sub

    Private Sub itmChart_ItemClick(ByVal sender As Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles itmChart.ItemClick
        If Me.uiList.GetSelectedRows.Count = 0 Then Exit Sub

        ' Charts use the BuyerChart type, which matches the buyer report above.
        PrintItem.PrintChart(Me.uiList.GetSelectedRows, PrintItem.ChartType.BuyerChart)
    End Sub

End Class
