' Shows lenders in a list form whose shared behaviour comes from the base class, which receives a
' lender list control and a lender entity collection when constructed. LoadEntities fills that
' control from BankBuilder.GetLenders, and each toolbar item hands off to an inherited action such
' as save, delete, export or refresh. The print, chart, reminder and letter-schedule items work
' only on the rows selected in uiList, and do nothing when no rows are selected.
Imports AlneLio.RealEstate.Data.HelperClasses
Imports AlneLio.RealEstate.Data
Imports AlneLio.RealEstate.Data.FactoryClasses
Imports AlneLio.RealEstate.Data.EntityClasses
Imports AlneLio.RealEstate.Data.Builder


Public Class frmBankList

    Public Sub New()
        ' The list control and an empty typed collection are created here and passed up before
        ' InitializeComponent runs, so the base constructor gets them before any designer-created
        ' controls exist.
        MyBase.New(New uiBankLenderList, New EntityCollection(Of LenderEntity))

        ' This call is required by the designer.
        InitializeComponent()

        GridLayoutName = "BankLendersList"

    End Sub

    ''' <summary>
    ''' Overrides the base hook for loading data by assigning the result of BankBuilder.GetLenders
    ''' to the control's Entities, replacing whatever set it held before rather than adding to it.
    ''' </summary>
    Protected Overrides Sub LoadEntities()

        uiList.Entities = BankBuilder.GetLenders

    End Sub

    ''' <summary>
    ''' Each handler from here through itmSave only forwards the click to an inherited method, so
    ''' any change to these actions belongs in that method rather than in the handler.
    ''' </summary>
    Private Sub itmClose_ItemClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles itmClose.ItemClick
        Me.CloseForm()
    End Sub

    Private Sub itmDelete_ItemClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles itmDelete.ItemClick
        Me.DeleteItems()
    End Sub

    Private Sub itmExportHTML_ItemClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles itmExportHTML.ItemClick
        Me.ExportHTML()
    End Sub

    Private Sub itmExportExcel_ItemClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles itmExportExcel.ItemClick
        Me.ExportExcel()
    End Sub

    Private Sub itmExportMHT_ItemClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles itmExportMHT.ItemClick
        Me.ExportMHT()
    End Sub

    Private Sub itmExportPDF_ItemClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles itmExportPDF.ItemClick
        Me.ExportPDF()
    End Sub

    Private Sub itmExportRTF_ItemClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles itmExportRTF.ItemClick
        Me.ExportRTF()
    End Sub

    Private Sub itmImport_ItemClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles itmImport.ItemClick
        Me.Importing()
    End Sub

    Private Sub itmNew_ItemClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles itmNew.ItemClick
        Me.NewItem()
    End Sub

    Private Sub itmOpen_ItemClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles itmOpen.ItemClick
        Me.OpenItem()
    End Sub

    Private Sub itmRefresh_ItemClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles itmRefresh.ItemClick
        Me.RefreshData()
    End Sub

    Private Sub itmSave_ItemClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles itmSave.ItemClick
        Me.SaveAll()
    End Sub


    Private Sub itmPrintLetter_ItemClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles itmPrintLetter.ItemClick

        ' With zero selected rows the handler leaves before PrintItem is called, so no letter is
        ' produced; the same guard is repeated in each selection-based handler below.
        If uiList.GetSelectedRows.Count = 0 Then Exit Sub


        PrintItem.PrintLetter(uiList.GetSelectedRows)

    End Sub

    Private Sub itmPrintEnvelope_ItemClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles itmPrintEnvelope.ItemClick
        ' Return leaves the handler early in the same way as the Exit Sub used by the other
        ' handlers.
        If uiList.GetSelectedRows.Count = 0 Then Return
        PrintItem.PrintEnvelopes(uiList.GetSelectedRows)
    End Sub

    Private Sub itmPrintReport_ItemClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles itmPrintReport.ItemClick

        If uiList.GetSelectedRows.Count = 0 Then Exit Sub


        ' The ReportType value selects the lender report from PrintItem, just as
        ' ChartType.LenderChart selects the chart further down.
        PrintItem.PrintReport(uiList.GetSelectedRows, PrintItem.ReportType.LenderReport)

    End Sub

    Private Sub itmReminder_ItemClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles itmReminder.ItemClick

        If uiList.GetSelectedRows.Count = 0 Then Exit Sub


        ' The ScheduleContactItem is built from the selected rows and used only for this one call,
        ' and nothing keeps a reference to it after the With block ends.
        With New ScheduleContactItem(uiList.GetSelectedRows)

            .SetReminders()

        End With

    End Sub

    Private Sub itmScheduleLetter_ItemClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles itmScheduleLetter.ItemClick

        If uiList.GetSelectedRows.Count = 0 Then Exit Sub

        With New ScheduleContactItem(uiList.GetSelectedRows)

            .SetLetterSchedule()

        End With

    End Sub

    Private Sub itmChart_ItemClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles itmChart.ItemClick

        If uiList.GetSelectedRows.Count = 0 Then Exit Sub


        PrintItem.PrintChart(uiList.GetSelectedRows, PrintItem.ChartType.LenderChart)

    End Sub
End Class
