<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class uiBankDetail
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
        Me.txtCompany = New DevExpress.XtraEditors.TextEdit()
        Me.txtLendingArea = New DevExpress.XtraEditors.TextEdit()
        Me.txtPropertyTypes = New DevExpress.XtraEditors.TextEdit()
        Me.txtCreditTypes = New DevExpress.XtraEditors.TextEdit()
        Me.txtDocumentation = New DevExpress.XtraEditors.TextEdit()
        Me.txtLienPosition = New DevExpress.XtraEditors.TextEdit()
        Me.txtLoanTerms = New DevExpress.XtraEditors.TextEdit()
        Me.cboPaymentSchedule = New DevExpress.XtraEditors.ComboBoxEdit()
        Me.txtPrepaymentPenalty = New DevExpress.XtraEditors.TextEdit()
        Me.txtMinimumLoanAmount = New DevExpress.XtraEditors.CalcEdit()
        Me.txtMaximumLoanAmount = New DevExpress.XtraEditors.CalcEdit()
        Me.txtMinimumFico = New DevExpress.XtraEditors.SpinEdit()
        Me.txtMaximumLTV = New DevExpress.XtraEditors.CalcEdit()
        Me.txtPoints = New DevExpress.XtraEditors.CalcEdit()
        Me.cboFMVDetermination = New DevExpress.XtraEditors.ComboBoxEdit()
        Me.txtApprovalTime = New DevExpress.XtraEditors.TextEdit()
        Me.txtFundingTime = New DevExpress.XtraEditors.TextEdit()
        Me.LayoutControlGroup1 = New DevExpress.XtraLayout.LayoutControlGroup()
        Me.LayoutControlItem1 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.LayoutControlItem2 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.LayoutControlItem3 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.LayoutControlItem4 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.LayoutControlItem5 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.LayoutControlItem6 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.LayoutControlItem7 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.LayoutControlItem8 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.LayoutControlItem9 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.LayoutControlItem10 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.LayoutControlItem11 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.LayoutControlItem12 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.LayoutControlItem13 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.LayoutControlItem14 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.LayoutControlItem15 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.LayoutControlItem16 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.LayoutControlItem17 = New DevExpress.XtraLayout.LayoutControlItem()
        CType(Me.LayoutControl1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.LayoutControl1.SuspendLayout()
        Me.SuspendLayout()
        '
        'LayoutControl1
        '
        Me.LayoutControl1.Controls.Add(Me.txtCompany)
        Me.LayoutControl1.Controls.Add(Me.txtLendingArea)
        Me.LayoutControl1.Controls.Add(Me.txtPropertyTypes)
        Me.LayoutControl1.Controls.Add(Me.txtCreditTypes)
        Me.LayoutControl1.Controls.Add(Me.txtDocumentation)
        Me.LayoutControl1.Controls.Add(Me.txtLienPosition)
        Me.LayoutControl1.Controls.Add(Me.txtLoanTerms)
        Me.LayoutControl1.Controls.Add(Me.cboPaymentSchedule)
        Me.LayoutControl1.Controls.Add(Me.txtPrepaymentPenalty)
        Me.LayoutControl1.Controls.Add(Me.txtMinimumLoanAmount)
        Me.LayoutControl1.Controls.Add(Me.txtMaximumLoanAmount)
        Me.LayoutControl1.Controls.Add(Me.txtMinimumFico)
        Me.LayoutControl1.Controls.Add(Me.txtMaximumLTV)
        Me.LayoutControl1.Controls.Add(Me.txtPoints)
        Me.LayoutControl1.Controls.Add(Me.cboFMVDetermination)
        Me.LayoutControl1.Controls.Add(Me.txtApprovalTime)
        Me.LayoutControl1.Controls.Add(Me.txtFundingTime)
        Me.LayoutControl1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.LayoutControl1.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControl1.Name = "LayoutControl1"
        Me.LayoutControl1.OptionsCustomizationForm.ShowLoadButton = True
        Me.LayoutControl1.OptionsCustomizationForm.ShowSaveButton = True
        Me.LayoutControl1.Root = Me.LayoutControlGroup1
        Me.LayoutControl1.Size = New System.Drawing.Size(820, 330)
        Me.LayoutControl1.TabIndex = 0
        Me.LayoutControl1.Text = "LayoutControl1"
        '
        'txtCompany
        '
        Me.txtCompany.Name = "txtCompany"
        Me.txtCompany.StyleController = Me.LayoutControl1
        Me.txtCompany.TabIndex = 1
        '
        'txtLendingArea
        '
        Me.txtLendingArea.Name = "txtLendingArea"
        Me.txtLendingArea.StyleController = Me.LayoutControl1
        Me.txtLendingArea.TabIndex = 2
        '
        'txtPropertyTypes
        '
        Me.txtPropertyTypes.Name = "txtPropertyTypes"
        Me.txtPropertyTypes.StyleController = Me.LayoutControl1
        Me.txtPropertyTypes.TabIndex = 3
        '
        'txtCreditTypes
        '
        Me.txtCreditTypes.Name = "txtCreditTypes"
        Me.txtCreditTypes.StyleController = Me.LayoutControl1
        Me.txtCreditTypes.TabIndex = 4
        '
        'txtDocumentation
        '
        Me.txtDocumentation.Name = "txtDocumentation"
        Me.txtDocumentation.StyleController = Me.LayoutControl1
        Me.txtDocumentation.TabIndex = 5
        '
        'txtLienPosition
        '
        Me.txtLienPosition.Name = "txtLienPosition"
        Me.txtLienPosition.StyleController = Me.LayoutControl1
        Me.txtLienPosition.TabIndex = 6
        '
        'txtLoanTerms
        '
        Me.txtLoanTerms.Name = "txtLoanTerms"
        Me.txtLoanTerms.StyleController = Me.LayoutControl1
        Me.txtLoanTerms.TabIndex = 7
        '
        'cboPaymentSchedule
        '
        Me.cboPaymentSchedule.Name = "cboPaymentSchedule"
        Me.cboPaymentSchedule.Properties.Items.AddRange(New Object() {"Interest Only", "Amoritized"})
        Me.cboPaymentSchedule.StyleController = Me.LayoutControl1
        Me.cboPaymentSchedule.TabIndex = 8
        '
        'txtPrepaymentPenalty
        '
        Me.txtPrepaymentPenalty.Name = "txtPrepaymentPenalty"
        Me.txtPrepaymentPenalty.StyleController = Me.LayoutControl1
        Me.txtPrepaymentPenalty.TabIndex = 9
        '
        'txtMinimumLoanAmount
        '
        Me.txtMinimumLoanAmount.Name = "txtMinimumLoanAmount"
        Me.txtMinimumLoanAmount.Properties.DisplayFormat.FormatString = "c2"
        Me.txtMinimumLoanAmount.Properties.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.txtMinimumLoanAmount.StyleController = Me.LayoutControl1
        Me.txtMinimumLoanAmount.TabIndex = 10
        '
        'txtMaximumLoanAmount
        '
        Me.txtMaximumLoanAmount.Name = "txtMaximumLoanAmount"
        Me.txtMaximumLoanAmount.Properties.DisplayFormat.FormatString = "c2"
        Me.txtMaximumLoanAmount.Properties.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.txtMaximumLoanAmount.StyleController = Me.LayoutControl1
        Me.txtMaximumLoanAmount.TabIndex = 11
        '
        'txtMinimumFico
        '
        Me.txtMinimumFico.Name = "txtMinimumFico"
        Me.txtMinimumFico.StyleController = Me.LayoutControl1
        Me.txtMinimumFico.TabIndex = 12
        '
        'txtMaximumLTV
        '
        Me.txtMaximumLTV.Name = "txtMaximumLTV"
        Me.txtMaximumLTV.Properties.DisplayFormat.FormatString = "n2"
        Me.txtMaximumLTV.Properties.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.txtMaximumLTV.StyleController = Me.LayoutControl1
        Me.txtMaximumLTV.TabIndex = 13
        '
        'txtPoints
        '
        Me.txtPoints.Name = "txtPoints"
        Me.txtPoints.Properties.DisplayFormat.FormatString = "n2"
        Me.txtPoints.Properties.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.txtPoints.StyleController = Me.LayoutControl1
        Me.txtPoints.TabIndex = 14
        '
        'cboFMVDetermination
        '
        Me.cboFMVDetermination.Name = "cboFMVDetermination"
        Me.cboFMVDetermination.Properties.Items.AddRange(New Object() {"Appraisal", "BPO"})
        Me.cboFMVDetermination.StyleController = Me.LayoutControl1
        Me.cboFMVDetermination.TabIndex = 15
        '
        'txtApprovalTime
        '
        Me.txtApprovalTime.Name = "txtApprovalTime"
        Me.txtApprovalTime.StyleController = Me.LayoutControl1
        Me.txtApprovalTime.TabIndex = 16
        '
        'txtFundingTime
        '
        Me.txtFundingTime.Name = "txtFundingTime"
        Me.txtFundingTime.StyleController = Me.LayoutControl1
        Me.txtFundingTime.TabIndex = 17
        '
        'LayoutControlGroup1
        '
        Me.LayoutControlGroup1.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.LayoutControlItem1, Me.LayoutControlItem2, Me.LayoutControlItem3, Me.LayoutControlItem4, Me.LayoutControlItem5, Me.LayoutControlItem6, Me.LayoutControlItem7, Me.LayoutControlItem8, Me.LayoutControlItem9, Me.LayoutControlItem10, Me.LayoutControlItem11, Me.LayoutControlItem12, Me.LayoutControlItem13, Me.LayoutControlItem14, Me.LayoutControlItem15, Me.LayoutControlItem16, Me.LayoutControlItem17})
        Me.LayoutControlGroup1.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControlGroup1.Name = "LayoutControlGroup1"
        Me.LayoutControlGroup1.Size = New System.Drawing.Size(820, 330)
        Me.LayoutControlGroup1.Text = "LayoutControlGroup1"
        Me.LayoutControlGroup1.TextVisible = False
        '
        'LayoutControlItem1
        '
        Me.LayoutControlItem1.Control = Me.txtCompany
        Me.LayoutControlItem1.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControlItem1.Name = "LayoutControlItem1"
        Me.LayoutControlItem1.Size = New System.Drawing.Size(400, 31)
        Me.LayoutControlItem1.Text = "Company"
        Me.LayoutControlItem1.TextSize = New System.Drawing.Size(110, 20)
        '
        'LayoutControlItem2
        '
        Me.LayoutControlItem2.Control = Me.txtLendingArea
        Me.LayoutControlItem2.Location = New System.Drawing.Point(0, 31)
        Me.LayoutControlItem2.Name = "LayoutControlItem2"
        Me.LayoutControlItem2.Size = New System.Drawing.Size(400, 31)
        Me.LayoutControlItem2.Text = "Lending Area"
        Me.LayoutControlItem2.TextSize = New System.Drawing.Size(110, 20)
        '
        'LayoutControlItem3
        '
        Me.LayoutControlItem3.Control = Me.txtPropertyTypes
        Me.LayoutControlItem3.Location = New System.Drawing.Point(0, 62)
        Me.LayoutControlItem3.Name = "LayoutControlItem3"
        Me.LayoutControlItem3.Size = New System.Drawing.Size(400, 31)
        Me.LayoutControlItem3.Text = "Property Types"
        Me.LayoutControlItem3.TextSize = New System.Drawing.Size(110, 20)
        '
        'LayoutControlItem4
        '
        Me.LayoutControlItem4.Control = Me.txtCreditTypes
        Me.LayoutControlItem4.Location = New System.Drawing.Point(0, 93)
        Me.LayoutControlItem4.Name = "LayoutControlItem4"
        Me.LayoutControlItem4.Size = New System.Drawing.Size(400, 31)
        Me.LayoutControlItem4.Text = "Credit Types"
        Me.LayoutControlItem4.TextSize = New System.Drawing.Size(110, 20)
        '
        'LayoutControlItem5
        '
        Me.LayoutControlItem5.Control = Me.txtDocumentation
        Me.LayoutControlItem5.Location = New System.Drawing.Point(0, 124)
        Me.LayoutControlItem5.Name = "LayoutControlItem5"
        Me.LayoutControlItem5.Size = New System.Drawing.Size(400, 31)
        Me.LayoutControlItem5.Text = "Documentation"
        Me.LayoutControlItem5.TextSize = New System.Drawing.Size(110, 20)
        '
        'LayoutControlItem6
        '
        Me.LayoutControlItem6.Control = Me.txtLienPosition
        Me.LayoutControlItem6.Location = New System.Drawing.Point(0, 155)
        Me.LayoutControlItem6.Name = "LayoutControlItem6"
        Me.LayoutControlItem6.Size = New System.Drawing.Size(400, 31)
        Me.LayoutControlItem6.Text = "Lien Position"
        Me.LayoutControlItem6.TextSize = New System.Drawing.Size(110, 20)
        '
        'LayoutControlItem7
        '
        Me.LayoutControlItem7.Control = Me.txtLoanTerms
        Me.LayoutControlItem7.Location = New System.Drawing.Point(0, 186)
        Me.LayoutControlItem7.Name = "LayoutControlItem7"
        Me.LayoutControlItem7.Size = New System.Drawing.Size(400, 31)
        Me.LayoutControlItem7.Text = "Loan Terms"
        Me.LayoutControlItem7.TextSize = New System.Drawing.Size(110, 20)
        '
        'LayoutControlItem8
        '
        Me.LayoutControlItem8.Control = Me.cboPaymentSchedule
        Me.LayoutControlItem8.Location = New System.Drawing.Point(0, 217)
        Me.LayoutControlItem8.Name = "LayoutControlItem8"
        Me.LayoutControlItem8.Size = New System.Drawing.Size(400, 31)
        Me.LayoutControlItem8.Text = "Payment Schedule"
        Me.LayoutControlItem8.TextSize = New System.Drawing.Size(110, 20)
        '
        'LayoutControlItem9
        '
        Me.LayoutControlItem9.Control = Me.txtPrepaymentPenalty
        Me.LayoutControlItem9.Location = New System.Drawing.Point(0, 248)
        Me.LayoutControlItem9.Name = "LayoutControlItem9"
        Me.LayoutControlItem9.Size = New System.Drawing.Size(400, 31)
        Me.LayoutControlItem9.Text = "Prepayment Penalty"
        Me.LayoutControlItem9.TextSize = New System.Drawing.Size(110, 20)
        '
        'LayoutControlItem10
        '
        Me.LayoutControlItem10.Control = Me.txtMinimumLoanAmount
        Me.LayoutControlItem10.Location = New System.Drawing.Point(400, 0)
        Me.LayoutControlItem10.Name = "LayoutControlItem10"
        Me.LayoutControlItem10.Size = New System.Drawing.Size(400, 31)
        Me.LayoutControlItem10.Text = "Minimum Loan"
        Me.LayoutControlItem10.TextSize = New System.Drawing.Size(110, 20)
        '
        'LayoutControlItem11
        '
        Me.LayoutControlItem11.Control = Me.txtMaximumLoanAmount
        Me.LayoutControlItem11.Location = New System.Drawing.Point(400, 31)
        Me.LayoutControlItem11.Name = "LayoutControlItem11"
        Me.LayoutControlItem11.Size = New System.Drawing.Size(400, 31)
        Me.LayoutControlItem11.Text = "Maximum Loan"
        Me.LayoutControlItem11.TextSize = New System.Drawing.Size(110, 20)
        '
        'LayoutControlItem12
        '
        Me.LayoutControlItem12.Control = Me.txtMinimumFico
        Me.LayoutControlItem12.Location = New System.Drawing.Point(400, 62)
        Me.LayoutControlItem12.Name = "LayoutControlItem12"
        Me.LayoutControlItem12.Size = New System.Drawing.Size(400, 31)
        Me.LayoutControlItem12.Text = "Minimum FICO"
        Me.LayoutControlItem12.TextSize = New System.Drawing.Size(110, 20)
        '
        'LayoutControlItem13
        '
        Me.LayoutControlItem13.Control = Me.txtMaximumLTV
        Me.LayoutControlItem13.Location = New System.Drawing.Point(400, 93)
        Me.LayoutControlItem13.Name = "LayoutControlItem13"
        Me.LayoutControlItem13.Size = New System.Drawing.Size(400, 31)
        Me.LayoutControlItem13.Text = "Maximum LTV"
        Me.LayoutControlItem13.TextSize = New System.Drawing.Size(110, 20)
        '
        'LayoutControlItem14
        '
        Me.LayoutControlItem14.Control = Me.txtPoints
        Me.LayoutControlItem14.Location = New System.Drawing.Point(400, 124)
        Me.LayoutControlItem14.Name = "LayoutControlItem14"
        Me.LayoutControlItem14.Size = New System.Drawing.Size(400, 31)
        Me.LayoutControlItem14.Text = "Points"
        Me.LayoutControlItem14.TextSize = New System.Drawing.Size(110, 20)
        '
        'LayoutControlItem15
        '
        Me.LayoutControlItem15.Control = Me.cboFMVDetermination
        Me.LayoutControlItem15.Location = New System.Drawing.Point(400, 155)
        Me.LayoutControlItem15.Name = "LayoutControlItem15"
        Me.LayoutControlItem15.Size = New System.Drawing.Size(400, 31)
        Me.LayoutControlItem15.Text = "FMV Determination"
        Me.LayoutControlItem15.TextSize = New System.Drawing.Size(110, 20)
        '
        'LayoutControlItem16
        '
        Me.LayoutControlItem16.Control = Me.txtApprovalTime
        Me.LayoutControlItem16.Location = New System.Drawing.Point(400, 186)
        Me.LayoutControlItem16.Name = "LayoutControlItem16"
        Me.LayoutControlItem16.Size = New System.Drawing.Size(400, 31)
        Me.LayoutControlItem16.Text = "Approval Time"
        Me.LayoutControlItem16.TextSize = New System.Drawing.Size(110, 20)
        '
        'LayoutControlItem17
        '
        Me.LayoutControlItem17.Control = Me.txtFundingTime
        Me.LayoutControlItem17.Location = New System.Drawing.Point(400, 217)
        Me.LayoutControlItem17.Name = "LayoutControlItem17"
        Me.LayoutControlItem17.Size = New System.Drawing.Size(400, 31)
        Me.LayoutControlItem17.Text = "Funding Time"
        Me.LayoutControlItem17.TextSize = New System.Drawing.Size(110, 20)
        '
        'uiBankDetail
        '
        Me.Controls.Add(Me.LayoutControl1)
        Me.Name = "uiBankDetail"
        Me.Size = New System.Drawing.Size(820, 330)
        CType(Me.LayoutControl1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.LayoutControl1.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents LayoutControl1 As DevExpress.XtraLayout.LayoutControl
    Friend WithEvents LayoutControlGroup1 As DevExpress.XtraLayout.LayoutControlGroup
    Friend WithEvents txtCompany As DevExpress.XtraEditors.TextEdit
    Friend WithEvents txtLendingArea As DevExpress.XtraEditors.TextEdit
    Friend WithEvents txtPropertyTypes As DevExpress.XtraEditors.TextEdit
    Friend WithEvents txtCreditTypes As DevExpress.XtraEditors.TextEdit
    Friend WithEvents txtDocumentation As DevExpress.XtraEditors.TextEdit
    Friend WithEvents txtLienPosition As DevExpress.XtraEditors.TextEdit
    Friend WithEvents txtLoanTerms As DevExpress.XtraEditors.TextEdit
    Friend WithEvents cboPaymentSchedule As DevExpress.XtraEditors.ComboBoxEdit
    Friend WithEvents txtPrepaymentPenalty As DevExpress.XtraEditors.TextEdit
    Friend WithEvents txtMinimumLoanAmount As DevExpress.XtraEditors.CalcEdit
    Friend WithEvents txtMaximumLoanAmount As DevExpress.XtraEditors.CalcEdit
    Friend WithEvents txtMinimumFico As DevExpress.XtraEditors.SpinEdit
    Friend WithEvents txtMaximumLTV As DevExpress.XtraEditors.CalcEdit
    Friend WithEvents txtPoints As DevExpress.XtraEditors.CalcEdit
    Friend WithEvents cboFMVDetermination As DevExpress.XtraEditors.ComboBoxEdit
    Friend WithEvents txtApprovalTime As DevExpress.XtraEditors.TextEdit
    Friend WithEvents txtFundingTime As DevExpress.XtraEditors.TextEdit
    Friend WithEvents LayoutControlItem1 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents LayoutControlItem2 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents LayoutControlItem3 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents LayoutControlItem4 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents LayoutControlItem5 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents LayoutControlItem6 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents LayoutControlItem7 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents LayoutControlItem8 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents LayoutControlItem9 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents LayoutControlItem10 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents LayoutControlItem11 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents LayoutControlItem12 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents LayoutControlItem13 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents LayoutControlItem14 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents LayoutControlItem15 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents LayoutControlItem16 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents LayoutControlItem17 As DevExpress.XtraLayout.LayoutControlItem
End Class
