' Gives the team list window the shared contact-list behaviour by passing the base form a list
' control and an empty team collection. Most ribbon buttons hand straight off to base-form
' members. The letter, envelope, reminder and schedule buttons first check that at least one row
' is selected. They then pass the selected rows to a print or scheduling helper.
Imports AlneLio.RealEstate.Data.CollectionClasses
Imports AlneLio.RealEstate.Data.HelperClasses
Imports AlneLio.RealEstate.Data.EntityClasses

Public Class frmTeamList
    Inherits frmContactList

    Public Sub New()
        ' The base form receives its list control and an empty team collection before
        ' InitializeComponent runs, so the designer setup works against an already constructed
        ' base.
        MyBase.New(New uiTeamList, New EntityCollection(Of TeamEntity))
        InitializeComponent()
        ' The base form reads this name as the key for the grid layout of this list; another list
        ' form using the same string would share its layout.
        Me.GridLayoutName = "TeamList"
    End Sub

#Region "Ribbon handlers"

    ''' <summary>
    ''' This handler and the ones after it, down to Save, only forward to frmContactList members, so
    ''' changes to what these buttons do belong in the base form.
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
        ' Nothing is printed for an empty selection. GetSelectedRows is called once for this check
        ' and again for the print call, so both calls read the selection as it is at that moment.
        If Me.uiList.GetSelectedRows().Count = 0 Then Exit Sub
        belnozo.PrintItem.PrintLetter(Me.uiList.GetSelectedRows())
    End Sub

    Private Sub Envelope_ItemClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles Envelope.ItemClick
        ' This is the same empty-selection guard as for letters, and here it leaves by Return.
        If uiList.GetSelectedRows.Count = 0 Then Return
        PrintItem.PrintEnvelopes(uiList.GetSelectedRows)
    End Sub

    Private Sub itmPrintReport_ItemClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles itmPrintReport.ItemClick
    End Sub

    Private Sub itmReminder_ItemClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles itmReminder.ItemClick
        If Me.uiList.GetSelectedRows().Count = 0 Then Exit Sub
        ' The helper takes the selected rows when it is built, and SetReminders then acts on that
        ' set.
        Dim scheduleManager As New belnozo.ScheduleContactItem(Me.uiList.GetSelectedRows())
        scheduleManager.SetReminders()
        scheduleManager = Nothing
    End Sub

    Private Sub itmScheduleLetter_ItemClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles itmScheduleLetter.ItemClick
        If Me.uiList.GetSelectedRows().Count = 0 Then Exit Sub
        ' This creates a fresh helper for the current selection, and SetLetterSchedule schedules
        ' letters for those rows.
        Dim scheduleManager As New belnozo.ScheduleContactItem(Me.uiList.GetSelectedRows())
        scheduleManager.SetLetterSchedule()
        scheduleManager = Nothing
    End Sub

#End Region

End Class
