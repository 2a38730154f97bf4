' A list form for owner-finance buyers. The constructor gives the base class a list control and an
' empty buyer collection, and LoadEntities fills that control from the builder. Toolbar clicks
' either forward to inherited operations, such as close, delete, export, import, new, open,
' refresh and save, or pass the grid's selected rows to print and scheduling helpers. Every
' selection-based action returns early when no row is selected.
Imports AlneLio.RealEstate.Data.HelperClasses
Imports AlneLio.RealEstate.Data.EntityClasses
Imports AlneLio.RealEstate.Data.CollectionClasses
Imports AlneLio.RealEstate.Data.DaoActions

Public Class frmOwnerFinanceList

#Region " Data Fetching "
    ''' <summary>
    ''' Used to initialize controls.
    ''' </summary>
    ''' <remarks>Initialize your controls here.</remarks>
    Public Sub New()
        ' MyBase.New must be the first statement in a Visual Basic constructor, so the base class
        ' receives the list control and an empty typed collection before the designer builds this
        ' form's controls.
        MyBase.New(New uiOwnerFinanceBuyersList(), New EntityCollection(Of BuyerEntity)())

        ' This call is required by the Windows Form Designer.
        InitializeComponent()

        ' Add any initialization after the InitializeComponent() call.
        Me.GridLayoutName = "OwnerFinanceBuyersList"
    End Sub

    ''' <summary>
    ''' Replaces the base loading step. Each call assigns the buyer set returned by GetBuyers to the
    ''' list as a whole, so nothing is merged with rows already shown.
    ''' </summary>
    Protected Overloads Overrides Sub LoadEntities()

        uiList.Entities = Data.Builder.OwnerFinanceBuilder.GetBuyers()

    End Sub

#End Region

#Region " Bar Button Handlers "
    ''' <summary>
    ''' The handlers from here through itmSave contain no logic of their own and only forward to the
    ''' inherited operation named in each call.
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
        ' Guards against an empty selection. GetSelectedRows is read once for this check and again
        ' for the print call.
        If (uiList.GetSelectedRows.Count = 0) Then Exit Sub

        PrintItem.PrintLetter(uiList.GetSelectedRows)

    End Sub

    ''' <summary>
    ''' Prints envelopes for the selection. Return here has the same effect as the Exit Sub guards
    ''' in the other handlers.
    ''' </summary>
    Private Sub BarButtonItem1_ItemClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles BarButtonItem1.ItemClick
        If uiList.GetSelectedRows.Count = 0 Then Return
        PrintItem.PrintEnvelopes(uiList.GetSelectedRows)
    End Sub

    Private Sub itmPrintReport_ItemClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles itmPrintReport.ItemClick
        If uiList.GetSelectedRows().Count = 0 Then Exit Sub

        ' The BuyerReport type selects which report the shared printing helper produces for these
        ' rows.
        PrintItem.PrintReport(uiList.GetSelectedRows, PrintItem.ReportType.BuyerReport)

    End Sub

    Private Sub itmReminder_ItemClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles itmReminder.ItemClick
        If uiList.GetSelectedRows.Count = 0 Then Exit Sub

        ' The helper is built from the current selection and then told which schedule to set.
        ' Assigning Nothing afterwards only drops this local reference.
        Dim scheduleItem As New ScheduleContactItem(uiList.GetSelectedRows)
        scheduleItem.SetReminders()
        scheduleItem = Nothing

    End Sub

    Private Sub itmScheduleLetter_ItemClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles itmScheduleLetter.ItemClick
        If uiList.GetSelectedRows.Count = 0 Then Exit Sub

        ' This follows the reminder handler's pattern, but sets a letter schedule instead of
        ' reminders.
        Dim scheduleItem As New ScheduleContactItem(uiList.GetSelectedRows)
        scheduleItem.SetLetterSchedule()
        scheduleItem = Nothing

    End Sub

    Private Sub itmChart_ItemClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles itmChart.ItemClick
        If uiList.GetSelectedRows.Count = 0 Then Exit Sub

        ' Charts only the selected buyers, using the BuyerChart type.
        PrintItem.PrintChart(uiList.GetSelectedRows, PrintItem.ChartType.BuyerChart)

    End Sub
#End Region
End Class
