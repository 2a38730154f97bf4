<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmProspect
    Inherits AlneLio.RealEstate.BelnoZo.frmDetail

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        MyBase.Dispose(disposing)
    End Sub

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmProspect))
        Me.itmNew = New DevExpress.XtraBars.BarButtonItem
        Me.itmSave = New DevExpress.XtraBars.BarButtonItem
        Me.itmRefresh = New DevExpress.XtraBars.BarButtonItem
        Me.itmDelete = New DevExpress.XtraBars.BarButtonItem
        Me.itmClose = New DevExpress.XtraBars.BarButtonItem
        Me.itmNoteOpen = New DevExpress.XtraBars.BarButtonItem
        Me.itmNoteDelete = New DevExpress.XtraBars.BarButtonItem
        Me.itmFileNew = New DevExpress.XtraBars.BarButtonItem
        Me.itmFileOpenContent = New DevExpress.XtraBars.BarButtonItem
        Me.itmFileDelete = New DevExpress.XtraBars.BarButtonItem
        Me.itmCallNew = New DevExpress.XtraBars.BarButtonItem
        Me.itmCallOpen = New DevExpress.XtraBars.BarButtonItem
        Me.itmCallDelete = New DevExpress.XtraBars.BarButtonItem
        Me.itmFileSaveAs = New DevExpress.XtraBars.BarButtonItem
        Me.itmNoteNew = New DevExpress.XtraBars.BarButtonItem
        Me.itmNotePrintDrop = New DevExpress.XtraBars.BarButtonItem
        Me.popPrint = New DevExpress.XtraBars.PopupMenu(Me.components)
        Me.itmNotePrint = New DevExpress.XtraBars.BarButtonItem
        Me.itmNotePrintPreview = New DevExpress.XtraBars.BarButtonItem
        Me.RibbonPageGroup5 = New DevExpress.XtraBars.Ribbon.RibbonPageGroup
        Me.rbpReminders = New DevExpress.XtraBars.Ribbon.RibbonPage
        Me.rpgReminder = New DevExpress.XtraBars.Ribbon.RibbonPageGroup
        Me.itmReminderNew = New DevExpress.XtraBars.BarButtonItem
        Me.itmReminderOpen = New DevExpress.XtraBars.BarButtonItem
        Me.popReminderPrint = New DevExpress.XtraBars.PopupMenu(Me.components)
        Me.itmReminderPrint = New DevExpress.XtraBars.BarButtonItem
        Me.itmReminderPrintPreview = New DevExpress.XtraBars.BarButtonItem
        Me.itmReminderDelete = New DevExpress.XtraBars.BarButtonItem
        Me.rpgReminderView = New DevExpress.XtraBars.Ribbon.RibbonPageGroup
        Me.itmReminderDay = New DevExpress.XtraBars.BarButtonItem
        Me.itmReminderWeek = New DevExpress.XtraBars.BarButtonItem
        Me.itmReminderWorkWeek = New DevExpress.XtraBars.BarButtonItem
        Me.itmReminderMonth = New DevExpress.XtraBars.BarButtonItem
        Me.itmReminderTimeline = New DevExpress.XtraBars.BarButtonItem
        Me.UiReminder1 = New AlneLio.RealEstate.BelnoZo.uiSchedule
        Me.ApplicationMenu1 = New DevExpress.XtraBars.Ribbon.ApplicationMenu(Me.components)
        Me.UiSellerInformation1 = New AlneLio.RealEstate.BelnoZo.uiSellerDetail
        Me.RibbonPage1 = New DevExpress.XtraBars.Ribbon.RibbonPage
        Me.RibbonPage2 = New DevExpress.XtraBars.Ribbon.RibbonPage
        Me.RibbonPage3 = New DevExpress.XtraBars.Ribbon.RibbonPage
        Me.RibbonPageGroup2 = New DevExpress.XtraBars.Ribbon.RibbonPageGroup
        Me.RibbonPageGroup3 = New DevExpress.XtraBars.Ribbon.RibbonPageGroup
        Me.RibbonPageGroup4 = New DevExpress.XtraBars.Ribbon.RibbonPageGroup
        Me.itmCustomize = New DevExpress.XtraBars.BarButtonItem
        Me.itmCalls = New DevExpress.XtraBars.BarButtonItem
        Me.itmFiles = New DevExpress.XtraBars.BarButtonItem
        Me.itmNotes = New DevExpress.XtraBars.BarButtonItem
        Me.itmReminders = New DevExpress.XtraBars.BarButtonItem
        Me.PopupMenu1 = New DevExpress.XtraBars.PopupMenu(Me.components)
        Me.PopupMenu2 = New DevExpress.XtraBars.PopupMenu(Me.components)
        Me.PopupMenu3 = New DevExpress.XtraBars.PopupMenu(Me.components)
        Me.PopupMenu4 = New DevExpress.XtraBars.PopupMenu(Me.components)
        Me.UiCalls1 = New AlneLio.RealEstate.BelnoZo.uiCalls
        Me.UiFiles1 = New AlneLio.RealEstate.BelnoZo.uiFiles
        Me.UiNotes1 = New AlneLio.RealEstate.BelnoZo.uiNotes
        CType(Me.ClientPanel, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.ClientPanel.SuspendLayout()
        CType(Me.popPrint, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.popReminderPrint, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ApplicationMenu1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PopupMenu1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PopupMenu2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PopupMenu3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PopupMenu4, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'RibbonStatusBar
        '
        Me.RibbonStatusBar.Location = New System.Drawing.Point(0, 771)
        Me.RibbonStatusBar.Size = New System.Drawing.Size(925, 25)
        '
        'RibbonPageGroup1
        '
        Me.RibbonPageGroup1.ItemLinks.Add(Me.itmNew)
        Me.RibbonPageGroup1.ItemLinks.Add(Me.itmSave)
        Me.RibbonPageGroup1.ItemLinks.Add(Me.itmRefresh)
        Me.RibbonPageGroup1.ItemLinks.Add(Me.itmDelete)
        Me.RibbonPageGroup1.ItemLinks.Add(Me.itmClose)
        Me.RibbonPageGroup1.ShowCaptionButton = False
        '
        'RibbonControl
        '
        Me.RibbonControl.ApplicationButtonDropDownControl = Me.ApplicationMenu1
        Me.RibbonControl.Items.AddRange(New DevExpress.XtraBars.BarItem() {Me.itmNew, Me.itmSave, Me.itmRefresh, Me.itmDelete, Me.itmClose, Me.itmNoteOpen, Me.itmNoteDelete, Me.itmFileNew, Me.itmFileDelete, Me.itmFileOpenContent, Me.itmCallNew, Me.itmCallOpen, Me.itmCallDelete, Me.itmNotePrintDrop, Me.itmNotePrint, Me.itmNotePrintPreview, Me.itmFileSaveAs, Me.itmReminderNew, Me.itmReminderOpen, Me.itmReminderDelete, Me.itmReminderDay, Me.itmReminderWeek, Me.itmReminderWorkWeek, Me.itmReminderMonth, Me.itmReminderTimeline, Me.itmReminderPrint, Me.itmReminderPrintPreview, Me.itmNoteNew, Me.itmCustomize, Me.itmCalls, Me.itmFiles, Me.itmNotes, Me.itmReminders})
        Me.RibbonControl.MaxItemId = 60
        Me.RibbonControl.Pages.AddRange(New DevExpress.XtraBars.Ribbon.RibbonPage() {Me.RibbonPage3, Me.RibbonPage2, Me.RibbonPage1, Me.rbpReminders})
        Me.RibbonControl.SelectedPage = Me.RibbonPage2
        Me.RibbonControl.Size = New System.Drawing.Size(925, 143)
        '
        'RibbonControl.Toolbar
        '
        Me.RibbonControl.Toolbar.ItemLinks.Add(Me.itmNew)
        Me.RibbonControl.Toolbar.ItemLinks.Add(Me.itmSave)
        Me.RibbonControl.Toolbar.ItemLinks.Add(Me.itmClose)
        '
        'ClientPanel
        '
        Me.ClientPanel.Controls.Add(Me.UiNotes1)
        Me.ClientPanel.Controls.Add(Me.UiFiles1)
        Me.ClientPanel.Controls.Add(Me.UiCalls1)
        Me.ClientPanel.Controls.Add(Me.UiSellerInformation1)
        Me.ClientPanel.Controls.Add(Me.UiReminder1)
        Me.ClientPanel.Location = New System.Drawing.Point(0, 143)
        Me.ClientPanel.Size = New System.Drawing.Size(925, 628)
        '
        'itmNew
        '
        Me.itmNew.Caption = "&New"
        Me.itmNew.Description = "Create a new item"
        Me.itmNew.Glyph = My.Resources.Resources.New16
        Me.itmNew.Id = 4
        Me.itmNew.LargeGlyph = My.Resources.Resources.New32
        Me.itmNew.Name = "itmNew"
        '
        'itmSave
        '
        Me.itmSave.Caption = "&Save"
        Me.itmSave.Description = "Save changes to current item"
        Me.itmSave.Glyph = My.Resources.Resources.Save16
        Me.itmSave.Id = 5
        Me.itmSave.LargeGlyph = My.Resources.Resources.Save32
        Me.itmSave.Name = "itmSave"
        '
        'itmRefresh
        '
        Me.itmRefresh.Caption = "&Refresh"
        Me.itmRefresh.Description = "Refresh data for current item"
        Me.itmRefresh.Id = 6
        Me.itmRefresh.LargeGlyph = My.Resources.Resources.Refresh32
        Me.itmRefresh.Name = "itmRefresh"
        '
        'itmDelete
        '
        Me.itmDelete.Caption = "&Delete"
        Me.itmDelete.Description = "Delete current item"
        Me.itmDelete.Id = 7
        Me.itmDelete.LargeGlyph = My.Resources.Resources.Delete32
        Me.itmDelete.Name = "itmDelete"
        '
        'itmClose
        '
        Me.itmClose.Caption = "Close"
        Me.itmClose.Description = "Close form"
        Me.itmClose.Glyph = My.Resources.Resources.Close16
        Me.itmClose.Id = 8
        Me.itmClose.LargeGlyph = My.Resources.Resources.Close32
        Me.itmClose.Name = "itmClose"
        '
        'itmNoteOpen
        '
        Me.itmNoteOpen.Caption = "Open"
        Me.itmNoteOpen.Description = "Open selected note"
        Me.itmNoteOpen.Id = 13
        Me.itmNoteOpen.LargeGlyph = My.Resources.Resources.Open32
        Me.itmNoteOpen.Name = "itmNoteOpen"
        '
        'itmNoteDelete
        '
        Me.itmNoteDelete.Caption = "Delete"
        Me.itmNoteDelete.Description = "Delete selected note"
        Me.itmNoteDelete.Id = 14
        Me.itmNoteDelete.LargeGlyph = My.Resources.Resources.Delete32
        Me.itmNoteDelete.Name = "itmNoteDelete"
        '
        'itmFileNew
        '
        Me.itmFileNew.Caption = "New"
        Me.itmFileNew.Description = "Add a new file"
        Me.itmFileNew.Id = 15
        Me.itmFileNew.LargeGlyph = My.Resources.Resources.New32
        Me.itmFileNew.Name = "itmFileNew"
        '
        'itmFileOpenContent
        '
        Me.itmFileOpenContent.Caption = "Open File"
        Me.itmFileOpenContent.Description = "Open selected file in default program"
        Me.itmFileOpenContent.Id = 23
        Me.itmFileOpenContent.LargeGlyph = My.Resources.Resources.OpenContent32
        Me.itmFileOpenContent.Name = "itmFileOpenContent"
        '
        'itmFileDelete
        '
        Me.itmFileDelete.Caption = "Delete"
        Me.itmFileDelete.Description = "Delete selected file"
        Me.itmFileDelete.Id = 17
        Me.itmFileDelete.LargeGlyph = My.Resources.Resources.Delete32
        Me.itmFileDelete.Name = "itmFileDelete"
        '
        'itmCallNew
        '
        Me.itmCallNew.Caption = "New"
        Me.itmCallNew.Description = "Create a new call"
        Me.itmCallNew.Id = 24
        Me.itmCallNew.LargeGlyph = My.Resources.Resources.New32
        Me.itmCallNew.Name = "itmCallNew"
        '
        'itmCallOpen
        '
        Me.itmCallOpen.Caption = "Open"
        Me.itmCallOpen.Description = "Open selected call"
        Me.itmCallOpen.Id = 25
        Me.itmCallOpen.LargeGlyph = My.Resources.Resources.Open32
        Me.itmCallOpen.Name = "itmCallOpen"
        '
        'itmCallDelete
        '
        Me.itmCallDelete.Caption = "Delete"
        Me.itmCallDelete.Description = "Delete selected call"
        Me.itmCallDelete.Id = 26
        Me.itmCallDelete.LargeGlyph = My.Resources.Resources.Delete32
        Me.itmCallDelete.Name = "itmCallDelete"
        '
        'itmFileSaveAs
        '
        Me.itmFileSaveAs.Caption = "Save As"
        Me.itmFileSaveAs.Description = "Save selected file in original format"
        Me.itmFileSaveAs.Id = 30
        Me.itmFileSaveAs.LargeGlyph = My.Resources.Resources.SaveAs32
        Me.itmFileSaveAs.Name = "itmFileSaveAs"
        Me.itmFileSaveAs.Visibility = DevExpress.XtraBars.BarItemVisibility.Never
        '
        'itmNoteNew
        '
        Me.itmNoteNew.Caption = "New"
        Me.itmNoteNew.Description = "Create a new note"
        Me.itmNoteNew.Id = 49
        Me.itmNoteNew.LargeGlyph = My.Resources.Resources.New32
        Me.itmNoteNew.Name = "itmNoteNew"
        '
        'itmNotePrintDrop
        '
        Me.itmNotePrintDrop.ButtonStyle = DevExpress.XtraBars.BarButtonStyle.DropDown
        Me.itmNotePrintDrop.Caption = "Print"
        Me.itmNotePrintDrop.DropDownControl = Me.popPrint
        Me.itmNotePrintDrop.Id = 27
        Me.itmNotePrintDrop.LargeGlyph = My.Resources.Resources.Print32
        Me.itmNotePrintDrop.Name = "itmNotePrintDrop"
        '
        'popPrint
        '
        Me.popPrint.ItemLinks.Add(Me.itmNotePrint)
        Me.popPrint.ItemLinks.Add(Me.itmNotePrintPreview)
        Me.popPrint.Name = "popPrint"
        Me.popPrint.Ribbon = Me.RibbonControl
        '
        'itmNotePrint
        '
        Me.itmNotePrint.Caption = "Print"
        Me.itmNotePrint.Description = "Print selected note"
        Me.itmNotePrint.Glyph = My.Resources.Resources.Print16
        Me.itmNotePrint.Id = 28
        Me.itmNotePrint.LargeGlyph = My.Resources.Resources.Print32
        Me.itmNotePrint.Name = "itmNotePrint"
        '
        'itmNotePrintPreview
        '
        Me.itmNotePrintPreview.Caption = "Print Preview"
        Me.itmNotePrintPreview.Description = "Open print preview for selected note"
        Me.itmNotePrintPreview.Glyph = My.Resources.Resources.Print16
        Me.itmNotePrintPreview.Id = 29
        Me.itmNotePrintPreview.LargeGlyph = My.Resources.Resources.PrintPreview32
        Me.itmNotePrintPreview.Name = "itmNotePrintPreview"
        '
        'RibbonPageGroup5
        '
        Me.RibbonPageGroup5.KeyTip = ""
        Me.RibbonPageGroup5.Name = "RibbonPageGroup5"
        Me.RibbonPageGroup5.Text = "Picture"
        '
        'rbpReminders
        '
        Me.rbpReminders.Groups.AddRange(New DevExpress.XtraBars.Ribbon.RibbonPageGroup() {Me.rpgReminder, Me.rpgReminderView})
        Me.rbpReminders.KeyTip = ""
        Me.rbpReminders.Name = "rbpReminders"
        Me.rbpReminders.Text = "Reminders"
        '
        'rpgReminder
        '
        Me.rpgReminder.ItemLinks.Add(Me.itmReminderNew)
        Me.rpgReminder.ItemLinks.Add(Me.itmReminderOpen)
        Me.rpgReminder.ItemLinks.Add(Me.itmReminderDelete)
        Me.rpgReminder.KeyTip = ""
        Me.rpgReminder.Name = "rpgReminder"
        '
        'itmReminderNew
        '
        Me.itmReminderNew.Caption = "New"
        Me.itmReminderNew.Description = "Create a new reminder"
        Me.itmReminderNew.Id = 37
        Me.itmReminderNew.LargeGlyph = My.Resources.Resources.New32
        Me.itmReminderNew.Name = "itmReminderNew"
        '
        'itmReminderOpen
        '
        Me.itmReminderOpen.Caption = "Open"
        Me.itmReminderOpen.Description = "Open selected reminder"
        Me.itmReminderOpen.Id = 38
        Me.itmReminderOpen.LargeGlyph = My.Resources.Resources.Open32
        Me.itmReminderOpen.Name = "itmReminderOpen"
        '
        'popReminderPrint
        '
        Me.popReminderPrint.ItemLinks.Add(Me.itmReminderPrint)
        Me.popReminderPrint.ItemLinks.Add(Me.itmReminderPrintPreview)
        Me.popReminderPrint.Name = "popReminderPrint"
        Me.popReminderPrint.Ribbon = Me.RibbonControl
        '
        'itmReminderPrint
        '
        Me.itmReminderPrint.Caption = "Print"
        Me.itmReminderPrint.Description = "Print reminders"
        Me.itmReminderPrint.Glyph = My.Resources.Resources.Print16
        Me.itmReminderPrint.Id = 46
        Me.itmReminderPrint.LargeGlyph = My.Resources.Resources.Print32
        Me.itmReminderPrint.Name = "itmReminderPrint"
        '
        'itmReminderPrintPreview
        '
        Me.itmReminderPrintPreview.Caption = "Print Preview"
        Me.itmReminderPrintPreview.Description = "Open print preview for reminders"
        Me.itmReminderPrintPreview.Glyph = My.Resources.Resources.Print16
        Me.itmReminderPrintPreview.Id = 47
        Me.itmReminderPrintPreview.LargeGlyph = My.Resources.Resources.PrintPreview32
        Me.itmReminderPrintPreview.Name = "itmReminderPrintPreview"
        '
        'itmReminderDelete
        '
        Me.itmReminderDelete.Caption = "Delete"
        Me.itmReminderDelete.Description = "Delete selected reminder"
        Me.itmReminderDelete.Id = 40
        Me.itmReminderDelete.LargeGlyph = My.Resources.Resources.Delete32
        Me.itmReminderDelete.Name = "itmReminderDelete"
        '
        'rpgReminderView
        '
        Me.rpgReminderView.ItemLinks.Add(Me.itmReminderDay)
        Me.rpgReminderView.ItemLinks.Add(Me.itmReminderWeek)
        Me.rpgReminderView.ItemLinks.Add(Me.itmReminderWorkWeek)
        Me.rpgReminderView.ItemLinks.Add(Me.itmReminderMonth)
        Me.rpgReminderView.ItemLinks.Add(Me.itmReminderTimeline)
        Me.rpgReminderView.KeyTip = ""
        Me.rpgReminderView.Name = "rpgReminderView"
        Me.rpgReminderView.Text = "View"
        '
        'itmReminderDay
        '
        Me.itmReminderDay.Caption = "Day"
        Me.itmReminderDay.Description = "Schedule day view"
        Me.itmReminderDay.Id = 41
        Me.itmReminderDay.LargeGlyph = CType(resources.GetObject("itmReminderDay.LargeGlyph"), System.Drawing.Image)
        Me.itmReminderDay.Name = "itmReminderDay"
        '
        'itmReminderWeek
        '
        Me.itmReminderWeek.Caption = "Week"
        Me.itmReminderWeek.Description = "Schedule week view"
        Me.itmReminderWeek.Id = 42
        Me.itmReminderWeek.LargeGlyph = CType(resources.GetObject("itmReminderWeek.LargeGlyph"), System.Drawing.Image)
        Me.itmReminderWeek.Name = "itmReminderWeek"
        '
        'itmReminderWorkWeek
        '
        Me.itmReminderWorkWeek.Caption = "Work Week"
        Me.itmReminderWorkWeek.Description = "Schedule work week view"
        Me.itmReminderWorkWeek.Id = 43
        Me.itmReminderWorkWeek.LargeGlyph = CType(resources.GetObject("itmReminderWorkWeek.LargeGlyph"), System.Drawing.Image)
        Me.itmReminderWorkWeek.Name = "itmReminderWorkWeek"
        '
        'itmReminderMonth
        '
        Me.itmReminderMonth.Caption = "Month"
        Me.itmReminderMonth.Description = "Schedule month view"
        Me.itmReminderMonth.Id = 44
        Me.itmReminderMonth.LargeGlyph = CType(resources.GetObject("itmReminderMonth.LargeGlyph"), System.Drawing.Image)
        Me.itmReminderMonth.Name = "itmReminderMonth"
        '
        'itmReminderTimeline
        '
        Me.itmReminderTimeline.Caption = "Timeline"
        Me.itmReminderTimeline.Description = "Schedule timeline view"
        Me.itmReminderTimeline.Id = 45
        Me.itmReminderTimeline.LargeGlyph = CType(resources.GetObject("itmReminderTimeline.LargeGlyph"), System.Drawing.Image)
        Me.itmReminderTimeline.Name = "itmReminderTimeline"
        '
        'UiReminder1
        '
        Me.UiReminder1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.UiReminder1.Location = New System.Drawing.Point(0, 0)
        Me.UiReminder1.Name = "UiReminder1"
        Me.UiReminder1.Size = New System.Drawing.Size(925, 628)
        Me.UiReminder1.TabIndex = 9
        '
        'ApplicationMenu1
        '
        Me.ApplicationMenu1.BottomPaneControlContainer = Nothing
        Me.ApplicationMenu1.ItemLinks.Add(Me.itmNew)
        Me.ApplicationMenu1.ItemLinks.Add(Me.itmSave)
        Me.ApplicationMenu1.ItemLinks.Add(Me.itmRefresh)
        Me.ApplicationMenu1.ItemLinks.Add(Me.itmCustomize, True)
        Me.ApplicationMenu1.ItemLinks.Add(Me.itmCalls, True)
        Me.ApplicationMenu1.ItemLinks.Add(Me.itmFiles)
        Me.ApplicationMenu1.ItemLinks.Add(Me.itmNotes)
        Me.ApplicationMenu1.ItemLinks.Add(Me.itmReminders)
        Me.ApplicationMenu1.ItemLinks.Add(Me.itmDelete, True)
        Me.ApplicationMenu1.ItemLinks.Add(Me.itmClose)
        Me.ApplicationMenu1.MenuDrawMode = DevExpress.XtraBars.MenuDrawMode.LargeImagesTextDescription
        Me.ApplicationMenu1.Name = "ApplicationMenu1"
        Me.ApplicationMenu1.Ribbon = Me.RibbonControl
        Me.ApplicationMenu1.RightPaneControlContainer = Nothing
        Me.ApplicationMenu1.RightPaneWidth = 240
        Me.ApplicationMenu1.ShowRightPane = True
        '
        'UiSellerInformation1
        '
        Me.UiSellerInformation1.Address = ""
        Me.UiSellerInformation1.AutoScroll = True
        Me.UiSellerInformation1.CallDate = New Date(CType(0, Long))
        Me.UiSellerInformation1.City = ""
        Me.UiSellerInformation1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.UiSellerInformation1.Email = ""
        Me.UiSellerInformation1.Fax = ""
        Me.UiSellerInformation1.FirstName = ""
        Me.UiSellerInformation1.FullName = ""
        Me.UiSellerInformation1.LastName = ""
        Me.UiSellerInformation1.LeadType = ""
        Me.UiSellerInformation1.Location = New System.Drawing.Point(0, 0)
        Me.UiSellerInformation1.Mobile = ""
        Me.UiSellerInformation1.ModuleType = ""
        Me.UiSellerInformation1.Name = "UiSellerInformation1"
        Me.UiSellerInformation1.Phone = ""
        Me.UiSellerInformation1.SellBy = ""
        Me.UiSellerInformation1.SellingReason = ""
        Me.UiSellerInformation1.Size = New System.Drawing.Size(925, 628)
        Me.UiSellerInformation1.State = ""
        Me.UiSellerInformation1.Status = ""
        Me.UiSellerInformation1.TabIndex = 7
        Me.UiSellerInformation1.Website = ""
        Me.UiSellerInformation1.WorkPhone = ""
        Me.UiSellerInformation1.Zip = ""
        '
        'RibbonPage1
        '
        Me.RibbonPage1.Groups.AddRange(New DevExpress.XtraBars.Ribbon.RibbonPageGroup() {Me.RibbonPageGroup2})
        Me.RibbonPage1.KeyTip = ""
        Me.RibbonPage1.Name = "RibbonPage1"
        Me.RibbonPage1.Text = "Notes"
        '
        'RibbonPage2
        '
        Me.RibbonPage2.Groups.AddRange(New DevExpress.XtraBars.Ribbon.RibbonPageGroup() {Me.RibbonPageGroup3})
        Me.RibbonPage2.KeyTip = ""
        Me.RibbonPage2.Name = "RibbonPage2"
        Me.RibbonPage2.Text = "Files"
        '
        'RibbonPage3
        '
        Me.RibbonPage3.Groups.AddRange(New DevExpress.XtraBars.Ribbon.RibbonPageGroup() {Me.RibbonPageGroup4})
        Me.RibbonPage3.KeyTip = ""
        Me.RibbonPage3.Name = "RibbonPage3"
        Me.RibbonPage3.Text = "Calls"
        '
        'RibbonPageGroup2
        '
        Me.RibbonPageGroup2.ItemLinks.Add(Me.itmNoteNew)
        Me.RibbonPageGroup2.ItemLinks.Add(Me.itmNoteOpen)
        Me.RibbonPageGroup2.ItemLinks.Add(Me.itmNoteDelete)
        Me.RibbonPageGroup2.KeyTip = ""
        Me.RibbonPageGroup2.Name = "RibbonPageGroup2"
        Me.RibbonPageGroup2.Text = "Notes"
        '
        'RibbonPageGroup3
        '
        Me.RibbonPageGroup3.ItemLinks.Add(Me.itmFileNew)
        Me.RibbonPageGroup3.ItemLinks.Add(Me.itmFileOpenContent)
        Me.RibbonPageGroup3.ItemLinks.Add(Me.itmFileSaveAs)
        Me.RibbonPageGroup3.ItemLinks.Add(Me.itmFileDelete)
        Me.RibbonPageGroup3.KeyTip = ""
        Me.RibbonPageGroup3.Name = "RibbonPageGroup3"
        Me.RibbonPageGroup3.Text = "Files"
        '
        'RibbonPageGroup4
        '
        Me.RibbonPageGroup4.ItemLinks.Add(Me.itmCallNew)
        Me.RibbonPageGroup4.ItemLinks.Add(Me.itmCallOpen)
        Me.RibbonPageGroup4.ItemLinks.Add(Me.itmCallDelete)
        Me.RibbonPageGroup4.KeyTip = ""
        Me.RibbonPageGroup4.Name = "RibbonPageGroup4"
        Me.RibbonPageGroup4.Text = "Calls"
        '
        'itmCustomize
        '
        Me.itmCustomize.Caption = "Customize"
        Me.itmCustomize.Description = "Change layout"
        Me.itmCustomize.Id = 55
        Me.itmCustomize.LargeGlyph = My.Resources.Resources.Customization32
        Me.itmCustomize.Name = "itmCustomize"
        '
        'itmCalls
        '
        Me.itmCalls.ActAsDropDown = True
        Me.itmCalls.ButtonStyle = DevExpress.XtraBars.BarButtonStyle.DropDown
        Me.itmCalls.Caption = "Calls"
        Me.itmCalls.Description = "Manage item calls"
        Me.itmCalls.DropDownControl = Me.PopupMenu1
        Me.itmCalls.Id = 56
        Me.itmCalls.LargeGlyph = My.Resources.Resources.Call32
        Me.itmCalls.Name = "itmCalls"
        '
        'itmFiles
        '
        Me.itmFiles.ActAsDropDown = True
        Me.itmFiles.ButtonStyle = DevExpress.XtraBars.BarButtonStyle.DropDown
        Me.itmFiles.Caption = "Files"
        Me.itmFiles.Description = "Manage item files"
        Me.itmFiles.DropDownControl = Me.PopupMenu2
        Me.itmFiles.Id = 57
        Me.itmFiles.LargeGlyph = My.Resources.Resources.File32
        Me.itmFiles.Name = "itmFiles"
        '
        'itmNotes
        '
        Me.itmNotes.ActAsDropDown = True
        Me.itmNotes.ButtonStyle = DevExpress.XtraBars.BarButtonStyle.DropDown
        Me.itmNotes.Caption = "Notes"
        Me.itmNotes.Description = "Manage item notes"
        Me.itmNotes.DropDownControl = Me.PopupMenu3
        Me.itmNotes.Id = 58
        Me.itmNotes.LargeGlyph = My.Resources.Resources.Note32
        Me.itmNotes.Name = "itmNotes"
        '
        'itmReminders
        '
        Me.itmReminders.ActAsDropDown = True
        Me.itmReminders.ButtonStyle = DevExpress.XtraBars.BarButtonStyle.DropDown
        Me.itmReminders.Caption = "Reminders"
        Me.itmReminders.Description = "Manage item reminders"
        Me.itmReminders.DropDownControl = Me.PopupMenu4
        Me.itmReminders.Id = 59
        Me.itmReminders.LargeGlyph = My.Resources.Resources.Schedule32
        Me.itmReminders.Name = "itmReminders"
        '
        'PopupMenu1
        '
        Me.PopupMenu1.ItemLinks.Add(Me.itmCallNew)
        Me.PopupMenu1.ItemLinks.Add(Me.itmCallOpen)
        Me.PopupMenu1.ItemLinks.Add(Me.itmCallDelete)
        Me.PopupMenu1.Name = "PopupMenu1"
        Me.PopupMenu1.Ribbon = Me.RibbonControl
        '
        'PopupMenu2
        '
        Me.PopupMenu2.ItemLinks.Add(Me.itmFileNew)
        Me.PopupMenu2.ItemLinks.Add(Me.itmFileOpenContent)
        Me.PopupMenu2.ItemLinks.Add(Me.itmFileSaveAs)
        Me.PopupMenu2.ItemLinks.Add(Me.itmFileDelete)
        Me.PopupMenu2.Name = "PopupMenu2"
        Me.PopupMenu2.Ribbon = Me.RibbonControl
        '
        'PopupMenu3
        '
        Me.PopupMenu3.ItemLinks.Add(Me.itmNoteNew)
        Me.PopupMenu3.ItemLinks.Add(Me.itmNoteOpen)
        Me.PopupMenu3.ItemLinks.Add(Me.itmNoteDelete)
        Me.PopupMenu3.ItemLinks.Add(Me.itmNotePrint)
        Me.PopupMenu3.ItemLinks.Add(Me.itmNotePrintPreview)
        Me.PopupMenu3.Name = "PopupMenu3"
        Me.PopupMenu3.Ribbon = Me.RibbonControl
        '
        'PopupMenu4
        '
        Me.PopupMenu4.ItemLinks.Add(Me.itmReminderNew)
        Me.PopupMenu4.ItemLinks.Add(Me.itmReminderOpen)
        Me.PopupMenu4.ItemLinks.Add(Me.itmReminderDelete)
        Me.PopupMenu4.ItemLinks.Add(Me.itmReminderDay, True)
        Me.PopupMenu4.ItemLinks.Add(Me.itmReminderWeek)
        Me.PopupMenu4.ItemLinks.Add(Me.itmReminderWorkWeek)
        Me.PopupMenu4.ItemLinks.Add(Me.itmReminderMonth)
        Me.PopupMenu4.ItemLinks.Add(Me.itmReminderTimeline)
        Me.PopupMenu4.ItemLinks.Add(Me.itmReminderPrint, True)
        Me.PopupMenu4.ItemLinks.Add(Me.itmReminderPrintPreview)
        Me.PopupMenu4.Name = "PopupMenu4"
        Me.PopupMenu4.Ribbon = Me.RibbonControl
        '
        'UiCalls1
        '
        Me.UiCalls1.Calls = Nothing
        Me.UiCalls1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.UiCalls1.Location = New System.Drawing.Point(0, 0)
        Me.UiCalls1.Name = "UiCalls1"
        Me.UiCalls1.Size = New System.Drawing.Size(925, 628)
        Me.UiCalls1.TabIndex = 10
        '
        'UiFiles1
        '
        Me.UiFiles1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.UiFiles1.DocumentList = Nothing
        Me.UiFiles1.Location = New System.Drawing.Point(0, 0)
        Me.UiFiles1.Name = "UiFiles1"
        Me.UiFiles1.Size = New System.Drawing.Size(925, 628)
        Me.UiFiles1.TabIndex = 11
        '
        'UiNotes1
        '
        Me.UiNotes1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.UiNotes1.Location = New System.Drawing.Point(0, 0)
        Me.UiNotes1.Name = "UiNotes1"
        Me.UiNotes1.Size = New System.Drawing.Size(925, 628)
        Me.UiNotes1.TabIndex = 12
        '
        'frmProspect
        '
        Me.ClientSize = New System.Drawing.Size(925, 796)
        Me.ControlBox = False
        Me.Name = "frmProspect"
        Me.Text = "Home"
        CType(Me.ClientPanel, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ClientPanel.ResumeLayout(False)
        CType(Me.popPrint, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.popReminderPrint, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ApplicationMenu1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PopupMenu1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PopupMenu2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PopupMenu3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PopupMenu4, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents itmSave As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents itmRefresh As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents itmDelete As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents itmClose As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents itmNoteOpen As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents itmNoteDelete As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents itmFileNew As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents itmFileDelete As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents itmFileOpenContent As DevExpress.XtraBars.BarButtonItem
    Protected WithEvents itmNew As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents itmCallNew As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents itmCallOpen As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents itmCallDelete As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents itmNotePrintDrop As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents itmNotePrint As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents itmNotePrintPreview As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents popPrint As DevExpress.XtraBars.PopupMenu
    Friend WithEvents itmFileSaveAs As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents RibbonPageGroup5 As DevExpress.XtraBars.Ribbon.RibbonPageGroup
    Friend WithEvents itmReminderNew As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents itmReminderOpen As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents itmReminderDelete As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents itmReminderDay As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents itmReminderWeek As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents itmReminderWorkWeek As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents itmReminderMonth As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents itmReminderTimeline As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents rbpReminders As DevExpress.XtraBars.Ribbon.RibbonPage
    Friend WithEvents rpgReminder As DevExpress.XtraBars.Ribbon.RibbonPageGroup
    Friend WithEvents rpgReminderView As DevExpress.XtraBars.Ribbon.RibbonPageGroup
    Friend WithEvents itmReminderPrint As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents itmReminderPrintPreview As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents popReminderPrint As DevExpress.XtraBars.PopupMenu
    Friend WithEvents UiReminder1 As AlneLio.RealEstate.BelnoZo.uiSchedule
    Friend WithEvents itmNoteNew As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents ApplicationMenu1 As DevExpress.XtraBars.Ribbon.ApplicationMenu
    Friend WithEvents UiSellerInformation1 As AlneLio.RealEstate.BelnoZo.uiSellerDetail
    Friend WithEvents itmCustomize As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents itmCalls As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents PopupMenu1 As DevExpress.XtraBars.PopupMenu
    Friend WithEvents itmFiles As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents PopupMenu2 As DevExpress.XtraBars.PopupMenu
    Friend WithEvents itmNotes As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents PopupMenu3 As DevExpress.XtraBars.PopupMenu
    Friend WithEvents itmReminders As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents PopupMenu4 As DevExpress.XtraBars.PopupMenu
    Friend WithEvents RibbonPage3 As DevExpress.XtraBars.Ribbon.RibbonPage
    Friend WithEvents RibbonPageGroup4 As DevExpress.XtraBars.Ribbon.RibbonPageGroup
    Friend WithEvents RibbonPage2 As DevExpress.XtraBars.Ribbon.RibbonPage
    Friend WithEvents RibbonPageGroup3 As DevExpress.XtraBars.Ribbon.RibbonPageGroup
    Friend WithEvents RibbonPage1 As DevExpress.XtraBars.Ribbon.RibbonPage
    Friend WithEvents RibbonPageGroup2 As DevExpress.XtraBars.Ribbon.RibbonPageGroup
    Friend WithEvents UiNotes1 As AlneLio.RealEstate.BelnoZo.uiNotes
    Friend WithEvents UiFiles1 As AlneLio.RealEstate.BelnoZo.uiFiles
    Friend WithEvents UiCalls1 As AlneLio.RealEstate.BelnoZo.uiCalls
End Class
