<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmRehabProperty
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmRehabProperty))
        Me.itmPropertyNew = New DevExpress.XtraBars.BarButtonItem
        Me.itmPropertySave = New DevExpress.XtraBars.BarButtonItem
        Me.itmPropertyRefresh = New DevExpress.XtraBars.BarButtonItem
        Me.itmPropertyDelete = New DevExpress.XtraBars.BarButtonItem
        Me.itmPropertyClose = New DevExpress.XtraBars.BarButtonItem
        Me.rbpLiens = New DevExpress.XtraBars.Ribbon.RibbonPage
        Me.rpgLiens = New DevExpress.XtraBars.Ribbon.RibbonPageGroup
        Me.itmLienNew = New DevExpress.XtraBars.BarButtonItem
        Me.itmLienOpen = New DevExpress.XtraBars.BarButtonItem
        Me.itmLienDelete = New DevExpress.XtraBars.BarButtonItem
        Me.rbpPictures = New DevExpress.XtraBars.Ribbon.RibbonPage
        Me.rpgPicture = New DevExpress.XtraBars.Ribbon.RibbonPageGroup
        Me.itmImageLoad = New DevExpress.XtraBars.BarButtonItem
        Me.itmImagePrev = New DevExpress.XtraBars.BarButtonItem
        Me.itmImageNext = New DevExpress.XtraBars.BarButtonItem
        Me.itmImageDelete = New DevExpress.XtraBars.BarButtonItem
        Me.itmNoteNew = New DevExpress.XtraBars.BarButtonItem
        Me.itmNoteOpen = New DevExpress.XtraBars.BarButtonItem
        Me.itmNoteDelete = New DevExpress.XtraBars.BarButtonItem
        Me.itmFileNew = New DevExpress.XtraBars.BarButtonItem
        Me.itmFileOpenContent = New DevExpress.XtraBars.BarButtonItem
        Me.itmFileDelete = New DevExpress.XtraBars.BarButtonItem
        Me.UiPropertyInformation1 = New AlneLio.RealEstate.BelnoZo.uiPropertyDetail
        Me.UiLienList1 = New AlneLio.RealEstate.BelnoZo.uiLienList
        Me.UiFiles1 = New AlneLio.RealEstate.BelnoZo.uiFiles
        Me.UiNotes1 = New AlneLio.RealEstate.BelnoZo.uiNotes
        Me.rbpAttachFiles = New DevExpress.XtraBars.Ribbon.RibbonPage
        Me.rpgFile = New DevExpress.XtraBars.Ribbon.RibbonPageGroup
        Me.itmFileSaveAs = New DevExpress.XtraBars.BarButtonItem
        Me.rbpNotes = New DevExpress.XtraBars.Ribbon.RibbonPage
        Me.rpgNote = New DevExpress.XtraBars.Ribbon.RibbonPageGroup
        Me.popPrint = New DevExpress.XtraBars.PopupMenu(Me.components)
        Me.itmNotePrint = New DevExpress.XtraBars.BarButtonItem
        Me.itmNotePrintPreview = New DevExpress.XtraBars.BarButtonItem
        Me.RibbonPageGroup5 = New DevExpress.XtraBars.Ribbon.RibbonPageGroup
        Me.rbpOwner = New DevExpress.XtraBars.Ribbon.RibbonPageGroup
        Me.itmLegal = New DevExpress.XtraBars.BarButtonItem
        Me.itmDirections = New DevExpress.XtraBars.BarButtonItem
        Me.ApplicationMenu1 = New DevExpress.XtraBars.Ribbon.ApplicationMenu(Me.components)
        Me.itmCustomize = New DevExpress.XtraBars.BarButtonItem
        Me.itmLiens = New DevExpress.XtraBars.BarButtonItem
        Me.PopupMenu1 = New DevExpress.XtraBars.PopupMenu(Me.components)
        Me.itmNotes = New DevExpress.XtraBars.BarButtonItem
        Me.PopupMenu2 = New DevExpress.XtraBars.PopupMenu(Me.components)
        Me.itmFiles = New DevExpress.XtraBars.BarButtonItem
        Me.PopupMenu3 = New DevExpress.XtraBars.PopupMenu(Me.components)
        Me.itmCamera = New DevExpress.XtraBars.BarButtonItem
        Me.PopupMenu4 = New DevExpress.XtraBars.PopupMenu(Me.components)
        Me.itmRepairs = New DevExpress.XtraBars.BarButtonItem
        Me.PopupMenu6 = New DevExpress.XtraBars.PopupMenu(Me.components)
        Me.itmRepairNew = New DevExpress.XtraBars.BarButtonItem
        Me.itmRepairOpen = New DevExpress.XtraBars.BarButtonItem
        Me.itmRepairDelete = New DevExpress.XtraBars.BarButtonItem
        Me.itmReminders = New DevExpress.XtraBars.BarButtonItem
        Me.PopupMenu7 = New DevExpress.XtraBars.PopupMenu(Me.components)
        Me.itmReminderNew = New DevExpress.XtraBars.BarButtonItem
        Me.itmReminderOpen = New DevExpress.XtraBars.BarButtonItem
        Me.itmReminderDelete = New DevExpress.XtraBars.BarButtonItem
        Me.itmReminderDay = New DevExpress.XtraBars.BarButtonItem
        Me.itmReminderWeek = New DevExpress.XtraBars.BarButtonItem
        Me.itmReminderWorkWeek = New DevExpress.XtraBars.BarButtonItem
        Me.itmReminderMonth = New DevExpress.XtraBars.BarButtonItem
        Me.itmReminderTimeline = New DevExpress.XtraBars.BarButtonItem
        Me.itmReminderPrint = New DevExpress.XtraBars.BarButtonItem
        Me.itmReminderPrintPreview = New DevExpress.XtraBars.BarButtonItem
        Me.PopupMenu5 = New DevExpress.XtraBars.PopupMenu(Me.components)
        Me.UiPropertyPicture1 = New AlneLio.RealEstate.BelnoZo.UIPropertyPicture
        Me.UiRepairTimeline1 = New AlneLio.RealEstate.BelnoZo.uiRepairTimeline
        Me.RibbonPage1 = New DevExpress.XtraBars.Ribbon.RibbonPage
        Me.RibbonPageGroup2 = New DevExpress.XtraBars.Ribbon.RibbonPageGroup
        Me.RibbonPage2 = New DevExpress.XtraBars.Ribbon.RibbonPage
        Me.RibbonPageGroup3 = New DevExpress.XtraBars.Ribbon.RibbonPageGroup
        Me.RibbonPageGroup4 = New DevExpress.XtraBars.Ribbon.RibbonPageGroup
        Me.UiSchedule1 = New AlneLio.RealEstate.BelnoZo.uiSchedule
        CType(Me.ClientPanel, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.ClientPanel.SuspendLayout()
        CType(Me.popPrint, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ApplicationMenu1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PopupMenu1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PopupMenu2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PopupMenu3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PopupMenu4, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PopupMenu6, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PopupMenu7, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PopupMenu5, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'RibbonStatusBar
        '
        Me.RibbonStatusBar.Location = New System.Drawing.Point(0, 771)
        Me.RibbonStatusBar.Size = New System.Drawing.Size(925, 25)
        '
        'RibbonPageGroup1
        '
        Me.RibbonPageGroup1.ItemLinks.Add(Me.itmPropertyNew)
        Me.RibbonPageGroup1.ItemLinks.Add(Me.itmPropertySave)
        Me.RibbonPageGroup1.ItemLinks.Add(Me.itmPropertyRefresh)
        Me.RibbonPageGroup1.ItemLinks.Add(Me.itmPropertyDelete)
        Me.RibbonPageGroup1.ItemLinks.Add(Me.itmPropertyClose)
        Me.RibbonPageGroup1.ShowCaptionButton = False
        '
        'RibbonControl
        '
        Me.RibbonControl.ApplicationButtonDropDownControl = Me.ApplicationMenu1
        Me.RibbonControl.Items.AddRange(New DevExpress.XtraBars.BarItem() {Me.itmPropertyNew, Me.itmPropertySave, Me.itmPropertyRefresh, Me.itmPropertyDelete, Me.itmPropertyClose, Me.itmLienNew, Me.itmLienOpen, Me.itmLienDelete, Me.itmNoteNew, Me.itmNoteOpen, Me.itmNoteDelete, Me.itmFileNew, Me.itmFileDelete, Me.itmImageLoad, Me.itmImagePrev, Me.itmImageNext, Me.itmImageDelete, Me.itmFileOpenContent, Me.itmNotePrint, Me.itmNotePrintPreview, Me.itmFileSaveAs, Me.itmLegal, Me.itmDirections, Me.itmLiens, Me.itmNotes, Me.itmFiles, Me.itmCamera, Me.itmRepairs, Me.itmRepairNew, Me.itmRepairOpen, Me.itmRepairDelete, Me.itmCustomize, Me.itmReminderNew, Me.itmReminderOpen, Me.itmReminderDelete, Me.itmReminderDay, Me.itmReminderWeek, Me.itmReminderWorkWeek, Me.itmReminderMonth, Me.itmReminderTimeline, Me.itmReminderPrint, Me.itmReminderPrintPreview, Me.itmReminders})
        Me.RibbonControl.MaxItemId = 89
        Me.RibbonControl.Pages.AddRange(New DevExpress.XtraBars.Ribbon.RibbonPage() {Me.rbpPictures, Me.rbpLiens, Me.rbpAttachFiles, Me.rbpNotes, Me.RibbonPage1, Me.RibbonPage2})
        Me.RibbonControl.SelectedPage = Me.RibbonPage2
        Me.RibbonControl.Size = New System.Drawing.Size(925, 143)
        '
        'RibbonControl.Toolbar
        '
        Me.RibbonControl.Toolbar.ItemLinks.Add(Me.itmPropertyNew)
        Me.RibbonControl.Toolbar.ItemLinks.Add(Me.itmPropertySave)
        Me.RibbonControl.Toolbar.ItemLinks.Add(Me.itmPropertyClose)
        '
        'ClientPanel
        '
        Me.ClientPanel.Controls.Add(Me.UiSchedule1)
        Me.ClientPanel.Controls.Add(Me.UiRepairTimeline1)
        Me.ClientPanel.Controls.Add(Me.UiPropertyPicture1)
        Me.ClientPanel.Controls.Add(Me.UiNotes1)
        Me.ClientPanel.Controls.Add(Me.UiFiles1)
        Me.ClientPanel.Controls.Add(Me.UiLienList1)
        Me.ClientPanel.Controls.Add(Me.UiPropertyInformation1)
        Me.ClientPanel.Location = New System.Drawing.Point(0, 143)
        Me.ClientPanel.Size = New System.Drawing.Size(925, 628)
        '
        'itmPropertyNew
        '
        Me.itmPropertyNew.Caption = "&New"
        Me.itmPropertyNew.Description = "Create a new item"
        Me.itmPropertyNew.Glyph = My.Resources.Resources.New16
        Me.itmPropertyNew.Id = 4
        Me.itmPropertyNew.LargeGlyph = My.Resources.Resources.New32
        Me.itmPropertyNew.Name = "itmPropertyNew"
        '
        'itmPropertySave
        '
        Me.itmPropertySave.Caption = "&Save"
        Me.itmPropertySave.Description = "Save changes to current item"
        Me.itmPropertySave.Glyph = My.Resources.Resources.Save16
        Me.itmPropertySave.Id = 5
        Me.itmPropertySave.LargeGlyph = My.Resources.Resources.Save32
        Me.itmPropertySave.Name = "itmPropertySave"
        '
        'itmPropertyRefresh
        '
        Me.itmPropertyRefresh.Caption = "&Refresh"
        Me.itmPropertyRefresh.Description = "Refresh data for current item"
        Me.itmPropertyRefresh.Id = 6
        Me.itmPropertyRefresh.LargeGlyph = My.Resources.Resources.Refresh32
        Me.itmPropertyRefresh.Name = "itmPropertyRefresh"
        '
        'itmPropertyDelete
        '
        Me.itmPropertyDelete.Caption = "&Delete"
        Me.itmPropertyDelete.Description = "Delete current item"
        Me.itmPropertyDelete.Id = 7
        Me.itmPropertyDelete.LargeGlyph = My.Resources.Resources.Delete32
        Me.itmPropertyDelete.Name = "itmPropertyDelete"
        '
        'itmPropertyClose
        '
        Me.itmPropertyClose.Caption = "Close"
        Me.itmPropertyClose.Description = "Close form"
        Me.itmPropertyClose.Glyph = My.Resources.Resources.Close16
        Me.itmPropertyClose.Id = 8
        Me.itmPropertyClose.LargeGlyph = My.Resources.Resources.Close32
        Me.itmPropertyClose.Name = "itmPropertyClose"
        '
        'rbpLiens
        '
        Me.rbpLiens.Groups.AddRange(New DevExpress.XtraBars.Ribbon.RibbonPageGroup() {Me.rpgLiens})
        Me.rbpLiens.KeyTip = ""
        Me.rbpLiens.Name = "rbpLiens"
        Me.rbpLiens.Text = "Liens"
        '
        'rpgLiens
        '
        Me.rpgLiens.ItemLinks.Add(Me.itmLienNew)
        Me.rpgLiens.ItemLinks.Add(Me.itmLienOpen)
        Me.rpgLiens.ItemLinks.Add(Me.itmLienDelete)
        Me.rpgLiens.KeyTip = ""
        Me.rpgLiens.Name = "rpgLiens"
        Me.rpgLiens.Text = "Liens"
        '
        'itmLienNew
        '
        Me.itmLienNew.Caption = "New"
        Me.itmLienNew.Description = "Create a new lien"
        Me.itmLienNew.Id = 9
        Me.itmLienNew.LargeGlyph = My.Resources.Resources.New32
        Me.itmLienNew.Name = "itmLienNew"
        '
        'itmLienOpen
        '
        Me.itmLienOpen.Caption = "Open"
        Me.itmLienOpen.Description = "Open selected lien"
        Me.itmLienOpen.Id = 10
        Me.itmLienOpen.LargeGlyph = My.Resources.Resources.Open32
        Me.itmLienOpen.Name = "itmLienOpen"
        '
        'itmLienDelete
        '
        Me.itmLienDelete.Caption = "Delete"
        Me.itmLienDelete.Description = "Delete selected lien"
        Me.itmLienDelete.Id = 11
        Me.itmLienDelete.LargeGlyph = My.Resources.Resources.Delete32
        Me.itmLienDelete.Name = "itmLienDelete"
        '
        'rbpPictures
        '
        Me.rbpPictures.Groups.AddRange(New DevExpress.XtraBars.Ribbon.RibbonPageGroup() {Me.rpgPicture})
        Me.rbpPictures.KeyTip = ""
        Me.rbpPictures.Name = "rbpPictures"
        Me.rbpPictures.Text = "Pictures"
        '
        'rpgPicture
        '
        Me.rpgPicture.ItemLinks.Add(Me.itmImageLoad)
        Me.rpgPicture.ItemLinks.Add(Me.itmImagePrev)
        Me.rpgPicture.ItemLinks.Add(Me.itmImageNext)
        Me.rpgPicture.ItemLinks.Add(Me.itmImageDelete)
        Me.rpgPicture.KeyTip = ""
        Me.rpgPicture.Name = "rpgPicture"
        Me.rpgPicture.Text = "Pictures"
        '
        'itmImageLoad
        '
        Me.itmImageLoad.Caption = "Load Image"
        Me.itmImageLoad.Description = "Load a new image"
        Me.itmImageLoad.Id = 18
        Me.itmImageLoad.LargeGlyph = My.Resources.Resources.Open32
        Me.itmImageLoad.Name = "itmImageLoad"
        '
        'itmImagePrev
        '
        Me.itmImagePrev.Caption = "Previous"
        Me.itmImagePrev.Description = "View previous image"
        Me.itmImagePrev.Id = 19
        Me.itmImagePrev.LargeGlyph = My.Resources.Resources.Prev32
        Me.itmImagePrev.Name = "itmImagePrev"
        '
        'itmImageNext
        '
        Me.itmImageNext.Caption = "Next"
        Me.itmImageNext.Description = "View next image"
        Me.itmImageNext.Id = 20
        Me.itmImageNext.LargeGlyph = My.Resources.Resources.Next32
        Me.itmImageNext.Name = "itmImageNext"
        '
        'itmImageDelete
        '
        Me.itmImageDelete.Caption = "Delete"
        Me.itmImageDelete.Description = "Delete current image"
        Me.itmImageDelete.Id = 21
        Me.itmImageDelete.LargeGlyph = My.Resources.Resources.Delete32
        Me.itmImageDelete.Name = "itmImageDelete"
        '
        'itmNoteNew
        '
        Me.itmNoteNew.Caption = "New"
        Me.itmNoteNew.Description = "Create a new note"
        Me.itmNoteNew.Id = 12
        Me.itmNoteNew.LargeGlyph = My.Resources.Resources.New32
        Me.itmNoteNew.Name = "itmNoteNew"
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
        Me.itmFileOpenContent.Caption = "File Open"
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
        'UiPropertyInformation1
        '
        Me.UiPropertyInformation1.Address = ""
        Me.UiPropertyInformation1.Area = ""
        Me.UiPropertyInformation1.AssessorNumber = ""
        Me.UiPropertyInformation1.Baths = "0.00"
        Me.UiPropertyInformation1.Beds = "0.00"
        Me.UiPropertyInformation1.City = ""
        Me.UiPropertyInformation1.Cooling = ""
        Me.UiPropertyInformation1.County = ""
        Me.UiPropertyInformation1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.UiPropertyInformation1.Equity = New Decimal(New Integer() {0, 0, 0, 0})
        Me.UiPropertyInformation1.Exterior = ""
        Me.UiPropertyInformation1.FMV = New Decimal(New Integer() {0, 0, 0, 0})
        Me.UiPropertyInformation1.Foundation = ""
        Me.UiPropertyInformation1.Garage = ""
        Me.UiPropertyInformation1.GarageDoorQuantity = 0
        Me.UiPropertyInformation1.Heating = ""
        Me.UiPropertyInformation1.Insurance = ""
        Me.UiPropertyInformation1.InteriorDoors = 0
        Me.UiPropertyInformation1.Location = New System.Drawing.Point(0, 0)
        Me.UiPropertyInformation1.LockBoxCode = ""
        Me.UiPropertyInformation1.LotSize = ""
        Me.UiPropertyInformation1.ModuleType = ""
        Me.UiPropertyInformation1.Name = "UiPropertyInformation1"
        Me.UiPropertyInformation1.PropertyStatus = ""
        Me.UiPropertyInformation1.PropertyStyle = ""
        Me.UiPropertyInformation1.PropertyType = ""
        Me.UiPropertyInformation1.Size = New System.Drawing.Size(925, 628)
        Me.UiPropertyInformation1.SquareFeet = "0.00"
        Me.UiPropertyInformation1.State = ""
        Me.UiPropertyInformation1.TabIndex = 1
        Me.UiPropertyInformation1.TaxAssessment = ""
        Me.UiPropertyInformation1.Taxes = ""
        Me.UiPropertyInformation1.TotalRooms = "0.00"
        Me.UiPropertyInformation1.WindowQuantity = 0
        Me.UiPropertyInformation1.Year = ""
        Me.UiPropertyInformation1.Zip = ""
        '
        'UiLienList1
        '
        Me.UiLienList1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.UiLienList1.Entities = Nothing
        Me.UiLienList1.Location = New System.Drawing.Point(0, 0)
        Me.UiLienList1.Name = "UiLienList1"
        Me.UiLienList1.Size = New System.Drawing.Size(925, 628)
        Me.UiLienList1.TabIndex = 2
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
        Me.rbpAttachFiles.Groups.AddRange(New DevExpress.XtraBars.Ribbon.RibbonPageGroup() {Me.rpgFile})
        Me.rbpAttachFiles.KeyTip = ""
        Me.rbpAttachFiles.Name = "rbpAttachFiles"
        Me.rbpAttachFiles.Text = "Attached Files"
        '
        'rpgFile
        '
        Me.rpgFile.ItemLinks.Add(Me.itmFileNew)
        Me.rpgFile.ItemLinks.Add(Me.itmFileOpenContent)
        Me.rpgFile.ItemLinks.Add(Me.itmFileSaveAs)
        Me.rpgFile.ItemLinks.Add(Me.itmFileDelete)
        Me.rpgFile.KeyTip = ""
        Me.rpgFile.Name = "rpgFile"
        Me.rpgFile.Text = "Files"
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
        Me.rbpNotes.Groups.AddRange(New DevExpress.XtraBars.Ribbon.RibbonPageGroup() {Me.rpgNote})
        Me.rbpNotes.KeyTip = ""
        Me.rbpNotes.Name = "rbpNotes"
        Me.rbpNotes.Text = "Notes"
        '
        'rpgNote
        '
        Me.rpgNote.ItemLinks.Add(Me.itmNoteNew)
        Me.rpgNote.ItemLinks.Add(Me.itmNoteOpen)
        Me.rpgNote.ItemLinks.Add(Me.itmNoteDelete)
        Me.rpgNote.KeyTip = ""
        Me.rpgNote.Name = "rpgNote"
        Me.rpgNote.Text = "Notes"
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
        Me.RibbonPageGroup5.ItemLinks.Add(Me.itmImageLoad)
        Me.RibbonPageGroup5.ItemLinks.Add(Me.itmImagePrev)
        Me.RibbonPageGroup5.ItemLinks.Add(Me.itmImageNext)
        Me.RibbonPageGroup5.ItemLinks.Add(Me.itmImageDelete)
        Me.RibbonPageGroup5.KeyTip = ""
        Me.RibbonPageGroup5.Name = "RibbonPageGroup5"
        Me.RibbonPageGroup5.Text = "Picture"
        '
        'rbpOwner
        '
        Me.rbpOwner.KeyTip = ""
        Me.rbpOwner.Name = "rbpOwner"
        Me.rbpOwner.Text = "Sellers"
        '
        'itmLegal
        '
        Me.itmLegal.Caption = "Legal"
        Me.itmLegal.Description = "View legal description"
        Me.itmLegal.Id = 59
        Me.itmLegal.LargeGlyph = My.Resources.Resources.Description32
        Me.itmLegal.Name = "itmLegal"
        '
        'itmDirections
        '
        Me.itmDirections.Caption = "Directions"
        Me.itmDirections.Description = "View property directions"
        Me.itmDirections.Id = 60
        Me.itmDirections.LargeGlyph = My.Resources.Resources.Directions32
        Me.itmDirections.Name = "itmDirections"
        '
        'ApplicationMenu1
        '
        Me.ApplicationMenu1.BottomPaneControlContainer = Nothing
        Me.ApplicationMenu1.ItemLinks.Add(Me.itmPropertyNew)
        Me.ApplicationMenu1.ItemLinks.Add(Me.itmPropertySave)
        Me.ApplicationMenu1.ItemLinks.Add(Me.itmPropertyRefresh)
        Me.ApplicationMenu1.ItemLinks.Add(Me.itmCustomize, True)
        Me.ApplicationMenu1.ItemLinks.Add(Me.itmLegal)
        Me.ApplicationMenu1.ItemLinks.Add(Me.itmDirections)
        Me.ApplicationMenu1.ItemLinks.Add(Me.itmLiens, True)
        Me.ApplicationMenu1.ItemLinks.Add(Me.itmNotes)
        Me.ApplicationMenu1.ItemLinks.Add(Me.itmFiles)
        Me.ApplicationMenu1.ItemLinks.Add(Me.itmCamera)
        Me.ApplicationMenu1.ItemLinks.Add(Me.itmRepairs)
        Me.ApplicationMenu1.ItemLinks.Add(Me.itmReminders)
        Me.ApplicationMenu1.ItemLinks.Add(Me.itmPropertyDelete, True)
        Me.ApplicationMenu1.ItemLinks.Add(Me.itmPropertyClose)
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
        Me.itmCustomize.Id = 76
        Me.itmCustomize.LargeGlyph = My.Resources.Resources.Customization32
        Me.itmCustomize.Name = "itmCustomize"
        '
        'itmLiens
        '
        Me.itmLiens.ActAsDropDown = True
        Me.itmLiens.ButtonStyle = DevExpress.XtraBars.BarButtonStyle.DropDown
        Me.itmLiens.Caption = "Liens"
        Me.itmLiens.Description = "Manage item liens"
        Me.itmLiens.DropDownControl = Me.PopupMenu1
        Me.itmLiens.Id = 61
        Me.itmLiens.LargeGlyph = My.Resources.Resources.LoanDocs32
        Me.itmLiens.Name = "itmLiens"
        '
        'PopupMenu1
        '
        Me.PopupMenu1.ItemLinks.Add(Me.itmLienNew)
        Me.PopupMenu1.ItemLinks.Add(Me.itmLienOpen)
        Me.PopupMenu1.ItemLinks.Add(Me.itmLienDelete)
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
        Me.itmNotes.Id = 62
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
        Me.itmFiles.Id = 63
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
        'itmCamera
        '
        Me.itmCamera.ActAsDropDown = True
        Me.itmCamera.ButtonStyle = DevExpress.XtraBars.BarButtonStyle.DropDown
        Me.itmCamera.Caption = "Pictures"
        Me.itmCamera.Description = "Manage item pictures"
        Me.itmCamera.DropDownControl = Me.PopupMenu4
        Me.itmCamera.Id = 64
        Me.itmCamera.LargeGlyph = My.Resources.Resources.Camera32
        Me.itmCamera.Name = "itmCamera"
        '
        'PopupMenu4
        '
        Me.PopupMenu4.ItemLinks.Add(Me.itmImageLoad)
        Me.PopupMenu4.ItemLinks.Add(Me.itmImagePrev)
        Me.PopupMenu4.ItemLinks.Add(Me.itmImageNext)
        Me.PopupMenu4.ItemLinks.Add(Me.itmImageDelete)
        Me.PopupMenu4.Name = "PopupMenu4"
        Me.PopupMenu4.Ribbon = Me.RibbonControl
        '
        'itmRepairs
        '
        Me.itmRepairs.ActAsDropDown = True
        Me.itmRepairs.ButtonStyle = DevExpress.XtraBars.BarButtonStyle.DropDown
        Me.itmRepairs.Caption = "Repairs"
        Me.itmRepairs.Description = "Manage item repairs"
        Me.itmRepairs.DropDownControl = Me.PopupMenu6
        Me.itmRepairs.Id = 66
        Me.itmRepairs.LargeGlyph = My.Resources.Resources.Repair32
        Me.itmRepairs.Name = "itmRepairs"
        '
        'PopupMenu6
        '
        Me.PopupMenu6.ItemLinks.Add(Me.itmRepairNew)
        Me.PopupMenu6.ItemLinks.Add(Me.itmRepairOpen)
        Me.PopupMenu6.ItemLinks.Add(Me.itmRepairDelete)
        Me.PopupMenu6.Name = "PopupMenu6"
        Me.PopupMenu6.Ribbon = Me.RibbonControl
        '
        'itmRepairNew
        '
        Me.itmRepairNew.Caption = "New"
        Me.itmRepairNew.Description = "Create a new repair"
        Me.itmRepairNew.Id = 73
        Me.itmRepairNew.LargeGlyph = My.Resources.Resources.New32
        Me.itmRepairNew.Name = "itmRepairNew"
        '
        'itmRepairOpen
        '
        Me.itmRepairOpen.Caption = "Open"
        Me.itmRepairOpen.Description = "Open selected repair"
        Me.itmRepairOpen.Id = 74
        Me.itmRepairOpen.LargeGlyph = My.Resources.Resources.Open32
        Me.itmRepairOpen.Name = "itmRepairOpen"
        '
        'itmRepairDelete
        '
        Me.itmRepairDelete.Caption = "Delete"
        Me.itmRepairDelete.Description = "Delete selected repair"
        Me.itmRepairDelete.Id = 75
        Me.itmRepairDelete.LargeGlyph = My.Resources.Resources.Delete32
        Me.itmRepairDelete.Name = "itmRepairDelete"
        '
        'itmReminders
        '
        Me.itmReminders.ActAsDropDown = True
        Me.itmReminders.ButtonStyle = DevExpress.XtraBars.BarButtonStyle.DropDown
        Me.itmReminders.Caption = "Reminders"
        Me.itmReminders.Description = "Manage item reminders"
        Me.itmReminders.DropDownControl = Me.PopupMenu7
        Me.itmReminders.Id = 87
        Me.itmReminders.LargeGlyph = My.Resources.Resources.Reminders32
        Me.itmReminders.Name = "itmReminders"
        '
        'PopupMenu7
        '
        Me.PopupMenu7.ItemLinks.Add(Me.itmReminderNew)
        Me.PopupMenu7.ItemLinks.Add(Me.itmReminderOpen)
        Me.PopupMenu7.ItemLinks.Add(Me.itmReminderDelete)
        Me.PopupMenu7.ItemLinks.Add(Me.itmReminderDay)
        Me.PopupMenu7.ItemLinks.Add(Me.itmReminderWeek)
        Me.PopupMenu7.ItemLinks.Add(Me.itmReminderWorkWeek)
        Me.PopupMenu7.ItemLinks.Add(Me.itmReminderMonth)
        Me.PopupMenu7.ItemLinks.Add(Me.itmReminderTimeline)
        Me.PopupMenu7.ItemLinks.Add(Me.itmReminderPrint)
        Me.PopupMenu7.ItemLinks.Add(Me.itmReminderPrintPreview)
        Me.PopupMenu7.Name = "PopupMenu7"
        Me.PopupMenu7.Ribbon = Me.RibbonControl
        '
        'itmReminderNew
        '
        Me.itmReminderNew.Caption = "New"
        Me.itmReminderNew.Description = "Create new reminder"
        Me.itmReminderNew.Id = 77
        Me.itmReminderNew.LargeGlyph = My.Resources.Resources.New32
        Me.itmReminderNew.Name = "itmReminderNew"
        '
        'itmReminderOpen
        '
        Me.itmReminderOpen.Caption = "Open"
        Me.itmReminderOpen.Description = "Open selected reminder"
        Me.itmReminderOpen.Id = 78
        Me.itmReminderOpen.LargeGlyph = My.Resources.Resources.Open32
        Me.itmReminderOpen.Name = "itmReminderOpen"
        '
        'itmReminderDelete
        '
        Me.itmReminderDelete.Caption = "Delete"
        Me.itmReminderDelete.Description = "Delete selected reminder"
        Me.itmReminderDelete.Id = 79
        Me.itmReminderDelete.LargeGlyph = My.Resources.Resources.Delete32
        Me.itmReminderDelete.Name = "itmReminderDelete"
        '
        'itmReminderDay
        '
        Me.itmReminderDay.Caption = "Day"
        Me.itmReminderDay.Description = "Schedule day view"
        Me.itmReminderDay.Id = 80
        Me.itmReminderDay.LargeGlyph = My.Resources.Resources.calender32
        Me.itmReminderDay.Name = "itmReminderDay"
        '
        'itmReminderWeek
        '
        Me.itmReminderWeek.Caption = "Week"
        Me.itmReminderWeek.Description = "Schedule week view"
        Me.itmReminderWeek.Id = 81
        Me.itmReminderWeek.LargeGlyph = My.Resources.Resources.calender32
        Me.itmReminderWeek.Name = "itmReminderWeek"
        '
        'itmReminderWorkWeek
        '
        Me.itmReminderWorkWeek.Caption = "Work Week"
        Me.itmReminderWorkWeek.Description = "Schedule work week view"
        Me.itmReminderWorkWeek.Id = 82
        Me.itmReminderWorkWeek.LargeGlyph = My.Resources.Resources.calender32
        Me.itmReminderWorkWeek.Name = "itmReminderWorkWeek"
        '
        'itmReminderMonth
        '
        Me.itmReminderMonth.Caption = "Month"
        Me.itmReminderMonth.Description = "Schedule month view"
        Me.itmReminderMonth.Id = 83
        Me.itmReminderMonth.LargeGlyph = My.Resources.Resources.calender32
        Me.itmReminderMonth.Name = "itmReminderMonth"
        '
        'itmReminderTimeline
        '
        Me.itmReminderTimeline.Caption = "Timeline"
        Me.itmReminderTimeline.Description = "Schedule timeline view"
        Me.itmReminderTimeline.Id = 84
        Me.itmReminderTimeline.LargeGlyph = My.Resources.Resources.calender32
        Me.itmReminderTimeline.Name = "itmReminderTimeline"
        '
        'itmReminderPrint
        '
        Me.itmReminderPrint.Caption = "Print"
        Me.itmReminderPrint.Description = "Print reminders"
        Me.itmReminderPrint.Id = 85
        Me.itmReminderPrint.LargeGlyph = My.Resources.Resources.Print32
        Me.itmReminderPrint.Name = "itmReminderPrint"
        '
        'itmReminderPrintPreview
        '
        Me.itmReminderPrintPreview.Caption = "Print Preview"
        Me.itmReminderPrintPreview.Description = "Open print preview for reminders"
        Me.itmReminderPrintPreview.Id = 86
        Me.itmReminderPrintPreview.LargeGlyph = My.Resources.Resources.PrintPreview32
        Me.itmReminderPrintPreview.Name = "itmReminderPrintPreview"
        '
        'PopupMenu5
        '
        Me.PopupMenu5.Name = "PopupMenu5"
        Me.PopupMenu5.Ribbon = Me.RibbonControl
        '
        'UiPropertyPicture1
        '
        Me.UiPropertyPicture1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.UiPropertyPicture1.Location = New System.Drawing.Point(0, 0)
        Me.UiPropertyPicture1.Name = "UiPropertyPicture1"
        Me.UiPropertyPicture1.Size = New System.Drawing.Size(925, 628)
        Me.UiPropertyPicture1.TabIndex = 6
        '
        'UiRepairTimeline1
        '
        Me.UiRepairTimeline1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.UiRepairTimeline1.Location = New System.Drawing.Point(0, 0)
        Me.UiRepairTimeline1.Name = "UiRepairTimeline1"
        Me.UiRepairTimeline1.Size = New System.Drawing.Size(925, 628)
        Me.UiRepairTimeline1.TabIndex = 7
        '
        'RibbonPage1
        '
        Me.RibbonPage1.Groups.AddRange(New DevExpress.XtraBars.Ribbon.RibbonPageGroup() {Me.RibbonPageGroup2})
        Me.RibbonPage1.KeyTip = ""
        Me.RibbonPage1.Name = "RibbonPage1"
        Me.RibbonPage1.Text = "Repairs"
        '
        'RibbonPageGroup2
        '
        Me.RibbonPageGroup2.ItemLinks.Add(Me.itmRepairNew)
        Me.RibbonPageGroup2.ItemLinks.Add(Me.itmRepairOpen)
        Me.RibbonPageGroup2.ItemLinks.Add(Me.itmRepairDelete)
        Me.RibbonPageGroup2.KeyTip = ""
        Me.RibbonPageGroup2.Name = "RibbonPageGroup2"
        Me.RibbonPageGroup2.Text = "Repairs"
        '
        'RibbonPage2
        '
        Me.RibbonPage2.Groups.AddRange(New DevExpress.XtraBars.Ribbon.RibbonPageGroup() {Me.RibbonPageGroup3, Me.RibbonPageGroup4})
        Me.RibbonPage2.KeyTip = ""
        Me.RibbonPage2.Name = "RibbonPage2"
        Me.RibbonPage2.Text = "Reminders"
        '
        'RibbonPageGroup3
        '
        Me.RibbonPageGroup3.ItemLinks.Add(Me.itmReminderNew)
        Me.RibbonPageGroup3.ItemLinks.Add(Me.itmReminderOpen)
        Me.RibbonPageGroup3.ItemLinks.Add(Me.itmReminderDelete)
        Me.RibbonPageGroup3.KeyTip = ""
        Me.RibbonPageGroup3.Name = "RibbonPageGroup3"
        Me.RibbonPageGroup3.Text = "Reminders"
        '
        'RibbonPageGroup4
        '
        Me.RibbonPageGroup4.ItemLinks.Add(Me.itmReminderDay)
        Me.RibbonPageGroup4.ItemLinks.Add(Me.itmReminderWeek)
        Me.RibbonPageGroup4.ItemLinks.Add(Me.itmReminderWorkWeek)
        Me.RibbonPageGroup4.ItemLinks.Add(Me.itmReminderMonth)
        Me.RibbonPageGroup4.ItemLinks.Add(Me.itmReminderTimeline)
        Me.RibbonPageGroup4.KeyTip = ""
        Me.RibbonPageGroup4.Name = "RibbonPageGroup4"
        Me.RibbonPageGroup4.Text = "Views"
        '
        'UiSchedule1
        '
        Me.UiSchedule1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.UiSchedule1.Location = New System.Drawing.Point(0, 0)
        Me.UiSchedule1.Name = "UiSchedule1"
        Me.UiSchedule1.Size = New System.Drawing.Size(925, 628)
        Me.UiSchedule1.TabIndex = 8
        '
        'frmRehabProperty
        '
        Me.ClientSize = New System.Drawing.Size(925, 796)
        Me.ControlBox = False
        Me.Name = "frmRehabProperty"
        Me.Text = "Home"
        CType(Me.ClientPanel, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ClientPanel.ResumeLayout(False)
        CType(Me.popPrint, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ApplicationMenu1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PopupMenu1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PopupMenu2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PopupMenu3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PopupMenu4, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PopupMenu6, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PopupMenu7, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PopupMenu5, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub

    Friend WithEvents itmPropertySave As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents itmPropertyRefresh As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents itmPropertyDelete As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents itmPropertyClose As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents itmLienNew As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents itmLienOpen As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents rbpLiens As DevExpress.XtraBars.Ribbon.RibbonPage
    Friend WithEvents rpgLiens As DevExpress.XtraBars.Ribbon.RibbonPageGroup
    Friend WithEvents itmLienDelete As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents itmNoteNew As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents itmNoteOpen As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents itmNoteDelete As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents rbpPictures As DevExpress.XtraBars.Ribbon.RibbonPage
    Friend WithEvents itmFileNew As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents itmFileDelete As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents itmImageLoad As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents itmImagePrev As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents itmImageNext As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents itmImageDelete As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents itmFileOpenContent As DevExpress.XtraBars.BarButtonItem
    Protected WithEvents itmPropertyNew As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents UiPropertyInformation1 As AlneLio.RealEstate.BelnoZo.uiPropertyDetail
    Friend WithEvents UiLienList1 As AlneLio.RealEstate.BelnoZo.uiLienList
    Friend WithEvents UiNotes1 As AlneLio.RealEstate.BelnoZo.uiNotes
    Friend WithEvents UiFiles1 As AlneLio.RealEstate.BelnoZo.uiFiles
    Friend WithEvents rbpAttachFiles As DevExpress.XtraBars.Ribbon.RibbonPage
    Friend WithEvents rbpNotes As DevExpress.XtraBars.Ribbon.RibbonPage
    Friend WithEvents rpgFile As DevExpress.XtraBars.Ribbon.RibbonPageGroup
    Friend WithEvents rpgNote As DevExpress.XtraBars.Ribbon.RibbonPageGroup
    Friend WithEvents itmNotePrint As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents itmNotePrintPreview As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents popPrint As DevExpress.XtraBars.PopupMenu
    Friend WithEvents itmFileSaveAs As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents rpgPicture As DevExpress.XtraBars.Ribbon.RibbonPageGroup
    Friend WithEvents RibbonPageGroup5 As DevExpress.XtraBars.Ribbon.RibbonPageGroup
    Friend WithEvents rbpOwner As DevExpress.XtraBars.Ribbon.RibbonPageGroup
    Friend WithEvents itmLegal As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents itmDirections As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents ApplicationMenu1 As DevExpress.XtraBars.Ribbon.ApplicationMenu
    Friend WithEvents itmLiens As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents PopupMenu1 As DevExpress.XtraBars.PopupMenu
    Friend WithEvents itmNotes As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents PopupMenu2 As DevExpress.XtraBars.PopupMenu
    Friend WithEvents itmFiles As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents PopupMenu3 As DevExpress.XtraBars.PopupMenu
    Friend WithEvents itmCamera As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents PopupMenu4 As DevExpress.XtraBars.PopupMenu
    Friend WithEvents PopupMenu5 As DevExpress.XtraBars.PopupMenu
    Friend WithEvents itmRepairs As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents PopupMenu6 As DevExpress.XtraBars.PopupMenu
    Friend WithEvents UiPropertyPicture1 As AlneLio.RealEstate.BelnoZo.UIPropertyPicture
    Friend WithEvents UiRepairTimeline1 As AlneLio.RealEstate.BelnoZo.uiRepairTimeline
    Friend WithEvents itmRepairNew As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents itmRepairOpen As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents itmRepairDelete As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents RibbonPage1 As DevExpress.XtraBars.Ribbon.RibbonPage
    Friend WithEvents RibbonPageGroup2 As DevExpress.XtraBars.Ribbon.RibbonPageGroup
    Friend WithEvents itmCustomize As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents itmReminderNew As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents itmReminderOpen As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents itmReminderDelete As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents itmReminderDay As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents itmReminderWeek As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents itmReminderWorkWeek As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents itmReminderMonth As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents itmReminderTimeline As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents RibbonPage2 As DevExpress.XtraBars.Ribbon.RibbonPage
    Friend WithEvents RibbonPageGroup3 As DevExpress.XtraBars.Ribbon.RibbonPageGroup
    Friend WithEvents RibbonPageGroup4 As DevExpress.XtraBars.Ribbon.RibbonPageGroup
    Friend WithEvents UiSchedule1 As AlneLio.RealEstate.BelnoZo.uiSchedule
    Friend WithEvents itmReminderPrint As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents itmReminderPrintPreview As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents itmReminders As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents PopupMenu7 As DevExpress.XtraBars.PopupMenu
End Class
