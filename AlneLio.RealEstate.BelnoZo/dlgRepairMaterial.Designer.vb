<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class dlgRepairMaterial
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
        Me.LabelControl1 = New DevExpress.XtraEditors.LabelControl
        Me.txtMaterialName = New DevExpress.XtraEditors.TextEdit
        Me.LabelControl2 = New DevExpress.XtraEditors.LabelControl
        Me.txtQuantity = New DevExpress.XtraEditors.TextEdit
        Me.LabelControl3 = New DevExpress.XtraEditors.LabelControl
        Me.txtMaterialCost = New DevExpress.XtraEditors.TextEdit
        Me.LabelControl4 = New DevExpress.XtraEditors.LabelControl
        Me.txtDeliveryDate = New DevExpress.XtraEditors.DateEdit
        Me.LabelControl5 = New DevExpress.XtraEditors.LabelControl
        Me.txtInvoiceNumber = New DevExpress.XtraEditors.TextEdit
        CType(Me.txtMaterialName.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtQuantity.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtMaterialCost.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtDeliveryDate.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtInvoiceNumber.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'btnOK
        '
        Me.btnOK.Location = New System.Drawing.Point(390, 20)
        Me.btnOK.Name = "btnOK"
        Me.btnOK.Size = New System.Drawing.Size(75, 53)
        Me.btnOK.TabIndex = 5
        Me.btnOK.Text = "&Ok"
        '
        'btnCancel
        '
        Me.btnCancel.Location = New System.Drawing.Point(390, 90)
        Me.btnCancel.Name = "btnCancel"
        Me.btnCancel.Size = New System.Drawing.Size(75, 53)
        Me.btnCancel.TabIndex = 6
        Me.btnCancel.Text = "&Cancel"
        '
        'LabelControl1
        '
        Me.LabelControl1.Location = New System.Drawing.Point(22, 23)
        Me.LabelControl1.Name = "LabelControl1"
        Me.LabelControl1.Text = "Material"
        '
        'txtMaterialName
        '
        Me.txtMaterialName.Location = New System.Drawing.Point(130, 20)
        Me.txtMaterialName.Name = "txtMaterialName"
        Me.txtMaterialName.Size = New System.Drawing.Size(240, 20)
        Me.txtMaterialName.TabIndex = 0
        '
        'LabelControl2
        '
        Me.LabelControl2.Location = New System.Drawing.Point(22, 53)
        Me.LabelControl2.Name = "LabelControl2"
        Me.LabelControl2.Text = "Quantity"
        '
        'txtQuantity
        '
        Me.txtQuantity.Location = New System.Drawing.Point(130, 50)
        Me.txtQuantity.Name = "txtQuantity"
        Me.txtQuantity.Properties.Mask.EditMask = "n2"
        Me.txtQuantity.Properties.Mask.MaskType = DevExpress.XtraEditors.Mask.MaskType.Numeric
        Me.txtQuantity.Properties.Mask.UseMaskAsDisplayFormat = True
        Me.txtQuantity.Properties.NullText = "0"
        Me.txtQuantity.Size = New System.Drawing.Size(240, 20)
        Me.txtQuantity.TabIndex = 1
        '
        'LabelControl3
        '
        Me.LabelControl3.Location = New System.Drawing.Point(22, 83)
        Me.LabelControl3.Name = "LabelControl3"
        Me.LabelControl3.Text = "Material Cost"
        '
        'txtMaterialCost
        '
        Me.txtMaterialCost.Location = New System.Drawing.Point(130, 80)
        Me.txtMaterialCost.Name = "txtMaterialCost"
        Me.txtMaterialCost.Properties.Mask.EditMask = "c2"
        Me.txtMaterialCost.Properties.Mask.MaskType = DevExpress.XtraEditors.Mask.MaskType.Numeric
        Me.txtMaterialCost.Properties.Mask.UseMaskAsDisplayFormat = True
        Me.txtMaterialCost.Properties.NullText = "0"
        Me.txtMaterialCost.Size = New System.Drawing.Size(240, 20)
        Me.txtMaterialCost.TabIndex = 2
        '
        'LabelControl4
        '
        Me.LabelControl4.Location = New System.Drawing.Point(22, 113)
        Me.LabelControl4.Name = "LabelControl4"
        Me.LabelControl4.Text = "Delivery Date"
        '
        'txtDeliveryDate
        '
        Me.txtDeliveryDate.EditValue = Nothing
        Me.txtDeliveryDate.Location = New System.Drawing.Point(130, 110)
        Me.txtDeliveryDate.Name = "txtDeliveryDate"
        Me.txtDeliveryDate.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.txtDeliveryDate.Size = New System.Drawing.Size(240, 20)
        Me.txtDeliveryDate.TabIndex = 3
        '
        'LabelControl5
        '
        Me.LabelControl5.Location = New System.Drawing.Point(22, 143)
        Me.LabelControl5.Name = "LabelControl5"
        Me.LabelControl5.Text = "Invoice Number"
        '
        'txtInvoiceNumber
        '
        Me.txtInvoiceNumber.Location = New System.Drawing.Point(130, 140)
        Me.txtInvoiceNumber.Name = "txtInvoiceNumber"
        Me.txtInvoiceNumber.Size = New System.Drawing.Size(240, 20)
        Me.txtInvoiceNumber.TabIndex = 4
        '
        'dlgRepairMaterial
        '
        Me.ClientSize = New System.Drawing.Size(485, 180)
        Me.Controls.Add(Me.LabelControl1)
        Me.Controls.Add(Me.txtMaterialName)
        Me.Controls.Add(Me.LabelControl2)
        Me.Controls.Add(Me.txtQuantity)
        Me.Controls.Add(Me.LabelControl3)
        Me.Controls.Add(Me.txtMaterialCost)
        Me.Controls.Add(Me.LabelControl4)
        Me.Controls.Add(Me.txtDeliveryDate)
        Me.Controls.Add(Me.LabelControl5)
        Me.Controls.Add(Me.txtInvoiceNumber)
        Me.Controls.Add(Me.btnCancel)
        Me.Controls.Add(Me.btnOK)
        Me.Name = "dlgRepairMaterial"
        Me.Text = "Repair Material"
        CType(Me.txtMaterialName.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtQuantity.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtMaterialCost.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtDeliveryDate.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtInvoiceNumber.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents btnOK As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents btnCancel As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents LabelControl1 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents txtMaterialName As DevExpress.XtraEditors.TextEdit
    Friend WithEvents LabelControl2 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents txtQuantity As DevExpress.XtraEditors.TextEdit
    Friend WithEvents LabelControl3 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents txtMaterialCost As DevExpress.XtraEditors.TextEdit
    Friend WithEvents LabelControl4 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents txtDeliveryDate As DevExpress.XtraEditors.DateEdit
    Friend WithEvents LabelControl5 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents txtInvoiceNumber As DevExpress.XtraEditors.TextEdit
End Class
