<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class dlgResidence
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
        Me.btnOK = New DevExpress.XtraEditors.SimpleButton
        Me.btnCancel = New DevExpress.XtraEditors.SimpleButton
        Me.LabelControl1 = New DevExpress.XtraEditors.LabelControl
        Me.txtAddress = New DevExpress.XtraEditors.TextEdit
        Me.LabelControl2 = New DevExpress.XtraEditors.LabelControl
        Me.txtCity = New AlneLio.RealEstate.BelnoZo.uiCityTextButton
        Me.LabelControl3 = New DevExpress.XtraEditors.LabelControl
        Me.txtState = New DevExpress.XtraEditors.TextEdit
        Me.LabelControl4 = New DevExpress.XtraEditors.LabelControl
        Me.txtZip = New DevExpress.XtraEditors.TextEdit
        Me.LabelControl5 = New DevExpress.XtraEditors.LabelControl
        Me.txtCounty = New DevExpress.XtraEditors.TextEdit
        Me.LabelControl6 = New DevExpress.XtraEditors.LabelControl
        Me.txtBeginningDate = New DevExpress.XtraEditors.DateEdit
        Me.LabelControl7 = New DevExpress.XtraEditors.LabelControl
        Me.txtEndingDate = New DevExpress.XtraEditors.DateEdit
        Me.LabelControl8 = New DevExpress.XtraEditors.LabelControl
        Me.txtYearsLived = New DevExpress.XtraEditors.TextEdit
        Me.LabelControl9 = New DevExpress.XtraEditors.LabelControl
        Me.txtMonthlyPayment = New DevExpress.XtraEditors.TextEdit
        Me.chkRental = New DevExpress.XtraEditors.CheckEdit
        Me.LabelControl10 = New DevExpress.XtraEditors.LabelControl
        Me.txtLandlordName = New DevExpress.XtraEditors.TextEdit
        Me.LabelControl11 = New DevExpress.XtraEditors.LabelControl
        Me.txtLandlordContact = New DevExpress.XtraEditors.TextEdit
        Me.LabelControl12 = New DevExpress.XtraEditors.LabelControl
        Me.txtLandlordPhone = New DevExpress.XtraEditors.TextEdit
        Me.LabelControl13 = New DevExpress.XtraEditors.LabelControl
        Me.txtLandlordFax = New DevExpress.XtraEditors.TextEdit
        CType(Me.txtAddress.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtState.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtZip.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtCounty.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtBeginningDate.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtEndingDate.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtYearsLived.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtMonthlyPayment.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.chkRental.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtLandlordName.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtLandlordContact.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtLandlordPhone.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtLandlordFax.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'btnOK
        '
        Me.btnOK.Location = New System.Drawing.Point(390, 20)
        Me.btnOK.Name = "btnOK"
        Me.btnOK.Size = New System.Drawing.Size(75, 53)
        Me.btnOK.TabIndex = 14
        Me.btnOK.Text = "&Ok"
        '
        'btnCancel
        '
        Me.btnCancel.Location = New System.Drawing.Point(390, 90)
        Me.btnCancel.Name = "btnCancel"
        Me.btnCancel.Size = New System.Drawing.Size(75, 53)
        Me.btnCancel.TabIndex = 15
        Me.btnCancel.Text = "&Cancel"
        '
        'LabelControl1
        '
        Me.LabelControl1.Location = New System.Drawing.Point(22, 23)
        Me.LabelControl1.Name = "LabelControl1"
        Me.LabelControl1.Text = "Address"
        '
        'txtAddress
        '
        Me.txtAddress.Location = New System.Drawing.Point(130, 20)
        Me.txtAddress.Name = "txtAddress"
        Me.txtAddress.Size = New System.Drawing.Size(240, 20)
        Me.txtAddress.TabIndex = 0
        '
        'LabelControl2
        '
        Me.LabelControl2.Location = New System.Drawing.Point(22, 53)
        Me.LabelControl2.Name = "LabelControl2"
        Me.LabelControl2.Text = "City"
        '
        'txtCity
        '
        Me.txtCity.Location = New System.Drawing.Point(130, 50)
        Me.txtCity.Name = "txtCity"
        Me.txtCity.SelectedText = ""
        Me.txtCity.Size = New System.Drawing.Size(240, 20)
        Me.txtCity.TabIndex = 1
        '
        'LabelControl3
        '
        Me.LabelControl3.Location = New System.Drawing.Point(22, 83)
        Me.LabelControl3.Name = "LabelControl3"
        Me.LabelControl3.Text = "State"
        '
        'txtState
        '
        Me.txtState.Location = New System.Drawing.Point(130, 80)
        Me.txtState.Name = "txtState"
        Me.txtState.Size = New System.Drawing.Size(240, 20)
        Me.txtState.TabIndex = 2
        '
        'LabelControl4
        '
        Me.LabelControl4.Location = New System.Drawing.Point(22, 113)
        Me.LabelControl4.Name = "LabelControl4"
        Me.LabelControl4.Text = "Zip"
        '
        'txtZip
        '
        Me.txtZip.Location = New System.Drawing.Point(130, 110)
        Me.txtZip.Name = "txtZip"
        Me.txtZip.Size = New System.Drawing.Size(240, 20)
        Me.txtZip.TabIndex = 3
        '
        'LabelControl5
        '
        Me.LabelControl5.Location = New System.Drawing.Point(22, 143)
        Me.LabelControl5.Name = "LabelControl5"
        Me.LabelControl5.Text = "County"
        '
        'txtCounty
        '
        Me.txtCounty.Location = New System.Drawing.Point(130, 140)
        Me.txtCounty.Name = "txtCounty"
        Me.txtCounty.Size = New System.Drawing.Size(240, 20)
        Me.txtCounty.TabIndex = 4
        '
        'LabelControl6
        '
        Me.LabelControl6.Location = New System.Drawing.Point(22, 173)
        Me.LabelControl6.Name = "LabelControl6"
        Me.LabelControl6.Text = "Beginning Date"
        '
        'txtBeginningDate
        '
        Me.txtBeginningDate.EditValue = Nothing
        Me.txtBeginningDate.Location = New System.Drawing.Point(130, 170)
        Me.txtBeginningDate.Name = "txtBeginningDate"
        Me.txtBeginningDate.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.txtBeginningDate.Size = New System.Drawing.Size(240, 20)
        Me.txtBeginningDate.TabIndex = 5
        '
        'LabelControl7
        '
        Me.LabelControl7.Location = New System.Drawing.Point(22, 203)
        Me.LabelControl7.Name = "LabelControl7"
        Me.LabelControl7.Text = "Ending Date"
        '
        'txtEndingDate
        '
        Me.txtEndingDate.EditValue = Nothing
        Me.txtEndingDate.Location = New System.Drawing.Point(130, 200)
        Me.txtEndingDate.Name = "txtEndingDate"
        Me.txtEndingDate.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.txtEndingDate.Size = New System.Drawing.Size(240, 20)
        Me.txtEndingDate.TabIndex = 6
        '
        'LabelControl8
        '
        Me.LabelControl8.Location = New System.Drawing.Point(22, 233)
        Me.LabelControl8.Name = "LabelControl8"
        Me.LabelControl8.Text = "Years Lived"
        '
        'txtYearsLived
        '
        Me.txtYearsLived.Location = New System.Drawing.Point(130, 230)
        Me.txtYearsLived.Name = "txtYearsLived"
        Me.txtYearsLived.Properties.Mask.EditMask = "n2"
        Me.txtYearsLived.Properties.Mask.MaskType = DevExpress.XtraEditors.Mask.MaskType.Numeric
        Me.txtYearsLived.Properties.Mask.UseMaskAsDisplayFormat = True
        Me.txtYearsLived.Properties.NullText = "0"
        Me.txtYearsLived.Size = New System.Drawing.Size(240, 20)
        Me.txtYearsLived.TabIndex = 7
        '
        'LabelControl9
        '
        Me.LabelControl9.Location = New System.Drawing.Point(22, 263)
        Me.LabelControl9.Name = "LabelControl9"
        Me.LabelControl9.Text = "Monthly Payment"
        '
        'txtMonthlyPayment
        '
        Me.txtMonthlyPayment.Location = New System.Drawing.Point(130, 260)
        Me.txtMonthlyPayment.Name = "txtMonthlyPayment"
        Me.txtMonthlyPayment.Properties.Mask.EditMask = "c2"
        Me.txtMonthlyPayment.Properties.Mask.MaskType = DevExpress.XtraEditors.Mask.MaskType.Numeric
        Me.txtMonthlyPayment.Properties.Mask.UseMaskAsDisplayFormat = True
        Me.txtMonthlyPayment.Properties.NullText = "0"
        Me.txtMonthlyPayment.Size = New System.Drawing.Size(240, 20)
        Me.txtMonthlyPayment.TabIndex = 8
        '
        'chkRental
        '
        Me.chkRental.Location = New System.Drawing.Point(130, 290)
        Me.chkRental.Name = "chkRental"
        Me.chkRental.Properties.Caption = "Rental"
        Me.chkRental.Size = New System.Drawing.Size(240, 20)
        Me.chkRental.TabIndex = 9
        '
        'LabelControl10
        '
        Me.LabelControl10.Location = New System.Drawing.Point(22, 323)
        Me.LabelControl10.Name = "LabelControl10"
        Me.LabelControl10.Text = "Landlord Name"
        '
        'txtLandlordName
        '
        Me.txtLandlordName.Location = New System.Drawing.Point(130, 320)
        Me.txtLandlordName.Name = "txtLandlordName"
        Me.txtLandlordName.Size = New System.Drawing.Size(240, 20)
        Me.txtLandlordName.TabIndex = 10
        '
        'LabelControl11
        '
        Me.LabelControl11.Location = New System.Drawing.Point(22, 353)
        Me.LabelControl11.Name = "LabelControl11"
        Me.LabelControl11.Text = "Landlord Contact"
        '
        'txtLandlordContact
        '
        Me.txtLandlordContact.Location = New System.Drawing.Point(130, 350)
        Me.txtLandlordContact.Name = "txtLandlordContact"
        Me.txtLandlordContact.Size = New System.Drawing.Size(240, 20)
        Me.txtLandlordContact.TabIndex = 11
        '
        'LabelControl12
        '
        Me.LabelControl12.Location = New System.Drawing.Point(22, 383)
        Me.LabelControl12.Name = "LabelControl12"
        Me.LabelControl12.Text = "Landlord Phone"
        '
        'txtLandlordPhone
        '
        Me.txtLandlordPhone.Location = New System.Drawing.Point(130, 380)
        Me.txtLandlordPhone.Name = "txtLandlordPhone"
        Me.txtLandlordPhone.Size = New System.Drawing.Size(240, 20)
        Me.txtLandlordPhone.TabIndex = 12
        '
        'LabelControl13
        '
        Me.LabelControl13.Location = New System.Drawing.Point(22, 413)
        Me.LabelControl13.Name = "LabelControl13"
        Me.LabelControl13.Text = "Landlord Fax"
        '
        'txtLandlordFax
        '
        Me.txtLandlordFax.Location = New System.Drawing.Point(130, 410)
        Me.txtLandlordFax.Name = "txtLandlordFax"
        Me.txtLandlordFax.Size = New System.Drawing.Size(240, 20)
        Me.txtLandlordFax.TabIndex = 13
        '
        'dlgResidence
        '
        Me.ClientSize = New System.Drawing.Size(485, 450)
        Me.Controls.Add(Me.LabelControl1)
        Me.Controls.Add(Me.txtAddress)
        Me.Controls.Add(Me.LabelControl2)
        Me.Controls.Add(Me.txtCity)
        Me.Controls.Add(Me.LabelControl3)
        Me.Controls.Add(Me.txtState)
        Me.Controls.Add(Me.LabelControl4)
        Me.Controls.Add(Me.txtZip)
        Me.Controls.Add(Me.LabelControl5)
        Me.Controls.Add(Me.txtCounty)
        Me.Controls.Add(Me.LabelControl6)
        Me.Controls.Add(Me.txtBeginningDate)
        Me.Controls.Add(Me.LabelControl7)
        Me.Controls.Add(Me.txtEndingDate)
        Me.Controls.Add(Me.LabelControl8)
        Me.Controls.Add(Me.txtYearsLived)
        Me.Controls.Add(Me.LabelControl9)
        Me.Controls.Add(Me.txtMonthlyPayment)
        Me.Controls.Add(Me.chkRental)
        Me.Controls.Add(Me.LabelControl10)
        Me.Controls.Add(Me.txtLandlordName)
        Me.Controls.Add(Me.LabelControl11)
        Me.Controls.Add(Me.txtLandlordContact)
        Me.Controls.Add(Me.LabelControl12)
        Me.Controls.Add(Me.txtLandlordPhone)
        Me.Controls.Add(Me.LabelControl13)
        Me.Controls.Add(Me.txtLandlordFax)
        Me.Controls.Add(Me.btnCancel)
        Me.Controls.Add(Me.btnOK)
        Me.Name = "dlgResidence"
        Me.Text = "Residence"
        CType(Me.txtAddress.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtState.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtZip.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtCounty.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtBeginningDate.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtEndingDate.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtYearsLived.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtMonthlyPayment.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.chkRental.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtLandlordName.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtLandlordContact.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtLandlordPhone.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtLandlordFax.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents btnOK As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents btnCancel As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents LabelControl1 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents txtAddress As DevExpress.XtraEditors.TextEdit
    Friend WithEvents LabelControl2 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents txtCity As AlneLio.RealEstate.BelnoZo.uiCityTextButton
    Friend WithEvents LabelControl3 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents txtState As DevExpress.XtraEditors.TextEdit
    Friend WithEvents LabelControl4 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents txtZip As DevExpress.XtraEditors.TextEdit
    Friend WithEvents LabelControl5 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents txtCounty As DevExpress.XtraEditors.TextEdit
    Friend WithEvents LabelControl6 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents txtBeginningDate As DevExpress.XtraEditors.DateEdit
    Friend WithEvents LabelControl7 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents txtEndingDate As DevExpress.XtraEditors.DateEdit
    Friend WithEvents LabelControl8 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents txtYearsLived As DevExpress.XtraEditors.TextEdit
    Friend WithEvents LabelControl9 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents txtMonthlyPayment As DevExpress.XtraEditors.TextEdit
    Friend WithEvents chkRental As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents LabelControl10 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents txtLandlordName As DevExpress.XtraEditors.TextEdit
    Friend WithEvents LabelControl11 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents txtLandlordContact As DevExpress.XtraEditors.TextEdit
    Friend WithEvents LabelControl12 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents txtLandlordPhone As DevExpress.XtraEditors.TextEdit
    Friend WithEvents LabelControl13 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents txtLandlordFax As DevExpress.XtraEditors.TextEdit
End Class
