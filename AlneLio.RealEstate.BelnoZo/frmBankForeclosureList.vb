' Shows bank foreclosure lenders in the shared contact list form and forwards its toolbar commands
' to that form. The constructor hands the base form a lender list control and an empty lender
' collection, then sets a grid layout name. LoadEntities fills the list with lenders from
' BankBuilder. Most toolbar handlers call a base-class operation directly. The print, reminder,
' letter-schedule and chart handlers first check that rows are selected and do nothing when none
' are.
Imports AlneLio.RealEstate.Data
Imports AlneLio.RealEstate.Data.EntityClasses
Imports AlneLio.RealEstate.Data.Builder


Public Class frmBankForeclosureList
    Inherits frmContactList

    Public Sub New()

        ' The base form receives the lender list control and an empty lender collection to hold
        ' the loaded records. Visual Basic requires this MyBase.New call to come first in the
        ' constructor, so it runs before InitializeComponent.
        MyBase.New(New uiForeclosureLenderList, New HelperClasses.EntityCollection(Of LenderEntity))
        InitializeComponent()
        ' This is assigned after InitializeComponent, so it replaces any value the designer setup
        ' left in place.
        Me.GridLayoutName = "BankForeclosureLendersList"


    End Sub

    ''' <summary>
    ''' Replaces the list's whole entity set with the lenders returned by BankBuilder.GetLenders,
    ''' rather than adding them to what is already shown.
    ''' </summary>
    Protected Overrides Sub LoadEntities()

        Me.uiList.Entities = BankBuilder.GetLenders()

    End Sub

    ''' <summary>
    ''' This handler and the ones down to itmSave only forward to the matching frmContactList
    ''' operation, so their behaviour is defined there.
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

        ' With nothing selected the handler ends here, so PrintLetter is never called with an
        ' empty row set. The same guard comes before each handler below.
        If Me.uiList.GetSelectedRows.Count = 0 Then
            Exit Sub
        End If

        PrintItem.PrintLetter(Me.uiList.GetSelectedRows)

    End Sub

    Private Sub itmPrintEnvelope_ItemClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles itmPrintEnvelope.ItemClick
        ' Same empty-selection guard, written on one line with Return.
        If uiList.GetSelectedRows.Count = 0 Then Return
        PrintItem.PrintEnvelopes(uiList.GetSelectedRows)
    End Sub

    Private Sub itmPrintReport_ItemClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles itmPrintReport.ItemClick
        If Me.uiList.GetSelectedRows.Count = 0 Then
            Exit Sub
        End If

        ' The report type argument picks the lender report from PrintItem's report kinds.
        PrintItem.PrintReport(Me.uiList.GetSelectedRows, PrintItem.ReportType.LenderReport)
    End Sub

    Private Sub itmReminder_ItemClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles itmReminder.ItemClick
        If Me.uiList.GetSelectedRows.Count = 0 Then
            Exit Sub
        End If

        ' A schedule item is built from the selected rows, reminders are set for them, and the
        ' local reference is then cleared.
        Dim si As New ScheduleContactItem(Me.uiList.GetSelectedRows)
        si.SetReminders()
        si = Nothing
    End Sub

    Private Sub itmScheduleLetter_ItemClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles itmScheduleLetter.ItemClick
        If Me.uiList.GetSelectedRows.Count = 0 Then
            Exit Sub
        End If

        ' Built the same way as in the reminder handler, but this one sets a letter schedule for
        ' the selected rows.
        Dim si As New ScheduleContactItem(Me.uiList.GetSelectedRows)
        si.SetLetterSchedule()
        si = Nothing
    End Sub

    Private Sub itmChart_ItemClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles itmChart.ItemClick
        If Me.uiList.GetSelectedRows.Count = 0 Then
            Exit Sub
        End If

        ' The chart type argument picks the lender chart for the selected rows.
        PrintItem.PrintChart(Me.uiList.GetSelectedRows, PrintItem.ChartType.LenderChart)

    End Sub
End Class
