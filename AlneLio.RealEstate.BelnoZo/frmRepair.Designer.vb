<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmRepair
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmRepair))
        Me.UiRepairDetail1 = New AlneLio.RealEstate.BelnoZo.uiRepairDetail
        Me.RibbonPage1 = New DevExpress.XtraBars.Ribbon.RibbonPage
        Me.RibbonPageGroup2 = New DevExpress.XtraBars.Ribbon.RibbonPageGroup
        Me.itmNoteNew = New DevExpress.XtraBars.BarButtonItem
        Me.itmNoteOpen = New DevExpress.XtraBars.BarButtonItem
        Me.itmNotePrintDrop = New DevExpress.XtraBars.BarButtonItem
        Me.popPrint = New DevExpress.XtraBars.PopupMenu(Me.components)
        Me.itmNotePrint = New DevExpress.XtraBars.BarButtonItem
        Me.itmNotePrintPreview = New DevExpress.XtraBars.BarButtonItem
        Me.itmNoteDelete = New DevExpress.XtraBars.BarButtonItem
        Me.RibbonPage2 = New DevExpress.XtraBars.Ribbon.RibbonPage
        Me.RibbonPageGroup3 = New DevExpress.XtraBars.Ribbon.RibbonPageGroup
        Me.itmFileNew = New DevExpress.XtraBars.BarButtonItem
        Me.itmFileOpen = New DevExpress.XtraBars.BarButtonItem
        Me.itmFileSaveAs = New DevExpress.XtraBars.BarButtonItem
        Me.itmFileDelete = New DevExpress.XtraBars.BarButtonItem
        Me.RibbonPage3 = New DevExpress.XtraBars.Ribbon.RibbonPage
        Me.RibbonPageGroup4 = New DevExpress.XtraBars.Ribbon.RibbonPageGroup
        Me.itmBidNew = New DevExpress.XtraBars.BarButtonItem
        Me.itmBidOpen = New DevExpress.XtraBars.BarButtonItem
        Me.itmBidSaveAs = New DevExpress.XtraBars.BarButtonItem
        Me.itmBidDelete = New DevExpress.XtraBars.BarButtonItem
        Me.RibbonPage4 = New DevExpress.XtraBars.Ribbon.RibbonPage
        Me.RibbonPageGroup5 = New DevExpress.XtraBars.Ribbon.RibbonPageGroup
        Me.itmRepairMaterialOpen = New DevExpress.XtraBars.BarButtonItem
        Me.itmRepairMaterialAdd = New DevExpress.XtraBars.BarButtonItem
        Me.itmRepairMaterialRemove = New DevExpress.XtraBars.BarButtonItem
        Me.itmMaterialNew = New DevExpress.XtraBars.BarButtonItem
        Me.itmMaterialOpen = New DevExpress.XtraBars.BarButtonItem
        Me.UiNotes1 = New AlneLio.RealEstate.BelnoZo.uiNotes
        Me.UiFiles1 = New AlneLio.RealEstate.BelnoZo.uiFiles
        Me.UiRepairBid1 = New AlneLio.RealEstate.BelnoZo.uiRepairBid
        Me.itmNew = New DevExpress.XtraBars.BarButtonItem
        Me.itmSave = New DevExpress.XtraBars.BarButtonItem
        Me.itmDelete = New DevExpress.XtraBars.BarButtonItem
        Me.itmClose = New DevExpress.XtraBars.BarButtonItem
        Me.itmRefresh = New DevExpress.XtraBars.BarButtonItem
        Me.UiMateriaList1 = New AlneLio.RealEstate.BelnoZo.uiRepairMateriaList
        Me.ApplicationMenu1 = New DevExpress.XtraBars.Ribbon.ApplicationMenu(Me.components)
        Me.itmCustomize = New DevExpress.XtraBars.BarButtonItem
        Me.itmNotes = New DevExpress.XtraBars.BarButtonItem
        Me.PopupMenu1 = New DevExpress.XtraBars.PopupMenu(Me.components)
        Me.itmFiles = New DevExpress.XtraBars.BarButtonItem
        Me.PopupMenu2 = New DevExpress.XtraBars.PopupMenu(Me.components)
        Me.itmBids = New DevExpress.XtraBars.BarButtonItem
        Me.PopupMenu3 = New DevExpress.XtraBars.PopupMenu(Me.components)
        Me.itmMaterial = New DevExpress.XtraBars.BarButtonItem
        Me.PopupMenu4 = New DevExpress.XtraBars.PopupMenu(Me.components)
        CType(Me.ClientPanel, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.ClientPanel.SuspendLayout()
        CType(Me.popPrint, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ApplicationMenu1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PopupMenu1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PopupMenu2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PopupMenu3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PopupMenu4, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'RibbonStatusBar
        '
        Me.RibbonStatusBar.Location = New System.Drawing.Point(0, 601)
        Me.RibbonStatusBar.Size = New System.Drawing.Size(696, 25)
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
        Me.RibbonControl.Items.AddRange(New DevExpress.XtraBars.BarItem() {Me.itmNew, Me.itmSave, Me.itmRefresh, Me.itmDelete, Me.itmClose, Me.itmNoteNew, Me.itmNoteOpen, Me.itmNotePrintDrop, Me.itmNoteDelete, Me.itmFileNew, Me.itmFileSaveAs, Me.itmFileOpen, Me.itmFileDelete, Me.itmBidNew, Me.itmBidSaveAs, Me.itmBidOpen, Me.itmBidDelete, Me.itmRepairMaterialAdd, Me.itmRepairMaterialRemove, Me.itmNotePrint, Me.itmNotePrintPreview, Me.itmRepairMaterialOpen, Me.itmMaterialNew, Me.itmMaterialOpen, Me.itmNotes, Me.itmFiles, Me.itmBids, Me.itmMaterial, Me.itmCustomize})
        Me.RibbonControl.MaxItemId = 35
        Me.RibbonControl.Pages.AddRange(New DevExpress.XtraBars.Ribbon.RibbonPage() {Me.RibbonPage1, Me.RibbonPage2, Me.RibbonPage3, Me.RibbonPage4})
        Me.RibbonControl.SelectedPage = Me.RibbonPage4
        Me.RibbonControl.Size = New System.Drawing.Size(696, 143)
        Me.RibbonControl.Toolbar.ItemLinks.Add(Me.itmNew)
        Me.RibbonControl.Toolbar.ItemLinks.Add(Me.itmSave)
        Me.RibbonControl.Toolbar.ItemLinks.Add(Me.itmClose)
        '
        'ClientPanel
        '
        Me.ClientPanel.Controls.Add(Me.UiRepairDetail1)
        Me.ClientPanel.Controls.Add(Me.UiMateriaList1)
        Me.ClientPanel.Controls.Add(Me.UiRepairBid1)
        Me.ClientPanel.Controls.Add(Me.UiFiles1)
        Me.ClientPanel.Controls.Add(Me.UiNotes1)
        Me.ClientPanel.Location = New System.Drawing.Point(0, 143)
        Me.ClientPanel.Size = New System.Drawing.Size(696, 458)
        '
        'UiRepairDetail1
        '
        Me.UiRepairDetail1.Description = resources.GetString("UiRepairDetail1.Description")
        Me.UiRepairDetail1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.UiRepairDetail1.EndDate = New Date(CType(0, Long))
        Me.UiRepairDetail1.InspectionDate = New Date(CType(0, Long))
        Me.UiRepairDetail1.LaborAmount = New Decimal(New Integer() {0, 0, 0, 0})
        Me.UiRepairDetail1.Location = New System.Drawing.Point(0, 0)
        Me.UiRepairDetail1.MaterialAmount = New Decimal(New Integer() {0, 0, 0, 0})
        Me.UiRepairDetail1.Name = "UiRepairDetail1"
        Me.UiRepairDetail1.RepairName = ""
        Me.UiRepairDetail1.RepairType = Nothing
        Me.UiRepairDetail1.Size = New System.Drawing.Size(696, 458)
        Me.UiRepairDetail1.StartDate = New Date(CType(0, Long))
        Me.UiRepairDetail1.Status = Nothing
        Me.UiRepairDetail1.TabIndex = 0
        '
        'RibbonPage1
        '
        Me.RibbonPage1.Groups.AddRange(New DevExpress.XtraBars.Ribbon.RibbonPageGroup() {Me.RibbonPageGroup2})
        Me.RibbonPage1.KeyTip = ""
        Me.RibbonPage1.Name = "RibbonPage1"
        Me.RibbonPage1.Text = "Notes"
        '
        'RibbonPageGroup2
        '
        Me.RibbonPageGroup2.ItemLinks.Add(Me.itmNoteNew)
        Me.RibbonPageGroup2.ItemLinks.Add(Me.itmNoteOpen)
        Me.RibbonPageGroup2.ItemLinks.Add(Me.itmNotePrintDrop)
        Me.RibbonPageGroup2.ItemLinks.Add(Me.itmNoteDelete)
        Me.RibbonPageGroup2.KeyTip = ""
        Me.RibbonPageGroup2.Name = "RibbonPageGroup2"
        '
        'itmNoteNew
        '
        Me.itmNoteNew.Caption = "New"
        Me.itmNoteNew.Description = "Create a new note"
        Me.itmNoteNew.Id = 8
        Me.itmNoteNew.LargeGlyph = My.Resources.Resources.New32
        Me.itmNoteNew.Name = "itmNoteNew"
        '
        'itmNoteOpen
        '
        Me.itmNoteOpen.Caption = "Open"
        Me.itmNoteOpen.Description = "Open a new note"
        Me.itmNoteOpen.Id = 9
        Me.itmNoteOpen.LargeGlyph = My.Resources.Resources.Open32
        Me.itmNoteOpen.Name = "itmNoteOpen"
        '
        'itmNotePrintDrop
        '
        Me.itmNotePrintDrop.ActAsDropDown = True
        Me.itmNotePrintDrop.ButtonStyle = DevExpress.XtraBars.BarButtonStyle.DropDown
        Me.itmNotePrintDrop.Caption = "Print"
        Me.itmNotePrintDrop.DropDownControl = Me.popPrint
        Me.itmNotePrintDrop.Id = 10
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
        Me.itmNotePrint.Glyph = My.Resources.Resources.Print16
        Me.itmNotePrint.Id = 24
        Me.itmNotePrint.Name = "itmNotePrint"
        '
        'itmNotePrintPreview
        '
        Me.itmNotePrintPreview.Caption = "Print Preview"
        Me.itmNotePrintPreview.Glyph = My.Resources.Resources.Print16
        Me.itmNotePrintPreview.Id = 25
        Me.itmNotePrintPreview.Name = "itmNotePrintPreview"
        '
        'itmNoteDelete
        '
        Me.itmNoteDelete.Caption = "Delete"
        Me.itmNoteDelete.Description = "Delete selected note(s)"
        Me.itmNoteDelete.Id = 11
        Me.itmNoteDelete.LargeGlyph = My.Resources.Resources.Delete32
        Me.itmNoteDelete.Name = "itmNoteDelete"
        '
        'RibbonPage2
        '
        Me.RibbonPage2.Groups.AddRange(New DevExpress.XtraBars.Ribbon.RibbonPageGroup() {Me.RibbonPageGroup3})
        Me.RibbonPage2.KeyTip = ""
        Me.RibbonPage2.Name = "RibbonPage2"
        Me.RibbonPage2.Text = "Attached Files"
        '
        'RibbonPageGroup3
        '
        Me.RibbonPageGroup3.ItemLinks.Add(Me.itmFileNew)
        Me.RibbonPageGroup3.ItemLinks.Add(Me.itmFileOpen)
        Me.RibbonPageGroup3.ItemLinks.Add(Me.itmFileSaveAs)
        Me.RibbonPageGroup3.ItemLinks.Add(Me.itmFileDelete)
        Me.RibbonPageGroup3.KeyTip = ""
        Me.RibbonPageGroup3.Name = "RibbonPageGroup3"
        '
        'itmFileNew
        '
        Me.itmFileNew.Caption = "New"
        Me.itmFileNew.Description = "Add a new file"
        Me.itmFileNew.Id = 13
        Me.itmFileNew.LargeGlyph = My.Resources.Resources.New32
        Me.itmFileNew.Name = "itmFileNew"
        '
        'itmFileOpen
        '
        Me.itmFileOpen.Caption = "Open File"
        Me.itmFileOpen.Description = "Open selected file in default program"
        Me.itmFileOpen.Id = 15
        Me.itmFileOpen.LargeGlyph = My.Resources.Resources.OpenContent32
        Me.itmFileOpen.Name = "itmFileOpen"
        '
        'itmFileSaveAs
        '
        Me.itmFileSaveAs.Caption = "Save As"
        Me.itmFileSaveAs.Description = "Save selected file in original format"
        Me.itmFileSaveAs.Id = 14
        Me.itmFileSaveAs.LargeGlyph = My.Resources.Resources.SaveAs32
        Me.itmFileSaveAs.Name = "itmFileSaveAs"
        '
        'itmFileDelete
        '
        Me.itmFileDelete.Caption = "Delete"
        Me.itmFileDelete.Description = "Delete selected file"
        Me.itmFileDelete.Id = 16
        Me.itmFileDelete.LargeGlyph = My.Resources.Resources.Delete32
        Me.itmFileDelete.Name = "itmFileDelete"
        '
        'RibbonPage3
        '
        Me.RibbonPage3.Groups.AddRange(New DevExpress.XtraBars.Ribbon.RibbonPageGroup() {Me.RibbonPageGroup4})
        Me.RibbonPage3.KeyTip = ""
        Me.RibbonPage3.Name = "RibbonPage3"
        Me.RibbonPage3.Text = "Bids"
        '
        'RibbonPageGroup4
        '
        Me.RibbonPageGroup4.ItemLinks.Add(Me.itmBidNew)
        Me.RibbonPageGroup4.ItemLinks.Add(Me.itmBidOpen)
        Me.RibbonPageGroup4.ItemLinks.Add(Me.itmBidSaveAs)
        Me.RibbonPageGroup4.ItemLinks.Add(Me.itmBidDelete)
        Me.RibbonPageGroup4.KeyTip = ""
        Me.RibbonPageGroup4.Name = "RibbonPageGroup4"
        '
        'itmBidNew
        '
        Me.itmBidNew.Caption = "New"
        Me.itmBidNew.Description = "Create a new bid"
        Me.itmBidNew.Id = 17
        Me.itmBidNew.LargeGlyph = My.Resources.Resources.New32
        Me.itmBidNew.Name = "itmBidNew"
        '
        'itmBidOpen
        '
        Me.itmBidOpen.Caption = "Open Bid"
        Me.itmBidOpen.Description = "Open selected bid in default program"
        Me.itmBidOpen.Id = 19
        Me.itmBidOpen.LargeGlyph = My.Resources.Resources.OpenContent32
        Me.itmBidOpen.Name = "itmBidOpen"
        '
        'itmBidSaveAs
        '
        Me.itmBidSaveAs.Caption = "Save As"
        Me.itmBidSaveAs.Description = "Save bid in original format"
        Me.itmBidSaveAs.Id = 18
        Me.itmBidSaveAs.LargeGlyph = My.Resources.Resources.SaveAs32
        Me.itmBidSaveAs.Name = "itmBidSaveAs"
        '
        'itmBidDelete
        '
        Me.itmBidDelete.Caption = "Delete"
        Me.itmBidDelete.Description = "Delete selected bid"
        Me.itmBidDelete.Id = 20
        Me.itmBidDelete.LargeGlyph = My.Resources.Resources.Delete32
        Me.itmBidDelete.Name = "itmBidDelete"
        '
        'RibbonPage4
        '
        Me.RibbonPage4.Groups.AddRange(New DevExpress.XtraBars.Ribbon.RibbonPageGroup() {Me.RibbonPageGroup5})
        Me.RibbonPage4.KeyTip = ""
        Me.RibbonPage4.Name = "RibbonPage4"
        Me.RibbonPage4.Text = "Material"
        '
        'RibbonPageGroup5
        '
        Me.RibbonPageGroup5.ItemLinks.Add(Me.itmRepairMaterialOpen)
        Me.RibbonPageGroup5.ItemLinks.Add(Me.itmRepairMaterialAdd)
        Me.RibbonPageGroup5.ItemLinks.Add(Me.itmRepairMaterialRemove)
        Me.RibbonPageGroup5.KeyTip = ""
        Me.RibbonPageGroup5.Name = "RibbonPageGroup5"
        '
        'itmRepairMaterialOpen
        '
        Me.itmRepairMaterialOpen.Caption = "Open"
        Me.itmRepairMaterialOpen.Description = "Open material details"
        Me.itmRepairMaterialOpen.Id = 27
        Me.itmRepairMaterialOpen.LargeGlyph = My.Resources.Resources.OpenContent32
        Me.itmRepairMaterialOpen.Name = "itmRepairMaterialOpen"
        '
        'itmRepairMaterialAdd
        '
        Me.itmRepairMaterialAdd.Caption = "Add"
        Me.itmRepairMaterialAdd.Description = "Add a new repair material"
        Me.itmRepairMaterialAdd.Id = 21
        Me.itmRepairMaterialAdd.LargeGlyph = My.Resources.Resources.Add32
        Me.itmRepairMaterialAdd.Name = "itmRepairMaterialAdd"
        '
        'itmRepairMaterialRemove
        '
        Me.itmRepairMaterialRemove.Caption = "Remove"
        Me.itmRepairMaterialRemove.Description = "Remove selected repair material"
        Me.itmRepairMaterialRemove.Id = 22
        Me.itmRepairMaterialRemove.LargeGlyph = My.Resources.Resources.remove32
        Me.itmRepairMaterialRemove.Name = "itmRepairMaterialRemove"
        '
        'itmMaterialNew
        '
        Me.itmMaterialNew.Caption = "New"
        Me.itmMaterialNew.Description = "Create a new material"
        Me.itmMaterialNew.Id = 28
        Me.itmMaterialNew.LargeGlyph = My.Resources.Resources.New32
        Me.itmMaterialNew.Name = "itmMaterialNew"
        '
        'itmMaterialOpen
        '
        Me.itmMaterialOpen.Caption = "Open"
        Me.itmMaterialOpen.Description = "Open selected material"
        Me.itmMaterialOpen.Id = 29
        Me.itmMaterialOpen.LargeGlyph = My.Resources.Resources.Open32
        Me.itmMaterialOpen.Name = "itmMaterialOpen"
        '
        'UiNotes1
        '
        Me.UiNotes1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.UiNotes1.Location = New System.Drawing.Point(0, 0)
        Me.UiNotes1.Name = "UiNotes1"
        Me.UiNotes1.Size = New System.Drawing.Size(696, 458)
        Me.UiNotes1.TabIndex = 1
        '
        'UiFiles1
        '
        Me.UiFiles1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.UiFiles1.DocumentList = Nothing
        Me.UiFiles1.Location = New System.Drawing.Point(0, 0)
        Me.UiFiles1.Name = "UiFiles1"
        Me.UiFiles1.Size = New System.Drawing.Size(696, 458)
        Me.UiFiles1.TabIndex = 2
        '
        'UiRepairBid1
        '
        Me.UiRepairBid1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.UiRepairBid1.DocumentList = Nothing
        Me.UiRepairBid1.Location = New System.Drawing.Point(0, 0)
        Me.UiRepairBid1.Name = "UiRepairBid1"
        Me.UiRepairBid1.Size = New System.Drawing.Size(696, 458)
        Me.UiRepairBid1.TabIndex = 3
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
        'itmDelete
        '
        Me.itmDelete.Caption = "Delete"
        Me.itmDelete.Description = "Delete current item"
        Me.itmDelete.Id = 6
        Me.itmDelete.LargeGlyph = My.Resources.Resources.Delete32
        Me.itmDelete.Name = "itmDelete"
        '
        'itmClose
        '
        Me.itmClose.Caption = "Close"
        Me.itmClose.Description = "Close form"
        Me.itmClose.Glyph = My.Resources.Resources.Close16
        Me.itmClose.Id = 7
        Me.itmClose.LargeGlyph = My.Resources.Resources.Close32
        Me.itmClose.Name = "itmClose"
        '
        'itmRefresh
        '
        Me.itmRefresh.Caption = "Refresh"
        Me.itmRefresh.Description = "Refresh data for current item"
        Me.itmRefresh.Id = 12
        Me.itmRefresh.LargeGlyph = My.Resources.Resources.Refresh32
        Me.itmRefresh.Name = "itmRefresh"
        '
        'UiMateriaList1
        '
        Me.UiMateriaList1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.UiMateriaList1.Location = New System.Drawing.Point(0, 0)
        Me.UiMateriaList1.Name = "UiMateriaList1"
        Me.UiMateriaList1.Size = New System.Drawing.Size(696, 458)
        Me.UiMateriaList1.TabIndex = 4
        '
        'ApplicationMenu1
        '
        Me.ApplicationMenu1.BottomPaneControlContainer = Nothing
        Me.ApplicationMenu1.ItemLinks.Add(Me.itmNew)
        Me.ApplicationMenu1.ItemLinks.Add(Me.itmSave)
        Me.ApplicationMenu1.ItemLinks.Add(Me.itmRefresh)
        Me.ApplicationMenu1.ItemLinks.Add(Me.itmCustomize, True)
        Me.ApplicationMenu1.ItemLinks.Add(Me.itmNotes, True)
        Me.ApplicationMenu1.ItemLinks.Add(Me.itmFiles)
        Me.ApplicationMenu1.ItemLinks.Add(Me.itmMaterial)
        Me.ApplicationMenu1.ItemLinks.Add(Me.itmBids)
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
        Me.itmCustomize.Id = 34
        Me.itmCustomize.LargeGlyph = My.Resources.Resources.Customization32
        Me.itmCustomize.Name = "itmCustomize"
        '
        'itmNotes
        '
        Me.itmNotes.ActAsDropDown = True
        Me.itmNotes.ButtonStyle = DevExpress.XtraBars.BarButtonStyle.DropDown
        Me.itmNotes.Caption = "Notes"
        Me.itmNotes.Description = "Manage item notes"
        Me.itmNotes.DropDownControl = Me.PopupMenu1
        Me.itmNotes.Id = 30
        Me.itmNotes.LargeGlyph = My.Resources.Resources.Note32
        Me.itmNotes.Name = "itmNotes"
        '
        'PopupMenu1
        '
        Me.PopupMenu1.ItemLinks.Add(Me.itmNoteNew)
        Me.PopupMenu1.ItemLinks.Add(Me.itmNoteOpen)
        Me.PopupMenu1.ItemLinks.Add(Me.itmNoteDelete)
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
        Me.itmFiles.Id = 31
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
        'itmBids
        '
        Me.itmBids.ActAsDropDown = True
        Me.itmBids.ButtonStyle = DevExpress.XtraBars.BarButtonStyle.DropDown
        Me.itmBids.Caption = "Bids"
        Me.itmBids.Description = "Manage item bids"
        Me.itmBids.DropDownControl = Me.PopupMenu3
        Me.itmBids.Id = 32
        Me.itmBids.LargeGlyph = My.Resources.Resources.Workbid32
        Me.itmBids.Name = "itmBids"
        '
        'PopupMenu3
        '
        Me.PopupMenu3.ItemLinks.Add(Me.itmBidNew)
        Me.PopupMenu3.ItemLinks.Add(Me.itmBidSaveAs)
        Me.PopupMenu3.ItemLinks.Add(Me.itmBidOpen)
        Me.PopupMenu3.ItemLinks.Add(Me.itmBidDelete)
        Me.PopupMenu3.Name = "PopupMenu3"
        Me.PopupMenu3.Ribbon = Me.RibbonControl
        '
        'itmMaterial
        '
        Me.itmMaterial.ActAsDropDown = True
        Me.itmMaterial.ButtonStyle = DevExpress.XtraBars.BarButtonStyle.DropDown
        Me.itmMaterial.Caption = "Material"
        Me.itmMaterial.Description = "Manage item material"
        Me.itmMaterial.DropDownControl = Me.PopupMenu4
        Me.itmMaterial.Id = 33
        Me.itmMaterial.LargeGlyph = My.Resources.Resources.Repair32
        Me.itmMaterial.Name = "itmMaterial"
        '
        'PopupMenu4
        '
        Me.PopupMenu4.ItemLinks.Add(Me.itmMaterialNew)
        Me.PopupMenu4.ItemLinks.Add(Me.itmMaterialOpen)
        Me.PopupMenu4.ItemLinks.Add(Me.itmRepairMaterialOpen, True)
        Me.PopupMenu4.ItemLinks.Add(Me.itmRepairMaterialAdd)
        Me.PopupMenu4.ItemLinks.Add(Me.itmRepairMaterialRemove)
        Me.PopupMenu4.Name = "PopupMenu4"
        Me.PopupMenu4.Ribbon = Me.RibbonControl
        '
        'frmRepair
        '
        Me.ClientSize = New System.Drawing.Size(696, 626)
        Me.Name = "frmRepair"
        Me.Text = "Repair"
        CType(Me.ClientPanel, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ClientPanel.ResumeLayout(False)
        CType(Me.popPrint, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ApplicationMenu1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PopupMenu1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PopupMenu2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PopupMenu3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PopupMenu4, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents UiRepairBid1 As uiRepairBid
    Friend WithEvents UiFiles1 As uiFiles
    Friend WithEvents UiNotes1 As uiNotes
    Friend WithEvents UiRepairDetail1 As uiRepairDetail
    Friend WithEvents RibbonPage1 As DevExpress.XtraBars.Ribbon.RibbonPage
    Friend WithEvents RibbonPage2 As DevExpress.XtraBars.Ribbon.RibbonPage
    Friend WithEvents RibbonPage3 As DevExpress.XtraBars.Ribbon.RibbonPage
    Friend WithEvents RibbonPage4 As DevExpress.XtraBars.Ribbon.RibbonPage
    Friend WithEvents itmNew As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents itmSave As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents itmDelete As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents itmClose As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents RibbonPageGroup2 As DevExpress.XtraBars.Ribbon.RibbonPageGroup
    Friend WithEvents popPrint As DevExpress.XtraBars.PopupMenu
    Friend WithEvents itmNoteNew As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents itmNoteOpen As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents itmNotePrintDrop As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents itmNoteDelete As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents itmRefresh As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents itmFileNew As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents itmFileSaveAs As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents itmFileOpen As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents RibbonPageGroup3 As DevExpress.XtraBars.Ribbon.RibbonPageGroup
    Friend WithEvents itmFileDelete As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents itmBidNew As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents itmBidSaveAs As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents itmBidOpen As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents itmBidDelete As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents RibbonPageGroup4 As DevExpress.XtraBars.Ribbon.RibbonPageGroup
    Friend WithEvents itmRepairMaterialAdd As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents itmRepairMaterialRemove As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents RibbonPageGroup5 As DevExpress.XtraBars.Ribbon.RibbonPageGroup
    Friend WithEvents itmNotePrint As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents itmNotePrintPreview As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents UiMateriaList1 As uiRepairMateriaList
    Friend WithEvents itmRepairMaterialOpen As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents itmMaterialNew As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents itmMaterialOpen As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents ApplicationMenu1 As DevExpress.XtraBars.Ribbon.ApplicationMenu
    Friend WithEvents itmNotes As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents PopupMenu1 As DevExpress.XtraBars.PopupMenu
    Friend WithEvents itmFiles As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents PopupMenu2 As DevExpress.XtraBars.PopupMenu
    Friend WithEvents itmBids As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents PopupMenu3 As DevExpress.XtraBars.PopupMenu
    Friend WithEvents itmMaterial As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents PopupMenu4 As DevExpress.XtraBars.PopupMenu
    Friend WithEvents itmCustomize As DevExpress.XtraBars.BarButtonItem
End Class
