' Provides the agent list screen by passing a uiAgentList control and a new, empty
' EntityCollection(Of AgentEntity) to the base constructor, then naming the grid layout
' "AgentList". Most toolbar handlers forward to a same-named routine such as CloseForm,
' DeleteItems, the Export routines, Importing, NewItem, OpenItem, RefreshData or SaveAll, and hold
' no state of their own. The print, reminder and letter-schedule handlers read the rows selected
' in uiList and stop when there are none. Otherwise they hand those rows to PrintItem or
' ScheduleContactItem.
Imports AlneLio.RealEstate.Data.HelperClasses
Imports AlneLio.RealEstate.Data.EntityClasses
Public Class frmAgentList

    Public Sub New()
        ' Visual Basic requires MyBase.New to be the first statement, so the list control and the
        ' empty agent collection reach the base before InitializeComponent builds the designer
        ' controls.
        MyBase.New(New uiAgentList(), New EntityCollection(Of AgentEntity))
        'This call is required by the Windows Form Designer.
        InitializeComponent()

        'Add any initialization after the InitializeComponent() call.
        GridLayoutName = "AgentList"
    End Sub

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
        ' When nothing is selected, the handler returns early, so PrintLetter is only ever given a
        ' non-empty selection.
        If uiList.GetSelectedRows.Count = 0 Then Return
        PrintItem.PrintLetter(uiList.GetSelectedRows)
    End Sub

    ''' <summary>
    ''' Prints envelopes for the selected rows and uses the same empty-selection guard as the letter
    ''' handler.
    ''' </summary>
    Private Sub BarButtonItem1_ItemClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles BarButtonItem1.ItemClick
        If uiList.GetSelectedRows.Count = 0 Then Return
        PrintItem.PrintEnvelopes(uiList.GetSelectedRows)
    End Sub

    Private Sub itmPrintReport_ItemClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles itmPrintReport.ItemClick
    End Sub

    Private Sub itmReminder_ItemClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles itmReminder.ItemClick
        If uiList.GetSelectedRows.Count = 0 Then Return
        ' A ScheduleContactItem is built from the current selection, and SetReminders then acts on
        ' those rows. Setting frm to Nothing only drops this local reference.
        Dim frm As New ScheduleContactItem(uiList.GetSelectedRows())
        frm.SetReminders()
        frm = Nothing
    End Sub

    Private Sub itmScheduleLetter_ItemClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles itmScheduleLetter.ItemClick
        If uiList.GetSelectedRows.Count = 0 Then Return
        ' Follows the same steps as the reminder handler but calls SetLetterSchedule, so letters
        ' are scheduled for the selected rows instead of reminders.
        Dim frm As New ScheduleContactItem(uiList.GetSelectedRows())
        frm.SetLetterSchedule()
        frm = Nothing
    End Sub

End Class
