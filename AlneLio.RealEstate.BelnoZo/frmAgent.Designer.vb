<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmAgent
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
        Me.components = New System.ComponentModel.Container
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmAgent))
        Me.itmNew = New DevExpress.XtraBars.BarButtonItem
        Me.itmSave = New DevExpress.XtraBars.BarButtonItem
        Me.itmRefresh = New DevExpress.XtraBars.BarButtonItem
        Me.itmDelete = New DevExpress.XtraBars.BarButtonItem
        Me.itmClose = New DevExpress.XtraBars.BarButtonItem
        Me.itmLocationAdd = New DevExpress.XtraBars.BarButtonItem
        Me.itmLocationRemove = New DevExpress.XtraBars.BarButtonItem
        Me.RibbonPage1 = New DevExpress.XtraBars.Ribbon.RibbonPage
        Me.RibbonPageGroup3 = New DevExpress.XtraBars.Ribbon.RibbonPageGroup
        Me.itmCallNew = New DevExpress.XtraBars.BarButtonItem
        Me.itmCallOpen = New DevExpress.XtraBars.BarButtonItem
        Me.itmCallDelete = New DevExpress.XtraBars.BarButtonItem
        Me.RibbonPage2 = New DevExpress.XtraBars.Ribbon.RibbonPage
        Me.RibbonPageGroup8 = New DevExpress.XtraBars.Ribbon.RibbonPageGroup
        Me.itmPropertyNew = New DevExpress.XtraBars.BarButtonItem
        Me.itmPropertyOpen = New DevExpress.XtraBars.BarButtonItem
        Me.itmPropertyImport = New DevExpress.XtraBars.BarButtonItem
        Me.itmPropertyDelete = New DevExpress.XtraBars.BarButtonItem
        Me.RibbonPage3 = New DevExpress.XtraBars.Ribbon.RibbonPage
        Me.RibbonPageGroup4 = New DevExpress.XtraBars.Ribbon.RibbonPageGroup
        Me.itmFileNew = New DevExpress.XtraBars.BarButtonItem
        Me.itmFileOpen = New DevExpress.XtraBars.BarButtonItem
        Me.itmFileSaveAs = New DevExpress.XtraBars.BarButtonItem
        Me.itmFileDelete = New DevExpress.XtraBars.BarButtonItem
        Me.RibbonPage4 = New DevExpress.XtraBars.Ribbon.RibbonPage
        Me.RibbonPageGroup5 = New DevExpress.XtraBars.Ribbon.RibbonPageGroup
        Me.itmNoteNew = New DevExpress.XtraBars.BarButtonItem
        Me.itmNoteOpen = New DevExpress.XtraBars.BarButtonItem
        Me.itmNoteDelete = New DevExpress.XtraBars.BarButtonItem
        Me.RibbonPageGroup6 = New DevExpress.XtraBars.Ribbon.RibbonPageGroup
        Me.itmReminderNew = New DevExpress.XtraBars.BarButtonItem
        Me.itmReminderOpen = New DevExpress.XtraBars.BarButtonItem
        Me.itmReminderPrintDrop = New DevExpress.XtraBars.BarButtonItem
        Me.itmReminderDelete = New DevExpress.XtraBars.BarButtonItem
        Me.RibbonPageGroup7 = New DevExpress.XtraBars.Ribbon.RibbonPageGroup
        Me.itmReminderDay = New DevExpress.XtraBars.BarButtonItem
        Me.itmReminderWeek = New DevExpress.XtraBars.BarButtonItem
        Me.itmReminderWorkWeek = New DevExpress.XtraBars.BarButtonItem
        Me.itmReminderMonth = New DevExpress.XtraBars.BarButtonItem
        Me.itmReminderTimeline = New DevExpress.XtraBars.BarButtonItem
        Me.UiAgentDetail1 = New uiAgentDetail
        Me.UiCalls1 = New uiCalls
        Me.UiNotes1 = New uiNotes
        Me.UiFiles1 = New uiFiles
        Me.UiReminder1 = New uiSchedule
        Me.popReminderPrint = New DevExpress.XtraBars.PopupMenu(Me.components)
        Me.itmReminderPrint = New DevExpress.XtraBars.BarButtonItem
        Me.itmReminderPrintPreview = New DevExpress.XtraBars.BarButtonItem
        Me.popPrint = New DevExpress.XtraBars.PopupMenu(Me.components)
        Me.itmNotePrint = New DevExpress.XtraBars.BarButtonItem
        Me.itmNotePrintPreview = New DevExpress.XtraBars.BarButtonItem
        Me.UiMLSPropertyList1 = New uiAgentPropertyList
        Me.ApplicationMenu1 = New DevExpress.XtraBars.Ribbon.ApplicationMenu(Me.components)
        Me.itmCustomize = New DevExpress.XtraBars.BarButtonItem
        Me.itmLocation = New DevExpress.XtraBars.BarButtonItem
        Me.PopupMenu6 = New DevExpress.XtraBars.PopupMenu(Me.components)
        Me.itmCalls = New DevExpress.XtraBars.BarButtonItem
        Me.PopupMenu1 = New DevExpress.XtraBars.PopupMenu(Me.components)
        Me.itmNotes = New DevExpress.XtraBars.BarButtonItem
        Me.PopupMenu3 = New DevExpress.XtraBars.PopupMenu(Me.components)
        Me.itmFiles = New DevExpress.XtraBars.BarButtonItem
        Me.PopupMenu2 = New DevExpress.XtraBars.PopupMenu(Me.components)
        Me.itmProperties = New DevExpress.XtraBars.BarButtonItem
        Me.PopupMenu5 = New DevExpress.XtraBars.PopupMenu(Me.components)
        Me.itmReminders = New DevExpress.XtraBars.BarButtonItem
        Me.PopupMenu4 = New DevExpress.XtraBars.PopupMenu(Me.components)
        Me.Reminders = New DevExpress.XtraBars.Ribbon.RibbonPage
        Me.RibbonPageGroup9 = New DevExpress.XtraBars.Ribbon.RibbonPageGroup
        Me.RibbonPageGroup10 = New DevExpress.XtraBars.Ribbon.RibbonPageGroup
        CType(Me.ClientPanel, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.ClientPanel.SuspendLayout()
        CType(Me.popReminderPrint, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.popPrint, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ApplicationMenu1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PopupMenu6, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PopupMenu1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PopupMenu3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PopupMenu2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PopupMenu5, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PopupMenu4, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'RibbonStatusBar
        '
        Me.RibbonStatusBar.Location = New System.Drawing.Point(0, 629)
        Me.RibbonStatusBar.Size = New System.Drawing.Size(819, 25)
        '
        'RibbonPageGroup1
        '
        Me.RibbonPageGroup1.ItemLinks.Add(Me.itmNew)
        Me.RibbonPageGroup1.ItemLinks.Add(Me.itmSave)
        Me.RibbonPageGroup1.ItemLinks.Add(Me.itmRefresh)
        Me.RibbonPageGroup1.ItemLinks.Add(Me.itmDelete)
        Me.RibbonPageGroup1.ItemLinks.Add(Me.itmClose)
        '
        'RibbonControl
        '
        Me.RibbonControl.ApplicationButtonDropDownControl = Me.ApplicationMenu1
        Me.RibbonControl.Items.AddRange(New DevExpress.XtraBars.BarItem() {Me.itmNew, Me.itmSave, Me.itmRefresh, Me.itmDelete, Me.itmClose, Me.itmLocationAdd, Me.itmLocationRemove, Me.itmCallNew, Me.itmCallOpen, Me.itmCallDelete, Me.itmFileNew, Me.itmFileSaveAs, Me.itmFileOpen, Me.itmFileDelete, Me.itmNoteNew, Me.itmNoteOpen, Me.itmNoteDelete, Me.itmReminderNew, Me.itmReminderOpen, Me.itmReminderPrintDrop, Me.itmReminderDelete, Me.itmReminderDay, Me.itmReminderWeek, Me.itmReminderWorkWeek, Me.itmReminderMonth, Me.itmReminderTimeline, Me.itmReminderPrint, Me.itmReminderPrintPreview, Me.itmNotePrint, Me.itmNotePrintPreview, Me.itmPropertyNew, Me.itmPropertyOpen, Me.itmPropertyDelete, Me.itmCalls, Me.itmFiles, Me.itmNotes, Me.itmReminders, Me.itmProperties, Me.itmLocation, Me.itmCustomize, Me.itmPropertyImport})
        Me.RibbonControl.MaxItemId = 46
        Me.RibbonControl.Pages.AddRange(New DevExpress.XtraBars.Ribbon.RibbonPage() {Me.RibbonPage1, Me.RibbonPage3, Me.RibbonPage4, Me.RibbonPage2, Me.Reminders})
        Me.RibbonControl.SelectedPage = Me.RibbonPage3
        Me.RibbonControl.Size = New System.Drawing.Size(819, 143)
        Me.RibbonControl.Toolbar.ItemLinks.Add(Me.itmNew)
        Me.RibbonControl.Toolbar.ItemLinks.Add(Me.itmSave)
        Me.RibbonControl.Toolbar.ItemLinks.Add(Me.itmClose)
        '
        'ClientPanel
        '
        Me.ClientPanel.Controls.Add(Me.UiMLSPropertyList1)
        Me.ClientPanel.Controls.Add(Me.UiReminder1)
        Me.ClientPanel.Controls.Add(Me.UiFiles1)
        Me.ClientPanel.Controls.Add(Me.UiNotes1)
        Me.ClientPanel.Controls.Add(Me.UiCalls1)
        Me.ClientPanel.Controls.Add(Me.UiAgentDetail1)
        Me.ClientPanel.Location = New System.Drawing.Point(0, 143)
        Me.ClientPanel.Size = New System.Drawing.Size(819, 486)
        '
        'itmNew
        '
        Me.itmNew.Caption = "New"
        Me.itmNew.Description = "Create a new item"
        Me.itmNew.Glyph = My.Resources.Resources.New16
        Me.itmNew.Id = 4
        Me.itmNew.LargeGlyph = My.Resources.Resources.New32
        Me.itmNew.Name = "itmNew"
        '
        'itmSave
        '
        Me.itmSave.Caption = "Save"
        Me.itmSave.Description = "Save changes to current item"
        Me.itmSave.Glyph = My.Resources.Resources.Save16
        Me.itmSave.Id = 5
        Me.itmSave.LargeGlyph = My.Resources.Resources.Save32
        Me.itmSave.Name = "itmSave"
        '
        'itmRefresh
        '
        Me.itmRefresh.Caption = "Refresh"
        Me.itmRefresh.Description = "Refreshes data for current item"
        Me.itmRefresh.Id = 6
        Me.itmRefresh.LargeGlyph = My.Resources.Resources.Refresh32
        Me.itmRefresh.Name = "itmRefresh"
        '
        'itmDelete
        '
        Me.itmDelete.Caption = "Delete"
        Me.itmDelete.Description = "Deletes current item"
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
        'itmLocationAdd
        '
        Me.itmLocationAdd.Caption = "Add"
        Me.itmLocationAdd.Description = "Add a area of interest"
        Me.itmLocationAdd.Id = 9
        Me.itmLocationAdd.LargeGlyph = My.Resources.Resources.AddLocation32
        Me.itmLocationAdd.Name = "itmLocationAdd"
        '
        'itmLocationRemove
        '
        Me.itmLocationRemove.Caption = "Remove"
        Me.itmLocationRemove.Description = "Remove a area of interest"
        Me.itmLocationRemove.Id = 10
        Me.itmLocationRemove.LargeGlyph = My.Resources.Resources.LocationRemove32
        Me.itmLocationRemove.Name = "itmLocationRemove"
        '
        'RibbonPage1
        '
        Me.RibbonPage1.Groups.AddRange(New DevExpress.XtraBars.Ribbon.RibbonPageGroup() {Me.RibbonPageGroup3})
        Me.RibbonPage1.KeyTip = ""
        Me.RibbonPage1.Name = "RibbonPage1"
        Me.RibbonPage1.Text = "Calls"
        '
        'RibbonPageGroup3
        '
        Me.RibbonPageGroup3.ItemLinks.Add(Me.itmCallNew)
        Me.RibbonPageGroup3.ItemLinks.Add(Me.itmCallOpen)
        Me.RibbonPageGroup3.ItemLinks.Add(Me.itmCallDelete)
        Me.RibbonPageGroup3.KeyTip = ""
        Me.RibbonPageGroup3.Name = "RibbonPageGroup3"
        Me.RibbonPageGroup3.Text = "Calls"
        '
        'itmCallNew
        '
        Me.itmCallNew.Caption = "New"
        Me.itmCallNew.Description = "Create a new call"
        Me.itmCallNew.Id = 11
        Me.itmCallNew.LargeGlyph = My.Resources.Resources.New32
        Me.itmCallNew.Name = "itmCallNew"
        '
        'itmCallOpen
        '
        Me.itmCallOpen.Caption = "Open"
        Me.itmCallOpen.Description = "Open a selected call"
        Me.itmCallOpen.Id = 12
        Me.itmCallOpen.LargeGlyph = My.Resources.Resources.Open32
        Me.itmCallOpen.Name = "itmCallOpen"
        '
        'itmCallDelete
        '
        Me.itmCallDelete.Caption = "Delete"
        Me.itmCallDelete.Description = "Delete selected call"
        Me.itmCallDelete.Id = 13
        Me.itmCallDelete.LargeGlyph = My.Resources.Resources.Delete32
        Me.itmCallDelete.Name = "itmCallDelete"
        '
        'RibbonPage2
        '
        Me.RibbonPage2.Groups.AddRange(New DevExpress.XtraBars.Ribbon.RibbonPageGroup() {Me.RibbonPageGroup8})
        Me.RibbonPage2.KeyTip = ""
        Me.RibbonPage2.Name = "RibbonPage2"
        Me.RibbonPage2.Text = "Properties"
        '
        'RibbonPageGroup8
        '
        Me.RibbonPageGroup8.ItemLinks.Add(Me.itmPropertyNew)
        Me.RibbonPageGroup8.ItemLinks.Add(Me.itmPropertyOpen)
        Me.RibbonPageGroup8.ItemLinks.Add(Me.itmPropertyImport)
        Me.RibbonPageGroup8.ItemLinks.Add(Me.itmPropertyDelete)
        Me.RibbonPageGroup8.KeyTip = ""
        Me.RibbonPageGroup8.Name = "RibbonPageGroup8"
        Me.RibbonPageGroup8.Text = "Properties"
        '
        'itmPropertyNew
        '
        Me.itmPropertyNew.Caption = "New"
        Me.itmPropertyNew.Description = "Create a new property listing"
        Me.itmPropertyNew.Id = 35
        Me.itmPropertyNew.LargeGlyph = My.Resources.Resources.New32
        Me.itmPropertyNew.Name = "itmPropertyNew"
        '
        'itmPropertyOpen
        '
        Me.itmPropertyOpen.Caption = "Open"
        Me.itmPropertyOpen.Description = "Open a selected property listing"
        Me.itmPropertyOpen.Id = 36
        Me.itmPropertyOpen.LargeGlyph = My.Resources.Resources.Open32
        Me.itmPropertyOpen.Name = "itmPropertyOpen"
        '
        'itmPropertyImport
        '
        Me.itmPropertyImport.Caption = "Import"
        Me.itmPropertyImport.Description = "Import from delimited file"
        Me.itmPropertyImport.Id = 45
        Me.itmPropertyImport.LargeGlyph = My.Resources.Resources.Import32
        Me.itmPropertyImport.Name = "itmPropertyImport"
        '
        'itmPropertyDelete
        '
        Me.itmPropertyDelete.Caption = "Delete"
        Me.itmPropertyDelete.Description = "Delete a selected property listing"
        Me.itmPropertyDelete.Id = 37
        Me.itmPropertyDelete.LargeGlyph = My.Resources.Resources.Delete32
        Me.itmPropertyDelete.Name = "itmPropertyDelete"
        '
        'RibbonPage3
        '
        Me.RibbonPage3.Groups.AddRange(New DevExpress.XtraBars.Ribbon.RibbonPageGroup() {Me.RibbonPageGroup4})
        Me.RibbonPage3.KeyTip = ""
        Me.RibbonPage3.Name = "RibbonPage3"
        Me.RibbonPage3.Text = "Attached Files"
        '
        'RibbonPageGroup4
        '
        Me.RibbonPageGroup4.ItemLinks.Add(Me.itmFileNew)
        Me.RibbonPageGroup4.ItemLinks.Add(Me.itmFileOpen)
        Me.RibbonPageGroup4.ItemLinks.Add(Me.itmFileSaveAs)
        Me.RibbonPageGroup4.ItemLinks.Add(Me.itmFileDelete)
        Me.RibbonPageGroup4.KeyTip = ""
        Me.RibbonPageGroup4.Name = "RibbonPageGroup4"
        Me.RibbonPageGroup4.Text = "Files"
        '
        'itmFileNew
        '
        Me.itmFileNew.Caption = "New"
        Me.itmFileNew.Description = "Add a new file"
        Me.itmFileNew.Id = 14
        Me.itmFileNew.LargeGlyph = My.Resources.Resources.New32
        Me.itmFileNew.Name = "itmFileNew"
        '
        'itmFileOpen
        '
        Me.itmFileOpen.Caption = "Open File"
        Me.itmFileOpen.Description = "Open file in default program"
        Me.itmFileOpen.Id = 16
        Me.itmFileOpen.LargeGlyph = My.Resources.Resources.OpenContent32
        Me.itmFileOpen.Name = "itmFileOpen"
        '
        'itmFileSaveAs
        '
        Me.itmFileSaveAs.Caption = "Save As"
        Me.itmFileSaveAs.Description = "Save selected file in original format"
        Me.itmFileSaveAs.Id = 15
        Me.itmFileSaveAs.LargeGlyph = My.Resources.Resources.SaveAs32
        Me.itmFileSaveAs.Name = "itmFileSaveAs"
        '
        'itmFileDelete
        '
        Me.itmFileDelete.Caption = "Delete"
        Me.itmFileDelete.Description = "Delete selected file"
        Me.itmFileDelete.Id = 17
        Me.itmFileDelete.LargeGlyph = My.Resources.Resources.Delete32
        Me.itmFileDelete.Name = "itmFileDelete"
        '
        'RibbonPage4
        '
        Me.RibbonPage4.Groups.AddRange(New DevExpress.XtraBars.Ribbon.RibbonPageGroup() {Me.RibbonPageGroup5})
        Me.RibbonPage4.KeyTip = ""
        Me.RibbonPage4.Name = "RibbonPage4"
        Me.RibbonPage4.Text = "Notes"
        '
        'RibbonPageGroup5
        '
        Me.RibbonPageGroup5.ItemLinks.Add(Me.itmNoteNew)
        Me.RibbonPageGroup5.ItemLinks.Add(Me.itmNoteOpen)
        Me.RibbonPageGroup5.ItemLinks.Add(Me.itmNoteDelete)
        Me.RibbonPageGroup5.KeyTip = ""
        Me.RibbonPageGroup5.Name = "RibbonPageGroup5"
        Me.RibbonPageGroup5.Text = "Notes"
        '
        'itmNoteNew
        '
        Me.itmNoteNew.Caption = "New"
        Me.itmNoteNew.Description = "Create a new note"
        Me.itmNoteNew.Id = 18
        Me.itmNoteNew.LargeGlyph = My.Resources.Resources.New32
        Me.itmNoteNew.Name = "itmNoteNew"
        '
        'itmNoteOpen
        '
        Me.itmNoteOpen.Caption = "Open"
        Me.itmNoteOpen.Description = "Open selected note"
        Me.itmNoteOpen.Id = 19
        Me.itmNoteOpen.LargeGlyph = My.Resources.Resources.Open32
        Me.itmNoteOpen.Name = "itmNoteOpen"
        '
        'itmNoteDelete
        '
        Me.itmNoteDelete.Caption = "Delete"
        Me.itmNoteDelete.Description = "Delete selected note(s)"
        Me.itmNoteDelete.Id = 21
        Me.itmNoteDelete.LargeGlyph = My.Resources.Resources.Delete32
        Me.itmNoteDelete.Name = "itmNoteDelete"
        '
        'RibbonPageGroup6
        '
        Me.RibbonPageGroup6.ItemLinks.Add(Me.itmReminderNew)
        Me.RibbonPageGroup6.ItemLinks.Add(Me.itmReminderOpen)
        Me.RibbonPageGroup6.ItemLinks.Add(Me.itmReminderPrintDrop)
        Me.RibbonPageGroup6.ItemLinks.Add(Me.itmReminderDelete)
        Me.RibbonPageGroup6.KeyTip = ""
        Me.RibbonPageGroup6.Name = "RibbonPageGroup6"
        '
        'itmReminderNew
        '
        Me.itmReminderNew.Caption = "New"
        Me.itmReminderNew.Description = "Create a new reminder"
        Me.itmReminderNew.Id = 22
        Me.itmReminderNew.LargeGlyph = My.Resources.Resources.New32
        Me.itmReminderNew.Name = "itmReminderNew"
        '
        'itmReminderOpen
        '
        Me.itmReminderOpen.Caption = "Open"
        Me.itmReminderOpen.Description = "Open selected reminder"
        Me.itmReminderOpen.Id = 23
        Me.itmReminderOpen.LargeGlyph = My.Resources.Resources.Open32
        Me.itmReminderOpen.Name = "itmReminderOpen"
        '
        'itmReminderPrintDrop
        '
        Me.itmReminderPrintDrop.ButtonStyle = DevExpress.XtraBars.BarButtonStyle.DropDown
        Me.itmReminderPrintDrop.Caption = "Print"
        Me.itmReminderPrintDrop.Id = 24
        Me.itmReminderPrintDrop.LargeGlyph = My.Resources.Resources.Print32
        Me.itmReminderPrintDrop.Name = "itmReminderPrintDrop"
        '
        'itmReminderDelete
        '
        Me.itmReminderDelete.Caption = "Delete"
        Me.itmReminderDelete.Description = "Delete selected reminder"
        Me.itmReminderDelete.Id = 25
        Me.itmReminderDelete.LargeGlyph = My.Resources.Resources.Delete32
        Me.itmReminderDelete.Name = "itmReminderDelete"
        '
        'RibbonPageGroup7
        '
        Me.RibbonPageGroup7.ItemLinks.Add(Me.itmReminderDay)
        Me.RibbonPageGroup7.ItemLinks.Add(Me.itmReminderWeek)
        Me.RibbonPageGroup7.ItemLinks.Add(Me.itmReminderWorkWeek)
        Me.RibbonPageGroup7.ItemLinks.Add(Me.itmReminderMonth)
        Me.RibbonPageGroup7.ItemLinks.Add(Me.itmReminderTimeline)
        Me.RibbonPageGroup7.KeyTip = ""
        Me.RibbonPageGroup7.Name = "RibbonPageGroup7"
        Me.RibbonPageGroup7.Text = "View"
        '
        'itmReminderDay
        '
        Me.itmReminderDay.Caption = "Day"
        Me.itmReminderDay.Description = "Schedule day view"
        Me.itmReminderDay.Id = 26
        Me.itmReminderDay.LargeGlyph = CType(resources.GetObject("itmReminderDay.LargeGlyph"), System.Drawing.Image)
        Me.itmReminderDay.Name = "itmReminderDay"
        '
        'itmReminderWeek
        '
        Me.itmReminderWeek.Caption = "Week"
        Me.itmReminderWeek.Description = "Schedule week view"
        Me.itmReminderWeek.Id = 27
        Me.itmReminderWeek.LargeGlyph = CType(resources.GetObject("itmReminderWeek.LargeGlyph"), System.Drawing.Image)
        Me.itmReminderWeek.Name = "itmReminderWeek"
        '
        'itmReminderWorkWeek
        '
        Me.itmReminderWorkWeek.Caption = "Work Week"
        Me.itmReminderWorkWeek.Description = "Schedule work week view"
        Me.itmReminderWorkWeek.Id = 28
        Me.itmReminderWorkWeek.LargeGlyph = CType(resources.GetObject("itmReminderWorkWeek.LargeGlyph"), System.Drawing.Image)
        Me.itmReminderWorkWeek.Name = "itmReminderWorkWeek"
        '
        'itmReminderMonth
        '
        Me.itmReminderMonth.Caption = "Month"
        Me.itmReminderMonth.Description = "Schedule month view"
        Me.itmReminderMonth.Id = 29
        Me.itmReminderMonth.LargeGlyph = CType(resources.GetObject("itmReminderMonth.LargeGlyph"), System.Drawing.Image)
        Me.itmReminderMonth.Name = "itmReminderMonth"
        '
        'itmReminderTimeline
        '
        Me.itmReminderTimeline.Caption = "Timeline"
        Me.itmReminderTimeline.Description = "Schedule timeline view"
        Me.itmReminderTimeline.Id = 30
        Me.itmReminderTimeline.LargeGlyph = CType(resources.GetObject("itmReminderTimeline.LargeGlyph"), System.Drawing.Image)
        Me.itmReminderTimeline.Name = "itmReminderTimeline"
        '
        'UiAgentDetail1
        '
        Me.UiAgentDetail1.Address = ""
        Me.UiAgentDetail1.AutoScroll = True
        Me.UiAgentDetail1.City = ""
        Me.UiAgentDetail1.Company = ""
        Me.UiAgentDetail1.ContactName = ""
        Me.UiAgentDetail1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.UiAgentDetail1.Email = ""
        Me.UiAgentDetail1.Fax = ""
        Me.UiAgentDetail1.FirstName = ""
        Me.UiAgentDetail1.LastName = ""
        Me.UiAgentDetail1.Location = New System.Drawing.Point(0, 0)
        Me.UiAgentDetail1.Mobile = ""
        Me.UiAgentDetail1.Name = "UiAgentDetail1"
        Me.UiAgentDetail1.Phone = ""
        Me.UiAgentDetail1.Size = New System.Drawing.Size(819, 486)
        Me.UiAgentDetail1.State = ""
        Me.UiAgentDetail1.TabIndex = 0
        Me.UiAgentDetail1.Website = ""
        Me.UiAgentDetail1.WorkPhone = ""
        Me.UiAgentDetail1.Zip = ""
        '
        'UiCalls1
        '
        Me.UiCalls1.Calls = Nothing
        Me.UiCalls1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.UiCalls1.Location = New System.Drawing.Point(0, 0)
        Me.UiCalls1.Name = "UiCalls1"
        Me.UiCalls1.Size = New System.Drawing.Size(819, 486)
        Me.UiCalls1.TabIndex = 1
        '
        'UiNotes1
        '
        Me.UiNotes1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.UiNotes1.Location = New System.Drawing.Point(0, 0)
        Me.UiNotes1.Name = "UiNotes1"
        Me.UiNotes1.Size = New System.Drawing.Size(819, 486)
        Me.UiNotes1.TabIndex = 2
        '
        'UiFiles1
        '
        Me.UiFiles1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.UiFiles1.DocumentList = Nothing
        Me.UiFiles1.Location = New System.Drawing.Point(0, 0)
        Me.UiFiles1.Name = "UiFiles1"
        Me.UiFiles1.Size = New System.Drawing.Size(819, 486)
        Me.UiFiles1.TabIndex = 3
        '
        'UiReminder1
        '
        Me.UiReminder1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.UiReminder1.Location = New System.Drawing.Point(0, 0)
        Me.UiReminder1.Name = "UiReminder1"
        Me.UiReminder1.Size = New System.Drawing.Size(819, 486)
        Me.UiReminder1.TabIndex = 4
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
        Me.itmReminderPrint.Id = 31
        Me.itmReminderPrint.LargeGlyph = My.Resources.Resources.Print32
        Me.itmReminderPrint.Name = "itmReminderPrint"
        '
        'itmReminderPrintPreview
        '
        Me.itmReminderPrintPreview.Caption = "Print Preview"
        Me.itmReminderPrintPreview.Description = "Open print preview for reminders"
        Me.itmReminderPrintPreview.Glyph = My.Resources.Resources.Print16
        Me.itmReminderPrintPreview.Id = 32
        Me.itmReminderPrintPreview.LargeGlyph = My.Resources.Resources.PrintPreview32
        Me.itmReminderPrintPreview.Name = "itmReminderPrintPreview"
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
        Me.itmNotePrint.Id = 33
        Me.itmNotePrint.LargeGlyph = My.Resources.Resources.Print32
        Me.itmNotePrint.Name = "itmNotePrint"
        '
        'itmNotePrintPreview
        '
        Me.itmNotePrintPreview.Caption = "Print Preview"
        Me.itmNotePrintPreview.Description = "Open print preview for selected note"
        Me.itmNotePrintPreview.Glyph = My.Resources.Resources.Print16
        Me.itmNotePrintPreview.Id = 34
        Me.itmNotePrintPreview.LargeGlyph = My.Resources.Resources.PrintPreview32
        Me.itmNotePrintPreview.Name = "itmNotePrintPreview"
        '
        'UiMLSPropertyList1
        '
        Me.UiMLSPropertyList1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.UiMLSPropertyList1.Entities = Nothing
        Me.UiMLSPropertyList1.Location = New System.Drawing.Point(0, 0)
        Me.UiMLSPropertyList1.Name = "UiMLSPropertyList1"
        Me.UiMLSPropertyList1.Size = New System.Drawing.Size(819, 486)
        Me.UiMLSPropertyList1.TabIndex = 5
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
        Me.ApplicationMenu1.ItemLinks.Add(Me.itmNotes)
        Me.ApplicationMenu1.ItemLinks.Add(Me.itmFiles)
        Me.ApplicationMenu1.ItemLinks.Add(Me.itmProperties)
        Me.ApplicationMenu1.ItemLinks.Add(Me.itmReminders)
        Me.ApplicationMenu1.ItemLinks.Add(Me.itmDelete, True)
        Me.ApplicationMenu1.ItemLinks.Add(Me.itmClose)
        Me.ApplicationMenu1.MenuDrawMode = DevExpress.XtraBars.MenuDrawMode.SmallImagesText
        Me.ApplicationMenu1.Name = "ApplicationMenu1"
        Me.ApplicationMenu1.Ribbon = Me.RibbonControl
        Me.ApplicationMenu1.RightPaneControlContainer = Nothing
        Me.ApplicationMenu1.RightPaneWidth = 240
        Me.ApplicationMenu1.ShowRightPane = True
        '
        'itmCustomize
        '
        Me.itmCustomize.Caption = "Customize"
        Me.itmCustomize.Description = "Change layout"
        Me.itmCustomize.Id = 44
        Me.itmCustomize.LargeGlyph = My.Resources.Resources.Customization32
        Me.itmCustomize.Name = "itmCustomize"
        '
        'itmLocation
        '
        Me.itmLocation.ActAsDropDown = True
        Me.itmLocation.ButtonStyle = DevExpress.XtraBars.BarButtonStyle.DropDown
        Me.itmLocation.Caption = "Location"
        Me.itmLocation.Description = "Area associated with item"
        Me.itmLocation.DropDownControl = Me.PopupMenu6
        Me.itmLocation.Id = 43
        Me.itmLocation.LargeGlyph = My.Resources.Resources.Location321
        Me.itmLocation.Name = "itmLocation"
        '
        'PopupMenu6
        '
        Me.PopupMenu6.ItemLinks.Add(Me.itmLocationAdd)
        Me.PopupMenu6.ItemLinks.Add(Me.itmLocationRemove)
        Me.PopupMenu6.Name = "PopupMenu6"
        Me.PopupMenu6.Ribbon = Me.RibbonControl
        '
        'itmCalls
        '
        Me.itmCalls.ActAsDropDown = True
        Me.itmCalls.ButtonStyle = DevExpress.XtraBars.BarButtonStyle.DropDown
        Me.itmCalls.Caption = "Calls"
        Me.itmCalls.Description = "Manage item calls"
        Me.itmCalls.DropDownControl = Me.PopupMenu1
        Me.itmCalls.Id = 38
        Me.itmCalls.LargeGlyph = My.Resources.Resources.Call32
        Me.itmCalls.Name = "itmCalls"
        '
        'PopupMenu1
        '
        Me.PopupMenu1.ItemLinks.Add(Me.itmCallNew)
        Me.PopupMenu1.ItemLinks.Add(Me.itmCallOpen)
        Me.PopupMenu1.ItemLinks.Add(Me.itmCallDelete)
        Me.PopupMenu1.Name = "PopupMenu1"
        Me.PopupMenu1.Ribbon = Me.RibbonControl
        '
        'itmNotes
        '
        Me.itmNotes.ActAsDropDown = True
        Me.itmNotes.ButtonStyle = DevExpress.XtraBars.BarButtonStyle.DropDown
        Me.itmNotes.Caption = "Notes"
        Me.itmNotes.Description = "Manage item notes"
        Me.itmNotes.DropDownControl = Me.PopupMenu3
        Me.itmNotes.Id = 40
        Me.itmNotes.LargeGlyph = My.Resources.Resources.Note32
        Me.itmNotes.Name = "itmNotes"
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
        Me.itmFiles.DropDownControl = Me.PopupMenu2
        Me.itmFiles.Id = 39
        Me.itmFiles.LargeGlyph = My.Resources.Resources.File32
        Me.itmFiles.Name = "itmFiles"
        '
        'PopupMenu2
        '
        Me.PopupMenu2.ItemLinks.Add(Me.itmFileNew)
        Me.PopupMenu2.ItemLinks.Add(Me.itmFileOpen)
        Me.PopupMenu2.ItemLinks.Add(Me.itmFileSaveAs)
        Me.PopupMenu2.ItemLinks.Add(Me.itmFileDelete)
        Me.PopupMenu2.Name = "PopupMenu2"
        Me.PopupMenu2.Ribbon = Me.RibbonControl
        '
        'itmProperties
        '
        Me.itmProperties.ActAsDropDown = True
        Me.itmProperties.ButtonStyle = DevExpress.XtraBars.BarButtonStyle.DropDown
        Me.itmProperties.Caption = "Properties"
        Me.itmProperties.Description = "Manage item property listings"
        Me.itmProperties.DropDownControl = Me.PopupMenu5
        Me.itmProperties.Id = 42
        Me.itmProperties.LargeGlyph = My.Resources.Resources.PropertyLead32
        Me.itmProperties.Name = "itmProperties"
        '
        'PopupMenu5
        '
        Me.PopupMenu5.ItemLinks.Add(Me.itmPropertyNew)
        Me.PopupMenu5.ItemLinks.Add(Me.itmPropertyOpen)
        Me.PopupMenu5.ItemLinks.Add(Me.itmPropertyImport)
        Me.PopupMenu5.ItemLinks.Add(Me.itmPropertyDelete)
        Me.PopupMenu5.Name = "PopupMenu5"
        Me.PopupMenu5.Ribbon = Me.RibbonControl
        '
        'itmReminders
        '
        Me.itmReminders.ActAsDropDown = True
        Me.itmReminders.ButtonStyle = DevExpress.XtraBars.BarButtonStyle.DropDown
        Me.itmReminders.Caption = "Reminders"
        Me.itmReminders.Description = "Manage item reminders"
        Me.itmReminders.DropDownControl = Me.PopupMenu4
        Me.itmReminders.Id = 41
        Me.itmReminders.LargeGlyph = My.Resources.Resources.Schedule32
        Me.itmReminders.Name = "itmReminders"
        '
        'PopupMenu4
        '
        Me.PopupMenu4.ItemLinks.Add(Me.itmReminderNew)
        Me.PopupMenu4.ItemLinks.Add(Me.itmReminderOpen)
        Me.PopupMenu4.ItemLinks.Add(Me.itmReminderDelete)
        Me.PopupMenu4.ItemLinks.Add(Me.itmReminderDay)
        Me.PopupMenu4.ItemLinks.Add(Me.itmReminderWeek)
        Me.PopupMenu4.ItemLinks.Add(Me.itmReminderWorkWeek)
        Me.PopupMenu4.ItemLinks.Add(Me.itmReminderMonth)
        Me.PopupMenu4.ItemLinks.Add(Me.itmReminderTimeline)
        Me.PopupMenu4.ItemLinks.Add(Me.itmReminderPrint)
        Me.PopupMenu4.ItemLinks.Add(Me.itmReminderPrintPreview)
        Me.PopupMenu4.Name = "PopupMenu4"
        Me.PopupMenu4.Ribbon = Me.RibbonControl
        '
        'Reminders
        '
        Me.Reminders.Groups.AddRange(New DevExpress.XtraBars.Ribbon.RibbonPageGroup() {Me.RibbonPageGroup9, Me.RibbonPageGroup10})
        Me.Reminders.KeyTip = ""
        Me.Reminders.Name = "Reminders"
        Me.Reminders.Text = "Reminders"
        '
        'RibbonPageGroup9
        '
        Me.RibbonPageGroup9.ItemLinks.Add(Me.itmReminderNew)
        Me.RibbonPageGroup9.ItemLinks.Add(Me.itmReminderOpen)
        Me.RibbonPageGroup9.ItemLinks.Add(Me.itmReminderDelete)
        Me.RibbonPageGroup9.KeyTip = ""
        Me.RibbonPageGroup9.Name = "RibbonPageGroup9"
        Me.RibbonPageGroup9.Text = "Reminders"
        '
        'RibbonPageGroup10
        '
        Me.RibbonPageGroup10.ItemLinks.Add(Me.itmReminderDay)
        Me.RibbonPageGroup10.ItemLinks.Add(Me.itmReminderWeek)
        Me.RibbonPageGroup10.ItemLinks.Add(Me.itmReminderWorkWeek)
        Me.RibbonPageGroup10.ItemLinks.Add(Me.itmReminderMonth)
        Me.RibbonPageGroup10.ItemLinks.Add(Me.itmReminderTimeline)
        Me.RibbonPageGroup10.KeyTip = ""
        Me.RibbonPageGroup10.Name = "RibbonPageGroup10"
        Me.RibbonPageGroup10.Text = "Views"
        '
        'frmAgent
        '
        Me.ClientSize = New System.Drawing.Size(819, 654)
        Me.Name = "frmAgent"
        Me.Text = "Home"
        CType(Me.ClientPanel, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ClientPanel.ResumeLayout(False)
        CType(Me.popReminderPrint, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.popPrint, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ApplicationMenu1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PopupMenu6, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PopupMenu1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PopupMenu3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PopupMenu2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PopupMenu5, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PopupMenu4, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents itmNew As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents itmLocationAdd As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents itmLocationRemove As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents itmSave As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents itmRefresh As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents itmDelete As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents itmClose As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents itmCallNew As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents itmCallOpen As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents RibbonPage1 As DevExpress.XtraBars.Ribbon.RibbonPage
    Friend WithEvents RibbonPageGroup3 As DevExpress.XtraBars.Ribbon.RibbonPageGroup
    Friend WithEvents itmCallDelete As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents RibbonPage2 As DevExpress.XtraBars.Ribbon.RibbonPage
    Friend WithEvents RibbonPage3 As DevExpress.XtraBars.Ribbon.RibbonPage
    Friend WithEvents RibbonPage4 As DevExpress.XtraBars.Ribbon.RibbonPage
    Friend WithEvents itmFileNew As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents itmFileSaveAs As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents itmFileOpen As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents itmFileDelete As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents RibbonPageGroup4 As DevExpress.XtraBars.Ribbon.RibbonPageGroup
    Friend WithEvents itmNoteNew As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents itmNoteOpen As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents itmNoteDelete As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents RibbonPageGroup5 As DevExpress.XtraBars.Ribbon.RibbonPageGroup
    Friend WithEvents itmReminderNew As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents itmReminderOpen As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents itmReminderPrintDrop As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents itmReminderDelete As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents itmReminderDay As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents itmReminderWeek As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents itmReminderWorkWeek As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents itmReminderMonth As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents itmReminderTimeline As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents RibbonPageGroup6 As DevExpress.XtraBars.Ribbon.RibbonPageGroup
    Friend WithEvents RibbonPageGroup7 As DevExpress.XtraBars.Ribbon.RibbonPageGroup
    Friend WithEvents UiReminder1 As uiSchedule
    Friend WithEvents UiFiles1 As uiFiles
    Friend WithEvents UiNotes1 As uiNotes
    Friend WithEvents UiCalls1 As uiCalls
    Friend WithEvents UiAgentDetail1 As uiAgentDetail
    Friend WithEvents popReminderPrint As DevExpress.XtraBars.PopupMenu
    Friend WithEvents popPrint As DevExpress.XtraBars.PopupMenu
    Friend WithEvents itmReminderPrint As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents itmReminderPrintPreview As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents itmNotePrint As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents itmNotePrintPreview As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents itmPropertyNew As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents itmPropertyOpen As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents itmPropertyDelete As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents RibbonPageGroup8 As DevExpress.XtraBars.Ribbon.RibbonPageGroup
    Friend WithEvents UiMLSPropertyList1 As uiAgentPropertyList
    Friend WithEvents ApplicationMenu1 As DevExpress.XtraBars.Ribbon.ApplicationMenu
    Friend WithEvents itmLocation As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents PopupMenu6 As DevExpress.XtraBars.PopupMenu
    Friend WithEvents itmCalls As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents PopupMenu1 As DevExpress.XtraBars.PopupMenu
    Friend WithEvents itmNotes As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents PopupMenu3 As DevExpress.XtraBars.PopupMenu
    Friend WithEvents itmFiles As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents PopupMenu2 As DevExpress.XtraBars.PopupMenu
    Friend WithEvents itmProperties As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents itmReminders As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents PopupMenu4 As DevExpress.XtraBars.PopupMenu
    Friend WithEvents Reminders As DevExpress.XtraBars.Ribbon.RibbonPage
    Friend WithEvents RibbonPageGroup9 As DevExpress.XtraBars.Ribbon.RibbonPageGroup
    Friend WithEvents RibbonPageGroup10 As DevExpress.XtraBars.Ribbon.RibbonPageGroup
    Friend WithEvents PopupMenu5 As DevExpress.XtraBars.PopupMenu
    Friend WithEvents itmCustomize As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents itmPropertyImport As DevExpress.XtraBars.BarButtonItem
End Class
