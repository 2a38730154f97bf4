<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmComparable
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmComparable))
        Me.itmPropertyNew = New DevExpress.XtraBars.BarButtonItem()
        Me.itmPropertySave = New DevExpress.XtraBars.BarButtonItem()
        Me.itmPropertyRefresh = New DevExpress.XtraBars.BarButtonItem()
        Me.itmPropertyDelete = New DevExpress.XtraBars.BarButtonItem()
        Me.itmPropertyClose = New DevExpress.XtraBars.BarButtonItem()
        Me.rbpPictures = New DevExpress.XtraBars.Ribbon.RibbonPage()
        Me.rpgPicture = New DevExpress.XtraBars.Ribbon.RibbonPageGroup()
        Me.itmImageLoad = New DevExpress.XtraBars.BarButtonItem()
        Me.itmImagePrev = New DevExpress.XtraBars.BarButtonItem()
        Me.itmImageNext = New DevExpress.XtraBars.BarButtonItem()
        Me.itmImageDelete = New DevExpress.XtraBars.BarButtonItem()
        Me.itmCompAdd = New DevExpress.XtraBars.BarButtonItem()
        Me.popPrint = New DevExpress.XtraBars.PopupMenu(Me.components)
        Me.UiPropertyPicture1 = New AlneLio.RealEstate.BelnoZo.UIPropertyPicture()
        Me.RibbonPageGroup5 = New DevExpress.XtraBars.Ribbon.RibbonPageGroup()
        Me.RibbonPage1 = New DevExpress.XtraBars.Ribbon.RibbonPage()
        Me.UiDirections1 = New AlneLio.RealEstate.BelnoZo.uiDirections()
        Me.UiPropertyInformation1 = New AlneLio.RealEstate.BelnoZo.uiComparableDetail()
        Me.ApplicationMenu1 = New DevExpress.XtraBars.Ribbon.ApplicationMenu(Me.components)
        Me.itmPicture = New DevExpress.XtraBars.BarButtonItem()
        Me.PopupMenu1 = New DevExpress.XtraBars.PopupMenu(Me.components)
        Me.itmCustomize = New DevExpress.XtraBars.BarButtonItem()
        CType(Me.ClientPanel, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.ClientPanel.SuspendLayout()
        CType(Me.popPrint, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ApplicationMenu1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PopupMenu1, System.ComponentModel.ISupportInitialize).BeginInit()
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
        Me.RibbonControl.Items.AddRange(New DevExpress.XtraBars.BarItem() {Me.itmPropertyNew, Me.itmPropertySave, Me.itmPropertyRefresh, Me.itmPropertyDelete, Me.itmPropertyClose, Me.itmImageLoad, Me.itmImagePrev, Me.itmImageNext, Me.itmImageDelete, Me.itmCompAdd, Me.itmPicture, Me.itmCustomize})
        Me.RibbonControl.MaxItemId = 54
        Me.RibbonControl.Pages.AddRange(New DevExpress.XtraBars.Ribbon.RibbonPage() {Me.rbpPictures, Me.RibbonPage1})
        Me.RibbonControl.Size = New System.Drawing.Size(925, 143)
        '
        'RibbonToolbar
        '
        Me.RibbonControl.Toolbar.ItemLinks.Add(Me.itmPropertyNew)
        Me.RibbonControl.Toolbar.ItemLinks.Add(Me.itmPropertySave)
        Me.RibbonControl.Toolbar.ItemLinks.Add(Me.itmPropertyClose)
        '
        'ClientPanel
        '
        Me.ClientPanel.Controls.Add(Me.UiPropertyInformation1)
        Me.ClientPanel.Controls.Add(Me.UiDirections1)
        Me.ClientPanel.Controls.Add(Me.UiPropertyPicture1)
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
        Me.itmImageLoad.Description = "Load new image"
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
        'itmCompAdd
        '
        Me.itmCompAdd.Caption = "Add"
        Me.itmCompAdd.Id = 34
        Me.itmCompAdd.LargeGlyph = My.Resources.Resources.Add32
        Me.itmCompAdd.Name = "itmCompAdd"
        '
        'popPrint
        '
        Me.popPrint.Name = "popPrint"
        Me.popPrint.Ribbon = Me.RibbonControl
        '
        'UiPropertyPicture1
        '
        Me.UiPropertyPicture1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.UiPropertyPicture1.Location = New System.Drawing.Point(0, 0)
        Me.UiPropertyPicture1.Name = "UiPropertyPicture1"
        Me.UiPropertyPicture1.Size = New System.Drawing.Size(925, 628)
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
        'RibbonPage1
        '
        Me.RibbonPage1.KeyTip = ""
        Me.RibbonPage1.Name = "RibbonPage1"
        Me.RibbonPage1.Text = "Directions"
        '
        'UiDirections1
        '
        Me.UiDirections1.Direction = resources.GetString("UiDirections1.Direction")
        Me.UiDirections1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.UiDirections1.Location = New System.Drawing.Point(0, 0)
        Me.UiDirections1.Name = "UiDirections1"
        Me.UiDirections1.Size = New System.Drawing.Size(925, 628)
        Me.UiDirections1.TabIndex = 10
        '
        'UiPropertyInformation1
        '
        Me.UiPropertyInformation1.Address = ""
        Me.UiPropertyInformation1.Area = ""
        Me.UiPropertyInformation1.Baths = "0"
        Me.UiPropertyInformation1.Beds = "0"
        Me.UiPropertyInformation1.City = ""
        Me.UiPropertyInformation1.Cooling = ""
        Me.UiPropertyInformation1.County = ""
        Me.UiPropertyInformation1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.UiPropertyInformation1.DOM = 0
        Me.UiPropertyInformation1.Exterior = ""
        Me.UiPropertyInformation1.Foundation = ""
        Me.UiPropertyInformation1.Garage = ""
        Me.UiPropertyInformation1.Heating = ""
        Me.UiPropertyInformation1.Insurance = ""
        Me.UiPropertyInformation1.ListingAmount = New Decimal(New Integer() {0, 0, 0, 0})
        Me.UiPropertyInformation1.ListingDate = New Date(CType(0, Long))
        Me.UiPropertyInformation1.Location = New System.Drawing.Point(0, 0)
        Me.UiPropertyInformation1.LotSize = ""
        Me.UiPropertyInformation1.MLSNumber = ""
        Me.UiPropertyInformation1.Name = "UiPropertyInformation1"
        Me.UiPropertyInformation1.PropertyStyle = ""
        Me.UiPropertyInformation1.PropertyType = ""
        Me.UiPropertyInformation1.Size = New System.Drawing.Size(925, 628)
        Me.UiPropertyInformation1.SoldDate = New Date(CType(0, Long))
        Me.UiPropertyInformation1.SoldPrice = New Decimal(New Integer() {0, 0, 0, 0})
        Me.UiPropertyInformation1.SquareFeet = "0"
        Me.UiPropertyInformation1.State = ""
        Me.UiPropertyInformation1.TabIndex = 11
        Me.UiPropertyInformation1.TaxAssessment = ""
        Me.UiPropertyInformation1.Taxes = ""
        Me.UiPropertyInformation1.TotalRooms = "0"
        Me.UiPropertyInformation1.Year = ""
        Me.UiPropertyInformation1.Zip = ""
        '
        'ApplicationMenu1
        '
        Me.ApplicationMenu1.BottomPaneControlContainer = Nothing
        Me.ApplicationMenu1.ItemLinks.Add(Me.itmPropertyNew)
        Me.ApplicationMenu1.ItemLinks.Add(Me.itmPropertySave)
        Me.ApplicationMenu1.ItemLinks.Add(Me.itmPropertyRefresh)
        Me.ApplicationMenu1.ItemLinks.Add(Me.itmCustomize, True)
        Me.ApplicationMenu1.ItemLinks.Add(Me.itmPicture)
        Me.ApplicationMenu1.ItemLinks.Add(Me.itmPropertyDelete, True)
        Me.ApplicationMenu1.ItemLinks.Add(Me.itmPropertyClose)
        Me.ApplicationMenu1.MenuDrawMode = DevExpress.XtraBars.MenuDrawMode.LargeImagesTextDescription
        Me.ApplicationMenu1.Name = "ApplicationMenu1"
        Me.ApplicationMenu1.Ribbon = Me.RibbonControl
        Me.ApplicationMenu1.RightPaneControlContainer = Nothing
        Me.ApplicationMenu1.RightPaneWidth = 240
        Me.ApplicationMenu1.ShowRightPane = True
        '
        'itmPicture
        '
        Me.itmPicture.ActAsDropDown = True
        Me.itmPicture.ButtonStyle = DevExpress.XtraBars.BarButtonStyle.DropDown
        Me.itmPicture.Caption = "Picture"
        Me.itmPicture.Description = "Manage property pictures"
        Me.itmPicture.DropDownControl = Me.PopupMenu1
        Me.itmPicture.Id = 52
        Me.itmPicture.LargeGlyph = My.Resources.Resources.Camera32
        Me.itmPicture.Name = "itmPicture"
        '
        'PopupMenu1
        '
        Me.PopupMenu1.ItemLinks.Add(Me.itmImageLoad)
        Me.PopupMenu1.ItemLinks.Add(Me.itmImagePrev)
        Me.PopupMenu1.ItemLinks.Add(Me.itmImageNext)
        Me.PopupMenu1.ItemLinks.Add(Me.itmImageDelete)
        Me.PopupMenu1.Name = "PopupMenu1"
        Me.PopupMenu1.Ribbon = Me.RibbonControl
        '
        'itmCustomize
        '
        Me.itmCustomize.Caption = "Customize"
        Me.itmCustomize.Description = "Change layout"
        Me.itmCustomize.Id = 53
        Me.itmCustomize.LargeGlyph = My.Resources.Resources.Customization32
        Me.itmCustomize.Name = "itmCustomize"
        '
        'frmComparable
        '
        Me.ClientSize = New System.Drawing.Size(925, 796)
        Me.ControlBox = False
        Me.Name = "frmComparable"
        Me.Text = "Home"
        CType(Me.ClientPanel, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ClientPanel.ResumeLayout(False)
        CType(Me.popPrint, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ApplicationMenu1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PopupMenu1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents itmPropertySave As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents itmPropertyRefresh As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents itmPropertyDelete As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents itmPropertyClose As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents rbpPictures As DevExpress.XtraBars.Ribbon.RibbonPage
    Friend WithEvents itmImageLoad As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents itmImagePrev As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents itmImageNext As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents itmImageDelete As DevExpress.XtraBars.BarButtonItem
    Protected WithEvents itmPropertyNew As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents popPrint As DevExpress.XtraBars.PopupMenu
    Friend WithEvents itmCompAdd As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents UiPropertyPicture1 As UIPropertyPicture
    Friend WithEvents rpgPicture As DevExpress.XtraBars.Ribbon.RibbonPageGroup
    Friend WithEvents RibbonPageGroup5 As DevExpress.XtraBars.Ribbon.RibbonPageGroup
    Friend WithEvents RibbonPage1 As DevExpress.XtraBars.Ribbon.RibbonPage
    Friend WithEvents UiDirections1 As uiDirections
    Friend WithEvents UiPropertyInformation1 As uiComparableDetail
    Friend WithEvents ApplicationMenu1 As DevExpress.XtraBars.Ribbon.ApplicationMenu
    Friend WithEvents itmPicture As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents PopupMenu1 As DevExpress.XtraBars.PopupMenu
    Friend WithEvents itmCustomize As DevExpress.XtraBars.BarButtonItem
End Class
