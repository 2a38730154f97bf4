' Lists doorknocker contacts by building on frmContactList, which is given a uiDoorknockerList
' control and an empty DoorknockerEntity collection. The constructor sets the grid layout name
' only after InitializeComponent has run. Most toolbar handlers pass straight to inherited
' operations such as delete, export, import, open, refresh and save. The letter, envelope,
' reminder and letter-schedule handlers each read the grid's selected rows and hand them to
' PrintItem or ScheduleContactItem, doing nothing when no rows are selected.
Imports DevExpress.XtraBars
Public Class frmDoorknockerList
    Inherits frmContactList
    Public Sub New()
        ' The list control and the empty entity collection go to the base constructor before the
        ' designer setup runs, so the base form has both from the start.
        MyBase.New(New uiDoorknockerList(), New AlneLio.RealEstate.Data.HelperClasses.EntityCollection(Of AlneLio.RealEstate.Data.EntityClasses.DoorknockerEntity)())

        ' This call is required by the Windows Form Designer.
        InitializeComponent()

        ' Add any initialization after the InitializeComponent() call.
        Me.GridLayoutName = "DoorknockerList"
    End Sub

    ''' <summary>
    ''' These handlers add no logic of their own, so any change to what close, delete, export,
    ''' import, new, open, refresh or save does belongs in the inherited methods.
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
        ' With no rows selected, the handler returns before PrintItem is called. The selection is
        ' read again on the next line rather than stored.
        If Me.uiList.GetSelectedRows().Count = 0 Then
            Exit Sub
        End If
        PrintItem.PrintLetter(Me.uiList.GetSelectedRows())
    End Sub

    Private Sub itmPrintEnvelope_ItemClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles itmPrintEnvelope.ItemClick
        ' Applies the same empty-selection guard as the letter handler, written on one line.
        If uiList.GetSelectedRows.Count = 0 Then Return
        PrintItem.PrintEnvelopes(uiList.GetSelectedRows)
    End Sub

    Private Sub itmPrintReport_ItemClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles itmPrintReport.ItemClick

    End Sub

    Private Sub itmReminder_ItemClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles itmReminder.ItemClick
        If Me.uiList.GetSelectedRows().Count = 0 Then
            Exit Sub
        End If
        ' Builds a ScheduleContactItem over the selected rows and then asks it to set reminders.
        ' Setting ct to Nothing afterwards only drops this local reference.
        Dim ct As New ScheduleContactItem(Me.uiList.GetSelectedRows())
        ct.SetReminders()
        ct = Nothing
    End Sub

    Private Sub itmScheduleLetter_ItemClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles itmScheduleLetter.ItemClick
        If Me.uiList.GetSelectedRows().Count = 0 Then
            Exit Sub
        End If
        ' Follows the same pattern as the reminder handler, but calls SetLetterSchedule on the
        ' selected rows.
        Dim ct As New ScheduleContactItem(Me.uiList.GetSelectedRows())
        ct.SetLetterSchedule()
        ct = Nothing
    End Sub
End Class
