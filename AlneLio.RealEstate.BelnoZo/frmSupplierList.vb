''' <summary>
''' Shows suppliers in the shared contact-list form: the constructor gives the base form a supplier
''' list control and an empty supplier entity collection, so the inherited list, save, import and
''' export behaviour works on supplier records. Each toolbar click handler calls one routine of the
''' same purpose that is not defined in this class. The print and scheduling handlers read the
''' list's selected rows and stop at once when nothing is selected, so those helpers are never
''' called from here with an empty selection.
''' </summary>
Public Class frmSupplierList
    Inherits AlneLio.RealEstate.BelnoZo.frmContactList

    Sub New()
        ' Visual Basic requires the base constructor call to come first; both the control and the
        ' collection are created new here, so each open supplier list form gets its own grid
        ' control and its own data collection.
        MyBase.New( _
            New AlneLio.RealEstate.BelnoZo.uiSupplierList, _
            New AlneLio.RealEstate.Data.HelperClasses.EntityCollection(Of AlneLio.RealEstate.Data.EntityClasses.SupplierEntity))

        'This call is required by the Windows Form Designer.
        InitializeComponent()

        'Add any initialization after the InitializeComponent() call.
        GridLayoutName = "SupplierList"

    End Sub
#Region "Event Handlers"
    'close form
    Private Sub itmClose_ItemClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles itmClose.ItemClick
        CloseForm()
    End Sub
    'delete item
    Private Sub itmDelete_ItemClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles itmDelete.ItemClick
        DeleteItems()
    End Sub
    'export to html
    Private Sub itmExportHTML_ItemClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles itmExportHTML.ItemClick
        ExportHTML()
    End Sub
    'export to excel
    Private Sub itmExportExcel_ItemClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles itmExportExcel.ItemClick
        ExportExcel()
    End Sub
    'export to mht
    Private Sub itmExportMHT_ItemClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles itmExportMHT.ItemClick
        ExportMHT()
    End Sub
    'export to pdf
    Private Sub itmExportPDF_ItemClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles itmExportPDF.ItemClick
        ExportPDF()
    End Sub
    'export to rtf
    Private Sub itmExportRTF_ItemClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles itmExportRTF.ItemClick
        ExportRTF()
    End Sub
    'import data
    Private Sub itmImport_ItemClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles itmImport.ItemClick
        Importing()
    End Sub
    'new item
    Private Sub itmNew_ItemClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles itmNew.ItemClick
        NewItem()
    End Sub
    'open item details
    Private Sub itmOpen_ItemClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles itmOpen.ItemClick
        OpenItem()
    End Sub
    'refresh data
    Private Sub itmRefresh_ItemClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles itmRefresh.ItemClick
        RefreshData()
    End Sub
    'save all changes to database
    Private Sub itmSave_ItemClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles itmSave.ItemClick
        SaveAll()
    End Sub
#Region "Print Operations"
    'print letter for selected rows
    Private Sub itmPrintLetter_ItemClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles itmPrintLetter.ItemClick
        ' Exit Sub leaves without printing, so clicking with no selected rows does nothing and
        ' shows no message.
        If uiList.GetSelectedRows.Count = 0 Then Exit Sub
        ' The selection is read again instead of reusing the first result, so the letter is
        ' printed for whatever the grid reports as selected at this moment.
        PrintItem.PrintLetter(uiList.GetSelectedRows)
    End Sub

    Private Sub itmPrintEnvelope_ItemClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles itmPrintEnvelope.ItemClick
        ' In a Sub, Return behaves exactly like Exit Sub in the other handlers.
        If uiList.GetSelectedRows.Count = 0 Then Return
        PrintItem.PrintEnvelopes(uiList.GetSelectedRows)
    End Sub
    'print report
    Private Sub itmPrintReport_ItemClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles itmPrintReport.ItemClick

    End Sub
#End Region
#Region "Scheduling"
    'schedule reminder for selected rows
    Private Sub itmReminder_ItemClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles itmReminder.ItemClick
        If uiList.GetSelectedRows.Count = 0 Then Exit Sub
        ' The helper is built from the current selection, and SetReminders then acts on those
        ' rows.
        Dim schedule As New ScheduleContactItem(uiList.GetSelectedRows)
        schedule.SetReminders()
        ' Clearing the local variable only drops this handler's reference to the helper.
        schedule = Nothing
    End Sub
    'schedule letter campaign for selected rows
    Private Sub itmScheduleLetter_ItemClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles itmScheduleLetter.ItemClick
        If uiList.GetSelectedRows.Count = 0 Then Exit Sub
        Dim schedule As New ScheduleContactItem(uiList.GetSelectedRows)
        ' The selection gate and helper are the same as for reminders, but this handler schedules
        ' a letter campaign for the selected rows instead.
        schedule.SetLetterSchedule()
        schedule = Nothing
    End Sub
#End Region
#End Region
End Class
