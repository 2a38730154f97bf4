<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmArea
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
        Me.itmNew = New DevExpress.XtraBars.BarButtonItem
        Me.itmSave = New DevExpress.XtraBars.BarButtonItem
        Me.itmRefresh = New DevExpress.XtraBars.BarButtonItem
        Me.itmDelete = New DevExpress.XtraBars.BarButtonItem
        Me.itmClose = New DevExpress.XtraBars.BarButtonItem
        Me.RibbonPage1 = New DevExpress.XtraBars.Ribbon.RibbonPage
        Me.RibbonPageGroup2 = New DevExpress.XtraBars.Ribbon.RibbonPageGroup
        Me.itmRepairEstimateAdd = New DevExpress.XtraBars.BarButtonItem
        Me.itmRepairEstimateOpen = New DevExpress.XtraBars.BarButtonItem
        Me.itmRepairEstimateRemove = New DevExpress.XtraBars.BarButtonItem
        Me.RibbonPage2 = New DevExpress.XtraBars.Ribbon.RibbonPage
        Me.RibbonPageGroup3 = New DevExpress.XtraBars.Ribbon.RibbonPageGroup
        Me.itmExpenseEstimateAdd = New DevExpress.XtraBars.BarButtonItem
        Me.itmCostEstimateOpen = New DevExpress.XtraBars.BarButtonItem
        Me.itmExpenseEstimateRemove = New DevExpress.XtraBars.BarButtonItem
        Me.UiArea1 = New AlneLio.RealEstate.BelnoZo.uiArea
        Me.uiAreaRepairEstimates = New AlneLio.RealEstate.BelnoZo.uiAreaEstimateList
        Me.uiAreaCostEstimates = New AlneLio.RealEstate.BelnoZo.uiAreaEstimateList
        CType(Me.ClientPanel, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.ClientPanel.SuspendLayout()
        Me.SuspendLayout()
        '
        'RibbonStatusBar
        '
        Me.RibbonStatusBar.Location = New System.Drawing.Point(0, 698)
        Me.RibbonStatusBar.Size = New System.Drawing.Size(873, 25)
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
        Me.RibbonControl.Items.AddRange(New DevExpress.XtraBars.BarItem() {Me.itmNew, Me.itmSave, Me.itmRefresh, Me.itmDelete, Me.itmClose, Me.itmRepairEstimateAdd, Me.itmRepairEstimateRemove, Me.itmExpenseEstimateAdd, Me.itmExpenseEstimateRemove, Me.itmRepairEstimateOpen, Me.itmCostEstimateOpen})
        Me.RibbonControl.MaxItemId = 17
        Me.RibbonControl.Pages.AddRange(New DevExpress.XtraBars.Ribbon.RibbonPage() {Me.RibbonPage1, Me.RibbonPage2})
        Me.RibbonControl.SelectedPage = Me.RibbonPage2
        Me.RibbonControl.Size = New System.Drawing.Size(873, 143)
        '
        'RibbonControl.Toolbar
        '
        Me.RibbonControl.Toolbar.ItemLinks.Add(Me.itmNew)
        Me.RibbonControl.Toolbar.ItemLinks.Add(Me.itmSave)
        Me.RibbonControl.Toolbar.ItemLinks.Add(Me.itmClose)
        '
        'ClientPanel
        '
        Me.ClientPanel.Controls.Add(Me.uiAreaCostEstimates)
        Me.ClientPanel.Controls.Add(Me.uiAreaRepairEstimates)
        Me.ClientPanel.Controls.Add(Me.UiArea1)
        Me.ClientPanel.Location = New System.Drawing.Point(0, 143)
        Me.ClientPanel.Size = New System.Drawing.Size(873, 555)
        '
        'itmNew
        '
        Me.itmNew.Caption = "New"
        Me.itmNew.Glyph = My.Resources.Resources.New16
        Me.itmNew.Id = 4
        Me.itmNew.LargeGlyph = My.Resources.Resources.New32
        Me.itmNew.Name = "itmNew"
        '
        'itmSave
        '
        Me.itmSave.Caption = "Save"
        Me.itmSave.Glyph = My.Resources.Resources.Save16
        Me.itmSave.Id = 5
        Me.itmSave.LargeGlyph = My.Resources.Resources.Save32
        Me.itmSave.Name = "itmSave"
        '
        'itmRefresh
        '
        Me.itmRefresh.Caption = "Refresh"
        Me.itmRefresh.Id = 6
        Me.itmRefresh.LargeGlyph = My.Resources.Resources.Refresh32
        Me.itmRefresh.Name = "itmRefresh"
        '
        'itmDelete
        '
        Me.itmDelete.Caption = "Delete"
        Me.itmDelete.Id = 7
        Me.itmDelete.LargeGlyph = My.Resources.Resources.Delete32
        Me.itmDelete.Name = "itmDelete"
        '
        'itmClose
        '
        Me.itmClose.Caption = "Close"
        Me.itmClose.Glyph = My.Resources.Resources.Close16
        Me.itmClose.Id = 8
        Me.itmClose.LargeGlyph = My.Resources.Resources.Close32
        Me.itmClose.Name = "itmClose"
        '
        'RibbonPage1
        '
        Me.RibbonPage1.Groups.AddRange(New DevExpress.XtraBars.Ribbon.RibbonPageGroup() {Me.RibbonPageGroup2})
        Me.RibbonPage1.KeyTip = ""
        Me.RibbonPage1.Name = "RibbonPage1"
        Me.RibbonPage1.Text = "Repair Estimates"
        '
        'RibbonPageGroup2
        '
        Me.RibbonPageGroup2.ItemLinks.Add(Me.itmRepairEstimateAdd)
        Me.RibbonPageGroup2.ItemLinks.Add(Me.itmRepairEstimateOpen)
        Me.RibbonPageGroup2.ItemLinks.Add(Me.itmRepairEstimateRemove)
        Me.RibbonPageGroup2.KeyTip = ""
        Me.RibbonPageGroup2.Name = "RibbonPageGroup2"
        '
        'itmRepairEstimateAdd
        '
        Me.itmRepairEstimateAdd.Caption = "New"
        Me.itmRepairEstimateAdd.Id = 11
        Me.itmRepairEstimateAdd.LargeGlyph = My.Resources.Resources.New32
        Me.itmRepairEstimateAdd.Name = "itmRepairEstimateAdd"
        '
        'itmRepairEstimateOpen
        '
        Me.itmRepairEstimateOpen.Caption = "Open"
        Me.itmRepairEstimateOpen.Id = 15
        Me.itmRepairEstimateOpen.LargeGlyph = My.Resources.Resources.Open32
        Me.itmRepairEstimateOpen.Name = "itmRepairEstimateOpen"
        '
        'itmRepairEstimateRemove
        '
        Me.itmRepairEstimateRemove.Caption = "Delete"
        Me.itmRepairEstimateRemove.Id = 12
        Me.itmRepairEstimateRemove.LargeGlyph = My.Resources.Resources.Delete32
        Me.itmRepairEstimateRemove.Name = "itmRepairEstimateRemove"
        '
        'RibbonPage2
        '
        Me.RibbonPage2.Groups.AddRange(New DevExpress.XtraBars.Ribbon.RibbonPageGroup() {Me.RibbonPageGroup3})
        Me.RibbonPage2.KeyTip = ""
        Me.RibbonPage2.Name = "RibbonPage2"
        Me.RibbonPage2.Text = "Cost Estimates"
        '
        'RibbonPageGroup3
        '
        Me.RibbonPageGroup3.ItemLinks.Add(Me.itmExpenseEstimateAdd)
        Me.RibbonPageGroup3.ItemLinks.Add(Me.itmCostEstimateOpen)
        Me.RibbonPageGroup3.ItemLinks.Add(Me.itmExpenseEstimateRemove)
        Me.RibbonPageGroup3.KeyTip = ""
        Me.RibbonPageGroup3.Name = "RibbonPageGroup3"
        '
        'itmExpenseEstimateAdd
        '
        Me.itmExpenseEstimateAdd.Caption = "New"
        Me.itmExpenseEstimateAdd.Id = 13
        Me.itmExpenseEstimateAdd.LargeGlyph = My.Resources.Resources.New32
        Me.itmExpenseEstimateAdd.Name = "itmExpenseEstimateAdd"
        '
        'itmCostEstimateOpen
        '
        Me.itmCostEstimateOpen.Caption = "Open"
        Me.itmCostEstimateOpen.Id = 16
        Me.itmCostEstimateOpen.LargeGlyph = My.Resources.Resources.Open32
        Me.itmCostEstimateOpen.Name = "itmCostEstimateOpen"
        '
        'itmExpenseEstimateRemove
        '
        Me.itmExpenseEstimateRemove.Caption = "Delete"
        Me.itmExpenseEstimateRemove.Id = 14
        Me.itmExpenseEstimateRemove.LargeGlyph = My.Resources.Resources.Delete32
        Me.itmExpenseEstimateRemove.Name = "itmExpenseEstimateRemove"
        '
        'UiArea1
        '
        Me.UiArea1.AreaName = ""
        Me.UiArea1.AutoScroll = True
        Me.UiArea1.AveragePropertyPrice = New Decimal(New Integer() {0, 0, 0, 0})
        Me.UiArea1.AverageSalary = New Decimal(New Integer() {0, 0, 0, 0})
        Me.UiArea1.Bathrooms = New Decimal(New Integer() {0, 0, 0, 0})
        Me.UiArea1.Bedrooms = New Decimal(New Integer() {0, 0, 0, 0})
        Me.UiArea1.City = ""
        Me.UiArea1.DaysonMarket = 0
        Me.UiArea1.Description = ""
        Me.UiArea1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.UiArea1.FiveRoomRent = New Decimal(New Integer() {0, 0, 0, 0})
        Me.UiArea1.FourRoomRent = New Decimal(New Integer() {0, 0, 0, 0})
        Me.UiArea1.Insurance = New Decimal(New Integer() {0, 0, 0, 0})
        Me.UiArea1.Location = New System.Drawing.Point(0, 0)
        Me.UiArea1.Name = "UiArea1"
        Me.UiArea1.OneRoomRent = New Decimal(New Integer() {0, 0, 0, 0})
        Me.UiArea1.PropertyTaxes = New Decimal(New Integer() {0, 0, 0, 0})
        Me.UiArea1.PropertyType = ""
        Me.UiArea1.Size = New System.Drawing.Size(873, 555)
        Me.UiArea1.SquareFeet = New Decimal(New Integer() {0, 0, 0, 0})
        Me.UiArea1.State = ""
        Me.UiArea1.TabIndex = 0
        Me.UiArea1.ThreeRoomRent = New Decimal(New Integer() {0, 0, 0, 0})
        Me.UiArea1.TwoRoomRent = New Decimal(New Integer() {0, 0, 0, 0})
        Me.UiArea1.Year = ""
        Me.UiArea1.Zip = ""
        '
        'uiAreaRepairEstimates
        '
        Me.uiAreaRepairEstimates.Dock = System.Windows.Forms.DockStyle.Fill
        Me.uiAreaRepairEstimates.Entities = Nothing
        Me.uiAreaRepairEstimates.Location = New System.Drawing.Point(0, 0)
        Me.uiAreaRepairEstimates.Name = "uiAreaRepairEstimates"
        Me.uiAreaRepairEstimates.Size = New System.Drawing.Size(873, 555)
        Me.uiAreaRepairEstimates.TabIndex = 1
        '
        'uiAreaCostEstimates
        '
        Me.uiAreaCostEstimates.Dock = System.Windows.Forms.DockStyle.Fill
        Me.uiAreaCostEstimates.Entities = Nothing
        Me.uiAreaCostEstimates.Location = New System.Drawing.Point(0, 0)
        Me.uiAreaCostEstimates.Name = "uiAreaCostEstimates"
        Me.uiAreaCostEstimates.Size = New System.Drawing.Size(873, 555)
        Me.uiAreaCostEstimates.TabIndex = 2
        '
        'frmArea
        '
        Me.ClientSize = New System.Drawing.Size(873, 723)
        Me.ControlBox = False
        Me.Name = "frmArea"
        Me.Text = "Home"
        CType(Me.ClientPanel, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ClientPanel.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents itmNew As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents itmSave As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents itmRefresh As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents itmDelete As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents itmClose As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents RibbonPage1 As DevExpress.XtraBars.Ribbon.RibbonPage
    Friend WithEvents RibbonPage2 As DevExpress.XtraBars.Ribbon.RibbonPage
    Friend WithEvents itmRepairEstimateAdd As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents itmRepairEstimateRemove As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents itmExpenseEstimateAdd As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents itmExpenseEstimateRemove As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents RibbonPageGroup2 As DevExpress.XtraBars.Ribbon.RibbonPageGroup
    Friend WithEvents RibbonPageGroup3 As DevExpress.XtraBars.Ribbon.RibbonPageGroup
    Friend WithEvents UiArea1 As AlneLio.RealEstate.BelnoZo.uiArea
    Friend WithEvents uiAreaCostEstimates As AlneLio.RealEstate.BelnoZo.uiAreaEstimateList
    Friend WithEvents uiAreaRepairEstimates As AlneLio.RealEstate.BelnoZo.uiAreaEstimateList
    Private WithEvents itmRepairEstimateOpen As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents itmCostEstimateOpen As DevExpress.XtraBars.BarButtonItem
End Class
