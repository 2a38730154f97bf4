Imports DevExpress.XtraBars.Ribbon

<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmMain
    Inherits DevExpress.XtraBars.Ribbon.RibbonForm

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
        Dim GalleryItemGroup1 As DevExpress.XtraBars.Ribbon.GalleryItemGroup = New DevExpress.XtraBars.Ribbon.GalleryItemGroup
        Dim GalleryItemGroup2 As DevExpress.XtraBars.Ribbon.GalleryItemGroup = New DevExpress.XtraBars.Ribbon.GalleryItemGroup
        Dim GalleryItemGroup3 As DevExpress.XtraBars.Ribbon.GalleryItemGroup = New DevExpress.XtraBars.Ribbon.GalleryItemGroup
        Dim GalleryItemGroup4 As DevExpress.XtraBars.Ribbon.GalleryItemGroup = New DevExpress.XtraBars.Ribbon.GalleryItemGroup
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmMain))
        Me.RibbonControl = New DevExpress.XtraBars.Ribbon.RibbonControl
        Me.ApplicationMenu1 = New DevExpress.XtraBars.Ribbon.ApplicationMenu(Me.components)
        Me.itmNew = New DevExpress.XtraBars.BarButtonItem
        Me.itmOpen = New DevExpress.XtraBars.BarButtonItem
        Me.itmSearch = New DevExpress.XtraBars.BarButtonItem
        Me.PopupMenu2 = New DevExpress.XtraBars.PopupMenu(Me.components)
        Me.itmSearchSellers = New DevExpress.XtraBars.BarButtonItem
        Me.itmSearchProperties = New DevExpress.XtraBars.BarButtonItem
        Me.itmSearchBuyer = New DevExpress.XtraBars.BarButtonItem
        Me.itmSearchLenders = New DevExpress.XtraBars.BarButtonItem
        Me.itmReminders = New DevExpress.XtraBars.BarButtonItem
        Me.itmArea = New DevExpress.XtraBars.BarButtonItem
        Me.itmUsers = New DevExpress.XtraBars.BarButtonItem
        Me.itmScheduledLetters = New DevExpress.XtraBars.BarButtonItem
        Me.itmMailCampaigns = New DevExpress.XtraBars.BarButtonItem
        Me.itmBackupData = New DevExpress.XtraBars.BarButtonItem
        Me.itmRestoreData = New DevExpress.XtraBars.BarButtonItem
        Me.itmClose = New DevExpress.XtraBars.BarButtonItem
        Me.rgbiSkins = New DevExpress.XtraBars.RibbonGalleryBarItem
        Me.rgbiContacts = New DevExpress.XtraBars.RibbonGalleryBarItem
        Me.rgbiProperties = New DevExpress.XtraBars.RibbonGalleryBarItem
        Me.RibbonPage1 = New DevExpress.XtraBars.Ribbon.RibbonPage
        Me.rpgSkins = New DevExpress.XtraBars.Ribbon.RibbonPageGroup
        Me.rpgContacts = New DevExpress.XtraBars.Ribbon.RibbonPageGroup
        Me.rpgProperties = New DevExpress.XtraBars.Ribbon.RibbonPageGroup
        Me.PopupMenu1 = New DevExpress.XtraBars.PopupMenu(Me.components)
        Me.RibbonStatusBar = New DevExpress.XtraBars.Ribbon.RibbonStatusBar
        Me.ClientPanel = New DevExpress.XtraEditors.PanelControl
        Me.DefaultLookAndFeel1 = New DevExpress.LookAndFeel.DefaultLookAndFeel(Me.components)
        CType(Me.ApplicationMenu1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PopupMenu2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PopupMenu1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ClientPanel, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'RibbonControl
        '
        Me.RibbonControl.ApplicationButtonDropDownControl = Me.ApplicationMenu1
        Me.RibbonControl.ApplicationButtonKeyTip = ""
        Me.RibbonControl.ApplicationCaption = "Home"
        Me.RibbonControl.ApplicationIcon = My.Resources.Resources.TigerBlue32
        Me.RibbonControl.Items.AddRange(New DevExpress.XtraBars.BarItem() {Me.itmNew, Me.itmOpen, Me.itmClose, Me.itmBackupData, Me.itmRestoreData, Me.rgbiSkins, Me.rgbiContacts, Me.rgbiProperties, Me.itmSearch, Me.itmSearchBuyer, Me.itmSearchSellers, Me.itmSearchProperties, Me.itmSearchLenders, Me.itmArea, Me.itmUsers, Me.itmReminders, Me.itmMailCampaigns, Me.itmScheduledLetters})
        Me.RibbonControl.Location = New System.Drawing.Point(0, 0)
        Me.RibbonControl.MaxItemId = 19
        Me.RibbonControl.Name = "RibbonControl"
        Me.RibbonControl.Pages.AddRange(New DevExpress.XtraBars.Ribbon.RibbonPage() {Me.RibbonPage1})
        Me.RibbonControl.SelectedPage = Me.RibbonPage1
        Me.RibbonControl.Size = New System.Drawing.Size(837, 149)
        Me.RibbonControl.Toolbar.ItemLinks.Add(Me.itmNew)
        Me.RibbonControl.Toolbar.ItemLinks.Add(Me.itmOpen)
        Me.RibbonControl.Toolbar.ItemLinks.Add(Me.itmClose)
        '
        'ApplicationMenu1
        '
        Me.ApplicationMenu1.BottomPaneControlContainer = Nothing
        Me.ApplicationMenu1.ItemLinks.Add(Me.itmNew)
        Me.ApplicationMenu1.ItemLinks.Add(Me.itmOpen)
        Me.ApplicationMenu1.ItemLinks.Add(Me.itmSearch)
        Me.ApplicationMenu1.ItemLinks.Add(Me.itmReminders, True)
        Me.ApplicationMenu1.ItemLinks.Add(Me.itmArea)
        Me.ApplicationMenu1.ItemLinks.Add(Me.itmUsers)
        Me.ApplicationMenu1.ItemLinks.Add(Me.itmScheduledLetters, True)
        Me.ApplicationMenu1.ItemLinks.Add(Me.itmMailCampaigns)
        Me.ApplicationMenu1.ItemLinks.Add(Me.itmBackupData, True)
        Me.ApplicationMenu1.ItemLinks.Add(Me.itmRestoreData)
        Me.ApplicationMenu1.ItemLinks.Add(Me.itmClose, True)
        Me.ApplicationMenu1.MenuAppearance.MenuBar.Options.UseTextOptions = True
        Me.ApplicationMenu1.MenuAppearance.MenuBar.TextOptions.VAlignment = DevExpress.Utils.VertAlignment.Bottom
        Me.ApplicationMenu1.MenuDrawMode = DevExpress.XtraBars.MenuDrawMode.LargeImagesTextDescription
        Me.ApplicationMenu1.Name = "ApplicationMenu1"
        Me.ApplicationMenu1.Ribbon = Me.RibbonControl
        Me.ApplicationMenu1.RightPaneControlContainer = Nothing
        Me.ApplicationMenu1.RightPaneWidth = 240
        Me.ApplicationMenu1.ShowRightPane = True
        '
        'itmNew
        '
        Me.itmNew.Caption = "&New"
        Me.itmNew.Description = "Create A New Item"
        Me.itmNew.Glyph = My.Resources.Resources.New16
        Me.itmNew.Id = 0
        Me.itmNew.LargeGlyph = My.Resources.Resources.New32
        Me.itmNew.Name = "itmNew"
        '
        'itmOpen
        '
        Me.itmOpen.Caption = "&Open"
        Me.itmOpen.Description = "Opens A List Of Existing Items"
        Me.itmOpen.Glyph = My.Resources.Resources.Open16
        Me.itmOpen.Id = 1
        Me.itmOpen.LargeGlyph = My.Resources.Resources.Open32
        Me.itmOpen.Name = "itmOpen"
        '
        'itmSearch
        '
        Me.itmSearch.ActAsDropDown = True
        Me.itmSearch.ButtonStyle = DevExpress.XtraBars.BarButtonStyle.DropDown
        Me.itmSearch.Caption = "Search"
        Me.itmSearch.Description = "Quickly Search Information"
        Me.itmSearch.DropDownControl = Me.PopupMenu2
        Me.itmSearch.Id = 9
        Me.itmSearch.LargeGlyph = My.Resources.Resources.Search32
        Me.itmSearch.Name = "itmSearch"
        '
        'PopupMenu2
        '
        Me.PopupMenu2.ItemLinks.Add(Me.itmSearchSellers)
        Me.PopupMenu2.ItemLinks.Add(Me.itmSearchProperties)
        Me.PopupMenu2.ItemLinks.Add(Me.itmSearchBuyer)
        Me.PopupMenu2.ItemLinks.Add(Me.itmSearchLenders)
        Me.PopupMenu2.Name = "PopupMenu2"
        Me.PopupMenu2.Ribbon = Me.RibbonControl
        '
        'itmSearchSellers
        '
        Me.itmSearchSellers.Caption = "Sellers"
        Me.itmSearchSellers.Description = "Search All Sellers"
        Me.itmSearchSellers.Id = 11
        Me.itmSearchSellers.LargeGlyph = My.Resources.Resources.SellerSearch32
        Me.itmSearchSellers.Name = "itmSearchSellers"
        '
        'itmSearchProperties
        '
        Me.itmSearchProperties.Caption = "Properties"
        Me.itmSearchProperties.Description = "Search All Properties"
        Me.itmSearchProperties.Id = 12
        Me.itmSearchProperties.LargeGlyph = My.Resources.Resources.PropertySearch32
        Me.itmSearchProperties.Name = "itmSearchProperties"
        '
        'itmSearchBuyer
        '
        Me.itmSearchBuyer.Caption = "Buyers"
        Me.itmSearchBuyer.Description = "Search All Buyers"
        Me.itmSearchBuyer.Id = 10
        Me.itmSearchBuyer.LargeGlyph = My.Resources.Resources.BuyerSearch32
        Me.itmSearchBuyer.Name = "itmSearchBuyer"
        '
        'itmSearchLenders
        '
        Me.itmSearchLenders.Caption = "Lenders"
        Me.itmSearchLenders.Description = "Search All Lenders"
        Me.itmSearchLenders.Id = 13
        Me.itmSearchLenders.LargeGlyph = My.Resources.Resources.LenderSearch32
        Me.itmSearchLenders.Name = "itmSearchLenders"
        '
        'itmReminders
        '
        Me.itmReminders.Caption = "Reminders"
        Me.itmReminders.Description = "List of scheduled tasks"
        Me.itmReminders.Id = 16
        Me.itmReminders.LargeGlyph = My.Resources.Resources.Reminders32
        Me.itmReminders.Name = "itmReminders"
        '
        'itmArea
        '
        Me.itmArea.Caption = "Area"
        Me.itmArea.Description = "List of different neighborhoods"
        Me.itmArea.Id = 14
        Me.itmArea.LargeGlyph = My.Resources.Resources.Area32
        Me.itmArea.Name = "itmArea"
        '
        'itmUsers
        '
        Me.itmUsers.Caption = "Users"
        Me.itmUsers.Description = "List of current software users"
        Me.itmUsers.Id = 15
        Me.itmUsers.LargeGlyph = My.Resources.Resources.Users32
        Me.itmUsers.Name = "itmUsers"
        '
        'itmScheduledLetters
        '
        Me.itmScheduledLetters.Caption = "Scheduled Letters"
        Me.itmScheduledLetters.Description = "Scheduled letters to be printed and mailed"
        Me.itmScheduledLetters.Id = 18
        Me.itmScheduledLetters.LargeGlyph = My.Resources.Resources.LetterSchedule32
        Me.itmScheduledLetters.Name = "itmScheduledLetters"
        '
        'itmMailCampaigns
        '
        Me.itmMailCampaigns.Caption = "Mail Campaigns"
        Me.itmMailCampaigns.Description = "Grouped sets of letters to be mailed"
        Me.itmMailCampaigns.Id = 17
        Me.itmMailCampaigns.LargeGlyph = My.Resources.Resources.MailCampaign32
        Me.itmMailCampaigns.Name = "itmMailCampaigns"
        '
        'itmBackupData
        '
        Me.itmBackupData.Caption = "&Backup Data"
        Me.itmBackupData.Description = "Backup Your Entire Database"
        Me.itmBackupData.Id = 3
        Me.itmBackupData.LargeGlyph = My.Resources.Resources.DataBackup32
        Me.itmBackupData.Name = "itmBackupData"
        '
        'itmRestoreData
        '
        Me.itmRestoreData.Caption = "&Restore Data"
        Me.itmRestoreData.Description = "Restore From A Prior Backup"
        Me.itmRestoreData.Id = 4
        Me.itmRestoreData.LargeGlyph = My.Resources.Resources.DataRestore32
        Me.itmRestoreData.Name = "itmRestoreData"
        '
        'itmClose
        '
        Me.itmClose.Caption = "&Close"
        Me.itmClose.Description = "Shuts Down The Application"
        Me.itmClose.Glyph = My.Resources.Resources.Close16
        Me.itmClose.Id = 2
        Me.itmClose.LargeGlyph = My.Resources.Resources.Close32
        Me.itmClose.Name = "itmClose"
        '
        'rgbiSkins
        '
        Me.rgbiSkins.Caption = "Skins"
        Me.rgbiSkins.Gallery.AllowHoverImages = True
        Me.rgbiSkins.Gallery.ColumnCount = 3
        Me.rgbiSkins.Gallery.FixedHoverImageSize = False
        GalleryItemGroup1.Caption = "Main Skins"
        GalleryItemGroup2.Caption = "Office Skins"
        Me.rgbiSkins.Gallery.Groups.AddRange(New DevExpress.XtraBars.Ribbon.GalleryItemGroup() {GalleryItemGroup1, GalleryItemGroup2})
        Me.rgbiSkins.Gallery.ImageSize = New System.Drawing.Size(32, 32)
        Me.rgbiSkins.Gallery.ItemImageLocation = DevExpress.Utils.Locations.Top
        Me.rgbiSkins.Gallery.RowCount = 4
        Me.rgbiSkins.Id = 6
        Me.rgbiSkins.Name = "rgbiSkins"
        '
        'rgbiContacts
        '
        Me.rgbiContacts.Caption = "Contacts"
        GalleryItemGroup3.Caption = "Contacts"
        Me.rgbiContacts.Gallery.Groups.AddRange(New DevExpress.XtraBars.Ribbon.GalleryItemGroup() {GalleryItemGroup3})
        Me.rgbiContacts.Gallery.HoverImageSize = New System.Drawing.Size(60, 60)
        Me.rgbiContacts.Gallery.ImageSize = New System.Drawing.Size(40, 40)
        Me.rgbiContacts.Gallery.ItemImageLocation = DevExpress.Utils.Locations.Top
        Me.rgbiContacts.Gallery.RowCount = 5
        Me.rgbiContacts.Id = 7
        Me.rgbiContacts.Name = "rgbiContacts"
        '
        'rgbiProperties
        '
        Me.rgbiProperties.Caption = "Properties"
        Me.rgbiProperties.Gallery.ColumnCount = 4
        GalleryItemGroup4.Caption = "Properties"
        Me.rgbiProperties.Gallery.Groups.AddRange(New DevExpress.XtraBars.Ribbon.GalleryItemGroup() {GalleryItemGroup4})
        Me.rgbiProperties.Gallery.HoverImageSize = New System.Drawing.Size(60, 60)
        Me.rgbiProperties.Gallery.ImageSize = New System.Drawing.Size(40, 40)
        Me.rgbiProperties.Gallery.ItemImageLocation = DevExpress.Utils.Locations.Top
        Me.rgbiProperties.Gallery.RowCount = 2
        Me.rgbiProperties.Id = 8
        Me.rgbiProperties.Name = "rgbiProperties"
        '
        'RibbonPage1
        '
        Me.RibbonPage1.Groups.AddRange(New DevExpress.XtraBars.Ribbon.RibbonPageGroup() {Me.rpgSkins, Me.rpgContacts, Me.rpgProperties})
        Me.RibbonPage1.KeyTip = ""
        Me.RibbonPage1.Name = "RibbonPage1"
        Me.RibbonPage1.Text = "Home"
        '
        'rpgSkins
        '
        Me.rpgSkins.ItemLinks.Add(Me.rgbiSkins)
        Me.rpgSkins.KeyTip = ""
        Me.rpgSkins.Name = "rpgSkins"
        Me.rpgSkins.Text = "Skins"
        '
        'rpgContacts
        '
        Me.rpgContacts.ItemLinks.Add(Me.rgbiContacts)
        Me.rpgContacts.KeyTip = ""
        Me.rpgContacts.Name = "rpgContacts"
        Me.rpgContacts.Text = "Contacts"
        '
        'rpgProperties
        '
        Me.rpgProperties.ItemLinks.Add(Me.rgbiProperties)
        Me.rpgProperties.KeyTip = ""
        Me.rpgProperties.Name = "rpgProperties"
        Me.rpgProperties.Text = "Properties"
        '
        'PopupMenu1
        '
        Me.PopupMenu1.ItemLinks.Add(Me.itmNew)
        Me.PopupMenu1.ItemLinks.Add(Me.itmOpen)
        Me.PopupMenu1.ItemLinks.Add(Me.itmClose)
        Me.PopupMenu1.MenuDrawMode = DevExpress.XtraBars.MenuDrawMode.LargeImagesText
        Me.PopupMenu1.Name = "PopupMenu1"
        Me.PopupMenu1.Ribbon = Me.RibbonControl
        '
        'RibbonStatusBar
        '
        Me.RibbonStatusBar.Location = New System.Drawing.Point(0, 544)
        Me.RibbonStatusBar.Name = "RibbonStatusBar"
        Me.RibbonStatusBar.Ribbon = Me.RibbonControl
        Me.RibbonStatusBar.Size = New System.Drawing.Size(837, 23)
        '
        'ClientPanel
        '
        Me.ClientPanel.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.ClientPanel.Dock = System.Windows.Forms.DockStyle.Fill
        Me.ClientPanel.Location = New System.Drawing.Point(0, 149)
        Me.ClientPanel.Name = "ClientPanel"
        Me.ClientPanel.Size = New System.Drawing.Size(837, 395)
        Me.ClientPanel.TabIndex = 2
        '
        'DefaultLookAndFeel1
        '
        Me.DefaultLookAndFeel1.LookAndFeel.SkinName = "Office 2007 Black"
        '
        'frmMain
        '
        Me.AutoScroll = True
        Me.ClientSize = New System.Drawing.Size(837, 567)
        Me.ControlBox = False
        Me.Controls.Add(Me.ClientPanel)
        Me.Controls.Add(Me.RibbonStatusBar)
        Me.Controls.Add(Me.RibbonControl)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.None
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "frmMain"
        Me.Ribbon = Me.RibbonControl
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.StatusBar = Me.RibbonStatusBar
        Me.Text = "Home"
        Me.WindowState = System.Windows.Forms.FormWindowState.Maximized
        CType(Me.ApplicationMenu1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PopupMenu2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PopupMenu1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ClientPanel, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents RibbonStatusBar As DevExpress.XtraBars.Ribbon.RibbonStatusBar
    Friend WithEvents ClientPanel As DevExpress.XtraEditors.PanelControl
    Friend WithEvents RibbonControl As DevExpress.XtraBars.Ribbon.RibbonControl
    Friend WithEvents itmNew As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents itmOpen As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents itmClose As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents itmBackupData As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents itmRestoreData As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents RibbonPage1 As DevExpress.XtraBars.Ribbon.RibbonPage
    Friend WithEvents rgbiSkins As DevExpress.XtraBars.RibbonGalleryBarItem
    Friend WithEvents rpgSkins As DevExpress.XtraBars.Ribbon.RibbonPageGroup
    Friend WithEvents ApplicationMenu1 As DevExpress.XtraBars.Ribbon.ApplicationMenu
    Friend WithEvents PopupMenu1 As DevExpress.XtraBars.PopupMenu
    Friend WithEvents rgbiContacts As DevExpress.XtraBars.RibbonGalleryBarItem
    Friend WithEvents rpgContacts As DevExpress.XtraBars.Ribbon.RibbonPageGroup
    Friend WithEvents rgbiProperties As DevExpress.XtraBars.RibbonGalleryBarItem
    Friend WithEvents rpgProperties As DevExpress.XtraBars.Ribbon.RibbonPageGroup
    Friend WithEvents itmSearch As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents itmSearchBuyer As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents itmSearchSellers As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents itmSearchProperties As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents itmSearchLenders As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents PopupMenu2 As DevExpress.XtraBars.PopupMenu
    Friend WithEvents itmArea As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents itmUsers As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents itmReminders As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents itmScheduledLetters As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents itmMailCampaigns As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents DefaultLookAndFeel1 As DevExpress.LookAndFeel.DefaultLookAndFeel

End Class
