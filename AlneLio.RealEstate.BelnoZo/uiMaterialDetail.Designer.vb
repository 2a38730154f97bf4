<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class uiMaterialDetail
    Inherits uiDetailBase

    'UserControl overrides dispose to clean up the component list.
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
        Me.LayoutControl1 = New DevExpress.XtraLayout.LayoutControl()
        Me.txtMaterialName = New DevExpress.XtraEditors.TextEdit()
        Me.txtUPC = New DevExpress.XtraEditors.TextEdit()
        Me.txtModelNumber = New DevExpress.XtraEditors.TextEdit()
        Me.txtCostPerUnit = New DevExpress.XtraEditors.CalcEdit()
        Me.UiMaterialCategoryTextButton1 = New AlneLio.RealEstate.BelnoZo.uiMaterialCategoryTextButton()
        Me.txtSpecification = New DevExpress.XtraEditors.MemoEdit()
        Me.txtDescription = New DevExpress.XtraEditors.MemoEdit()
        Me.UiMaterialPicture1 = New AlneLio.RealEstate.BelnoZo.UIMaterialPicture()
        Me.LayoutControlGroup1 = New DevExpress.XtraLayout.LayoutControlGroup()
        Me.LayoutControlItem1 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.LayoutControlItem2 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.LayoutControlItem3 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.LayoutControlItem4 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.LayoutControlItem5 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.LayoutControlItem6 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.LayoutControlItem7 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.LayoutControlItem8 = New DevExpress.XtraLayout.LayoutControlItem()
        CType(Me.LayoutControl1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.LayoutControl1.SuspendLayout()
        Me.SuspendLayout()
        '
        'LayoutControl1
        '
        Me.LayoutControl1.Controls.Add(Me.txtMaterialName)
        Me.LayoutControl1.Controls.Add(Me.txtUPC)
        Me.LayoutControl1.Controls.Add(Me.txtModelNumber)
        Me.LayoutControl1.Controls.Add(Me.txtCostPerUnit)
        Me.LayoutControl1.Controls.Add(Me.UiMaterialCategoryTextButton1)
        Me.LayoutControl1.Controls.Add(Me.txtSpecification)
        Me.LayoutControl1.Controls.Add(Me.txtDescription)
        Me.LayoutControl1.Controls.Add(Me.UiMaterialPicture1)
        Me.LayoutControl1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.LayoutControl1.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControl1.Name = "LayoutControl1"
        Me.LayoutControl1.OptionsCustomizationForm.ShowLoadButton = True
        Me.LayoutControl1.OptionsCustomizationForm.ShowSaveButton = True
        Me.LayoutControl1.Root = Me.LayoutControlGroup1
        Me.LayoutControl1.Size = New System.Drawing.Size(680, 360)
        Me.LayoutControl1.TabIndex = 0
        Me.LayoutControl1.Text = "LayoutControl1"
        '
        'txtMaterialName
        '
        Me.txtMaterialName.Name = "txtMaterialName"
        Me.txtMaterialName.StyleController = Me.LayoutControl1
        Me.txtMaterialName.TabIndex = 1
        '
        'txtUPC
        '
        Me.txtUPC.Name = "txtUPC"
        Me.txtUPC.StyleController = Me.LayoutControl1
        Me.txtUPC.TabIndex = 2
        '
        'txtModelNumber
        '
        Me.txtModelNumber.Name = "txtModelNumber"
        Me.txtModelNumber.StyleController = Me.LayoutControl1
        Me.txtModelNumber.TabIndex = 3
        '
        'txtCostPerUnit
        '
        Me.txtCostPerUnit.Name = "txtCostPerUnit"
        Me.txtCostPerUnit.Properties.DisplayFormat.FormatString = "c2"
        Me.txtCostPerUnit.Properties.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.txtCostPerUnit.StyleController = Me.LayoutControl1
        Me.txtCostPerUnit.TabIndex = 4
        '
        'UiMaterialCategoryTextButton1
        '
        Me.UiMaterialCategoryTextButton1.Name = "UiMaterialCategoryTextButton1"
        Me.UiMaterialCategoryTextButton1.SelectedText = ""
        Me.UiMaterialCategoryTextButton1.TabIndex = 5
        '
        'txtSpecification
        '
        Me.txtSpecification.Name = "txtSpecification"
        Me.txtSpecification.StyleController = Me.LayoutControl1
        Me.txtSpecification.TabIndex = 6
        '
        'txtDescription
        '
        Me.txtDescription.Name = "txtDescription"
        Me.txtDescription.StyleController = Me.LayoutControl1
        Me.txtDescription.TabIndex = 7
        '
        'UiMaterialPicture1
        '
        Me.UiMaterialPicture1.Name = "UiMaterialPicture1"
        Me.UiMaterialPicture1.TabIndex = 8
        '
        'LayoutControlGroup1
        '
        Me.LayoutControlGroup1.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.LayoutControlItem1, Me.LayoutControlItem2, Me.LayoutControlItem3, Me.LayoutControlItem4, Me.LayoutControlItem5, Me.LayoutControlItem6, Me.LayoutControlItem7, Me.LayoutControlItem8})
        Me.LayoutControlGroup1.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControlGroup1.Name = "LayoutControlGroup1"
        Me.LayoutControlGroup1.Size = New System.Drawing.Size(680, 360)
        Me.LayoutControlGroup1.Text = "LayoutControlGroup1"
        Me.LayoutControlGroup1.TextVisible = False
        '
        'LayoutControlItem1
        '
        Me.LayoutControlItem1.Control = Me.txtMaterialName
        Me.LayoutControlItem1.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControlItem1.Name = "LayoutControlItem1"
        Me.LayoutControlItem1.Size = New System.Drawing.Size(400, 31)
        Me.LayoutControlItem1.Text = "Name"
        Me.LayoutControlItem1.TextSize = New System.Drawing.Size(110, 20)
        '
        'LayoutControlItem2
        '
        Me.LayoutControlItem2.Control = Me.txtUPC
        Me.LayoutControlItem2.Location = New System.Drawing.Point(0, 31)
        Me.LayoutControlItem2.Name = "LayoutControlItem2"
        Me.LayoutControlItem2.Size = New System.Drawing.Size(400, 31)
        Me.LayoutControlItem2.Text = "UPC"
        Me.LayoutControlItem2.TextSize = New System.Drawing.Size(110, 20)
        '
        'LayoutControlItem3
        '
        Me.LayoutControlItem3.Control = Me.txtModelNumber
        Me.LayoutControlItem3.Location = New System.Drawing.Point(0, 62)
        Me.LayoutControlItem3.Name = "LayoutControlItem3"
        Me.LayoutControlItem3.Size = New System.Drawing.Size(400, 31)
        Me.LayoutControlItem3.Text = "Model Number"
        Me.LayoutControlItem3.TextSize = New System.Drawing.Size(110, 20)
        '
        'LayoutControlItem4
        '
        Me.LayoutControlItem4.Control = Me.txtCostPerUnit
        Me.LayoutControlItem4.Location = New System.Drawing.Point(0, 93)
        Me.LayoutControlItem4.Name = "LayoutControlItem4"
        Me.LayoutControlItem4.Size = New System.Drawing.Size(400, 31)
        Me.LayoutControlItem4.Text = "Cost Per Unit"
        Me.LayoutControlItem4.TextSize = New System.Drawing.Size(110, 20)
        '
        'LayoutControlItem5
        '
        Me.LayoutControlItem5.Control = Me.UiMaterialCategoryTextButton1
        Me.LayoutControlItem5.Location = New System.Drawing.Point(0, 124)
        Me.LayoutControlItem5.Name = "LayoutControlItem5"
        Me.LayoutControlItem5.Size = New System.Drawing.Size(400, 31)
        Me.LayoutControlItem5.Text = "Category"
        Me.LayoutControlItem5.TextSize = New System.Drawing.Size(110, 20)
        '
        'LayoutControlItem6
        '
        Me.LayoutControlItem6.Control = Me.txtSpecification
        Me.LayoutControlItem6.Location = New System.Drawing.Point(0, 155)
        Me.LayoutControlItem6.Name = "LayoutControlItem6"
        Me.LayoutControlItem6.Size = New System.Drawing.Size(680, 93)
        Me.LayoutControlItem6.Text = "Specification"
        Me.LayoutControlItem6.TextSize = New System.Drawing.Size(110, 20)
        '
        'LayoutControlItem7
        '
        Me.LayoutControlItem7.Control = Me.txtDescription
        Me.LayoutControlItem7.Location = New System.Drawing.Point(0, 248)
        Me.LayoutControlItem7.Name = "LayoutControlItem7"
        Me.LayoutControlItem7.Size = New System.Drawing.Size(680, 93)
        Me.LayoutControlItem7.Text = "Description"
        Me.LayoutControlItem7.TextSize = New System.Drawing.Size(110, 20)
        '
        'LayoutControlItem8
        '
        Me.LayoutControlItem8.Control = Me.UiMaterialPicture1
        Me.LayoutControlItem8.Location = New System.Drawing.Point(400, 0)
        Me.LayoutControlItem8.Name = "LayoutControlItem8"
        Me.LayoutControlItem8.Size = New System.Drawing.Size(280, 155)
        Me.LayoutControlItem8.Text = "LayoutControlItem8"
        Me.LayoutControlItem8.TextVisible = False
        '
        'uiMaterialDetail
        '
        Me.Controls.Add(Me.LayoutControl1)
        Me.Name = "uiMaterialDetail"
        Me.Size = New System.Drawing.Size(680, 360)
        CType(Me.LayoutControl1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.LayoutControl1.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents LayoutControl1 As DevExpress.XtraLayout.LayoutControl
    Friend WithEvents LayoutControlGroup1 As DevExpress.XtraLayout.LayoutControlGroup
    Friend WithEvents txtMaterialName As DevExpress.XtraEditors.TextEdit
    Friend WithEvents txtUPC As DevExpress.XtraEditors.TextEdit
    Friend WithEvents txtModelNumber As DevExpress.XtraEditors.TextEdit
    Friend WithEvents txtCostPerUnit As DevExpress.XtraEditors.CalcEdit
    Friend WithEvents UiMaterialCategoryTextButton1 As AlneLio.RealEstate.BelnoZo.uiMaterialCategoryTextButton
    Friend WithEvents txtSpecification As DevExpress.XtraEditors.MemoEdit
    Friend WithEvents txtDescription As DevExpress.XtraEditors.MemoEdit
    Friend WithEvents UiMaterialPicture1 As AlneLio.RealEstate.BelnoZo.UIMaterialPicture
    Friend WithEvents LayoutControlItem1 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents LayoutControlItem2 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents LayoutControlItem3 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents LayoutControlItem4 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents LayoutControlItem5 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents LayoutControlItem6 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents LayoutControlItem7 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents LayoutControlItem8 As DevExpress.XtraLayout.LayoutControlItem
End Class
