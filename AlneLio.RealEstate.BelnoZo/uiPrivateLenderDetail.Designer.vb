<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class uiPrivateLenderDetail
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
        Me.txtFullName = New DevExpress.XtraEditors.TextEdit()
        Me.txtSocialSecurity = New DevExpress.XtraEditors.TextEdit()
        Me.UiLeadTypeTextButton1 = New AlneLio.RealEstate.BelnoZo.uiLeadTypeTextButton()
        Me.txtLenderType = New DevExpress.XtraEditors.TextEdit()
        Me.txtCreditScore = New DevExpress.XtraEditors.SpinEdit()
        Me.txtMonthlyIncome = New DevExpress.XtraEditors.CalcEdit()
        Me.txtInterestRate = New DevExpress.XtraEditors.CalcEdit()
        Me.rdgPaymentType = New DevExpress.XtraEditors.RadioGroup()
        Me.LayoutControlItem19 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.LayoutControlItem20 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.LayoutControlItem21 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.LayoutControlItem22 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.LayoutControlItem23 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.LayoutControlItem24 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.LayoutControlItem25 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.LayoutControlItem26 = New DevExpress.XtraLayout.LayoutControlItem()
        CType(Me.LayoutControl1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.LayoutControl1.SuspendLayout()
        Me.SuspendLayout()
        Me.LayoutControl1.Controls.Add(Me.txtFullName)
        Me.LayoutControl1.Controls.Add(Me.txtSocialSecurity)
        Me.LayoutControl1.Controls.Add(Me.UiLeadTypeTextButton1)
        Me.LayoutControl1.Controls.Add(Me.txtLenderType)
        Me.LayoutControl1.Controls.Add(Me.txtCreditScore)
        Me.LayoutControl1.Controls.Add(Me.txtMonthlyIncome)
        Me.LayoutControl1.Controls.Add(Me.txtInterestRate)
        Me.LayoutControl1.Controls.Add(Me.rdgPaymentType)
        '
        'txtFullName
        '
        Me.txtFullName.Name = "txtFullName"
        Me.txtFullName.StyleController = Me.LayoutControl1
        Me.txtFullName.TabIndex = 19
        '
        'txtSocialSecurity
        '
        Me.txtSocialSecurity.Name = "txtSocialSecurity"
        Me.txtSocialSecurity.StyleController = Me.LayoutControl1
        Me.txtSocialSecurity.TabIndex = 20
        '
        'UiLeadTypeTextButton1
        '
        Me.UiLeadTypeTextButton1.Name = "UiLeadTypeTextButton1"
        Me.UiLeadTypeTextButton1.SelectedText = ""
        Me.UiLeadTypeTextButton1.TabIndex = 21
        '
        'txtLenderType
        '
        Me.txtLenderType.Name = "txtLenderType"
        Me.txtLenderType.StyleController = Me.LayoutControl1
        Me.txtLenderType.TabIndex = 22
        '
        'txtCreditScore
        '
        Me.txtCreditScore.Name = "txtCreditScore"
        Me.txtCreditScore.StyleController = Me.LayoutControl1
        Me.txtCreditScore.TabIndex = 23
        '
        'txtMonthlyIncome
        '
        Me.txtMonthlyIncome.Name = "txtMonthlyIncome"
        Me.txtMonthlyIncome.Properties.DisplayFormat.FormatString = "c2"
        Me.txtMonthlyIncome.Properties.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.txtMonthlyIncome.StyleController = Me.LayoutControl1
        Me.txtMonthlyIncome.TabIndex = 24
        '
        'txtInterestRate
        '
        Me.txtInterestRate.Name = "txtInterestRate"
        Me.txtInterestRate.Properties.DisplayFormat.FormatString = "n2"
        Me.txtInterestRate.Properties.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.txtInterestRate.StyleController = Me.LayoutControl1
        Me.txtInterestRate.TabIndex = 25
        '
        'rdgPaymentType
        '
        Me.rdgPaymentType.Name = "rdgPaymentType"
        Me.rdgPaymentType.EditValue = "Interest Only"
        Me.rdgPaymentType.Properties.Items.AddRange(New DevExpress.XtraEditors.Controls.RadioGroupItem() {New DevExpress.XtraEditors.Controls.RadioGroupItem("Interest Only", "Interest Only"), New DevExpress.XtraEditors.Controls.RadioGroupItem("Amoritized", "Amoritized")})
        Me.rdgPaymentType.StyleController = Me.LayoutControl1
        Me.rdgPaymentType.TabIndex = 26
        '
        'LayoutControlGroup1
        '
        Me.LayoutControlGroup1.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.LayoutControlItem19, Me.LayoutControlItem20, Me.LayoutControlItem21, Me.LayoutControlItem22, Me.LayoutControlItem23, Me.LayoutControlItem24, Me.LayoutControlItem25, Me.LayoutControlItem26})
        '
        'LayoutControlItem19
        '
        Me.LayoutControlItem19.Control = Me.txtFullName
        Me.LayoutControlItem19.Location = New System.Drawing.Point(0, 279)
        Me.LayoutControlItem19.Name = "LayoutControlItem19"
        Me.LayoutControlItem19.Size = New System.Drawing.Size(400, 31)
        Me.LayoutControlItem19.Text = "Full Name"
        Me.LayoutControlItem19.TextSize = New System.Drawing.Size(110, 20)
        '
        'LayoutControlItem20
        '
        Me.LayoutControlItem20.Control = Me.txtSocialSecurity
        Me.LayoutControlItem20.Location = New System.Drawing.Point(0, 310)
        Me.LayoutControlItem20.Name = "LayoutControlItem20"
        Me.LayoutControlItem20.Size = New System.Drawing.Size(400, 31)
        Me.LayoutControlItem20.Text = "Social Security"
        Me.LayoutControlItem20.TextSize = New System.Drawing.Size(110, 20)
        '
        'LayoutControlItem21
        '
        Me.LayoutControlItem21.Control = Me.UiLeadTypeTextButton1
        Me.LayoutControlItem21.Location = New System.Drawing.Point(0, 341)
        Me.LayoutControlItem21.Name = "LayoutControlItem21"
        Me.LayoutControlItem21.Size = New System.Drawing.Size(400, 31)
        Me.LayoutControlItem21.Text = "Lead Type"
        Me.LayoutControlItem21.TextSize = New System.Drawing.Size(110, 20)
        '
        'LayoutControlItem22
        '
        Me.LayoutControlItem22.Control = Me.txtLenderType
        Me.LayoutControlItem22.Location = New System.Drawing.Point(0, 372)
        Me.LayoutControlItem22.Name = "LayoutControlItem22"
        Me.LayoutControlItem22.Size = New System.Drawing.Size(400, 31)
        Me.LayoutControlItem22.Text = "Lender Type"
        Me.LayoutControlItem22.TextSize = New System.Drawing.Size(110, 20)
        '
        'LayoutControlItem23
        '
        Me.LayoutControlItem23.Control = Me.txtCreditScore
        Me.LayoutControlItem23.Location = New System.Drawing.Point(400, 248)
        Me.LayoutControlItem23.Name = "LayoutControlItem23"
        Me.LayoutControlItem23.Size = New System.Drawing.Size(400, 31)
        Me.LayoutControlItem23.Text = "Credit Score"
        Me.LayoutControlItem23.TextSize = New System.Drawing.Size(110, 20)
        '
        'LayoutControlItem24
        '
        Me.LayoutControlItem24.Control = Me.txtMonthlyIncome
        Me.LayoutControlItem24.Location = New System.Drawing.Point(400, 279)
        Me.LayoutControlItem24.Name = "LayoutControlItem24"
        Me.LayoutControlItem24.Size = New System.Drawing.Size(400, 31)
        Me.LayoutControlItem24.Text = "Monthly Income"
        Me.LayoutControlItem24.TextSize = New System.Drawing.Size(110, 20)
        '
        'LayoutControlItem25
        '
        Me.LayoutControlItem25.Control = Me.txtInterestRate
        Me.LayoutControlItem25.Location = New System.Drawing.Point(400, 310)
        Me.LayoutControlItem25.Name = "LayoutControlItem25"
        Me.LayoutControlItem25.Size = New System.Drawing.Size(400, 31)
        Me.LayoutControlItem25.Text = "Interest Rate"
        Me.LayoutControlItem25.TextSize = New System.Drawing.Size(110, 20)
        '
        'LayoutControlItem26
        '
        Me.LayoutControlItem26.Control = Me.rdgPaymentType
        Me.LayoutControlItem26.Location = New System.Drawing.Point(400, 341)
        Me.LayoutControlItem26.Name = "LayoutControlItem26"
        Me.LayoutControlItem26.Size = New System.Drawing.Size(400, 31)
        Me.LayoutControlItem26.Text = "Payment Type"
        Me.LayoutControlItem26.TextSize = New System.Drawing.Size(110, 20)
        '
        'uiPrivateLenderDetail
        '
        Me.Name = "uiPrivateLenderDetail"
        CType(Me.LayoutControl1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.LayoutControl1.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents txtFullName As DevExpress.XtraEditors.TextEdit
    Friend WithEvents txtSocialSecurity As DevExpress.XtraEditors.TextEdit
    Friend WithEvents UiLeadTypeTextButton1 As AlneLio.RealEstate.BelnoZo.uiLeadTypeTextButton
    Friend WithEvents txtLenderType As DevExpress.XtraEditors.TextEdit
    Friend WithEvents txtCreditScore As DevExpress.XtraEditors.SpinEdit
    Friend WithEvents txtMonthlyIncome As DevExpress.XtraEditors.CalcEdit
    Friend WithEvents txtInterestRate As DevExpress.XtraEditors.CalcEdit
    Friend WithEvents rdgPaymentType As DevExpress.XtraEditors.RadioGroup
    Friend WithEvents LayoutControlItem19 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents LayoutControlItem20 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents LayoutControlItem21 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents LayoutControlItem22 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents LayoutControlItem23 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents LayoutControlItem24 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents LayoutControlItem25 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents LayoutControlItem26 As DevExpress.XtraLayout.LayoutControlItem
End Class
