<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmForeclosureLender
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmForeclosureLender))
        Me.itmNew = New DevExpress.XtraBars.BarButtonItem
        Me.itmSave = New DevExpress.XtraBars.BarButtonItem
        Me.itmRefresh = New DevExpress.XtraBars.BarButtonItem
        Me.itmDelete = New DevExpress.XtraBars.BarButtonItem
        Me.itmClose = New DevExpress.XtraBars.BarButtonItem
        Me.itmNoteNew = New DevExpress.XtraBars.BarButtonItem
        Me.itmNoteOpen = New DevExpress.XtraBars.BarButtonItem
        Me.itmNoteDelete = New DevExpress.XtraBars.BarButtonItem
        Me.itmFileNew = New DevExpress.XtraBars.BarButtonItem
        Me.itmFileOpenContent = New DevExpress.XtraBars.BarButtonItem
        Me.itmFileDelete = New DevExpress.XtraBars.BarButtonItem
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
        Me.UiBankDetail1 = New AlneLio.RealEstate.BelnoZo.uiBankDetail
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
        Me.itmShortSaleNew = New DevExpress.XtraBars.BarButtonItem
        Me.itmShortSaleOpen = New DevExpress.XtraBars.BarButtonItem
        Me.itmShortSaleSaveAs = New DevExpress.XtraBars.BarButtonItem
        Me.itmShortSaleDelete = New DevExpress.XtraBars.BarButtonItem
        Me.UiShortSaleBankRequirements1 = New AlneLio.RealEstate.BelnoZo.uiShortSaleBankRequirements
        Me.RibbonPage3 = New DevExpress.XtraBars.Ribbon.RibbonPage
        Me.RibbonPageGroup9 = New DevExpress.XtraBars.Ribbon.RibbonPageGroup
        Me.itmLienOpen = New DevExpress.XtraBars.BarButtonItem
        Me.itmLienDelete = New DevExpress.XtraBars.BarButtonItem
        Me.UiForeclosureLienList1 = New AlneLio.RealEstate.BelnoZo.uiForeclosureLienList
        Me.ApplicationMenu1 = New DevExpress.XtraBars.Ribbon.ApplicationMenu(Me.components)
        Me.itmCustomize = New DevExpress.XtraBars.BarButtonItem
        Me.itmNote = New DevExpress.XtraBars.BarButtonItem
        Me.PopupMenu1 = New DevExpress.XtraBars.PopupMenu(Me.components)
        Me.itmFiles = New DevExpress.XtraBars.BarButtonItem
        Me.PopupMenu2 = New DevExpress.XtraBars.PopupMenu(Me.components)
        Me.itmReminders = New DevExpress.XtraBars.BarButtonItem
        Me.PopupMenu3 = New DevExpress.XtraBars.PopupMenu(Me.components)
        Me.itmShortSaleDocuments = New DevExpress.XtraBars.BarButtonItem
        Me.PopupMenu4 = New DevExpress.XtraBars.PopupMenu(Me.components)
        Me.itmLiens = New DevExpress.XtraBars.BarButtonItem
        Me.PopupMenu5 = New DevExpress.XtraBars.PopupMenu(Me.components)
        CType(Me.ClientPanel, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.ClientPanel.SuspendLayout()
        CType(Me.popPrint, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.popReminderPrint, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ApplicationMenu1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PopupMenu1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PopupMenu2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PopupMenu3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PopupMenu4, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PopupMenu5, System.ComponentModel.ISupportInitialize).BeginInit()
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
        Me.RibbonControl.Items.AddRange(New DevExpress.XtraBars.BarItem() {Me.itmNew, Me.itmSave, Me.itmRefresh, Me.itmDelete, Me.itmClose, Me.itmNoteNew, Me.itmNoteOpen, Me.itmNoteDelete, Me.itmFileNew, Me.itmFileDelete, Me.itmFileOpenContent, Me.itmNotePrint, Me.itmNotePrintPreview, Me.itmFileSaveAs, Me.itmReminderPrint, Me.itmReminderPrintPreview, Me.itmReminderNew, Me.itmReminderOpen, Me.itmReminderDelete, Me.itmReminderDay, Me.itmReminderWeek, Me.itmReminderWorkWeek, Me.itmReminderMonth, Me.itmReminderTimeline, Me.itmContact, Me.itmShortSaleNew, Me.itmShortSaleSaveAs, Me.itmShortSaleOpen, Me.itmShortSaleDelete, Me.itmLienOpen, Me.itmLienDelete, Me.itmCustomize, Me.itmNote, Me.itmFiles, Me.itmReminders, Me.itmShortSaleDocuments, Me.itmLiens})
        Me.RibbonControl.MaxItemId = 63
        Me.RibbonControl.Pages.AddRange(New DevExpress.XtraBars.Ribbon.RibbonPage() {Me.rbpAttachFiles, Me.rbpNotes, Me.RibbonPage1, Me.RibbonPage2, Me.RibbonPage3})
        Me.RibbonControl.Size = New System.Drawing.Size(925, 143)
        Me.RibbonControl.Toolbar.ItemLinks.Add(Me.itmNew)
        Me.RibbonControl.Toolbar.ItemLinks.Add(Me.itmSave)
        Me.RibbonControl.Toolbar.ItemLinks.Add(Me.itmClose)
        '
        'ClientPanel
        '
        Me.ClientPanel.Controls.Add(Me.UiShortSaleBankRequirements1)
        Me.ClientPanel.Controls.Add(Me.UiReminder1)
        Me.ClientPanel.Controls.Add(Me.UiBankDetail1)
        Me.ClientPanel.Controls.Add(Me.UiNotes1)
        Me.ClientPanel.Controls.Add(Me.UiFiles1)
        Me.ClientPanel.Controls.Add(Me.UiForeclosureLienList1)
        Me.ClientPanel.Location = New System.Drawing.Point(0, 143)
        Me.ClientPanel.Size = New System.Drawing.Size(925, 631)
        '
        'itmNew
        '
        Me.itmNew.Caption = "&New"
        Me.itmNew.Description = "Create new item"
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
        Me.itmFileDelete.LargeGlyph = CType(resources.GetObject("itmFileDelete.LargeGlyph"), System.Drawing.Image)
        Me.itmFileDelete.Name = "itmFileDelete"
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
        'UiBankDetail1
        '
        Me.UiBankDetail1.ApprovalTime = ""
        Me.UiBankDetail1.AutoScroll = True
        Me.UiBankDetail1.Company = ""
        Me.UiBankDetail1.CreditTypes = ""
        Me.UiBankDetail1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.UiBankDetail1.Documentation = ""
        Me.UiBankDetail1.FMVDetermination = "Appraisal"
        Me.UiBankDetail1.FMVDetermined = "Appraisal"
        Me.UiBankDetail1.FundingTime = ""
        Me.UiBankDetail1.LendingArea = ""
        Me.UiBankDetail1.LienPosition = ""
        Me.UiBankDetail1.LoanTerms = ""
        Me.UiBankDetail1.Location = New System.Drawing.Point(0, 0)
        Me.UiBankDetail1.MaximumLoanAmount = New Decimal(New Integer() {0, 0, 0, 0})
        Me.UiBankDetail1.MaximumLTV = New Decimal(New Integer() {0, 0, 0, 0})
        Me.UiBankDetail1.MinimumFico = CType(0, Long)
        Me.UiBankDetail1.MinimumLoanAmount = New Decimal(New Integer() {0, 0, 0, 0})
        Me.UiBankDetail1.Name = "UiBankDetail1"
        Me.UiBankDetail1.PaymentSchedule = ""
        Me.UiBankDetail1.Points = New Decimal(New Integer() {0, 0, 0, 0})
        Me.UiBankDetail1.PrepaymentPenalty = ""
        Me.UiBankDetail1.PropertyTypes = ""
        Me.UiBankDetail1.Size = New System.Drawing.Size(925, 631)
        Me.UiBankDetail1.TabIndex = 9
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
        Me.itmReminderNew.Id = 41
        Me.itmReminderNew.LargeGlyph = My.Resources.Resources.New32
        Me.itmReminderNew.Name = "itmReminderNew"
        '
        'itmReminderOpen
        '
        Me.itmReminderOpen.Caption = "Open"
        Me.itmReminderOpen.Description = "Open selected reminder"
        Me.itmReminderOpen.Id = 42
        Me.itmReminderOpen.LargeGlyph = My.Resources.Resources.Open32
        Me.itmReminderOpen.Name = "itmReminderOpen"
        '
        'itmReminderDelete
        '
        Me.itmReminderDelete.Caption = "Delete"
        Me.itmReminderDelete.Description = "Delete selected reminder"
        Me.itmReminderDelete.Id = 43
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
        Me.itmReminderDay.Id = 45
        Me.itmReminderDay.LargeGlyph = CType(resources.GetObject("itmReminderDay.LargeGlyph"), System.Drawing.Image)
        Me.itmReminderDay.Name = "itmReminderDay"
        '
        'itmReminderWeek
        '
        Me.itmReminderWeek.Caption = "Week"
        Me.itmReminderWeek.Description = "Schedule week view"
        Me.itmReminderWeek.Id = 46
        Me.itmReminderWeek.LargeGlyph = CType(resources.GetObject("itmReminderWeek.LargeGlyph"), System.Drawing.Image)
        Me.itmReminderWeek.Name = "itmReminderWeek"
        '
        'itmReminderWorkWeek
        '
        Me.itmReminderWorkWeek.Caption = "Work Week"
        Me.itmReminderWorkWeek.Description = "Schedule work week view"
        Me.itmReminderWorkWeek.Id = 47
        Me.itmReminderWorkWeek.LargeGlyph = CType(resources.GetObject("itmReminderWorkWeek.LargeGlyph"), System.Drawing.Image)
        Me.itmReminderWorkWeek.Name = "itmReminderWorkWeek"
        '
        'itmReminderMonth
        '
        Me.itmReminderMonth.Caption = "Month"
        Me.itmReminderMonth.Description = "Schedule month view"
        Me.itmReminderMonth.Id = 48
        Me.itmReminderMonth.LargeGlyph = CType(resources.GetObject("itmReminderMonth.LargeGlyph"), System.Drawing.Image)
        Me.itmReminderMonth.Name = "itmReminderMonth"
        '
        'itmReminderTimeline
        '
        Me.itmReminderTimeline.Caption = "Timeline"
        Me.itmReminderTimeline.Description = "Schedule timeline view"
        Me.itmReminderTimeline.Id = 49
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
        Me.itmReminderPrint.Id = 39
        Me.itmReminderPrint.LargeGlyph = My.Resources.Resources.Print32
        Me.itmReminderPrint.Name = "itmReminderPrint"
        '
        'itmReminderPrintPreview
        '
        Me.itmReminderPrintPreview.Caption = "Print Preview"
        Me.itmReminderPrintPreview.Description = "Open print preview for reminders"
        Me.itmReminderPrintPreview.Glyph = My.Resources.Resources.Print16
        Me.itmReminderPrintPreview.Id = 40
        Me.itmReminderPrintPreview.LargeGlyph = My.Resources.Resources.PrintPreview32
        Me.itmReminderPrintPreview.Name = "itmReminderPrintPreview"
        '
        'UiReminder1
        '
        Me.UiReminder1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.UiReminder1.Location = New System.Drawing.Point(0, 0)
        Me.UiReminder1.Name = "UiReminder1"
        Me.UiReminder1.Size = New System.Drawing.Size(925, 631)
        Me.UiReminder1.TabIndex = 10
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
        Me.RibbonPage2.Text = "Short Sale Package"
        '
        'RibbonPageGroup8
        '
        Me.RibbonPageGroup8.ItemLinks.Add(Me.itmShortSaleNew)
        Me.RibbonPageGroup8.ItemLinks.Add(Me.itmShortSaleOpen)
        Me.RibbonPageGroup8.ItemLinks.Add(Me.itmShortSaleSaveAs)
        Me.RibbonPageGroup8.ItemLinks.Add(Me.itmShortSaleDelete)
        Me.RibbonPageGroup8.KeyTip = ""
        Me.RibbonPageGroup8.Name = "RibbonPageGroup8"
        Me.RibbonPageGroup8.Text = "Requirements"
        '
        'itmShortSaleNew
        '
        Me.itmShortSaleNew.Caption = "New"
        Me.itmShortSaleNew.Description = "Add a new short sale document"
        Me.itmShortSaleNew.Id = 51
        Me.itmShortSaleNew.LargeGlyph = My.Resources.Resources.New32
        Me.itmShortSaleNew.Name = "itmShortSaleNew"
        '
        'itmShortSaleOpen
        '
        Me.itmShortSaleOpen.Caption = "Open Document"
        Me.itmShortSaleOpen.Description = "Open selected short sale document in default program"
        Me.itmShortSaleOpen.Id = 53
        Me.itmShortSaleOpen.LargeGlyph = My.Resources.Resources.OpenContent32
        Me.itmShortSaleOpen.Name = "itmShortSaleOpen"
        '
        'itmShortSaleSaveAs
        '
        Me.itmShortSaleSaveAs.Caption = "Save As"
        Me.itmShortSaleSaveAs.Description = "Save selected short sale document in original format"
        Me.itmShortSaleSaveAs.Id = 52
        Me.itmShortSaleSaveAs.LargeGlyph = My.Resources.Resources.SaveAs32
        Me.itmShortSaleSaveAs.Name = "itmShortSaleSaveAs"
        '
        'itmShortSaleDelete
        '
        Me.itmShortSaleDelete.Caption = "Delete"
        Me.itmShortSaleDelete.Description = "Delete selected short sale document"
        Me.itmShortSaleDelete.Id = 54
        Me.itmShortSaleDelete.LargeGlyph = My.Resources.Resources.Delete32
        Me.itmShortSaleDelete.Name = "itmShortSaleDelete"
        '
        'UiShortSaleBankRequirements1
        '
        Me.UiShortSaleBankRequirements1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.UiShortSaleBankRequirements1.Location = New System.Drawing.Point(0, 0)
        Me.UiShortSaleBankRequirements1.Name = "UiShortSaleBankRequirements1"
        Me.UiShortSaleBankRequirements1.ShortSaleForms = Nothing
        Me.UiShortSaleBankRequirements1.Size = New System.Drawing.Size(925, 631)
        Me.UiShortSaleBankRequirements1.TabIndex = 11
        '
        'RibbonPage3
        '
        Me.RibbonPage3.Groups.AddRange(New DevExpress.XtraBars.Ribbon.RibbonPageGroup() {Me.RibbonPageGroup9})
        Me.RibbonPage3.KeyTip = ""
        Me.RibbonPage3.Name = "RibbonPage3"
        Me.RibbonPage3.Text = "Liens"
        '
        'RibbonPageGroup9
        '
        Me.RibbonPageGroup9.ItemLinks.Add(Me.itmLienOpen)
        Me.RibbonPageGroup9.ItemLinks.Add(Me.itmLienDelete)
        Me.RibbonPageGroup9.KeyTip = ""
        Me.RibbonPageGroup9.Name = "RibbonPageGroup9"
        Me.RibbonPageGroup9.Text = "Liens"
        '
        'itmLienOpen
        '
        Me.itmLienOpen.Caption = "Open"
        Me.itmLienOpen.Description = "Open selected lien"
        Me.itmLienOpen.Id = 55
        Me.itmLienOpen.LargeGlyph = My.Resources.Resources.Open32
        Me.itmLienOpen.Name = "itmLienOpen"
        '
        'itmLienDelete
        '
        Me.itmLienDelete.Caption = "Delete"
        Me.itmLienDelete.Description = "Delete selected lien"
        Me.itmLienDelete.Id = 56
        Me.itmLienDelete.LargeGlyph = My.Resources.Resources.Delete32
        Me.itmLienDelete.Name = "itmLienDelete"
        '
        'UiForeclosureLienList1
        '
        Me.UiForeclosureLienList1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.UiForeclosureLienList1.Entities = Nothing
        Me.UiForeclosureLienList1.Location = New System.Drawing.Point(0, 0)
        Me.UiForeclosureLienList1.Name = "UiForeclosureLienList1"
        Me.UiForeclosureLienList1.Size = New System.Drawing.Size(925, 631)
        Me.UiForeclosureLienList1.TabIndex = 12
        '
        'ApplicationMenu1
        '
        Me.ApplicationMenu1.BottomPaneControlContainer = Nothing
        Me.ApplicationMenu1.ItemLinks.Add(Me.itmNew)
        Me.ApplicationMenu1.ItemLinks.Add(Me.itmContact)
        Me.ApplicationMenu1.ItemLinks.Add(Me.itmSave)
        Me.ApplicationMenu1.ItemLinks.Add(Me.itmRefresh)
        Me.ApplicationMenu1.ItemLinks.Add(Me.itmCustomize, True)
        Me.ApplicationMenu1.ItemLinks.Add(Me.itmNote, True)
        Me.ApplicationMenu1.ItemLinks.Add(Me.itmFiles)
        Me.ApplicationMenu1.ItemLinks.Add(Me.itmReminders)
        Me.ApplicationMenu1.ItemLinks.Add(Me.itmShortSaleDocuments)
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
        Me.itmCustomize.Id = 57
        Me.itmCustomize.LargeGlyph = My.Resources.Resources.Customization32
        Me.itmCustomize.Name = "itmCustomize"
        '
        'itmNote
        '
        Me.itmNote.ActAsDropDown = True
        Me.itmNote.ButtonStyle = DevExpress.XtraBars.BarButtonStyle.DropDown
        Me.itmNote.Caption = "Notes"
        Me.itmNote.Description = "Manage item notes"
        Me.itmNote.DropDownControl = Me.PopupMenu1
        Me.itmNote.Id = 58
        Me.itmNote.LargeGlyph = My.Resources.Resources.Note32
        Me.itmNote.Name = "itmNote"
        '
        'PopupMenu1
        '
        Me.PopupMenu1.ItemLinks.Add(Me.itmNoteNew)
        Me.PopupMenu1.ItemLinks.Add(Me.itmNoteOpen)
        Me.PopupMenu1.ItemLinks.Add(Me.itmNoteDelete)
        Me.PopupMenu1.ItemLinks.Add(Me.itmNotePrint)
        Me.PopupMenu1.ItemLinks.Add(Me.itmNotePrintPreview)
        Me.PopupMenu1.Name = "PopupMenu1"
        Me.PopupMenu1.Ribbon = Me.RibbonControl
        '
        'itmFiles
        '
        Me.itmFiles.ActAsDropDown = True
        Me.itmFiles.ButtonStyle = DevExpress.XtraBars.BarButtonStyle.DropDown
        Me.itmFiles.Caption = "Files"
        Me.itmFiles.Description = "Manage item files"
        Me.itmFiles.DropDownControl = Me.PopupMenu2
        Me.itmFiles.Id = 59
        Me.itmFiles.LargeGlyph = My.Resources.Resources.File32
        Me.itmFiles.Name = "itmFiles"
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
        'itmReminders
        '
        Me.itmReminders.ActAsDropDown = True
        Me.itmReminders.ButtonStyle = DevExpress.XtraBars.BarButtonStyle.DropDown
        Me.itmReminders.Caption = "Reminders"
        Me.itmReminders.Description = "Manage item reminders"
        Me.itmReminders.DropDownControl = Me.PopupMenu3
        Me.itmReminders.Id = 60
        Me.itmReminders.LargeGlyph = My.Resources.Resources.Schedule32
        Me.itmReminders.Name = "itmReminders"
        '
        'PopupMenu3
        '
        Me.PopupMenu3.ItemLinks.Add(Me.itmReminderNew)
        Me.PopupMenu3.ItemLinks.Add(Me.itmReminderOpen)
        Me.PopupMenu3.ItemLinks.Add(Me.itmReminderDelete)
        Me.PopupMenu3.ItemLinks.Add(Me.itmReminderDay, True)
        Me.PopupMenu3.ItemLinks.Add(Me.itmReminderWeek)
        Me.PopupMenu3.ItemLinks.Add(Me.itmReminderWorkWeek)
        Me.PopupMenu3.ItemLinks.Add(Me.itmReminderMonth)
        Me.PopupMenu3.ItemLinks.Add(Me.itmReminderTimeline)
        Me.PopupMenu3.ItemLinks.Add(Me.itmReminderPrint, True)
        Me.PopupMenu3.ItemLinks.Add(Me.itmReminderPrintPreview)
        Me.PopupMenu3.Name = "PopupMenu3"
        Me.PopupMenu3.Ribbon = Me.RibbonControl
        '
        'itmShortSaleDocuments
        '
        Me.itmShortSaleDocuments.ActAsDropDown = True
        Me.itmShortSaleDocuments.ButtonStyle = DevExpress.XtraBars.BarButtonStyle.DropDown
        Me.itmShortSaleDocuments.Caption = "Short Sale"
        Me.itmShortSaleDocuments.Description = "Manage short sale requirements"
        Me.itmShortSaleDocuments.DropDownControl = Me.PopupMenu4
        Me.itmShortSaleDocuments.Id = 61
        Me.itmShortSaleDocuments.LargeGlyph = My.Resources.Resources.Documents32
        Me.itmShortSaleDocuments.Name = "itmShortSaleDocuments"
        '
        'PopupMenu4
        '
        Me.PopupMenu4.ItemLinks.Add(Me.itmShortSaleNew)
        Me.PopupMenu4.ItemLinks.Add(Me.itmShortSaleOpen)
        Me.PopupMenu4.ItemLinks.Add(Me.itmShortSaleSaveAs)
        Me.PopupMenu4.ItemLinks.Add(Me.itmShortSaleDelete)
        Me.PopupMenu4.Name = "PopupMenu4"
        Me.PopupMenu4.Ribbon = Me.RibbonControl
        '
        'itmLiens
        '
        Me.itmLiens.ActAsDropDown = True
        Me.itmLiens.ButtonStyle = DevExpress.XtraBars.BarButtonStyle.DropDown
        Me.itmLiens.Caption = "Liens"
        Me.itmLiens.Description = "Manage item liens"
        Me.itmLiens.DropDownControl = Me.PopupMenu5
        Me.itmLiens.Id = 62
        Me.itmLiens.LargeGlyph = My.Resources.Resources.LoanDocs32
        Me.itmLiens.Name = "itmLiens"
        '
        'PopupMenu5
        '
        Me.PopupMenu5.ItemLinks.Add(Me.itmLienOpen)
        Me.PopupMenu5.ItemLinks.Add(Me.itmLienDelete)
        Me.PopupMenu5.Name = "PopupMenu5"
        Me.PopupMenu5.Ribbon = Me.RibbonControl
        '
        'frmForeclosureLender
        '
        Me.ClientSize = New System.Drawing.Size(925, 799)
        Me.ControlBox = False
        Me.Name = "frmForeclosureLender"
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
        CType(Me.PopupMenu5, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents itmSave As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents itmRefresh As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents itmDelete As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents itmClose As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents itmNoteNew As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents itmNoteOpen As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents itmNoteDelete As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents itmFileNew As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents itmFileDelete As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents itmFileOpenContent As DevExpress.XtraBars.BarButtonItem
    Protected WithEvents itmNew As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents UiNotes1 As uiNotes
    Friend WithEvents UiFiles1 As uiFiles
    Friend WithEvents rbpAttachFiles As DevExpress.XtraBars.Ribbon.RibbonPage
    Friend WithEvents rbpNotes As DevExpress.XtraBars.Ribbon.RibbonPage
    Friend WithEvents RibbonPageGroup3 As DevExpress.XtraBars.Ribbon.RibbonPageGroup
    Friend WithEvents RibbonPageGroup4 As DevExpress.XtraBars.Ribbon.RibbonPageGroup
    Friend WithEvents itmNotePrint As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents itmNotePrintPreview As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents popPrint As DevExpress.XtraBars.PopupMenu
    Friend WithEvents itmFileSaveAs As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents RibbonPageGroup5 As DevExpress.XtraBars.Ribbon.RibbonPageGroup
    Friend WithEvents UiBankDetail1 As uiBankDetail
    Friend WithEvents RibbonPage1 As DevExpress.XtraBars.Ribbon.RibbonPage
    Friend WithEvents RibbonPageGroup2 As DevExpress.XtraBars.Ribbon.RibbonPageGroup
    Friend WithEvents RibbonPageGroup6 As DevExpress.XtraBars.Ribbon.RibbonPageGroup
    Friend WithEvents itmReminderPrint As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents itmReminderPrintPreview As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents popReminderPrint As DevExpress.XtraBars.PopupMenu
    Friend WithEvents itmReminderNew As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents itmReminderOpen As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents itmReminderDelete As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents itmReminderDay As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents itmReminderWeek As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents itmReminderWorkWeek As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents itmReminderMonth As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents itmReminderTimeline As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents UiReminder1 As uiSchedule
    Friend WithEvents itmContact As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents RibbonPage2 As DevExpress.XtraBars.Ribbon.RibbonPage
    Friend WithEvents itmShortSaleNew As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents itmShortSaleSaveAs As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents itmShortSaleOpen As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents RibbonPageGroup8 As DevExpress.XtraBars.Ribbon.RibbonPageGroup
    Friend WithEvents itmShortSaleDelete As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents UiShortSaleBankRequirements1 As uiShortSaleBankRequirements
    Friend WithEvents itmLienOpen As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents itmLienDelete As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents RibbonPage3 As DevExpress.XtraBars.Ribbon.RibbonPage
    Friend WithEvents RibbonPageGroup9 As DevExpress.XtraBars.Ribbon.RibbonPageGroup
    Friend WithEvents UiForeclosureLienList1 As uiForeclosureLienList
    Friend WithEvents ApplicationMenu1 As DevExpress.XtraBars.Ribbon.ApplicationMenu
    Friend WithEvents itmCustomize As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents itmNote As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents PopupMenu1 As DevExpress.XtraBars.PopupMenu
    Friend WithEvents itmFiles As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents PopupMenu2 As DevExpress.XtraBars.PopupMenu
    Friend WithEvents itmReminders As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents PopupMenu3 As DevExpress.XtraBars.PopupMenu
    Friend WithEvents itmShortSaleDocuments As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents PopupMenu4 As DevExpress.XtraBars.PopupMenu
    Friend WithEvents itmLiens As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents PopupMenu5 As DevExpress.XtraBars.PopupMenu
End Class
