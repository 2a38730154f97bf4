<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmTeam
    Inherits frmDetail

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
        Me.components = New System.ComponentModel.Container()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmTeam))
        Me.itmNew = New DevExpress.XtraBars.BarButtonItem()
        Me.itmSave = New DevExpress.XtraBars.BarButtonItem()
        Me.itmRefresh = New DevExpress.XtraBars.BarButtonItem()
        Me.itmDelete = New DevExpress.XtraBars.BarButtonItem()
        Me.itmClose = New DevExpress.XtraBars.BarButtonItem()
        Me.itmPropertyNew = New DevExpress.XtraBars.BarButtonItem()
        Me.itmPropertyOpen = New DevExpress.XtraBars.BarButtonItem()
        Me.itmPropertyDelete = New DevExpress.XtraBars.BarButtonItem()
        Me.itmNoteNew = New DevExpress.XtraBars.BarButtonItem()
        Me.itmNoteOpen = New DevExpress.XtraBars.BarButtonItem()
        Me.itmNoteDelete = New DevExpress.XtraBars.BarButtonItem()
        Me.itmFileNew = New DevExpress.XtraBars.BarButtonItem()
        Me.itmFileOpenContent = New DevExpress.XtraBars.BarButtonItem()
        Me.itmFileDelete = New DevExpress.XtraBars.BarButtonItem()
        Me.rbpCalls = New DevExpress.XtraBars.Ribbon.RibbonPage()
        Me.RibbonPageGroup2 = New DevExpress.XtraBars.Ribbon.RibbonPageGroup()
        Me.itmCallNew = New DevExpress.XtraBars.BarButtonItem()
        Me.itmCallOpen = New DevExpress.XtraBars.BarButtonItem()
        Me.itmCallDelete = New DevExpress.XtraBars.BarButtonItem()
        Me.UiFiles1 = New AlneLio.RealEstate.BelnoZo.uiFiles()
        Me.UiNotes1 = New AlneLio.RealEstate.BelnoZo.uiNotes()
        Me.rbpAttachFiles = New DevExpress.XtraBars.Ribbon.RibbonPage()
        Me.RibbonPageGroup3 = New DevExpress.XtraBars.Ribbon.RibbonPageGroup()
        Me.itmFileSaveAs = New DevExpress.XtraBars.BarButtonItem()
        Me.rbpNotes = New DevExpress.XtraBars.Ribbon.RibbonPage()
        Me.RibbonPageGroup4 = New DevExpress.XtraBars.Ribbon.RibbonPageGroup()
        Me.popPrint = New DevExpress.XtraBars.PopupMenu(Me.components)
        Me.itmNotePrint = New DevExpress.XtraBars.BarButtonItem()
        Me.itmNotePrintPreview = New DevExpress.XtraBars.BarButtonItem()
        Me.RibbonPageGroup5 = New DevExpress.XtraBars.Ribbon.RibbonPageGroup()
        Me.UiCalls1 = New AlneLio.RealEstate.BelnoZo.uiCalls()
        Me.itmLocationAdd = New DevExpress.XtraBars.BarButtonItem()
        Me.itmLocationRemove = New DevExpress.XtraBars.BarButtonItem()
        Me.UiTeamDetail1 = New AlneLio.RealEstate.BelnoZo.uiTeamDetail()
        Me.RibbonPage1 = New DevExpress.XtraBars.Ribbon.RibbonPage()
        Me.RibbonPageGroup7 = New DevExpress.XtraBars.Ribbon.RibbonPageGroup()
        Me.itmReminderNew = New DevExpress.XtraBars.BarButtonItem()
        Me.itmReminderOpen = New DevExpress.XtraBars.BarButtonItem()
        Me.itmReminderDelete = New DevExpress.XtraBars.BarButtonItem()
        Me.RibbonPageGroup8 = New DevExpress.XtraBars.Ribbon.RibbonPageGroup()
        Me.itmReminderDay = New DevExpress.XtraBars.BarButtonItem()
        Me.itmReminderWeek = New DevExpress.XtraBars.BarButtonItem()
        Me.itmReminderWorkWeek = New DevExpress.XtraBars.BarButtonItem()
        Me.itmReminderMonth = New DevExpress.XtraBars.BarButtonItem()
        Me.itmReminderTimeline = New DevExpress.XtraBars.BarButtonItem()
        Me.popReminderPrint = New DevExpress.XtraBars.PopupMenu(Me.components)
        Me.itmReminderPrint = New DevExpress.XtraBars.BarButtonItem()
        Me.itmReminderPrintPreview = New DevExpress.XtraBars.BarButtonItem()
        Me.UiReminder1 = New AlneLio.RealEstate.BelnoZo.uiSchedule()
        Me.ApplicationMenu1 = New DevExpress.XtraBars.Ribbon.ApplicationMenu(Me.components)
        Me.itmLocation = New DevExpress.XtraBars.BarButtonItem()
        Me.PopupMenu1 = New DevExpress.XtraBars.PopupMenu(Me.components)
        Me.itmCalls = New DevExpress.XtraBars.BarButtonItem()
        Me.itmNote = New DevExpress.XtraBars.BarButtonItem()
        Me.PopupMenu3 = New DevExpress.XtraBars.PopupMenu(Me.components)
        Me.itmFiles = New DevExpress.XtraBars.BarButtonItem()
        Me.PopupMenu4 = New DevExpress.XtraBars.PopupMenu(Me.components)
        Me.itmReminders = New DevExpress.XtraBars.BarButtonItem()
        Me.PopupMenu5 = New DevExpress.XtraBars.PopupMenu(Me.components)
        Me.PopupMenu2 = New DevExpress.XtraBars.PopupMenu(Me.components)
        Me.itmCustomize = New DevExpress.XtraBars.BarButtonItem()
        CType(Me.ClientPanel, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.ClientPanel.SuspendLayout()
        CType(Me.popPrint, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.popReminderPrint, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ApplicationMenu1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PopupMenu1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PopupMenu3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PopupMenu4, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PopupMenu5, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PopupMenu2, System.ComponentModel.ISupportInitialize).BeginInit()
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
        Me.RibbonControl.Items.AddRange(New DevExpress.XtraBars.BarItem() {Me.itmNew, Me.itmSave, Me.itmRefresh, Me.itmDelete, Me.itmClose, Me.itmPropertyNew, Me.itmPropertyOpen, Me.itmPropertyDelete, Me.itmNoteNew, Me.itmNoteOpen, Me.itmNoteDelete, Me.itmFileNew, Me.itmFileDelete, Me.itmFileOpenContent, Me.itmCallNew, Me.itmCallOpen, Me.itmCallDelete, Me.itmNotePrint, Me.itmNotePrintPreview, Me.itmFileSaveAs, Me.itmLocationAdd, Me.itmLocationRemove, Me.itmReminderNew, Me.itmReminderOpen, Me.itmReminderDelete, Me.itmReminderDay, Me.itmReminderWeek, Me.itmReminderWorkWeek, Me.itmReminderMonth, Me.itmReminderTimeline, Me.itmReminderPrintPreview, Me.itmReminderPrint, Me.itmLocation, Me.itmCalls, Me.itmNote, Me.itmFiles, Me.itmReminders, Me.itmCustomize})
        Me.RibbonControl.MaxItemId = 56
        Me.RibbonControl.Pages.AddRange(New DevExpress.XtraBars.Ribbon.RibbonPage() {Me.rbpCalls, Me.rbpAttachFiles, Me.rbpNotes, Me.RibbonPage1})
        Me.RibbonControl.SelectedPage = Me.rbpAttachFiles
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
        Me.ClientPanel.Controls.Add(Me.UiReminder1)
        Me.ClientPanel.Controls.Add(Me.UiTeamDetail1)
        Me.ClientPanel.Controls.Add(Me.UiNotes1)
        Me.ClientPanel.Controls.Add(Me.UiFiles1)
        Me.ClientPanel.Controls.Add(Me.UiCalls1)
        Me.ClientPanel.Location = New System.Drawing.Point(0, 143)
        Me.ClientPanel.Size = New System.Drawing.Size(925, 628)
        '
        'itmNew
        '
        Me.itmNew.Caption = "&New"
        Me.itmNew.Description = "Create a new item"
        Me.itmNew.Glyph = Global.AlneLio.RealEstate.BelnoZo.My.Resources.Resources.New16
        Me.itmNew.Id = 4
        Me.itmNew.LargeGlyph = Global.AlneLio.RealEstate.BelnoZo.My.Resources.Resources.New32
        Me.itmNew.Name = "itmNew"
        '
        'itmSave
        '
        Me.itmSave.Caption = "&Save"
        Me.itmSave.Description = "Save changes to current item"
        Me.itmSave.Glyph = Global.AlneLio.RealEstate.BelnoZo.My.Resources.Resources.Save16
        Me.itmSave.Id = 5
        Me.itmSave.LargeGlyph = Global.AlneLio.RealEstate.BelnoZo.My.Resources.Resources.Save32
        Me.itmSave.Name = "itmSave"
        '
        'itmRefresh
        '
        Me.itmRefresh.Caption = "&Refresh"
        Me.itmRefresh.Description = "Refresh data for current item"
        Me.itmRefresh.Id = 6
        Me.itmRefresh.LargeGlyph = Global.AlneLio.RealEstate.BelnoZo.My.Resources.Resources.Refresh32
        Me.itmRefresh.Name = "itmRefresh"
        '
        'itmDelete
        '
        Me.itmDelete.Caption = "&Delete"
        Me.itmDelete.Description = "Delete current item"
        Me.itmDelete.Id = 7
        Me.itmDelete.LargeGlyph = Global.AlneLio.RealEstate.BelnoZo.My.Resources.Resources.Delete32
        Me.itmDelete.Name = "itmDelete"
        '
        'itmClose
        '
        Me.itmClose.Caption = "Close"
        Me.itmClose.Description = "Close form"
        Me.itmClose.Glyph = Global.AlneLio.RealEstate.BelnoZo.My.Resources.Resources.Close16
        Me.itmClose.Id = 8
        Me.itmClose.LargeGlyph = Global.AlneLio.RealEstate.BelnoZo.My.Resources.Resources.Close32
        Me.itmClose.Name = "itmClose"
        '
        'itmPropertyNew
        '
        Me.itmPropertyNew.Caption = "New"
        Me.itmPropertyNew.Id = 9
        Me.itmPropertyNew.LargeGlyph = Global.AlneLio.RealEstate.BelnoZo.My.Resources.Resources.New32
        Me.itmPropertyNew.Name = "itmPropertyNew"
        '
        'itmPropertyOpen
        '
        Me.itmPropertyOpen.Caption = "Open"
        Me.itmPropertyOpen.Id = 10
        Me.itmPropertyOpen.LargeGlyph = Global.AlneLio.RealEstate.BelnoZo.My.Resources.Resources.Open32
        Me.itmPropertyOpen.Name = "itmPropertyOpen"
        '
        'itmPropertyDelete
        '
        Me.itmPropertyDelete.Caption = "Delete"
        Me.itmPropertyDelete.Id = 11
        Me.itmPropertyDelete.LargeGlyph = Global.AlneLio.RealEstate.BelnoZo.My.Resources.Resources.Delete32
        Me.itmPropertyDelete.Name = "itmPropertyDelete"
        '
        'itmNoteNew
        '
        Me.itmNoteNew.Caption = "New"
        Me.itmNoteNew.Description = "Create a new note"
        Me.itmNoteNew.Id = 12
        Me.itmNoteNew.LargeGlyph = Global.AlneLio.RealEstate.BelnoZo.My.Resources.Resources.New32
        Me.itmNoteNew.Name = "itmNoteNew"
        '
        'itmNoteOpen
        '
        Me.itmNoteOpen.Caption = "Open"
        Me.itmNoteOpen.Description = "Open selected note"
        Me.itmNoteOpen.Id = 13
        Me.itmNoteOpen.LargeGlyph = Global.AlneLio.RealEstate.BelnoZo.My.Resources.Resources.Open32
        Me.itmNoteOpen.Name = "itmNoteOpen"
        '
        'itmNoteDelete
        '
        Me.itmNoteDelete.Caption = "Delete"
        Me.itmNoteDelete.Description = "Delete selected note(s)"
        Me.itmNoteDelete.Id = 14
        Me.itmNoteDelete.LargeGlyph = Global.AlneLio.RealEstate.BelnoZo.My.Resources.Resources.Delete32
        Me.itmNoteDelete.Name = "itmNoteDelete"
        '
        'itmFileNew
        '
        Me.itmFileNew.Caption = "New"
        Me.itmFileNew.Description = "Add a new file"
        Me.itmFileNew.Id = 15
        Me.itmFileNew.LargeGlyph = Global.AlneLio.RealEstate.BelnoZo.My.Resources.Resources.New32
        Me.itmFileNew.Name = "itmFileNew"
        '
        'itmFileOpenContent
        '
        Me.itmFileOpenContent.Caption = "Open File"
        Me.itmFileOpenContent.Description = "Open file in default program"
        Me.itmFileOpenContent.Id = 23
        Me.itmFileOpenContent.LargeGlyph = Global.AlneLio.RealEstate.BelnoZo.My.Resources.Resources.OpenContent32
        Me.itmFileOpenContent.Name = "itmFileOpenContent"
        '
        'itmFileDelete
        '
        Me.itmFileDelete.Caption = "Delete"
        Me.itmFileDelete.Description = "Delete selected file"
        Me.itmFileDelete.Id = 17
        Me.itmFileDelete.LargeGlyph = Global.AlneLio.RealEstate.BelnoZo.My.Resources.Resources.Delete32
        Me.itmFileDelete.Name = "itmFileDelete"
        '
        'rbpCalls
        '
        Me.rbpCalls.Groups.AddRange(New DevExpress.XtraBars.Ribbon.RibbonPageGroup() {Me.RibbonPageGroup2})
        Me.rbpCalls.KeyTip = ""
        Me.rbpCalls.Name = "rbpCalls"
        Me.rbpCalls.Text = "Calls"
        '
        'RibbonPageGroup2
        '
        Me.RibbonPageGroup2.ItemLinks.Add(Me.itmCallNew)
        Me.RibbonPageGroup2.ItemLinks.Add(Me.itmCallOpen)
        Me.RibbonPageGroup2.ItemLinks.Add(Me.itmCallDelete)
        Me.RibbonPageGroup2.KeyTip = ""
        Me.RibbonPageGroup2.Name = "RibbonPageGroup2"
        Me.RibbonPageGroup2.Text = "Calls"
        '
        'itmCallNew
        '
        Me.itmCallNew.Caption = "New"
        Me.itmCallNew.Description = "Create a new call"
        Me.itmCallNew.Id = 24
        Me.itmCallNew.LargeGlyph = Global.AlneLio.RealEstate.BelnoZo.My.Resources.Resources.New32
        Me.itmCallNew.Name = "itmCallNew"
        '
        'itmCallOpen
        '
        Me.itmCallOpen.Caption = "Open"
        Me.itmCallOpen.Description = "Open selected call"
        Me.itmCallOpen.Id = 25
        Me.itmCallOpen.LargeGlyph = Global.AlneLio.RealEstate.BelnoZo.My.Resources.Resources.Open32
        Me.itmCallOpen.Name = "itmCallOpen"
        '
        'itmCallDelete
        '
        Me.itmCallDelete.Caption = "Delete"
        Me.itmCallDelete.Description = "Delete selected call"
        Me.itmCallDelete.Id = 26
        Me.itmCallDelete.LargeGlyph = Global.AlneLio.RealEstate.BelnoZo.My.Resources.Resources.Delete32
        Me.itmCallDelete.Name = "itmCallDelete"
        '
        'UiFiles1
        '
        Me.UiFiles1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.UiFiles1.DocumentList = Nothing
        Me.UiFiles1.Location = New System.Drawing.Point(0, 0)
        Me.UiFiles1.Name = "UiFiles1"
        Me.UiFiles1.Size = New System.Drawing.Size(925, 628)
        Me.UiFiles1.TabIndex = 4
        '
        'UiNotes1
        '
        Me.UiNotes1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.UiNotes1.Location = New System.Drawing.Point(0, 0)
        Me.UiNotes1.Name = "UiNotes1"
        Me.UiNotes1.Size = New System.Drawing.Size(925, 628)
        Me.UiNotes1.TabIndex = 5
        '
        'rbpAttachFiles
        '
        Me.rbpAttachFiles.Groups.AddRange(New DevExpress.XtraBars.Ribbon.RibbonPageGroup() {Me.RibbonPageGroup3})
        Me.rbpAttachFiles.KeyTip = ""
        Me.rbpAttachFiles.Name = "rbpAttachFiles"
        Me.rbpAttachFiles.Text = "Attached Files"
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
        'itmFileSaveAs
        '
        Me.itmFileSaveAs.Caption = "Save As"
        Me.itmFileSaveAs.Description = "Save selected file in original format"
        Me.itmFileSaveAs.Id = 30
        Me.itmFileSaveAs.LargeGlyph = Global.AlneLio.RealEstate.BelnoZo.My.Resources.Resources.SaveAs32
        Me.itmFileSaveAs.Name = "itmFileSaveAs"
        '
        'rbpNotes
        '
        Me.rbpNotes.Groups.AddRange(New DevExpress.XtraBars.Ribbon.RibbonPageGroup() {Me.RibbonPageGroup4})
        Me.rbpNotes.KeyTip = ""
        Me.rbpNotes.Name = "rbpNotes"
        Me.rbpNotes.Text = "Notes"
        '
        'RibbonPageGroup4
        '
        Me.RibbonPageGroup4.ItemLinks.Add(Me.itmNoteNew)
        Me.RibbonPageGroup4.ItemLinks.Add(Me.itmNoteOpen)
        Me.RibbonPageGroup4.ItemLinks.Add(Me.itmNoteDelete)
        Me.RibbonPageGroup4.KeyTip = ""
        Me.RibbonPageGroup4.Name = "RibbonPageGroup4"
        Me.RibbonPageGroup4.Text = "Notes"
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
        Me.itmNotePrint.Glyph = Global.AlneLio.RealEstate.BelnoZo.My.Resources.Resources.Print16
        Me.itmNotePrint.Id = 28
        Me.itmNotePrint.LargeGlyph = Global.AlneLio.RealEstate.BelnoZo.My.Resources.Resources.Print32
        Me.itmNotePrint.Name = "itmNotePrint"
        '
        'itmNotePrintPreview
        '
        Me.itmNotePrintPreview.Caption = "Print Preview"
        Me.itmNotePrintPreview.Description = "Open print preview for selected note"
        Me.itmNotePrintPreview.Glyph = Global.AlneLio.RealEstate.BelnoZo.My.Resources.Resources.Print16
        Me.itmNotePrintPreview.Id = 29
        Me.itmNotePrintPreview.LargeGlyph = Global.AlneLio.RealEstate.BelnoZo.My.Resources.Resources.PrintPreview32
        Me.itmNotePrintPreview.Name = "itmNotePrintPreview"
        '
        'RibbonPageGroup5
        '
        Me.RibbonPageGroup5.KeyTip = ""
        Me.RibbonPageGroup5.Name = "RibbonPageGroup5"
        Me.RibbonPageGroup5.Text = "Picture"
        '
        'UiCalls1
        '
        Me.UiCalls1.Calls = Nothing
        Me.UiCalls1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.UiCalls1.Location = New System.Drawing.Point(0, 0)
        Me.UiCalls1.Name = "UiCalls1"
        Me.UiCalls1.Size = New System.Drawing.Size(925, 628)
        Me.UiCalls1.TabIndex = 8
        '
        'itmLocationAdd
        '
        Me.itmLocationAdd.Caption = "Add"
        Me.itmLocationAdd.Description = "Add a work area"
        Me.itmLocationAdd.Id = 37
        Me.itmLocationAdd.LargeGlyph = Global.AlneLio.RealEstate.BelnoZo.My.Resources.Resources.AddLocation32
        Me.itmLocationAdd.Name = "itmLocationAdd"
        '
        'itmLocationRemove
        '
        Me.itmLocationRemove.Caption = "Remove"
        Me.itmLocationRemove.Description = "Remove a work area"
        Me.itmLocationRemove.Id = 38
        Me.itmLocationRemove.LargeGlyph = Global.AlneLio.RealEstate.BelnoZo.My.Resources.Resources.LocationRemove32
        Me.itmLocationRemove.Name = "itmLocationRemove"
        '
        'UiTeamDetail1
        '
        Me.UiTeamDetail1.Address = ""
        Me.UiTeamDetail1.AutoScroll = True
        Me.UiTeamDetail1.City = ""
        Me.UiTeamDetail1.Company = ""
        Me.UiTeamDetail1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.UiTeamDetail1.Email = ""
        Me.UiTeamDetail1.Fax = ""
        Me.UiTeamDetail1.FirstName = ""
        Me.UiTeamDetail1.FullName = ""
        Me.UiTeamDetail1.LastName = ""
        Me.UiTeamDetail1.Location = New System.Drawing.Point(0, 0)
        Me.UiTeamDetail1.Mobile = ""
        Me.UiTeamDetail1.Name = "UiTeamDetail1"
        Me.UiTeamDetail1.Phone = ""
        Me.UiTeamDetail1.Profession = ""
        Me.UiTeamDetail1.Size = New System.Drawing.Size(925, 628)
        Me.UiTeamDetail1.State = ""
        Me.UiTeamDetail1.TabIndex = 9
        Me.UiTeamDetail1.Website = ""
        Me.UiTeamDetail1.WorkPhone = ""
        Me.UiTeamDetail1.Zip = ""
        '
        'RibbonPage1
        '
        Me.RibbonPage1.Groups.AddRange(New DevExpress.XtraBars.Ribbon.RibbonPageGroup() {Me.RibbonPageGroup7, Me.RibbonPageGroup8})
        Me.RibbonPage1.KeyTip = ""
        Me.RibbonPage1.Name = "RibbonPage1"
        Me.RibbonPage1.Text = "Reminders"
        '
        'RibbonPageGroup7
        '
        Me.RibbonPageGroup7.ItemLinks.Add(Me.itmReminderNew)
        Me.RibbonPageGroup7.ItemLinks.Add(Me.itmReminderOpen)
        Me.RibbonPageGroup7.ItemLinks.Add(Me.itmReminderDelete)
        Me.RibbonPageGroup7.KeyTip = ""
        Me.RibbonPageGroup7.Name = "RibbonPageGroup7"
        Me.RibbonPageGroup7.Text = "Reminders"
        '
        'itmReminderNew
        '
        Me.itmReminderNew.Caption = "New"
        Me.itmReminderNew.Description = "Create a new reminder"
        Me.itmReminderNew.Id = 39
        Me.itmReminderNew.LargeGlyph = Global.AlneLio.RealEstate.BelnoZo.My.Resources.Resources.New32
        Me.itmReminderNew.Name = "itmReminderNew"
        '
        'itmReminderOpen
        '
        Me.itmReminderOpen.Caption = "Open"
        Me.itmReminderOpen.Description = "Open selected reminder"
        Me.itmReminderOpen.Id = 40
        Me.itmReminderOpen.LargeGlyph = Global.AlneLio.RealEstate.BelnoZo.My.Resources.Resources.Open32
        Me.itmReminderOpen.Name = "itmReminderOpen"
        '
        'itmReminderDelete
        '
        Me.itmReminderDelete.Caption = "Delete"
        Me.itmReminderDelete.Description = "Delete selected reminder"
        Me.itmReminderDelete.Id = 42
        Me.itmReminderDelete.LargeGlyph = Global.AlneLio.RealEstate.BelnoZo.My.Resources.Resources.Delete32
        Me.itmReminderDelete.Name = "itmReminderDelete"
        '
        'RibbonPageGroup8
        '
        Me.RibbonPageGroup8.ItemLinks.Add(Me.itmReminderDay)
        Me.RibbonPageGroup8.ItemLinks.Add(Me.itmReminderWeek)
        Me.RibbonPageGroup8.ItemLinks.Add(Me.itmReminderWorkWeek)
        Me.RibbonPageGroup8.ItemLinks.Add(Me.itmReminderMonth)
        Me.RibbonPageGroup8.ItemLinks.Add(Me.itmReminderTimeline)
        Me.RibbonPageGroup8.KeyTip = ""
        Me.RibbonPageGroup8.Name = "RibbonPageGroup8"
        Me.RibbonPageGroup8.Text = "View"
        '
        'itmReminderDay
        '
        Me.itmReminderDay.Caption = "Day"
        Me.itmReminderDay.Description = "Schedule day view"
        Me.itmReminderDay.Id = 43
        Me.itmReminderDay.LargeGlyph = CType(resources.GetObject("itmReminderDay.LargeGlyph"), System.Drawing.Image)
        Me.itmReminderDay.Name = "itmReminderDay"
        '
        'itmReminderWeek
        '
        Me.itmReminderWeek.Caption = "Week"
        Me.itmReminderWeek.Description = "Schedule week view"
        Me.itmReminderWeek.Id = 44
        Me.itmReminderWeek.LargeGlyph = CType(resources.GetObject("itmReminderWeek.LargeGlyph"), System.Drawing.Image)
        Me.itmReminderWeek.Name = "itmReminderWeek"
        '
        'itmReminderWorkWeek
        '
        Me.itmReminderWorkWeek.Caption = "Work Week"
        Me.itmReminderWorkWeek.Description = "Schedule work week view"
        Me.itmReminderWorkWeek.Id = 45
        Me.itmReminderWorkWeek.LargeGlyph = CType(resources.GetObject("itmReminderWorkWeek.LargeGlyph"), System.Drawing.Image)
        Me.itmReminderWorkWeek.Name = "itmReminderWorkWeek"
        '
        'itmReminderMonth
        '
        Me.itmReminderMonth.Caption = "Month"
        Me.itmReminderMonth.Description = "Schedule month view"
        Me.itmReminderMonth.Id = 46
        Me.itmReminderMonth.LargeGlyph = CType(resources.GetObject("itmReminderMonth.LargeGlyph"), System.Drawing.Image)
        Me.itmReminderMonth.Name = "itmReminderMonth"
        '
        'itmReminderTimeline
        '
        Me.itmReminderTimeline.Caption = "Timeline"
        Me.itmReminderTimeline.Description = "Schedule timeline view"
        Me.itmReminderTimeline.Id = 47
        Me.itmReminderTimeline.LargeGlyph = CType(resources.GetObject("itmReminderTimeline.LargeGlyph"), System.Drawing.Image)
        Me.itmReminderTimeline.Name = "itmReminderTimeline"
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
        Me.itmReminderPrint.Glyph = Global.AlneLio.RealEstate.BelnoZo.My.Resources.Resources.Print16
        Me.itmReminderPrint.Id = 49
        Me.itmReminderPrint.LargeGlyph = Global.AlneLio.RealEstate.BelnoZo.My.Resources.Resources.Print32
        Me.itmReminderPrint.Name = "itmReminderPrint"
        '
        'itmReminderPrintPreview
        '
        Me.itmReminderPrintPreview.Caption = "Print Preview"
        Me.itmReminderPrintPreview.Description = "Open print preview for reminders"
        Me.itmReminderPrintPreview.Glyph = Global.AlneLio.RealEstate.BelnoZo.My.Resources.Resources.Print16
        Me.itmReminderPrintPreview.Id = 48
        Me.itmReminderPrintPreview.LargeGlyph = Global.AlneLio.RealEstate.BelnoZo.My.Resources.Resources.PrintPreview32
        Me.itmReminderPrintPreview.Name = "itmReminderPrintPreview"
        '
        'UiReminder1
        '
        Me.UiReminder1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.UiReminder1.Location = New System.Drawing.Point(0, 0)
        Me.UiReminder1.Name = "UiReminder1"
        Me.UiReminder1.Size = New System.Drawing.Size(925, 628)
        Me.UiReminder1.TabIndex = 10
        '
        'ApplicationMenu1
        '
        Me.ApplicationMenu1.BottomPaneControlContainer = Nothing
        Me.ApplicationMenu1.ItemLinks.Add(Me.itmNew)
        Me.ApplicationMenu1.ItemLinks.Add(Me.itmSave)
        Me.ApplicationMenu1.ItemLinks.Add(Me.itmRefresh)
        Me.ApplicationMenu1.ItemLinks.Add(Me.itmCustomize, True)
        Me.ApplicationMenu1.ItemLinks.Add(Me.itmLocation, True)
        Me.ApplicationMenu1.ItemLinks.Add(Me.itmCalls)
        Me.ApplicationMenu1.ItemLinks.Add(Me.itmNote)
        Me.ApplicationMenu1.ItemLinks.Add(Me.itmFiles)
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
        'itmLocation
        '
        Me.itmLocation.ActAsDropDown = True
        Me.itmLocation.ButtonStyle = DevExpress.XtraBars.BarButtonStyle.DropDown
        Me.itmLocation.Caption = "Locations"
        Me.itmLocation.Description = "Manage item area"
        Me.itmLocation.DropDownControl = Me.PopupMenu1
        Me.itmLocation.Id = 50
        Me.itmLocation.LargeGlyph = Global.AlneLio.RealEstate.BelnoZo.My.Resources.Resources.Location32
        Me.itmLocation.Name = "itmLocation"
        '
        'PopupMenu1
        '
        Me.PopupMenu1.ItemLinks.Add(Me.itmLocationAdd)
        Me.PopupMenu1.ItemLinks.Add(Me.itmLocationRemove)
        Me.PopupMenu1.Name = "PopupMenu1"
        Me.PopupMenu1.Ribbon = Me.RibbonControl
        '
        'itmCalls
        '
        Me.itmCalls.ActAsDropDown = True
        Me.itmCalls.ButtonStyle = DevExpress.XtraBars.BarButtonStyle.DropDown
        Me.itmCalls.Caption = "Calls"
        Me.itmCalls.Description = "Manage item calls"
        Me.itmCalls.DropDownControl = Me.PopupMenu2
        Me.itmCalls.Id = 51
        Me.itmCalls.LargeGlyph = Global.AlneLio.RealEstate.BelnoZo.My.Resources.Resources.Call32
        Me.itmCalls.Name = "itmCalls"
        '
        'itmNote
        '
        Me.itmNote.ActAsDropDown = True
        Me.itmNote.ButtonStyle = DevExpress.XtraBars.BarButtonStyle.DropDown
        Me.itmNote.Caption = "Notes"
        Me.itmNote.Description = "Manage item notes"
        Me.itmNote.DropDownControl = Me.PopupMenu3
        Me.itmNote.Id = 52
        Me.itmNote.LargeGlyph = Global.AlneLio.RealEstate.BelnoZo.My.Resources.Resources.Note32
        Me.itmNote.Name = "itmNote"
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
        'itmFiles
        '
        Me.itmFiles.ActAsDropDown = True
        Me.itmFiles.ButtonStyle = DevExpress.XtraBars.BarButtonStyle.DropDown
        Me.itmFiles.Caption = "Files"
        Me.itmFiles.Description = "Manage item files"
        Me.itmFiles.DropDownControl = Me.PopupMenu4
        Me.itmFiles.Id = 53
        Me.itmFiles.LargeGlyph = Global.AlneLio.RealEstate.BelnoZo.My.Resources.Resources.File32
        Me.itmFiles.Name = "itmFiles"
        '
        'PopupMenu4
        '
        Me.PopupMenu4.ItemLinks.Add(Me.itmFileNew)
        Me.PopupMenu4.ItemLinks.Add(Me.itmFileOpenContent)
        Me.PopupMenu4.ItemLinks.Add(Me.itmFileSaveAs)
        Me.PopupMenu4.ItemLinks.Add(Me.itmFileDelete)
        Me.PopupMenu4.Name = "PopupMenu4"
        Me.PopupMenu4.Ribbon = Me.RibbonControl
        '
        'itmReminders
        '
        Me.itmReminders.ActAsDropDown = True
        Me.itmReminders.ButtonStyle = DevExpress.XtraBars.BarButtonStyle.DropDown
        Me.itmReminders.Caption = "Reminders"
        Me.itmReminders.Description = "Manage item reminders"
        Me.itmReminders.DropDownControl = Me.PopupMenu5
        Me.itmReminders.Id = 54
        Me.itmReminders.LargeGlyph = Global.AlneLio.RealEstate.BelnoZo.My.Resources.Resources.Schedule32
        Me.itmReminders.Name = "itmReminders"
        '
        'PopupMenu5
        '
        Me.PopupMenu5.ItemLinks.Add(Me.itmReminderNew)
        Me.PopupMenu5.ItemLinks.Add(Me.itmReminderOpen)
        Me.PopupMenu5.ItemLinks.Add(Me.itmReminderDelete)
        Me.PopupMenu5.ItemLinks.Add(Me.itmReminderDay, True)
        Me.PopupMenu5.ItemLinks.Add(Me.itmReminderWeek)
        Me.PopupMenu5.ItemLinks.Add(Me.itmReminderWorkWeek)
        Me.PopupMenu5.ItemLinks.Add(Me.itmReminderMonth)
        Me.PopupMenu5.ItemLinks.Add(Me.itmReminderTimeline)
        Me.PopupMenu5.ItemLinks.Add(Me.itmReminderPrintPreview, True)
        Me.PopupMenu5.ItemLinks.Add(Me.itmReminderPrint)
        Me.PopupMenu5.Name = "PopupMenu5"
        Me.PopupMenu5.Ribbon = Me.RibbonControl
        '
        'PopupMenu2
        '
        Me.PopupMenu2.ItemLinks.Add(Me.itmCallNew)
        Me.PopupMenu2.ItemLinks.Add(Me.itmCallOpen)
        Me.PopupMenu2.ItemLinks.Add(Me.itmCallDelete)
        Me.PopupMenu2.Name = "PopupMenu2"
        Me.PopupMenu2.Ribbon = Me.RibbonControl
        '
        'itmCustomize
        '
        Me.itmCustomize.Caption = "Customize"
        Me.itmCustomize.Description = "Change layout"
        Me.itmCustomize.Id = 55
        Me.itmCustomize.LargeGlyph = Global.AlneLio.RealEstate.BelnoZo.My.Resources.Resources.Customization32
        Me.itmCustomize.Name = "itmCustomize"
        '
        'frmTeam
        '
        Me.ClientSize = New System.Drawing.Size(925, 796)
        Me.ControlBox = False
        Me.Name = "frmTeam"
        Me.Text = "Home"
        CType(Me.ClientPanel, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ClientPanel.ResumeLayout(False)
        CType(Me.popPrint, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.popReminderPrint, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ApplicationMenu1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PopupMenu1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PopupMenu3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PopupMenu4, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PopupMenu5, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PopupMenu2, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents itmSave As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents itmRefresh As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents itmDelete As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents itmClose As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents itmPropertyNew As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents itmPropertyOpen As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents itmPropertyDelete As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents itmNoteNew As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents itmNoteOpen As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents itmNoteDelete As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents itmFileNew As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents itmFileDelete As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents itmFileOpenContent As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents rbpCalls As DevExpress.XtraBars.Ribbon.RibbonPage
    Protected WithEvents itmNew As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents UiNotes1 As uiNotes
    Friend WithEvents UiFiles1 As uiFiles
    Friend WithEvents rbpAttachFiles As DevExpress.XtraBars.Ribbon.RibbonPage
    Friend WithEvents rbpNotes As DevExpress.XtraBars.Ribbon.RibbonPage
    Friend WithEvents itmCallNew As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents itmCallOpen As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents itmCallDelete As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents RibbonPageGroup3 As DevExpress.XtraBars.Ribbon.RibbonPageGroup
    Friend WithEvents RibbonPageGroup4 As DevExpress.XtraBars.Ribbon.RibbonPageGroup
    Friend WithEvents itmNotePrint As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents itmNotePrintPreview As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents popPrint As DevExpress.XtraBars.PopupMenu
    Friend WithEvents itmFileSaveAs As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents RibbonPageGroup5 As DevExpress.XtraBars.Ribbon.RibbonPageGroup
    Friend WithEvents RibbonPageGroup2 As DevExpress.XtraBars.Ribbon.RibbonPageGroup
    Friend WithEvents UiCalls1 As uiCalls
    Friend WithEvents itmLocationAdd As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents itmLocationRemove As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents UiTeamDetail1 As uiTeamDetail
    Friend WithEvents RibbonPage1 As DevExpress.XtraBars.Ribbon.RibbonPage
    Friend WithEvents RibbonPageGroup7 As DevExpress.XtraBars.Ribbon.RibbonPageGroup
    Friend WithEvents RibbonPageGroup8 As DevExpress.XtraBars.Ribbon.RibbonPageGroup
    Friend WithEvents itmReminderNew As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents itmReminderOpen As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents itmReminderDelete As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents itmReminderDay As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents itmReminderWeek As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents itmReminderWorkWeek As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents itmReminderMonth As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents itmReminderTimeline As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents popReminderPrint As DevExpress.XtraBars.PopupMenu
    Friend WithEvents itmReminderPrintPreview As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents itmReminderPrint As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents UiReminder1 As uiSchedule
    Friend WithEvents ApplicationMenu1 As DevExpress.XtraBars.Ribbon.ApplicationMenu
    Friend WithEvents itmLocation As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents PopupMenu1 As DevExpress.XtraBars.PopupMenu
    Friend WithEvents itmCalls As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents itmNote As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents PopupMenu3 As DevExpress.XtraBars.PopupMenu
    Friend WithEvents itmFiles As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents PopupMenu4 As DevExpress.XtraBars.PopupMenu
    Friend WithEvents itmReminders As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents PopupMenu5 As DevExpress.XtraBars.PopupMenu
    Friend WithEvents PopupMenu2 As DevExpress.XtraBars.PopupMenu
    Friend WithEvents itmCustomize As DevExpress.XtraBars.BarButtonItem

End Class
