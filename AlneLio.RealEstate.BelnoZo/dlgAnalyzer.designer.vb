<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class dlgAnalyzer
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(dlgAnalyzer))
        Me.btnCancel = New DevExpress.XtraEditors.SimpleButton()
        Me.btnOK = New DevExpress.XtraEditors.SimpleButton()
        Me.LabelControl1 = New DevExpress.XtraEditors.LabelControl()
        Me.LabelControl2 = New DevExpress.XtraEditors.LabelControl()
        Me.LabelControl3 = New DevExpress.XtraEditors.LabelControl()
        Me.LabelControl4 = New DevExpress.XtraEditors.LabelControl()
        Me.LabelControl5 = New DevExpress.XtraEditors.LabelControl()
        Me.txtFMV = New DevExpress.XtraEditors.CalcEdit()
        Me.txtPurchasePrice = New DevExpress.XtraEditors.CalcEdit()
        Me.txtRepairs = New DevExpress.XtraEditors.CalcEdit()
        Me.txtYearlyRecur = New DevExpress.XtraEditors.CalcEdit()
        Me.txtAcquisitionExpense = New DevExpress.XtraEditors.CalcEdit()
        Me.txtInitialInvestment = New DevExpress.XtraEditors.CalcEdit()
        Me.LabelControl7 = New DevExpress.XtraEditors.LabelControl()
        Me.GroupControl1 = New DevExpress.XtraEditors.GroupControl()
        Me.LabelControl14 = New DevExpress.XtraEditors.LabelControl()
        Me.txtYearThree = New DevExpress.XtraEditors.TextEdit()
        Me.txtInterestThree = New DevExpress.XtraEditors.TextEdit()
        Me.LabelControl15 = New DevExpress.XtraEditors.LabelControl()
        Me.txtLoanThree = New DevExpress.XtraEditors.CalcEdit()
        Me.LabelControl16 = New DevExpress.XtraEditors.LabelControl()
        Me.LabelControl11 = New DevExpress.XtraEditors.LabelControl()
        Me.txtYearTwo = New DevExpress.XtraEditors.TextEdit()
        Me.txtInterestTwo = New DevExpress.XtraEditors.TextEdit()
        Me.LabelControl12 = New DevExpress.XtraEditors.LabelControl()
        Me.txtLoanTwo = New DevExpress.XtraEditors.CalcEdit()
        Me.LabelControl13 = New DevExpress.XtraEditors.LabelControl()
        Me.LabelControl10 = New DevExpress.XtraEditors.LabelControl()
        Me.txtYearOne = New DevExpress.XtraEditors.TextEdit()
        Me.txtInterestOne = New DevExpress.XtraEditors.TextEdit()
        Me.LabelControl9 = New DevExpress.XtraEditors.LabelControl()
        Me.txtLoanOne = New DevExpress.XtraEditors.CalcEdit()
        Me.LabelControl8 = New DevExpress.XtraEditors.LabelControl()
        Me.txtMonthlyRent = New DevExpress.XtraEditors.CalcEdit()
        Me.LabelControl17 = New DevExpress.XtraEditors.LabelControl()
        Me.GroupControl2 = New DevExpress.XtraEditors.GroupControl()
        Me.txtYearlyAppreciation = New DevExpress.XtraEditors.CalcEdit()
        Me.LabelControl6 = New DevExpress.XtraEditors.LabelControl()
        CType(Me.txtFMV.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtPurchasePrice.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtRepairs.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtYearlyRecur.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtAcquisitionExpense.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtInitialInvestment.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GroupControl1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupControl1.SuspendLayout()
        CType(Me.txtYearThree.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtInterestThree.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtLoanThree.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtYearTwo.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtInterestTwo.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtLoanTwo.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtYearOne.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtInterestOne.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtLoanOne.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtMonthlyRent.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GroupControl2, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupControl2.SuspendLayout()
        CType(Me.txtYearlyAppreciation.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'btnCancel
        '
        Me.btnCancel.Location = New System.Drawing.Point(588, 80)
        Me.btnCancel.Name = "btnCancel"
        Me.btnCancel.Size = New System.Drawing.Size(75, 53)
        Me.btnCancel.TabIndex = 41
        Me.btnCancel.Text = "&Cancel"
        '
        'btnOK
        '
        Me.btnOK.DialogResult = System.Windows.Forms.DialogResult.OK
        Me.btnOK.Location = New System.Drawing.Point(588, 10)
        Me.btnOK.Name = "btnOK"
        Me.btnOK.Size = New System.Drawing.Size(75, 53)
        Me.btnOK.TabIndex = 40
        Me.btnOK.Text = "&Calculate"
        '
        'LabelControl1
        '
        Me.LabelControl1.Location = New System.Drawing.Point(5, 38)
        Me.LabelControl1.Name = "LabelControl1"
        Me.LabelControl1.Size = New System.Drawing.Size(20, 13)
        Me.LabelControl1.TabIndex = 17
        Me.LabelControl1.Text = "FMV"
        '
        'LabelControl2
        '
        Me.LabelControl2.Location = New System.Drawing.Point(5, 64)
        Me.LabelControl2.Name = "LabelControl2"
        Me.LabelControl2.Size = New System.Drawing.Size(70, 13)
        Me.LabelControl2.TabIndex = 19
        Me.LabelControl2.Text = "Purchase Price"
        '
        'LabelControl3
        '
        Me.LabelControl3.Location = New System.Drawing.Point(5, 120)
        Me.LabelControl3.Name = "LabelControl3"
        Me.LabelControl3.Size = New System.Drawing.Size(36, 13)
        Me.LabelControl3.TabIndex = 21
        Me.LabelControl3.Text = "Repairs"
        '
        'LabelControl4
        '
        Me.LabelControl4.Location = New System.Drawing.Point(269, 38)
        Me.LabelControl4.Name = "LabelControl4"
        Me.LabelControl4.Size = New System.Drawing.Size(100, 13)
        Me.LabelControl4.TabIndex = 23
        Me.LabelControl4.Text = "Acquisition Expenses"
        '
        'LabelControl5
        '
        Me.LabelControl5.Location = New System.Drawing.Point(269, 64)
        Me.LabelControl5.Name = "LabelControl5"
        Me.LabelControl5.Size = New System.Drawing.Size(123, 13)
        Me.LabelControl5.TabIndex = 25
        Me.LabelControl5.Text = "Yearly Recurring Expense"
        '
        'txtFMV
        '
        Me.txtFMV.Location = New System.Drawing.Point(101, 35)
        Me.txtFMV.Name = "txtFMV"
        Me.txtFMV.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.txtFMV.Properties.Mask.EditMask = "c2"
        Me.txtFMV.Properties.Mask.UseMaskAsDisplayFormat = True
        Me.txtFMV.Properties.NullText = "0"
        Me.txtFMV.Size = New System.Drawing.Size(152, 20)
        Me.txtFMV.TabIndex = 0
        '
        'txtPurchasePrice
        '
        Me.txtPurchasePrice.Location = New System.Drawing.Point(101, 61)
        Me.txtPurchasePrice.Name = "txtPurchasePrice"
        Me.txtPurchasePrice.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.txtPurchasePrice.Properties.Mask.EditMask = "c2"
        Me.txtPurchasePrice.Properties.Mask.UseMaskAsDisplayFormat = True
        Me.txtPurchasePrice.Properties.NullText = "0"
        Me.txtPurchasePrice.Size = New System.Drawing.Size(152, 20)
        Me.txtPurchasePrice.TabIndex = 1
        '
        'txtRepairs
        '
        Me.txtRepairs.Location = New System.Drawing.Point(101, 117)
        Me.txtRepairs.Name = "txtRepairs"
        Me.txtRepairs.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.txtRepairs.Properties.Mask.EditMask = "c2"
        Me.txtRepairs.Properties.Mask.UseMaskAsDisplayFormat = True
        Me.txtRepairs.Properties.NullText = "0"
        Me.txtRepairs.Size = New System.Drawing.Size(152, 20)
        Me.txtRepairs.TabIndex = 3
        '
        'txtYearlyRecur
        '
        Me.txtYearlyRecur.Location = New System.Drawing.Point(404, 61)
        Me.txtYearlyRecur.Name = "txtYearlyRecur"
        Me.txtYearlyRecur.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.txtYearlyRecur.Properties.Mask.EditMask = "c2"
        Me.txtYearlyRecur.Properties.Mask.UseMaskAsDisplayFormat = True
        Me.txtYearlyRecur.Properties.NullText = "0"
        Me.txtYearlyRecur.Size = New System.Drawing.Size(152, 20)
        Me.txtYearlyRecur.TabIndex = 5
        '
        'txtAcquisitionExpense
        '
        Me.txtAcquisitionExpense.Location = New System.Drawing.Point(404, 35)
        Me.txtAcquisitionExpense.Name = "txtAcquisitionExpense"
        Me.txtAcquisitionExpense.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.txtAcquisitionExpense.Properties.Mask.EditMask = "c2"
        Me.txtAcquisitionExpense.Properties.Mask.UseMaskAsDisplayFormat = True
        Me.txtAcquisitionExpense.Properties.NullText = "0"
        Me.txtAcquisitionExpense.Size = New System.Drawing.Size(152, 20)
        Me.txtAcquisitionExpense.TabIndex = 4
        '
        'txtInitialInvestment
        '
        Me.txtInitialInvestment.Location = New System.Drawing.Point(101, 89)
        Me.txtInitialInvestment.Name = "txtInitialInvestment"
        Me.txtInitialInvestment.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.txtInitialInvestment.Properties.Mask.EditMask = "c2"
        Me.txtInitialInvestment.Properties.Mask.UseMaskAsDisplayFormat = True
        Me.txtInitialInvestment.Properties.NullText = "0"
        Me.txtInitialInvestment.Size = New System.Drawing.Size(152, 20)
        Me.txtInitialInvestment.TabIndex = 2
        '
        'LabelControl7
        '
        Me.LabelControl7.Location = New System.Drawing.Point(5, 92)
        Me.LabelControl7.Name = "LabelControl7"
        Me.LabelControl7.Size = New System.Drawing.Size(84, 13)
        Me.LabelControl7.TabIndex = 34
        Me.LabelControl7.Text = "Initial Investment"
        '
        'GroupControl1
        '
        Me.GroupControl1.Controls.Add(Me.LabelControl14)
        Me.GroupControl1.Controls.Add(Me.txtYearThree)
        Me.GroupControl1.Controls.Add(Me.txtInterestThree)
        Me.GroupControl1.Controls.Add(Me.LabelControl15)
        Me.GroupControl1.Controls.Add(Me.txtLoanThree)
        Me.GroupControl1.Controls.Add(Me.LabelControl16)
        Me.GroupControl1.Controls.Add(Me.LabelControl11)
        Me.GroupControl1.Controls.Add(Me.txtYearTwo)
        Me.GroupControl1.Controls.Add(Me.txtInterestTwo)
        Me.GroupControl1.Controls.Add(Me.LabelControl12)
        Me.GroupControl1.Controls.Add(Me.txtLoanTwo)
        Me.GroupControl1.Controls.Add(Me.LabelControl13)
        Me.GroupControl1.Controls.Add(Me.LabelControl10)
        Me.GroupControl1.Controls.Add(Me.txtYearOne)
        Me.GroupControl1.Controls.Add(Me.txtInterestOne)
        Me.GroupControl1.Controls.Add(Me.LabelControl9)
        Me.GroupControl1.Controls.Add(Me.txtLoanOne)
        Me.GroupControl1.Controls.Add(Me.LabelControl8)
        Me.GroupControl1.Location = New System.Drawing.Point(12, 179)
        Me.GroupControl1.Name = "GroupControl1"
        Me.GroupControl1.Size = New System.Drawing.Size(561, 123)
        Me.GroupControl1.TabIndex = 36
        Me.GroupControl1.Text = "Financing"
        '
        'LabelControl14
        '
        Me.LabelControl14.Location = New System.Drawing.Point(440, 91)
        Me.LabelControl14.Name = "LabelControl14"
        Me.LabelControl14.Size = New System.Drawing.Size(27, 13)
        Me.LabelControl14.TabIndex = 51
        Me.LabelControl14.Text = "Years"
        '
        'txtYearThree
        '
        Me.txtYearThree.Location = New System.Drawing.Point(473, 88)
        Me.txtYearThree.Name = "txtYearThree"
        Me.txtYearThree.Properties.Mask.MaskType = DevExpress.XtraEditors.Mask.MaskType.Numeric
        Me.txtYearThree.Properties.Mask.UseMaskAsDisplayFormat = True
        Me.txtYearThree.Properties.NullText = "0"
        Me.txtYearThree.Size = New System.Drawing.Size(62, 20)
        Me.txtYearThree.TabIndex = 28
        '
        'txtInterestThree
        '
        Me.txtInterestThree.Location = New System.Drawing.Point(334, 88)
        Me.txtInterestThree.Name = "txtInterestThree"
        Me.txtInterestThree.Properties.Mask.EditMask = "p"
        Me.txtInterestThree.Properties.Mask.MaskType = DevExpress.XtraEditors.Mask.MaskType.Numeric
        Me.txtInterestThree.Properties.Mask.UseMaskAsDisplayFormat = True
        Me.txtInterestThree.Properties.NullText = "0"
        Me.txtInterestThree.Size = New System.Drawing.Size(100, 20)
        Me.txtInterestThree.TabIndex = 27
        '
        'LabelControl15
        '
        Me.LabelControl15.Location = New System.Drawing.Point(263, 91)
        Me.LabelControl15.Name = "LabelControl15"
        Me.LabelControl15.Size = New System.Drawing.Size(65, 13)
        Me.LabelControl15.TabIndex = 48
        Me.LabelControl15.Text = "Interest Rate"
        '
        'txtLoanThree
        '
        Me.txtLoanThree.Location = New System.Drawing.Point(78, 88)
        Me.txtLoanThree.Name = "txtLoanThree"
        Me.txtLoanThree.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.txtLoanThree.Properties.Mask.EditMask = "c2"
        Me.txtLoanThree.Properties.Mask.UseMaskAsDisplayFormat = True
        Me.txtLoanThree.Properties.NullText = "0"
        Me.txtLoanThree.Size = New System.Drawing.Size(175, 20)
        Me.txtLoanThree.TabIndex = 26
        '
        'LabelControl16
        '
        Me.LabelControl16.Location = New System.Drawing.Point(16, 91)
        Me.LabelControl16.Name = "LabelControl16"
        Me.LabelControl16.Size = New System.Drawing.Size(54, 13)
        Me.LabelControl16.TabIndex = 46
        Me.LabelControl16.Text = "Loan Three"
        '
        'LabelControl11
        '
        Me.LabelControl11.Location = New System.Drawing.Point(440, 65)
        Me.LabelControl11.Name = "LabelControl11"
        Me.LabelControl11.Size = New System.Drawing.Size(27, 13)
        Me.LabelControl11.TabIndex = 45
        Me.LabelControl11.Text = "Years"
        '
        'txtYearTwo
        '
        Me.txtYearTwo.Location = New System.Drawing.Point(473, 62)
        Me.txtYearTwo.Name = "txtYearTwo"
        Me.txtYearTwo.Properties.Mask.MaskType = DevExpress.XtraEditors.Mask.MaskType.Numeric
        Me.txtYearTwo.Properties.Mask.UseMaskAsDisplayFormat = True
        Me.txtYearTwo.Properties.NullText = "0"
        Me.txtYearTwo.Size = New System.Drawing.Size(62, 20)
        Me.txtYearTwo.TabIndex = 25
        '
        'txtInterestTwo
        '
        Me.txtInterestTwo.Location = New System.Drawing.Point(334, 62)
        Me.txtInterestTwo.Name = "txtInterestTwo"
        Me.txtInterestTwo.Properties.Mask.EditMask = "p"
        Me.txtInterestTwo.Properties.Mask.MaskType = DevExpress.XtraEditors.Mask.MaskType.Numeric
        Me.txtInterestTwo.Properties.Mask.UseMaskAsDisplayFormat = True
        Me.txtInterestTwo.Properties.NullText = "0"
        Me.txtInterestTwo.Size = New System.Drawing.Size(100, 20)
        Me.txtInterestTwo.TabIndex = 24
        '
        'LabelControl12
        '
        Me.LabelControl12.Location = New System.Drawing.Point(263, 65)
        Me.LabelControl12.Name = "LabelControl12"
        Me.LabelControl12.Size = New System.Drawing.Size(65, 13)
        Me.LabelControl12.TabIndex = 42
        Me.LabelControl12.Text = "Interest Rate"
        '
        'txtLoanTwo
        '
        Me.txtLoanTwo.Location = New System.Drawing.Point(78, 62)
        Me.txtLoanTwo.Name = "txtLoanTwo"
        Me.txtLoanTwo.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.txtLoanTwo.Properties.Mask.EditMask = "c2"
        Me.txtLoanTwo.Properties.Mask.UseMaskAsDisplayFormat = True
        Me.txtLoanTwo.Properties.NullText = "0"
        Me.txtLoanTwo.Size = New System.Drawing.Size(175, 20)
        Me.txtLoanTwo.TabIndex = 23
        '
        'LabelControl13
        '
        Me.LabelControl13.Location = New System.Drawing.Point(16, 65)
        Me.LabelControl13.Name = "LabelControl13"
        Me.LabelControl13.Size = New System.Drawing.Size(46, 13)
        Me.LabelControl13.TabIndex = 40
        Me.LabelControl13.Text = "Loan Two"
        '
        'LabelControl10
        '
        Me.LabelControl10.Location = New System.Drawing.Point(440, 39)
        Me.LabelControl10.Name = "LabelControl10"
        Me.LabelControl10.Size = New System.Drawing.Size(27, 13)
        Me.LabelControl10.TabIndex = 39
        Me.LabelControl10.Text = "Years"
        '
        'txtYearOne
        '
        Me.txtYearOne.Location = New System.Drawing.Point(473, 36)
        Me.txtYearOne.Name = "txtYearOne"
        Me.txtYearOne.Properties.Mask.MaskType = DevExpress.XtraEditors.Mask.MaskType.Numeric
        Me.txtYearOne.Properties.Mask.UseMaskAsDisplayFormat = True
        Me.txtYearOne.Properties.NullText = "0"
        Me.txtYearOne.Size = New System.Drawing.Size(62, 20)
        Me.txtYearOne.TabIndex = 22
        '
        'txtInterestOne
        '
        Me.txtInterestOne.Location = New System.Drawing.Point(334, 36)
        Me.txtInterestOne.Name = "txtInterestOne"
        Me.txtInterestOne.Properties.Mask.EditMask = "p"
        Me.txtInterestOne.Properties.Mask.MaskType = DevExpress.XtraEditors.Mask.MaskType.Numeric
        Me.txtInterestOne.Properties.Mask.UseMaskAsDisplayFormat = True
        Me.txtInterestOne.Properties.NullText = "0"
        Me.txtInterestOne.Size = New System.Drawing.Size(100, 20)
        Me.txtInterestOne.TabIndex = 21
        '
        'LabelControl9
        '
        Me.LabelControl9.Location = New System.Drawing.Point(263, 39)
        Me.LabelControl9.Name = "LabelControl9"
        Me.LabelControl9.Size = New System.Drawing.Size(65, 13)
        Me.LabelControl9.TabIndex = 36
        Me.LabelControl9.Text = "Interest Rate"
        '
        'txtLoanOne
        '
        Me.txtLoanOne.Location = New System.Drawing.Point(78, 36)
        Me.txtLoanOne.Name = "txtLoanOne"
        Me.txtLoanOne.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.txtLoanOne.Properties.Mask.EditMask = "c2"
        Me.txtLoanOne.Properties.Mask.UseMaskAsDisplayFormat = True
        Me.txtLoanOne.Properties.NullText = "0"
        Me.txtLoanOne.Size = New System.Drawing.Size(175, 20)
        Me.txtLoanOne.TabIndex = 20
        '
        'LabelControl8
        '
        Me.LabelControl8.Location = New System.Drawing.Point(16, 39)
        Me.LabelControl8.Name = "LabelControl8"
        Me.LabelControl8.Size = New System.Drawing.Size(46, 13)
        Me.LabelControl8.TabIndex = 34
        Me.LabelControl8.Text = "Loan One"
        '
        'txtMonthlyRent
        '
        Me.txtMonthlyRent.Location = New System.Drawing.Point(404, 89)
        Me.txtMonthlyRent.Name = "txtMonthlyRent"
        Me.txtMonthlyRent.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.txtMonthlyRent.Properties.Mask.EditMask = "c2"
        Me.txtMonthlyRent.Properties.Mask.UseMaskAsDisplayFormat = True
        Me.txtMonthlyRent.Properties.NullText = "0"
        Me.txtMonthlyRent.Size = New System.Drawing.Size(152, 20)
        Me.txtMonthlyRent.TabIndex = 6
        '
        'LabelControl17
        '
        Me.LabelControl17.Location = New System.Drawing.Point(269, 92)
        Me.LabelControl17.Name = "LabelControl17"
        Me.LabelControl17.Size = New System.Drawing.Size(64, 13)
        Me.LabelControl17.TabIndex = 37
        Me.LabelControl17.Text = "Monthly Rent"
        '
        'GroupControl2
        '
        Me.GroupControl2.Controls.Add(Me.txtYearlyAppreciation)
        Me.GroupControl2.Controls.Add(Me.LabelControl6)
        Me.GroupControl2.Controls.Add(Me.txtFMV)
        Me.GroupControl2.Controls.Add(Me.txtMonthlyRent)
        Me.GroupControl2.Controls.Add(Me.LabelControl1)
        Me.GroupControl2.Controls.Add(Me.LabelControl17)
        Me.GroupControl2.Controls.Add(Me.LabelControl2)
        Me.GroupControl2.Controls.Add(Me.txtPurchasePrice)
        Me.GroupControl2.Controls.Add(Me.txtYearlyRecur)
        Me.GroupControl2.Controls.Add(Me.txtInitialInvestment)
        Me.GroupControl2.Controls.Add(Me.txtAcquisitionExpense)
        Me.GroupControl2.Controls.Add(Me.LabelControl5)
        Me.GroupControl2.Controls.Add(Me.LabelControl7)
        Me.GroupControl2.Controls.Add(Me.LabelControl4)
        Me.GroupControl2.Controls.Add(Me.txtRepairs)
        Me.GroupControl2.Controls.Add(Me.LabelControl3)
        Me.GroupControl2.Location = New System.Drawing.Point(12, 12)
        Me.GroupControl2.Name = "GroupControl2"
        Me.GroupControl2.Size = New System.Drawing.Size(561, 157)
        Me.GroupControl2.TabIndex = 39
        Me.GroupControl2.Text = "Purchase"
        '
        'txtYearlyAppreciation
        '
        Me.txtYearlyAppreciation.Location = New System.Drawing.Point(404, 117)
        Me.txtYearlyAppreciation.Name = "txtYearlyAppreciation"
        Me.txtYearlyAppreciation.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.txtYearlyAppreciation.Properties.Mask.EditMask = "p"
        Me.txtYearlyAppreciation.Properties.Mask.UseMaskAsDisplayFormat = True
        Me.txtYearlyAppreciation.Properties.NullText = "0"
        Me.txtYearlyAppreciation.Size = New System.Drawing.Size(152, 20)
        Me.txtYearlyAppreciation.TabIndex = 7
        '
        'LabelControl6
        '
        Me.LabelControl6.Location = New System.Drawing.Point(269, 120)
        Me.LabelControl6.Name = "LabelControl6"
        Me.LabelControl6.Size = New System.Drawing.Size(93, 13)
        Me.LabelControl6.TabIndex = 39
        Me.LabelControl6.Text = "Yearly Appreciation"
        '
        'dlgAnalyzer
        '
        Me.ClientSize = New System.Drawing.Size(673, 321)
        Me.Controls.Add(Me.GroupControl2)
        Me.Controls.Add(Me.GroupControl1)
        Me.Controls.Add(Me.btnCancel)
        Me.Controls.Add(Me.btnOK)
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "dlgAnalyzer"
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Criteria"
        CType(Me.txtFMV.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtPurchasePrice.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtRepairs.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtYearlyRecur.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtAcquisitionExpense.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtInitialInvestment.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GroupControl1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupControl1.ResumeLayout(False)
        Me.GroupControl1.PerformLayout()
        CType(Me.txtYearThree.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtInterestThree.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtLoanThree.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtYearTwo.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtInterestTwo.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtLoanTwo.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtYearOne.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtInterestOne.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtLoanOne.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtMonthlyRent.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GroupControl2, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupControl2.ResumeLayout(False)
        Me.GroupControl2.PerformLayout()
        CType(Me.txtYearlyAppreciation.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents btnCancel As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents btnOK As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents LabelControl1 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents LabelControl2 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents LabelControl3 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents LabelControl4 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents LabelControl5 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents txtFMV As DevExpress.XtraEditors.CalcEdit
    Friend WithEvents txtPurchasePrice As DevExpress.XtraEditors.CalcEdit
    Friend WithEvents txtRepairs As DevExpress.XtraEditors.CalcEdit
    Friend WithEvents txtYearlyRecur As DevExpress.XtraEditors.CalcEdit
    Friend WithEvents txtAcquisitionExpense As DevExpress.XtraEditors.CalcEdit
    Friend WithEvents txtInitialInvestment As DevExpress.XtraEditors.CalcEdit
    Friend WithEvents LabelControl7 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents GroupControl1 As DevExpress.XtraEditors.GroupControl
    Friend WithEvents LabelControl14 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents txtYearThree As DevExpress.XtraEditors.TextEdit
    Friend WithEvents txtInterestThree As DevExpress.XtraEditors.TextEdit
    Friend WithEvents LabelControl15 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents txtLoanThree As DevExpress.XtraEditors.CalcEdit
    Friend WithEvents LabelControl16 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents LabelControl11 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents txtYearTwo As DevExpress.XtraEditors.TextEdit
    Friend WithEvents txtInterestTwo As DevExpress.XtraEditors.TextEdit
    Friend WithEvents LabelControl12 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents txtLoanTwo As DevExpress.XtraEditors.CalcEdit
    Friend WithEvents LabelControl13 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents LabelControl10 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents txtYearOne As DevExpress.XtraEditors.TextEdit
    Friend WithEvents txtInterestOne As DevExpress.XtraEditors.TextEdit
    Friend WithEvents LabelControl9 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents txtLoanOne As DevExpress.XtraEditors.CalcEdit
    Friend WithEvents LabelControl8 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents txtMonthlyRent As DevExpress.XtraEditors.CalcEdit
    Friend WithEvents LabelControl17 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents GroupControl2 As DevExpress.XtraEditors.GroupControl
    Friend WithEvents txtYearlyAppreciation As DevExpress.XtraEditors.CalcEdit
    Friend WithEvents LabelControl6 As DevExpress.XtraEditors.LabelControl
End Class
