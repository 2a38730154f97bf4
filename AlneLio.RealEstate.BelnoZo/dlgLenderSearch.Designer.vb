<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class dlgLenderSearch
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
    Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(dlgLenderSearch))
    Me.btnCancel = New DevExpress.XtraEditors.SimpleButton()
    Me.btnOK = New DevExpress.XtraEditors.SimpleButton()
    Me.txtLienPosition = New DevExpress.XtraEditors.TextEdit()
    Me.LabelControl1 = New DevExpress.XtraEditors.LabelControl()
    Me.txtLendingArea = New DevExpress.XtraEditors.MemoEdit()
    Me.LabelControl2 = New DevExpress.XtraEditors.LabelControl()
    Me.LabelControl3 = New DevExpress.XtraEditors.LabelControl()
    Me.LabelControl4 = New DevExpress.XtraEditors.LabelControl()
    Me.txtDocumentation = New DevExpress.XtraEditors.MemoEdit()
    Me.txtPropertyType = New DevExpress.XtraEditors.MemoEdit()
    Me.LabelControl5 = New DevExpress.XtraEditors.LabelControl()
    Me.txtLoanAmount = New DevExpress.XtraEditors.TextEdit()
    Me.LabelControl6 = New DevExpress.XtraEditors.LabelControl()
    Me.txtApprovalTime = New DevExpress.XtraEditors.TextEdit()
    Me.LabelControl7 = New DevExpress.XtraEditors.LabelControl()
    Me.txtFundingTime = New DevExpress.XtraEditors.TextEdit()
    Me.LabelControl8 = New DevExpress.XtraEditors.LabelControl()
    Me.txtPoints = New DevExpress.XtraEditors.TextEdit()
    Me.LabelControl9 = New DevExpress.XtraEditors.LabelControl()
    Me.txtMinimumFICO = New DevExpress.XtraEditors.TextEdit()
    Me.LabelControl10 = New DevExpress.XtraEditors.LabelControl()
    Me.txtMaximumLTV = New DevExpress.XtraEditors.TextEdit()
    Me.txtCreditType = New DevExpress.XtraEditors.MemoEdit()
    Me.LabelControl11 = New DevExpress.XtraEditors.LabelControl()
    Me.LabelControl12 = New DevExpress.XtraEditors.LabelControl()
    Me.txtLoanTerm = New DevExpress.XtraEditors.TextEdit()
    Me.LabelControl13 = New DevExpress.XtraEditors.LabelControl()
    Me.rdgPaymentType = New DevExpress.XtraEditors.RadioGroup()
    CType(Me.txtLienPosition.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
    CType(Me.txtLendingArea.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
    CType(Me.txtDocumentation.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
    CType(Me.txtPropertyType.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
    CType(Me.txtLoanAmount.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
    CType(Me.txtApprovalTime.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
    CType(Me.txtFundingTime.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
    CType(Me.txtPoints.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
    CType(Me.txtMinimumFICO.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
    CType(Me.txtMaximumLTV.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
    CType(Me.txtCreditType.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
    CType(Me.txtLoanTerm.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
    CType(Me.rdgPaymentType.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
    Me.SuspendLayout()
    '
    'btnCancel
    '
    Me.btnCancel.Location = New System.Drawing.Point(614, 91)
    Me.btnCancel.Name = "btnCancel"
    Me.btnCancel.Size = New System.Drawing.Size(75, 53)
    Me.btnCancel.TabIndex = 20
    Me.btnCancel.Text = "&Cancel"
    '
    'btnOK
    '
    Me.btnOK.Location = New System.Drawing.Point(614, 21)
    Me.btnOK.Name = "btnOK"
    Me.btnOK.Size = New System.Drawing.Size(75, 53)
    Me.btnOK.TabIndex = 19
    Me.btnOK.Text = "&Ok"
    '
    'txtLienPosition
    '
    Me.txtLienPosition.Location = New System.Drawing.Point(118, 28)
    Me.txtLienPosition.Name = "txtLienPosition"
    Me.txtLienPosition.Size = New System.Drawing.Size(193, 20)
    Me.txtLienPosition.TabIndex = 0
    '
    'LabelControl1
    '
    Me.LabelControl1.Location = New System.Drawing.Point(36, 28)
    Me.LabelControl1.Name = "LabelControl1"
    Me.LabelControl1.Size = New System.Drawing.Size(59, 13)
    Me.LabelControl1.TabIndex = 20
    Me.LabelControl1.Text = "Lien Position"
    '
    'txtLendingArea
    '
    Me.txtLendingArea.Location = New System.Drawing.Point(415, 26)
    Me.txtLendingArea.Name = "txtLendingArea"
    Me.txtLendingArea.Size = New System.Drawing.Size(173, 58)
    Me.txtLendingArea.TabIndex = 15
    '
    'LabelControl2
    '
    Me.LabelControl2.Location = New System.Drawing.Point(333, 28)
    Me.LabelControl2.Name = "LabelControl2"
    Me.LabelControl2.Size = New System.Drawing.Size(63, 13)
    Me.LabelControl2.TabIndex = 22
    Me.LabelControl2.Text = "Lending Area"
    '
    'LabelControl3
    '
    Me.LabelControl3.Location = New System.Drawing.Point(333, 90)
    Me.LabelControl3.Name = "LabelControl3"
    Me.LabelControl3.Size = New System.Drawing.Size(72, 13)
    Me.LabelControl3.TabIndex = 24
    Me.LabelControl3.Text = "Documentation"
    '
    'LabelControl4
    '
    Me.LabelControl4.Location = New System.Drawing.Point(333, 154)
    Me.LabelControl4.Name = "LabelControl4"
    Me.LabelControl4.Size = New System.Drawing.Size(69, 13)
    Me.LabelControl4.TabIndex = 26
    Me.LabelControl4.Text = "Property Type"
    '
    'txtDocumentation
    '
    Me.txtDocumentation.Location = New System.Drawing.Point(415, 90)
    Me.txtDocumentation.Name = "txtDocumentation"
    Me.txtDocumentation.Size = New System.Drawing.Size(173, 58)
    Me.txtDocumentation.TabIndex = 16
    '
    'txtPropertyType
    '
    Me.txtPropertyType.Location = New System.Drawing.Point(415, 154)
    Me.txtPropertyType.Name = "txtPropertyType"
    Me.txtPropertyType.Size = New System.Drawing.Size(173, 58)
    Me.txtPropertyType.TabIndex = 17
    '
    'LabelControl5
    '
    Me.LabelControl5.Location = New System.Drawing.Point(36, 54)
    Me.LabelControl5.Name = "LabelControl5"
    Me.LabelControl5.Size = New System.Drawing.Size(63, 13)
    Me.LabelControl5.TabIndex = 30
    Me.LabelControl5.Text = "Loan Amount"
    '
    'txtLoanAmount
    '
    Me.txtLoanAmount.EditValue = ""
    Me.txtLoanAmount.Location = New System.Drawing.Point(118, 54)
    Me.txtLoanAmount.Name = "txtLoanAmount"
    Me.txtLoanAmount.Properties.Mask.EditMask = "c2"
    Me.txtLoanAmount.Properties.Mask.MaskType = DevExpress.XtraEditors.Mask.MaskType.Numeric
    Me.txtLoanAmount.Properties.Mask.UseMaskAsDisplayFormat = True
    Me.txtLoanAmount.Properties.NullText = "0"
    Me.txtLoanAmount.Size = New System.Drawing.Size(106, 20)
    Me.txtLoanAmount.TabIndex = 1
    '
    'LabelControl6
    '
    Me.LabelControl6.Location = New System.Drawing.Point(36, 87)
    Me.LabelControl6.Name = "LabelControl6"
    Me.LabelControl6.Size = New System.Drawing.Size(68, 13)
    Me.LabelControl6.TabIndex = 32
    Me.LabelControl6.Text = "Approval Time"
    '
    'txtApprovalTime
    '
    Me.txtApprovalTime.Location = New System.Drawing.Point(118, 87)
    Me.txtApprovalTime.Name = "txtApprovalTime"
    Me.txtApprovalTime.Size = New System.Drawing.Size(193, 20)
    Me.txtApprovalTime.TabIndex = 2
    '
    'LabelControl7
    '
    Me.LabelControl7.Location = New System.Drawing.Point(36, 113)
    Me.LabelControl7.Name = "LabelControl7"
    Me.LabelControl7.Size = New System.Drawing.Size(63, 13)
    Me.LabelControl7.TabIndex = 34
    Me.LabelControl7.Text = "Funding Time"
    '
    'txtFundingTime
    '
    Me.txtFundingTime.Location = New System.Drawing.Point(118, 113)
    Me.txtFundingTime.Name = "txtFundingTime"
    Me.txtFundingTime.Size = New System.Drawing.Size(193, 20)
    Me.txtFundingTime.TabIndex = 3
    '
    'LabelControl8
    '
    Me.LabelControl8.Location = New System.Drawing.Point(36, 148)
    Me.LabelControl8.Name = "LabelControl8"
    Me.LabelControl8.Size = New System.Drawing.Size(29, 13)
    Me.LabelControl8.TabIndex = 36
    Me.LabelControl8.Text = "Points"
    '
    'txtPoints
    '
    Me.txtPoints.Location = New System.Drawing.Point(118, 148)
    Me.txtPoints.Name = "txtPoints"
    Me.txtPoints.Properties.Mask.MaskType = DevExpress.XtraEditors.Mask.MaskType.Numeric
    Me.txtPoints.Properties.Mask.UseMaskAsDisplayFormat = True
    Me.txtPoints.Properties.NullText = "0"
    Me.txtPoints.Size = New System.Drawing.Size(106, 20)
    Me.txtPoints.TabIndex = 4
    '
    'LabelControl9
    '
    Me.LabelControl9.Location = New System.Drawing.Point(36, 174)
    Me.LabelControl9.Name = "LabelControl9"
    Me.LabelControl9.Size = New System.Drawing.Size(62, 13)
    Me.LabelControl9.TabIndex = 38
    Me.LabelControl9.Text = "Minimum Fico"
    '
    'txtMinimumFICO
    '
    Me.txtMinimumFICO.Location = New System.Drawing.Point(118, 174)
    Me.txtMinimumFICO.Name = "txtMinimumFICO"
    Me.txtMinimumFICO.Properties.Mask.MaskType = DevExpress.XtraEditors.Mask.MaskType.Numeric
    Me.txtMinimumFICO.Properties.Mask.UseMaskAsDisplayFormat = True
    Me.txtMinimumFICO.Properties.NullText = "0"
    Me.txtMinimumFICO.Size = New System.Drawing.Size(106, 20)
    Me.txtMinimumFICO.TabIndex = 5
    '
    'LabelControl10
    '
    Me.LabelControl10.Location = New System.Drawing.Point(36, 200)
    Me.LabelControl10.Name = "LabelControl10"
    Me.LabelControl10.Size = New System.Drawing.Size(64, 13)
    Me.LabelControl10.TabIndex = 40
    Me.LabelControl10.Text = "Maximum LTV"
    '
    'txtMaximumLTV
    '
    Me.txtMaximumLTV.Location = New System.Drawing.Point(118, 200)
    Me.txtMaximumLTV.Name = "txtMaximumLTV"
    Me.txtMaximumLTV.Properties.Mask.EditMask = "p"
    Me.txtMaximumLTV.Properties.Mask.MaskType = DevExpress.XtraEditors.Mask.MaskType.Numeric
    Me.txtMaximumLTV.Properties.Mask.UseMaskAsDisplayFormat = True
    Me.txtMaximumLTV.Properties.NullText = "0"
    Me.txtMaximumLTV.Size = New System.Drawing.Size(106, 20)
    Me.txtMaximumLTV.TabIndex = 6
    '
    'txtCreditType
    '
    Me.txtCreditType.Location = New System.Drawing.Point(415, 218)
    Me.txtCreditType.Name = "txtCreditType"
    Me.txtCreditType.Size = New System.Drawing.Size(173, 58)
    Me.txtCreditType.TabIndex = 18
    '
    'LabelControl11
    '
    Me.LabelControl11.Location = New System.Drawing.Point(333, 218)
    Me.LabelControl11.Name = "LabelControl11"
    Me.LabelControl11.Size = New System.Drawing.Size(56, 13)
    Me.LabelControl11.TabIndex = 42
    Me.LabelControl11.Text = "Credit Type"
    '
    'LabelControl12
    '
    Me.LabelControl12.Location = New System.Drawing.Point(36, 227)
    Me.LabelControl12.Name = "LabelControl12"
    Me.LabelControl12.Size = New System.Drawing.Size(50, 13)
    Me.LabelControl12.TabIndex = 44
    Me.LabelControl12.Text = "Loan Term"
    '
    'txtLoanTerm
    '
    Me.txtLoanTerm.Location = New System.Drawing.Point(118, 231)
    Me.txtLoanTerm.Name = "txtLoanTerm"
    Me.txtLoanTerm.Size = New System.Drawing.Size(193, 20)
    Me.txtLoanTerm.TabIndex = 7
    '
    'LabelControl13
    '
    Me.LabelControl13.Location = New System.Drawing.Point(36, 287)
    Me.LabelControl13.Name = "LabelControl13"
    Me.LabelControl13.Size = New System.Drawing.Size(69, 13)
    Me.LabelControl13.TabIndex = 47
    Me.LabelControl13.Text = "Payment Type"
    '
    'rdgPaymentType
    '
    Me.rdgPaymentType.EditValue = "Interest Only"
    Me.rdgPaymentType.Location = New System.Drawing.Point(118, 287)
    Me.rdgPaymentType.Name = "rdgPaymentType"
    Me.rdgPaymentType.Properties.Columns = 3
    Me.rdgPaymentType.Properties.Items.AddRange(New DevExpress.XtraEditors.Controls.RadioGroupItem() {New DevExpress.XtraEditors.Controls.RadioGroupItem("Interest Only", "Interest Only"), New DevExpress.XtraEditors.Controls.RadioGroupItem("Amoritized", "Amoritized"), New DevExpress.XtraEditors.Controls.RadioGroupItem("<Null>", "None")})
    Me.rdgPaymentType.Size = New System.Drawing.Size(470, 40)
    Me.rdgPaymentType.TabIndex = 10
    '
    'dlgLenderSearch
    '
    Me.ClientSize = New System.Drawing.Size(716, 341)
    Me.Controls.Add(Me.LabelControl13)
    Me.Controls.Add(Me.rdgPaymentType)
    Me.Controls.Add(Me.txtLoanTerm)
    Me.Controls.Add(Me.LabelControl12)
    Me.Controls.Add(Me.txtCreditType)
    Me.Controls.Add(Me.LabelControl11)
    Me.Controls.Add(Me.LabelControl10)
    Me.Controls.Add(Me.txtMaximumLTV)
    Me.Controls.Add(Me.LabelControl9)
    Me.Controls.Add(Me.txtMinimumFICO)
    Me.Controls.Add(Me.LabelControl8)
    Me.Controls.Add(Me.txtPoints)
    Me.Controls.Add(Me.LabelControl7)
    Me.Controls.Add(Me.txtFundingTime)
    Me.Controls.Add(Me.LabelControl6)
    Me.Controls.Add(Me.txtApprovalTime)
    Me.Controls.Add(Me.LabelControl5)
    Me.Controls.Add(Me.txtLoanAmount)
    Me.Controls.Add(Me.txtPropertyType)
    Me.Controls.Add(Me.txtDocumentation)
    Me.Controls.Add(Me.LabelControl4)
    Me.Controls.Add(Me.LabelControl3)
    Me.Controls.Add(Me.LabelControl2)
    Me.Controls.Add(Me.txtLendingArea)
    Me.Controls.Add(Me.LabelControl1)
    Me.Controls.Add(Me.txtLienPosition)
    Me.Controls.Add(Me.btnCancel)
    Me.Controls.Add(Me.btnOK)
    Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.SizableToolWindow
    Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
    Me.Name = "dlgLenderSearch"
    Me.ShowInTaskbar = false
    Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
    Me.Text = "Hard Money Search"
    CType(Me.txtLienPosition.Properties, System.ComponentModel.ISupportInitialize).EndInit()
    CType(Me.txtLendingArea.Properties, System.ComponentModel.ISupportInitialize).EndInit()
    CType(Me.txtDocumentation.Properties, System.ComponentModel.ISupportInitialize).EndInit()
    CType(Me.txtPropertyType.Properties, System.ComponentModel.ISupportInitialize).EndInit()
    CType(Me.txtLoanAmount.Properties, System.ComponentModel.ISupportInitialize).EndInit()
    CType(Me.txtApprovalTime.Properties, System.ComponentModel.ISupportInitialize).EndInit()
    CType(Me.txtFundingTime.Properties, System.ComponentModel.ISupportInitialize).EndInit()
    CType(Me.txtPoints.Properties, System.ComponentModel.ISupportInitialize).EndInit()
    CType(Me.txtMinimumFICO.Properties, System.ComponentModel.ISupportInitialize).EndInit()
    CType(Me.txtMaximumLTV.Properties, System.ComponentModel.ISupportInitialize).EndInit()
    CType(Me.txtCreditType.Properties, System.ComponentModel.ISupportInitialize).EndInit()
    CType(Me.txtLoanTerm.Properties, System.ComponentModel.ISupportInitialize).EndInit()
    CType(Me.rdgPaymentType.Properties, System.ComponentModel.ISupportInitialize).EndInit()
    Me.ResumeLayout(false)
    Me.PerformLayout

End Sub
    Friend WithEvents btnCancel As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents btnOK As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents txtLienPosition As DevExpress.XtraEditors.TextEdit
    Friend WithEvents LabelControl1 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents txtLendingArea As DevExpress.XtraEditors.MemoEdit
    Friend WithEvents LabelControl2 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents LabelControl3 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents LabelControl4 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents txtDocumentation As DevExpress.XtraEditors.MemoEdit
    Friend WithEvents txtPropertyType As DevExpress.XtraEditors.MemoEdit
    Friend WithEvents LabelControl5 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents txtLoanAmount As DevExpress.XtraEditors.TextEdit
    Friend WithEvents LabelControl6 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents txtApprovalTime As DevExpress.XtraEditors.TextEdit
    Friend WithEvents LabelControl7 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents txtFundingTime As DevExpress.XtraEditors.TextEdit
    Friend WithEvents LabelControl8 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents txtPoints As DevExpress.XtraEditors.TextEdit
    Friend WithEvents LabelControl9 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents txtMinimumFICO As DevExpress.XtraEditors.TextEdit
    Friend WithEvents LabelControl10 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents txtMaximumLTV As DevExpress.XtraEditors.TextEdit
    Friend WithEvents txtCreditType As DevExpress.XtraEditors.MemoEdit
    Friend WithEvents LabelControl11 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents LabelControl12 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents txtLoanTerm As DevExpress.XtraEditors.TextEdit
    Friend WithEvents LabelControl13 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents rdgPaymentType As DevExpress.XtraEditors.RadioGroup
End Class
