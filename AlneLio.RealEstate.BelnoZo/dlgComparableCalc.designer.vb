<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class dlgComparableCalc
    Inherits DevExpress.XtraEditors.XtraForm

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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(dlgComparableCalc))
        Me.LayoutControl1 = New DevExpress.XtraLayout.LayoutControl
        Me.txtSqFeet = New DevExpress.XtraEditors.TextEdit
        Me.txtDOM = New DevExpress.XtraEditors.TextEdit
        Me.txtPriceSq = New DevExpress.XtraEditors.TextEdit
        Me.txtFMV = New DevExpress.XtraEditors.TextEdit
        Me.LayoutControlGroup1 = New DevExpress.XtraLayout.LayoutControlGroup
        Me.LayoutControlGroup2 = New DevExpress.XtraLayout.LayoutControlGroup
        Me.LayoutControlItem1 = New DevExpress.XtraLayout.LayoutControlItem
        Me.LayoutControlItem2 = New DevExpress.XtraLayout.LayoutControlItem
        Me.LayoutControlItem4 = New DevExpress.XtraLayout.LayoutControlItem
        Me.LayoutControlItem3 = New DevExpress.XtraLayout.LayoutControlItem
        Me.btnOK = New DevExpress.XtraEditors.SimpleButton
        CType(Me.LayoutControl1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.LayoutControl1.SuspendLayout()
        CType(Me.txtSqFeet.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtDOM.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtPriceSq.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtFMV.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlGroup1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlGroup2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem4, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem3, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'LayoutControl1
        '
        Me.LayoutControl1.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.LayoutControl1.Controls.Add(Me.txtSqFeet)
        Me.LayoutControl1.Controls.Add(Me.txtDOM)
        Me.LayoutControl1.Controls.Add(Me.txtPriceSq)
        Me.LayoutControl1.Controls.Add(Me.txtFMV)
        Me.LayoutControl1.Location = New System.Drawing.Point(20, 17)
        Me.LayoutControl1.Name = "LayoutControl1"
        Me.LayoutControl1.Root = Me.LayoutControlGroup1
        Me.LayoutControl1.Size = New System.Drawing.Size(276, 157)
        Me.LayoutControl1.TabIndex = 4
        Me.LayoutControl1.Text = "LayoutControl1"
        '
        'txtSqFeet
        '
        Me.txtSqFeet.Location = New System.Drawing.Point(107, 90)
        Me.txtSqFeet.Name = "txtSqFeet"
        Me.txtSqFeet.Properties.Mask.MaskType = DevExpress.XtraEditors.Mask.MaskType.Numeric
        Me.txtSqFeet.Properties.NullText = "0"
        Me.txtSqFeet.Properties.ReadOnly = True
        Me.txtSqFeet.RightToLeft = System.Windows.Forms.RightToLeft.Yes
        Me.txtSqFeet.Size = New System.Drawing.Size(160, 20)
        Me.txtSqFeet.StyleController = Me.LayoutControl1
        Me.txtSqFeet.TabIndex = 14
        Me.txtSqFeet.TabStop = False
        '
        'txtDOM
        '
        Me.txtDOM.EditValue = "0"
        Me.txtDOM.Location = New System.Drawing.Point(107, 121)
        Me.txtDOM.Name = "txtDOM"
        Me.txtDOM.Properties.Appearance.BackColor = System.Drawing.Color.Transparent
        Me.txtDOM.Properties.Appearance.Options.UseBackColor = True
        Me.txtDOM.Properties.Mask.MaskType = DevExpress.XtraEditors.Mask.MaskType.Numeric
        Me.txtDOM.Properties.NullText = "0"
        Me.txtDOM.Properties.ReadOnly = True
        Me.txtDOM.RightToLeft = System.Windows.Forms.RightToLeft.Yes
        Me.txtDOM.Size = New System.Drawing.Size(160, 20)
        Me.txtDOM.StyleController = Me.LayoutControl1
        Me.txtDOM.TabIndex = 12
        Me.txtDOM.TabStop = False
        '
        'txtPriceSq
        '
        Me.txtPriceSq.Location = New System.Drawing.Point(107, 59)
        Me.txtPriceSq.Name = "txtPriceSq"
        Me.txtPriceSq.Properties.DisplayFormat.FormatString = "c2"
        Me.txtPriceSq.Properties.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.txtPriceSq.Properties.EditFormat.FormatString = "c2"
        Me.txtPriceSq.Properties.EditFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.txtPriceSq.Properties.Mask.EditMask = "c2"
        Me.txtPriceSq.Properties.Mask.MaskType = DevExpress.XtraEditors.Mask.MaskType.Numeric
        Me.txtPriceSq.Properties.Mask.ShowPlaceHolders = False
        Me.txtPriceSq.Properties.Mask.UseMaskAsDisplayFormat = True
        Me.txtPriceSq.Properties.NullText = "0"
        Me.txtPriceSq.Properties.ReadOnly = True
        Me.txtPriceSq.RightToLeft = System.Windows.Forms.RightToLeft.Yes
        Me.txtPriceSq.Size = New System.Drawing.Size(160, 20)
        Me.txtPriceSq.StyleController = Me.LayoutControl1
        Me.txtPriceSq.TabIndex = 16
        Me.txtPriceSq.TabStop = False
        '
        'txtFMV
        '
        Me.txtFMV.EditValue = "0"
        Me.txtFMV.Location = New System.Drawing.Point(107, 28)
        Me.txtFMV.Name = "txtFMV"
        Me.txtFMV.Properties.Appearance.BackColor = System.Drawing.Color.White
        Me.txtFMV.Properties.Appearance.Options.UseBackColor = True
        Me.txtFMV.Properties.Mask.EditMask = "c2"
        Me.txtFMV.Properties.Mask.MaskType = DevExpress.XtraEditors.Mask.MaskType.Numeric
        Me.txtFMV.Properties.Mask.ShowPlaceHolders = False
        Me.txtFMV.Properties.Mask.UseMaskAsDisplayFormat = True
        Me.txtFMV.Properties.NullText = "0"
        Me.txtFMV.Properties.ReadOnly = True
        Me.txtFMV.RightToLeft = System.Windows.Forms.RightToLeft.Yes
        Me.txtFMV.Size = New System.Drawing.Size(160, 20)
        Me.txtFMV.StyleController = Me.LayoutControl1
        Me.txtFMV.TabIndex = 10
        Me.txtFMV.TabStop = False
        '
        'LayoutControlGroup1
        '
        Me.LayoutControlGroup1.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.LayoutControlGroup2})
        Me.LayoutControlGroup1.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControlGroup1.Name = "LayoutControlGroup1"
        Me.LayoutControlGroup1.Padding = New DevExpress.XtraLayout.Utils.Padding(0, 0, 0, 0)
        Me.LayoutControlGroup1.Size = New System.Drawing.Size(276, 157)
        Me.LayoutControlGroup1.Spacing = New DevExpress.XtraLayout.Utils.Padding(0, 0, 0, 0)
        Me.LayoutControlGroup1.Text = "LayoutControlGroup1"
        Me.LayoutControlGroup1.TextVisible = False
        '
        'LayoutControlGroup2
        '
        Me.LayoutControlGroup2.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.LayoutControlItem1, Me.LayoutControlItem2, Me.LayoutControlItem4, Me.LayoutControlItem3})
        Me.LayoutControlGroup2.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControlGroup2.Name = "LayoutControlGroup2"
        Me.LayoutControlGroup2.Padding = New DevExpress.XtraLayout.Utils.Padding(0, 0, 0, 0)
        Me.LayoutControlGroup2.Size = New System.Drawing.Size(274, 155)
        Me.LayoutControlGroup2.Spacing = New DevExpress.XtraLayout.Utils.Padding(2, 2, 2, 2)
        Me.LayoutControlGroup2.Text = "Calculations"
        Me.LayoutControlGroup2.TextVisible = True
        '
        'LayoutControlItem1
        '
        Me.LayoutControlItem1.Control = Me.txtFMV
        Me.LayoutControlItem1.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControlItem1.Name = "LayoutControlItem1"
        Me.LayoutControlItem1.Padding = New DevExpress.XtraLayout.Utils.Padding(5, 5, 5, 5)
        Me.LayoutControlItem1.Size = New System.Drawing.Size(268, 31)
        Me.LayoutControlItem1.Spacing = New DevExpress.XtraLayout.Utils.Padding(0, 0, 0, 0)
        Me.LayoutControlItem1.Text = "FMV"
        Me.LayoutControlItem1.TextSize = New System.Drawing.Size(92, 20)
        Me.LayoutControlItem1.TextVisible = True
        '
        'LayoutControlItem2
        '
        Me.LayoutControlItem2.Control = Me.txtPriceSq
        Me.LayoutControlItem2.Location = New System.Drawing.Point(0, 31)
        Me.LayoutControlItem2.Name = "LayoutControlItem2"
        Me.LayoutControlItem2.Padding = New DevExpress.XtraLayout.Utils.Padding(5, 5, 5, 5)
        Me.LayoutControlItem2.Size = New System.Drawing.Size(268, 31)
        Me.LayoutControlItem2.Spacing = New DevExpress.XtraLayout.Utils.Padding(0, 0, 0, 0)
        Me.LayoutControlItem2.Text = "Price Per Square Ft"
        Me.LayoutControlItem2.TextSize = New System.Drawing.Size(92, 20)
        Me.LayoutControlItem2.TextVisible = True
        '
        'LayoutControlItem4
        '
        Me.LayoutControlItem4.Control = Me.txtSqFeet
        Me.LayoutControlItem4.Location = New System.Drawing.Point(0, 62)
        Me.LayoutControlItem4.Name = "LayoutControlItem4"
        Me.LayoutControlItem4.Padding = New DevExpress.XtraLayout.Utils.Padding(5, 5, 5, 5)
        Me.LayoutControlItem4.Size = New System.Drawing.Size(268, 31)
        Me.LayoutControlItem4.Spacing = New DevExpress.XtraLayout.Utils.Padding(0, 0, 0, 0)
        Me.LayoutControlItem4.Text = "Average Square Ft"
        Me.LayoutControlItem4.TextSize = New System.Drawing.Size(92, 20)
        Me.LayoutControlItem4.TextVisible = True
        '
        'LayoutControlItem3
        '
        Me.LayoutControlItem3.Control = Me.txtDOM
        Me.LayoutControlItem3.Location = New System.Drawing.Point(0, 93)
        Me.LayoutControlItem3.Name = "LayoutControlItem3"
        Me.LayoutControlItem3.Padding = New DevExpress.XtraLayout.Utils.Padding(5, 5, 5, 5)
        Me.LayoutControlItem3.Size = New System.Drawing.Size(268, 38)
        Me.LayoutControlItem3.Spacing = New DevExpress.XtraLayout.Utils.Padding(0, 0, 0, 0)
        Me.LayoutControlItem3.Text = "DOM"
        Me.LayoutControlItem3.TextSize = New System.Drawing.Size(92, 20)
        Me.LayoutControlItem3.TextVisible = True
        '
        'btnOK
        '
        Me.btnOK.Location = New System.Drawing.Point(309, 17)
        Me.btnOK.Name = "btnOK"
        Me.btnOK.Size = New System.Drawing.Size(75, 53)
        Me.btnOK.TabIndex = 133
        Me.btnOK.Text = "&Ok"
        '
        'dlgComparableCalc
        '
        Me.ClientSize = New System.Drawing.Size(396, 194)
        Me.Controls.Add(Me.btnOK)
        Me.Controls.Add(Me.LayoutControl1)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.SizableToolWindow
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.MinimizeBox = False
        Me.Name = "dlgComparableCalc"
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Calculations"
        CType(Me.LayoutControl1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.LayoutControl1.ResumeLayout(False)
        CType(Me.txtSqFeet.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtDOM.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtPriceSq.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtFMV.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlGroup1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlGroup2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem4, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem3, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents LayoutControl1 As DevExpress.XtraLayout.LayoutControl
    Friend WithEvents txtSqFeet As DevExpress.XtraEditors.TextEdit
    Friend WithEvents txtDOM As DevExpress.XtraEditors.TextEdit
    Friend WithEvents txtPriceSq As DevExpress.XtraEditors.TextEdit
    Friend WithEvents txtFMV As DevExpress.XtraEditors.TextEdit
    Friend WithEvents LayoutControlGroup1 As DevExpress.XtraLayout.LayoutControlGroup
    Friend WithEvents LayoutControlGroup2 As DevExpress.XtraLayout.LayoutControlGroup
    Friend WithEvents LayoutControlItem1 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents LayoutControlItem2 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents LayoutControlItem4 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents LayoutControlItem3 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents btnOK As DevExpress.XtraEditors.SimpleButton
End Class
