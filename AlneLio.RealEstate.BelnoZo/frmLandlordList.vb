' A list window for landlord contacts, built on the shared contact-list form. The constructor
' hands the base a list control and an empty collection of BuyerEntity, and LoadEntities fills the
' list from LandlordBuilder.GetBuyers. Each toolbar command hands off to a shared routine;
' printing and scheduling commands first check that at least one row is selected, then pass the
' selected rows on.
Imports DevExpress.XtraBars
Imports AlneLio.RealEstate.Data.HelperClasses
Imports AlneLio.RealEstate.Data.EntityClasses
Imports AlneLio.RealEstate.Data.Builder

Public Class frmLandlordList
    Inherits frmContactList

    Public Sub New()
        ' The list control and the empty collection go to the base constructor before
        ' InitializeComponent runs, so the base form holds them before the designer controls
        ' exist.
        MyBase.New(New uiLandlordList, New EntityCollection(Of BuyerEntity))
        InitializeComponent()
        ' Sets the name for this list's grid layout once the components are built.
        Me.GridLayoutName = "LandlordBuyerList"
    End Sub

    ''' <summary>
    ''' Overrides the base loading step so that this form's rows come from the landlord builder.
    ''' Whatever the list held before is replaced with the new result.
    ''' </summary>
    Protected Overrides Sub LoadEntities()
        uiList.Entities = LandlordBuilder.GetBuyers
    End Sub

#Region " Button Commands "
    ''' <summary>
    ''' These handlers only route toolbar clicks to the matching list-form routines. Any change to
    ''' close, delete, export, import, open, refresh or save behaviour belongs in those routines,
    ''' not here.
    ''' </summary>
    Private Sub itmClose_ItemClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles itmClose.ItemClick
        Me.CloseForm()
    End Sub

    Private Sub itmDelete_ItemClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles itmDelete.ItemClick
        Me.DeleteItems()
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
        Me.NewItem()
    End Sub

    Private Sub itmOpen_ItemClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles itmOpen.ItemClick
        Me.OpenItem()
    End Sub

    Private Sub itmRefresh_ItemClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles itmRefresh.ItemClick
        RefreshData()
    End Sub

    Private Sub itmSave_ItemClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles itmSave.ItemClick
        SaveAll()
    End Sub

    Private Sub itmPrintLetter_ItemClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles itmPrintLetter.ItemClick
        ' With no rows selected the command does nothing, so PrintItem is never called with an
        ' empty selection. The same guard comes first in every print, reminder, schedule and chart
        ' command.
        If uiList.GetSelectedRows.Count = 0 Then Exit Sub

        PrintItem.PrintLetter(uiList.GetSelectedRows)
    End Sub

    Private Sub itmPrintEnvelope_ItemClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles itmPrintEnvelope.ItemClick
        If uiList.GetSelectedRows.Count = 0 Then Return
        PrintItem.PrintEnvelopes(uiList.GetSelectedRows)
    End Sub

    Private Sub itmPrintReport_ItemClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles itmPrintReport.ItemClick
        If uiList.GetSelectedRows.Count = 0 Then Exit Sub

        PrintItem.PrintReport(uiList.GetSelectedRows, PrintItem.ReportType.BuyerReport)
    End Sub

    Private Sub itmReminder_ItemClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles itmReminder.ItemClick
        If uiList.GetSelectedRows.Count = 0 Then Exit Sub

        ' A ScheduleContactItem is built over the selected rows, and SetReminders applies to that
        ' batch. The reference is then cleared, and nothing further is done with it.
        Dim sched As New ScheduleContactItem(uiList.GetSelectedRows)
        sched.SetReminders()
        sched = Nothing
    End Sub

    Private Sub itmScheduleLetter_ItemClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles itmScheduleLetter.ItemClick
        If uiList.GetSelectedRows.Count = 0 Then Exit Sub

        ' Works like the reminder command, but calls SetLetterSchedule on the selected rows
        ' instead.
        Dim sched As New ScheduleContactItem(uiList.GetSelectedRows)
        sched.SetLetterSchedule()
        sched = Nothing
    End Sub
#End Region

    Private Sub itmChart_ItemClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles itmChart.ItemClick
        If uiList.GetSelectedRows.Count = 0 Then Exit Sub

        ' PrintChart gets the buyer chart type, which matches the buyer report type that the
        ' report command uses.
        PrintItem.PrintChart(uiList.GetSelectedRows, PrintItem.ChartType.BuyerChart)
    End Sub

End Class
