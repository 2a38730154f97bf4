<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class dlgBuyerSearch
    Inherits dlgBase

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        MyBase.Dispose(disposing)
    End Sub

    'needed by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.btnCancel = New DevExpress.XtraEditors.SimpleButton
        Me.btnOK = New DevExpress.XtraEditors.SimpleButton
        Me.LabelControl9 = New DevExpress.XtraEditors.LabelControl
        Me.txtFICO = New DevExpress.XtraEditors.TextEdit
        Me.LabelControl3 = New DevExpress.XtraEditors.LabelControl
        Me.txtMonthlyIncome = New DevExpress.XtraEditors.TextEdit
        Me.UiPropertyTypeTextButton1 = New AlneLio.RealEstate.BelnoZo.uiPropertyTypeTextButton
        Me.LabelControl7 = New DevExpress.XtraEditors.LabelControl
        Me.UiAreaTextButton1 = New AlneLio.RealEstate.BelnoZo.uiAreaTextButton
        Me.LabelControl8 = New DevExpress.XtraEditors.LabelControl
        Me.LabelControl10 = New DevExpress.XtraEditors.LabelControl
        Me.UiPropertyStyleTextButton1 = New AlneLio.RealEstate.BelnoZo.uiPropertyStyleTextButton
        Me.GroupControl1 = New DevExpress.XtraEditors.GroupControl
        Me.Label2 = New System.Windows.Forms.Label
        Me.Label1 = New System.Windows.Forms.Label
        Me.txtToSqFeet = New DevExpress.XtraEditors.TextEdit
        Me.txtFromSqFeet = New DevExpress.XtraEditors.TextEdit
        Me.GroupControl2 = New DevExpress.XtraEditors.GroupControl
        Me.GroupControl3 = New DevExpress.XtraEditors.GroupControl
        Me.GroupControl4 = New DevExpress.XtraEditors.GroupControl
        Me.Label3 = New System.Windows.Forms.Label
        Me.Label4 = New System.Windows.Forms.Label
        Me.txtToDownPaymt = New DevExpress.XtraEditors.TextEdit
        Me.txtFromDownPymt = New DevExpress.XtraEditors.TextEdit
        Me.GroupControl6 = New DevExpress.XtraEditors.GroupControl
        Me.Label5 = New System.Windows.Forms.Label
        Me.Label6 = New System.Windows.Forms.Label
        Me.txtToPriceRange = New DevExpress.XtraEditors.TextEdit
        Me.txtFromPriceRange = New DevExpress.XtraEditors.TextEdit
        Me.txtFundingType = New DevExpress.XtraEditors.TextEdit
        Me.LabelControl1 = New DevExpress.XtraEditors.LabelControl
        Me.GroupControl5 = New DevExpress.XtraEditors.GroupControl
        Me.Label7 = New System.Windows.Forms.Label
        Me.Label8 = New System.Windows.Forms.Label
        Me.txtToMonthlyPayment = New DevExpress.XtraEditors.TextEdit
        Me.txtFromMonthlyPayment = New DevExpress.XtraEditors.TextEdit
        CType(Me.txtFICO.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtMonthlyIncome.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GroupControl1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupControl1.SuspendLayout()
        CType(Me.txtToSqFeet.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtFromSqFeet.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GroupControl2, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupControl2.SuspendLayout()
        CType(Me.GroupControl3, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupControl3.SuspendLayout()
        CType(Me.GroupControl4, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupControl4.SuspendLayout()
        CType(Me.txtToDownPaymt.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtFromDownPymt.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GroupControl6, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupControl6.SuspendLayout()
        CType(Me.txtToPriceRange.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtFromPriceRange.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtFundingType.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GroupControl5, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupControl5.SuspendLayout()
        CType(Me.txtToMonthlyPayment.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtFromMonthlyPayment.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'btnCancel
        '
        Me.btnCancel.Location = New System.Drawing.Point(623, 82)
        Me.btnCancel.Name = "btnCancel"
        Me.btnCancel.Size = New System.Drawing.Size(75, 53)
        Me.btnCancel.TabIndex = 17
        Me.btnCancel.Text = "&Cancel"
        '
        'btnOK
        '
        Me.btnOK.Location = New System.Drawing.Point(623, 12)
        Me.btnOK.Name = "btnOK"
        Me.btnOK.Size = New System.Drawing.Size(75, 53)
        Me.btnOK.TabIndex = 16
        Me.btnOK.Text = "&Ok"
        '
        'LabelControl9
        '
        Me.LabelControl9.Location = New System.Drawing.Point(8, 59)
        Me.LabelControl9.Name = "LabelControl9"
        Me.LabelControl9.Size = New System.Drawing.Size(25, 13)
        Me.LabelControl9.TabIndex = 42
        Me.LabelControl9.Text = "FICO"
        '
        'txtFICO
        '
        Me.txtFICO.Location = New System.Drawing.Point(90, 59)
        Me.txtFICO.Name = "txtFICO"
        Me.txtFICO.Properties.Mask.MaskType = DevExpress.XtraEditors.Mask.MaskType.Numeric
        Me.txtFICO.Properties.Mask.UseMaskAsDisplayFormat = True
        Me.txtFICO.Properties.NullText = "0"
        Me.txtFICO.Size = New System.Drawing.Size(106, 20)
        Me.txtFICO.TabIndex = 1
        '
        'LabelControl3
        '
        Me.LabelControl3.Location = New System.Drawing.Point(8, 33)
        Me.LabelControl3.Name = "LabelControl3"
        Me.LabelControl3.Size = New System.Drawing.Size(76, 13)
        Me.LabelControl3.TabIndex = 48
        Me.LabelControl3.Text = "Monthly Income"
        '
        'txtMonthlyIncome
        '
        Me.txtMonthlyIncome.EditValue = ""
        Me.txtMonthlyIncome.Location = New System.Drawing.Point(90, 33)
        Me.txtMonthlyIncome.Name = "txtMonthlyIncome"
        Me.txtMonthlyIncome.Properties.Mask.EditMask = "c2"
        Me.txtMonthlyIncome.Properties.Mask.MaskType = DevExpress.XtraEditors.Mask.MaskType.Numeric
        Me.txtMonthlyIncome.Properties.Mask.UseMaskAsDisplayFormat = True
        Me.txtMonthlyIncome.Properties.NullText = "0"
        Me.txtMonthlyIncome.Size = New System.Drawing.Size(152, 20)
        Me.txtMonthlyIncome.TabIndex = 0
        '
        'UiPropertyTypeTextButton1
        '
        Me.UiPropertyTypeTextButton1.Location = New System.Drawing.Point(83, 37)
        Me.UiPropertyTypeTextButton1.Name = "UiPropertyTypeTextButton1"
        Me.UiPropertyTypeTextButton1.SelectedText = ""
        Me.UiPropertyTypeTextButton1.Size = New System.Drawing.Size(197, 22)
        Me.UiPropertyTypeTextButton1.TabIndex = 8
        '
        'LabelControl7
        '
        Me.LabelControl7.Location = New System.Drawing.Point(8, 37)
        Me.LabelControl7.Name = "LabelControl7"
        Me.LabelControl7.Size = New System.Drawing.Size(69, 13)
        Me.LabelControl7.TabIndex = 54
        Me.LabelControl7.Text = "Property Type"
        '
        'UiAreaTextButton1
        '
        Me.UiAreaTextButton1.Area = ""
        Me.UiAreaTextButton1.Location = New System.Drawing.Point(83, 93)
        Me.UiAreaTextButton1.Name = "UiAreaTextButton1"
        Me.UiAreaTextButton1.Size = New System.Drawing.Size(197, 23)
        Me.UiAreaTextButton1.TabIndex = 10
        '
        'LabelControl8
        '
        Me.LabelControl8.Location = New System.Drawing.Point(8, 90)
        Me.LabelControl8.Name = "LabelControl8"
        Me.LabelControl8.Size = New System.Drawing.Size(68, 13)
        Me.LabelControl8.TabIndex = 56
        Me.LabelControl8.Text = "Property Area"
        '
        'LabelControl10
        '
        Me.LabelControl10.Location = New System.Drawing.Point(8, 65)
        Me.LabelControl10.Name = "LabelControl10"
        Me.LabelControl10.Size = New System.Drawing.Size(69, 13)
        Me.LabelControl10.TabIndex = 58
        Me.LabelControl10.Text = "Property Style"
        '
        'UiPropertyStyleTextButton1
        '
        Me.UiPropertyStyleTextButton1.Location = New System.Drawing.Point(83, 65)
        Me.UiPropertyStyleTextButton1.Name = "UiPropertyStyleTextButton1"
        Me.UiPropertyStyleTextButton1.SelectedText = ""
        Me.UiPropertyStyleTextButton1.Size = New System.Drawing.Size(197, 22)
        Me.UiPropertyStyleTextButton1.TabIndex = 9
        '
        'GroupControl1
        '
        Me.GroupControl1.Controls.Add(Me.Label2)
        Me.GroupControl1.Controls.Add(Me.Label1)
        Me.GroupControl1.Controls.Add(Me.txtToSqFeet)
        Me.GroupControl1.Controls.Add(Me.txtFromSqFeet)
        Me.GroupControl1.Location = New System.Drawing.Point(83, 122)
        Me.GroupControl1.Name = "GroupControl1"
        Me.GroupControl1.Size = New System.Drawing.Size(197, 85)
        Me.GroupControl1.TabIndex = 60
        Me.GroupControl1.Text = "Square Feet"
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Location = New System.Drawing.Point(5, 54)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(19, 13)
        Me.Label2.TabIndex = 5
        Me.Label2.Text = "To"
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Location = New System.Drawing.Point(5, 28)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(31, 13)
        Me.Label1.TabIndex = 4
        Me.Label1.Text = "From"
        '
        'txtToSqFeet
        '
        Me.txtToSqFeet.EditValue = "0"
        Me.txtToSqFeet.Location = New System.Drawing.Point(62, 54)
        Me.txtToSqFeet.Name = "txtToSqFeet"
        Me.txtToSqFeet.Properties.Mask.MaskType = DevExpress.XtraEditors.Mask.MaskType.Numeric
        Me.txtToSqFeet.Properties.NullText = "0"
        Me.txtToSqFeet.Size = New System.Drawing.Size(120, 20)
        Me.txtToSqFeet.TabIndex = 13
        '
        'txtFromSqFeet
        '
        Me.txtFromSqFeet.Location = New System.Drawing.Point(62, 28)
        Me.txtFromSqFeet.Name = "txtFromSqFeet"
        Me.txtFromSqFeet.Properties.Mask.MaskType = DevExpress.XtraEditors.Mask.MaskType.Numeric
        Me.txtFromSqFeet.Properties.NullText = "0"
        Me.txtFromSqFeet.Size = New System.Drawing.Size(120, 20)
        Me.txtFromSqFeet.TabIndex = 12
        '
        'GroupControl2
        '
        Me.GroupControl2.Controls.Add(Me.GroupControl6)
        Me.GroupControl2.Controls.Add(Me.UiPropertyTypeTextButton1)
        Me.GroupControl2.Controls.Add(Me.GroupControl1)
        Me.GroupControl2.Controls.Add(Me.LabelControl7)
        Me.GroupControl2.Controls.Add(Me.UiPropertyStyleTextButton1)
        Me.GroupControl2.Controls.Add(Me.UiAreaTextButton1)
        Me.GroupControl2.Controls.Add(Me.LabelControl10)
        Me.GroupControl2.Controls.Add(Me.LabelControl8)
        Me.GroupControl2.Location = New System.Drawing.Point(319, 12)
        Me.GroupControl2.Name = "GroupControl2"
        Me.GroupControl2.Size = New System.Drawing.Size(298, 305)
        Me.GroupControl2.TabIndex = 61
        Me.GroupControl2.Text = "Property Type"
        '
        'GroupControl3
        '
        Me.GroupControl3.Controls.Add(Me.GroupControl5)
        Me.GroupControl3.Controls.Add(Me.LabelControl1)
        Me.GroupControl3.Controls.Add(Me.txtFundingType)
        Me.GroupControl3.Controls.Add(Me.GroupControl4)
        Me.GroupControl3.Controls.Add(Me.txtFICO)
        Me.GroupControl3.Controls.Add(Me.LabelControl9)
        Me.GroupControl3.Controls.Add(Me.txtMonthlyIncome)
        Me.GroupControl3.Controls.Add(Me.LabelControl3)
        Me.GroupControl3.Location = New System.Drawing.Point(12, 12)
        Me.GroupControl3.Name = "GroupControl3"
        Me.GroupControl3.Size = New System.Drawing.Size(301, 305)
        Me.GroupControl3.TabIndex = 62
        Me.GroupControl3.Text = "Buyer Details"
        '
        'GroupControl4
        '
        Me.GroupControl4.Controls.Add(Me.Label3)
        Me.GroupControl4.Controls.Add(Me.Label4)
        Me.GroupControl4.Controls.Add(Me.txtToDownPaymt)
        Me.GroupControl4.Controls.Add(Me.txtFromDownPymt)
        Me.GroupControl4.Location = New System.Drawing.Point(90, 122)
        Me.GroupControl4.Name = "GroupControl4"
        Me.GroupControl4.Size = New System.Drawing.Size(195, 85)
        Me.GroupControl4.TabIndex = 61
        Me.GroupControl4.Text = "Down Payment"
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Location = New System.Drawing.Point(4, 54)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(19, 13)
        Me.Label3.TabIndex = 5
        Me.Label3.Text = "To"
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.Location = New System.Drawing.Point(5, 28)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(31, 13)
        Me.Label4.TabIndex = 4
        Me.Label4.Text = "From"
        '
        'txtToDownPaymt
        '
        Me.txtToDownPaymt.Location = New System.Drawing.Point(59, 54)
        Me.txtToDownPaymt.Name = "txtToDownPaymt"
        Me.txtToDownPaymt.Properties.Mask.EditMask = "c2"
        Me.txtToDownPaymt.Properties.Mask.MaskType = DevExpress.XtraEditors.Mask.MaskType.Numeric
        Me.txtToDownPaymt.Properties.Mask.UseMaskAsDisplayFormat = True
        Me.txtToDownPaymt.Properties.NullText = "0"
        Me.txtToDownPaymt.Size = New System.Drawing.Size(119, 20)
        Me.txtToDownPaymt.TabIndex = 5
        '
        'txtFromDownPymt
        '
        Me.txtFromDownPymt.Location = New System.Drawing.Point(59, 28)
        Me.txtFromDownPymt.Name = "txtFromDownPymt"
        Me.txtFromDownPymt.Properties.Mask.EditMask = "c2"
        Me.txtFromDownPymt.Properties.Mask.MaskType = DevExpress.XtraEditors.Mask.MaskType.Numeric
        Me.txtFromDownPymt.Properties.Mask.UseMaskAsDisplayFormat = True
        Me.txtFromDownPymt.Properties.NullText = "0"
        Me.txtFromDownPymt.Size = New System.Drawing.Size(119, 20)
        Me.txtFromDownPymt.TabIndex = 4
        '
        'GroupControl6
        '
        Me.GroupControl6.Controls.Add(Me.Label5)
        Me.GroupControl6.Controls.Add(Me.Label6)
        Me.GroupControl6.Controls.Add(Me.txtToPriceRange)
        Me.GroupControl6.Controls.Add(Me.txtFromPriceRange)
        Me.GroupControl6.Location = New System.Drawing.Point(83, 213)
        Me.GroupControl6.Name = "GroupControl6"
        Me.GroupControl6.Size = New System.Drawing.Size(197, 80)
        Me.GroupControl6.TabIndex = 62
        Me.GroupControl6.Text = "Price Range"
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.Location = New System.Drawing.Point(5, 52)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(19, 13)
        Me.Label5.TabIndex = 5
        Me.Label5.Text = "To"
        '
        'Label6
        '
        Me.Label6.AutoSize = True
        Me.Label6.Location = New System.Drawing.Point(5, 26)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(31, 13)
        Me.Label6.TabIndex = 4
        Me.Label6.Text = "From"
        '
        'txtToPriceRange
        '
        Me.txtToPriceRange.Location = New System.Drawing.Point(59, 52)
        Me.txtToPriceRange.Name = "txtToPriceRange"
        Me.txtToPriceRange.Properties.Mask.EditMask = "c2"
        Me.txtToPriceRange.Properties.Mask.MaskType = DevExpress.XtraEditors.Mask.MaskType.Numeric
        Me.txtToPriceRange.Properties.Mask.UseMaskAsDisplayFormat = True
        Me.txtToPriceRange.Properties.NullText = "0"
        Me.txtToPriceRange.Size = New System.Drawing.Size(123, 20)
        Me.txtToPriceRange.TabIndex = 15
        '
        'txtFromPriceRange
        '
        Me.txtFromPriceRange.Location = New System.Drawing.Point(59, 26)
        Me.txtFromPriceRange.Name = "txtFromPriceRange"
        Me.txtFromPriceRange.Properties.Mask.EditMask = "c2"
        Me.txtFromPriceRange.Properties.Mask.MaskType = DevExpress.XtraEditors.Mask.MaskType.Numeric
        Me.txtFromPriceRange.Properties.Mask.UseMaskAsDisplayFormat = True
        Me.txtFromPriceRange.Properties.NullText = "0"
        Me.txtFromPriceRange.Size = New System.Drawing.Size(123, 20)
        Me.txtFromPriceRange.TabIndex = 14
        '
        'txtFundingType
        '
        Me.txtFundingType.Location = New System.Drawing.Point(90, 87)
        Me.txtFundingType.Name = "txtFundingType"
        Me.txtFundingType.Size = New System.Drawing.Size(195, 20)
        Me.txtFundingType.TabIndex = 3
        '
        'LabelControl1
        '
        Me.LabelControl1.Location = New System.Drawing.Point(8, 87)
        Me.LabelControl1.Name = "LabelControl1"
        Me.LabelControl1.Size = New System.Drawing.Size(65, 13)
        Me.LabelControl1.TabIndex = 63
        Me.LabelControl1.Text = "Funding Type"
        '
        'GroupControl5
        '
        Me.GroupControl5.Controls.Add(Me.Label7)
        Me.GroupControl5.Controls.Add(Me.Label8)
        Me.GroupControl5.Controls.Add(Me.txtToMonthlyPayment)
        Me.GroupControl5.Controls.Add(Me.txtFromMonthlyPayment)
        Me.GroupControl5.Location = New System.Drawing.Point(90, 213)
        Me.GroupControl5.Name = "GroupControl5"
        Me.GroupControl5.Size = New System.Drawing.Size(195, 85)
        Me.GroupControl5.TabIndex = 64
        Me.GroupControl5.Text = "Monthly Payment"
        '
        'Label7
        '
        Me.Label7.AutoSize = True
        Me.Label7.Location = New System.Drawing.Point(5, 52)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(19, 13)
        Me.Label7.TabIndex = 5
        Me.Label7.Text = "To"
        '
        'Label8
        '
        Me.Label8.AutoSize = True
        Me.Label8.Location = New System.Drawing.Point(4, 28)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(31, 13)
        Me.Label8.TabIndex = 4
        Me.Label8.Text = "From"
        '
        'txtToMonthlyPayment
        '
        Me.txtToMonthlyPayment.Location = New System.Drawing.Point(59, 54)
        Me.txtToMonthlyPayment.Name = "txtToMonthlyPayment"
        Me.txtToMonthlyPayment.Properties.Mask.EditMask = "c2"
        Me.txtToMonthlyPayment.Properties.Mask.MaskType = DevExpress.XtraEditors.Mask.MaskType.Numeric
        Me.txtToMonthlyPayment.Properties.Mask.UseMaskAsDisplayFormat = True
        Me.txtToMonthlyPayment.Properties.NullText = "0"
        Me.txtToMonthlyPayment.Size = New System.Drawing.Size(119, 20)
        Me.txtToMonthlyPayment.TabIndex = 7
        '
        'txtFromMonthlyPayment
        '
        Me.txtFromMonthlyPayment.Location = New System.Drawing.Point(59, 28)
        Me.txtFromMonthlyPayment.Name = "txtFromMonthlyPayment"
        Me.txtFromMonthlyPayment.Properties.Mask.EditMask = "c2"
        Me.txtFromMonthlyPayment.Properties.Mask.MaskType = DevExpress.XtraEditors.Mask.MaskType.Numeric
        Me.txtFromMonthlyPayment.Properties.Mask.UseMaskAsDisplayFormat = True
        Me.txtFromMonthlyPayment.Properties.NullText = "0"
        Me.txtFromMonthlyPayment.Size = New System.Drawing.Size(119, 20)
        Me.txtFromMonthlyPayment.TabIndex = 6
        '
        'dlgBuyerSearch
        '
        Me.ClientSize = New System.Drawing.Size(706, 349)
        Me.Controls.Add(Me.GroupControl3)
        Me.Controls.Add(Me.GroupControl2)
        Me.Controls.Add(Me.btnCancel)
        Me.Controls.Add(Me.btnOK)
        Me.Name = "dlgBuyerSearch"
        Me.Text = "Buyer Search"
        CType(Me.txtFICO.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtMonthlyIncome.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GroupControl1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupControl1.ResumeLayout(False)
        Me.GroupControl1.PerformLayout()
        CType(Me.txtToSqFeet.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtFromSqFeet.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GroupControl2, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupControl2.ResumeLayout(False)
        Me.GroupControl2.PerformLayout()
        CType(Me.GroupControl3, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupControl3.ResumeLayout(False)
        Me.GroupControl3.PerformLayout()
        CType(Me.GroupControl4, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupControl4.ResumeLayout(False)
        Me.GroupControl4.PerformLayout()
        CType(Me.txtToDownPaymt.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtFromDownPymt.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GroupControl6, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupControl6.ResumeLayout(False)
        Me.GroupControl6.PerformLayout()
        CType(Me.txtToPriceRange.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtFromPriceRange.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtFundingType.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GroupControl5, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupControl5.ResumeLayout(False)
        Me.GroupControl5.PerformLayout()
        CType(Me.txtToMonthlyPayment.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtFromMonthlyPayment.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents btnCancel As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents btnOK As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents LabelControl9 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents txtFICO As DevExpress.XtraEditors.TextEdit
    Friend WithEvents LabelControl3 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents txtMonthlyIncome As DevExpress.XtraEditors.TextEdit
    Friend WithEvents UiPropertyTypeTextButton1 As AlneLio.RealEstate.BelnoZo.uiPropertyTypeTextButton
    Friend WithEvents LabelControl7 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents UiAreaTextButton1 As AlneLio.RealEstate.BelnoZo.uiAreaTextButton
    Friend WithEvents LabelControl8 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents LabelControl10 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents UiPropertyStyleTextButton1 As AlneLio.RealEstate.BelnoZo.uiPropertyStyleTextButton
    Friend WithEvents GroupControl1 As DevExpress.XtraEditors.GroupControl
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents txtToSqFeet As DevExpress.XtraEditors.TextEdit
    Friend WithEvents txtFromSqFeet As DevExpress.XtraEditors.TextEdit
    Friend WithEvents GroupControl2 As DevExpress.XtraEditors.GroupControl
    Friend WithEvents GroupControl3 As DevExpress.XtraEditors.GroupControl
    Friend WithEvents GroupControl6 As DevExpress.XtraEditors.GroupControl
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents txtToPriceRange As DevExpress.XtraEditors.TextEdit
    Friend WithEvents txtFromPriceRange As DevExpress.XtraEditors.TextEdit
    Friend WithEvents GroupControl4 As DevExpress.XtraEditors.GroupControl
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents txtToDownPaymt As DevExpress.XtraEditors.TextEdit
    Friend WithEvents txtFromDownPymt As DevExpress.XtraEditors.TextEdit
    Friend WithEvents LabelControl1 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents txtFundingType As DevExpress.XtraEditors.TextEdit
    Friend WithEvents GroupControl5 As DevExpress.XtraEditors.GroupControl
    Friend WithEvents Label7 As System.Windows.Forms.Label
    Friend WithEvents Label8 As System.Windows.Forms.Label
    Friend WithEvents txtToMonthlyPayment As DevExpress.XtraEditors.TextEdit
    Friend WithEvents txtFromMonthlyPayment As DevExpress.XtraEditors.TextEdit
End Class
