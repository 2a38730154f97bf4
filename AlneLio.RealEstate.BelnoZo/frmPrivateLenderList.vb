' Shows private lenders in a list form and routes ribbon commands to actions on that list. The
' constructor gives the base form a lender list control and an empty lender collection, and the
' LoadEntities override fills the control from PrivateLenderBuilder. Most toolbar handlers forward
' straight to base form methods. The print, chart and scheduling handlers first check that rows
' are selected, then pass the selected rows to PrintItem or ScheduleContactItem.
Imports AlneLio.RealEstate.Data.EntityClasses
Imports AlneLio.RealEstate.Data.HelperClasses
Imports AlneLio.RealEstate.Data.Builder
Imports System.Windows.Forms
Imports AlneLio.RealEstate.Data
Public Class frmPrivateLenderList

#Region " Constructor"

    Public Sub New()
        ' The base constructor receives the list control and an empty typed lender collection
        ' before InitializeComponent runs, so the designer-built controls are created after the
        ' base form already holds both objects.
        MyBase.New(New uiPrivateLenderList, New EntityCollection(Of LenderEntity))

        InitializeComponent()
        ' Set after InitializeComponent, so the layout name is assigned only once the form's
        ' controls exist.
        Me.GridLayoutName = "PrivateLendersList"
    End Sub

#End Region

#Region " Overiden Methods "

    ''' <summary>
    ''' Assigns the builder's result to the list's Entities instead of adding to the empty
    ''' collection given in the constructor, so each load replaces whatever the list held before.
    ''' </summary>
    Protected Overrides Sub LoadEntities()
        Me.uiList.Entities = PrivateLenderBuilder.GetLenders
    End Sub

#End Region

#Region " Toolbar Handling "

    ''' <summary>
    ''' This handler and the ones after it down to itmSave run no checks of their own, so any rule
    ''' about selection or unsaved changes lives in the base method each one calls.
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
    Private Sub itmExportExcel_ItemClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles itmExportExcel.ItemClick
        Me.ExportExcel()
    End Sub
    Private Sub itmExportMHT_ItemClick(ByVal sender As Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles itmExportMHT.ItemClick
        Me.ExportMHT()
    End Sub
    Private Sub itmExportPDF_ItemClick(ByVal sender As Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles itmExportPDF.ItemClick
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
        ' An empty selection ends the handler here, so PrintLetter is never called with zero rows;
        ' GetSelectedRows is read again on the next line rather than reused.
        If Me.uiList.GetSelectedRows.Count = 0 Then Return
        PrintItem.PrintLetter(Me.uiList.GetSelectedRows)

    End Sub

    Private Sub itmPrintEnvelope_ItemClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles itmPrintEnvelope.ItemClick
        If uiList.GetSelectedRows.Count = 0 Then Return
        PrintItem.PrintEnvelopes(uiList.GetSelectedRows)
    End Sub

    Private Sub itmPrintReport_ItemClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles itmPrintReport.ItemClick
        If Me.uiList.GetSelectedRows.Count = 0 Then Return
        ' The ReportType argument picks the lender variant of the report for the same selected
        ' rows.
        PrintItem.PrintReport(Me.uiList.GetSelectedRows, PrintItem.ReportType.LenderReport)
    End Sub

    Private Sub itmReminder_ItemClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles itmReminder.ItemClick
        If Me.uiList.GetSelectedRows.Count = 0 Then Return

        ' A new ScheduleContactItem is built around the current selection, used for this one call,
        ' then dropped, so no scheduling state carries over between clicks.
        With New ScheduleContactItem(Me.uiList.GetSelectedRows)
            .SetReminders()
        End With
    End Sub

    Private Sub itmScheduleLetter_ItemClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles itmScheduleLetter.ItemClick
        If Me.uiList.GetSelectedRows.Count = 0 Then Return
        With New ScheduleContactItem(Me.uiList.GetSelectedRows)
            .SetLetterSchedule()
        End With
    End Sub

    Private Sub itmMailCampaign_ItemClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles itmMailCampaign.ItemClick
        If Me.uiList.GetSelectedRows.Count = 0 Then Return
        With New ScheduleContactItem(Me.uiList.GetSelectedRows)
            .SetMailCampaign()
        End With
    End Sub

    Private Sub RibbonControl_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles RibbonControl.Click

    End Sub

    Private Sub itmChart_ItemClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles itmChart.ItemClick
        ' Same empty-selection guard as the print handlers, with ChartType choosing the lender
        ' chart.
        If Me.uiList.GetSelectedRows.Count = 0 Then Return
        PrintItem.PrintChart(Me.uiList.GetSelectedRows, PrintItem.ChartType.LenderChart)
    End Sub

#End Region

End Class
