<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class dlgWorkEquityBuyerSearch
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
        Me.btnCancel = New DevExpress.XtraEditors.SimpleButton
        Me.btnOK = New DevExpress.XtraEditors.SimpleButton
        Me.LabelControl9 = New DevExpress.XtraEditors.LabelControl
        Me.txtFICO = New DevExpress.XtraEditors.TextEdit
        Me.LabelControl5 = New DevExpress.XtraEditors.LabelControl
        Me.LabelControl1 = New DevExpress.XtraEditors.LabelControl
        Me.txtFundingTime = New DevExpress.XtraEditors.TextEdit
        Me.LabelControl2 = New DevExpress.XtraEditors.LabelControl
        Me.txtMonthlyPayment = New DevExpress.XtraEditors.TextEdit
        Me.LabelControl3 = New DevExpress.XtraEditors.LabelControl
        Me.txtMonthlyIncome = New DevExpress.XtraEditors.TextEdit
        Me.LabelControl4 = New DevExpress.XtraEditors.LabelControl
        Me.txtSalesPrice = New DevExpress.XtraEditors.TextEdit
        Me.LabelControl6 = New DevExpress.XtraEditors.LabelControl
        Me.txtDownPayment = New DevExpress.XtraEditors.TextEdit
        Me.txtMoveInDate = New DevExpress.XtraEditors.DateEdit
        Me.LabelControl7 = New DevExpress.XtraEditors.LabelControl
        Me.txtWorkType = New DevExpress.XtraEditors.TextEdit
        CType(Me.txtFICO.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtFundingTime.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtMonthlyPayment.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtMonthlyIncome.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtSalesPrice.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtDownPayment.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtMoveInDate.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtWorkType.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'btnCancel
        '
        Me.btnCancel.Location = New System.Drawing.Point(306, 94)
        Me.btnCancel.Name = "btnCancel"
        Me.btnCancel.Size = New System.Drawing.Size(75, 53)
        Me.btnCancel.TabIndex = 15
        Me.btnCancel.Text = "&Cancel"
        '
        'btnOK
        '
        Me.btnOK.Location = New System.Drawing.Point(306, 24)
        Me.btnOK.Name = "btnOK"
        Me.btnOK.Size = New System.Drawing.Size(75, 53)
        Me.btnOK.TabIndex = 14
        Me.btnOK.Text = "&Ok"
        '
        'LabelControl9
        '
        Me.LabelControl9.Location = New System.Drawing.Point(27, 210)
        Me.LabelControl9.Name = "LabelControl9"
        Me.LabelControl9.Size = New System.Drawing.Size(25, 13)
        Me.LabelControl9.TabIndex = 42
        Me.LabelControl9.Text = "FICO"
        '
        'txtFICO
        '
        Me.txtFICO.Location = New System.Drawing.Point(127, 210)
        Me.txtFICO.Name = "txtFICO"
        Me.txtFICO.Properties.Mask.MaskType = DevExpress.XtraEditors.Mask.MaskType.Numeric
        Me.txtFICO.Properties.Mask.UseMaskAsDisplayFormat = True
        Me.txtFICO.Properties.NullText = "0"
        Me.txtFICO.Size = New System.Drawing.Size(106, 20)
        Me.txtFICO.TabIndex = 6
        '
        'LabelControl5
        '
        Me.LabelControl5.Location = New System.Drawing.Point(27, 24)
        Me.LabelControl5.Name = "LabelControl5"
        Me.LabelControl5.Size = New System.Drawing.Size(39, 13)
        Me.LabelControl5.TabIndex = 41
        Me.LabelControl5.Text = "Move In"
        '
        'LabelControl1
        '
        Me.LabelControl1.Location = New System.Drawing.Point(27, 184)
        Me.LabelControl1.Name = "LabelControl1"
        Me.LabelControl1.Size = New System.Drawing.Size(65, 13)
        Me.LabelControl1.TabIndex = 44
        Me.LabelControl1.Text = "Funding Type"
        '
        'txtFundingTime
        '
        Me.txtFundingTime.Location = New System.Drawing.Point(127, 184)
        Me.txtFundingTime.Name = "txtFundingTime"
        Me.txtFundingTime.Size = New System.Drawing.Size(152, 20)
        Me.txtFundingTime.TabIndex = 5
        '
        'LabelControl2
        '
        Me.LabelControl2.Location = New System.Drawing.Point(27, 85)
        Me.LabelControl2.Name = "LabelControl2"
        Me.LabelControl2.Size = New System.Drawing.Size(83, 13)
        Me.LabelControl2.TabIndex = 46
        Me.LabelControl2.Text = "Monthly Payment"
        '
        'txtMonthlyPayment
        '
        Me.txtMonthlyPayment.EditValue = ""
        Me.txtMonthlyPayment.Location = New System.Drawing.Point(127, 85)
        Me.txtMonthlyPayment.Name = "txtMonthlyPayment"
        Me.txtMonthlyPayment.Properties.Mask.EditMask = "c2"
        Me.txtMonthlyPayment.Properties.Mask.MaskType = DevExpress.XtraEditors.Mask.MaskType.Numeric
        Me.txtMonthlyPayment.Properties.Mask.UseMaskAsDisplayFormat = True
        Me.txtMonthlyPayment.Properties.NullText = "0"
        Me.txtMonthlyPayment.Size = New System.Drawing.Size(152, 20)
        Me.txtMonthlyPayment.TabIndex = 2
        '
        'LabelControl3
        '
        Me.LabelControl3.Location = New System.Drawing.Point(27, 59)
        Me.LabelControl3.Name = "LabelControl3"
        Me.LabelControl3.Size = New System.Drawing.Size(76, 13)
        Me.LabelControl3.TabIndex = 48
        Me.LabelControl3.Text = "Monthly Income"
        '
        'txtMonthlyIncome
        '
        Me.txtMonthlyIncome.EditValue = ""
        Me.txtMonthlyIncome.Location = New System.Drawing.Point(127, 59)
        Me.txtMonthlyIncome.Name = "txtMonthlyIncome"
        Me.txtMonthlyIncome.Properties.Mask.EditMask = "c2"
        Me.txtMonthlyIncome.Properties.Mask.MaskType = DevExpress.XtraEditors.Mask.MaskType.Numeric
        Me.txtMonthlyIncome.Properties.Mask.UseMaskAsDisplayFormat = True
        Me.txtMonthlyIncome.Properties.NullText = "0"
        Me.txtMonthlyIncome.Size = New System.Drawing.Size(152, 20)
        Me.txtMonthlyIncome.TabIndex = 1
        '
        'LabelControl4
        '
        Me.LabelControl4.Location = New System.Drawing.Point(27, 120)
        Me.LabelControl4.Name = "LabelControl4"
        Me.LabelControl4.Size = New System.Drawing.Size(51, 13)
        Me.LabelControl4.TabIndex = 50
        Me.LabelControl4.Text = "Sales Price"
        '
        'txtSalesPrice
        '
        Me.txtSalesPrice.EditValue = ""
        Me.txtSalesPrice.Location = New System.Drawing.Point(127, 120)
        Me.txtSalesPrice.Name = "txtSalesPrice"
        Me.txtSalesPrice.Properties.Mask.EditMask = "c2"
        Me.txtSalesPrice.Properties.Mask.MaskType = DevExpress.XtraEditors.Mask.MaskType.Numeric
        Me.txtSalesPrice.Properties.Mask.UseMaskAsDisplayFormat = True
        Me.txtSalesPrice.Properties.NullText = "0"
        Me.txtSalesPrice.Size = New System.Drawing.Size(152, 20)
        Me.txtSalesPrice.TabIndex = 3
        '
        'LabelControl6
        '
        Me.LabelControl6.Location = New System.Drawing.Point(27, 146)
        Me.LabelControl6.Name = "LabelControl6"
        Me.LabelControl6.Size = New System.Drawing.Size(72, 13)
        Me.LabelControl6.TabIndex = 52
        Me.LabelControl6.Text = "Down Payment"
        '
        'txtDownPayment
        '
        Me.txtDownPayment.EditValue = ""
        Me.txtDownPayment.Location = New System.Drawing.Point(127, 146)
        Me.txtDownPayment.Name = "txtDownPayment"
        Me.txtDownPayment.Properties.Mask.EditMask = "c2"
        Me.txtDownPayment.Properties.Mask.MaskType = DevExpress.XtraEditors.Mask.MaskType.Numeric
        Me.txtDownPayment.Properties.Mask.UseMaskAsDisplayFormat = True
        Me.txtDownPayment.Properties.NullText = "0"
        Me.txtDownPayment.Size = New System.Drawing.Size(152, 20)
        Me.txtDownPayment.TabIndex = 4
        '
        'txtMoveInDate
        '
        Me.txtMoveInDate.EditValue = Nothing
        Me.txtMoveInDate.Location = New System.Drawing.Point(127, 24)
        Me.txtMoveInDate.Name = "txtMoveInDate"
        Me.txtMoveInDate.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.txtMoveInDate.Size = New System.Drawing.Size(100, 20)
        Me.txtMoveInDate.TabIndex = 0
        '
        'LabelControl7
        '
        Me.LabelControl7.Location = New System.Drawing.Point(27, 239)
        Me.LabelControl7.Name = "LabelControl7"
        Me.LabelControl7.Size = New System.Drawing.Size(52, 13)
        Me.LabelControl7.TabIndex = 54
        Me.LabelControl7.Text = "Work Type"
        '
        'txtWorkType
        '
        Me.txtWorkType.Location = New System.Drawing.Point(127, 239)
        Me.txtWorkType.Name = "txtWorkType"
        Me.txtWorkType.Size = New System.Drawing.Size(152, 20)
        Me.txtWorkType.TabIndex = 7
        '
        'dlgWorkEquityBuyerSearch
        '
        Me.ClientSize = New System.Drawing.Size(404, 284)
        Me.Controls.Add(Me.LabelControl7)
        Me.Controls.Add(Me.txtWorkType)
        Me.Controls.Add(Me.txtMoveInDate)
        Me.Controls.Add(Me.LabelControl6)
        Me.Controls.Add(Me.txtDownPayment)
        Me.Controls.Add(Me.LabelControl4)
        Me.Controls.Add(Me.txtSalesPrice)
        Me.Controls.Add(Me.LabelControl3)
        Me.Controls.Add(Me.txtMonthlyIncome)
        Me.Controls.Add(Me.LabelControl2)
        Me.Controls.Add(Me.txtMonthlyPayment)
        Me.Controls.Add(Me.LabelControl1)
        Me.Controls.Add(Me.txtFundingTime)
        Me.Controls.Add(Me.LabelControl9)
        Me.Controls.Add(Me.txtFICO)
        Me.Controls.Add(Me.LabelControl5)
        Me.Controls.Add(Me.btnCancel)
        Me.Controls.Add(Me.btnOK)
        Me.Name = "dlgWorkEquityBuyerSearch"
        Me.Text = "Work for Equity Search"
        CType(Me.txtFICO.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtFundingTime.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtMonthlyPayment.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtMonthlyIncome.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtSalesPrice.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtDownPayment.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtMoveInDate.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtWorkType.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents btnCancel As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents btnOK As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents LabelControl9 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents txtFICO As DevExpress.XtraEditors.TextEdit
    Friend WithEvents LabelControl5 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents LabelControl1 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents txtFundingTime As DevExpress.XtraEditors.TextEdit
    Friend WithEvents LabelControl2 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents txtMonthlyPayment As DevExpress.XtraEditors.TextEdit
    Friend WithEvents LabelControl3 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents txtMonthlyIncome As DevExpress.XtraEditors.TextEdit
    Friend WithEvents LabelControl4 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents txtSalesPrice As DevExpress.XtraEditors.TextEdit
    Friend WithEvents LabelControl6 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents txtDownPayment As DevExpress.XtraEditors.TextEdit
    Friend WithEvents txtMoveInDate As DevExpress.XtraEditors.DateEdit
    Friend WithEvents LabelControl7 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents txtWorkType As DevExpress.XtraEditors.TextEdit
End Class
