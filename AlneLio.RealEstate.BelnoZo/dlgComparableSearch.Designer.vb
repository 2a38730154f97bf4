<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class dlgComparableSearch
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
        Me.components = New System.ComponentModel.Container()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(dlgComparableSearch))
        Me.EmptySpaceItem5 = New DevExpress.XtraLayout.EmptySpaceItem()
        Me.txtPropertyType = New AlneLio.RealEstate.BelnoZo.uiPropertyTypeTextButton()
        Me.txtArea = New AlneLio.RealEstate.BelnoZo.uiAreaTextButton()
        Me.txtCity = New AlneLio.RealEstate.BelnoZo.uiCityTextButton()
        Me.btnOK = New DevExpress.XtraEditors.SimpleButton()
        Me.btnCancel = New DevExpress.XtraEditors.SimpleButton()
        Me.LabelControl1 = New DevExpress.XtraEditors.LabelControl()
        Me.LabelControl2 = New DevExpress.XtraEditors.LabelControl()
        Me.LabelControl3 = New DevExpress.XtraEditors.LabelControl()
        Me.Label15 = New System.Windows.Forms.Label()
        Me.txtBeds = New DevExpress.XtraEditors.TextEdit()
        Me.txtZipCode = New DevExpress.XtraEditors.TextEdit()
        Me.Label14 = New System.Windows.Forms.Label()
        Me.Label10 = New System.Windows.Forms.Label()
        Me.GroupControl7 = New DevExpress.XtraEditors.GroupControl()
        Me.txtToSalesDate = New DevExpress.XtraEditors.DateEdit()
        Me.txtFromSalesDate = New DevExpress.XtraEditors.DateEdit()
        Me.Label19 = New System.Windows.Forms.Label()
        Me.Label20 = New System.Windows.Forms.Label()
        Me.GroupControl6 = New DevExpress.XtraEditors.GroupControl()
        Me.txtToSalesPrice = New DevExpress.XtraEditors.CalcEdit()
        Me.txtFromSalesPrice = New DevExpress.XtraEditors.CalcEdit()
        Me.Label11 = New System.Windows.Forms.Label()
        Me.Label18 = New System.Windows.Forms.Label()
        Me.GroupControl5 = New DevExpress.XtraEditors.GroupControl()
        Me.txtToSqFt = New DevExpress.XtraEditors.TextEdit()
        Me.Label12 = New System.Windows.Forms.Label()
        Me.txtFromSqFt = New DevExpress.XtraEditors.TextEdit()
        Me.Label13 = New System.Windows.Forms.Label()
        Me.GroupControl1 = New DevExpress.XtraEditors.GroupControl()
        Me.txtBath = New DevExpress.XtraEditors.CalcEdit()
        Me.ErrorProvider = New DevExpress.XtraEditors.DXErrorProvider.DXErrorProvider(Me.components)
        Me.txtCounty = New DevExpress.XtraEditors.TextEdit()
        Me.LabelControl4 = New DevExpress.XtraEditors.LabelControl()
        CType(Me.EmptySpaceItem5, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtBeds.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtZipCode.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GroupControl7, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupControl7.SuspendLayout()
        CType(Me.txtToSalesDate.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtFromSalesDate.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GroupControl6, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupControl6.SuspendLayout()
        CType(Me.txtToSalesPrice.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtFromSalesPrice.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GroupControl5, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupControl5.SuspendLayout()
        CType(Me.txtToSqFt.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtFromSqFt.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GroupControl1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupControl1.SuspendLayout()
        CType(Me.txtBath.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ErrorProvider, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtCounty.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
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
        Me.txtPropertyType.Location = New System.Drawing.Point(121, 44)
        Me.txtPropertyType.Name = "txtPropertyType"
        Me.txtPropertyType.SelectedText = ""
        Me.txtPropertyType.Size = New System.Drawing.Size(248, 22)
        Me.txtPropertyType.TabIndex = 0
        '
        'txtArea
        '
        Me.txtArea.Area = ""
        Me.txtArea.Location = New System.Drawing.Point(121, 72)
        Me.txtArea.Name = "txtArea"
        Me.txtArea.Size = New System.Drawing.Size(248, 23)
        Me.txtArea.TabIndex = 1
        '
        'txtCity
        '
        Me.txtCity.Location = New System.Drawing.Point(121, 101)
        Me.txtCity.Name = "txtCity"
        Me.txtCity.SelectedText = ""
        Me.txtCity.Size = New System.Drawing.Size(248, 24)
        Me.txtCity.TabIndex = 2
        '
        'btnOK
        '
        Me.btnOK.Location = New System.Drawing.Point(448, 12)
        Me.btnOK.Name = "btnOK"
        Me.btnOK.Size = New System.Drawing.Size(75, 53)
        Me.btnOK.TabIndex = 15
        Me.btnOK.Text = "&Ok"
        '
        'btnCancel
        '
        Me.btnCancel.Location = New System.Drawing.Point(448, 82)
        Me.btnCancel.Name = "btnCancel"
        Me.btnCancel.Size = New System.Drawing.Size(75, 53)
        Me.btnCancel.TabIndex = 16
        Me.btnCancel.Text = "&Cancel"
        '
        'LabelControl1
        '
        Me.LabelControl1.Location = New System.Drawing.Point(23, 44)
        Me.LabelControl1.Name = "LabelControl1"
        Me.LabelControl1.Size = New System.Drawing.Size(69, 13)
        Me.LabelControl1.TabIndex = 5
        Me.LabelControl1.Text = "Property Type"
        '
        'LabelControl2
        '
        Me.LabelControl2.Location = New System.Drawing.Point(23, 72)
        Me.LabelControl2.Name = "LabelControl2"
        Me.LabelControl2.Size = New System.Drawing.Size(23, 13)
        Me.LabelControl2.TabIndex = 6
        Me.LabelControl2.Text = "Area"
        '
        'LabelControl3
        '
        Me.LabelControl3.Location = New System.Drawing.Point(23, 101)
        Me.LabelControl3.Name = "LabelControl3"
        Me.LabelControl3.Size = New System.Drawing.Size(19, 13)
        Me.LabelControl3.TabIndex = 7
        Me.LabelControl3.Text = "City"
        '
        'Label15
        '
        Me.Label15.AutoSize = True
        Me.Label15.BackColor = System.Drawing.Color.Transparent
        Me.Label15.Location = New System.Drawing.Point(20, 188)
        Me.Label15.Name = "Label15"
        Me.Label15.Size = New System.Drawing.Size(30, 13)
        Me.Label15.TabIndex = 134
        Me.Label15.Text = "Beds"
        '
        'txtBeds
        '
        Me.txtBeds.Location = New System.Drawing.Point(121, 188)
        Me.txtBeds.Name = "txtBeds"
        Me.txtBeds.Properties.EditFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.txtBeds.Properties.Mask.EditMask = "d"
        Me.txtBeds.Properties.Mask.MaskType = DevExpress.XtraEditors.Mask.MaskType.Numeric
        Me.txtBeds.Properties.Mask.SaveLiteral = False
        Me.txtBeds.Properties.Mask.UseMaskAsDisplayFormat = True
        Me.txtBeds.Properties.NullText = "0"
        Me.txtBeds.Size = New System.Drawing.Size(81, 20)
        Me.txtBeds.TabIndex = 5
        '
        'txtZipCode
        '
        Me.txtZipCode.Location = New System.Drawing.Point(121, 159)
        Me.txtZipCode.Name = "txtZipCode"
        Me.txtZipCode.Size = New System.Drawing.Size(118, 20)
        Me.txtZipCode.TabIndex = 4
        '
        'Label14
        '
        Me.Label14.AutoSize = True
        Me.Label14.BackColor = System.Drawing.Color.Transparent
        Me.Label14.Location = New System.Drawing.Point(20, 214)
        Me.Label14.Name = "Label14"
        Me.Label14.Size = New System.Drawing.Size(34, 13)
        Me.Label14.TabIndex = 135
        Me.Label14.Text = "Baths"
        '
        'Label10
        '
        Me.Label10.AutoSize = True
        Me.Label10.BackColor = System.Drawing.Color.Transparent
        Me.Label10.Location = New System.Drawing.Point(21, 159)
        Me.Label10.Name = "Label10"
        Me.Label10.Size = New System.Drawing.Size(49, 13)
        Me.Label10.TabIndex = 136
        Me.Label10.Text = "Zip Code"
        '
        'GroupControl7
        '
        Me.GroupControl7.Controls.Add(Me.txtToSalesDate)
        Me.GroupControl7.Controls.Add(Me.txtFromSalesDate)
        Me.GroupControl7.Controls.Add(Me.Label19)
        Me.GroupControl7.Controls.Add(Me.Label20)
        Me.GroupControl7.Location = New System.Drawing.Point(236, 267)
        Me.GroupControl7.Name = "GroupControl7"
        Me.GroupControl7.Size = New System.Drawing.Size(191, 92)
        Me.GroupControl7.TabIndex = 139
        Me.GroupControl7.Text = "Sales Date"
        '
        'txtToSalesDate
        '
        Me.txtToSalesDate.EditValue = Nothing
        Me.txtToSalesDate.Location = New System.Drawing.Point(66, 61)
        Me.txtToSalesDate.Name = "txtToSalesDate"
        Me.txtToSalesDate.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.txtToSalesDate.Size = New System.Drawing.Size(101, 20)
        Me.txtToSalesDate.TabIndex = 10
        '
        'txtFromSalesDate
        '
        Me.txtFromSalesDate.EditValue = Nothing
        Me.txtFromSalesDate.Location = New System.Drawing.Point(66, 35)
        Me.txtFromSalesDate.Name = "txtFromSalesDate"
        Me.txtFromSalesDate.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.txtFromSalesDate.Size = New System.Drawing.Size(101, 20)
        Me.txtFromSalesDate.TabIndex = 9
        '
        'Label19
        '
        Me.Label19.AutoSize = True
        Me.Label19.BackColor = System.Drawing.Color.Transparent
        Me.Label19.Location = New System.Drawing.Point(18, 67)
        Me.Label19.Name = "Label19"
        Me.Label19.Size = New System.Drawing.Size(19, 13)
        Me.Label19.TabIndex = 71
        Me.Label19.Text = "To"
        '
        'Label20
        '
        Me.Label20.AutoSize = True
        Me.Label20.BackColor = System.Drawing.Color.Transparent
        Me.Label20.Location = New System.Drawing.Point(18, 41)
        Me.Label20.Name = "Label20"
        Me.Label20.Size = New System.Drawing.Size(31, 13)
        Me.Label20.TabIndex = 69
        Me.Label20.Text = "From"
        '
        'GroupControl6
        '
        Me.GroupControl6.Controls.Add(Me.txtToSalesPrice)
        Me.GroupControl6.Controls.Add(Me.txtFromSalesPrice)
        Me.GroupControl6.Controls.Add(Me.Label11)
        Me.GroupControl6.Controls.Add(Me.Label18)
        Me.GroupControl6.Location = New System.Drawing.Point(27, 365)
        Me.GroupControl6.Name = "GroupControl6"
        Me.GroupControl6.Size = New System.Drawing.Size(400, 70)
        Me.GroupControl6.TabIndex = 138
        Me.GroupControl6.Text = "Sales Price"
        '
        'txtToSalesPrice
        '
        Me.txtToSalesPrice.Location = New System.Drawing.Point(275, 30)
        Me.txtToSalesPrice.Name = "txtToSalesPrice"
        Me.txtToSalesPrice.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo, "", -1, True, False, False, DevExpress.Utils.HorzAlignment.Center, Nothing)})
        Me.txtToSalesPrice.Properties.NullText = "0"
        Me.txtToSalesPrice.Properties.Precision = 2
        Me.txtToSalesPrice.Size = New System.Drawing.Size(102, 20)
        Me.txtToSalesPrice.TabIndex = 13
        '
        'txtFromSalesPrice
        '
        Me.txtFromSalesPrice.Location = New System.Drawing.Point(71, 31)
        Me.txtFromSalesPrice.Name = "txtFromSalesPrice"
        Me.txtFromSalesPrice.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo, "", -1, True, False, False, DevExpress.Utils.HorzAlignment.Center, Nothing)})
        Me.txtFromSalesPrice.Properties.NullText = "0"
        Me.txtFromSalesPrice.Properties.Precision = 2
        Me.txtFromSalesPrice.Size = New System.Drawing.Size(102, 20)
        Me.txtFromSalesPrice.TabIndex = 12
        '
        'Label11
        '
        Me.Label11.AutoSize = True
        Me.Label11.BackColor = System.Drawing.Color.Transparent
        Me.Label11.Location = New System.Drawing.Point(228, 30)
        Me.Label11.Name = "Label11"
        Me.Label11.Size = New System.Drawing.Size(19, 13)
        Me.Label11.TabIndex = 71
        Me.Label11.Text = "To"
        '
        'Label18
        '
        Me.Label18.AutoSize = True
        Me.Label18.BackColor = System.Drawing.Color.Transparent
        Me.Label18.Location = New System.Drawing.Point(25, 30)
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
        Me.GroupControl5.Location = New System.Drawing.Point(27, 267)
        Me.GroupControl5.Name = "GroupControl5"
        Me.GroupControl5.Size = New System.Drawing.Size(191, 92)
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
        Me.txtToSqFt.TabIndex = 8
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
        Me.txtFromSqFt.TabIndex = 7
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
        Me.GroupControl1.Controls.Add(Me.LabelControl4)
        Me.GroupControl1.Controls.Add(Me.txtCounty)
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
        Me.GroupControl1.Location = New System.Drawing.Point(27, 12)
        Me.GroupControl1.Name = "GroupControl1"
        Me.GroupControl1.Size = New System.Drawing.Size(400, 249)
        Me.GroupControl1.TabIndex = 140
        Me.GroupControl1.Text = "Property"
        '
        'txtBath
        '
        Me.txtBath.Location = New System.Drawing.Point(121, 214)
        Me.txtBath.Name = "txtBath"
        Me.txtBath.Properties.Appearance.Options.UseTextOptions = True
        Me.txtBath.Properties.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Near
        Me.txtBath.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo, "", -1, True, False, False, DevExpress.Utils.HorzAlignment.Center, Nothing)})
        Me.txtBath.Properties.NullText = "0"
        Me.txtBath.Properties.Precision = 2
        Me.txtBath.Size = New System.Drawing.Size(81, 20)
        Me.txtBath.TabIndex = 6
        '
        'ErrorProvider
        '
        Me.ErrorProvider.ContainerControl = Me
        '
        'txtCounty
        '
        Me.txtCounty.Location = New System.Drawing.Point(121, 129)
        Me.txtCounty.Name = "txtCounty"
        Me.txtCounty.Size = New System.Drawing.Size(248, 20)
        Me.txtCounty.TabIndex = 3
        '
        'LabelControl4
        '
        Me.LabelControl4.Location = New System.Drawing.Point(24, 129)
        Me.LabelControl4.Name = "LabelControl4"
        Me.LabelControl4.Size = New System.Drawing.Size(35, 13)
        Me.LabelControl4.TabIndex = 139
        Me.LabelControl4.Text = "County"
        '
        'dlgComparableSearch
        '
        Me.ClientSize = New System.Drawing.Size(546, 474)
        Me.Controls.Add(Me.GroupControl1)
        Me.Controls.Add(Me.GroupControl7)
        Me.Controls.Add(Me.GroupControl6)
        Me.Controls.Add(Me.GroupControl5)
        Me.Controls.Add(Me.btnCancel)
        Me.Controls.Add(Me.btnOK)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.SizableToolWindow
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.Name = "dlgCompSearchCriteria"
        Me.ShowIcon = False
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Search"
        CType(Me.EmptySpaceItem5, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtBeds.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtZipCode.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GroupControl7, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupControl7.ResumeLayout(False)
        Me.GroupControl7.PerformLayout()
        CType(Me.txtToSalesDate.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtFromSalesDate.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GroupControl6, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupControl6.ResumeLayout(False)
        Me.GroupControl6.PerformLayout()
        CType(Me.txtToSalesPrice.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtFromSalesPrice.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GroupControl5, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupControl5.ResumeLayout(False)
        Me.GroupControl5.PerformLayout()
        CType(Me.txtToSqFt.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtFromSqFt.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GroupControl1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupControl1.ResumeLayout(False)
        Me.GroupControl1.PerformLayout()
        CType(Me.txtBath.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ErrorProvider, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtCounty.Properties, System.ComponentModel.ISupportInitialize).EndInit()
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
    Friend WithEvents GroupControl7 As DevExpress.XtraEditors.GroupControl
    Friend WithEvents txtToSalesDate As DevExpress.XtraEditors.DateEdit
    Friend WithEvents txtFromSalesDate As DevExpress.XtraEditors.DateEdit
    Friend WithEvents Label19 As System.Windows.Forms.Label
    Friend WithEvents Label20 As System.Windows.Forms.Label
    Friend WithEvents GroupControl6 As DevExpress.XtraEditors.GroupControl
    Friend WithEvents txtToSalesPrice As DevExpress.XtraEditors.CalcEdit
    Friend WithEvents txtFromSalesPrice As DevExpress.XtraEditors.CalcEdit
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
    Friend WithEvents txtCounty As DevExpress.XtraEditors.TextEdit
End Class
