<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmBuyerCriteria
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmBuyerCriteria))
        Me.RibbonPage1 = New DevExpress.XtraBars.Ribbon.RibbonPage
        Me.RibbonPageGroup2 = New DevExpress.XtraBars.Ribbon.RibbonPageGroup
        Me.itmLocationAdd = New DevExpress.XtraBars.BarButtonItem
        Me.itmLocationRemove = New DevExpress.XtraBars.BarButtonItem
        Me.RibbonPage2 = New DevExpress.XtraBars.Ribbon.RibbonPage
        Me.RibbonPageGroup3 = New DevExpress.XtraBars.Ribbon.RibbonPageGroup
        Me.itmNoteNew = New DevExpress.XtraBars.BarButtonItem
        Me.itmNoteOpen = New DevExpress.XtraBars.BarButtonItem
        Me.itmNoteDelete = New DevExpress.XtraBars.BarButtonItem
        Me.itmNotePrint = New DevExpress.XtraBars.BarButtonItem
        Me.itmNotePrintPreview = New DevExpress.XtraBars.BarButtonItem
        Me.itmNew = New DevExpress.XtraBars.BarButtonItem
        Me.itmSave = New DevExpress.XtraBars.BarButtonItem
        Me.itmDelete = New DevExpress.XtraBars.BarButtonItem
        Me.itmClose = New DevExpress.XtraBars.BarButtonItem
        Me.UiCriteriaArea1 = New AlneLio.RealEstate.BelnoZo.uiCriteriaArea
        Me.UiNotes1 = New AlneLio.RealEstate.BelnoZo.uiNotes
        Me.UiPropertyCriteria1 = New AlneLio.RealEstate.BelnoZo.uiPropertyCriteria
        Me.ApplicationMenu1 = New DevExpress.XtraBars.Ribbon.ApplicationMenu(Me.components)
        Me.itmNote = New DevExpress.XtraBars.BarButtonItem
        Me.PopupMenu1 = New DevExpress.XtraBars.PopupMenu(Me.components)
        Me.itmLocation = New DevExpress.XtraBars.BarButtonItem
        Me.PopupMenu2 = New DevExpress.XtraBars.PopupMenu(Me.components)
        CType(Me.ClientPanel, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.ClientPanel.SuspendLayout()
        CType(Me.ApplicationMenu1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PopupMenu1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PopupMenu2, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'RibbonStatusBar
        '
        Me.RibbonStatusBar.Location = New System.Drawing.Point(0, 631)
        Me.RibbonStatusBar.Size = New System.Drawing.Size(835, 25)
        '
        'RibbonPageGroup1
        '
        Me.RibbonPageGroup1.ItemLinks.Add(Me.itmNew)
        Me.RibbonPageGroup1.ItemLinks.Add(Me.itmSave)
        Me.RibbonPageGroup1.ItemLinks.Add(Me.itmDelete)
        Me.RibbonPageGroup1.ItemLinks.Add(Me.itmClose)
        '
        'RibbonControl
        '
        Me.RibbonControl.ApplicationButtonDropDownControl = Me.ApplicationMenu1
        Me.RibbonControl.Items.AddRange(New DevExpress.XtraBars.BarItem() {Me.itmNew, Me.itmSave, Me.itmDelete, Me.itmClose, Me.itmLocationAdd, Me.itmLocationRemove, Me.itmNoteNew, Me.itmNoteOpen, Me.itmNoteDelete, Me.itmNotePrint, Me.itmNotePrintPreview, Me.itmNote, Me.itmLocation})
        Me.RibbonControl.MaxItemId = 18
        Me.RibbonControl.Pages.AddRange(New DevExpress.XtraBars.Ribbon.RibbonPage() {Me.RibbonPage1, Me.RibbonPage2})
        Me.RibbonControl.Size = New System.Drawing.Size(835, 143)
        Me.RibbonControl.Toolbar.ItemLinks.Add(Me.itmNew)
        Me.RibbonControl.Toolbar.ItemLinks.Add(Me.itmSave)
        Me.RibbonControl.Toolbar.ItemLinks.Add(Me.itmClose)
        '
        'ClientPanel
        '
        Me.ClientPanel.Controls.Add(Me.UiPropertyCriteria1)
        Me.ClientPanel.Controls.Add(Me.UiNotes1)
        Me.ClientPanel.Controls.Add(Me.UiCriteriaArea1)
        Me.ClientPanel.Location = New System.Drawing.Point(0, 143)
        Me.ClientPanel.Size = New System.Drawing.Size(835, 488)
        '
        'RibbonPage1
        '
        Me.RibbonPage1.Groups.AddRange(New DevExpress.XtraBars.Ribbon.RibbonPageGroup() {Me.RibbonPageGroup2})
        Me.RibbonPage1.KeyTip = ""
        Me.RibbonPage1.Name = "RibbonPage1"
        Me.RibbonPage1.Text = "Locations"
        '
        'RibbonPageGroup2
        '
        Me.RibbonPageGroup2.ItemLinks.Add(Me.itmLocationAdd)
        Me.RibbonPageGroup2.ItemLinks.Add(Me.itmLocationRemove)
        Me.RibbonPageGroup2.KeyTip = ""
        Me.RibbonPageGroup2.Name = "RibbonPageGroup2"
        Me.RibbonPageGroup2.Text = "Area"
        '
        'itmLocationAdd
        '
        Me.itmLocationAdd.Caption = "Add"
        Me.itmLocationAdd.Description = "Add a new location"
        Me.itmLocationAdd.Id = 8
        Me.itmLocationAdd.LargeGlyph = My.Resources.Resources.AddLocation32
        Me.itmLocationAdd.Name = "itmLocationAdd"
        '
        'itmLocationRemove
        '
        Me.itmLocationRemove.Caption = "Remove"
        Me.itmLocationRemove.Description = "Remove the selected location(s)"
        Me.itmLocationRemove.Id = 9
        Me.itmLocationRemove.LargeGlyph = My.Resources.Resources.LocationRemove32
        Me.itmLocationRemove.Name = "itmLocationRemove"
        '
        'RibbonPage2
        '
        Me.RibbonPage2.Groups.AddRange(New DevExpress.XtraBars.Ribbon.RibbonPageGroup() {Me.RibbonPageGroup3})
        Me.RibbonPage2.KeyTip = ""
        Me.RibbonPage2.Name = "RibbonPage2"
        Me.RibbonPage2.Text = "Notes"
        '
        'RibbonPageGroup3
        '
        Me.RibbonPageGroup3.ItemLinks.Add(Me.itmNoteNew)
        Me.RibbonPageGroup3.ItemLinks.Add(Me.itmNoteOpen)
        Me.RibbonPageGroup3.ItemLinks.Add(Me.itmNoteDelete)
        Me.RibbonPageGroup3.KeyTip = ""
        Me.RibbonPageGroup3.Name = "RibbonPageGroup3"
        Me.RibbonPageGroup3.Text = "Notes"
        '
        'itmNoteNew
        '
        Me.itmNoteNew.Caption = "New"
        Me.itmNoteNew.Description = "Create a new note"
        Me.itmNoteNew.Id = 10
        Me.itmNoteNew.LargeGlyph = My.Resources.Resources.New32
        Me.itmNoteNew.Name = "itmNoteNew"
        '
        'itmNoteOpen
        '
        Me.itmNoteOpen.Caption = "Open"
        Me.itmNoteOpen.Description = "Open the selected note"
        Me.itmNoteOpen.Id = 11
        Me.itmNoteOpen.LargeGlyph = My.Resources.Resources.Open32
        Me.itmNoteOpen.Name = "itmNoteOpen"
        '
        'itmNoteDelete
        '
        Me.itmNoteDelete.Caption = "Delete"
        Me.itmNoteDelete.Description = "Deletes current item"
        Me.itmNoteDelete.Id = 13
        Me.itmNoteDelete.LargeGlyph = My.Resources.Resources.Delete32
        Me.itmNoteDelete.Name = "itmNoteDelete"
        '
        'itmNotePrint
        '
        Me.itmNotePrint.Caption = "Print"
        Me.itmNotePrint.Description = "Print selected note"
        Me.itmNotePrint.Glyph = My.Resources.Resources.Print16
        Me.itmNotePrint.Id = 14
        Me.itmNotePrint.LargeGlyph = My.Resources.Resources.Print32
        Me.itmNotePrint.Name = "itmNotePrint"
        '
        'itmNotePrintPreview
        '
        Me.itmNotePrintPreview.Caption = "Print Preview"
        Me.itmNotePrintPreview.Description = "Open print preview for selected note"
        Me.itmNotePrintPreview.Id = 15
        Me.itmNotePrintPreview.LargeGlyph = My.Resources.Resources.PrintPreview32
        Me.itmNotePrintPreview.Name = "itmNotePrintPreview"
        '
        'itmNew
        '
        Me.itmNew.Caption = "New"
        Me.itmNew.Description = "Creates new item"
        Me.itmNew.Glyph = My.Resources.Resources.New16
        Me.itmNew.Id = 4
        Me.itmNew.LargeGlyph = My.Resources.Resources.New32
        Me.itmNew.Name = "itmNew"
        '
        'itmSave
        '
        Me.itmSave.Caption = "Save"
        Me.itmSave.Description = "Saves all changes made"
        Me.itmSave.Glyph = My.Resources.Resources.Save16
        Me.itmSave.Id = 5
        Me.itmSave.LargeGlyph = My.Resources.Resources.Save32
        Me.itmSave.Name = "itmSave"
        '
        'itmDelete
        '
        Me.itmDelete.Caption = "Delete"
        Me.itmDelete.Description = "Deletes current item"
        Me.itmDelete.Id = 6
        Me.itmDelete.LargeGlyph = My.Resources.Resources.Delete32
        Me.itmDelete.Name = "itmDelete"
        '
        'itmClose
        '
        Me.itmClose.Caption = "Close"
        Me.itmClose.Description = "Closes form"
        Me.itmClose.Glyph = My.Resources.Resources.Close16
        Me.itmClose.Id = 7
        Me.itmClose.LargeGlyph = My.Resources.Resources.Close32
        Me.itmClose.Name = "itmClose"
        '
        'UiCriteriaArea1
        '
        Me.UiCriteriaArea1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.UiCriteriaArea1.Location = New System.Drawing.Point(0, 0)
        Me.UiCriteriaArea1.Name = "UiCriteriaArea1"
        Me.UiCriteriaArea1.Size = New System.Drawing.Size(835, 488)
        Me.UiCriteriaArea1.TabIndex = 0
        '
        'UiNotes1
        '
        Me.UiNotes1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.UiNotes1.Location = New System.Drawing.Point(0, 0)
        Me.UiNotes1.Name = "UiNotes1"
        Me.UiNotes1.Size = New System.Drawing.Size(835, 488)
        Me.UiNotes1.TabIndex = 1
        '
        'UiPropertyCriteria1
        '
        Me.UiPropertyCriteria1.Baths = "0.00"
        Me.UiPropertyCriteria1.Beds = "0"
        Me.UiPropertyCriteria1.Cooling = ""
        Me.UiPropertyCriteria1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.UiPropertyCriteria1.Exterior = ""
        Me.UiPropertyCriteria1.Foundation = ""
        Me.UiPropertyCriteria1.Garage = ""
        Me.UiPropertyCriteria1.Heating = ""
        Me.UiPropertyCriteria1.Location = New System.Drawing.Point(0, 0)
        Me.UiPropertyCriteria1.LotSize = ""
        Me.UiPropertyCriteria1.Name = "UiPropertyCriteria1"
        Me.UiPropertyCriteria1.PropertyStyle = ""
        Me.UiPropertyCriteria1.PropertyType = ""
        Me.UiPropertyCriteria1.Size = New System.Drawing.Size(835, 488)
        Me.UiPropertyCriteria1.SquareFeet = "0"
        Me.UiPropertyCriteria1.TabIndex = 2
        Me.UiPropertyCriteria1.TotalRooms = "0.00"
        Me.UiPropertyCriteria1.Year = ""
        '
        'ApplicationMenu1
        '
        Me.ApplicationMenu1.BottomPaneControlContainer = Nothing
        Me.ApplicationMenu1.ItemLinks.Add(Me.itmNew)
        Me.ApplicationMenu1.ItemLinks.Add(Me.itmSave)
        Me.ApplicationMenu1.ItemLinks.Add(Me.itmNote, True)
        Me.ApplicationMenu1.ItemLinks.Add(Me.itmLocation)
        Me.ApplicationMenu1.ItemLinks.Add(Me.itmDelete, True)
        Me.ApplicationMenu1.ItemLinks.Add(Me.itmClose)
        Me.ApplicationMenu1.MenuDrawMode = DevExpress.XtraBars.MenuDrawMode.LargeImagesTextDescription
        Me.ApplicationMenu1.Name = "ApplicationMenu1"
        Me.ApplicationMenu1.Ribbon = Me.RibbonControl
        Me.ApplicationMenu1.RightPaneControlContainer = Nothing
        Me.ApplicationMenu1.RightPaneWidth = 240
        Me.ApplicationMenu1.ShowRightPane = True
        '
        'itmNote
        '
        Me.itmNote.ActAsDropDown = True
        Me.itmNote.ButtonStyle = DevExpress.XtraBars.BarButtonStyle.DropDown
        Me.itmNote.Caption = "Notes"
        Me.itmNote.Description = "Manage item notes"
        Me.itmNote.DropDownControl = Me.PopupMenu1
        Me.itmNote.Id = 16
        Me.itmNote.LargeGlyph = My.Resources.Resources.Note32
        Me.itmNote.Name = "itmNote"
        '
        'PopupMenu1
        '
        Me.PopupMenu1.ItemLinks.Add(Me.itmNoteNew)
        Me.PopupMenu1.ItemLinks.Add(Me.itmNoteOpen)
        Me.PopupMenu1.ItemLinks.Add(Me.itmNotePrint)
        Me.PopupMenu1.ItemLinks.Add(Me.itmNotePrintPreview)
        Me.PopupMenu1.Name = "PopupMenu1"
        Me.PopupMenu1.Ribbon = Me.RibbonControl
        '
        'itmLocation
        '
        Me.itmLocation.ActAsDropDown = True
        Me.itmLocation.ButtonStyle = DevExpress.XtraBars.BarButtonStyle.DropDown
        Me.itmLocation.Caption = "Location"
        Me.itmLocation.Description = "Manage item locations"
        Me.itmLocation.DropDownControl = Me.PopupMenu2
        Me.itmLocation.Id = 17
        Me.itmLocation.LargeGlyph = My.Resources.Resources.Location32
        Me.itmLocation.Name = "itmLocation"
        '
        'PopupMenu2
        '
        Me.PopupMenu2.ItemLinks.Add(Me.itmLocationAdd)
        Me.PopupMenu2.ItemLinks.Add(Me.itmLocationRemove)
        Me.PopupMenu2.Name = "PopupMenu2"
        Me.PopupMenu2.Ribbon = Me.RibbonControl
        '
        'frmBuyerCriteria
        '
        Me.ClientSize = New System.Drawing.Size(835, 656)
        Me.Name = "frmBuyerCriteria"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Criteria"
        CType(Me.ClientPanel, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ClientPanel.ResumeLayout(False)
        CType(Me.ApplicationMenu1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PopupMenu1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PopupMenu2, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents RibbonPage1 As DevExpress.XtraBars.Ribbon.RibbonPage
    Friend WithEvents itmNew As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents itmSave As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents itmDelete As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents itmClose As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents itmLocationAdd As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents itmLocationRemove As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents RibbonPageGroup2 As DevExpress.XtraBars.Ribbon.RibbonPageGroup
    Friend WithEvents RibbonPage2 As DevExpress.XtraBars.Ribbon.RibbonPage
    Friend WithEvents itmNoteNew As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents itmNoteOpen As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents RibbonPageGroup3 As DevExpress.XtraBars.Ribbon.RibbonPageGroup
    Friend WithEvents itmNoteDelete As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents itmNotePrint As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents itmNotePrintPreview As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents UiPropertyCriteria1 As AlneLio.RealEstate.BelnoZo.uiPropertyCriteria
    Friend WithEvents UiNotes1 As AlneLio.RealEstate.BelnoZo.uiNotes
    Friend WithEvents UiCriteriaArea1 As AlneLio.RealEstate.BelnoZo.uiCriteriaArea
    Friend WithEvents ApplicationMenu1 As DevExpress.XtraBars.Ribbon.ApplicationMenu
    Friend WithEvents itmNote As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents itmLocation As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents PopupMenu1 As DevExpress.XtraBars.PopupMenu
    Friend WithEvents PopupMenu2 As DevExpress.XtraBars.PopupMenu

End Class
