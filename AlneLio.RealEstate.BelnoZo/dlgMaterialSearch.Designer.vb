<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class dlgMaterialSearch
    Inherits AlneLio.RealEstate.BelnoZo.dlgBase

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
        Me.btnOK = New DevExpress.XtraEditors.SimpleButton
        Me.btnCancel = New DevExpress.XtraEditors.SimpleButton
        Me.txtMaterialName = New DevExpress.XtraEditors.TextEdit
        Me.LabelControl1 = New DevExpress.XtraEditors.LabelControl
        Me.LabelControl2 = New DevExpress.XtraEditors.LabelControl
        Me.txtUPC = New DevExpress.XtraEditors.TextEdit
        Me.LabelControl3 = New DevExpress.XtraEditors.LabelControl
        Me.txtModelNumber = New DevExpress.XtraEditors.TextEdit
        Me.LabelControl4 = New DevExpress.XtraEditors.LabelControl
        Me.txtCostPerUnit = New DevExpress.XtraEditors.TextEdit
        Me.txtSpecifications = New DevExpress.XtraEditors.MemoEdit
        Me.GroupControl1 = New DevExpress.XtraEditors.GroupControl
        Me.GroupControl2 = New DevExpress.XtraEditors.GroupControl
        Me.txtDescription = New DevExpress.XtraEditors.MemoEdit
        Me.UiMaterialCategoryTextButton1 = New AlneLio.RealEstate.BelnoZo.uiMaterialCategoryTextButton
        Me.LabelControl5 = New DevExpress.XtraEditors.LabelControl
        CType(Me.txtMaterialName.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtUPC.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtModelNumber.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtCostPerUnit.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtSpecifications.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GroupControl1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupControl1.SuspendLayout()
        CType(Me.GroupControl2, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupControl2.SuspendLayout()
        CType(Me.txtDescription.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'btnOK
        '
        Me.btnOK.Location = New System.Drawing.Point(496, 32)
        Me.btnOK.Name = "btnOK"
        Me.btnOK.Size = New System.Drawing.Size(75, 53)
        Me.btnOK.TabIndex = 6
        Me.btnOK.Text = "&Ok"
        '
        'btnCancel
        '
        Me.btnCancel.Location = New System.Drawing.Point(496, 95)
        Me.btnCancel.Name = "btnCancel"
        Me.btnCancel.Size = New System.Drawing.Size(75, 53)
        Me.btnCancel.TabIndex = 7
        Me.btnCancel.Text = "&Cancel"
        '
        'txtMaterialName
        '
        Me.txtMaterialName.Location = New System.Drawing.Point(130, 32)
        Me.txtMaterialName.Name = "txtMaterialName"
        Me.txtMaterialName.Size = New System.Drawing.Size(333, 20)
        Me.txtMaterialName.TabIndex = 0
        '
        'LabelControl1
        '
        Me.LabelControl1.Location = New System.Drawing.Point(32, 32)
        Me.LabelControl1.Name = "LabelControl1"
        Me.LabelControl1.Size = New System.Drawing.Size(68, 13)
        Me.LabelControl1.TabIndex = 7
        Me.LabelControl1.Text = "Material Name"
        '
        'LabelControl2
        '
        Me.LabelControl2.Location = New System.Drawing.Point(32, 90)
        Me.LabelControl2.Name = "LabelControl2"
        Me.LabelControl2.Size = New System.Drawing.Size(20, 13)
        Me.LabelControl2.TabIndex = 9
        Me.LabelControl2.Text = "UPC"
        '
        'txtUPC
        '
        Me.txtUPC.Location = New System.Drawing.Point(130, 90)
        Me.txtUPC.Name = "txtUPC"
        Me.txtUPC.Size = New System.Drawing.Size(333, 20)
        Me.txtUPC.TabIndex = 2
        '
        'LabelControl3
        '
        Me.LabelControl3.Location = New System.Drawing.Point(32, 60)
        Me.LabelControl3.Name = "LabelControl3"
        Me.LabelControl3.Size = New System.Drawing.Size(68, 13)
        Me.LabelControl3.TabIndex = 11
        Me.LabelControl3.Text = "Model Number"
        '
        'txtModelNumber
        '
        Me.txtModelNumber.Location = New System.Drawing.Point(130, 60)
        Me.txtModelNumber.Name = "txtModelNumber"
        Me.txtModelNumber.Size = New System.Drawing.Size(333, 20)
        Me.txtModelNumber.TabIndex = 1
        '
        'LabelControl4
        '
        Me.LabelControl4.Location = New System.Drawing.Point(32, 116)
        Me.LabelControl4.Name = "LabelControl4"
        Me.LabelControl4.Size = New System.Drawing.Size(63, 13)
        Me.LabelControl4.TabIndex = 13
        Me.LabelControl4.Text = "Cost Per Unit"
        '
        'txtCostPerUnit
        '
        Me.txtCostPerUnit.Location = New System.Drawing.Point(130, 116)
        Me.txtCostPerUnit.Name = "txtCostPerUnit"
        Me.txtCostPerUnit.Properties.Mask.EditMask = "c2"
        Me.txtCostPerUnit.Properties.Mask.MaskType = DevExpress.XtraEditors.Mask.MaskType.Numeric
        Me.txtCostPerUnit.Properties.Mask.UseMaskAsDisplayFormat = True
        Me.txtCostPerUnit.Properties.NullText = "0"
        Me.txtCostPerUnit.Size = New System.Drawing.Size(181, 20)
        Me.txtCostPerUnit.TabIndex = 3
        '
        'txtSpecifications
        '
        Me.txtSpecifications.Location = New System.Drawing.Point(2, 20)
        Me.txtSpecifications.Name = "txtSpecifications"
        Me.txtSpecifications.Size = New System.Drawing.Size(258, 193)
        Me.txtSpecifications.TabIndex = 5
        '
        'GroupControl1
        '
        Me.GroupControl1.Controls.Add(Me.txtSpecifications)
        Me.GroupControl1.Location = New System.Drawing.Point(32, 170)
        Me.GroupControl1.Name = "GroupControl1"
        Me.GroupControl1.Size = New System.Drawing.Size(262, 215)
        Me.GroupControl1.TabIndex = 15
        Me.GroupControl1.Text = "Specifications"
        '
        'GroupControl2
        '
        Me.GroupControl2.Controls.Add(Me.txtDescription)
        Me.GroupControl2.Location = New System.Drawing.Point(312, 172)
        Me.GroupControl2.Name = "GroupControl2"
        Me.GroupControl2.Size = New System.Drawing.Size(259, 213)
        Me.GroupControl2.TabIndex = 16
        Me.GroupControl2.Text = "Description"
        '
        'txtDescription
        '
        Me.txtDescription.Location = New System.Drawing.Point(2, 20)
        Me.txtDescription.Name = "txtDescription"
        Me.txtDescription.Size = New System.Drawing.Size(255, 191)
        Me.txtDescription.TabIndex = 5
        '
        'UiMaterialCategoryTextButton1
        '
        Me.UiMaterialCategoryTextButton1.Location = New System.Drawing.Point(130, 142)
        Me.UiMaterialCategoryTextButton1.Name = "UiMaterialCategoryTextButton1"
        Me.UiMaterialCategoryTextButton1.SelectedText = ""
        Me.UiMaterialCategoryTextButton1.Size = New System.Drawing.Size(248, 22)
        Me.UiMaterialCategoryTextButton1.TabIndex = 4
        '
        'LabelControl5
        '
        Me.LabelControl5.Location = New System.Drawing.Point(32, 142)
        Me.LabelControl5.Name = "LabelControl5"
        Me.LabelControl5.Size = New System.Drawing.Size(45, 13)
        Me.LabelControl5.TabIndex = 18
        Me.LabelControl5.Text = "Category"
        '
        'dlgMaterialSearch
        '
        Me.ClientSize = New System.Drawing.Size(601, 404)
        Me.Controls.Add(Me.LabelControl5)
        Me.Controls.Add(Me.UiMaterialCategoryTextButton1)
        Me.Controls.Add(Me.GroupControl2)
        Me.Controls.Add(Me.GroupControl1)
        Me.Controls.Add(Me.LabelControl4)
        Me.Controls.Add(Me.txtCostPerUnit)
        Me.Controls.Add(Me.LabelControl3)
        Me.Controls.Add(Me.txtModelNumber)
        Me.Controls.Add(Me.LabelControl2)
        Me.Controls.Add(Me.txtUPC)
        Me.Controls.Add(Me.LabelControl1)
        Me.Controls.Add(Me.txtMaterialName)
        Me.Controls.Add(Me.btnCancel)
        Me.Controls.Add(Me.btnOK)
        Me.Name = "dlgMaterial"
        Me.Text = "Material"
        CType(Me.txtMaterialName.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtUPC.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtModelNumber.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtCostPerUnit.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtSpecifications.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GroupControl1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupControl1.ResumeLayout(False)
        CType(Me.GroupControl2, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupControl2.ResumeLayout(False)
        CType(Me.txtDescription.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents btnOK As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents btnCancel As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents txtMaterialName As DevExpress.XtraEditors.TextEdit
    Friend WithEvents LabelControl1 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents LabelControl2 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents txtUPC As DevExpress.XtraEditors.TextEdit
    Friend WithEvents LabelControl3 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents txtModelNumber As DevExpress.XtraEditors.TextEdit
    Friend WithEvents LabelControl4 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents txtCostPerUnit As DevExpress.XtraEditors.TextEdit
    Friend WithEvents txtSpecifications As DevExpress.XtraEditors.MemoEdit
    Friend WithEvents GroupControl1 As DevExpress.XtraEditors.GroupControl
    Friend WithEvents GroupControl2 As DevExpress.XtraEditors.GroupControl
    Friend WithEvents txtDescription As DevExpress.XtraEditors.MemoEdit
    Friend WithEvents UiMaterialCategoryTextButton1 As AlneLio.RealEstate.BelnoZo.uiMaterialCategoryTextButton
    Friend WithEvents LabelControl5 As DevExpress.XtraEditors.LabelControl
End Class
