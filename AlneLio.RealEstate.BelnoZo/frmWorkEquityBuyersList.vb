' Shows the list of work-equity buyers on top of the shared contact-list form. The constructor
' gives the base form a list control and an empty buyer collection, and LoadEntities fills that
' list from the work-equity builder. Toolbar handlers either forward to routines of the same names
' or act on the rows selected in the list. Every selection-based action returns at once when no
' row is selected, so printing, charting and scheduling never run on an empty selection.
Imports AlneLio.RealEstate.Data.EntityClasses
Imports AlneLio.RealEstate.Data.HelperClasses
Imports DevExpress.XtraGrid.Views.Grid
Imports SD.LLBLGen.Pro.ORMSupportClasses
Public Class frmWorkEquityBuyersList
    Inherits frmContactList


#Region " Constructors "
    Public Sub New()
        ' The base form gets its list control and an empty typed buyer collection before
        ' InitializeComponent runs. GridLayoutName is assigned only after designer setup, and
        ' "WorkEquityBuyersList" keeps this list's grid layout apart from other contact lists.
        MyBase.New(New uiWorkEquityBuyersList(), New EntityCollection(Of BuyerEntity)())
        'This call is required by the Windows Form Designer.
        InitializeComponent()

        'Add any initialization after the InitializeComponent() call.
        Me.GridLayoutName = "WorkEquityBuyersList"

    End Sub

#End Region

#Region "Overrides"
    ''' <summary>
    ''' Assigns a fresh result from the builder, replacing whatever the list held rather than adding
    ''' to it.
    ''' </summary>
    Protected Overrides Sub LoadEntities()
        Me.uiList.Entities = Data.Builder.WorkEquityBuilder.GetBuyers()
    End Sub

#End Region

#Region " Control Event Handlers"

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
        ' With zero selected rows the handler exits before PrintLetter is reached; the envelope,
        ' report, reminder, schedule and chart handlers below use the same guard.
        If Me.uiList.GetSelectedRows.Count = 0 Then Return
        PrintItem.PrintLetter(Me.uiList.GetSelectedRows)
    End Sub

    Private Sub itmPrintEnvelope_ItemClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles itmPrintEnvelope.ItemClick
        If uiList.GetSelectedRows.Count = 0 Then Return
        PrintItem.PrintEnvelopes(uiList.GetSelectedRows)
    End Sub

    Private Sub itmPrintReport_ItemClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles itmPrintReport.ItemClick
        If Me.uiList.GetSelectedRows.Count = 0 Then Return
        ' PrintReport takes an EntityCollection, so the selected rows are cast with CType. If
        ' GetSelectedRows returns something that is not an EntityCollection, this throws at run
        ' time. BuyerReport picks the buyer layout of the report.
        PrintItem.PrintReport(CType(Me.uiList.GetSelectedRows, EntityCollection), PrintItem.ReportType.BuyerReport)
    End Sub

    Private Sub itmReminder_ItemClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles itmReminder.ItemClick
        If Me.uiList.GetSelectedRows.Count = 0 Then Return
        ' One ScheduleContactItem wraps the whole selection, so SetReminders covers all selected
        ' buyers in a single call. Setting the variable to Nothing afterwards only drops this
        ' local reference.
        Dim cntItem As New ScheduleContactItem(Me.uiList.GetSelectedRows)
        cntItem.SetReminders()
        cntItem = Nothing
    End Sub

    Private Sub itmScheduleLetter_ItemClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles itmScheduleLetter.ItemClick
        If Me.uiList.GetSelectedRows.Count = 0 Then Return
        ' Same pattern as the reminder handler, but SetLetterSchedule is called on the wrapped
        ' selection.
        Dim cntItem As New ScheduleContactItem(Me.uiList.GetSelectedRows)
        cntItem.SetLetterSchedule()
        cntItem = Nothing
    End Sub

    Private Sub itmChart_ItemClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles itmChart.ItemClick
        If Me.uiList.GetSelectedRows.Count = 0 Then Return
        ' BuyerChart tells PrintChart to draw the buyer chart for the selected rows.
        PrintItem.PrintChart(Me.uiList.GetSelectedRows, PrintItem.ChartType.BuyerChart)
    End Sub

#End Region

End Class
