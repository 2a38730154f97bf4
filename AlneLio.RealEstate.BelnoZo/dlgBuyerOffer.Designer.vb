<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class dlgBuyerOffer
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(dlgBuyerOffer))
        Me.GroupControl1 = New DevExpress.XtraEditors.GroupControl
        Me.txtOfferAmnt = New DevExpress.XtraEditors.TextEdit
        Me.Label12 = New System.Windows.Forms.Label
        Me.txtPaymentSchedule = New AlneLio.RealEstate.BelnoZo.uiPaymentScheduleDropDown
        Me.txtOfferType = New DevExpress.XtraEditors.ComboBoxEdit
        Me.Label6 = New System.Windows.Forms.Label
        Me.txtSubmitDate = New DevExpress.XtraEditors.DateEdit
        Me.Label1 = New System.Windows.Forms.Label
        Me.Label9 = New System.Windows.Forms.Label
        Me.Label8 = New System.Windows.Forms.Label
        Me.txtInterestRate = New DevExpress.XtraEditors.TextEdit
        Me.txtDownPayment = New DevExpress.XtraEditors.TextEdit
        Me.Label7 = New System.Windows.Forms.Label
        Me.txtCash = New DevExpress.XtraEditors.TextEdit
        Me.Label21 = New System.Windows.Forms.Label
        Me.txtMonthlyPayment = New DevExpress.XtraEditors.TextEdit
        Me.Label15 = New System.Windows.Forms.Label
        Me.txtFMV = New DevExpress.XtraEditors.ButtonEdit
        Me.Label20 = New System.Windows.Forms.Label
        Me.GroupControl2 = New DevExpress.XtraEditors.GroupControl
        Me.txtNotes = New DevExpress.XtraEditors.MemoEdit
        Me.GroupControl3 = New DevExpress.XtraEditors.GroupControl
        Me.txtCounterSchedule = New AlneLio.RealEstate.BelnoZo.uiPaymentScheduleDropDown
        Me.Label11 = New System.Windows.Forms.Label
        Me.Label3 = New System.Windows.Forms.Label
        Me.txtCounterInterest = New DevExpress.XtraEditors.TextEdit
        Me.txtCounterCash = New DevExpress.XtraEditors.TextEdit
        Me.Label5 = New System.Windows.Forms.Label
        Me.txtCounterPayment = New DevExpress.XtraEditors.TextEdit
        Me.Label10 = New System.Windows.Forms.Label
        Me.Label4 = New System.Windows.Forms.Label
        Me.txtCounterAmt = New DevExpress.XtraEditors.TextEdit
        Me.txtCounterDate = New DevExpress.XtraEditors.DateEdit
        Me.Label2 = New System.Windows.Forms.Label
        Me.btnCancel = New DevExpress.XtraEditors.SimpleButton
        Me.btnOK = New DevExpress.XtraEditors.SimpleButton
        Me.TextEdit1 = New DevExpress.XtraEditors.TextEdit
        Me.txtName = New System.Windows.Forms.Label
        CType(Me.GroupControl1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupControl1.SuspendLayout()
        CType(Me.txtOfferAmnt.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtOfferType.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtSubmitDate.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtInterestRate.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtDownPayment.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtCash.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtMonthlyPayment.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtFMV.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GroupControl2, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupControl2.SuspendLayout()
        CType(Me.txtNotes.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GroupControl3, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupControl3.SuspendLayout()
        CType(Me.txtCounterInterest.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtCounterCash.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtCounterPayment.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtCounterAmt.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtCounterDate.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TextEdit1.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'GroupControl1
        '
        Me.GroupControl1.Appearance.BackColor = System.Drawing.Color.Transparent
        Me.GroupControl1.Appearance.Options.UseBackColor = True
        Me.GroupControl1.Controls.Add(Me.txtOfferAmnt)
        Me.GroupControl1.Controls.Add(Me.Label12)
        Me.GroupControl1.Controls.Add(Me.txtPaymentSchedule)
        Me.GroupControl1.Controls.Add(Me.txtOfferType)
        Me.GroupControl1.Controls.Add(Me.Label6)
        Me.GroupControl1.Controls.Add(Me.txtSubmitDate)
        Me.GroupControl1.Controls.Add(Me.Label1)
        Me.GroupControl1.Controls.Add(Me.Label9)
        Me.GroupControl1.Controls.Add(Me.Label8)
        Me.GroupControl1.Controls.Add(Me.txtInterestRate)
        Me.GroupControl1.Controls.Add(Me.txtDownPayment)
        Me.GroupControl1.Controls.Add(Me.Label7)
        Me.GroupControl1.Controls.Add(Me.txtCash)
        Me.GroupControl1.Controls.Add(Me.Label21)
        Me.GroupControl1.Controls.Add(Me.txtMonthlyPayment)
        Me.GroupControl1.Controls.Add(Me.Label15)
        Me.GroupControl1.Controls.Add(Me.txtFMV)
        Me.GroupControl1.Controls.Add(Me.Label20)
        Me.GroupControl1.Location = New System.Drawing.Point(7, 51)
        Me.GroupControl1.Name = "GroupControl1"
        Me.GroupControl1.Size = New System.Drawing.Size(540, 177)
        Me.GroupControl1.TabIndex = 17
        Me.GroupControl1.Text = "Offer Details"
        '
        'txtOfferAmnt
        '
        Me.txtOfferAmnt.EditValue = ""
        Me.txtOfferAmnt.Location = New System.Drawing.Point(108, 93)
        Me.txtOfferAmnt.Name = "txtOfferAmnt"
        Me.txtOfferAmnt.Properties.Mask.EditMask = "c2"
        Me.txtOfferAmnt.Properties.Mask.MaskType = DevExpress.XtraEditors.Mask.MaskType.Numeric
        Me.txtOfferAmnt.Properties.Mask.UseMaskAsDisplayFormat = True
        Me.txtOfferAmnt.Properties.NullText = "0"
        Me.txtOfferAmnt.Size = New System.Drawing.Size(144, 20)
        Me.txtOfferAmnt.TabIndex = 2
        '
        'Label12
        '
        Me.Label12.AutoSize = True
        Me.Label12.BackColor = System.Drawing.Color.Transparent
        Me.Label12.Location = New System.Drawing.Point(3, 93)
        Me.Label12.Name = "Label12"
        Me.Label12.Size = New System.Drawing.Size(73, 13)
        Me.Label12.TabIndex = 129
        Me.Label12.Text = "Offer Amount"
        '
        'txtPaymentSchedule
        '
        Me.txtPaymentSchedule.Location = New System.Drawing.Point(368, 145)
        Me.txtPaymentSchedule.Name = "txtPaymentSchedule"
        Me.txtPaymentSchedule.PaymentType = ""
        Me.txtPaymentSchedule.Size = New System.Drawing.Size(167, 23)
        Me.txtPaymentSchedule.TabIndex = 8
        '
        'txtOfferType
        '
        Me.txtOfferType.Location = New System.Drawing.Point(108, 28)
        Me.txtOfferType.Name = "txtOfferType"
        Me.txtOfferType.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.txtOfferType.Properties.Items.AddRange(New Object() {"Cash", "Subject To", "Owner CarryBack", "Land Contract", "Contract for Deed", "Work for Equity", "Equity Sharing", "Lease Option"})
        Me.txtOfferType.Size = New System.Drawing.Size(144, 20)
        Me.txtOfferType.TabIndex = 0
        '
        'Label6
        '
        Me.Label6.AutoSize = True
        Me.Label6.Location = New System.Drawing.Point(4, 32)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(60, 13)
        Me.Label6.TabIndex = 127
        Me.Label6.Text = "Offer Type"
        '
        'txtSubmitDate
        '
        Me.txtSubmitDate.EditValue = Nothing
        Me.txtSubmitDate.Location = New System.Drawing.Point(368, 28)
        Me.txtSubmitDate.Name = "txtSubmitDate"
        Me.txtSubmitDate.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.txtSubmitDate.Size = New System.Drawing.Size(126, 20)
        Me.txtSubmitDate.TabIndex = 5
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Location = New System.Drawing.Point(259, 32)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(55, 13)
        Me.Label1.TabIndex = 126
        Me.Label1.Text = "Submitted"
        '
        'Label9
        '
        Me.Label9.AutoSize = True
        Me.Label9.Location = New System.Drawing.Point(259, 145)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(95, 13)
        Me.Label9.TabIndex = 124
        Me.Label9.Text = "Payment Schedule"
        '
        'Label8
        '
        Me.Label8.AutoSize = True
        Me.Label8.BackColor = System.Drawing.Color.Transparent
        Me.Label8.Location = New System.Drawing.Point(259, 119)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(72, 13)
        Me.Label8.TabIndex = 122
        Me.Label8.Text = "Interest Rate"
        '
        'txtInterestRate
        '
        Me.txtInterestRate.EditValue = ""
        Me.txtInterestRate.Location = New System.Drawing.Point(368, 119)
        Me.txtInterestRate.Name = "txtInterestRate"
        Me.txtInterestRate.Properties.Mask.EditMask = "p"
        Me.txtInterestRate.Properties.Mask.MaskType = DevExpress.XtraEditors.Mask.MaskType.Numeric
        Me.txtInterestRate.Properties.Mask.UseMaskAsDisplayFormat = True
        Me.txtInterestRate.Properties.NullText = "0"
        Me.txtInterestRate.Size = New System.Drawing.Size(120, 20)
        Me.txtInterestRate.TabIndex = 7
        '
        'txtDownPayment
        '
        Me.txtDownPayment.EditValue = ""
        Me.txtDownPayment.Location = New System.Drawing.Point(108, 66)
        Me.txtDownPayment.Name = "txtDownPayment"
        Me.txtDownPayment.Properties.Mask.EditMask = "c2"
        Me.txtDownPayment.Properties.Mask.MaskType = DevExpress.XtraEditors.Mask.MaskType.Numeric
        Me.txtDownPayment.Properties.Mask.UseMaskAsDisplayFormat = True
        Me.txtDownPayment.Properties.NullText = "0"
        Me.txtDownPayment.Size = New System.Drawing.Size(144, 20)
        Me.txtDownPayment.TabIndex = 1
        '
        'Label7
        '
        Me.Label7.AutoSize = True
        Me.Label7.BackColor = System.Drawing.Color.Transparent
        Me.Label7.Location = New System.Drawing.Point(3, 66)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(79, 13)
        Me.Label7.TabIndex = 120
        Me.Label7.Text = "Down Payment"
        '
        'txtCash
        '
        Me.txtCash.EditValue = ""
        Me.txtCash.Location = New System.Drawing.Point(108, 119)
        Me.txtCash.Name = "txtCash"
        Me.txtCash.Properties.Mask.EditMask = "c2"
        Me.txtCash.Properties.Mask.MaskType = DevExpress.XtraEditors.Mask.MaskType.Numeric
        Me.txtCash.Properties.Mask.UseMaskAsDisplayFormat = True
        Me.txtCash.Properties.NullText = "0"
        Me.txtCash.Size = New System.Drawing.Size(144, 20)
        Me.txtCash.TabIndex = 3
        '
        'Label21
        '
        Me.Label21.AutoSize = True
        Me.Label21.BackColor = System.Drawing.Color.Transparent
        Me.Label21.Location = New System.Drawing.Point(3, 119)
        Me.Label21.Name = "Label21"
        Me.Label21.Size = New System.Drawing.Size(31, 13)
        Me.Label21.TabIndex = 118
        Me.Label21.Text = "Cash"
        '
        'txtMonthlyPayment
        '
        Me.txtMonthlyPayment.EditValue = ""
        Me.txtMonthlyPayment.Location = New System.Drawing.Point(108, 145)
        Me.txtMonthlyPayment.Name = "txtMonthlyPayment"
        Me.txtMonthlyPayment.Properties.Mask.EditMask = "c2"
        Me.txtMonthlyPayment.Properties.Mask.MaskType = DevExpress.XtraEditors.Mask.MaskType.Numeric
        Me.txtMonthlyPayment.Properties.Mask.UseMaskAsDisplayFormat = True
        Me.txtMonthlyPayment.Properties.NullText = "0"
        Me.txtMonthlyPayment.Size = New System.Drawing.Size(144, 20)
        Me.txtMonthlyPayment.TabIndex = 4
        '
        'Label15
        '
        Me.Label15.AutoSize = True
        Me.Label15.BackColor = System.Drawing.Color.Transparent
        Me.Label15.Location = New System.Drawing.Point(3, 145)
        Me.Label15.Name = "Label15"
        Me.Label15.Size = New System.Drawing.Size(90, 13)
        Me.Label15.TabIndex = 115
        Me.Label15.Text = "Monthly Payment"
        '
        'txtFMV
        '
        Me.txtFMV.Location = New System.Drawing.Point(367, 90)
        Me.txtFMV.Name = "txtFMV"
        Me.txtFMV.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton()})
        Me.txtFMV.Properties.DisplayFormat.FormatString = "c2"
        Me.txtFMV.Properties.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.txtFMV.Properties.EditFormat.FormatString = "c2"
        Me.txtFMV.Properties.EditFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.txtFMV.Properties.Mask.EditMask = "c2"
        Me.txtFMV.Properties.Mask.MaskType = DevExpress.XtraEditors.Mask.MaskType.Numeric
        Me.txtFMV.Properties.Mask.UseMaskAsDisplayFormat = True
        Me.txtFMV.Properties.NullText = "0"
        Me.txtFMV.Size = New System.Drawing.Size(144, 20)
        Me.txtFMV.TabIndex = 6
        '
        'Label20
        '
        Me.Label20.AutoSize = True
        Me.Label20.BackColor = System.Drawing.Color.Transparent
        Me.Label20.Location = New System.Drawing.Point(260, 90)
        Me.Label20.Name = "Label20"
        Me.Label20.Size = New System.Drawing.Size(54, 13)
        Me.Label20.TabIndex = 113
        Me.Label20.Text = "FMV Used"
        '
        'GroupControl2
        '
        Me.GroupControl2.Appearance.BackColor = System.Drawing.Color.Transparent
        Me.GroupControl2.Appearance.Options.UseBackColor = True
        Me.GroupControl2.Controls.Add(Me.txtNotes)
        Me.GroupControl2.Location = New System.Drawing.Point(7, 234)
        Me.GroupControl2.Name = "GroupControl2"
        Me.GroupControl2.Size = New System.Drawing.Size(540, 143)
        Me.GroupControl2.TabIndex = 129
        Me.GroupControl2.Text = "Offer Description"
        '
        'txtNotes
        '
        Me.txtNotes.Location = New System.Drawing.Point(16, 32)
        Me.txtNotes.Name = "txtNotes"
        Me.txtNotes.Size = New System.Drawing.Size(519, 100)
        Me.txtNotes.TabIndex = 9
        '
        'GroupControl3
        '
        Me.GroupControl3.Appearance.BackColor = System.Drawing.Color.Transparent
        Me.GroupControl3.Appearance.Options.UseBackColor = True
        Me.GroupControl3.Controls.Add(Me.txtCounterSchedule)
        Me.GroupControl3.Controls.Add(Me.Label11)
        Me.GroupControl3.Controls.Add(Me.Label3)
        Me.GroupControl3.Controls.Add(Me.txtCounterInterest)
        Me.GroupControl3.Controls.Add(Me.txtCounterCash)
        Me.GroupControl3.Controls.Add(Me.Label5)
        Me.GroupControl3.Controls.Add(Me.txtCounterPayment)
        Me.GroupControl3.Controls.Add(Me.Label10)
        Me.GroupControl3.Controls.Add(Me.Label4)
        Me.GroupControl3.Controls.Add(Me.txtCounterAmt)
        Me.GroupControl3.Controls.Add(Me.txtCounterDate)
        Me.GroupControl3.Controls.Add(Me.Label2)
        Me.GroupControl3.Location = New System.Drawing.Point(7, 392)
        Me.GroupControl3.Name = "GroupControl3"
        Me.GroupControl3.Size = New System.Drawing.Size(540, 116)
        Me.GroupControl3.TabIndex = 130
        Me.GroupControl3.Text = "Counter Offer"
        '
        'txtCounterSchedule
        '
        Me.txtCounterSchedule.Location = New System.Drawing.Point(368, 83)
        Me.txtCounterSchedule.Name = "txtCounterSchedule"
        Me.txtCounterSchedule.PaymentType = ""
        Me.txtCounterSchedule.Size = New System.Drawing.Size(167, 23)
        Me.txtCounterSchedule.TabIndex = 15
        '
        'Label11
        '
        Me.Label11.AutoSize = True
        Me.Label11.Location = New System.Drawing.Point(259, 83)
        Me.Label11.Name = "Label11"
        Me.Label11.Size = New System.Drawing.Size(95, 13)
        Me.Label11.TabIndex = 130
        Me.Label11.Text = "Payment Schedule"
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.BackColor = System.Drawing.Color.Transparent
        Me.Label3.Location = New System.Drawing.Point(258, 57)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(72, 13)
        Me.Label3.TabIndex = 128
        Me.Label3.Text = "Interest Rate"
        '
        'txtCounterInterest
        '
        Me.txtCounterInterest.EditValue = ""
        Me.txtCounterInterest.Location = New System.Drawing.Point(367, 57)
        Me.txtCounterInterest.Name = "txtCounterInterest"
        Me.txtCounterInterest.Properties.Mask.EditMask = "p"
        Me.txtCounterInterest.Properties.Mask.MaskType = DevExpress.XtraEditors.Mask.MaskType.Numeric
        Me.txtCounterInterest.Properties.Mask.UseMaskAsDisplayFormat = True
        Me.txtCounterInterest.Properties.NullText = "0"
        Me.txtCounterInterest.Size = New System.Drawing.Size(120, 20)
        Me.txtCounterInterest.TabIndex = 14
        '
        'txtCounterCash
        '
        Me.txtCounterCash.EditValue = ""
        Me.txtCounterCash.Location = New System.Drawing.Point(108, 57)
        Me.txtCounterCash.Name = "txtCounterCash"
        Me.txtCounterCash.Properties.Mask.EditMask = "c2"
        Me.txtCounterCash.Properties.Mask.MaskType = DevExpress.XtraEditors.Mask.MaskType.Numeric
        Me.txtCounterCash.Properties.Mask.UseMaskAsDisplayFormat = True
        Me.txtCounterCash.Properties.NullText = "0"
        Me.txtCounterCash.Size = New System.Drawing.Size(144, 20)
        Me.txtCounterCash.TabIndex = 11
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.BackColor = System.Drawing.Color.Transparent
        Me.Label5.Location = New System.Drawing.Point(3, 57)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(31, 13)
        Me.Label5.TabIndex = 126
        Me.Label5.Text = "Cash"
        '
        'txtCounterPayment
        '
        Me.txtCounterPayment.EditValue = ""
        Me.txtCounterPayment.Location = New System.Drawing.Point(108, 83)
        Me.txtCounterPayment.Name = "txtCounterPayment"
        Me.txtCounterPayment.Properties.Mask.EditMask = "c2"
        Me.txtCounterPayment.Properties.Mask.MaskType = DevExpress.XtraEditors.Mask.MaskType.Numeric
        Me.txtCounterPayment.Properties.Mask.UseMaskAsDisplayFormat = True
        Me.txtCounterPayment.Properties.NullText = "0"
        Me.txtCounterPayment.Size = New System.Drawing.Size(144, 20)
        Me.txtCounterPayment.TabIndex = 12
        '
        'Label10
        '
        Me.Label10.AutoSize = True
        Me.Label10.BackColor = System.Drawing.Color.Transparent
        Me.Label10.Location = New System.Drawing.Point(3, 83)
        Me.Label10.Name = "Label10"
        Me.Label10.Size = New System.Drawing.Size(90, 13)
        Me.Label10.TabIndex = 123
        Me.Label10.Text = "Monthly Payment"
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.Location = New System.Drawing.Point(258, 31)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(75, 13)
        Me.Label4.TabIndex = 15
        Me.Label4.Text = "Counter Offer"
        '
        'txtCounterAmt
        '
        Me.txtCounterAmt.EditValue = ""
        Me.txtCounterAmt.Location = New System.Drawing.Point(368, 31)
        Me.txtCounterAmt.Name = "txtCounterAmt"
        Me.txtCounterAmt.Properties.Mask.EditMask = "c2"
        Me.txtCounterAmt.Properties.Mask.MaskType = DevExpress.XtraEditors.Mask.MaskType.Numeric
        Me.txtCounterAmt.Properties.Mask.UseMaskAsDisplayFormat = True
        Me.txtCounterAmt.Properties.NullText = "0"
        Me.txtCounterAmt.Size = New System.Drawing.Size(120, 20)
        Me.txtCounterAmt.TabIndex = 13
        '
        'txtCounterDate
        '
        Me.txtCounterDate.EditValue = Nothing
        Me.txtCounterDate.Location = New System.Drawing.Point(108, 31)
        Me.txtCounterDate.Name = "txtCounterDate"
        Me.txtCounterDate.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.txtCounterDate.Size = New System.Drawing.Size(115, 20)
        Me.txtCounterDate.TabIndex = 10
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Location = New System.Drawing.Point(3, 31)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(72, 13)
        Me.Label2.TabIndex = 14
        Me.Label2.Text = "Counter Date"
        '
        'btnCancel
        '
        Me.btnCancel.Location = New System.Drawing.Point(574, 82)
        Me.btnCancel.Name = "btnCancel"
        Me.btnCancel.Size = New System.Drawing.Size(75, 53)
        Me.btnCancel.TabIndex = 132
        Me.btnCancel.Text = "&Cancel"
        '
        'btnOK
        '
        Me.btnOK.Location = New System.Drawing.Point(574, 12)
        Me.btnOK.Name = "btnOK"
        Me.btnOK.Size = New System.Drawing.Size(75, 53)
        Me.btnOK.TabIndex = 16
        Me.btnOK.Text = "&Ok"
        '
        'TextEdit1
        '
        Me.TextEdit1.Location = New System.Drawing.Point(115, 20)
        Me.TextEdit1.Name = "TextEdit1"
        Me.TextEdit1.Size = New System.Drawing.Size(386, 20)
        Me.TextEdit1.TabIndex = 0
        '
        'txtName
        '
        Me.txtName.AutoSize = True
        Me.txtName.Location = New System.Drawing.Point(10, 20)
        Me.txtName.Name = "txtName"
        Me.txtName.Size = New System.Drawing.Size(65, 13)
        Me.txtName.TabIndex = 134
        Me.txtName.Text = "Buyer Name"
        '
        'dlgBuyerOffer
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(661, 521)
        Me.Controls.Add(Me.txtName)
        Me.Controls.Add(Me.TextEdit1)
        Me.Controls.Add(Me.btnCancel)
        Me.Controls.Add(Me.btnOK)
        Me.Controls.Add(Me.GroupControl3)
        Me.Controls.Add(Me.GroupControl2)
        Me.Controls.Add(Me.GroupControl1)
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "dlgBuyerOffer"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Offer"
        CType(Me.GroupControl1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupControl1.ResumeLayout(False)
        Me.GroupControl1.PerformLayout()
        CType(Me.txtOfferAmnt.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtOfferType.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtSubmitDate.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtInterestRate.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtDownPayment.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtCash.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtMonthlyPayment.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtFMV.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GroupControl2, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupControl2.ResumeLayout(False)
        CType(Me.txtNotes.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GroupControl3, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupControl3.ResumeLayout(False)
        Me.GroupControl3.PerformLayout()
        CType(Me.txtCounterInterest.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtCounterCash.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtCounterPayment.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtCounterAmt.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtCounterDate.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TextEdit1.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents GroupControl2 As DevExpress.XtraEditors.GroupControl
    Friend WithEvents txtNotes As DevExpress.XtraEditors.MemoEdit
    Friend WithEvents GroupControl1 As DevExpress.XtraEditors.GroupControl
    Friend WithEvents txtOfferType As DevExpress.XtraEditors.ComboBoxEdit
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents txtSubmitDate As DevExpress.XtraEditors.DateEdit
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents Label9 As System.Windows.Forms.Label
    Friend WithEvents Label8 As System.Windows.Forms.Label
    Friend WithEvents txtInterestRate As DevExpress.XtraEditors.TextEdit
    Friend WithEvents txtDownPayment As DevExpress.XtraEditors.TextEdit
    Friend WithEvents Label7 As System.Windows.Forms.Label
    Friend WithEvents txtCash As DevExpress.XtraEditors.TextEdit
    Friend WithEvents Label21 As System.Windows.Forms.Label
    Friend WithEvents txtMonthlyPayment As DevExpress.XtraEditors.TextEdit
    Friend WithEvents Label15 As System.Windows.Forms.Label
    Friend WithEvents txtFMV As DevExpress.XtraEditors.ButtonEdit
    Friend WithEvents Label20 As System.Windows.Forms.Label
    Friend WithEvents GroupControl3 As DevExpress.XtraEditors.GroupControl
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents txtCounterInterest As DevExpress.XtraEditors.TextEdit
    Friend WithEvents txtCounterCash As DevExpress.XtraEditors.TextEdit
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents txtCounterPayment As DevExpress.XtraEditors.TextEdit
    Friend WithEvents Label10 As System.Windows.Forms.Label
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents txtCounterAmt As DevExpress.XtraEditors.TextEdit
    Friend WithEvents txtCounterDate As DevExpress.XtraEditors.DateEdit
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents Label11 As System.Windows.Forms.Label
    Friend WithEvents btnCancel As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents btnOK As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents txtPaymentSchedule As AlneLio.RealEstate.BelnoZo.uiPaymentScheduleDropDown
    Friend WithEvents txtCounterSchedule As AlneLio.RealEstate.BelnoZo.uiPaymentScheduleDropDown
    Friend WithEvents txtOfferAmnt As DevExpress.XtraEditors.TextEdit
    Friend WithEvents Label12 As System.Windows.Forms.Label
    Friend WithEvents TextEdit1 As DevExpress.XtraEditors.TextEdit
    Friend WithEvents txtName As System.Windows.Forms.Label
End Class
