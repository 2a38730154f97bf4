<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmMaterial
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
        Me.components = New System.ComponentModel.Container()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmMaterial))
        Me.itmNew = New DevExpress.XtraBars.BarButtonItem()
        Me.itmRefresh = New DevExpress.XtraBars.BarButtonItem()
        Me.itmSave = New DevExpress.XtraBars.BarButtonItem()
        Me.itmDelete = New DevExpress.XtraBars.BarButtonItem()
        Me.itmClose = New DevExpress.XtraBars.BarButtonItem()
        Me.itmPictureNew = New DevExpress.XtraBars.BarButtonItem()
        Me.itmPicturePrevious = New DevExpress.XtraBars.BarButtonItem()
        Me.itmPictureNext = New DevExpress.XtraBars.BarButtonItem()
        Me.itmPictureDelete = New DevExpress.XtraBars.BarButtonItem()
        Me.UiMaterialDetail1 = New uiMaterialDetail()
        Me.RibbonPage1 = New DevExpress.XtraBars.Ribbon.RibbonPage()
        Me.RibbonPageGroup4 = New DevExpress.XtraBars.Ribbon.RibbonPageGroup()
        Me.itmSupplierNew = New DevExpress.XtraBars.BarButtonItem()
        Me.itmSupplierOpen = New DevExpress.XtraBars.BarButtonItem()
        Me.itmSupplierAdd = New DevExpress.XtraBars.BarButtonItem()
        Me.itmSupplierRemove = New DevExpress.XtraBars.BarButtonItem()
        Me.UiSupplierMaterialList1 = New uiSupplierMaterialList()
        Me.ApplicationMenu1 = New DevExpress.XtraBars.Ribbon.ApplicationMenu(Me.components)
        Me.itmPictures = New DevExpress.XtraBars.BarButtonItem()
        Me.PopupMenu2 = New DevExpress.XtraBars.PopupMenu(Me.components)
        Me.itmSuppliers = New DevExpress.XtraBars.BarButtonItem()
        Me.PopupMenu1 = New DevExpress.XtraBars.PopupMenu(Me.components)
        Me.itmCustomize = New DevExpress.XtraBars.BarButtonItem()
        CType(Me.ClientPanel, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.ClientPanel.SuspendLayout()
        CType(Me.ApplicationMenu1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PopupMenu2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PopupMenu1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'RibbonStatusBar
        '
        Me.RibbonStatusBar.Location = New System.Drawing.Point(0, 497)
        Me.RibbonStatusBar.Size = New System.Drawing.Size(677, 25)
        '
        'RibbonPageGroup1
        '
        Me.RibbonPageGroup1.ItemLinks.Add(Me.itmNew)
        Me.RibbonPageGroup1.ItemLinks.Add(Me.itmRefresh)
        Me.RibbonPageGroup1.ItemLinks.Add(Me.itmSave)
        Me.RibbonPageGroup1.ItemLinks.Add(Me.itmDelete)
        Me.RibbonPageGroup1.ItemLinks.Add(Me.itmClose)
        '
        'RibbonControl
        '
        Me.RibbonControl.ApplicationButtonDropDownControl = Me.ApplicationMenu1
        Me.RibbonControl.Items.AddRange(New DevExpress.XtraBars.BarItem() {Me.itmNew, Me.itmRefresh, Me.itmSave, Me.itmDelete, Me.itmClose, Me.itmPictureNew, Me.itmPictureNext, Me.itmPicturePrevious, Me.itmPictureDelete, Me.itmSupplierNew, Me.itmSupplierAdd, Me.itmSupplierRemove, Me.itmSupplierOpen, Me.itmPictures, Me.itmSuppliers, Me.itmCustomize})
        Me.RibbonControl.MaxItemId = 22
        Me.RibbonControl.Pages.AddRange(New DevExpress.XtraBars.Ribbon.RibbonPage() {Me.RibbonPage1})
        Me.RibbonControl.Size = New System.Drawing.Size(677, 143)
        Me.RibbonControl.Toolbar.ItemLinks.Add(Me.itmNew)
        Me.RibbonControl.Toolbar.ItemLinks.Add(Me.itmSave)
        Me.RibbonControl.Toolbar.ItemLinks.Add(Me.itmClose)
        '
        'ClientPanel
        '
        Me.ClientPanel.Controls.Add(Me.UiMaterialDetail1)
        Me.ClientPanel.Controls.Add(Me.UiSupplierMaterialList1)
        Me.ClientPanel.Location = New System.Drawing.Point(0, 143)
        Me.ClientPanel.Size = New System.Drawing.Size(677, 354)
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
        'itmRefresh
        '
        Me.itmRefresh.Caption = "Refresh"
        Me.itmRefresh.Description = "Refresh data for current item"
        Me.itmRefresh.Id = 6
        Me.itmRefresh.LargeGlyph = My.Resources.Resources.Refresh32
        Me.itmRefresh.Name = "itmRefresh"
        '
        'itmSave
        '
        Me.itmSave.Caption = "Save"
        Me.itmSave.Description = "Save changes to current item"
        Me.itmSave.Glyph = My.Resources.Resources.Save16
        Me.itmSave.Id = 7
        Me.itmSave.LargeGlyph = My.Resources.Resources.Save32
        Me.itmSave.Name = "itmSave"
        '
        'itmDelete
        '
        Me.itmDelete.Caption = "Delete"
        Me.itmDelete.Description = "Delete current item"
        Me.itmDelete.Id = 8
        Me.itmDelete.LargeGlyph = My.Resources.Resources.Delete32
        Me.itmDelete.Name = "itmDelete"
        '
        'itmClose
        '
        Me.itmClose.Caption = "Close"
        Me.itmClose.Description = "Form close"
        Me.itmClose.Glyph = My.Resources.Resources.Close16
        Me.itmClose.Id = 9
        Me.itmClose.LargeGlyph = My.Resources.Resources.Close32
        Me.itmClose.Name = "itmClose"
        '
        'itmPictureNew
        '
        Me.itmPictureNew.Caption = "New"
        Me.itmPictureNew.Description = "Add a new image"
        Me.itmPictureNew.Id = 10
        Me.itmPictureNew.LargeGlyph = My.Resources.Resources.New32
        Me.itmPictureNew.Name = "itmPictureNew"
        '
        'itmPicturePrevious
        '
        Me.itmPicturePrevious.Caption = "Previous"
        Me.itmPicturePrevious.Description = "View previous image"
        Me.itmPicturePrevious.Id = 12
        Me.itmPicturePrevious.LargeGlyph = My.Resources.Resources.Prev32
        Me.itmPicturePrevious.Name = "itmPicturePrevious"
        '
        'itmPictureNext
        '
        Me.itmPictureNext.Caption = "Next"
        Me.itmPictureNext.Description = "View next image"
        Me.itmPictureNext.Id = 11
        Me.itmPictureNext.LargeGlyph = My.Resources.Resources.Next32
        Me.itmPictureNext.Name = "itmPictureNext"
        '
        'itmPictureDelete
        '
        Me.itmPictureDelete.Caption = "Delete"
        Me.itmPictureDelete.Description = "Delete current image"
        Me.itmPictureDelete.Id = 13
        Me.itmPictureDelete.LargeGlyph = My.Resources.Resources.Delete32
        Me.itmPictureDelete.Name = "itmPictureDelete"
        '
        'UiMaterialDetail1
        '
        Me.UiMaterialDetail1.AutoScroll = True
        Me.UiMaterialDetail1.Category = ""
        Me.UiMaterialDetail1.CostPerUnit = New Decimal(New Integer() {0, 0, 0, 0})
        Me.UiMaterialDetail1.Description = ""
        Me.UiMaterialDetail1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.UiMaterialDetail1.Location = New System.Drawing.Point(0, 0)
        Me.UiMaterialDetail1.MaterialName = ""
        Me.UiMaterialDetail1.ModelNumber = ""
        Me.UiMaterialDetail1.Name = "UiMaterialDetail1"
        Me.UiMaterialDetail1.Size = New System.Drawing.Size(677, 354)
        Me.UiMaterialDetail1.Specification = ""
        Me.UiMaterialDetail1.TabIndex = 0
        Me.UiMaterialDetail1.UPC = ""
        '
        'RibbonPage1
        '
        Me.RibbonPage1.Groups.AddRange(New DevExpress.XtraBars.Ribbon.RibbonPageGroup() {Me.RibbonPageGroup4})
        Me.RibbonPage1.KeyTip = ""
        Me.RibbonPage1.Name = "RibbonPage1"
        Me.RibbonPage1.Text = "Suppliers"
        '
        'RibbonPageGroup4
        '
        Me.RibbonPageGroup4.ItemLinks.Add(Me.itmSupplierNew)
        Me.RibbonPageGroup4.ItemLinks.Add(Me.itmSupplierOpen)
        Me.RibbonPageGroup4.ItemLinks.Add(Me.itmSupplierAdd)
        Me.RibbonPageGroup4.ItemLinks.Add(Me.itmSupplierRemove)
        Me.RibbonPageGroup4.KeyTip = ""
        Me.RibbonPageGroup4.Name = "RibbonPageGroup4"
        Me.RibbonPageGroup4.Text = "Suppliers"
        '
        'itmSupplierNew
        '
        Me.itmSupplierNew.Caption = "New"
        Me.itmSupplierNew.Description = "Create a new supplier"
        Me.itmSupplierNew.Id = 14
        Me.itmSupplierNew.LargeGlyph = My.Resources.Resources.New32
        Me.itmSupplierNew.Name = "itmSupplierNew"
        '
        'itmSupplierOpen
        '
        Me.itmSupplierOpen.Caption = "Open"
        Me.itmSupplierOpen.Description = "Open selected supplier"
        Me.itmSupplierOpen.Id = 17
        Me.itmSupplierOpen.LargeGlyph = My.Resources.Resources.Open32
        Me.itmSupplierOpen.Name = "itmSupplierOpen"
        '
        'itmSupplierAdd
        '
        Me.itmSupplierAdd.Caption = "Add"
        Me.itmSupplierAdd.Description = "Add an existing supplier"
        Me.itmSupplierAdd.Id = 15
        Me.itmSupplierAdd.LargeGlyph = My.Resources.Resources.Add32
        Me.itmSupplierAdd.Name = "itmSupplierAdd"
        '
        'itmSupplierRemove
        '
        Me.itmSupplierRemove.Caption = "Remove"
        Me.itmSupplierRemove.Description = "Remove selected supplier"
        Me.itmSupplierRemove.Id = 16
        Me.itmSupplierRemove.LargeGlyph = My.Resources.Resources.remove32
        Me.itmSupplierRemove.Name = "itmSupplierRemove"
        '
        'UiSupplierMaterialList1
        '
        Me.UiSupplierMaterialList1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.UiSupplierMaterialList1.Location = New System.Drawing.Point(0, 0)
        Me.UiSupplierMaterialList1.Name = "UiSupplierMaterialList1"
        Me.UiSupplierMaterialList1.Size = New System.Drawing.Size(677, 354)
        Me.UiSupplierMaterialList1.TabIndex = 1
        '
        'ApplicationMenu1
        '
        Me.ApplicationMenu1.BottomPaneControlContainer = Nothing
        Me.ApplicationMenu1.ItemLinks.Add(Me.itmNew)
        Me.ApplicationMenu1.ItemLinks.Add(Me.itmRefresh)
        Me.ApplicationMenu1.ItemLinks.Add(Me.itmSave)
        Me.ApplicationMenu1.ItemLinks.Add(Me.itmCustomize, True)
        Me.ApplicationMenu1.ItemLinks.Add(Me.itmPictures)
        Me.ApplicationMenu1.ItemLinks.Add(Me.itmSuppliers)
        Me.ApplicationMenu1.ItemLinks.Add(Me.itmDelete, True)
        Me.ApplicationMenu1.ItemLinks.Add(Me.itmClose)
        Me.ApplicationMenu1.MenuDrawMode = DevExpress.XtraBars.MenuDrawMode.LargeImagesTextDescription
        Me.ApplicationMenu1.Name = "ApplicationMenu1"
        Me.ApplicationMenu1.Ribbon = Me.RibbonControl
        Me.ApplicationMenu1.RightPaneControlContainer = Nothing
        Me.ApplicationMenu1.RightPaneWidth = 240
        Me.ApplicationMenu1.ShowRightPane = True
        '
        'itmPictures
        '
        Me.itmPictures.ActAsDropDown = True
        Me.itmPictures.ButtonStyle = DevExpress.XtraBars.BarButtonStyle.DropDown
        Me.itmPictures.Caption = "Pictures"
        Me.itmPictures.Description = "Manage item pictures"
        Me.itmPictures.DropDownControl = Me.PopupMenu2
        Me.itmPictures.Id = 18
        Me.itmPictures.LargeGlyph = My.Resources.Resources.Camera32
        Me.itmPictures.Name = "itmPictures"
        '
        'PopupMenu2
        '
        Me.PopupMenu2.ItemLinks.Add(Me.itmPictureNew)
        Me.PopupMenu2.ItemLinks.Add(Me.itmPictureNext)
        Me.PopupMenu2.ItemLinks.Add(Me.itmPicturePrevious)
        Me.PopupMenu2.ItemLinks.Add(Me.itmPictureDelete)
        Me.PopupMenu2.Name = "PopupMenu2"
        Me.PopupMenu2.Ribbon = Me.RibbonControl
        '
        'itmSuppliers
        '
        Me.itmSuppliers.ActAsDropDown = True
        Me.itmSuppliers.ButtonStyle = DevExpress.XtraBars.BarButtonStyle.DropDown
        Me.itmSuppliers.Caption = "Suppliers"
        Me.itmSuppliers.Description = "Manage item suppliers"
        Me.itmSuppliers.DropDownControl = Me.PopupMenu1
        Me.itmSuppliers.Id = 19
        Me.itmSuppliers.LargeGlyph = My.Resources.Resources.Users32
        Me.itmSuppliers.Name = "itmSuppliers"
        '
        'PopupMenu1
        '
        Me.PopupMenu1.ItemLinks.Add(Me.itmSupplierNew)
        Me.PopupMenu1.ItemLinks.Add(Me.itmSupplierOpen)
        Me.PopupMenu1.ItemLinks.Add(Me.itmSupplierAdd)
        Me.PopupMenu1.ItemLinks.Add(Me.itmSupplierRemove)
        Me.PopupMenu1.Name = "PopupMenu1"
        Me.PopupMenu1.Ribbon = Me.RibbonControl
        '
        'itmCustomize
        '
        Me.itmCustomize.Caption = "Customize"
        Me.itmCustomize.Description = "Change layout"
        Me.itmCustomize.Id = 21
        Me.itmCustomize.LargeGlyph = My.Resources.Resources.Customization32
        Me.itmCustomize.Name = "itmCustomize"
        '
        'frmMaterial
        '
        Me.ClientSize = New System.Drawing.Size(677, 522)
        Me.Name = "frmMaterial"
        CType(Me.ClientPanel, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ClientPanel.ResumeLayout(False)
        CType(Me.ApplicationMenu1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PopupMenu2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PopupMenu1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents itmPictureNew As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents itmPictureNext As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents itmPicturePrevious As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents itmPictureDelete As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents itmNew As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents itmRefresh As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents itmSave As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents itmDelete As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents itmClose As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents RibbonPage1 As DevExpress.XtraBars.Ribbon.RibbonPage
    Friend WithEvents UiMaterialDetail1 As AlneLio.RealEstate.BelnoZo.uiMaterialDetail
    Friend WithEvents itmSupplierNew As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents itmSupplierAdd As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents itmSupplierRemove As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents itmSupplierOpen As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents RibbonPageGroup4 As DevExpress.XtraBars.Ribbon.RibbonPageGroup
    Friend WithEvents UiSupplierMaterialList1 As AlneLio.RealEstate.BelnoZo.uiSupplierMaterialList
    Friend WithEvents ApplicationMenu1 As DevExpress.XtraBars.Ribbon.ApplicationMenu
    Friend WithEvents itmPictures As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents itmSuppliers As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents PopupMenu2 As DevExpress.XtraBars.PopupMenu
    Friend WithEvents PopupMenu1 As DevExpress.XtraBars.PopupMenu
    Friend WithEvents itmCustomize As DevExpress.XtraBars.BarButtonItem

End Class
