<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmNotebuyer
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmNotebuyer))
        Me.itmNew = New DevExpress.XtraBars.BarButtonItem
        Me.itmSave = New DevExpress.XtraBars.BarButtonItem
        Me.itmRefresh = New DevExpress.XtraBars.BarButtonItem
        Me.itmDelete = New DevExpress.XtraBars.BarButtonItem
        Me.itmClose = New DevExpress.XtraBars.BarButtonItem
        Me.itmPropertyNew = New DevExpress.XtraBars.BarButtonItem
        Me.itmPropertyOpen = New DevExpress.XtraBars.BarButtonItem
        Me.itmPropertyDelete = New DevExpress.XtraBars.BarButtonItem
        Me.itmNoteNew = New DevExpress.XtraBars.BarButtonItem
        Me.itmNoteOpen = New DevExpress.XtraBars.BarButtonItem
        Me.itmNoteDelete = New DevExpress.XtraBars.BarButtonItem
        Me.itmFileNew = New DevExpress.XtraBars.BarButtonItem
        Me.itmFileOpenContent = New DevExpress.XtraBars.BarButtonItem
        Me.itmFileDelete = New DevExpress.XtraBars.BarButtonItem
        Me.itmCallNew = New DevExpress.XtraBars.BarButtonItem
        Me.itmCallOpen = New DevExpress.XtraBars.BarButtonItem
        Me.itmCallDelete = New DevExpress.XtraBars.BarButtonItem
        Me.UiFiles1 = New AlneLio.RealEstate.BelnoZo.uiFiles
        Me.UiNotes1 = New AlneLio.RealEstate.BelnoZo.uiNotes
        Me.rbpAttachFiles = New DevExpress.XtraBars.Ribbon.RibbonPage
        Me.RibbonPageGroup3 = New DevExpress.XtraBars.Ribbon.RibbonPageGroup
        Me.itmFileSaveAs = New DevExpress.XtraBars.BarButtonItem
        Me.rbpNotes = New DevExpress.XtraBars.Ribbon.RibbonPage
        Me.RibbonPageGroup4 = New DevExpress.XtraBars.Ribbon.RibbonPageGroup
        Me.popPrint = New DevExpress.XtraBars.PopupMenu(Me.components)
        Me.itmNotePrint = New DevExpress.XtraBars.BarButtonItem
        Me.itmNotePrintPreview = New DevExpress.XtraBars.BarButtonItem
        Me.RibbonPageGroup5 = New DevExpress.XtraBars.Ribbon.RibbonPageGroup
        Me.itmLocationAdd = New DevExpress.XtraBars.BarButtonItem
        Me.itmLocationRemove = New DevExpress.XtraBars.BarButtonItem
        Me.UiNoteBuyerDetail1 = New AlneLio.RealEstate.BelnoZo.uiNoteBuyerDetail
        Me.RibbonPage1 = New DevExpress.XtraBars.Ribbon.RibbonPage
        Me.RibbonPageGroup2 = New DevExpress.XtraBars.Ribbon.RibbonPageGroup
        Me.itmReminderNew = New DevExpress.XtraBars.BarButtonItem
        Me.itmReminderOpen = New DevExpress.XtraBars.BarButtonItem
        Me.itmReminderDelete = New DevExpress.XtraBars.BarButtonItem
        Me.RibbonPageGroup6 = New DevExpress.XtraBars.Ribbon.RibbonPageGroup
        Me.itmReminderDay = New DevExpress.XtraBars.BarButtonItem
        Me.itmReminderWeek = New DevExpress.XtraBars.BarButtonItem
        Me.itmReminderWorkWeek = New DevExpress.XtraBars.BarButtonItem
        Me.itmReminderMonth = New DevExpress.XtraBars.BarButtonItem
        Me.itmReminderTimeline = New DevExpress.XtraBars.BarButtonItem
        Me.popReminderPrint = New DevExpress.XtraBars.PopupMenu(Me.components)
        Me.itmReminderPrint = New DevExpress.XtraBars.BarButtonItem
        Me.itmReminderPrintPreview = New DevExpress.XtraBars.BarButtonItem
        Me.UiReminder1 = New AlneLio.RealEstate.BelnoZo.uiSchedule
        Me.itmContact = New DevExpress.XtraBars.BarButtonItem
        Me.RibbonPage2 = New DevExpress.XtraBars.Ribbon.RibbonPage
        Me.RibbonPageGroup8 = New DevExpress.XtraBars.Ribbon.RibbonPageGroup
        Me.itmLienOpen = New DevExpress.XtraBars.BarButtonItem
        Me.itmLienDelete = New DevExpress.XtraBars.BarButtonItem
        Me.UiLienList1 = New AlneLio.RealEstate.BelnoZo.uiLienList
        Me.ApplicationMenu1 = New DevExpress.XtraBars.Ribbon.ApplicationMenu(Me.components)
        Me.itmCustomize = New DevExpress.XtraBars.BarButtonItem
        Me.itmCalls = New DevExpress.XtraBars.BarButtonItem
        Me.PopupMenu1 = New DevExpress.XtraBars.PopupMenu(Me.components)
        Me.itmNotes = New DevExpress.XtraBars.BarButtonItem
        Me.PopupMenu2 = New DevExpress.XtraBars.PopupMenu(Me.components)
        Me.itmFiles = New DevExpress.XtraBars.BarButtonItem
        Me.PopupMenu3 = New DevExpress.XtraBars.PopupMenu(Me.components)
        Me.itmReminders = New DevExpress.XtraBars.BarButtonItem
        Me.PopupMenu5 = New DevExpress.XtraBars.PopupMenu(Me.components)
        Me.itmLiens = New DevExpress.XtraBars.BarButtonItem
        Me.PopupMenu4 = New DevExpress.XtraBars.PopupMenu(Me.components)
        CType(Me.ClientPanel, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.ClientPanel.SuspendLayout()
        CType(Me.popPrint, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.popReminderPrint, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ApplicationMenu1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PopupMenu1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PopupMenu2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PopupMenu3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PopupMenu5, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PopupMenu4, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'RibbonStatusBar
        '
        Me.RibbonStatusBar.Location = New System.Drawing.Point(0, 774)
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
        Me.RibbonControl.Items.AddRange(New DevExpress.XtraBars.BarItem() {Me.itmNew, Me.itmSave, Me.itmRefresh, Me.itmDelete, Me.itmClose, Me.itmPropertyNew, Me.itmPropertyOpen, Me.itmPropertyDelete, Me.itmNoteNew, Me.itmNoteOpen, Me.itmNoteDelete, Me.itmFileNew, Me.itmFileDelete, Me.itmFileOpenContent, Me.itmCallNew, Me.itmCallOpen, Me.itmCallDelete, Me.itmNotePrint, Me.itmNotePrintPreview, Me.itmFileSaveAs, Me.itmLocationAdd, Me.itmLocationRemove, Me.itmReminderNew, Me.itmReminderOpen, Me.itmReminderDelete, Me.itmReminderDay, Me.itmReminderWeek, Me.itmReminderWorkWeek, Me.itmReminderMonth, Me.itmReminderTimeline, Me.itmReminderPrint, Me.itmReminderPrintPreview, Me.itmContact, Me.itmLienOpen, Me.itmLienDelete, Me.itmCalls, Me.itmNotes, Me.itmFiles, Me.itmLiens, Me.itmReminders, Me.itmCustomize})
        Me.RibbonControl.MaxItemId = 59
        Me.RibbonControl.Pages.AddRange(New DevExpress.XtraBars.Ribbon.RibbonPage() {Me.rbpAttachFiles, Me.rbpNotes, Me.RibbonPage1, Me.RibbonPage2})
        Me.RibbonControl.SelectedPage = Me.rbpAttachFiles
        Me.RibbonControl.Size = New System.Drawing.Size(925, 143)
        '
        'ClientPanel
        '
        Me.RibbonControl.Toolbar.ItemLinks.Add(Me.itmNew)
        Me.RibbonControl.Toolbar.ItemLinks.Add(Me.itmSave)
        Me.RibbonControl.Toolbar.ItemLinks.Add(Me.itmClose)
        Me.ClientPanel.Controls.Add(Me.UiLienList1)
        Me.ClientPanel.Controls.Add(Me.UiReminder1)
        Me.ClientPanel.Controls.Add(Me.UiNoteBuyerDetail1)
        Me.ClientPanel.Controls.Add(Me.UiNotes1)
        Me.ClientPanel.Controls.Add(Me.UiFiles1)
        Me.ClientPanel.Location = New System.Drawing.Point(0, 143)
        Me.ClientPanel.Size = New System.Drawing.Size(925, 631)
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
        'itmPropertyNew
        '
        Me.itmPropertyNew.Caption = "New"
        Me.itmPropertyNew.Id = 9
        Me.itmPropertyNew.LargeGlyph = My.Resources.Resources.New32
        Me.itmPropertyNew.Name = "itmPropertyNew"
        '
        'itmPropertyOpen
        '
        Me.itmPropertyOpen.Caption = "Open"
        Me.itmPropertyOpen.Id = 10
        Me.itmPropertyOpen.LargeGlyph = My.Resources.Resources.Open32
        Me.itmPropertyOpen.Name = "itmPropertyOpen"
        '
        'itmPropertyDelete
        '
        Me.itmPropertyDelete.Caption = "Delete"
        Me.itmPropertyDelete.Id = 11
        Me.itmPropertyDelete.LargeGlyph = My.Resources.Resources.Delete32
        Me.itmPropertyDelete.Name = "itmPropertyDelete"
        '
        'itmNoteNew
        '
        Me.itmNoteNew.Caption = "New"
        Me.itmNoteNew.Description = "Create a new note"
        Me.itmNoteNew.Id = 12
        Me.itmNoteNew.LargeGlyph = CType(resources.GetObject("itmNoteNew.LargeGlyph"), System.Drawing.Image)
        Me.itmNoteNew.Name = "itmNoteNew"
        '
        'itmNoteOpen
        '
        Me.itmNoteOpen.Caption = "Open"
        Me.itmNoteOpen.Description = "Open selected note"
        Me.itmNoteOpen.Id = 13
        Me.itmNoteOpen.LargeGlyph = CType(resources.GetObject("itmNoteOpen.LargeGlyph"), System.Drawing.Image)
        Me.itmNoteOpen.Name = "itmNoteOpen"
        '
        'itmNoteDelete
        '
        Me.itmNoteDelete.Caption = "Delete"
        Me.itmNoteDelete.Description = "Delete selected note(s)"
        Me.itmNoteDelete.Id = 14
        Me.itmNoteDelete.LargeGlyph = CType(resources.GetObject("itmNoteDelete.LargeGlyph"), System.Drawing.Image)
        Me.itmNoteDelete.Name = "itmNoteDelete"
        '
        'itmFileNew
        '
        Me.itmFileNew.Caption = "New"
        Me.itmFileNew.Description = "Add a new file"
        Me.itmFileNew.Id = 15
        Me.itmFileNew.LargeGlyph = CType(resources.GetObject("itmFileNew.LargeGlyph"), System.Drawing.Image)
        Me.itmFileNew.Name = "itmFileNew"
        '
        'itmFileOpenContent
        '
        Me.itmFileOpenContent.Caption = "Open File"
        Me.itmFileOpenContent.Description = "Open file in default program"
        Me.itmFileOpenContent.Id = 23
        Me.itmFileOpenContent.LargeGlyph = My.Resources.Resources.OpenContent32
        Me.itmFileOpenContent.Name = "itmFileOpenContent"
        '
        'itmFileDelete
        '
        Me.itmFileDelete.Caption = "Delete"
        Me.itmFileDelete.Description = "Delete selected file"
        Me.itmFileDelete.Id = 17
        Me.itmFileDelete.LargeGlyph = CType(resources.GetObject("itmFileDelete.LargeGlyph"), System.Drawing.Image)
        Me.itmFileDelete.Name = "itmFileDelete"
        '
        'itmCallNew
        '
        Me.itmCallNew.Caption = "New"
        Me.itmCallNew.Description = "Create a new call"
        Me.itmCallNew.Id = 24
        Me.itmCallNew.LargeGlyph = CType(resources.GetObject("itmCallNew.LargeGlyph"), System.Drawing.Image)
        Me.itmCallNew.Name = "itmCallNew"
        '
        'itmCallOpen
        '
        Me.itmCallOpen.Caption = "Open"
        Me.itmCallOpen.Description = "Open selected call"
        Me.itmCallOpen.Id = 25
        Me.itmCallOpen.LargeGlyph = CType(resources.GetObject("itmCallOpen.LargeGlyph"), System.Drawing.Image)
        Me.itmCallOpen.Name = "itmCallOpen"
        '
        'itmCallDelete
        '
        Me.itmCallDelete.Caption = "Delete"
        Me.itmCallDelete.Description = "Delete selected call"
        Me.itmCallDelete.Id = 26
        Me.itmCallDelete.LargeGlyph = CType(resources.GetObject("itmCallDelete.LargeGlyph"), System.Drawing.Image)
        Me.itmCallDelete.Name = "itmCallDelete"
        '
        'UiFiles1
        '
        Me.UiFiles1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.UiFiles1.DocumentList = Nothing
        Me.UiFiles1.Location = New System.Drawing.Point(0, 0)
        Me.UiFiles1.Name = "UiFiles1"
        Me.UiFiles1.Size = New System.Drawing.Size(925, 631)
        Me.UiFiles1.TabIndex = 4
        '
        'UiNotes1
        '
        Me.UiNotes1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.UiNotes1.Location = New System.Drawing.Point(0, 0)
        Me.UiNotes1.Name = "UiNotes1"
        Me.UiNotes1.Size = New System.Drawing.Size(925, 631)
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
        Me.itmFileSaveAs.LargeGlyph = My.Resources.Resources.SaveAs32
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
        Me.itmNotePrint.Description = "Print notes"
        Me.itmNotePrint.Glyph = My.Resources.Resources.Print16
        Me.itmNotePrint.Id = 28
        Me.itmNotePrint.LargeGlyph = CType(resources.GetObject("itmNotePrint.LargeGlyph"), System.Drawing.Image)
        Me.itmNotePrint.Name = "itmNotePrint"
        '
        'itmNotePrintPreview
        '
        Me.itmNotePrintPreview.Caption = "Print Preview"
        Me.itmNotePrintPreview.Description = "Open print preview for selected note"
        Me.itmNotePrintPreview.Glyph = My.Resources.Resources.Print16
        Me.itmNotePrintPreview.Id = 29
        Me.itmNotePrintPreview.LargeGlyph = CType(resources.GetObject("itmNotePrintPreview.LargeGlyph"), System.Drawing.Image)
        Me.itmNotePrintPreview.Name = "itmNotePrintPreview"
        '
        'RibbonPageGroup5
        '
        Me.RibbonPageGroup5.KeyTip = ""
        Me.RibbonPageGroup5.Name = "RibbonPageGroup5"
        Me.RibbonPageGroup5.Text = "Picture"
        '
        'itmLocationAdd
        '
        Me.itmLocationAdd.Caption = "Add"
        Me.itmLocationAdd.Id = 37
        Me.itmLocationAdd.LargeGlyph = My.Resources.Resources.Add32
        Me.itmLocationAdd.Name = "itmLocationAdd"
        '
        'itmLocationRemove
        '
        Me.itmLocationRemove.Caption = "Remove"
        Me.itmLocationRemove.Id = 38
        Me.itmLocationRemove.LargeGlyph = My.Resources.Resources.remove32
        Me.itmLocationRemove.Name = "itmLocationRemove"
        '
        'UiNoteBuyerDetail1
        '
        Me.UiNoteBuyerDetail1.ApprovalTime = ""
        Me.UiNoteBuyerDetail1.AutoScroll = True
        Me.UiNoteBuyerDetail1.Company = ""
        Me.UiNoteBuyerDetail1.CreditTypes = ""
        Me.UiNoteBuyerDetail1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.UiNoteBuyerDetail1.Documentation = ""
        Me.UiNoteBuyerDetail1.FMVDetermination = "Appraisal"
        Me.UiNoteBuyerDetail1.FMVDetermined = "Appraisal"
        Me.UiNoteBuyerDetail1.FundingTime = ""
        Me.UiNoteBuyerDetail1.ITV = New Decimal(New Integer() {0, 0, 0, 0})
        Me.UiNoteBuyerDetail1.LendingArea = ""
        Me.UiNoteBuyerDetail1.LienPosition = ""
        Me.UiNoteBuyerDetail1.LoanTerms = ""
        Me.UiNoteBuyerDetail1.Location = New System.Drawing.Point(0, 0)
        Me.UiNoteBuyerDetail1.MaximumLoanAmount = New Decimal(New Integer() {0, 0, 0, 0})
        Me.UiNoteBuyerDetail1.MaximumLTV = New Decimal(New Integer() {0, 0, 0, 0})
        Me.UiNoteBuyerDetail1.MinimumFico = CType(0, Long)
        Me.UiNoteBuyerDetail1.MinimumLoanAmount = New Decimal(New Integer() {0, 0, 0, 0})
        Me.UiNoteBuyerDetail1.Name = "UiNoteBuyerDetail1"
        Me.UiNoteBuyerDetail1.NoteTypes = ""
        Me.UiNoteBuyerDetail1.PaymentSchedule = ""
        Me.UiNoteBuyerDetail1.Points = New Decimal(New Integer() {0, 0, 0, 0})
        Me.UiNoteBuyerDetail1.PrepaymentPenalty = ""
        Me.UiNoteBuyerDetail1.PropertyTypes = ""
        Me.UiNoteBuyerDetail1.Size = New System.Drawing.Size(925, 631)
        Me.UiNoteBuyerDetail1.TabIndex = 6
        Me.UiNoteBuyerDetail1.Yield = New Decimal(New Integer() {0, 0, 0, 0})
        '
        'RibbonPage1
        '
        Me.RibbonPage1.Groups.AddRange(New DevExpress.XtraBars.Ribbon.RibbonPageGroup() {Me.RibbonPageGroup2, Me.RibbonPageGroup6})
        Me.RibbonPage1.KeyTip = ""
        Me.RibbonPage1.Name = "RibbonPage1"
        Me.RibbonPage1.Text = "Reminders"
        '
        'RibbonPageGroup2
        '
        Me.RibbonPageGroup2.ItemLinks.Add(Me.itmReminderNew)
        Me.RibbonPageGroup2.ItemLinks.Add(Me.itmReminderOpen)
        Me.RibbonPageGroup2.ItemLinks.Add(Me.itmReminderDelete)
        Me.RibbonPageGroup2.KeyTip = ""
        Me.RibbonPageGroup2.Name = "RibbonPageGroup2"
        Me.RibbonPageGroup2.Text = "Reminders"
        '
        'itmReminderNew
        '
        Me.itmReminderNew.Caption = "New"
        Me.itmReminderNew.Description = "Create a new reminder"
        Me.itmReminderNew.Id = 39
        Me.itmReminderNew.LargeGlyph = My.Resources.Resources.New32
        Me.itmReminderNew.Name = "itmReminderNew"
        '
        'itmReminderOpen
        '
        Me.itmReminderOpen.Caption = "Open"
        Me.itmReminderOpen.Description = "Open selected reminder"
        Me.itmReminderOpen.Id = 40
        Me.itmReminderOpen.LargeGlyph = My.Resources.Resources.Open32
        Me.itmReminderOpen.Name = "itmReminderOpen"
        '
        'itmReminderDelete
        '
        Me.itmReminderDelete.Caption = "Delete"
        Me.itmReminderDelete.Description = "Delete selected reminder"
        Me.itmReminderDelete.Id = 42
        Me.itmReminderDelete.LargeGlyph = My.Resources.Resources.Delete32
        Me.itmReminderDelete.Name = "itmReminderDelete"
        '
        'RibbonPageGroup6
        '
        Me.RibbonPageGroup6.ItemLinks.Add(Me.itmReminderDay)
        Me.RibbonPageGroup6.ItemLinks.Add(Me.itmReminderWeek)
        Me.RibbonPageGroup6.ItemLinks.Add(Me.itmReminderWorkWeek)
        Me.RibbonPageGroup6.ItemLinks.Add(Me.itmReminderMonth)
        Me.RibbonPageGroup6.ItemLinks.Add(Me.itmReminderTimeline)
        Me.RibbonPageGroup6.KeyTip = ""
        Me.RibbonPageGroup6.Name = "RibbonPageGroup6"
        Me.RibbonPageGroup6.Text = "View"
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
        Me.itmReminderPrint.Glyph = My.Resources.Resources.Print16
        Me.itmReminderPrint.Id = 48
        Me.itmReminderPrint.LargeGlyph = CType(resources.GetObject("itmReminderPrint.LargeGlyph"), System.Drawing.Image)
        Me.itmReminderPrint.Name = "itmReminderPrint"
        '
        'itmReminderPrintPreview
        '
        Me.itmReminderPrintPreview.Caption = "Print Preview"
        Me.itmReminderPrintPreview.Description = "Open print preview for reminders"
        Me.itmReminderPrintPreview.Glyph = My.Resources.Resources.Print16
        Me.itmReminderPrintPreview.Id = 49
        Me.itmReminderPrintPreview.LargeGlyph = CType(resources.GetObject("itmReminderPrintPreview.LargeGlyph"), System.Drawing.Image)
        Me.itmReminderPrintPreview.Name = "itmReminderPrintPreview"
        '
        'UiReminder1
        '
        Me.UiReminder1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.UiReminder1.Location = New System.Drawing.Point(0, 0)
        Me.UiReminder1.Name = "UiReminder1"
        Me.UiReminder1.Size = New System.Drawing.Size(925, 631)
        Me.UiReminder1.TabIndex = 7
        '
        'itmContact
        '
        Me.itmContact.Caption = "Contact"
        Me.itmContact.Description = "Open contact details"
        Me.itmContact.Id = 50
        Me.itmContact.LargeGlyph = My.Resources.Resources.ContactDetail32
        Me.itmContact.Name = "itmContact"
        '
        'RibbonPage2
        '
        Me.RibbonPage2.Groups.AddRange(New DevExpress.XtraBars.Ribbon.RibbonPageGroup() {Me.RibbonPageGroup8})
        Me.RibbonPage2.KeyTip = ""
        Me.RibbonPage2.Name = "RibbonPage2"
        Me.RibbonPage2.Text = "Liens"
        '
        'RibbonPageGroup8
        '
        Me.RibbonPageGroup8.ItemLinks.Add(Me.itmLienOpen)
        Me.RibbonPageGroup8.ItemLinks.Add(Me.itmLienDelete)
        Me.RibbonPageGroup8.KeyTip = ""
        Me.RibbonPageGroup8.Name = "RibbonPageGroup8"
        Me.RibbonPageGroup8.Text = "Liens"
        '
        'itmLienOpen
        '
        Me.itmLienOpen.Caption = "Open"
        Me.itmLienOpen.Description = "Open selected lien"
        Me.itmLienOpen.Id = 51
        Me.itmLienOpen.LargeGlyph = My.Resources.Resources.Open32
        Me.itmLienOpen.Name = "itmLienOpen"
        '
        'itmLienDelete
        '
        Me.itmLienDelete.Caption = "Delete"
        Me.itmLienDelete.Description = "Delete selected lien"
        Me.itmLienDelete.Id = 52
        Me.itmLienDelete.LargeGlyph = My.Resources.Resources.Delete32
        Me.itmLienDelete.Name = "itmLienDelete"
        '
        'UiLienList1
        '
        Me.UiLienList1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.UiLienList1.Entities = Nothing
        Me.UiLienList1.Location = New System.Drawing.Point(0, 0)
        Me.UiLienList1.Name = "UiLienList1"
        Me.UiLienList1.Size = New System.Drawing.Size(925, 631)
        Me.UiLienList1.TabIndex = 8
        '
        'ApplicationMenu1
        '
        Me.ApplicationMenu1.BottomPaneControlContainer = Nothing
        Me.ApplicationMenu1.ItemLinks.Add(Me.itmNew)
        Me.ApplicationMenu1.ItemLinks.Add(Me.itmContact)
        Me.ApplicationMenu1.ItemLinks.Add(Me.itmSave)
        Me.ApplicationMenu1.ItemLinks.Add(Me.itmRefresh)
        Me.ApplicationMenu1.ItemLinks.Add(Me.itmCustomize)
        Me.ApplicationMenu1.ItemLinks.Add(Me.itmCalls, True)
        Me.ApplicationMenu1.ItemLinks.Add(Me.itmNotes)
        Me.ApplicationMenu1.ItemLinks.Add(Me.itmFiles)
        Me.ApplicationMenu1.ItemLinks.Add(Me.itmReminders)
        Me.ApplicationMenu1.ItemLinks.Add(Me.itmLiens)
        Me.ApplicationMenu1.ItemLinks.Add(Me.itmDelete, True)
        Me.ApplicationMenu1.ItemLinks.Add(Me.itmClose)
        Me.ApplicationMenu1.MenuDrawMode = DevExpress.XtraBars.MenuDrawMode.LargeImagesTextDescription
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
        Me.itmCustomize.Id = 58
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
        Me.itmCalls.Id = 53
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
        Me.itmNotes.DropDownControl = Me.PopupMenu2
        Me.itmNotes.Id = 54
        Me.itmNotes.LargeGlyph = My.Resources.Resources.Note32
        Me.itmNotes.Name = "itmNotes"
        '
        'PopupMenu2
        '
        Me.PopupMenu2.ItemLinks.Add(Me.itmNoteNew)
        Me.PopupMenu2.ItemLinks.Add(Me.itmNoteOpen)
        Me.PopupMenu2.ItemLinks.Add(Me.itmNoteDelete)
        Me.PopupMenu2.ItemLinks.Add(Me.itmNotePrint)
        Me.PopupMenu2.ItemLinks.Add(Me.itmNotePrintPreview)
        Me.PopupMenu2.Name = "PopupMenu2"
        Me.PopupMenu2.Ribbon = Me.RibbonControl
        '
        'itmFiles
        '
        Me.itmFiles.ActAsDropDown = True
        Me.itmFiles.ButtonStyle = DevExpress.XtraBars.BarButtonStyle.DropDown
        Me.itmFiles.Caption = "Files"
        Me.itmFiles.Description = "Manage item files"
        Me.itmFiles.DropDownControl = Me.PopupMenu3
        Me.itmFiles.Id = 55
        Me.itmFiles.LargeGlyph = My.Resources.Resources.File32
        Me.itmFiles.Name = "itmFiles"
        '
        'PopupMenu3
        '
        Me.PopupMenu3.ItemLinks.Add(Me.itmFileNew)
        Me.PopupMenu3.ItemLinks.Add(Me.itmFileOpenContent)
        Me.PopupMenu3.ItemLinks.Add(Me.itmFileSaveAs)
        Me.PopupMenu3.ItemLinks.Add(Me.itmFileDelete)
        Me.PopupMenu3.Name = "PopupMenu3"
        Me.PopupMenu3.Ribbon = Me.RibbonControl
        '
        'itmReminders
        '
        Me.itmReminders.ActAsDropDown = True
        Me.itmReminders.ButtonStyle = DevExpress.XtraBars.BarButtonStyle.DropDown
        Me.itmReminders.Caption = "Reminders"
        Me.itmReminders.Description = "Manage item reminders"
        Me.itmReminders.DropDownControl = Me.PopupMenu5
        Me.itmReminders.Id = 57
        Me.itmReminders.LargeGlyph = My.Resources.Resources.Schedule32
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
        Me.PopupMenu5.ItemLinks.Add(Me.itmReminderPrint, True)
        Me.PopupMenu5.ItemLinks.Add(Me.itmReminderPrintPreview)
        Me.PopupMenu5.Name = "PopupMenu5"
        Me.PopupMenu5.Ribbon = Me.RibbonControl
        '
        'itmLiens
        '
        Me.itmLiens.ActAsDropDown = True
        Me.itmLiens.ButtonStyle = DevExpress.XtraBars.BarButtonStyle.DropDown
        Me.itmLiens.Caption = "Liens"
        Me.itmLiens.Description = "Manage item liens"
        Me.itmLiens.DropDownControl = Me.PopupMenu4
        Me.itmLiens.Id = 56
        Me.itmLiens.LargeGlyph = My.Resources.Resources.LoanDocs32
        Me.itmLiens.Name = "itmLiens"
        '
        'PopupMenu4
        '
        Me.PopupMenu4.ItemLinks.Add(Me.itmLienOpen)
        Me.PopupMenu4.ItemLinks.Add(Me.itmLienDelete)
        Me.PopupMenu4.Name = "PopupMenu4"
        Me.PopupMenu4.Ribbon = Me.RibbonControl
        '
        'frmNotebuyer
        '
        Me.ClientSize = New System.Drawing.Size(925, 799)
        Me.ControlBox = False
        Me.Name = "frmNotebuyer"
        Me.Text = "Home"
        CType(Me.ClientPanel, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ClientPanel.ResumeLayout(False)
        CType(Me.popPrint, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.popReminderPrint, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ApplicationMenu1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PopupMenu1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PopupMenu2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PopupMenu3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PopupMenu5, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PopupMenu4, System.ComponentModel.ISupportInitialize).EndInit()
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
    Protected WithEvents itmNew As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents UiNotes1 As AlneLio.RealEstate.BelnoZo.uiNotes
    Friend WithEvents UiFiles1 As AlneLio.RealEstate.BelnoZo.uiFiles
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
    Friend WithEvents itmLocationAdd As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents itmLocationRemove As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents UiNoteBuyerDetail1 As AlneLio.RealEstate.BelnoZo.uiNoteBuyerDetail
    Friend WithEvents RibbonPage1 As DevExpress.XtraBars.Ribbon.RibbonPage
    Friend WithEvents RibbonPageGroup2 As DevExpress.XtraBars.Ribbon.RibbonPageGroup
    Friend WithEvents RibbonPageGroup6 As DevExpress.XtraBars.Ribbon.RibbonPageGroup
    Friend WithEvents itmReminderNew As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents itmReminderOpen As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents itmReminderDelete As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents itmReminderDay As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents itmReminderWeek As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents itmReminderWorkWeek As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents itmReminderMonth As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents itmReminderTimeline As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents popReminderPrint As DevExpress.XtraBars.PopupMenu
    Friend WithEvents UiReminder1 As AlneLio.RealEstate.BelnoZo.uiSchedule
    Friend WithEvents itmReminderPrint As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents itmReminderPrintPreview As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents itmContact As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents itmLienOpen As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents itmLienDelete As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents RibbonPage2 As DevExpress.XtraBars.Ribbon.RibbonPage
    Friend WithEvents RibbonPageGroup8 As DevExpress.XtraBars.Ribbon.RibbonPageGroup
    Friend WithEvents UiLienList1 As AlneLio.RealEstate.BelnoZo.uiLienList
    Friend WithEvents ApplicationMenu1 As DevExpress.XtraBars.Ribbon.ApplicationMenu
    Friend WithEvents itmCalls As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents PopupMenu1 As DevExpress.XtraBars.PopupMenu
    Friend WithEvents itmNotes As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents PopupMenu2 As DevExpress.XtraBars.PopupMenu
    Friend WithEvents itmFiles As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents PopupMenu3 As DevExpress.XtraBars.PopupMenu
    Friend WithEvents itmReminders As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents PopupMenu5 As DevExpress.XtraBars.PopupMenu
    Friend WithEvents itmLiens As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents PopupMenu4 As DevExpress.XtraBars.PopupMenu
    Friend WithEvents itmCustomize As DevExpress.XtraBars.BarButtonItem
End Class
