<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class uiLienDetail
    Inherits AlneLio.RealEstate.BelnoZo.uiDetailBase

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
        Me.LayoutControl1 = New DevExpress.XtraLayout.LayoutControl
        Me.txtZip = New DevExpress.XtraEditors.TextEdit
        Me.txtFax = New DevExpress.XtraEditors.TextEdit
        Me.txtState = New DevExpress.XtraEditors.TextEdit
        Me.txtPhone = New DevExpress.XtraEditors.TextEdit
        Me.txtCity = New AlneLio.RealEstate.BelnoZo.uiCityTextButton
        Me.txtBalloonDate = New DevExpress.XtraEditors.DateEdit
        Me.txtAddress = New DevExpress.XtraEditors.TextEdit
        Me.txtBalloonAmount = New DevExpress.XtraEditors.TextEdit
        Me.txtPrepayPenalty = New DevExpress.XtraEditors.TextEdit
        Me.txtTerms = New DevExpress.XtraEditors.MemoEdit
        Me.rdgPaymentType = New DevExpress.XtraEditors.RadioGroup
        Me.cboPaymentSchedule = New DevExpress.XtraEditors.ComboBoxEdit
        Me.txtPaymentAmount = New DevExpress.XtraEditors.TextEdit
        Me.txtInterestRate = New DevExpress.XtraEditors.TextEdit
        Me.txtLoanAmount = New DevExpress.XtraEditors.TextEdit
        Me.txtLienPosition = New DevExpress.XtraEditors.TextEdit
        Me.txtRecordingDate = New DevExpress.XtraEditors.DateEdit
        Me.txtStartDate = New DevExpress.XtraEditors.DateEdit
        Me.txtLoanType = New DevExpress.XtraEditors.TextEdit
        Me.txtLoanNumber = New DevExpress.XtraEditors.TextEdit
        Me.LayoutControlGroup1 = New DevExpress.XtraLayout.LayoutControlGroup
        Me.EmptySpaceItem1 = New DevExpress.XtraLayout.EmptySpaceItem
        Me.EmptySpaceItem4 = New DevExpress.XtraLayout.EmptySpaceItem
        Me.EmptySpaceItem5 = New DevExpress.XtraLayout.EmptySpaceItem
        Me.EmptySpaceItem6 = New DevExpress.XtraLayout.EmptySpaceItem
        Me.EmptySpaceItem3 = New DevExpress.XtraLayout.EmptySpaceItem
        Me.LayoutControlItem12 = New DevExpress.XtraLayout.LayoutControlItem
        Me.EmptySpaceItem7 = New DevExpress.XtraLayout.EmptySpaceItem
        Me.LayoutControlItem4 = New DevExpress.XtraLayout.LayoutControlItem
        Me.LayoutControlItem5 = New DevExpress.XtraLayout.LayoutControlItem
        Me.LayoutControlItem6 = New DevExpress.XtraLayout.LayoutControlItem
        Me.LayoutControlItem8 = New DevExpress.XtraLayout.LayoutControlItem
        Me.LayoutControlItem9 = New DevExpress.XtraLayout.LayoutControlItem
        Me.LayoutControlItem11 = New DevExpress.XtraLayout.LayoutControlItem
        Me.LayoutControlItem10 = New DevExpress.XtraLayout.LayoutControlItem
        Me.LayoutControlItem15 = New DevExpress.XtraLayout.LayoutControlItem
        Me.LayoutControlItem16 = New DevExpress.XtraLayout.LayoutControlItem
        Me.LayoutControlItem17 = New DevExpress.XtraLayout.LayoutControlItem
        Me.EmptySpaceItem8 = New DevExpress.XtraLayout.EmptySpaceItem
        Me.EmptySpaceItem9 = New DevExpress.XtraLayout.EmptySpaceItem
        Me.EmptySpaceItem10 = New DevExpress.XtraLayout.EmptySpaceItem
        Me.EmptySpaceItem11 = New DevExpress.XtraLayout.EmptySpaceItem
        Me.LayoutControlItem2 = New DevExpress.XtraLayout.LayoutControlItem
        Me.LayoutControlItem3 = New DevExpress.XtraLayout.LayoutControlItem
        Me.EmptySpaceItem2 = New DevExpress.XtraLayout.EmptySpaceItem
        Me.LayoutControlGroup2 = New DevExpress.XtraLayout.LayoutControlGroup
        Me.LayoutControlItem18 = New DevExpress.XtraLayout.LayoutControlItem
        Me.LayoutControlItem13 = New DevExpress.XtraLayout.LayoutControlItem
        Me.LayoutControlItem19 = New DevExpress.XtraLayout.LayoutControlItem
        Me.LayoutControlItem20 = New DevExpress.XtraLayout.LayoutControlItem
        Me.LayoutControlItem7 = New DevExpress.XtraLayout.LayoutControlItem
        Me.LayoutControlGroup3 = New DevExpress.XtraLayout.LayoutControlGroup
        Me.LayoutControlItem1 = New DevExpress.XtraLayout.LayoutControlItem
        Me.LayoutControlItem14 = New DevExpress.XtraLayout.LayoutControlItem
        Me.EmptySpaceItem12 = New DevExpress.XtraLayout.EmptySpaceItem
        Me.EmptySpaceItem13 = New DevExpress.XtraLayout.EmptySpaceItem
        CType(Me.LayoutControl1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.LayoutControl1.SuspendLayout()
        CType(Me.txtZip.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtFax.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtState.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtPhone.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtBalloonDate.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtAddress.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtBalloonAmount.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtPrepayPenalty.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtTerms.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.rdgPaymentType.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.cboPaymentSchedule.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtPaymentAmount.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtInterestRate.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtLoanAmount.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtLienPosition.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtRecordingDate.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtStartDate.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtLoanType.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtLoanNumber.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlGroup1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem4, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem5, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem6, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem12, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem7, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem4, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem5, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem6, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem8, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem9, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem11, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem10, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem15, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem16, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem17, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem8, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem9, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem10, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem11, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlGroup2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem18, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem13, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem19, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem20, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem7, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlGroup3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem14, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem12, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem13, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'LayoutControl1
        '
        Me.LayoutControl1.Controls.Add(Me.txtZip)
        Me.LayoutControl1.Controls.Add(Me.txtFax)
        Me.LayoutControl1.Controls.Add(Me.txtState)
        Me.LayoutControl1.Controls.Add(Me.txtPhone)
        Me.LayoutControl1.Controls.Add(Me.txtCity)
        Me.LayoutControl1.Controls.Add(Me.txtBalloonDate)
        Me.LayoutControl1.Controls.Add(Me.txtAddress)
        Me.LayoutControl1.Controls.Add(Me.txtBalloonAmount)
        Me.LayoutControl1.Controls.Add(Me.txtPrepayPenalty)
        Me.LayoutControl1.Controls.Add(Me.txtTerms)
        Me.LayoutControl1.Controls.Add(Me.rdgPaymentType)
        Me.LayoutControl1.Controls.Add(Me.cboPaymentSchedule)
        Me.LayoutControl1.Controls.Add(Me.txtPaymentAmount)
        Me.LayoutControl1.Controls.Add(Me.txtInterestRate)
        Me.LayoutControl1.Controls.Add(Me.txtLoanAmount)
        Me.LayoutControl1.Controls.Add(Me.txtLienPosition)
        Me.LayoutControl1.Controls.Add(Me.txtRecordingDate)
        Me.LayoutControl1.Controls.Add(Me.txtStartDate)
        Me.LayoutControl1.Controls.Add(Me.txtLoanType)
        Me.LayoutControl1.Controls.Add(Me.txtLoanNumber)
        Me.LayoutControl1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.LayoutControl1.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControl1.Name = "LayoutControl1"
        Me.LayoutControl1.OptionsCustomizationForm.ShowLoadButton = True
        Me.LayoutControl1.OptionsCustomizationForm.ShowSaveButton = True
        Me.LayoutControl1.OptionsFocus.MoveFocusDirection = DevExpress.XtraLayout.MoveFocusDirection.DownThenAcross
        Me.LayoutControl1.Root = Me.LayoutControlGroup1
        Me.LayoutControl1.Size = New System.Drawing.Size(994, 632)
        Me.LayoutControl1.TabIndex = 0
        Me.LayoutControl1.Text = "LayoutControl1"
        '
        'txtZip
        '
        Me.txtZip.Location = New System.Drawing.Point(389, 264)
        Me.txtZip.Name = "txtZip"
        Me.txtZip.Size = New System.Drawing.Size(56, 20)
        Me.txtZip.StyleController = Me.LayoutControl1
        Me.txtZip.TabIndex = 8
        '
        'txtFax
        '
        Me.txtFax.Location = New System.Drawing.Point(235, 396)
        Me.txtFax.Name = "txtFax"
        Me.txtFax.Size = New System.Drawing.Size(210, 20)
        Me.txtFax.StyleController = Me.LayoutControl1
        Me.txtFax.TabIndex = 18
        '
        'txtState
        '
        Me.txtState.Location = New System.Drawing.Point(235, 264)
        Me.txtState.Name = "txtState"
        Me.txtState.Size = New System.Drawing.Size(50, 20)
        Me.txtState.StyleController = Me.LayoutControl1
        Me.txtState.TabIndex = 7
        '
        'txtPhone
        '
        Me.txtPhone.Location = New System.Drawing.Point(235, 365)
        Me.txtPhone.Name = "txtPhone"
        Me.txtPhone.Size = New System.Drawing.Size(210, 20)
        Me.txtPhone.StyleController = Me.LayoutControl1
        Me.txtPhone.TabIndex = 17
        '
        'txtCity
        '
        Me.txtCity.Location = New System.Drawing.Point(235, 233)
        Me.txtCity.Name = "txtCity"
        Me.txtCity.SelectedText = ""
        Me.txtCity.Size = New System.Drawing.Size(210, 20)
        Me.txtCity.TabIndex = 6
        '
        'txtBalloonDate
        '
        Me.txtBalloonDate.EditValue = Nothing
        Me.txtBalloonDate.Location = New System.Drawing.Point(605, 435)
        Me.txtBalloonDate.Name = "txtBalloonDate"
        Me.txtBalloonDate.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.txtBalloonDate.Size = New System.Drawing.Size(157, 20)
        Me.txtBalloonDate.StyleController = Me.LayoutControl1
        Me.txtBalloonDate.TabIndex = 15
        '
        'txtAddress
        '
        Me.txtAddress.Location = New System.Drawing.Point(235, 202)
        Me.txtAddress.Name = "txtAddress"
        Me.txtAddress.Size = New System.Drawing.Size(210, 20)
        Me.txtAddress.StyleController = Me.LayoutControl1
        Me.txtAddress.TabIndex = 5
        '
        'txtBalloonAmount
        '
        Me.txtBalloonAmount.Location = New System.Drawing.Point(605, 466)
        Me.txtBalloonAmount.Name = "txtBalloonAmount"
        Me.txtBalloonAmount.Properties.Mask.EditMask = "c2"
        Me.txtBalloonAmount.Properties.Mask.MaskType = DevExpress.XtraEditors.Mask.MaskType.Numeric
        Me.txtBalloonAmount.Properties.Mask.UseMaskAsDisplayFormat = True
        Me.txtBalloonAmount.Properties.NullText = "0"
        Me.txtBalloonAmount.Size = New System.Drawing.Size(157, 20)
        Me.txtBalloonAmount.StyleController = Me.LayoutControl1
        Me.txtBalloonAmount.TabIndex = 16
        '
        'txtPrepayPenalty
        '
        Me.txtPrepayPenalty.Location = New System.Drawing.Point(605, 295)
        Me.txtPrepayPenalty.Name = "txtPrepayPenalty"
        Me.txtPrepayPenalty.Size = New System.Drawing.Size(272, 20)
        Me.txtPrepayPenalty.StyleController = Me.LayoutControl1
        Me.txtPrepayPenalty.TabIndex = 13
        '
        'txtTerms
        '
        Me.txtTerms.Location = New System.Drawing.Point(605, 326)
        Me.txtTerms.Name = "txtTerms"
        Me.txtTerms.Size = New System.Drawing.Size(272, 98)
        Me.txtTerms.StyleController = Me.LayoutControl1
        Me.txtTerms.TabIndex = 14
        '
        'rdgPaymentType
        '
        Me.rdgPaymentType.EditValue = "Interest Only"
        Me.rdgPaymentType.Location = New System.Drawing.Point(605, 232)
        Me.rdgPaymentType.Name = "rdgPaymentType"
        Me.rdgPaymentType.Properties.Columns = 3
        Me.rdgPaymentType.Properties.Items.AddRange(New DevExpress.XtraEditors.Controls.RadioGroupItem() {New DevExpress.XtraEditors.Controls.RadioGroupItem("Interest Only", "Interest Only"), New DevExpress.XtraEditors.Controls.RadioGroupItem("Principal", "Principal Only")})
        Me.rdgPaymentType.Size = New System.Drawing.Size(272, 52)
        Me.rdgPaymentType.StyleController = Me.LayoutControl1
        Me.rdgPaymentType.TabIndex = 12
        '
        'cboPaymentSchedule
        '
        Me.cboPaymentSchedule.Location = New System.Drawing.Point(605, 201)
        Me.cboPaymentSchedule.Name = "cboPaymentSchedule"
        Me.cboPaymentSchedule.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.cboPaymentSchedule.Properties.Items.AddRange(New Object() {"Weekly", "BI-Monthly", "Monthly", "Quarterly", "BI-Yearly", "Yearly"})
        Me.cboPaymentSchedule.Size = New System.Drawing.Size(153, 20)
        Me.cboPaymentSchedule.StyleController = Me.LayoutControl1
        Me.cboPaymentSchedule.TabIndex = 11
        '
        'txtPaymentAmount
        '
        Me.txtPaymentAmount.Location = New System.Drawing.Point(605, 170)
        Me.txtPaymentAmount.Name = "txtPaymentAmount"
        Me.txtPaymentAmount.Properties.Mask.EditMask = "c2"
        Me.txtPaymentAmount.Properties.Mask.MaskType = DevExpress.XtraEditors.Mask.MaskType.Numeric
        Me.txtPaymentAmount.Properties.Mask.UseMaskAsDisplayFormat = True
        Me.txtPaymentAmount.Properties.NullText = "0"
        Me.txtPaymentAmount.Size = New System.Drawing.Size(153, 20)
        Me.txtPaymentAmount.StyleController = Me.LayoutControl1
        Me.txtPaymentAmount.TabIndex = 10
        '
        'txtInterestRate
        '
        Me.txtInterestRate.Location = New System.Drawing.Point(605, 139)
        Me.txtInterestRate.Name = "txtInterestRate"
        Me.txtInterestRate.Properties.Mask.EditMask = "p"
        Me.txtInterestRate.Properties.Mask.MaskType = DevExpress.XtraEditors.Mask.MaskType.Numeric
        Me.txtInterestRate.Properties.Mask.UseMaskAsDisplayFormat = True
        Me.txtInterestRate.Properties.NullText = "0"
        Me.txtInterestRate.Size = New System.Drawing.Size(153, 20)
        Me.txtInterestRate.StyleController = Me.LayoutControl1
        Me.txtInterestRate.TabIndex = 9
        '
        'txtLoanAmount
        '
        Me.txtLoanAmount.Location = New System.Drawing.Point(232, 108)
        Me.txtLoanAmount.Name = "txtLoanAmount"
        Me.txtLoanAmount.Properties.Mask.EditMask = "c2"
        Me.txtLoanAmount.Properties.Mask.MaskType = DevExpress.XtraEditors.Mask.MaskType.Numeric
        Me.txtLoanAmount.Properties.Mask.UseMaskAsDisplayFormat = True
        Me.txtLoanAmount.Properties.NullText = "0"
        Me.txtLoanAmount.Size = New System.Drawing.Size(216, 20)
        Me.txtLoanAmount.StyleController = Me.LayoutControl1
        Me.txtLoanAmount.TabIndex = 8
        '
        'txtLienPosition
        '
        Me.txtLienPosition.Location = New System.Drawing.Point(605, 108)
        Me.txtLienPosition.Name = "txtLienPosition"
        Me.txtLienPosition.Size = New System.Drawing.Size(272, 20)
        Me.txtLienPosition.StyleController = Me.LayoutControl1
        Me.txtLienPosition.TabIndex = 7
        '
        'txtRecordingDate
        '
        Me.txtRecordingDate.EditValue = Nothing
        Me.txtRecordingDate.Location = New System.Drawing.Point(605, 77)
        Me.txtRecordingDate.Name = "txtRecordingDate"
        Me.txtRecordingDate.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.txtRecordingDate.Size = New System.Drawing.Size(152, 20)
        Me.txtRecordingDate.StyleController = Me.LayoutControl1
        Me.txtRecordingDate.TabIndex = 6
        '
        'txtStartDate
        '
        Me.txtStartDate.EditValue = Nothing
        Me.txtStartDate.Location = New System.Drawing.Point(605, 46)
        Me.txtStartDate.Name = "txtStartDate"
        Me.txtStartDate.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.txtStartDate.Size = New System.Drawing.Size(152, 20)
        Me.txtStartDate.StyleController = Me.LayoutControl1
        Me.txtStartDate.TabIndex = 5
        '
        'txtLoanType
        '
        Me.txtLoanType.Location = New System.Drawing.Point(232, 77)
        Me.txtLoanType.Name = "txtLoanType"
        Me.txtLoanType.Size = New System.Drawing.Size(216, 20)
        Me.txtLoanType.StyleController = Me.LayoutControl1
        Me.txtLoanType.TabIndex = 2
        '
        'txtLoanNumber
        '
        Me.txtLoanNumber.Location = New System.Drawing.Point(232, 46)
        Me.txtLoanNumber.Name = "txtLoanNumber"
        Me.txtLoanNumber.Size = New System.Drawing.Size(216, 20)
        Me.txtLoanNumber.StyleController = Me.LayoutControl1
        Me.txtLoanNumber.TabIndex = 1
        '
        'LayoutControlGroup1
        '
        Me.LayoutControlGroup1.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.EmptySpaceItem1, Me.EmptySpaceItem4, Me.EmptySpaceItem5, Me.EmptySpaceItem6, Me.EmptySpaceItem3, Me.LayoutControlItem12, Me.EmptySpaceItem7, Me.LayoutControlItem4, Me.LayoutControlItem5, Me.LayoutControlItem6, Me.LayoutControlItem8, Me.LayoutControlItem9, Me.LayoutControlItem11, Me.LayoutControlItem10, Me.LayoutControlItem15, Me.LayoutControlItem16, Me.LayoutControlItem17, Me.EmptySpaceItem8, Me.EmptySpaceItem9, Me.EmptySpaceItem10, Me.EmptySpaceItem11, Me.LayoutControlItem2, Me.LayoutControlItem3, Me.EmptySpaceItem2, Me.LayoutControlGroup2, Me.LayoutControlItem7, Me.LayoutControlGroup3, Me.EmptySpaceItem12, Me.EmptySpaceItem13})
        Me.LayoutControlGroup1.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControlGroup1.Name = "LayoutControlGroup1"
        Me.LayoutControlGroup1.Padding = New DevExpress.XtraLayout.Utils.Padding(0, 0, 0, 0)
        Me.LayoutControlGroup1.Size = New System.Drawing.Size(994, 632)
        Me.LayoutControlGroup1.Spacing = New DevExpress.XtraLayout.Utils.Padding(0, 0, 0, 0)
        Me.LayoutControlGroup1.Text = "LayoutControlGroup1"
        Me.LayoutControlGroup1.TextVisible = False
        '
        'EmptySpaceItem1
        '
        Me.EmptySpaceItem1.Location = New System.Drawing.Point(452, 39)
        Me.EmptySpaceItem1.Name = "EmptySpaceItem1"
        Me.EmptySpaceItem1.Padding = New DevExpress.XtraLayout.Utils.Padding(5, 5, 5, 5)
        Me.EmptySpaceItem1.ShowInCustomizationForm = False
        Me.EmptySpaceItem1.Size = New System.Drawing.Size(53, 511)
        Me.EmptySpaceItem1.Spacing = New DevExpress.XtraLayout.Utils.Padding(0, 0, 0, 0)
        Me.EmptySpaceItem1.Text = "EmptySpaceItem1"
        Me.EmptySpaceItem1.TextSize = New System.Drawing.Size(0, 0)
        '
        'EmptySpaceItem4
        '
        Me.EmptySpaceItem4.Location = New System.Drawing.Point(0, 39)
        Me.EmptySpaceItem4.Name = "EmptySpaceItem4"
        Me.EmptySpaceItem4.Padding = New DevExpress.XtraLayout.Utils.Padding(5, 5, 5, 5)
        Me.EmptySpaceItem4.ShowInCustomizationForm = False
        Me.EmptySpaceItem4.Size = New System.Drawing.Size(132, 511)
        Me.EmptySpaceItem4.Spacing = New DevExpress.XtraLayout.Utils.Padding(0, 0, 0, 0)
        Me.EmptySpaceItem4.Text = "EmptySpaceItem4"
        Me.EmptySpaceItem4.TextSize = New System.Drawing.Size(0, 0)
        '
        'EmptySpaceItem5
        '
        Me.EmptySpaceItem5.Location = New System.Drawing.Point(132, 423)
        Me.EmptySpaceItem5.Name = "EmptySpaceItem5"
        Me.EmptySpaceItem5.Padding = New DevExpress.XtraLayout.Utils.Padding(5, 5, 5, 5)
        Me.EmptySpaceItem5.ShowInCustomizationForm = False
        Me.EmptySpaceItem5.Size = New System.Drawing.Size(320, 127)
        Me.EmptySpaceItem5.Spacing = New DevExpress.XtraLayout.Utils.Padding(0, 0, 0, 0)
        Me.EmptySpaceItem5.Text = "EmptySpaceItem5"
        Me.EmptySpaceItem5.TextSize = New System.Drawing.Size(0, 0)
        '
        'EmptySpaceItem6
        '
        Me.EmptySpaceItem6.Location = New System.Drawing.Point(505, 490)
        Me.EmptySpaceItem6.Name = "EmptySpaceItem6"
        Me.EmptySpaceItem6.Padding = New DevExpress.XtraLayout.Utils.Padding(5, 5, 5, 5)
        Me.EmptySpaceItem6.ShowInCustomizationForm = False
        Me.EmptySpaceItem6.Size = New System.Drawing.Size(376, 60)
        Me.EmptySpaceItem6.Spacing = New DevExpress.XtraLayout.Utils.Padding(0, 0, 0, 0)
        Me.EmptySpaceItem6.Text = "EmptySpaceItem6"
        Me.EmptySpaceItem6.TextSize = New System.Drawing.Size(0, 0)
        '
        'EmptySpaceItem3
        '
        Me.EmptySpaceItem3.Location = New System.Drawing.Point(0, 550)
        Me.EmptySpaceItem3.Name = "EmptySpaceItem3"
        Me.EmptySpaceItem3.Padding = New DevExpress.XtraLayout.Utils.Padding(5, 5, 5, 5)
        Me.EmptySpaceItem3.ShowInCustomizationForm = False
        Me.EmptySpaceItem3.Size = New System.Drawing.Size(881, 80)
        Me.EmptySpaceItem3.Spacing = New DevExpress.XtraLayout.Utils.Padding(0, 0, 0, 0)
        Me.EmptySpaceItem3.Text = "EmptySpaceItem3"
        Me.EmptySpaceItem3.TextSize = New System.Drawing.Size(0, 0)
        '
        'LayoutControlItem12
        '
        Me.LayoutControlItem12.AppearanceItemCaption.Options.UseTextOptions = True
        Me.LayoutControlItem12.AppearanceItemCaption.TextOptions.VAlignment = DevExpress.Utils.VertAlignment.Top
        Me.LayoutControlItem12.Control = Me.txtTerms
        Me.LayoutControlItem12.Location = New System.Drawing.Point(505, 319)
        Me.LayoutControlItem12.Name = "LayoutControlItem12"
        Me.LayoutControlItem12.Padding = New DevExpress.XtraLayout.Utils.Padding(5, 5, 5, 5)
        Me.LayoutControlItem12.Size = New System.Drawing.Size(376, 109)
        Me.LayoutControlItem12.Spacing = New DevExpress.XtraLayout.Utils.Padding(0, 0, 0, 0)
        Me.LayoutControlItem12.Text = "Terms"
        Me.LayoutControlItem12.TextSize = New System.Drawing.Size(88, 20)
        Me.LayoutControlItem12.TextVisible = True
        '
        'EmptySpaceItem7
        '
        Me.EmptySpaceItem7.Location = New System.Drawing.Point(881, 39)
        Me.EmptySpaceItem7.Name = "EmptySpaceItem7"
        Me.EmptySpaceItem7.Padding = New DevExpress.XtraLayout.Utils.Padding(5, 5, 5, 5)
        Me.EmptySpaceItem7.ShowInCustomizationForm = False
        Me.EmptySpaceItem7.Size = New System.Drawing.Size(111, 591)
        Me.EmptySpaceItem7.Spacing = New DevExpress.XtraLayout.Utils.Padding(0, 0, 0, 0)
        Me.EmptySpaceItem7.Text = "EmptySpaceItem7"
        Me.EmptySpaceItem7.TextSize = New System.Drawing.Size(0, 0)
        '
        'LayoutControlItem4
        '
        Me.LayoutControlItem4.Control = Me.txtStartDate
        Me.LayoutControlItem4.Location = New System.Drawing.Point(505, 39)
        Me.LayoutControlItem4.Name = "LayoutControlItem4"
        Me.LayoutControlItem4.Padding = New DevExpress.XtraLayout.Utils.Padding(5, 5, 5, 5)
        Me.LayoutControlItem4.Size = New System.Drawing.Size(256, 31)
        Me.LayoutControlItem4.Spacing = New DevExpress.XtraLayout.Utils.Padding(0, 0, 0, 0)
        Me.LayoutControlItem4.Text = "Start Date"
        Me.LayoutControlItem4.TextSize = New System.Drawing.Size(88, 20)
        Me.LayoutControlItem4.TextVisible = True
        '
        'LayoutControlItem5
        '
        Me.LayoutControlItem5.Control = Me.txtRecordingDate
        Me.LayoutControlItem5.Location = New System.Drawing.Point(505, 70)
        Me.LayoutControlItem5.Name = "LayoutControlItem5"
        Me.LayoutControlItem5.Padding = New DevExpress.XtraLayout.Utils.Padding(5, 5, 5, 5)
        Me.LayoutControlItem5.Size = New System.Drawing.Size(256, 31)
        Me.LayoutControlItem5.Spacing = New DevExpress.XtraLayout.Utils.Padding(0, 0, 0, 0)
        Me.LayoutControlItem5.Text = "Recording Date"
        Me.LayoutControlItem5.TextSize = New System.Drawing.Size(88, 20)
        Me.LayoutControlItem5.TextVisible = True
        '
        'LayoutControlItem6
        '
        Me.LayoutControlItem6.Control = Me.txtLienPosition
        Me.LayoutControlItem6.Location = New System.Drawing.Point(505, 101)
        Me.LayoutControlItem6.Name = "LayoutControlItem6"
        Me.LayoutControlItem6.Padding = New DevExpress.XtraLayout.Utils.Padding(5, 5, 5, 5)
        Me.LayoutControlItem6.Size = New System.Drawing.Size(376, 31)
        Me.LayoutControlItem6.Spacing = New DevExpress.XtraLayout.Utils.Padding(0, 0, 0, 0)
        Me.LayoutControlItem6.Text = "Lien Position"
        Me.LayoutControlItem6.TextSize = New System.Drawing.Size(88, 20)
        Me.LayoutControlItem6.TextVisible = True
        '
        'LayoutControlItem8
        '
        Me.LayoutControlItem8.Control = Me.txtInterestRate
        Me.LayoutControlItem8.Location = New System.Drawing.Point(505, 132)
        Me.LayoutControlItem8.Name = "LayoutControlItem8"
        Me.LayoutControlItem8.Padding = New DevExpress.XtraLayout.Utils.Padding(5, 5, 5, 5)
        Me.LayoutControlItem8.Size = New System.Drawing.Size(257, 31)
        Me.LayoutControlItem8.Spacing = New DevExpress.XtraLayout.Utils.Padding(0, 0, 0, 0)
        Me.LayoutControlItem8.Text = "Interest Rate"
        Me.LayoutControlItem8.TextSize = New System.Drawing.Size(88, 20)
        Me.LayoutControlItem8.TextVisible = True
        '
        'LayoutControlItem9
        '
        Me.LayoutControlItem9.Control = Me.txtPaymentAmount
        Me.LayoutControlItem9.Location = New System.Drawing.Point(505, 163)
        Me.LayoutControlItem9.Name = "LayoutControlItem9"
        Me.LayoutControlItem9.Padding = New DevExpress.XtraLayout.Utils.Padding(5, 5, 5, 5)
        Me.LayoutControlItem9.Size = New System.Drawing.Size(257, 31)
        Me.LayoutControlItem9.Spacing = New DevExpress.XtraLayout.Utils.Padding(0, 0, 0, 0)
        Me.LayoutControlItem9.Text = "Payment Amount"
        Me.LayoutControlItem9.TextSize = New System.Drawing.Size(88, 20)
        Me.LayoutControlItem9.TextVisible = True
        '
        'LayoutControlItem11
        '
        Me.LayoutControlItem11.Control = Me.cboPaymentSchedule
        Me.LayoutControlItem11.Location = New System.Drawing.Point(505, 194)
        Me.LayoutControlItem11.Name = "LayoutControlItem11"
        Me.LayoutControlItem11.Padding = New DevExpress.XtraLayout.Utils.Padding(5, 5, 5, 5)
        Me.LayoutControlItem11.Size = New System.Drawing.Size(257, 31)
        Me.LayoutControlItem11.Spacing = New DevExpress.XtraLayout.Utils.Padding(0, 0, 0, 0)
        Me.LayoutControlItem11.Text = "Payment Schedule"
        Me.LayoutControlItem11.TextSize = New System.Drawing.Size(88, 20)
        Me.LayoutControlItem11.TextVisible = True
        '
        'LayoutControlItem10
        '
        Me.LayoutControlItem10.Control = Me.rdgPaymentType
        Me.LayoutControlItem10.Location = New System.Drawing.Point(505, 225)
        Me.LayoutControlItem10.Name = "LayoutControlItem10"
        Me.LayoutControlItem10.Padding = New DevExpress.XtraLayout.Utils.Padding(5, 5, 5, 5)
        Me.LayoutControlItem10.Size = New System.Drawing.Size(376, 63)
        Me.LayoutControlItem10.Spacing = New DevExpress.XtraLayout.Utils.Padding(0, 0, 0, 0)
        Me.LayoutControlItem10.Text = "Payment Type"
        Me.LayoutControlItem10.TextSize = New System.Drawing.Size(88, 20)
        Me.LayoutControlItem10.TextVisible = True
        '
        'LayoutControlItem15
        '
        Me.LayoutControlItem15.Control = Me.txtPrepayPenalty
        Me.LayoutControlItem15.Location = New System.Drawing.Point(505, 288)
        Me.LayoutControlItem15.Name = "LayoutControlItem15"
        Me.LayoutControlItem15.Padding = New DevExpress.XtraLayout.Utils.Padding(5, 5, 5, 5)
        Me.LayoutControlItem15.Size = New System.Drawing.Size(376, 31)
        Me.LayoutControlItem15.Spacing = New DevExpress.XtraLayout.Utils.Padding(0, 0, 0, 0)
        Me.LayoutControlItem15.Text = "Prepay Penalty"
        Me.LayoutControlItem15.TextSize = New System.Drawing.Size(88, 20)
        Me.LayoutControlItem15.TextVisible = True
        '
        'LayoutControlItem16
        '
        Me.LayoutControlItem16.Control = Me.txtBalloonAmount
        Me.LayoutControlItem16.Location = New System.Drawing.Point(505, 459)
        Me.LayoutControlItem16.Name = "LayoutControlItem16"
        Me.LayoutControlItem16.Padding = New DevExpress.XtraLayout.Utils.Padding(5, 5, 5, 5)
        Me.LayoutControlItem16.Size = New System.Drawing.Size(261, 31)
        Me.LayoutControlItem16.Spacing = New DevExpress.XtraLayout.Utils.Padding(0, 0, 0, 0)
        Me.LayoutControlItem16.Text = "Balloon Amount"
        Me.LayoutControlItem16.TextSize = New System.Drawing.Size(88, 20)
        Me.LayoutControlItem16.TextVisible = True
        '
        'LayoutControlItem17
        '
        Me.LayoutControlItem17.Control = Me.txtBalloonDate
        Me.LayoutControlItem17.Location = New System.Drawing.Point(505, 428)
        Me.LayoutControlItem17.Name = "LayoutControlItem17"
        Me.LayoutControlItem17.Padding = New DevExpress.XtraLayout.Utils.Padding(5, 5, 5, 5)
        Me.LayoutControlItem17.Size = New System.Drawing.Size(261, 31)
        Me.LayoutControlItem17.Spacing = New DevExpress.XtraLayout.Utils.Padding(0, 0, 0, 0)
        Me.LayoutControlItem17.Text = "Balloon Date"
        Me.LayoutControlItem17.TextSize = New System.Drawing.Size(88, 20)
        Me.LayoutControlItem17.TextVisible = True
        '
        'EmptySpaceItem8
        '
        Me.EmptySpaceItem8.Location = New System.Drawing.Point(762, 132)
        Me.EmptySpaceItem8.Name = "EmptySpaceItem8"
        Me.EmptySpaceItem8.Padding = New DevExpress.XtraLayout.Utils.Padding(5, 5, 5, 5)
        Me.EmptySpaceItem8.ShowInCustomizationForm = False
        Me.EmptySpaceItem8.Size = New System.Drawing.Size(119, 62)
        Me.EmptySpaceItem8.Spacing = New DevExpress.XtraLayout.Utils.Padding(0, 0, 0, 0)
        Me.EmptySpaceItem8.Text = "EmptySpaceItem8"
        Me.EmptySpaceItem8.TextSize = New System.Drawing.Size(0, 0)
        '
        'EmptySpaceItem9
        '
        Me.EmptySpaceItem9.Location = New System.Drawing.Point(761, 39)
        Me.EmptySpaceItem9.Name = "EmptySpaceItem9"
        Me.EmptySpaceItem9.Padding = New DevExpress.XtraLayout.Utils.Padding(5, 5, 5, 5)
        Me.EmptySpaceItem9.ShowInCustomizationForm = False
        Me.EmptySpaceItem9.Size = New System.Drawing.Size(120, 62)
        Me.EmptySpaceItem9.Spacing = New DevExpress.XtraLayout.Utils.Padding(0, 0, 0, 0)
        Me.EmptySpaceItem9.Text = "EmptySpaceItem9"
        Me.EmptySpaceItem9.TextSize = New System.Drawing.Size(0, 0)
        '
        'EmptySpaceItem10
        '
        Me.EmptySpaceItem10.Location = New System.Drawing.Point(766, 428)
        Me.EmptySpaceItem10.Name = "EmptySpaceItem10"
        Me.EmptySpaceItem10.Padding = New DevExpress.XtraLayout.Utils.Padding(5, 5, 5, 5)
        Me.EmptySpaceItem10.ShowInCustomizationForm = False
        Me.EmptySpaceItem10.Size = New System.Drawing.Size(115, 62)
        Me.EmptySpaceItem10.Spacing = New DevExpress.XtraLayout.Utils.Padding(0, 0, 0, 0)
        Me.EmptySpaceItem10.Text = "EmptySpaceItem10"
        Me.EmptySpaceItem10.TextSize = New System.Drawing.Size(0, 0)
        '
        'EmptySpaceItem11
        '
        Me.EmptySpaceItem11.Location = New System.Drawing.Point(762, 194)
        Me.EmptySpaceItem11.Name = "EmptySpaceItem11"
        Me.EmptySpaceItem11.Padding = New DevExpress.XtraLayout.Utils.Padding(5, 5, 5, 5)
        Me.EmptySpaceItem11.ShowInCustomizationForm = False
        Me.EmptySpaceItem11.Size = New System.Drawing.Size(119, 31)
        Me.EmptySpaceItem11.Spacing = New DevExpress.XtraLayout.Utils.Padding(0, 0, 0, 0)
        Me.EmptySpaceItem11.Text = "EmptySpaceItem11"
        Me.EmptySpaceItem11.TextSize = New System.Drawing.Size(0, 0)
        '
        'LayoutControlItem2
        '
        Me.LayoutControlItem2.Control = Me.txtLoanNumber
        Me.LayoutControlItem2.Location = New System.Drawing.Point(132, 39)
        Me.LayoutControlItem2.Name = "LayoutControlItem2"
        Me.LayoutControlItem2.Padding = New DevExpress.XtraLayout.Utils.Padding(5, 5, 5, 5)
        Me.LayoutControlItem2.Size = New System.Drawing.Size(320, 31)
        Me.LayoutControlItem2.Spacing = New DevExpress.XtraLayout.Utils.Padding(0, 0, 0, 0)
        Me.LayoutControlItem2.Text = "Loan Number"
        Me.LayoutControlItem2.TextSize = New System.Drawing.Size(88, 20)
        Me.LayoutControlItem2.TextVisible = True
        '
        'LayoutControlItem3
        '
        Me.LayoutControlItem3.Control = Me.txtLoanType
        Me.LayoutControlItem3.Location = New System.Drawing.Point(132, 70)
        Me.LayoutControlItem3.Name = "LayoutControlItem3"
        Me.LayoutControlItem3.Padding = New DevExpress.XtraLayout.Utils.Padding(5, 5, 5, 5)
        Me.LayoutControlItem3.Size = New System.Drawing.Size(320, 31)
        Me.LayoutControlItem3.Spacing = New DevExpress.XtraLayout.Utils.Padding(0, 0, 0, 0)
        Me.LayoutControlItem3.Text = "Loan Type"
        Me.LayoutControlItem3.TextSize = New System.Drawing.Size(88, 20)
        Me.LayoutControlItem3.TextVisible = True
        '
        'EmptySpaceItem2
        '
        Me.EmptySpaceItem2.Location = New System.Drawing.Point(0, 0)
        Me.EmptySpaceItem2.Name = "EmptySpaceItem2"
        Me.EmptySpaceItem2.Padding = New DevExpress.XtraLayout.Utils.Padding(5, 5, 5, 5)
        Me.EmptySpaceItem2.ShowInCustomizationForm = False
        Me.EmptySpaceItem2.Size = New System.Drawing.Size(992, 39)
        Me.EmptySpaceItem2.Spacing = New DevExpress.XtraLayout.Utils.Padding(0, 0, 0, 0)
        Me.EmptySpaceItem2.Text = "EmptySpaceItem2"
        Me.EmptySpaceItem2.TextSize = New System.Drawing.Size(0, 0)
        '
        'LayoutControlGroup2
        '
        Me.LayoutControlGroup2.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.LayoutControlItem18, Me.LayoutControlItem13, Me.LayoutControlItem19, Me.LayoutControlItem20})
        Me.LayoutControlGroup2.Location = New System.Drawing.Point(132, 174)
        Me.LayoutControlGroup2.Name = "LayoutControlGroup2"
        Me.LayoutControlGroup2.Padding = New DevExpress.XtraLayout.Utils.Padding(0, 0, 0, 0)
        Me.LayoutControlGroup2.Size = New System.Drawing.Size(320, 117)
        Me.LayoutControlGroup2.Spacing = New DevExpress.XtraLayout.Utils.Padding(2, 2, 2, 2)
        Me.LayoutControlGroup2.Text = "Payment"
        Me.LayoutControlGroup2.TextVisible = True
        '
        'LayoutControlItem18
        '
        Me.LayoutControlItem18.Control = Me.txtAddress
        Me.LayoutControlItem18.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControlItem18.Name = "LayoutControlItem18"
        Me.LayoutControlItem18.Padding = New DevExpress.XtraLayout.Utils.Padding(5, 5, 5, 5)
        Me.LayoutControlItem18.Size = New System.Drawing.Size(314, 31)
        Me.LayoutControlItem18.Spacing = New DevExpress.XtraLayout.Utils.Padding(0, 0, 0, 0)
        Me.LayoutControlItem18.Text = "Address"
        Me.LayoutControlItem18.TextSize = New System.Drawing.Size(88, 20)
        Me.LayoutControlItem18.TextVisible = True
        '
        'LayoutControlItem13
        '
        Me.LayoutControlItem13.Control = Me.txtCity
        Me.LayoutControlItem13.Location = New System.Drawing.Point(0, 31)
        Me.LayoutControlItem13.Name = "LayoutControlItem13"
        Me.LayoutControlItem13.Padding = New DevExpress.XtraLayout.Utils.Padding(5, 5, 5, 5)
        Me.LayoutControlItem13.Size = New System.Drawing.Size(314, 31)
        Me.LayoutControlItem13.Spacing = New DevExpress.XtraLayout.Utils.Padding(0, 0, 0, 0)
        Me.LayoutControlItem13.Text = "City"
        Me.LayoutControlItem13.TextSize = New System.Drawing.Size(88, 20)
        Me.LayoutControlItem13.TextVisible = True
        '
        'LayoutControlItem19
        '
        Me.LayoutControlItem19.Control = Me.txtState
        Me.LayoutControlItem19.Location = New System.Drawing.Point(0, 62)
        Me.LayoutControlItem19.Name = "LayoutControlItem19"
        Me.LayoutControlItem19.Padding = New DevExpress.XtraLayout.Utils.Padding(5, 5, 5, 5)
        Me.LayoutControlItem19.Size = New System.Drawing.Size(154, 31)
        Me.LayoutControlItem19.Spacing = New DevExpress.XtraLayout.Utils.Padding(0, 0, 0, 0)
        Me.LayoutControlItem19.Text = "State"
        Me.LayoutControlItem19.TextSize = New System.Drawing.Size(88, 20)
        Me.LayoutControlItem19.TextVisible = True
        '
        'LayoutControlItem20
        '
        Me.LayoutControlItem20.Control = Me.txtZip
        Me.LayoutControlItem20.Location = New System.Drawing.Point(154, 62)
        Me.LayoutControlItem20.Name = "LayoutControlItem20"
        Me.LayoutControlItem20.Padding = New DevExpress.XtraLayout.Utils.Padding(5, 5, 5, 5)
        Me.LayoutControlItem20.Size = New System.Drawing.Size(160, 31)
        Me.LayoutControlItem20.Spacing = New DevExpress.XtraLayout.Utils.Padding(0, 0, 0, 0)
        Me.LayoutControlItem20.Text = "Zip"
        Me.LayoutControlItem20.TextSize = New System.Drawing.Size(88, 20)
        Me.LayoutControlItem20.TextVisible = True
        '
        'LayoutControlItem7
        '
        Me.LayoutControlItem7.Control = Me.txtLoanAmount
        Me.LayoutControlItem7.Location = New System.Drawing.Point(132, 101)
        Me.LayoutControlItem7.Name = "LayoutControlItem7"
        Me.LayoutControlItem7.Padding = New DevExpress.XtraLayout.Utils.Padding(5, 5, 5, 5)
        Me.LayoutControlItem7.Size = New System.Drawing.Size(320, 31)
        Me.LayoutControlItem7.Spacing = New DevExpress.XtraLayout.Utils.Padding(0, 0, 0, 0)
        Me.LayoutControlItem7.Text = "Loan Amount"
        Me.LayoutControlItem7.TextSize = New System.Drawing.Size(88, 20)
        Me.LayoutControlItem7.TextVisible = True
        '
        'LayoutControlGroup3
        '
        Me.LayoutControlGroup3.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.LayoutControlItem1, Me.LayoutControlItem14})
        Me.LayoutControlGroup3.Location = New System.Drawing.Point(132, 337)
        Me.LayoutControlGroup3.Name = "LayoutControlGroup3"
        Me.LayoutControlGroup3.Padding = New DevExpress.XtraLayout.Utils.Padding(0, 0, 0, 0)
        Me.LayoutControlGroup3.Size = New System.Drawing.Size(320, 86)
        Me.LayoutControlGroup3.Spacing = New DevExpress.XtraLayout.Utils.Padding(2, 2, 2, 2)
        Me.LayoutControlGroup3.Text = "Contact"
        Me.LayoutControlGroup3.TextVisible = True
        '
        'LayoutControlItem1
        '
        Me.LayoutControlItem1.Control = Me.txtPhone
        Me.LayoutControlItem1.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControlItem1.Name = "LayoutControlItem1"
        Me.LayoutControlItem1.Padding = New DevExpress.XtraLayout.Utils.Padding(5, 5, 5, 5)
        Me.LayoutControlItem1.Size = New System.Drawing.Size(314, 31)
        Me.LayoutControlItem1.Spacing = New DevExpress.XtraLayout.Utils.Padding(0, 0, 0, 0)
        Me.LayoutControlItem1.Text = "Phone"
        Me.LayoutControlItem1.TextSize = New System.Drawing.Size(88, 20)
        Me.LayoutControlItem1.TextVisible = True
        '
        'LayoutControlItem14
        '
        Me.LayoutControlItem14.Control = Me.txtFax
        Me.LayoutControlItem14.Location = New System.Drawing.Point(0, 31)
        Me.LayoutControlItem14.Name = "LayoutControlItem14"
        Me.LayoutControlItem14.Padding = New DevExpress.XtraLayout.Utils.Padding(5, 5, 5, 5)
        Me.LayoutControlItem14.Size = New System.Drawing.Size(314, 31)
        Me.LayoutControlItem14.Spacing = New DevExpress.XtraLayout.Utils.Padding(0, 0, 0, 0)
        Me.LayoutControlItem14.Text = "Fax"
        Me.LayoutControlItem14.TextSize = New System.Drawing.Size(88, 20)
        Me.LayoutControlItem14.TextVisible = True
        '
        'EmptySpaceItem12
        '
        Me.EmptySpaceItem12.Location = New System.Drawing.Point(132, 132)
        Me.EmptySpaceItem12.Name = "EmptySpaceItem12"
        Me.EmptySpaceItem12.Padding = New DevExpress.XtraLayout.Utils.Padding(5, 5, 5, 5)
        Me.EmptySpaceItem12.ShowInCustomizationForm = False
        Me.EmptySpaceItem12.Size = New System.Drawing.Size(320, 42)
        Me.EmptySpaceItem12.Spacing = New DevExpress.XtraLayout.Utils.Padding(0, 0, 0, 0)
        Me.EmptySpaceItem12.Text = "EmptySpaceItem12"
        Me.EmptySpaceItem12.TextSize = New System.Drawing.Size(0, 0)
        '
        'EmptySpaceItem13
        '
        Me.EmptySpaceItem13.Location = New System.Drawing.Point(132, 291)
        Me.EmptySpaceItem13.Name = "EmptySpaceItem13"
        Me.EmptySpaceItem13.Padding = New DevExpress.XtraLayout.Utils.Padding(5, 5, 5, 5)
        Me.EmptySpaceItem13.ShowInCustomizationForm = False
        Me.EmptySpaceItem13.Size = New System.Drawing.Size(320, 46)
        Me.EmptySpaceItem13.Spacing = New DevExpress.XtraLayout.Utils.Padding(0, 0, 0, 0)
        Me.EmptySpaceItem13.Text = "EmptySpaceItem13"
        Me.EmptySpaceItem13.TextSize = New System.Drawing.Size(0, 0)
        '
        'uiLienDetail
        '
        Me.Controls.Add(Me.LayoutControl1)
        Me.Name = "uiLienDetail"
        CType(Me.LayoutControl1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.LayoutControl1.ResumeLayout(False)
        CType(Me.txtZip.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtFax.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtState.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtPhone.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtBalloonDate.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtAddress.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtBalloonAmount.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtPrepayPenalty.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtTerms.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.rdgPaymentType.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.cboPaymentSchedule.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtPaymentAmount.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtInterestRate.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtLoanAmount.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtLienPosition.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtRecordingDate.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtStartDate.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtLoanType.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtLoanNumber.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlGroup1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem4, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem5, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem6, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem12, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem7, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem4, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem5, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem6, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem8, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem9, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem11, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem10, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem15, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem16, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem17, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem8, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem9, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem10, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem11, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlGroup2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem18, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem13, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem19, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem20, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem7, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlGroup3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem14, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem12, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem13, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents LayoutControl1 As DevExpress.XtraLayout.LayoutControl
    Friend WithEvents LayoutControlGroup1 As DevExpress.XtraLayout.LayoutControlGroup
    Friend WithEvents EmptySpaceItem1 As DevExpress.XtraLayout.EmptySpaceItem
    Friend WithEvents EmptySpaceItem4 As DevExpress.XtraLayout.EmptySpaceItem
    Friend WithEvents EmptySpaceItem5 As DevExpress.XtraLayout.EmptySpaceItem
    Friend WithEvents EmptySpaceItem6 As DevExpress.XtraLayout.EmptySpaceItem
    Friend WithEvents EmptySpaceItem3 As DevExpress.XtraLayout.EmptySpaceItem
    Friend WithEvents txtPaymentAmount As DevExpress.XtraEditors.TextEdit
    Friend WithEvents txtInterestRate As DevExpress.XtraEditors.TextEdit
    Friend WithEvents txtLoanAmount As DevExpress.XtraEditors.TextEdit
    Friend WithEvents txtLienPosition As DevExpress.XtraEditors.TextEdit
    Friend WithEvents txtRecordingDate As DevExpress.XtraEditors.DateEdit
    Friend WithEvents txtStartDate As DevExpress.XtraEditors.DateEdit
    Friend WithEvents txtLoanType As DevExpress.XtraEditors.TextEdit
    Friend WithEvents txtLoanNumber As DevExpress.XtraEditors.TextEdit
    Friend WithEvents cboPaymentSchedule As DevExpress.XtraEditors.ComboBoxEdit
    Friend WithEvents txtTerms As DevExpress.XtraEditors.MemoEdit
    Friend WithEvents rdgPaymentType As DevExpress.XtraEditors.RadioGroup
    Friend WithEvents LayoutControlItem12 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents EmptySpaceItem7 As DevExpress.XtraLayout.EmptySpaceItem
    Friend WithEvents LayoutControlItem4 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents LayoutControlItem5 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents LayoutControlItem6 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents LayoutControlItem8 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents LayoutControlItem9 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents LayoutControlItem11 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents LayoutControlItem10 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents txtBalloonDate As DevExpress.XtraEditors.DateEdit
    Friend WithEvents txtBalloonAmount As DevExpress.XtraEditors.TextEdit
    Friend WithEvents txtPrepayPenalty As DevExpress.XtraEditors.TextEdit
    Friend WithEvents LayoutControlItem15 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents LayoutControlItem16 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents LayoutControlItem17 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents EmptySpaceItem8 As DevExpress.XtraLayout.EmptySpaceItem
    Friend WithEvents EmptySpaceItem9 As DevExpress.XtraLayout.EmptySpaceItem
    Friend WithEvents EmptySpaceItem10 As DevExpress.XtraLayout.EmptySpaceItem
    Friend WithEvents EmptySpaceItem11 As DevExpress.XtraLayout.EmptySpaceItem
    Friend WithEvents LayoutControlItem2 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents LayoutControlItem3 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents EmptySpaceItem2 As DevExpress.XtraLayout.EmptySpaceItem
    Friend WithEvents LayoutControlGroup2 As DevExpress.XtraLayout.LayoutControlGroup
    Friend WithEvents txtFax As DevExpress.XtraEditors.TextEdit
    Friend WithEvents txtPhone As DevExpress.XtraEditors.TextEdit
    Friend WithEvents LayoutControlItem7 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents LayoutControlGroup3 As DevExpress.XtraLayout.LayoutControlGroup
    Friend WithEvents LayoutControlItem1 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents LayoutControlItem14 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents EmptySpaceItem12 As DevExpress.XtraLayout.EmptySpaceItem
    Friend WithEvents EmptySpaceItem13 As DevExpress.XtraLayout.EmptySpaceItem
    Friend WithEvents txtZip As DevExpress.XtraEditors.TextEdit
    Friend WithEvents txtState As DevExpress.XtraEditors.TextEdit
    Friend WithEvents txtCity As AlneLio.RealEstate.BelnoZo.uiCityTextButton
    Friend WithEvents txtAddress As DevExpress.XtraEditors.TextEdit
    Friend WithEvents LayoutControlItem18 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents LayoutControlItem13 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents LayoutControlItem19 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents LayoutControlItem20 As DevExpress.XtraLayout.LayoutControlItem

End Class
