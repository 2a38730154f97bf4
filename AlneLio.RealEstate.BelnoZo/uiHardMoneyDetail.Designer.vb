<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class uiHardMoneyDetail
    Inherits uiBankDetail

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
        Me.txtInterest = New DevExpress.XtraEditors.CalcEdit()
        Me.rdgPaymentType = New DevExpress.XtraEditors.RadioGroup()
        Me.LayoutControlItem19 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.LayoutControlItem20 = New DevExpress.XtraLayout.LayoutControlItem()
        CType(Me.LayoutControl1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.LayoutControl1.SuspendLayout()
        Me.SuspendLayout()
        Me.LayoutControl1.Controls.Add(Me.txtInterest)
        Me.LayoutControl1.Controls.Add(Me.rdgPaymentType)
        '
        'txtInterest
        '
        Me.txtInterest.Name = "txtInterest"
        Me.txtInterest.Properties.DisplayFormat.FormatString = "n2"
        Me.txtInterest.Properties.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.txtInterest.StyleController = Me.LayoutControl1
        Me.txtInterest.TabIndex = 19
        '
        'rdgPaymentType
        '
        Me.rdgPaymentType.Name = "rdgPaymentType"
        Me.rdgPaymentType.EditValue = "Interest Only"
        Me.rdgPaymentType.Properties.Items.AddRange(New DevExpress.XtraEditors.Controls.RadioGroupItem() {New DevExpress.XtraEditors.Controls.RadioGroupItem("Interest Only", "Interest Only"), New DevExpress.XtraEditors.Controls.RadioGroupItem("Amoritized", "Amoritized")})
        Me.rdgPaymentType.StyleController = Me.LayoutControl1
        Me.rdgPaymentType.TabIndex = 20
        '
        'LayoutControlGroup1
        '
        Me.LayoutControlGroup1.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.LayoutControlItem19, Me.LayoutControlItem20})
        '
        'LayoutControlItem19
        '
        Me.LayoutControlItem19.Control = Me.txtInterest
        Me.LayoutControlItem19.Location = New System.Drawing.Point(400, 248)
        Me.LayoutControlItem19.Name = "LayoutControlItem19"
        Me.LayoutControlItem19.Size = New System.Drawing.Size(400, 31)
        Me.LayoutControlItem19.Text = "Interest Rate"
        Me.LayoutControlItem19.TextSize = New System.Drawing.Size(110, 20)
        '
        'LayoutControlItem20
        '
        Me.LayoutControlItem20.Control = Me.rdgPaymentType
        Me.LayoutControlItem20.Location = New System.Drawing.Point(0, 279)
        Me.LayoutControlItem20.Name = "LayoutControlItem20"
        Me.LayoutControlItem20.Size = New System.Drawing.Size(400, 31)
        Me.LayoutControlItem20.Text = "Payment Type"
        Me.LayoutControlItem20.TextSize = New System.Drawing.Size(110, 20)
        '
        'uiHardMoneyDetail
        '
        Me.Name = "uiHardMoneyDetail"
        CType(Me.LayoutControl1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.LayoutControl1.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents txtInterest As DevExpress.XtraEditors.CalcEdit
    Friend WithEvents rdgPaymentType As DevExpress.XtraEditors.RadioGroup
    Friend WithEvents LayoutControlItem19 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents LayoutControlItem20 As DevExpress.XtraLayout.LayoutControlItem
End Class
