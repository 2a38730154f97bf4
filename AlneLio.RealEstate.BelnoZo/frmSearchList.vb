' A list form that hosts a grid control, uiList, and passes its toolbar commands to it: search,
' new, open, delete, save, export, import, layout, printing and scheduling. The form first
' searches when it loads. Entity opening raised by uiList comes back out through the protected
' OpenEntity_Click event so that derived forms can handle it. The print and schedule commands work
' only on the grid's selected rows and do nothing when none are selected.
Imports AlneLio.RealEstate.Data
Imports SD.LLBLGen.Pro.ORMSupportClasses

Public Class frmSearchList

    ''' <summary>
    ''' Declared WithEvents so that uiList_ShowEntity_Click stays attached when the constructor
    ''' swaps in another control. The default instance made here is never added to ClientPanel, so
    ''' with the parameterless constructor nothing is shown.
    ''' </summary>
    Protected WithEvents uiList As uiListBase = New uiListBase

    ''' <summary>
    ''' Nothing until GridLayoutName is set, and SaveLayout and RestoreLayout pass it on unchanged,
    ''' so set the property before calling them.
    ''' </summary>
    Private LayoutName As String
    Public Sub New()
        MyBase.New()
        InitializeComponent()

    End Sub
    ''' <summary>
    ''' The value passed as uiControl is stored in a uiListBase field, so it must be a uiListBase or
    ''' derive from one, or the assignment fails at run time.
    ''' </summary>
    Public Sub New(ByVal uiControl As UserControl, ByVal Collection As IEntityCollection2)
        MyBase.New()

        InitializeComponent()
        ' Replaces the default uiList, which also moves the WithEvents handlers onto the passed
        ' control.
        uiList = uiControl
        uiList.Entities = Collection
        uiList.Dock = DockStyle.Fill
        ' Docking before the add makes the grid fill the panel as soon as it appears.
        ClientPanel.Controls.Add(uiList)

    End Sub
    Public Property GridLayoutName() As String
        Get
            Return LayoutName
        End Get
        Set(ByVal value As String)
            LayoutName = value
        End Set
    End Property
    Public Sub NewEntity()
        uiList.NewEntity()
    End Sub
    Public Sub OpenEntity()
        uiList.OpenEntity()

    End Sub


    Private Sub itmClose_ItemClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles itmClose.ItemClick
        ' Hide keeps the form and its grid alive so the same instance can be shown again.
        Me.Hide()

    End Sub

    Private Sub itmDelete_ItemClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles itmDelete.ItemClick
        uiList.DeleteEntities()
    End Sub

    Private Sub itmNew_ItemClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs)
        uiList.NewEntity()
    End Sub

    Private Sub itmOpen_ItemClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles itmOpen.ItemClick
        uiList.OpenEntity()

    End Sub

    Private Sub itmSearch_ItemClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles itmSearch.ItemClick
        Search()
    End Sub
    ''' <summary>
    ''' The caption shows only while uiList.Search runs on this thread. If the search throws, the
    ''' caption keeps showing "Searching...".
    ''' </summary>
    Private Sub Search()
        Me.txtProgress.Caption = "Searching..."
        uiList.Search()
        Me.txtProgress.Caption = ""
    End Sub

    ''' <summary>
    ''' Searching on Load fills the grid the first time the form opens.
    ''' </summary>
    Private Sub frmBaseList_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Search()
    End Sub

    Private Sub itmExportExcel_ItemClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles itmExportExcel.ItemClick
        uiList.ExportExcel()
    End Sub

    Private Sub itmExportHTML_ItemClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles itmExportHTML.ItemClick
        uiList.ExportHTML()
    End Sub

    Private Sub itmExportMHT_ItemClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles itmExportMHT.ItemClick
        uiList.ExportMHT()
    End Sub

    Private Sub itmExportPDF_ItemClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles itmExportPDF.ItemClick
        uiList.ExportPDF()

    End Sub

    Private Sub itmExportRTF_ItemClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles itmExportRTF.ItemClick
        uiList.ExportRTF()
    End Sub

    Private Sub itmImport_ItemClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs)
        Importing()
    End Sub
    Protected Overridable Sub Importing()
        uiList.Importing()
    End Sub

    Public Sub SaveLayout()
        uiList.SaveLayout(LayoutName)
    End Sub

    Public Sub RestoreLayout()
        uiList.RestoreLayout(LayoutName)
    End Sub

    Private Sub itmSave_ItemClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles itmSave.ItemClick
        uiList.SaveAll()
    End Sub

    ''' <summary>
    ''' Lets derived forms react to an entity chosen in the grid without handling uiList events
    ''' themselves.
    ''' </summary>
    Protected Event OpenEntity_Click(ByVal entity As IEntity2)


    ''' <summary>
    ''' Passes the entity on unchanged. Nothing happens if no handler is attached.
    ''' </summary>
    Private Sub uiList_ShowEntity_Click(ByVal Entity As IEntity2) Handles uiList.ShowEntity_Click
        RaiseEvent OpenEntity_Click(Entity)
    End Sub


    ''' <summary>
    ''' GetSelectedRows is called once for the check and again for the constructor, so the selection
    ''' is read twice.
    ''' </summary>
    Protected Sub ScheduleCampaign()

        If uiList.GetSelectedRows.Count = 0 Then Exit Sub
        Dim schedule As New ScheduleContactItem(uiList.GetSelectedRows)

        schedule.SetMailCampaign()

        ' Only drops the local reference; the object is not otherwise disposed here.
        schedule = Nothing

    End Sub
    ''' <summary>
    ''' Overridable so derived lists can change how reminders are built from the selection.
    ''' </summary>
    Protected Overridable Sub ScheduleReminders()
        If uiList.GetSelectedRows.Count = 0 Then Exit Sub
        Dim schedule As New ScheduleContactItem(uiList.GetSelectedRows)


        schedule.SetReminders()

        schedule = Nothing

    End Sub
    Protected Sub ScheduleLetters()
        If uiList.GetSelectedRows.Count = 0 Then Exit Sub
        Dim schedule As New ScheduleContactItem(uiList.GetSelectedRows)

        schedule.SetLetterSchedule()

        schedule = Nothing

    End Sub
    ''' <summary>
    ''' PrintItem receives the same selected-row set that the scheduling methods use.
    ''' </summary>
    Protected Sub PrintLetters()
        If uiList.GetSelectedRows.Count = 0 Then Exit Sub

        PrintItem.PrintLetter(uiList.GetSelectedRows)


    End Sub

    Protected Sub PrintEnvelopes()
        If uiList.GetSelectedRows.Count = 0 Then Exit Sub

        PrintItem.PrintEnvelopes(uiList.GetSelectedRows)
    End Sub
    Protected Overridable Sub PrintReports()

    End Sub

    Protected Overridable Sub PrintCharts()

    End Sub
    Private Sub itmPrintEnvelope_ItemClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles itmPrintEnvelope.ItemClick
        PrintEnvelopes()
    End Sub

    Private Sub itmPrintLetter_ItemClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles itmPrintLetter.ItemClick
        PrintLetters()
    End Sub

    Private Sub itmPrintReport_ItemClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles itmPrintReport.ItemClick
        PrintReports()
    End Sub

    Private Sub itmChart_ItemClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles itmChart.ItemClick
        PrintCharts()
    End Sub

    Private Sub itmScheduleCampaign_ItemClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles itmScheduleCampaign.ItemClick
        ScheduleCampaign()

    End Sub

    Private Sub itmScheduleLetter_ItemClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles itmScheduleLetter.ItemClick
        ScheduleLetters()
    End Sub

    Private Sub itmScheduleReminder_ItemClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles itmScheduleReminder.ItemClick
        ScheduleReminders()

    End Sub

End Class
