<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class dlgSellerPropertySearch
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
        Me.components = New System.ComponentModel.Container
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(dlgSellerPropertySearch))
        Me.EmptySpaceItem5 = New DevExpress.XtraLayout.EmptySpaceItem
        Me.txtPropertyType = New uiPropertyTypeTextButton
        Me.txtArea = New uiAreaTextButton
        Me.txtCity = New uiCityTextButton
        Me.btnOK = New DevExpress.XtraEditors.SimpleButton
        Me.btnCancel = New DevExpress.XtraEditors.SimpleButton
        Me.LabelControl1 = New DevExpress.XtraEditors.LabelControl
        Me.LabelControl2 = New DevExpress.XtraEditors.LabelControl
        Me.LabelControl3 = New DevExpress.XtraEditors.LabelControl
        Me.Label15 = New System.Windows.Forms.Label
        Me.txtBeds = New DevExpress.XtraEditors.TextEdit
        Me.txtZipCode = New DevExpress.XtraEditors.TextEdit
        Me.Label14 = New System.Windows.Forms.Label
        Me.Label10 = New System.Windows.Forms.Label
        Me.GroupControl6 = New DevExpress.XtraEditors.GroupControl
        Me.txtToFMV = New DevExpress.XtraEditors.CalcEdit
        Me.txtFromFMV = New DevExpress.XtraEditors.CalcEdit
        Me.Label11 = New System.Windows.Forms.Label
        Me.Label18 = New System.Windows.Forms.Label
        Me.GroupControl5 = New DevExpress.XtraEditors.GroupControl
        Me.txtToSqFt = New DevExpress.XtraEditors.TextEdit
        Me.Label12 = New System.Windows.Forms.Label
        Me.txtFromSqFt = New DevExpress.XtraEditors.TextEdit
        Me.Label13 = New System.Windows.Forms.Label
        Me.GroupControl1 = New DevExpress.XtraEditors.GroupControl
        Me.LabelControl5 = New DevExpress.XtraEditors.LabelControl
        Me.txtCounty = New DevExpress.XtraEditors.TextEdit
        Me.LabelControl4 = New DevExpress.XtraEditors.LabelControl
        Me.UiStatusTextButton1 = New uiPropertyStatusTextButton
        Me.txtBath = New DevExpress.XtraEditors.CalcEdit
        Me.ErrorProvider = New DevExpress.XtraEditors.DXErrorProvider.DXErrorProvider(Me.components)
        Me.GroupControl2 = New DevExpress.XtraEditors.GroupControl
        Me.LabelControl6 = New DevExpress.XtraEditors.LabelControl
        Me.UiLeadTypeTextButton1 = New uiLeadTypeTextButton
        Me.UiSellerStatusTextButton1 = New uiSellerStatusTextButton
        Me.LabelControl7 = New DevExpress.XtraEditors.LabelControl
        Me.txtLastName = New DevExpress.XtraEditors.TextEdit
        Me.txtFirstName = New DevExpress.XtraEditors.TextEdit
        Me.LabelControl8 = New DevExpress.XtraEditors.LabelControl
        Me.LabelControl9 = New DevExpress.XtraEditors.LabelControl
        CType(Me.EmptySpaceItem5, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtBeds.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtZipCode.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GroupControl6, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupControl6.SuspendLayout()
        CType(Me.txtToFMV.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtFromFMV.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GroupControl5, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupControl5.SuspendLayout()
        CType(Me.txtToSqFt.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtFromSqFt.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GroupControl1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupControl1.SuspendLayout()
        CType(Me.txtCounty.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtBath.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ErrorProvider, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GroupControl2, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupControl2.SuspendLayout()
        CType(Me.txtLastName.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtFirstName.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'EmptySpaceItem5
        '
        Me.EmptySpaceItem5.Location = New System.Drawing.Point(437, 0)
        Me.EmptySpaceItem5.Name = "EmptySpaceItem5"
        Me.EmptySpaceItem5.Padding = New DevExpress.XtraLayout.Utils.Padding(5, 5, 5, 5)
        Me.EmptySpaceItem5.Size = New System.Drawing.Size(1, 232)
        Me.EmptySpaceItem5.Spacing = New DevExpress.XtraLayout.Utils.Padding(0, 0, 0, 0)
        Me.EmptySpaceItem5.Text = "EmptySpaceItem5"
        Me.EmptySpaceItem5.TextSize = New System.Drawing.Size(0, 0)
        '
        'txtPropertyType
        '
        Me.txtPropertyType.Location = New System.Drawing.Point(112, 41)
        Me.txtPropertyType.Name = "txtPropertyType"
        Me.txtPropertyType.SelectedText = ""
        Me.txtPropertyType.Size = New System.Drawing.Size(205, 22)
        Me.txtPropertyType.TabIndex = 0
        '
        'txtArea
        '
        Me.txtArea.Area = ""
        Me.txtArea.Location = New System.Drawing.Point(112, 69)
        Me.txtArea.Name = "txtArea"
        Me.txtArea.Size = New System.Drawing.Size(205, 23)
        Me.txtArea.TabIndex = 1
        '
        'txtCity
        '
        Me.txtCity.Location = New System.Drawing.Point(112, 130)
        Me.txtCity.Name = "txtCity"
        Me.txtCity.SelectedText = ""
        Me.txtCity.Size = New System.Drawing.Size(205, 24)
        Me.txtCity.TabIndex = 3
        '
        'btnOK
        '
        Me.btnOK.Location = New System.Drawing.Point(704, 10)
        Me.btnOK.Name = "btnOK"
        Me.btnOK.Size = New System.Drawing.Size(75, 52)
        Me.btnOK.TabIndex = 30
        Me.btnOK.Text = "&Ok"
        '
        'btnCancel
        '
        Me.btnCancel.Location = New System.Drawing.Point(704, 80)
        Me.btnCancel.Name = "btnCancel"
        Me.btnCancel.Size = New System.Drawing.Size(75, 52)
        Me.btnCancel.TabIndex = 31
        Me.btnCancel.Text = "&Cancel"
        '
        'LabelControl1
        '
        Me.LabelControl1.Location = New System.Drawing.Point(14, 41)
        Me.LabelControl1.Name = "LabelControl1"
        Me.LabelControl1.Size = New System.Drawing.Size(69, 13)
        Me.LabelControl1.TabIndex = 5
        Me.LabelControl1.Text = "Property Type"
        '
        'LabelControl2
        '
        Me.LabelControl2.Location = New System.Drawing.Point(14, 69)
        Me.LabelControl2.Name = "LabelControl2"
        Me.LabelControl2.Size = New System.Drawing.Size(23, 13)
        Me.LabelControl2.TabIndex = 6
        Me.LabelControl2.Text = "Area"
        '
        'LabelControl3
        '
        Me.LabelControl3.Location = New System.Drawing.Point(14, 130)
        Me.LabelControl3.Name = "LabelControl3"
        Me.LabelControl3.Size = New System.Drawing.Size(19, 13)
        Me.LabelControl3.TabIndex = 7
        Me.LabelControl3.Text = "City"
        '
        'Label15
        '
        Me.Label15.AutoSize = True
        Me.Label15.BackColor = System.Drawing.Color.Transparent
        Me.Label15.Location = New System.Drawing.Point(10, 214)
        Me.Label15.Name = "Label15"
        Me.Label15.Size = New System.Drawing.Size(30, 13)
        Me.Label15.TabIndex = 134
        Me.Label15.Text = "Beds"
        '
        'txtBeds
        '
        Me.txtBeds.Location = New System.Drawing.Point(111, 214)
        Me.txtBeds.Name = "txtBeds"
        Me.txtBeds.Properties.EditFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.txtBeds.Properties.Mask.EditMask = "d"
        Me.txtBeds.Properties.Mask.MaskType = DevExpress.XtraEditors.Mask.MaskType.Numeric
        Me.txtBeds.Properties.Mask.SaveLiteral = False
        Me.txtBeds.Properties.Mask.UseMaskAsDisplayFormat = True
        Me.txtBeds.Properties.NullText = "0"
        Me.txtBeds.Size = New System.Drawing.Size(81, 20)
        Me.txtBeds.TabIndex = 6
        '
        'txtZipCode
        '
        Me.txtZipCode.Location = New System.Drawing.Point(111, 188)
        Me.txtZipCode.Name = "txtZipCode"
        Me.txtZipCode.Size = New System.Drawing.Size(118, 20)
        Me.txtZipCode.TabIndex = 5
        '
        'Label14
        '
        Me.Label14.AutoSize = True
        Me.Label14.BackColor = System.Drawing.Color.Transparent
        Me.Label14.Location = New System.Drawing.Point(10, 243)
        Me.Label14.Name = "Label14"
        Me.Label14.Size = New System.Drawing.Size(34, 13)
        Me.Label14.TabIndex = 135
        Me.Label14.Text = "Baths"
        '
        'Label10
        '
        Me.Label10.AutoSize = True
        Me.Label10.BackColor = System.Drawing.Color.Transparent
        Me.Label10.Location = New System.Drawing.Point(11, 188)
        Me.Label10.Name = "Label10"
        Me.Label10.Size = New System.Drawing.Size(49, 13)
        Me.Label10.TabIndex = 136
        Me.Label10.Text = "Zip Code"
        '
        'GroupControl6
        '
        Me.GroupControl6.Controls.Add(Me.txtToFMV)
        Me.GroupControl6.Controls.Add(Me.txtFromFMV)
        Me.GroupControl6.Controls.Add(Me.Label11)
        Me.GroupControl6.Controls.Add(Me.Label18)
        Me.GroupControl6.Location = New System.Drawing.Point(351, 198)
        Me.GroupControl6.Name = "GroupControl6"
        Me.GroupControl6.Size = New System.Drawing.Size(178, 92)
        Me.GroupControl6.TabIndex = 138
        Me.GroupControl6.Text = "FMV"
        '
        'txtToFMV
        '
        Me.txtToFMV.Location = New System.Drawing.Point(60, 57)
        Me.txtToFMV.Name = "txtToFMV"
        Me.txtToFMV.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo, "", -1, True, False, False, DevExpress.Utils.HorzAlignment.Center, Nothing)})
        Me.txtToFMV.Properties.NullText = "0"
        Me.txtToFMV.Properties.Precision = 2
        Me.txtToFMV.Size = New System.Drawing.Size(102, 20)
        Me.txtToFMV.TabIndex = 15
        '
        'txtFromFMV
        '
        Me.txtFromFMV.Location = New System.Drawing.Point(60, 31)
        Me.txtFromFMV.Name = "txtFromFMV"
        Me.txtFromFMV.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo, "", -1, True, False, False, DevExpress.Utils.HorzAlignment.Center, Nothing)})
        Me.txtFromFMV.Properties.NullText = "0"
        Me.txtFromFMV.Properties.Precision = 2
        Me.txtFromFMV.Size = New System.Drawing.Size(102, 20)
        Me.txtFromFMV.TabIndex = 14
        '
        'Label11
        '
        Me.Label11.AutoSize = True
        Me.Label11.BackColor = System.Drawing.Color.Transparent
        Me.Label11.Location = New System.Drawing.Point(13, 57)
        Me.Label11.Name = "Label11"
        Me.Label11.Size = New System.Drawing.Size(19, 13)
        Me.Label11.TabIndex = 71
        Me.Label11.Text = "To"
        '
        'Label18
        '
        Me.Label18.AutoSize = True
        Me.Label18.BackColor = System.Drawing.Color.Transparent
        Me.Label18.Location = New System.Drawing.Point(14, 30)
        Me.Label18.Name = "Label18"
        Me.Label18.Size = New System.Drawing.Size(31, 13)
        Me.Label18.TabIndex = 69
        Me.Label18.Text = "From"
        '
        'GroupControl5
        '
        Me.GroupControl5.Controls.Add(Me.txtToSqFt)
        Me.GroupControl5.Controls.Add(Me.Label12)
        Me.GroupControl5.Controls.Add(Me.txtFromSqFt)
        Me.GroupControl5.Controls.Add(Me.Label13)
        Me.GroupControl5.Location = New System.Drawing.Point(535, 196)
        Me.GroupControl5.Name = "GroupControl5"
        Me.GroupControl5.Size = New System.Drawing.Size(166, 92)
        Me.GroupControl5.TabIndex = 137
        Me.GroupControl5.Text = "Square Feet"
        '
        'txtToSqFt
        '
        Me.txtToSqFt.Location = New System.Drawing.Point(71, 60)
        Me.txtToSqFt.Name = "txtToSqFt"
        Me.txtToSqFt.Properties.Mask.MaskType = DevExpress.XtraEditors.Mask.MaskType.Numeric
        Me.txtToSqFt.Properties.Mask.UseMaskAsDisplayFormat = True
        Me.txtToSqFt.Properties.NullText = "0"
        Me.txtToSqFt.Size = New System.Drawing.Size(81, 20)
        Me.txtToSqFt.TabIndex = 17
        '
        'Label12
        '
        Me.Label12.AutoSize = True
        Me.Label12.BackColor = System.Drawing.Color.Transparent
        Me.Label12.Location = New System.Drawing.Point(20, 60)
        Me.Label12.Name = "Label12"
        Me.Label12.Size = New System.Drawing.Size(19, 13)
        Me.Label12.TabIndex = 71
        Me.Label12.Text = "To"
        '
        'txtFromSqFt
        '
        Me.txtFromSqFt.Location = New System.Drawing.Point(71, 34)
        Me.txtFromSqFt.Name = "txtFromSqFt"
        Me.txtFromSqFt.Properties.Mask.MaskType = DevExpress.XtraEditors.Mask.MaskType.Numeric
        Me.txtFromSqFt.Properties.Mask.UseMaskAsDisplayFormat = True
        Me.txtFromSqFt.Properties.NullText = "0"
        Me.txtFromSqFt.Size = New System.Drawing.Size(81, 20)
        Me.txtFromSqFt.TabIndex = 16
        '
        'Label13
        '
        Me.Label13.AutoSize = True
        Me.Label13.BackColor = System.Drawing.Color.Transparent
        Me.Label13.Location = New System.Drawing.Point(20, 34)
        Me.Label13.Name = "Label13"
        Me.Label13.Size = New System.Drawing.Size(31, 13)
        Me.Label13.TabIndex = 69
        Me.Label13.Text = "From"
        '
        'GroupControl1
        '
        Me.GroupControl1.Controls.Add(Me.LabelControl5)
        Me.GroupControl1.Controls.Add(Me.txtCounty)
        Me.GroupControl1.Controls.Add(Me.LabelControl4)
        Me.GroupControl1.Controls.Add(Me.UiStatusTextButton1)
        Me.GroupControl1.Controls.Add(Me.txtBath)
        Me.GroupControl1.Controls.Add(Me.LabelControl1)
        Me.GroupControl1.Controls.Add(Me.txtPropertyType)
        Me.GroupControl1.Controls.Add(Me.txtArea)
        Me.GroupControl1.Controls.Add(Me.txtCity)
        Me.GroupControl1.Controls.Add(Me.Label15)
        Me.GroupControl1.Controls.Add(Me.LabelControl2)
        Me.GroupControl1.Controls.Add(Me.txtBeds)
        Me.GroupControl1.Controls.Add(Me.LabelControl3)
        Me.GroupControl1.Controls.Add(Me.txtZipCode)
        Me.GroupControl1.Controls.Add(Me.Label14)
        Me.GroupControl1.Controls.Add(Me.Label10)
        Me.GroupControl1.Location = New System.Drawing.Point(12, 12)
        Me.GroupControl1.Name = "GroupControl1"
        Me.GroupControl1.Size = New System.Drawing.Size(333, 278)
        Me.GroupControl1.TabIndex = 140
        Me.GroupControl1.Text = "Property"
        '
        'LabelControl5
        '
        Me.LabelControl5.Location = New System.Drawing.Point(13, 160)
        Me.LabelControl5.Name = "LabelControl5"
        Me.LabelControl5.Size = New System.Drawing.Size(35, 13)
        Me.LabelControl5.TabIndex = 141
        Me.LabelControl5.Text = "County"
        '
        'txtCounty
        '
        Me.txtCounty.Location = New System.Drawing.Point(111, 160)
        Me.txtCounty.Name = "txtCounty"
        Me.txtCounty.Size = New System.Drawing.Size(206, 20)
        Me.txtCounty.TabIndex = 4
        '
        'LabelControl4
        '
        Me.LabelControl4.Location = New System.Drawing.Point(14, 98)
        Me.LabelControl4.Name = "LabelControl4"
        Me.LabelControl4.Size = New System.Drawing.Size(31, 13)
        Me.LabelControl4.TabIndex = 139
        Me.LabelControl4.Text = "Status"
        '
        'UiStatusTextButton1
        '
        Me.UiStatusTextButton1.Location = New System.Drawing.Point(112, 98)
        Me.UiStatusTextButton1.Name = "UiStatusTextButton1"
        Me.UiStatusTextButton1.SelectedText = ""
        Me.UiStatusTextButton1.Size = New System.Drawing.Size(205, 23)
        Me.UiStatusTextButton1.TabIndex = 2
        '
        'txtBath
        '
        Me.txtBath.Location = New System.Drawing.Point(111, 243)
        Me.txtBath.Name = "txtBath"
        Me.txtBath.Properties.Appearance.Options.UseTextOptions = True
        Me.txtBath.Properties.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Near
        Me.txtBath.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo, "", -1, True, False, False, DevExpress.Utils.HorzAlignment.Center, Nothing)})
        Me.txtBath.Properties.NullText = "0"
        Me.txtBath.Properties.Precision = 2
        Me.txtBath.Size = New System.Drawing.Size(81, 20)
        Me.txtBath.TabIndex = 7
        '
        'ErrorProvider
        '
        Me.ErrorProvider.ContainerControl = Me
        '
        'GroupControl2
        '
        Me.GroupControl2.Controls.Add(Me.LabelControl9)
        Me.GroupControl2.Controls.Add(Me.LabelControl8)
        Me.GroupControl2.Controls.Add(Me.txtFirstName)
        Me.GroupControl2.Controls.Add(Me.txtLastName)
        Me.GroupControl2.Controls.Add(Me.LabelControl6)
        Me.GroupControl2.Controls.Add(Me.UiLeadTypeTextButton1)
        Me.GroupControl2.Controls.Add(Me.UiSellerStatusTextButton1)
        Me.GroupControl2.Controls.Add(Me.LabelControl7)
        Me.GroupControl2.Location = New System.Drawing.Point(351, 12)
        Me.GroupControl2.Name = "GroupControl2"
        Me.GroupControl2.Size = New System.Drawing.Size(347, 178)
        Me.GroupControl2.TabIndex = 141
        Me.GroupControl2.Text = "Seller"
        '
        'LabelControl6
        '
        Me.LabelControl6.Location = New System.Drawing.Point(12, 98)
        Me.LabelControl6.Name = "LabelControl6"
        Me.LabelControl6.Size = New System.Drawing.Size(50, 13)
        Me.LabelControl6.TabIndex = 53
        Me.LabelControl6.Text = "Lead Type"
        '
        'UiLeadTypeTextButton1
        '
        Me.UiLeadTypeTextButton1.Location = New System.Drawing.Point(113, 98)
        Me.UiLeadTypeTextButton1.Name = "UiLeadTypeTextButton1"
        Me.UiLeadTypeTextButton1.SelectedText = ""
        Me.UiLeadTypeTextButton1.Size = New System.Drawing.Size(223, 23)
        Me.UiLeadTypeTextButton1.TabIndex = 12
        '
        'UiSellerStatusTextButton1
        '
        Me.UiSellerStatusTextButton1.Location = New System.Drawing.Point(113, 132)
        Me.UiSellerStatusTextButton1.Name = "UiSellerStatusTextButton1"
        Me.UiSellerStatusTextButton1.SelectedText = ""
        Me.UiSellerStatusTextButton1.Size = New System.Drawing.Size(223, 22)
        Me.UiSellerStatusTextButton1.TabIndex = 13
        '
        'LabelControl7
        '
        Me.LabelControl7.Location = New System.Drawing.Point(12, 132)
        Me.LabelControl7.Name = "LabelControl7"
        Me.LabelControl7.Size = New System.Drawing.Size(31, 13)
        Me.LabelControl7.TabIndex = 50
        Me.LabelControl7.Text = "Status"
        '
        'txtLastName
        '
        Me.txtLastName.Location = New System.Drawing.Point(113, 68)
        Me.txtLastName.Name = "txtLastName"
        Me.txtLastName.Size = New System.Drawing.Size(223, 20)
        Me.txtLastName.TabIndex = 11
        '
        'txtFirstName
        '
        Me.txtFirstName.Location = New System.Drawing.Point(113, 34)
        Me.txtFirstName.Name = "txtFirstName"
        Me.txtFirstName.Size = New System.Drawing.Size(223, 20)
        Me.txtFirstName.TabIndex = 10
        '
        'LabelControl8
        '
        Me.LabelControl8.Location = New System.Drawing.Point(12, 68)
        Me.LabelControl8.Name = "LabelControl8"
        Me.LabelControl8.Size = New System.Drawing.Size(50, 13)
        Me.LabelControl8.TabIndex = 56
        Me.LabelControl8.Text = "Last Name"
        '
        'LabelControl9
        '
        Me.LabelControl9.Location = New System.Drawing.Point(12, 34)
        Me.LabelControl9.Name = "LabelControl9"
        Me.LabelControl9.Size = New System.Drawing.Size(51, 13)
        Me.LabelControl9.TabIndex = 57
        Me.LabelControl9.Text = "First Name"
        '
        'dlgSellerPropertySearch
        '
        Me.ClientSize = New System.Drawing.Size(790, 322)
        Me.Controls.Add(Me.GroupControl2)
        Me.Controls.Add(Me.GroupControl1)
        Me.Controls.Add(Me.GroupControl6)
        Me.Controls.Add(Me.GroupControl5)
        Me.Controls.Add(Me.btnCancel)
        Me.Controls.Add(Me.btnOK)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.SizableToolWindow
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.Name = "dlgSellerPropertySearch"
        Me.ShowIcon = False
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Seller Search"
        CType(Me.EmptySpaceItem5, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtBeds.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtZipCode.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GroupControl6, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupControl6.ResumeLayout(False)
        Me.GroupControl6.PerformLayout()
        CType(Me.txtToFMV.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtFromFMV.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GroupControl5, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupControl5.ResumeLayout(False)
        Me.GroupControl5.PerformLayout()
        CType(Me.txtToSqFt.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtFromSqFt.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GroupControl1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupControl1.ResumeLayout(False)
        Me.GroupControl1.PerformLayout()
        CType(Me.txtCounty.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtBath.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ErrorProvider, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GroupControl2, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupControl2.ResumeLayout(False)
        Me.GroupControl2.PerformLayout()
        CType(Me.txtLastName.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtFirstName.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents EmptySpaceItem5 As DevExpress.XtraLayout.EmptySpaceItem
    Friend WithEvents txtPropertyType As uiPropertyTypeTextButton
    Friend WithEvents txtArea As uiAreaTextButton
    Friend WithEvents txtCity As uiCityTextButton
    Friend WithEvents btnCancel As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents btnOK As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents LabelControl1 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents LabelControl2 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents LabelControl3 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents Label15 As System.Windows.Forms.Label
    Friend WithEvents txtBeds As DevExpress.XtraEditors.TextEdit
    Friend WithEvents txtZipCode As DevExpress.XtraEditors.TextEdit
    Friend WithEvents Label14 As System.Windows.Forms.Label
    Friend WithEvents Label10 As System.Windows.Forms.Label
    Friend WithEvents GroupControl6 As DevExpress.XtraEditors.GroupControl
    Friend WithEvents txtToFMV As DevExpress.XtraEditors.CalcEdit
    Friend WithEvents txtFromFMV As DevExpress.XtraEditors.CalcEdit
    Friend WithEvents Label11 As System.Windows.Forms.Label
    Friend WithEvents Label18 As System.Windows.Forms.Label
    Friend WithEvents GroupControl5 As DevExpress.XtraEditors.GroupControl
    Friend WithEvents txtToSqFt As DevExpress.XtraEditors.TextEdit
    Friend WithEvents Label12 As System.Windows.Forms.Label
    Friend WithEvents txtFromSqFt As DevExpress.XtraEditors.TextEdit
    Friend WithEvents Label13 As System.Windows.Forms.Label
    Friend WithEvents GroupControl1 As DevExpress.XtraEditors.GroupControl
    Friend WithEvents txtBath As DevExpress.XtraEditors.CalcEdit
    Friend WithEvents ErrorProvider As DevExpress.XtraEditors.DXErrorProvider.DXErrorProvider
    Friend WithEvents LabelControl4 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents UiStatusTextButton1 As uiPropertyStatusTextButton
    Friend WithEvents LabelControl5 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents txtCounty As DevExpress.XtraEditors.TextEdit
    Friend WithEvents GroupControl2 As DevExpress.XtraEditors.GroupControl
    Friend WithEvents LabelControl6 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents UiLeadTypeTextButton1 As uiLeadTypeTextButton
    Friend WithEvents UiSellerStatusTextButton1 As uiSellerStatusTextButton
    Friend WithEvents LabelControl7 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents LabelControl9 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents LabelControl8 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents txtFirstName As DevExpress.XtraEditors.TextEdit
    Friend WithEvents txtLastName As DevExpress.XtraEditors.TextEdit
End Class
