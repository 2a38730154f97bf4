Partial Class frmPropertyLead
    Inherits frmDetail

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmPropertyLead))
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
        Me.UiPropertyComparableList1 = New AlneLio.RealEstate.BelnoZo.uiPropertyComparableList
        Me.UiPropertyInformation1 = New AlneLio.RealEstate.BelnoZo.uiPropertyDetail
        Me.UiLienList1 = New AlneLio.RealEstate.BelnoZo.uiLienList
        Me.rbpComparables = New DevExpress.XtraBars.Ribbon.RibbonPage
        Me.rpgComparable = New DevExpress.XtraBars.Ribbon.RibbonPageGroup
        Me.itmComparableNew = New DevExpress.XtraBars.BarButtonItem
        Me.itmComparableOpen = New DevExpress.XtraBars.BarButtonItem
        Me.itmCompAdd = New DevExpress.XtraBars.BarButtonItem
        Me.itmCompRemove = New DevExpress.XtraBars.BarButtonItem
        Me.itmCompImport = New DevExpress.XtraBars.BarButtonItem
        Me.itmCompCalculations = New DevExpress.XtraBars.BarButtonItem
        Me.UiFiles1 = New AlneLio.RealEstate.BelnoZo.uiFiles
        Me.UiNotes1 = New AlneLio.RealEstate.BelnoZo.uiNotes
        Me.rbpAttachFiles = New DevExpress.XtraBars.Ribbon.RibbonPage
        Me.rpgFile = New DevExpress.XtraBars.Ribbon.RibbonPageGroup
        Me.itmFileSaveAs = New DevExpress.XtraBars.BarButtonItem
        Me.rbpNotes = New DevExpress.XtraBars.Ribbon.RibbonPage
        Me.rpgNote = New DevExpress.XtraBars.Ribbon.RibbonPageGroup
        Me.popPrint = New DevExpress.XtraBars.PopupMenu(Me.components)
        Me.itmPrintPurchaseForm = New DevExpress.XtraBars.BarButtonItem
        Me.itmPrintOffer = New DevExpress.XtraBars.BarButtonItem
        Me.itmNotePrint = New DevExpress.XtraBars.BarButtonItem
        Me.itmNotePrintPreview = New DevExpress.XtraBars.BarButtonItem
        Me.UiPropertyPicture1 = New AlneLio.RealEstate.BelnoZo.UIPropertyPicture
        Me.RibbonPageGroup5 = New DevExpress.XtraBars.Ribbon.RibbonPageGroup
        Me.rbpOwner = New DevExpress.XtraBars.Ribbon.RibbonPageGroup
        Me.itmSellerNew = New DevExpress.XtraBars.BarButtonItem
        Me.itmSellerOpen = New DevExpress.XtraBars.BarButtonItem
        Me.itmSellerAdd = New DevExpress.XtraBars.BarButtonItem
        Me.itmSellerRemove = New DevExpress.XtraBars.BarButtonItem
        Me.itmSellerDelete = New DevExpress.XtraBars.BarButtonItem
        Me.UiPropertyOwnerList1 = New AlneLio.RealEstate.BelnoZo.uiPropertyOwnerList
        Me.rbpOffers = New DevExpress.XtraBars.Ribbon.RibbonPage
        Me.rbgOffer = New DevExpress.XtraBars.Ribbon.RibbonPageGroup
        Me.itmOfferNew = New DevExpress.XtraBars.BarButtonItem
        Me.itmOfferOpen = New DevExpress.XtraBars.BarButtonItem
        Me.itmOfferDelete = New DevExpress.XtraBars.BarButtonItem
        Me.UiPurchaseOfferList1 = New AlneLio.RealEstate.BelnoZo.uiPurchaseOfferList
        Me.rbpCostEstimate = New DevExpress.XtraBars.Ribbon.RibbonPage
        Me.rpgEstimate = New DevExpress.XtraBars.Ribbon.RibbonPageGroup
        Me.itmCostEstimateNew = New DevExpress.XtraBars.BarButtonItem
        Me.itmCostEstimateOpen = New DevExpress.XtraBars.BarButtonItem
        Me.itmCostEstimateAdd = New DevExpress.XtraBars.BarButtonItem
        Me.itmCostEstimateDelete = New DevExpress.XtraBars.BarButtonItem
        Me.RibbonPage2 = New DevExpress.XtraBars.Ribbon.RibbonPage
        Me.RibbonPageGroup2 = New DevExpress.XtraBars.Ribbon.RibbonPageGroup
        Me.itmRepairEstimateNew = New DevExpress.XtraBars.BarButtonItem
        Me.itmRepairEstimateOpen = New DevExpress.XtraBars.BarButtonItem
        Me.itmRepairEstimateAdd = New DevExpress.XtraBars.BarButtonItem
        Me.itmRepairEstimateDelete = New DevExpress.XtraBars.BarButtonItem
        Me.UiCostEstimates = New AlneLio.RealEstate.BelnoZo.uiPropertyEstimateList
        Me.uiRepairEstimate = New AlneLio.RealEstate.BelnoZo.uiPropertyEstimateList
        Me.itmLegal = New DevExpress.XtraBars.BarButtonItem
        Me.itmDirections = New DevExpress.XtraBars.BarButtonItem
        Me.ApplicationMenu1 = New DevExpress.XtraBars.Ribbon.ApplicationMenu(Me.components)
        Me.itmPrint = New DevExpress.XtraBars.BarButtonItem
        Me.itmLiens = New DevExpress.XtraBars.BarButtonItem
        Me.PopupMenu1 = New DevExpress.XtraBars.PopupMenu(Me.components)
        Me.itmNotes = New DevExpress.XtraBars.BarButtonItem
        Me.PopupMenu2 = New DevExpress.XtraBars.PopupMenu(Me.components)
        Me.itmFiles = New DevExpress.XtraBars.BarButtonItem
        Me.PopupMenu3 = New DevExpress.XtraBars.PopupMenu(Me.components)
        Me.itmCamera = New DevExpress.XtraBars.BarButtonItem
        Me.PopupMenu4 = New DevExpress.XtraBars.PopupMenu(Me.components)
        Me.itmComparables = New DevExpress.XtraBars.BarButtonItem
        Me.PopupMenu5 = New DevExpress.XtraBars.PopupMenu(Me.components)
        Me.itmComparableDelete = New DevExpress.XtraBars.BarButtonItem
        Me.itmSellers = New DevExpress.XtraBars.BarButtonItem
        Me.PopupMenu6 = New DevExpress.XtraBars.PopupMenu(Me.components)
        Me.itmOffers = New DevExpress.XtraBars.BarButtonItem
        Me.PopupMenu7 = New DevExpress.XtraBars.PopupMenu(Me.components)
        Me.itmCostEstimates = New DevExpress.XtraBars.BarButtonItem
        Me.PopupMenu8 = New DevExpress.XtraBars.PopupMenu(Me.components)
        Me.itmRepairEstimates = New DevExpress.XtraBars.BarButtonItem
        Me.PopupMenu9 = New DevExpress.XtraBars.PopupMenu(Me.components)
        Me.itmReminders = New DevExpress.XtraBars.BarButtonItem
        Me.PopupMenu10 = New DevExpress.XtraBars.PopupMenu(Me.components)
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
        Me.rbpOwners = New DevExpress.XtraBars.Ribbon.RibbonPage
        Me.RibbonPageGroup3 = New DevExpress.XtraBars.Ribbon.RibbonPageGroup
        Me.RibbonPage1 = New DevExpress.XtraBars.Ribbon.RibbonPage
        Me.RibbonPageGroup4 = New DevExpress.XtraBars.Ribbon.RibbonPageGroup
        Me.RibbonPageGroup6 = New DevExpress.XtraBars.Ribbon.RibbonPageGroup
        Me.UiSchedule1 = New AlneLio.RealEstate.BelnoZo.uiSchedule
        Me.itmCustomize = New DevExpress.XtraBars.BarButtonItem
        CType(Me.ClientPanel, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.ClientPanel.SuspendLayout()
        CType(Me.popPrint, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ApplicationMenu1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PopupMenu1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PopupMenu2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PopupMenu3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PopupMenu4, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PopupMenu5, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PopupMenu6, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PopupMenu7, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PopupMenu8, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PopupMenu9, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PopupMenu10, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'RibbonStatusBar
        '
        Me.RibbonStatusBar.Location = New System.Drawing.Point(0, 771)
        Me.RibbonStatusBar.Size = New System.Drawing.Size(929, 25)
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
        Me.RibbonControl.Items.AddRange(New DevExpress.XtraBars.BarItem() {Me.itmPropertyNew, Me.itmPropertySave, Me.itmPropertyRefresh, Me.itmPropertyDelete, Me.itmPropertyClose, Me.itmLienNew, Me.itmLienOpen, Me.itmLienDelete, Me.itmNoteNew, Me.itmNoteOpen, Me.itmNoteDelete, Me.itmFileNew, Me.itmFileDelete, Me.itmImageLoad, Me.itmImagePrev, Me.itmImageNext, Me.itmImageDelete, Me.itmFileOpenContent, Me.itmNotePrint, Me.itmNotePrintPreview, Me.itmFileSaveAs, Me.itmCompAdd, Me.itmCompRemove, Me.itmCompImport, Me.itmCompCalculations, Me.itmSellerNew, Me.itmSellerOpen, Me.itmSellerAdd, Me.itmSellerDelete, Me.itmOfferNew, Me.itmOfferOpen, Me.itmOfferDelete, Me.itmSellerRemove, Me.itmCostEstimateNew, Me.itmCostEstimateOpen, Me.itmRepairEstimateNew, Me.itmRepairEstimateOpen, Me.itmRepairEstimateDelete, Me.itmCostEstimateDelete, Me.itmRepairEstimateAdd, Me.itmCostEstimateAdd, Me.itmLegal, Me.itmDirections, Me.itmLiens, Me.itmNotes, Me.itmFiles, Me.itmCamera, Me.itmComparables, Me.itmSellers, Me.itmOffers, Me.itmCostEstimates, Me.itmRepairEstimates, Me.itmComparableNew, Me.itmComparableOpen, Me.itmComparableDelete, Me.itmReminderNew, Me.itmReminderOpen, Me.itmReminderDelete, Me.itmReminderDay, Me.itmReminderWeek, Me.itmReminderWorkWeek, Me.itmReminderMonth, Me.itmReminderTimeline, Me.itmReminderPrint, Me.itmReminderPrintPreview, Me.itmReminders, Me.itmPrintPurchaseForm, Me.itmPrintOffer, Me.itmPrint, Me.itmCustomize})
        Me.RibbonControl.MaxItemId = 89
        Me.RibbonControl.Pages.AddRange(New DevExpress.XtraBars.Ribbon.RibbonPage() {Me.rbpPictures, Me.rbpLiens, Me.rbpOwners, Me.rbpComparables, Me.rbpAttachFiles, Me.rbpNotes, Me.rbpOffers, Me.rbpCostEstimate, Me.RibbonPage2, Me.RibbonPage1})
        Me.RibbonControl.SelectedPage = Me.RibbonPage1
        Me.RibbonControl.Size = New System.Drawing.Size(929, 143)
        Me.RibbonControl.Toolbar.ItemLinks.Add(Me.itmPropertyNew)
        Me.RibbonControl.Toolbar.ItemLinks.Add(Me.itmPropertySave)
        Me.RibbonControl.Toolbar.ItemLinks.Add(Me.itmPropertyClose)
        '
        'ClientPanel
        '
        Me.ClientPanel.Controls.Add(Me.UiSchedule1)
        Me.ClientPanel.Controls.Add(Me.UiLienList1)
        Me.ClientPanel.Controls.Add(Me.uiRepairEstimate)
        Me.ClientPanel.Controls.Add(Me.UiCostEstimates)
        Me.ClientPanel.Controls.Add(Me.UiPurchaseOfferList1)
        Me.ClientPanel.Controls.Add(Me.UiPropertyOwnerList1)
        Me.ClientPanel.Controls.Add(Me.UiPropertyPicture1)
        Me.ClientPanel.Controls.Add(Me.UiPropertyInformation1)
        Me.ClientPanel.Controls.Add(Me.UiNotes1)
        Me.ClientPanel.Controls.Add(Me.UiFiles1)
        Me.ClientPanel.Controls.Add(Me.UiPropertyComparableList1)
        Me.ClientPanel.Location = New System.Drawing.Point(0, 143)
        Me.ClientPanel.Size = New System.Drawing.Size(929, 628)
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
        'UiPropertyComparableList1
        '
        Me.UiPropertyComparableList1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.UiPropertyComparableList1.Location = New System.Drawing.Point(0, 0)
        Me.UiPropertyComparableList1.Name = "UiPropertyComparableList1"
        Me.UiPropertyComparableList1.Size = New System.Drawing.Size(929, 628)
        Me.UiPropertyComparableList1.TabIndex = 0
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
        Me.UiPropertyInformation1.Size = New System.Drawing.Size(929, 628)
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
        Me.UiLienList1.Size = New System.Drawing.Size(929, 628)
        Me.UiLienList1.TabIndex = 2
        '
        'rbpComparables
        '
        Me.rbpComparables.Groups.AddRange(New DevExpress.XtraBars.Ribbon.RibbonPageGroup() {Me.rpgComparable})
        Me.rbpComparables.KeyTip = ""
        Me.rbpComparables.Name = "rbpComparables"
        Me.rbpComparables.Text = "Comparables"
        '
        'rpgComparable
        '
        Me.rpgComparable.ItemLinks.Add(Me.itmComparableNew)
        Me.rpgComparable.ItemLinks.Add(Me.itmComparableOpen)
        Me.rpgComparable.ItemLinks.Add(Me.itmCompAdd)
        Me.rpgComparable.ItemLinks.Add(Me.itmCompRemove)
        Me.rpgComparable.KeyTip = ""
        Me.rpgComparable.Name = "rpgComparable"
        Me.rpgComparable.Text = "Comparable"
        '
        'itmComparableNew
        '
        Me.itmComparableNew.Caption = "New"
        Me.itmComparableNew.Description = "Create a new comparable"
        Me.itmComparableNew.Id = 70
        Me.itmComparableNew.LargeGlyph = My.Resources.Resources.New32
        Me.itmComparableNew.Name = "itmComparableNew"
        '
        'itmComparableOpen
        '
        Me.itmComparableOpen.Caption = "Open"
        Me.itmComparableOpen.Description = "Open selected comparable"
        Me.itmComparableOpen.Id = 71
        Me.itmComparableOpen.LargeGlyph = My.Resources.Resources.Open32
        Me.itmComparableOpen.Name = "itmComparableOpen"
        '
        'itmCompAdd
        '
        Me.itmCompAdd.Caption = "Add"
        Me.itmCompAdd.Description = "Add a new comparable"
        Me.itmCompAdd.Id = 34
        Me.itmCompAdd.LargeGlyph = My.Resources.Resources.Add32
        Me.itmCompAdd.Name = "itmCompAdd"
        '
        'itmCompRemove
        '
        Me.itmCompRemove.Caption = "Remove"
        Me.itmCompRemove.Description = "Remove selected comparable(s)"
        Me.itmCompRemove.Id = 35
        Me.itmCompRemove.LargeGlyph = My.Resources.Resources.remove32
        Me.itmCompRemove.Name = "itmCompRemove"
        '
        'itmCompImport
        '
        Me.itmCompImport.Caption = "Import"
        Me.itmCompImport.Description = "Import comparable delimited file"
        Me.itmCompImport.Id = 36
        Me.itmCompImport.LargeGlyph = My.Resources.Resources.Import32
        Me.itmCompImport.Name = "itmCompImport"
        '
        'itmCompCalculations
        '
        Me.itmCompCalculations.Caption = "Calculations"
        Me.itmCompCalculations.Description = "Comparable calculations"
        Me.itmCompCalculations.Id = 38
        Me.itmCompCalculations.LargeGlyph = My.Resources.Resources.Calc32
        Me.itmCompCalculations.Name = "itmCompCalculations"
        '
        'UiFiles1
        '
        Me.UiFiles1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.UiFiles1.DocumentList = Nothing
        Me.UiFiles1.Location = New System.Drawing.Point(0, 0)
        Me.UiFiles1.Name = "UiFiles1"
        Me.UiFiles1.Size = New System.Drawing.Size(929, 628)
        Me.UiFiles1.TabIndex = 4
        '
        'UiNotes1
        '
        Me.UiNotes1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.UiNotes1.Location = New System.Drawing.Point(0, 0)
        Me.UiNotes1.Name = "UiNotes1"
        Me.UiNotes1.Size = New System.Drawing.Size(929, 628)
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
        Me.popPrint.ItemLinks.Add(Me.itmPrintPurchaseForm)
        Me.popPrint.ItemLinks.Add(Me.itmPrintOffer)
        Me.popPrint.Name = "popPrint"
        Me.popPrint.Ribbon = Me.RibbonControl
        '
        'itmPrintPurchaseForm
        '
        Me.itmPrintPurchaseForm.Caption = "Purchase Form"
        Me.itmPrintPurchaseForm.Description = "Print purchase form from template"
        Me.itmPrintPurchaseForm.Id = 84
        Me.itmPrintPurchaseForm.LargeGlyph = My.Resources.Resources.Documents32
        Me.itmPrintPurchaseForm.Name = "itmPrintPurchaseForm"
        '
        'itmPrintOffer
        '
        Me.itmPrintOffer.Caption = "Offer Form"
        Me.itmPrintOffer.Description = "Print selected offer from template"
        Me.itmPrintOffer.Id = 85
        Me.itmPrintOffer.LargeGlyph = My.Resources.Resources.DocInfo32
        Me.itmPrintOffer.Name = "itmPrintOffer"
        '
        'itmNotePrint
        '
        Me.itmNotePrint.Caption = "Print"
        Me.itmNotePrint.Description = "Print selected note"
        Me.itmNotePrint.Glyph = My.Resources.Resources.Print16
        Me.itmNotePrint.Id = 28
        Me.itmNotePrint.Name = "itmNotePrint"
        '
        'itmNotePrintPreview
        '
        Me.itmNotePrintPreview.Caption = "Print Preview"
        Me.itmNotePrintPreview.Description = "Open print preview for selected note"
        Me.itmNotePrintPreview.Glyph = My.Resources.Resources.Print16
        Me.itmNotePrintPreview.Id = 29
        Me.itmNotePrintPreview.Name = "itmNotePrintPreview"
        '
        'UiPropertyPicture1
        '
        Me.UiPropertyPicture1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.UiPropertyPicture1.Location = New System.Drawing.Point(0, 0)
        Me.UiPropertyPicture1.Name = "UiPropertyPicture1"
        Me.UiPropertyPicture1.Size = New System.Drawing.Size(929, 628)
        Me.UiPropertyPicture1.TabIndex = 7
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
        Me.rbpOwner.ItemLinks.Add(Me.itmSellerNew)
        Me.rbpOwner.ItemLinks.Add(Me.itmSellerOpen)
        Me.rbpOwner.ItemLinks.Add(Me.itmSellerAdd)
        Me.rbpOwner.ItemLinks.Add(Me.itmSellerRemove)
        Me.rbpOwner.KeyTip = ""
        Me.rbpOwner.Name = "rbpOwner"
        Me.rbpOwner.Text = "Sellers"
        '
        'itmSellerNew
        '
        Me.itmSellerNew.Caption = "New"
        Me.itmSellerNew.Description = "Create a new seller"
        Me.itmSellerNew.Id = 42
        Me.itmSellerNew.LargeGlyph = My.Resources.Resources.New32
        Me.itmSellerNew.Name = "itmSellerNew"
        '
        'itmSellerOpen
        '
        Me.itmSellerOpen.Caption = "Open"
        Me.itmSellerOpen.Description = "Open selected seller"
        Me.itmSellerOpen.Id = 43
        Me.itmSellerOpen.LargeGlyph = My.Resources.Resources.Open32
        Me.itmSellerOpen.Name = "itmSellerOpen"
        '
        'itmSellerAdd
        '
        Me.itmSellerAdd.Caption = "Add"
        Me.itmSellerAdd.Description = "Add existing seller"
        Me.itmSellerAdd.Id = 44
        Me.itmSellerAdd.LargeGlyph = My.Resources.Resources.Add32
        Me.itmSellerAdd.Name = "itmSellerAdd"
        '
        'itmSellerRemove
        '
        Me.itmSellerRemove.Caption = "Remove"
        Me.itmSellerRemove.Description = "Remove selected seller(s)"
        Me.itmSellerRemove.Id = 49
        Me.itmSellerRemove.LargeGlyph = My.Resources.Resources.remove32
        Me.itmSellerRemove.Name = "itmSellerRemove"
        '
        'itmSellerDelete
        '
        Me.itmSellerDelete.Caption = "Delete"
        Me.itmSellerDelete.Description = "Delete selected seller(s)"
        Me.itmSellerDelete.Id = 45
        Me.itmSellerDelete.LargeGlyph = My.Resources.Resources.Delete32
        Me.itmSellerDelete.Name = "itmSellerDelete"
        '
        'UiPropertyOwnerList1
        '
        Me.UiPropertyOwnerList1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.UiPropertyOwnerList1.Entities = Nothing
        Me.UiPropertyOwnerList1.Location = New System.Drawing.Point(0, 0)
        Me.UiPropertyOwnerList1.Name = "UiPropertyOwnerList1"
        Me.UiPropertyOwnerList1.Size = New System.Drawing.Size(929, 628)
        Me.UiPropertyOwnerList1.TabIndex = 8
        '
        'rbpOffers
        '
        Me.rbpOffers.Groups.AddRange(New DevExpress.XtraBars.Ribbon.RibbonPageGroup() {Me.rbgOffer})
        Me.rbpOffers.KeyTip = ""
        Me.rbpOffers.Name = "rbpOffers"
        Me.rbpOffers.Text = "Offers"
        '
        'rbgOffer
        '
        Me.rbgOffer.ItemLinks.Add(Me.itmOfferNew)
        Me.rbgOffer.ItemLinks.Add(Me.itmOfferOpen)
        Me.rbgOffer.ItemLinks.Add(Me.itmOfferDelete)
        Me.rbgOffer.KeyTip = ""
        Me.rbgOffer.Name = "rbgOffer"
        Me.rbgOffer.Text = "Offers"
        '
        'itmOfferNew
        '
        Me.itmOfferNew.Caption = "New"
        Me.itmOfferNew.Description = "Create a new offer"
        Me.itmOfferNew.Id = 46
        Me.itmOfferNew.LargeGlyph = My.Resources.Resources.New32
        Me.itmOfferNew.Name = "itmOfferNew"
        '
        'itmOfferOpen
        '
        Me.itmOfferOpen.Caption = "Open"
        Me.itmOfferOpen.Description = "Open selected offer"
        Me.itmOfferOpen.Id = 47
        Me.itmOfferOpen.LargeGlyph = My.Resources.Resources.Open32
        Me.itmOfferOpen.Name = "itmOfferOpen"
        '
        'itmOfferDelete
        '
        Me.itmOfferDelete.Caption = "Delete"
        Me.itmOfferDelete.Description = "Delete selected offer(s)"
        Me.itmOfferDelete.Id = 48
        Me.itmOfferDelete.LargeGlyph = My.Resources.Resources.Delete32
        Me.itmOfferDelete.Name = "itmOfferDelete"
        '
        'UiPurchaseOfferList1
        '
        Me.UiPurchaseOfferList1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.UiPurchaseOfferList1.Entities = Nothing
        Me.UiPurchaseOfferList1.Location = New System.Drawing.Point(0, 0)
        Me.UiPurchaseOfferList1.Name = "UiPurchaseOfferList1"
        Me.UiPurchaseOfferList1.Size = New System.Drawing.Size(929, 628)
        Me.UiPurchaseOfferList1.TabIndex = 9
        '
        'rbpCostEstimate
        '
        Me.rbpCostEstimate.Groups.AddRange(New DevExpress.XtraBars.Ribbon.RibbonPageGroup() {Me.rpgEstimate})
        Me.rbpCostEstimate.KeyTip = ""
        Me.rbpCostEstimate.Name = "rbpCostEstimate"
        Me.rbpCostEstimate.Text = "Cost Estimates"
        '
        'rpgEstimate
        '
        Me.rpgEstimate.ItemLinks.Add(Me.itmCostEstimateNew)
        Me.rpgEstimate.ItemLinks.Add(Me.itmCostEstimateOpen)
        Me.rpgEstimate.ItemLinks.Add(Me.itmCostEstimateAdd)
        Me.rpgEstimate.ItemLinks.Add(Me.itmCostEstimateDelete)
        Me.rpgEstimate.KeyTip = ""
        Me.rpgEstimate.Name = "rpgEstimate"
        Me.rpgEstimate.Text = "Cost Estimates"
        '
        'itmCostEstimateNew
        '
        Me.itmCostEstimateNew.Caption = "New"
        Me.itmCostEstimateNew.Description = "Create a new cost estimate"
        Me.itmCostEstimateNew.Id = 50
        Me.itmCostEstimateNew.LargeGlyph = My.Resources.Resources.New32
        Me.itmCostEstimateNew.Name = "itmCostEstimateNew"
        '
        'itmCostEstimateOpen
        '
        Me.itmCostEstimateOpen.Caption = "Open"
        Me.itmCostEstimateOpen.Description = "Open selected cost estimate"
        Me.itmCostEstimateOpen.Id = 51
        Me.itmCostEstimateOpen.LargeGlyph = My.Resources.Resources.Open32
        Me.itmCostEstimateOpen.Name = "itmCostEstimateOpen"
        '
        'itmCostEstimateAdd
        '
        Me.itmCostEstimateAdd.Caption = "Add"
        Me.itmCostEstimateAdd.Description = "Add a cost estimate"
        Me.itmCostEstimateAdd.Id = 58
        Me.itmCostEstimateAdd.LargeGlyph = My.Resources.Resources.Add32
        Me.itmCostEstimateAdd.Name = "itmCostEstimateAdd"
        '
        'itmCostEstimateDelete
        '
        Me.itmCostEstimateDelete.Caption = "Delete"
        Me.itmCostEstimateDelete.Description = "Delete selected cost estimate(s)"
        Me.itmCostEstimateDelete.Id = 56
        Me.itmCostEstimateDelete.LargeGlyph = My.Resources.Resources.Delete32
        Me.itmCostEstimateDelete.Name = "itmCostEstimateDelete"
        '
        'RibbonPage2
        '
        Me.RibbonPage2.Groups.AddRange(New DevExpress.XtraBars.Ribbon.RibbonPageGroup() {Me.RibbonPageGroup2})
        Me.RibbonPage2.KeyTip = ""
        Me.RibbonPage2.Name = "RibbonPage2"
        Me.RibbonPage2.Text = "Repair Estimates"
        '
        'RibbonPageGroup2
        '
        Me.RibbonPageGroup2.ItemLinks.Add(Me.itmRepairEstimateNew)
        Me.RibbonPageGroup2.ItemLinks.Add(Me.itmRepairEstimateOpen)
        Me.RibbonPageGroup2.ItemLinks.Add(Me.itmRepairEstimateAdd)
        Me.RibbonPageGroup2.ItemLinks.Add(Me.itmRepairEstimateDelete)
        Me.RibbonPageGroup2.KeyTip = ""
        Me.RibbonPageGroup2.Name = "RibbonPageGroup2"
        Me.RibbonPageGroup2.Text = "Repair Estimates"
        '
        'itmRepairEstimateNew
        '
        Me.itmRepairEstimateNew.Caption = "New"
        Me.itmRepairEstimateNew.Description = "Create a new repair estimate"
        Me.itmRepairEstimateNew.Id = 52
        Me.itmRepairEstimateNew.LargeGlyph = My.Resources.Resources.New32
        Me.itmRepairEstimateNew.Name = "itmRepairEstimateNew"
        '
        'itmRepairEstimateOpen
        '
        Me.itmRepairEstimateOpen.Caption = "Open"
        Me.itmRepairEstimateOpen.Description = "Open selected repair estimate"
        Me.itmRepairEstimateOpen.Id = 54
        Me.itmRepairEstimateOpen.LargeGlyph = My.Resources.Resources.Open32
        Me.itmRepairEstimateOpen.Name = "itmRepairEstimateOpen"
        '
        'itmRepairEstimateAdd
        '
        Me.itmRepairEstimateAdd.Caption = "Add"
        Me.itmRepairEstimateAdd.Description = "Add a repair estimate"
        Me.itmRepairEstimateAdd.Id = 57
        Me.itmRepairEstimateAdd.LargeGlyph = My.Resources.Resources.Add32
        Me.itmRepairEstimateAdd.Name = "itmRepairEstimateAdd"
        '
        'itmRepairEstimateDelete
        '
        Me.itmRepairEstimateDelete.Caption = "Delete"
        Me.itmRepairEstimateDelete.Description = "Delete selected repair estimate(s)"
        Me.itmRepairEstimateDelete.Id = 55
        Me.itmRepairEstimateDelete.LargeGlyph = My.Resources.Resources.Delete32
        Me.itmRepairEstimateDelete.Name = "itmRepairEstimateDelete"
        '
        'UiCostEstimates
        '
        Me.UiCostEstimates.Dock = System.Windows.Forms.DockStyle.Fill
        Me.UiCostEstimates.Entities = Nothing
        Me.UiCostEstimates.Estimates = Nothing
        Me.UiCostEstimates.Location = New System.Drawing.Point(0, 0)
        Me.UiCostEstimates.Name = "UiCostEstimates"
        Me.UiCostEstimates.PropertyLead = Nothing
        Me.UiCostEstimates.Size = New System.Drawing.Size(929, 628)
        Me.UiCostEstimates.TabIndex = 11
        '
        'uiRepairEstimate
        '
        Me.uiRepairEstimate.Dock = System.Windows.Forms.DockStyle.Fill
        Me.uiRepairEstimate.Entities = Nothing
        Me.uiRepairEstimate.Estimates = Nothing
        Me.uiRepairEstimate.Location = New System.Drawing.Point(0, 0)
        Me.uiRepairEstimate.Name = "uiRepairEstimate"
        Me.uiRepairEstimate.PropertyLead = Nothing
        Me.uiRepairEstimate.Size = New System.Drawing.Size(929, 628)
        Me.uiRepairEstimate.TabIndex = 12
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
        Me.ApplicationMenu1.ItemLinks.Add(Me.itmPrint)
        Me.ApplicationMenu1.ItemLinks.Add(Me.itmLegal)
        Me.ApplicationMenu1.ItemLinks.Add(Me.itmDirections)
        Me.ApplicationMenu1.ItemLinks.Add(Me.itmLiens, True)
        Me.ApplicationMenu1.ItemLinks.Add(Me.itmNotes)
        Me.ApplicationMenu1.ItemLinks.Add(Me.itmFiles)
        Me.ApplicationMenu1.ItemLinks.Add(Me.itmCamera)
        Me.ApplicationMenu1.ItemLinks.Add(Me.itmComparables)
        Me.ApplicationMenu1.ItemLinks.Add(Me.itmSellers)
        Me.ApplicationMenu1.ItemLinks.Add(Me.itmOffers)
        Me.ApplicationMenu1.ItemLinks.Add(Me.itmCostEstimates)
        Me.ApplicationMenu1.ItemLinks.Add(Me.itmRepairEstimates)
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
        'itmPrint
        '
        Me.itmPrint.ActAsDropDown = True
        Me.itmPrint.ButtonStyle = DevExpress.XtraBars.BarButtonStyle.DropDown
        Me.itmPrint.Caption = "Print"
        Me.itmPrint.Description = "Print options"
        Me.itmPrint.DropDownControl = Me.popPrint
        Me.itmPrint.Id = 86
        Me.itmPrint.LargeGlyph = My.Resources.Resources.Print32
        Me.itmPrint.Name = "itmPrint"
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
        'itmComparables
        '
        Me.itmComparables.ActAsDropDown = True
        Me.itmComparables.ButtonStyle = DevExpress.XtraBars.BarButtonStyle.DropDown
        Me.itmComparables.Caption = "Comparables"
        Me.itmComparables.Description = "Manage item comparable"
        Me.itmComparables.DropDownControl = Me.PopupMenu5
        Me.itmComparables.Id = 65
        Me.itmComparables.LargeGlyph = My.Resources.Resources.PropertyLead32
        Me.itmComparables.Name = "itmComparables"
        '
        'PopupMenu5
        '
        Me.PopupMenu5.ItemLinks.Add(Me.itmComparableNew)
        Me.PopupMenu5.ItemLinks.Add(Me.itmComparableOpen)
        Me.PopupMenu5.ItemLinks.Add(Me.itmComparableDelete)
        Me.PopupMenu5.ItemLinks.Add(Me.itmCompAdd, True)
        Me.PopupMenu5.ItemLinks.Add(Me.itmCompRemove)
        Me.PopupMenu5.ItemLinks.Add(Me.itmCompImport, True)
        Me.PopupMenu5.ItemLinks.Add(Me.itmCompCalculations)
        Me.PopupMenu5.Name = "PopupMenu5"
        Me.PopupMenu5.Ribbon = Me.RibbonControl
        '
        'itmComparableDelete
        '
        Me.itmComparableDelete.Caption = "Delete"
        Me.itmComparableDelete.Description = "Delete selected comparable(s)"
        Me.itmComparableDelete.Id = 72
        Me.itmComparableDelete.LargeGlyph = My.Resources.Resources.Delete32
        Me.itmComparableDelete.Name = "itmComparableDelete"
        '
        'itmSellers
        '
        Me.itmSellers.ActAsDropDown = True
        Me.itmSellers.ButtonStyle = DevExpress.XtraBars.BarButtonStyle.DropDown
        Me.itmSellers.Caption = "Property Owners"
        Me.itmSellers.Description = "Manage item sellers"
        Me.itmSellers.DropDownControl = Me.PopupMenu6
        Me.itmSellers.Id = 66
        Me.itmSellers.LargeGlyph = My.Resources.Resources.Users32
        Me.itmSellers.Name = "itmSellers"
        '
        'PopupMenu6
        '
        Me.PopupMenu6.ItemLinks.Add(Me.itmSellerNew)
        Me.PopupMenu6.ItemLinks.Add(Me.itmSellerOpen)
        Me.PopupMenu6.ItemLinks.Add(Me.itmSellerAdd)
        Me.PopupMenu6.ItemLinks.Add(Me.itmSellerRemove)
        Me.PopupMenu6.ItemLinks.Add(Me.itmSellerDelete)
        Me.PopupMenu6.Name = "PopupMenu6"
        Me.PopupMenu6.Ribbon = Me.RibbonControl
        '
        'itmOffers
        '
        Me.itmOffers.ActAsDropDown = True
        Me.itmOffers.ButtonStyle = DevExpress.XtraBars.BarButtonStyle.DropDown
        Me.itmOffers.Caption = "Offers"
        Me.itmOffers.Description = "Manage item offers"
        Me.itmOffers.DropDownControl = Me.PopupMenu7
        Me.itmOffers.Id = 67
        Me.itmOffers.LargeGlyph = My.Resources.Resources.Loan32
        Me.itmOffers.Name = "itmOffers"
        '
        'PopupMenu7
        '
        Me.PopupMenu7.ItemLinks.Add(Me.itmOfferNew)
        Me.PopupMenu7.ItemLinks.Add(Me.itmOfferOpen)
        Me.PopupMenu7.ItemLinks.Add(Me.itmOfferDelete)
        Me.PopupMenu7.Name = "PopupMenu7"
        Me.PopupMenu7.Ribbon = Me.RibbonControl
        '
        'itmCostEstimates
        '
        Me.itmCostEstimates.ActAsDropDown = True
        Me.itmCostEstimates.ButtonStyle = DevExpress.XtraBars.BarButtonStyle.DropDown
        Me.itmCostEstimates.Caption = "Cost Estimates"
        Me.itmCostEstimates.Description = "Manage item cost estimates"
        Me.itmCostEstimates.DropDownControl = Me.PopupMenu8
        Me.itmCostEstimates.Id = 68
        Me.itmCostEstimates.LargeGlyph = My.Resources.Resources.Cost32
        Me.itmCostEstimates.Name = "itmCostEstimates"
        '
        'PopupMenu8
        '
        Me.PopupMenu8.ItemLinks.Add(Me.itmCostEstimateNew)
        Me.PopupMenu8.ItemLinks.Add(Me.itmCostEstimateOpen)
        Me.PopupMenu8.ItemLinks.Add(Me.itmCostEstimateAdd)
        Me.PopupMenu8.ItemLinks.Add(Me.itmCostEstimateDelete)
        Me.PopupMenu8.Name = "PopupMenu8"
        Me.PopupMenu8.Ribbon = Me.RibbonControl
        '
        'itmRepairEstimates
        '
        Me.itmRepairEstimates.ActAsDropDown = True
        Me.itmRepairEstimates.ButtonStyle = DevExpress.XtraBars.BarButtonStyle.DropDown
        Me.itmRepairEstimates.Caption = "Repair Estimates"
        Me.itmRepairEstimates.Description = "Manage item repair estimates"
        Me.itmRepairEstimates.DropDownControl = Me.PopupMenu9
        Me.itmRepairEstimates.Id = 69
        Me.itmRepairEstimates.LargeGlyph = My.Resources.Resources.Repair32
        Me.itmRepairEstimates.Name = "itmRepairEstimates"
        '
        'PopupMenu9
        '
        Me.PopupMenu9.ItemLinks.Add(Me.itmRepairEstimateNew)
        Me.PopupMenu9.ItemLinks.Add(Me.itmRepairEstimateOpen)
        Me.PopupMenu9.ItemLinks.Add(Me.itmRepairEstimateAdd)
        Me.PopupMenu9.ItemLinks.Add(Me.itmRepairEstimateDelete)
        Me.PopupMenu9.Name = "PopupMenu9"
        Me.PopupMenu9.Ribbon = Me.RibbonControl
        '
        'itmReminders
        '
        Me.itmReminders.ActAsDropDown = True
        Me.itmReminders.ButtonStyle = DevExpress.XtraBars.BarButtonStyle.DropDown
        Me.itmReminders.Caption = "Reminders"
        Me.itmReminders.Description = "Manage item reminders"
        Me.itmReminders.DropDownControl = Me.PopupMenu10
        Me.itmReminders.Id = 83
        Me.itmReminders.LargeGlyph = My.Resources.Resources.Reminders32
        Me.itmReminders.Name = "itmReminders"
        '
        'PopupMenu10
        '
        Me.PopupMenu10.ItemLinks.Add(Me.itmReminderNew)
        Me.PopupMenu10.ItemLinks.Add(Me.itmReminderOpen)
        Me.PopupMenu10.ItemLinks.Add(Me.itmReminderDelete)
        Me.PopupMenu10.ItemLinks.Add(Me.itmReminderDay, True)
        Me.PopupMenu10.ItemLinks.Add(Me.itmReminderWeek)
        Me.PopupMenu10.ItemLinks.Add(Me.itmReminderWorkWeek)
        Me.PopupMenu10.ItemLinks.Add(Me.itmReminderMonth)
        Me.PopupMenu10.ItemLinks.Add(Me.itmReminderTimeline)
        Me.PopupMenu10.ItemLinks.Add(Me.itmReminderPrint, True)
        Me.PopupMenu10.ItemLinks.Add(Me.itmReminderPrintPreview)
        Me.PopupMenu10.Name = "PopupMenu10"
        Me.PopupMenu10.Ribbon = Me.RibbonControl
        '
        'itmReminderNew
        '
        Me.itmReminderNew.Caption = "New"
        Me.itmReminderNew.Description = "Create a new reminder"
        Me.itmReminderNew.Id = 73
        Me.itmReminderNew.LargeGlyph = My.Resources.Resources.New32
        Me.itmReminderNew.Name = "itmReminderNew"
        '
        'itmReminderOpen
        '
        Me.itmReminderOpen.Caption = "Open"
        Me.itmReminderOpen.Description = "Open selected reminder"
        Me.itmReminderOpen.Id = 74
        Me.itmReminderOpen.LargeGlyph = My.Resources.Resources.Open32
        Me.itmReminderOpen.Name = "itmReminderOpen"
        '
        'itmReminderDelete
        '
        Me.itmReminderDelete.Caption = "Delete"
        Me.itmReminderDelete.Description = "Delete selected reminder"
        Me.itmReminderDelete.Id = 75
        Me.itmReminderDelete.LargeGlyph = My.Resources.Resources.Delete32
        Me.itmReminderDelete.Name = "itmReminderDelete"
        '
        'itmReminderDay
        '
        Me.itmReminderDay.Caption = "Day"
        Me.itmReminderDay.Description = "Schedule day view"
        Me.itmReminderDay.Id = 76
        Me.itmReminderDay.LargeGlyph = My.Resources.Resources.calender32
        Me.itmReminderDay.Name = "itmReminderDay"
        '
        'itmReminderWeek
        '
        Me.itmReminderWeek.Caption = "Week"
        Me.itmReminderWeek.Description = "Schedule week view"
        Me.itmReminderWeek.Id = 77
        Me.itmReminderWeek.LargeGlyph = My.Resources.Resources.calender32
        Me.itmReminderWeek.Name = "itmReminderWeek"
        '
        'itmReminderWorkWeek
        '
        Me.itmReminderWorkWeek.Caption = "Work Week"
        Me.itmReminderWorkWeek.Description = "Schedule work week view"
        Me.itmReminderWorkWeek.Id = 78
        Me.itmReminderWorkWeek.LargeGlyph = My.Resources.Resources.calender32
        Me.itmReminderWorkWeek.Name = "itmReminderWorkWeek"
        '
        'itmReminderMonth
        '
        Me.itmReminderMonth.Caption = "Month"
        Me.itmReminderMonth.Description = "Schedule month view"
        Me.itmReminderMonth.Id = 79
        Me.itmReminderMonth.LargeGlyph = My.Resources.Resources.calender32
        Me.itmReminderMonth.Name = "itmReminderMonth"
        '
        'itmReminderTimeline
        '
        Me.itmReminderTimeline.Caption = "Timeline"
        Me.itmReminderTimeline.Description = "Schedule timeline view"
        Me.itmReminderTimeline.Id = 80
        Me.itmReminderTimeline.LargeGlyph = My.Resources.Resources.calender32
        Me.itmReminderTimeline.Name = "itmReminderTimeline"
        '
        'itmReminderPrint
        '
        Me.itmReminderPrint.Caption = "Print"
        Me.itmReminderPrint.Description = "Print reminders"
        Me.itmReminderPrint.Id = 81
        Me.itmReminderPrint.LargeGlyph = My.Resources.Resources.Print32
        Me.itmReminderPrint.Name = "itmReminderPrint"
        '
        'itmReminderPrintPreview
        '
        Me.itmReminderPrintPreview.Caption = "Print Preview"
        Me.itmReminderPrintPreview.Description = "Open print preview for reminders"
        Me.itmReminderPrintPreview.Id = 82
        Me.itmReminderPrintPreview.LargeGlyph = My.Resources.Resources.PrintPreview32
        Me.itmReminderPrintPreview.Name = "itmReminderPrintPreview"
        '
        'rbpOwners
        '
        Me.rbpOwners.Groups.AddRange(New DevExpress.XtraBars.Ribbon.RibbonPageGroup() {Me.RibbonPageGroup3})
        Me.rbpOwners.KeyTip = ""
        Me.rbpOwners.Name = "rbpOwners"
        Me.rbpOwners.Text = "Owners"
        '
        'RibbonPageGroup3
        '
        Me.RibbonPageGroup3.ItemLinks.Add(Me.itmSellerNew)
        Me.RibbonPageGroup3.ItemLinks.Add(Me.itmSellerOpen)
        Me.RibbonPageGroup3.ItemLinks.Add(Me.itmSellerAdd)
        Me.RibbonPageGroup3.ItemLinks.Add(Me.itmSellerRemove)
        Me.RibbonPageGroup3.KeyTip = ""
        Me.RibbonPageGroup3.Name = "RibbonPageGroup3"
        Me.RibbonPageGroup3.Text = "Sellers"
        '
        'RibbonPage1
        '
        Me.RibbonPage1.Groups.AddRange(New DevExpress.XtraBars.Ribbon.RibbonPageGroup() {Me.RibbonPageGroup4, Me.RibbonPageGroup6})
        Me.RibbonPage1.KeyTip = ""
        Me.RibbonPage1.Name = "RibbonPage1"
        Me.RibbonPage1.Text = "Reminders"
        '
        'RibbonPageGroup4
        '
        Me.RibbonPageGroup4.ItemLinks.Add(Me.itmReminderNew)
        Me.RibbonPageGroup4.ItemLinks.Add(Me.itmReminderOpen)
        Me.RibbonPageGroup4.ItemLinks.Add(Me.itmReminderDelete)
        Me.RibbonPageGroup4.KeyTip = ""
        Me.RibbonPageGroup4.Name = "RibbonPageGroup4"
        Me.RibbonPageGroup4.Text = "Reminders"
        '
        'RibbonPageGroup6
        '
        Me.RibbonPageGroup6.ItemLinks.Add(Me.itmReminderDay)
        Me.RibbonPageGroup6.ItemLinks.Add(Me.itmReminderWeek)
        Me.RibbonPageGroup6.ItemLinks.Add(Me.itmReminderWorkWeek)
        Me.RibbonPageGroup6.ItemLinks.Add(Me.itmReminderMonth)
        Me.RibbonPageGroup6.KeyTip = ""
        Me.RibbonPageGroup6.Name = "RibbonPageGroup6"
        Me.RibbonPageGroup6.Text = "Views"
        '
        'UiSchedule1
        '
        Me.UiSchedule1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.UiSchedule1.Location = New System.Drawing.Point(0, 0)
        Me.UiSchedule1.Name = "UiSchedule1"
        Me.UiSchedule1.Size = New System.Drawing.Size(929, 628)
        Me.UiSchedule1.TabIndex = 13
        '
        'itmCustomize
        '
        Me.itmCustomize.Caption = "Customize"
        Me.itmCustomize.Description = "Change layout"
        Me.itmCustomize.Id = 87
        Me.itmCustomize.LargeGlyph = My.Resources.Resources.Customization32
        Me.itmCustomize.Name = "itmCustomize"
        '
        'frmPropertyLead
        '
        Me.ClientSize = New System.Drawing.Size(929, 796)
        Me.ControlBox = False
        Me.Name = "frmPropertyLead"
        Me.Text = "Home"
        CType(Me.ClientPanel, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ClientPanel.ResumeLayout(False)
        CType(Me.popPrint, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ApplicationMenu1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PopupMenu1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PopupMenu2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PopupMenu3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PopupMenu4, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PopupMenu5, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PopupMenu6, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PopupMenu7, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PopupMenu8, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PopupMenu9, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PopupMenu10, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
End Class
