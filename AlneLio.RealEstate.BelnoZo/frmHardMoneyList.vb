' Shows hard money lenders in a contact-list grid, built on frmContactList. The constructor hands
' the base form the uiHardMoneyLenderList control and a new lender collection. LoadEntities fills
' that control from HardMoneyBuilder. Each toolbar button calls an inherited action. The print,
' reminder, letter-schedule and chart buttons act only on the rows currently selected in uiList.
Imports AlneLio.RealEstate.Data.Builder
Imports AlneLio.RealEstate.Data.EntityClasses
Imports AlneLio.RealEstate.Data.HelperClasses
Public Class frmHardMoneyList
    Inherits frmContactList

    Sub New()
        ' MyBase.New runs before InitializeComponent, so the list control and the lender
        ' collection are given to the base form before the designer code runs.
        MyBase.New(New uiHardMoneyLenderList, New EntityCollection(Of LenderEntity))

        ' This call is required by the Windows Form Designer.
        InitializeComponent()

        ' Add any initialization after the InitializeComponent() call.
        Me.GridLayoutName = "HardMoneyLendersList"

    End Sub

#Region "Base Class Overrides"
    ''' <summary>
    ''' Override of the base-class loading hook. It replaces uiList.Entities with whatever
    ''' HardMoneyBuilder.GetLenders returns, instead of adding to the current contents.
    ''' </summary>
    Protected Overrides Sub LoadEntities()
        uiList.Entities = HardMoneyBuilder.GetLenders
    End Sub
#End Region

#Region "Toolbar"
    ''' <summary>
    ''' The handlers from here down to the Import, New, Open, Refresh and Save buttons have no logic
    ''' of their own. Each forwards its button click to the matching inherited method of
    ''' frmContactList.
    ''' </summary>
    Private Sub itmClose_ItemClick(ByVal sender As Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles itmClose.ItemClick
        CloseForm()
    End Sub

    Private Sub itmDelete_ItemClick(ByVal sender As Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles itmDelete.ItemClick
        DeleteItems()
    End Sub
    Private Sub itmExportHTML_ItemClick(ByVal sender As Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles itmExportHTML.ItemClick
        ExportHTML()
    End Sub

    Private Sub itmExportExcel_ItemClick(ByVal sender As Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles itmExportExcel.ItemClick
        ExportExcel()
    End Sub
    Private Sub itmExportMHT_ItemClick(ByVal sender As Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles itmExportMHT.ItemClick
        ExportMHT()
    End Sub

    Private Sub itmExportPDF_ItemClick(ByVal sender As Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles itmExportPDF.ItemClick
        ExportPDF()
    End Sub
    Private Sub itmExportRTF_ItemClick(ByVal sender As Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles itmExportRTF.ItemClick
        ExportRTF()
    End Sub

    Private Sub itmImport_ItemClick(ByVal sender As Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles itmImport.ItemClick
        Importing()
    End Sub

    Private Sub itmNew_ItemClick(ByVal sender As Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles itmNew.ItemClick
        NewItem()
    End Sub

    Private Sub itmOpen_ItemClick(ByVal sender As Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles itmOpen.ItemClick
        OpenItem()
    End Sub

    Private Sub itmRefresh_ItemClick(ByVal sender As Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles itmRefresh.ItemClick
        RefreshData()
    End Sub

    Private Sub itmSave_ItemClick(ByVal sender As Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles itmSave.ItemClick
        SaveAll()
    End Sub

    Private Sub itmPrintLetter_ItemClick(ByVal sender As Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles itmPrintLetter.ItemClick
        ' With no rows selected, the handler returns before any letter is printed. The envelope,
        ' report, reminder, schedule and chart handlers use the same guard.
        If uiList.GetSelectedRows.Count = 0 Then Exit Sub
        PrintItem.PrintLetter(uiList.GetSelectedRows)
    End Sub

    Private Sub itmPrintEnvelope_ItemClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles itmPrintEnvelope.ItemClick
        ' Return does the same as the Exit Sub used in the other handlers.
        If uiList.GetSelectedRows.Count = 0 Then Return
        PrintItem.PrintEnvelopes(uiList.GetSelectedRows)
    End Sub

    Private Sub itmPrintReport_ItemClick(ByVal sender As Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles itmPrintReport.ItemClick
        If uiList.GetSelectedRows.Count = 0 Then Exit Sub
        ' The report type LenderReport chooses the lender layout for the selected rows.
        PrintItem.PrintReport(uiList.GetSelectedRows, PrintItem.ReportType.LenderReport)
    End Sub

    Private Sub itmReminder_ItemClick(ByVal sender As Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles itmReminder.ItemClick
        If uiList.GetSelectedRows.Count = 0 Then Exit Sub
        ' A ScheduleContactItem is built from the selected rows before reminders are set. Setting
        ' aItem to Nothing afterwards only clears the local variable.
        Dim aItem As New ScheduleContactItem(uiList.GetSelectedRows)
        aItem.SetReminders()
        aItem = Nothing
    End Sub
    Private Sub itmScheduleLetter_ItemClick(ByVal sender As Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles itmScheduleLetter.ItemClick
        If uiList.GetSelectedRows.Count = 0 Then Exit Sub
        Dim aItem As New ScheduleContactItem(uiList.GetSelectedRows)
        ' This is the same pattern as the reminder handler, but it calls SetLetterSchedule instead
        ' of SetReminders.
        aItem.SetLetterSchedule()
        aItem = Nothing
    End Sub

    Private Sub itmChart_ItemClick(ByVal sender As Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles itmChart.ItemClick
        If uiList.GetSelectedRows.Count = 0 Then Exit Sub
        ' The chart type LenderChart chooses the lender chart for the selected rows.
        PrintItem.PrintChart(uiList.GetSelectedRows, PrintItem.ChartType.LenderChart)
    End Sub

#End Region

End Class
