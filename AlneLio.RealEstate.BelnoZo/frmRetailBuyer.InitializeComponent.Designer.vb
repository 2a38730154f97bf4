Partial Class frmRetailBuyer
    Inherits frmDetail

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmRetailBuyer))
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
        Me.rbpCalls = New DevExpress.XtraBars.Ribbon.RibbonPage
        Me.RibbonPageGroup2 = New DevExpress.XtraBars.Ribbon.RibbonPageGroup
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
        Me.UiCalls1 = New AlneLio.RealEstate.BelnoZo.uiCalls
        Me.itmLocationAdd = New DevExpress.XtraBars.BarButtonItem
        Me.itmLocationRemove = New DevExpress.XtraBars.BarButtonItem
        Me.rpgLoanPacket = New DevExpress.XtraBars.Ribbon.RibbonPage
        Me.RibbonPageGroup6 = New DevExpress.XtraBars.Ribbon.RibbonPageGroup
        Me.itmPacketNew = New DevExpress.XtraBars.BarButtonItem
        Me.itmPacketOpen = New DevExpress.XtraBars.BarButtonItem
        Me.itmPacketDelete = New DevExpress.XtraBars.BarButtonItem
        Me.UiLoanPackets1 = New AlneLio.RealEstate.BelnoZo.uiLoanPacketList
        Me.UiEmploymentList1 = New AlneLio.RealEstate.BelnoZo.uiEmploymentList
        Me.UiResidenceList1 = New AlneLio.RealEstate.BelnoZo.uiResidenceList
        Me.RibbonPage1 = New DevExpress.XtraBars.Ribbon.RibbonPage
        Me.RibbonPageGroup7 = New DevExpress.XtraBars.Ribbon.RibbonPageGroup
        Me.itmEmploymentNew = New DevExpress.XtraBars.BarButtonItem
        Me.itmEmploymentOpen = New DevExpress.XtraBars.BarButtonItem
        Me.itmEmploymentDelete = New DevExpress.XtraBars.BarButtonItem
        Me.RibbonPage2 = New DevExpress.XtraBars.Ribbon.RibbonPage
        Me.RibbonPageGroup8 = New DevExpress.XtraBars.Ribbon.RibbonPageGroup
        Me.itmResidenceNew = New DevExpress.XtraBars.BarButtonItem
        Me.itmResidenceOpen = New DevExpress.XtraBars.BarButtonItem
        Me.itmResidenceDelete = New DevExpress.XtraBars.BarButtonItem
        Me.RibbonPage3 = New DevExpress.XtraBars.Ribbon.RibbonPage
        Me.RibbonPageGroup9 = New DevExpress.XtraBars.Ribbon.RibbonPageGroup
        Me.itmCriteriaNew = New DevExpress.XtraBars.BarButtonItem
        Me.itmCriteriaOpen = New DevExpress.XtraBars.BarButtonItem
        Me.itmCriteriaDelete = New DevExpress.XtraBars.BarButtonItem
        Me.UiBuyerCriteriaList1 = New AlneLio.RealEstate.BelnoZo.uiBuyerCriteriaList
        Me.UiRetailBuyerDetail1 = New AlneLio.RealEstate.BelnoZo.uiRetailBuyerDetail
        Me.RibbonPage4 = New DevExpress.XtraBars.Ribbon.RibbonPage
        Me.RibbonPageGroup10 = New DevExpress.XtraBars.Ribbon.RibbonPageGroup
        Me.itmReminderNew = New DevExpress.XtraBars.BarButtonItem
        Me.itmReminderOpen = New DevExpress.XtraBars.BarButtonItem
        Me.itmReminderDelete = New DevExpress.XtraBars.BarButtonItem
        Me.RibbonPageGroup11 = New DevExpress.XtraBars.Ribbon.RibbonPageGroup
        Me.itmReminderDay = New DevExpress.XtraBars.BarButtonItem
        Me.itmReminderWeek = New DevExpress.XtraBars.BarButtonItem
        Me.itmReminderWorkWeek = New DevExpress.XtraBars.BarButtonItem
        Me.itmReminderMonth = New DevExpress.XtraBars.BarButtonItem
        Me.itmReminderTimeline = New DevExpress.XtraBars.BarButtonItem
        Me.UiReminder1 = New AlneLio.RealEstate.BelnoZo.uiSchedule
        Me.popReminderPrint = New DevExpress.XtraBars.PopupMenu(Me.components)
        Me.itmReminderPrint = New DevExpress.XtraBars.BarButtonItem
        Me.itmReminderPrintPreview = New DevExpress.XtraBars.BarButtonItem
        Me.ApplicationMenu1 = New DevExpress.XtraBars.Ribbon.ApplicationMenu(Me.components)
        Me.itmCall = New DevExpress.XtraBars.BarButtonItem
        Me.PopupMenu1 = New DevExpress.XtraBars.PopupMenu(Me.components)
        Me.itmNote = New DevExpress.XtraBars.BarButtonItem
        Me.PopupMenu2 = New DevExpress.XtraBars.PopupMenu(Me.components)
        Me.itmFiles = New DevExpress.XtraBars.BarButtonItem
        Me.PopupMenu3 = New DevExpress.XtraBars.PopupMenu(Me.components)
        Me.itmResidence = New DevExpress.XtraBars.BarButtonItem
        Me.PopupMenu4 = New DevExpress.XtraBars.PopupMenu(Me.components)
        Me.itmEmployment = New DevExpress.XtraBars.BarButtonItem
        Me.PopupMenu6 = New DevExpress.XtraBars.PopupMenu(Me.components)
        Me.itmCriteria = New DevExpress.XtraBars.BarButtonItem
        Me.PopupMenu8 = New DevExpress.XtraBars.PopupMenu(Me.components)
        Me.itmReminders = New DevExpress.XtraBars.BarButtonItem
        Me.PopupMenu5 = New DevExpress.XtraBars.PopupMenu(Me.components)
        Me.itmLoanDocuments = New DevExpress.XtraBars.BarButtonItem
        Me.PopupMenu7 = New DevExpress.XtraBars.PopupMenu(Me.components)
        Me.itmCustomize = New DevExpress.XtraBars.BarButtonItem
        CType(Me.ClientPanel, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.ClientPanel.SuspendLayout()
        CType(Me.popPrint, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.popReminderPrint, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ApplicationMenu1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PopupMenu1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PopupMenu2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PopupMenu3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PopupMenu4, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PopupMenu6, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PopupMenu8, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PopupMenu5, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PopupMenu7, System.ComponentModel.ISupportInitialize).BeginInit()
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
        Me.RibbonControl.Items.AddRange(New DevExpress.XtraBars.BarItem() {Me.itmNew, Me.itmSave, Me.itmRefresh, Me.itmDelete, Me.itmClose, Me.itmPropertyNew, Me.itmPropertyOpen, Me.itmPropertyDelete, Me.itmNoteNew, Me.itmNoteOpen, Me.itmNoteDelete, Me.itmFileNew, Me.itmFileDelete, Me.itmFileOpenContent, Me.itmCallNew, Me.itmCallOpen, Me.itmCallDelete, Me.itmNotePrint, Me.itmNotePrintPreview, Me.itmFileSaveAs, Me.itmLocationAdd, Me.itmLocationRemove, Me.itmPacketNew, Me.itmPacketOpen, Me.itmPacketDelete, Me.itmEmploymentNew, Me.itmEmploymentOpen, Me.itmEmploymentDelete, Me.itmResidenceNew, Me.itmResidenceOpen, Me.itmResidenceDelete, Me.itmCriteriaNew, Me.itmCriteriaOpen, Me.itmCriteriaDelete, Me.itmReminderNew, Me.itmReminderOpen, Me.itmReminderDelete, Me.itmReminderDay, Me.itmReminderWeek, Me.itmReminderWorkWeek, Me.itmReminderMonth, Me.itmReminderTimeline, Me.itmReminderPrint, Me.itmReminderPrintPreview, Me.itmCall, Me.itmNote, Me.itmFiles, Me.itmResidence, Me.itmReminders, Me.itmEmployment, Me.itmLoanDocuments, Me.itmCriteria, Me.itmCustomize})
        Me.RibbonControl.MaxItemId = 72
        Me.RibbonControl.Pages.AddRange(New DevExpress.XtraBars.Ribbon.RibbonPage() {Me.rbpCalls, Me.rbpAttachFiles, Me.rbpNotes, Me.rpgLoanPacket, Me.RibbonPage1, Me.RibbonPage2, Me.RibbonPage3, Me.RibbonPage4})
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
        Me.ClientPanel.Controls.Add(Me.UiRetailBuyerDetail1)
        Me.ClientPanel.Controls.Add(Me.UiLoanPackets1)
        Me.ClientPanel.Controls.Add(Me.UiNotes1)
        Me.ClientPanel.Controls.Add(Me.UiFiles1)
        Me.ClientPanel.Controls.Add(Me.UiCalls1)
        Me.ClientPanel.Controls.Add(Me.UiResidenceList1)
        Me.ClientPanel.Controls.Add(Me.UiBuyerCriteriaList1)
        Me.ClientPanel.Controls.Add(Me.UiEmploymentList1)
        Me.ClientPanel.Location = New System.Drawing.Point(0, 143)
        Me.ClientPanel.Size = New System.Drawing.Size(925, 628)
        '
        'itmNew
        '
        Me.itmNew.Caption = "&New"
        Me.itmNew.Description = "Create a new item"
        Me.itmNew.Glyph = My.Resources.New16
        Me.itmNew.Id = 4
        Me.itmNew.LargeGlyph = My.Resources.New32
        Me.itmNew.Name = "itmNew"
        '
        'itmSave
        '
        Me.itmSave.Caption = "&Save"
        Me.itmSave.Description = "Save changes to current item"
        Me.itmSave.Glyph = My.Resources.Save16
        Me.itmSave.Id = 5
        Me.itmSave.LargeGlyph = My.Resources.Save32
        Me.itmSave.Name = "itmSave"
        '
        'itmRefresh
        '
        Me.itmRefresh.Caption = "&Refresh"
        Me.itmRefresh.Description = "Refresh data for current item"
        Me.itmRefresh.Id = 6
        Me.itmRefresh.LargeGlyph = My.Resources.Refresh32
        Me.itmRefresh.Name = "itmRefresh"
        '
        'itmDelete
        '
        Me.itmDelete.Caption = "&Delete"
        Me.itmDelete.Description = "Delete current item"
        Me.itmDelete.Id = 7
        Me.itmDelete.LargeGlyph = My.Resources.Delete32
        Me.itmDelete.Name = "itmDelete"
        '
        'itmClose
        '
        Me.itmClose.Caption = "Close"
        Me.itmClose.Description = "Close form"
        Me.itmClose.Glyph = My.Resources.Close16
        Me.itmClose.Id = 8
        Me.itmClose.LargeGlyph = My.Resources.Close32
        Me.itmClose.Name = "itmClose"
        '
        'itmPropertyNew
        '
        Me.itmPropertyNew.Caption = "New"
        Me.itmPropertyNew.Id = 9
        Me.itmPropertyNew.Name = "itmPropertyNew"
        '
        'itmPropertyOpen
        '
        Me.itmPropertyOpen.Caption = "Open"
        Me.itmPropertyOpen.Id = 10
        Me.itmPropertyOpen.Name = "itmPropertyOpen"
        '
        'itmPropertyDelete
        '
        Me.itmPropertyDelete.Caption = "Delete"
        Me.itmPropertyDelete.Id = 11
        Me.itmPropertyDelete.Name = "itmPropertyDelete"
        '
        'itmNoteNew
        '
        Me.itmNoteNew.Caption = "New"
        Me.itmNoteNew.Description = "Create a new note"
        Me.itmNoteNew.Id = 12
        Me.itmNoteNew.LargeGlyph = My.Resources.New32
        Me.itmNoteNew.Name = "itmNoteNew"
        '
        'itmNoteOpen
        '
        Me.itmNoteOpen.Caption = "Open"
        Me.itmNoteOpen.Description = "Open selected note"
        Me.itmNoteOpen.Id = 13
        Me.itmNoteOpen.LargeGlyph = My.Resources.Open32
        Me.itmNoteOpen.Name = "itmNoteOpen"
        '
        'itmNoteDelete
        '
        Me.itmNoteDelete.Caption = "Delete"
        Me.itmNoteDelete.Description = "Delete selected note(s)"
        Me.itmNoteDelete.Id = 14
        Me.itmNoteDelete.LargeGlyph = My.Resources.Delete32
        Me.itmNoteDelete.Name = "itmNoteDelete"
        '
        'itmFileNew
        '
        Me.itmFileNew.Caption = "New"
        Me.itmFileNew.Description = "Add a new file"
        Me.itmFileNew.Id = 15
        Me.itmFileNew.LargeGlyph = My.Resources.New32
        Me.itmFileNew.Name = "itmFileNew"
        '
        'itmFileOpenContent
        '
        Me.itmFileOpenContent.Caption = "Open File"
        Me.itmFileOpenContent.Description = "Open file in default program"
        Me.itmFileOpenContent.Id = 23
        Me.itmFileOpenContent.LargeGlyph = My.Resources.OpenContent32
        Me.itmFileOpenContent.Name = "itmFileOpenContent"
        '
        'itmFileDelete
        '
        Me.itmFileDelete.Caption = "Delete"
        Me.itmFileDelete.Description = "Delete selected file"
        Me.itmFileDelete.Id = 17
        Me.itmFileDelete.LargeGlyph = My.Resources.Delete32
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
        Me.itmCallNew.LargeGlyph = My.Resources.New32
        Me.itmCallNew.Name = "itmCallNew"
        '
        'itmCallOpen
        '
        Me.itmCallOpen.Caption = "Open"
        Me.itmCallOpen.Description = "Open selected call"
        Me.itmCallOpen.Id = 25
        Me.itmCallOpen.LargeGlyph = My.Resources.Open32
        Me.itmCallOpen.Name = "itmCallOpen"
        '
        'itmCallDelete
        '
        Me.itmCallDelete.Caption = "Delete"
        Me.itmCallDelete.Description = "Delete selected call"
        Me.itmCallDelete.Id = 26
        Me.itmCallDelete.LargeGlyph = My.Resources.Delete32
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
        Me.itmFileSaveAs.LargeGlyph = My.Resources.Save32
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
        Me.itmNotePrint.Glyph = My.Resources.Print16
        Me.itmNotePrint.Id = 28
        Me.itmNotePrint.LargeGlyph = My.Resources.Print32
        Me.itmNotePrint.Name = "itmNotePrint"
        '
        'itmNotePrintPreview
        '
        Me.itmNotePrintPreview.Caption = "Print Preview"
        Me.itmNotePrintPreview.Description = "Open print preview for selected note"
        Me.itmNotePrintPreview.Glyph = My.Resources.Print16
        Me.itmNotePrintPreview.Id = 29
        Me.itmNotePrintPreview.LargeGlyph = My.Resources.PrintPreview32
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
        Me.itmLocationAdd.Id = 37
        Me.itmLocationAdd.Name = "itmLocationAdd"
        '
        'itmLocationRemove
        '
        Me.itmLocationRemove.Caption = "Remove"
        Me.itmLocationRemove.Id = 38
        Me.itmLocationRemove.Name = "itmLocationRemove"
        '
        'rpgLoanPacket
        '
        Me.rpgLoanPacket.Groups.AddRange(New DevExpress.XtraBars.Ribbon.RibbonPageGroup() {Me.RibbonPageGroup6})
        Me.rpgLoanPacket.KeyTip = ""
        Me.rpgLoanPacket.Name = "rpgLoanPacket"
        Me.rpgLoanPacket.Text = "Loan Packet"
        '
        'RibbonPageGroup6
        '
        Me.RibbonPageGroup6.ItemLinks.Add(Me.itmPacketNew)
        Me.RibbonPageGroup6.ItemLinks.Add(Me.itmPacketOpen)
        Me.RibbonPageGroup6.ItemLinks.Add(Me.itmPacketDelete)
        Me.RibbonPageGroup6.KeyTip = ""
        Me.RibbonPageGroup6.Name = "RibbonPageGroup6"
        Me.RibbonPageGroup6.Text = "Loan Packets"
        '
        'itmPacketNew
        '
        Me.itmPacketNew.Caption = "New"
        Me.itmPacketNew.Description = "Create a new loan packet"
        Me.itmPacketNew.Id = 39
        Me.itmPacketNew.LargeGlyph = My.Resources.New32
        Me.itmPacketNew.Name = "itmPacketNew"
        '
        'itmPacketOpen
        '
        Me.itmPacketOpen.Caption = "Open"
        Me.itmPacketOpen.Description = "Open selected loan packet"
        Me.itmPacketOpen.Id = 41
        Me.itmPacketOpen.LargeGlyph = My.Resources.Open32
        Me.itmPacketOpen.Name = "itmPacketOpen"
        '
        'itmPacketDelete
        '
        Me.itmPacketDelete.Caption = "Delete"
        Me.itmPacketDelete.Description = "Delete selcted loan packet"
        Me.itmPacketDelete.Id = 42
        Me.itmPacketDelete.LargeGlyph = My.Resources.Delete32
        Me.itmPacketDelete.Name = "itmPacketDelete"
        '
        'UiLoanPackets1
        '
        Me.UiLoanPackets1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.UiLoanPackets1.Entities = Nothing
        Me.UiLoanPackets1.Location = New System.Drawing.Point(0, 0)
        Me.UiLoanPackets1.Name = "UiLoanPackets1"
        Me.UiLoanPackets1.Size = New System.Drawing.Size(925, 628)
        Me.UiLoanPackets1.TabIndex = 9
        '
        'UiEmploymentList1
        '
        Me.UiEmploymentList1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.UiEmploymentList1.Entities = Nothing
        Me.UiEmploymentList1.Location = New System.Drawing.Point(0, 0)
        Me.UiEmploymentList1.Name = "UiEmploymentList1"
        Me.UiEmploymentList1.Size = New System.Drawing.Size(925, 628)
        Me.UiEmploymentList1.TabIndex = 11
        '
        'UiResidenceList1
        '
        Me.UiResidenceList1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.UiResidenceList1.Entities = Nothing
        Me.UiResidenceList1.Location = New System.Drawing.Point(0, 0)
        Me.UiResidenceList1.Name = "UiResidenceList1"
        Me.UiResidenceList1.Size = New System.Drawing.Size(925, 628)
        Me.UiResidenceList1.TabIndex = 12
        '
        'RibbonPage1
        '
        Me.RibbonPage1.Groups.AddRange(New DevExpress.XtraBars.Ribbon.RibbonPageGroup() {Me.RibbonPageGroup7})
        Me.RibbonPage1.KeyTip = ""
        Me.RibbonPage1.Name = "RibbonPage1"
        Me.RibbonPage1.Text = "Employment"
        '
        'RibbonPageGroup7
        '
        Me.RibbonPageGroup7.ItemLinks.Add(Me.itmEmploymentNew)
        Me.RibbonPageGroup7.ItemLinks.Add(Me.itmEmploymentOpen)
        Me.RibbonPageGroup7.ItemLinks.Add(Me.itmEmploymentDelete)
        Me.RibbonPageGroup7.KeyTip = ""
        Me.RibbonPageGroup7.Name = "RibbonPageGroup7"
        Me.RibbonPageGroup7.Text = "Employment"
        '
        'itmEmploymentNew
        '
        Me.itmEmploymentNew.Caption = "New"
        Me.itmEmploymentNew.Description = "Create a new employment"
        Me.itmEmploymentNew.Id = 43
        Me.itmEmploymentNew.LargeGlyph = My.Resources.New32
        Me.itmEmploymentNew.Name = "itmEmploymentNew"
        '
        'itmEmploymentOpen
        '
        Me.itmEmploymentOpen.Caption = "Open"
        Me.itmEmploymentOpen.Description = "Open selected employment"
        Me.itmEmploymentOpen.Id = 44
        Me.itmEmploymentOpen.LargeGlyph = My.Resources.Open32
        Me.itmEmploymentOpen.Name = "itmEmploymentOpen"
        '
        'itmEmploymentDelete
        '
        Me.itmEmploymentDelete.Caption = "Delete"
        Me.itmEmploymentDelete.Description = "Delete selected employment"
        Me.itmEmploymentDelete.Id = 45
        Me.itmEmploymentDelete.LargeGlyph = My.Resources.Delete32
        Me.itmEmploymentDelete.Name = "itmEmploymentDelete"
        '
        'RibbonPage2
        '
        Me.RibbonPage2.Groups.AddRange(New DevExpress.XtraBars.Ribbon.RibbonPageGroup() {Me.RibbonPageGroup8})
        Me.RibbonPage2.KeyTip = ""
        Me.RibbonPage2.Name = "RibbonPage2"
        Me.RibbonPage2.Text = "Residence"
        '
        'RibbonPageGroup8
        '
        Me.RibbonPageGroup8.ItemLinks.Add(Me.itmResidenceNew)
        Me.RibbonPageGroup8.ItemLinks.Add(Me.itmResidenceOpen)
        Me.RibbonPageGroup8.ItemLinks.Add(Me.itmResidenceDelete)
        Me.RibbonPageGroup8.KeyTip = ""
        Me.RibbonPageGroup8.Name = "RibbonPageGroup8"
        Me.RibbonPageGroup8.Text = "Residence"
        '
        'itmResidenceNew
        '
        Me.itmResidenceNew.Caption = "New"
        Me.itmResidenceNew.Description = "Create a new residency"
        Me.itmResidenceNew.Id = 46
        Me.itmResidenceNew.LargeGlyph = My.Resources.New32
        Me.itmResidenceNew.Name = "itmResidenceNew"
        '
        'itmResidenceOpen
        '
        Me.itmResidenceOpen.Caption = "Open"
        Me.itmResidenceOpen.Description = "Open selected residency"
        Me.itmResidenceOpen.Id = 47
        Me.itmResidenceOpen.LargeGlyph = My.Resources.Open32
        Me.itmResidenceOpen.Name = "itmResidenceOpen"
        '
        'itmResidenceDelete
        '
        Me.itmResidenceDelete.Caption = "Delete"
        Me.itmResidenceDelete.Description = "Delete selected residency"
        Me.itmResidenceDelete.Id = 48
        Me.itmResidenceDelete.LargeGlyph = My.Resources.Delete32
        Me.itmResidenceDelete.Name = "itmResidenceDelete"
        '
        'RibbonPage3
        '
        Me.RibbonPage3.Groups.AddRange(New DevExpress.XtraBars.Ribbon.RibbonPageGroup() {Me.RibbonPageGroup9})
        Me.RibbonPage3.KeyTip = ""
        Me.RibbonPage3.Name = "RibbonPage3"
        Me.RibbonPage3.Text = "Criteria"
        '
        'RibbonPageGroup9
        '
        Me.RibbonPageGroup9.ItemLinks.Add(Me.itmCriteriaNew)
        Me.RibbonPageGroup9.ItemLinks.Add(Me.itmCriteriaOpen)
        Me.RibbonPageGroup9.ItemLinks.Add(Me.itmCriteriaDelete)
        Me.RibbonPageGroup9.KeyTip = ""
        Me.RibbonPageGroup9.Name = "RibbonPageGroup9"
        Me.RibbonPageGroup9.Text = "Criteria"
        '
        'itmCriteriaNew
        '
        Me.itmCriteriaNew.Caption = "New"
        Me.itmCriteriaNew.Description = "Create a new criteria"
        Me.itmCriteriaNew.Id = 49
        Me.itmCriteriaNew.LargeGlyph = My.Resources.New32
        Me.itmCriteriaNew.Name = "itmCriteriaNew"
        '
        'itmCriteriaOpen
        '
        Me.itmCriteriaOpen.Caption = "Open"
        Me.itmCriteriaOpen.Description = "Open selected criteria"
        Me.itmCriteriaOpen.Id = 50
        Me.itmCriteriaOpen.LargeGlyph = My.Resources.Open32
        Me.itmCriteriaOpen.Name = "itmCriteriaOpen"
        '
        'itmCriteriaDelete
        '
        Me.itmCriteriaDelete.Caption = "Delete"
        Me.itmCriteriaDelete.Description = "Delete selected criteria"
        Me.itmCriteriaDelete.Id = 51
        Me.itmCriteriaDelete.LargeGlyph = My.Resources.Delete32
        Me.itmCriteriaDelete.Name = "itmCriteriaDelete"
        '
        'UiBuyerCriteriaList1
        '
        Me.UiBuyerCriteriaList1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.UiBuyerCriteriaList1.Entities = Nothing
        Me.UiBuyerCriteriaList1.Location = New System.Drawing.Point(0, 0)
        Me.UiBuyerCriteriaList1.Name = "UiBuyerCriteriaList1"
        Me.UiBuyerCriteriaList1.Size = New System.Drawing.Size(925, 628)
        Me.UiBuyerCriteriaList1.TabIndex = 13
        '
        'UiRetailBuyerDetail1
        '
        Me.UiRetailBuyerDetail1.Address = ""
        Me.UiRetailBuyerDetail1.AutoScroll = True
        Me.UiRetailBuyerDetail1.City = ""
        Me.UiRetailBuyerDetail1.CreditScore = "0"
        Me.UiRetailBuyerDetail1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.UiRetailBuyerDetail1.DownPayment = 0D
        Me.UiRetailBuyerDetail1.Email = ""
        Me.UiRetailBuyerDetail1.Fax = ""
        Me.UiRetailBuyerDetail1.FirstName = ""
        Me.UiRetailBuyerDetail1.FullName = ""
        Me.UiRetailBuyerDetail1.LastName = ""
        Me.UiRetailBuyerDetail1.LeadType = ""
        Me.UiRetailBuyerDetail1.Location = New System.Drawing.Point(0, 0)
        Me.UiRetailBuyerDetail1.Mobile = ""
        Me.UiRetailBuyerDetail1.MonthlyIncome = 0D
        Me.UiRetailBuyerDetail1.MoveInDate = New Date(CType(0, Long))
        Me.UiRetailBuyerDetail1.Name = "UiRetailBuyerDetail1"
        Me.UiRetailBuyerDetail1.PaymentRange = 0D
        Me.UiRetailBuyerDetail1.Phone = ""
        Me.UiRetailBuyerDetail1.PriceRange = 0D
        Me.UiRetailBuyerDetail1.Size = New System.Drawing.Size(925, 628)
        Me.UiRetailBuyerDetail1.SocialSecurity = ""
        Me.UiRetailBuyerDetail1.State = ""
        Me.UiRetailBuyerDetail1.TabIndex = 14
        Me.UiRetailBuyerDetail1.WorkPhone = ""
        Me.UiRetailBuyerDetail1.Zip = ""
        '
        'RibbonPage4
        '
        Me.RibbonPage4.Groups.AddRange(New DevExpress.XtraBars.Ribbon.RibbonPageGroup() {Me.RibbonPageGroup10, Me.RibbonPageGroup11})
        Me.RibbonPage4.KeyTip = ""
        Me.RibbonPage4.Name = "RibbonPage4"
        Me.RibbonPage4.Text = "Reminders"
        '
        'RibbonPageGroup10
        '
        Me.RibbonPageGroup10.ItemLinks.Add(Me.itmReminderNew)
        Me.RibbonPageGroup10.ItemLinks.Add(Me.itmReminderOpen)
        Me.RibbonPageGroup10.ItemLinks.Add(Me.itmReminderDelete)
        Me.RibbonPageGroup10.KeyTip = ""
        Me.RibbonPageGroup10.Name = "RibbonPageGroup10"
        Me.RibbonPageGroup10.Text = "Reminders"
        '
        'itmReminderNew
        '
        Me.itmReminderNew.Caption = "New"
        Me.itmReminderNew.Description = "Create a new reminder"
        Me.itmReminderNew.Id = 52
        Me.itmReminderNew.LargeGlyph = My.Resources.New32
        Me.itmReminderNew.Name = "itmReminderNew"
        '
        'itmReminderOpen
        '
        Me.itmReminderOpen.Caption = "Open"
        Me.itmReminderOpen.Description = "Open selected criteria"
        Me.itmReminderOpen.Id = 53
        Me.itmReminderOpen.LargeGlyph = My.Resources.Open32
        Me.itmReminderOpen.Name = "itmReminderOpen"
        '
        'itmReminderDelete
        '
        Me.itmReminderDelete.Caption = "Delete"
        Me.itmReminderDelete.Description = "Delete selected reminder"
        Me.itmReminderDelete.Id = 55
        Me.itmReminderDelete.LargeGlyph = My.Resources.Delete32
        Me.itmReminderDelete.Name = "itmReminderDelete"
        '
        'RibbonPageGroup11
        '
        Me.RibbonPageGroup11.ItemLinks.Add(Me.itmReminderDay)
        Me.RibbonPageGroup11.ItemLinks.Add(Me.itmReminderWeek)
        Me.RibbonPageGroup11.ItemLinks.Add(Me.itmReminderWorkWeek)
        Me.RibbonPageGroup11.ItemLinks.Add(Me.itmReminderMonth)
        Me.RibbonPageGroup11.ItemLinks.Add(Me.itmReminderTimeline)
        Me.RibbonPageGroup11.KeyTip = ""
        Me.RibbonPageGroup11.Name = "RibbonPageGroup11"
        Me.RibbonPageGroup11.Text = "View"
        '
        'itmReminderDay
        '
        Me.itmReminderDay.Caption = "Day"
        Me.itmReminderDay.Description = "Schedule day view"
        Me.itmReminderDay.Id = 56
        Me.itmReminderDay.LargeGlyph = CType(resources.GetObject("itmReminderDay.LargeGlyph"), System.Drawing.Image)
        Me.itmReminderDay.Name = "itmReminderDay"
        '
        'itmReminderWeek
        '
        Me.itmReminderWeek.Caption = "Week"
        Me.itmReminderWeek.Description = "Schedule week view"
        Me.itmReminderWeek.Id = 57
        Me.itmReminderWeek.LargeGlyph = CType(resources.GetObject("itmReminderWeek.LargeGlyph"), System.Drawing.Image)
        Me.itmReminderWeek.Name = "itmReminderWeek"
        '
        'itmReminderWorkWeek
        '
        Me.itmReminderWorkWeek.Caption = "Work Week"
        Me.itmReminderWorkWeek.Description = "Schedule work week view"
        Me.itmReminderWorkWeek.Id = 58
        Me.itmReminderWorkWeek.LargeGlyph = CType(resources.GetObject("itmReminderWorkWeek.LargeGlyph"), System.Drawing.Image)
        Me.itmReminderWorkWeek.Name = "itmReminderWorkWeek"
        '
        'itmReminderMonth
        '
        Me.itmReminderMonth.Caption = "Month"
        Me.itmReminderMonth.Description = "Schedule month view"
        Me.itmReminderMonth.Id = 59
        Me.itmReminderMonth.LargeGlyph = CType(resources.GetObject("itmReminderMonth.LargeGlyph"), System.Drawing.Image)
        Me.itmReminderMonth.Name = "itmReminderMonth"
        '
        'itmReminderTimeline
        '
        Me.itmReminderTimeline.Caption = "Timeline"
        Me.itmReminderTimeline.Description = "Schedule timeline view"
        Me.itmReminderTimeline.Id = 60
        Me.itmReminderTimeline.LargeGlyph = CType(resources.GetObject("itmReminderTimeline.LargeGlyph"), System.Drawing.Image)
        Me.itmReminderTimeline.Name = "itmReminderTimeline"
        '
        'UiReminder1
        '
        Me.UiReminder1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.UiReminder1.Location = New System.Drawing.Point(0, 0)
        Me.UiReminder1.Name = "UiReminder1"
        Me.UiReminder1.Size = New System.Drawing.Size(925, 628)
        Me.UiReminder1.TabIndex = 15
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
        Me.itmReminderPrint.Glyph = My.Resources.Print16
        Me.itmReminderPrint.Id = 61
        Me.itmReminderPrint.LargeGlyph = My.Resources.Print32
        Me.itmReminderPrint.Name = "itmReminderPrint"
        '
        'itmReminderPrintPreview
        '
        Me.itmReminderPrintPreview.Caption = "Print Preview"
        Me.itmReminderPrintPreview.Description = "Open print preview for reminders"
        Me.itmReminderPrintPreview.Glyph = My.Resources.Print16
        Me.itmReminderPrintPreview.Id = 62
        Me.itmReminderPrintPreview.LargeGlyph = My.Resources.PrintPreview32
        Me.itmReminderPrintPreview.Name = "itmReminderPrintPreview"
        '
        'ApplicationMenu1
        '
        Me.ApplicationMenu1.BottomPaneControlContainer = Nothing
        Me.ApplicationMenu1.ItemLinks.Add(Me.itmSave)
        Me.ApplicationMenu1.ItemLinks.Add(Me.itmNew)
        Me.ApplicationMenu1.ItemLinks.Add(Me.itmRefresh)
        Me.ApplicationMenu1.ItemLinks.Add(Me.itmCustomize, True)
        Me.ApplicationMenu1.ItemLinks.Add(Me.itmCall, True)
        Me.ApplicationMenu1.ItemLinks.Add(Me.itmNote)
        Me.ApplicationMenu1.ItemLinks.Add(Me.itmFiles)
        Me.ApplicationMenu1.ItemLinks.Add(Me.itmResidence)
        Me.ApplicationMenu1.ItemLinks.Add(Me.itmEmployment)
        Me.ApplicationMenu1.ItemLinks.Add(Me.itmCriteria)
        Me.ApplicationMenu1.ItemLinks.Add(Me.itmReminders)
        Me.ApplicationMenu1.ItemLinks.Add(Me.itmLoanDocuments)
        Me.ApplicationMenu1.ItemLinks.Add(Me.itmDelete, True)
        Me.ApplicationMenu1.ItemLinks.Add(Me.itmClose)
        Me.ApplicationMenu1.MenuDrawMode = DevExpress.XtraBars.MenuDrawMode.SmallImagesText
        Me.ApplicationMenu1.Name = "ApplicationMenu1"
        Me.ApplicationMenu1.Ribbon = Me.RibbonControl
        Me.ApplicationMenu1.RightPaneControlContainer = Nothing
        Me.ApplicationMenu1.RightPaneWidth = 240
        Me.ApplicationMenu1.ShowRightPane = True
        '
        'itmCall
        '
        Me.itmCall.ActAsDropDown = True
        Me.itmCall.ButtonStyle = DevExpress.XtraBars.BarButtonStyle.DropDown
        Me.itmCall.Caption = "Calls"
        Me.itmCall.Description = "Manage item calls"
        Me.itmCall.DropDownControl = Me.PopupMenu1
        Me.itmCall.Id = 63
        Me.itmCall.LargeGlyph = My.Resources.Call32
        Me.itmCall.Name = "itmCall"
        '
        'PopupMenu1
        '
        Me.PopupMenu1.ItemLinks.Add(Me.itmCallNew)
        Me.PopupMenu1.ItemLinks.Add(Me.itmCallOpen)
        Me.PopupMenu1.ItemLinks.Add(Me.itmCallDelete)
        Me.PopupMenu1.Name = "PopupMenu1"
        Me.PopupMenu1.Ribbon = Me.RibbonControl
        '
        'itmNote
        '
        Me.itmNote.ActAsDropDown = True
        Me.itmNote.ButtonStyle = DevExpress.XtraBars.BarButtonStyle.DropDown
        Me.itmNote.Caption = "Notes"
        Me.itmNote.Description = "Manage item notes"
        Me.itmNote.DropDownControl = Me.PopupMenu2
        Me.itmNote.Id = 64
        Me.itmNote.LargeGlyph = My.Resources.Note32
        Me.itmNote.Name = "itmNote"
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
        Me.itmFiles.Id = 65
        Me.itmFiles.LargeGlyph = My.Resources.File32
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
        'itmResidence
        '
        Me.itmResidence.ActAsDropDown = True
        Me.itmResidence.ButtonStyle = DevExpress.XtraBars.BarButtonStyle.DropDown
        Me.itmResidence.Caption = "Residence"
        Me.itmResidence.Description = "Manage residence history"
        Me.itmResidence.DropDownControl = Me.PopupMenu4
        Me.itmResidence.Id = 66
        Me.itmResidence.LargeGlyph = My.Resources.Residence32
        Me.itmResidence.Name = "itmResidence"
        '
        'PopupMenu4
        '
        Me.PopupMenu4.ItemLinks.Add(Me.itmResidenceNew)
        Me.PopupMenu4.ItemLinks.Add(Me.itmResidenceOpen)
        Me.PopupMenu4.ItemLinks.Add(Me.itmResidenceDelete)
        Me.PopupMenu4.Name = "PopupMenu4"
        Me.PopupMenu4.Ribbon = Me.RibbonControl
        '
        'itmEmployment
        '
        Me.itmEmployment.ActAsDropDown = True
        Me.itmEmployment.ButtonStyle = DevExpress.XtraBars.BarButtonStyle.DropDown
        Me.itmEmployment.Caption = "Employment"
        Me.itmEmployment.Description = "Manage employment history"
        Me.itmEmployment.DropDownControl = Me.PopupMenu6
        Me.itmEmployment.Id = 68
        Me.itmEmployment.LargeGlyph = My.Resources.Keys32
        Me.itmEmployment.Name = "itmEmployment"
        '
        'PopupMenu6
        '
        Me.PopupMenu6.ItemLinks.Add(Me.itmEmploymentNew)
        Me.PopupMenu6.ItemLinks.Add(Me.itmEmploymentOpen)
        Me.PopupMenu6.ItemLinks.Add(Me.itmEmploymentDelete)
        Me.PopupMenu6.Name = "PopupMenu6"
        Me.PopupMenu6.Ribbon = Me.RibbonControl
        '
        'itmCriteria
        '
        Me.itmCriteria.ActAsDropDown = True
        Me.itmCriteria.ButtonStyle = DevExpress.XtraBars.BarButtonStyle.DropDown
        Me.itmCriteria.Caption = "Criteria"
        Me.itmCriteria.Description = "Manage purchase criteria"
        Me.itmCriteria.DropDownControl = Me.PopupMenu8
        Me.itmCriteria.Id = 70
        Me.itmCriteria.LargeGlyph = My.Resources.Criteria32
        Me.itmCriteria.Name = "itmCriteria"
        '
        'PopupMenu8
        '
        Me.PopupMenu8.ItemLinks.Add(Me.itmCriteriaNew)
        Me.PopupMenu8.ItemLinks.Add(Me.itmCriteriaOpen)
        Me.PopupMenu8.ItemLinks.Add(Me.itmCriteriaDelete)
        Me.PopupMenu8.Name = "PopupMenu8"
        Me.PopupMenu8.Ribbon = Me.RibbonControl
        '
        'itmReminders
        '
        Me.itmReminders.ActAsDropDown = True
        Me.itmReminders.ButtonStyle = DevExpress.XtraBars.BarButtonStyle.DropDown
        Me.itmReminders.Caption = "Reminders"
        Me.itmReminders.Description = "Manage item reminders"
        Me.itmReminders.DropDownControl = Me.PopupMenu5
        Me.itmReminders.Id = 67
        Me.itmReminders.LargeGlyph = My.Resources.Schedule32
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
        'itmLoanDocuments
        '
        Me.itmLoanDocuments.ActAsDropDown = True
        Me.itmLoanDocuments.ButtonStyle = DevExpress.XtraBars.BarButtonStyle.DropDown
        Me.itmLoanDocuments.Caption = "Loan Documents"
        Me.itmLoanDocuments.Description = "Manage item loan documents"
        Me.itmLoanDocuments.DropDownControl = Me.PopupMenu7
        Me.itmLoanDocuments.Id = 69
        Me.itmLoanDocuments.LargeGlyph = My.Resources.LoanDocs32
        Me.itmLoanDocuments.Name = "itmLoanDocuments"
        '
        'PopupMenu7
        '
        Me.PopupMenu7.ItemLinks.Add(Me.itmPacketNew)
        Me.PopupMenu7.ItemLinks.Add(Me.itmPacketOpen)
        Me.PopupMenu7.ItemLinks.Add(Me.itmPacketDelete)
        Me.PopupMenu7.Name = "PopupMenu7"
        Me.PopupMenu7.Ribbon = Me.RibbonControl
        '
        'itmCustomize
        '
        Me.itmCustomize.Caption = "Customize"
        Me.itmCustomize.Description = "Change layout"
        Me.itmCustomize.Id = 71
        Me.itmCustomize.LargeGlyph = My.Resources.Customization32
        Me.itmCustomize.Name = "itmCustomize"
        '
        'frmRetailBuyer
        '
        Me.ClientSize = New System.Drawing.Size(925, 796)
        Me.ControlBox = False
        Me.Name = "frmRetailBuyer"
        Me.Text = "Home"
        Me.WindowState = System.Windows.Forms.FormWindowState.Normal
        CType(Me.ClientPanel, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ClientPanel.ResumeLayout(False)
        CType(Me.popPrint, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.popReminderPrint, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ApplicationMenu1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PopupMenu1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PopupMenu2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PopupMenu3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PopupMenu4, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PopupMenu6, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PopupMenu8, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PopupMenu5, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PopupMenu7, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
    End Sub
End Class
