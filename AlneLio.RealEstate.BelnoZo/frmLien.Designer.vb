<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmLien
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
        Me.components = New System.ComponentModel.Container()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmLien))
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
        Me.UiLienDetail1 = New AlneLio.RealEstate.BelnoZo.uiLienDetail()
        Me.itmPropertyLead = New DevExpress.XtraBars.BarButtonItem()
        Me.itmLender = New DevExpress.XtraBars.BarButtonItem()
        Me.ApplicationMenu1 = New DevExpress.XtraBars.Ribbon.ApplicationMenu(Me.components)
        Me.itmCustomize = New DevExpress.XtraBars.BarButtonItem()
        Me.itmCalls = New DevExpress.XtraBars.BarButtonItem()
        Me.PopupMenu3 = New DevExpress.XtraBars.PopupMenu(Me.components)
        Me.itmNotes = New DevExpress.XtraBars.BarButtonItem()
        Me.PopupMenu1 = New DevExpress.XtraBars.PopupMenu(Me.components)
        Me.itmFiles = New DevExpress.XtraBars.BarButtonItem()
        Me.PopupMenu2 = New DevExpress.XtraBars.PopupMenu(Me.components)
        CType(Me.ClientPanel, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.ClientPanel.SuspendLayout()
        CType(Me.popPrint, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ApplicationMenu1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PopupMenu3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PopupMenu1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PopupMenu2, System.ComponentModel.ISupportInitialize).BeginInit()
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
        Me.RibbonControl.Items.AddRange(New DevExpress.XtraBars.BarItem() {Me.itmNew, Me.itmSave, Me.itmRefresh, Me.itmDelete, Me.itmClose, Me.itmPropertyNew, Me.itmPropertyOpen, Me.itmPropertyDelete, Me.itmNoteNew, Me.itmNoteOpen, Me.itmNoteDelete, Me.itmFileNew, Me.itmFileDelete, Me.itmFileOpenContent, Me.itmCallNew, Me.itmCallOpen, Me.itmCallDelete, Me.itmNotePrint, Me.itmNotePrintPreview, Me.itmFileSaveAs, Me.itmLocationAdd, Me.itmLocationRemove, Me.itmPropertyLead, Me.itmLender, Me.itmNotes, Me.itmFiles, Me.itmCalls, Me.itmCustomize})
        Me.RibbonControl.MaxItemId = 45
        Me.RibbonControl.Pages.AddRange(New DevExpress.XtraBars.Ribbon.RibbonPage() {Me.rbpCalls, Me.rbpAttachFiles, Me.rbpNotes})
        Me.RibbonControl.SelectedPage = Me.rbpAttachFiles
        Me.RibbonControl.Size = New System.Drawing.Size(925, 143)
        '
        'ClientPanel
        '
        Me.ClientPanel.Controls.Add(Me.UiLienDetail1)
        Me.ClientPanel.Controls.Add(Me.UiNotes1)
        Me.ClientPanel.Controls.Add(Me.UiFiles1)
        Me.ClientPanel.Controls.Add(Me.UiCalls1)
        Me.ClientPanel.Location = New System.Drawing.Point(0, 143)
        Me.ClientPanel.Size = New System.Drawing.Size(925, 631)
        '
        'itmNew
        '
        Me.itmNew.Caption = "&New"
        Me.itmNew.Description = "Create a new item"
        Me.itmNew.Id = 4
        Me.itmNew.LargeGlyph = My.Resources.Resources.New32
        Me.itmNew.Name = "itmNew"
        '
        'itmSave
        '
        Me.itmSave.Caption = "&Save"
        Me.itmSave.Description = "Save changes to current item"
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
        'UiCalls1
        '
        Me.UiCalls1.Calls = Nothing
        Me.UiCalls1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.UiCalls1.Location = New System.Drawing.Point(0, 0)
        Me.UiCalls1.Name = "UiCalls1"
        Me.UiCalls1.Size = New System.Drawing.Size(925, 631)
        Me.UiCalls1.TabIndex = 8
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
        'UiLienDetail1
        '
        Me.UiLienDetail1.Address = ""
        Me.UiLienDetail1.AutoScroll = True
        Me.UiLienDetail1.BalloonAmount = New Decimal(New Integer() {0, 0, 0, 0})
        Me.UiLienDetail1.BalloonDate = New Date(CType(0, Long))
        Me.UiLienDetail1.City = ""
        Me.UiLienDetail1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.UiLienDetail1.Fax = ""
        Me.UiLienDetail1.InterestRate = New Decimal(New Integer() {0, 0, 0, 0})
        Me.UiLienDetail1.LienPosition = ""
        Me.UiLienDetail1.LoanAmount = New Decimal(New Integer() {0, 0, 0, 0})
        Me.UiLienDetail1.LoanNumber = ""
        Me.UiLienDetail1.LoanType = ""
        Me.UiLienDetail1.Location = New System.Drawing.Point(0, 0)
        Me.UiLienDetail1.Name = "UiLienDetail1"
        Me.UiLienDetail1.PaymentAmount = New Decimal(New Integer() {0, 0, 0, 0})
        Me.UiLienDetail1.PaymentSchedule = ""
        Me.UiLienDetail1.PaymentType = "Interest Only"
        Me.UiLienDetail1.Phone = ""
        Me.UiLienDetail1.PrepayPenalty = ""
        Me.UiLienDetail1.RecordingDate = New Date(CType(0, Long))
        Me.UiLienDetail1.Size = New System.Drawing.Size(925, 631)
        Me.UiLienDetail1.StartDate = New Date(CType(0, Long))
        Me.UiLienDetail1.State = ""
        Me.UiLienDetail1.TabIndex = 9
        Me.UiLienDetail1.Terms = ""
        Me.UiLienDetail1.Zip = ""
        '
        'itmPropertyLead
        '
        Me.itmPropertyLead.Caption = "Property"
        Me.itmPropertyLead.Description = "Open property details"
        Me.itmPropertyLead.Id = 39
        Me.itmPropertyLead.LargeGlyph = My.Resources.Resources.PropertyLead32
        Me.itmPropertyLead.Name = "itmPropertyLead"
        '
        'itmLender
        '
        Me.itmLender.Caption = "Lender"
        Me.itmLender.Description = "Open lien details"
        Me.itmLender.Id = 40
        Me.itmLender.LargeGlyph = My.Resources.Resources.Loan32
        Me.itmLender.Name = "itmLender"
        '
        'ApplicationMenu1
        '
        Me.ApplicationMenu1.BottomPaneControlContainer = Nothing
        Me.ApplicationMenu1.ItemLinks.Add(Me.itmNew)
        Me.ApplicationMenu1.ItemLinks.Add(Me.itmSave)
        Me.ApplicationMenu1.ItemLinks.Add(Me.itmRefresh)
        Me.ApplicationMenu1.ItemLinks.Add(Me.itmPropertyLead, True)
        Me.ApplicationMenu1.ItemLinks.Add(Me.itmLender)
        Me.ApplicationMenu1.ItemLinks.Add(Me.itmCustomize)
        Me.ApplicationMenu1.ItemLinks.Add(Me.itmCalls, True)
        Me.ApplicationMenu1.ItemLinks.Add(Me.itmNotes)
        Me.ApplicationMenu1.ItemLinks.Add(Me.itmFiles)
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
        Me.itmCustomize.Id = 44
        Me.itmCustomize.LargeGlyph = My.Resources.Resources.Customization32
        Me.itmCustomize.Name = "itmCustomize"
        '
        'itmCalls
        '
        Me.itmCalls.ActAsDropDown = True
        Me.itmCalls.ButtonStyle = DevExpress.XtraBars.BarButtonStyle.DropDown
        Me.itmCalls.Caption = "Calls"
        Me.itmCalls.Description = "Manage item calls"
        Me.itmCalls.DropDownControl = Me.PopupMenu3
        Me.itmCalls.Id = 43
        Me.itmCalls.LargeGlyph = My.Resources.Resources.Call32
        Me.itmCalls.Name = "itmCalls"
        '
        'PopupMenu3
        '
        Me.PopupMenu3.ItemLinks.Add(Me.itmCallNew)
        Me.PopupMenu3.ItemLinks.Add(Me.itmCallOpen)
        Me.PopupMenu3.ItemLinks.Add(Me.itmCallDelete)
        Me.PopupMenu3.Name = "PopupMenu3"
        Me.PopupMenu3.Ribbon = Me.RibbonControl
        '
        'itmNotes
        '
        Me.itmNotes.ActAsDropDown = True
        Me.itmNotes.ButtonStyle = DevExpress.XtraBars.BarButtonStyle.DropDown
        Me.itmNotes.Caption = "Notes"
        Me.itmNotes.Description = "Manage item notes"
        Me.itmNotes.DropDownControl = Me.PopupMenu1
        Me.itmNotes.Id = 41
        Me.itmNotes.LargeGlyph = My.Resources.Resources.Note32
        Me.itmNotes.Name = "itmNotes"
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
        Me.itmFiles.Id = 42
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
        'frmLien
        '
        Me.ClientSize = New System.Drawing.Size(925, 799)
        Me.Name = "frmLien"
        Me.Text = "Lien"
        CType(Me.ClientPanel, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ClientPanel.ResumeLayout(False)
        CType(Me.popPrint, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ApplicationMenu1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PopupMenu3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PopupMenu1, System.ComponentModel.ISupportInitialize).EndInit()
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
    Friend WithEvents UiLienDetail1 As uiLienDetail
    Friend WithEvents itmPropertyLead As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents itmLender As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents ApplicationMenu1 As DevExpress.XtraBars.Ribbon.ApplicationMenu
    Friend WithEvents itmNotes As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents PopupMenu1 As DevExpress.XtraBars.PopupMenu
    Friend WithEvents itmFiles As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents PopupMenu2 As DevExpress.XtraBars.PopupMenu
    Friend WithEvents itmCalls As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents PopupMenu3 As DevExpress.XtraBars.PopupMenu
    Friend WithEvents itmCustomize As DevExpress.XtraBars.BarButtonItem
End Class
