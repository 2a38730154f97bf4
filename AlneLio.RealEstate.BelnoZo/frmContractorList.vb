' Gives contractors a list form whose toolbar items each forward a single click to a routine the
' form calls but does not define here: close, delete, open, new, refresh, save, import, and HTML,
' Excel, MHT, PDF and RTF export. The constructor supplies the list control and the contractor
' collection before the designer setup runs. The letter, envelope, reminder and letter-schedule
' items work only on the rows selected in uiList. Each of those four reads the selection first and
' stops when it is empty.
Imports DevExpress.XtraBars
Public Class frmContractorList

    Sub New()
        ' The base constructor receives a new uiContractorList control and a new collection typed
        ' to ContractorEntity, so the list shows contractor records. This call runs before
        ' InitializeComponent.
        MyBase.New(New uiContractorList, New Data.HelperClasses.EntityCollection(Of Data.EntityClasses.ContractorEntity))

        ' This call is required by the Windows Form Designer.
        InitializeComponent()

        ' Add any initialization after the InitializeComponent() call.
        GridLayoutName = "ContractorList"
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

    Private Sub itmPrintLetter_ItemClick(ByVal sender As Object, ByVal e As ItemClickEventArgs) Handles itmPrintLetter.ItemClick
        ' When no rows are selected, the handler returns before PrintItem is reached, so no letter
        ' is printed. The envelope, reminder and schedule handlers repeat this check.
        If uiList.GetSelectedRows.Count = 0 Then Return
        PrintItem.PrintLetter(uiList.GetSelectedRows)
    End Sub

    Private Sub itmPrintEnvelope_ItemClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles itmPrintEnvelope.ItemClick
        If uiList.GetSelectedRows.Count = 0 Then Return
        PrintItem.PrintEnvelopes(uiList.GetSelectedRows)
    End Sub

    Private Sub itmPrintReport_ItemClick(ByVal sender As Object, ByVal e As ItemClickEventArgs) Handles itmPrintReport.ItemClick
    End Sub

    Private Sub itmReminder_ItemClick(ByVal sender As Object, ByVal e As ItemClickEventArgs) Handles itmReminder.ItemClick
        If uiList.GetSelectedRows.Count = 0 Then Return
        ' The helper is built from the current selection, and SetReminders works on those rows.
        ' Setting the local to Nothing afterwards only drops this handler's reference.
        Dim ScheduleContact As New ScheduleContactItem(uiList.GetSelectedRows)
        ScheduleContact.SetReminders()
        ScheduleContact = Nothing
    End Sub

    Private Sub itmScheduleLetter_ItemClick(ByVal sender As Object, ByVal e As ItemClickEventArgs) Handles itmScheduleLetter.ItemClick
        If uiList.GetSelectedRows.Count = 0 Then Return
        ' Uses the same selection-based helper as the reminder item but calls SetLetterSchedule
        ' instead.
        Dim ScheduleContact As New ScheduleContactItem(uiList.GetSelectedRows)
        ScheduleContact.SetLetterSchedule()
        ScheduleContact = Nothing
    End Sub
End Class
