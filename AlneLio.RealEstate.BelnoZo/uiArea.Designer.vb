<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class uiArea
    Inherits uiDetailBase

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
        Me.txtInsurance = New DevExpress.XtraEditors.TextEdit
        Me.txtTaxes = New DevExpress.XtraEditors.TextEdit
        Me.txtSquareFeet = New DevExpress.XtraEditors.TextEdit
        Me.txtBedrooms = New DevExpress.XtraEditors.TextEdit
        Me.txtBathrooms = New DevExpress.XtraEditors.TextEdit
        Me.UiPropertyType1 = New AlneLio.RealEstate.BelnoZo.uiPropertyTypeTextButton
        Me.txtDescription = New DevExpress.XtraEditors.MemoEdit
        Me.txtCity = New AlneLio.RealEstate.BelnoZo.uiCityTextButton
        Me.txtYear = New DevExpress.XtraEditors.TextEdit
        Me.txtAveragePrice = New DevExpress.XtraEditors.TextEdit
        Me.txtFiveBedRent = New DevExpress.XtraEditors.TextEdit
        Me.txtFourBedRent = New DevExpress.XtraEditors.TextEdit
        Me.txtThreeBedRent = New DevExpress.XtraEditors.TextEdit
        Me.txtTwoBedRent = New DevExpress.XtraEditors.TextEdit
        Me.txtOneBedRent = New DevExpress.XtraEditors.TextEdit
        Me.txtState = New DevExpress.XtraEditors.TextEdit
        Me.txtAverageSalary = New DevExpress.XtraEditors.TextEdit
        Me.txtDaysonmarket = New DevExpress.XtraEditors.SpinEdit
        Me.txtArea = New DevExpress.XtraEditors.TextEdit
        Me.LayoutControlGroup1 = New DevExpress.XtraLayout.LayoutControlGroup
        Me.EmptySpaceItem2 = New DevExpress.XtraLayout.EmptySpaceItem
        Me.EmptySpaceItem3 = New DevExpress.XtraLayout.EmptySpaceItem
        Me.EmptySpaceItem5 = New DevExpress.XtraLayout.EmptySpaceItem
        Me.EmptySpaceItem1 = New DevExpress.XtraLayout.EmptySpaceItem
        Me.EmptySpaceItem4 = New DevExpress.XtraLayout.EmptySpaceItem
        Me.LayoutControlItem1 = New DevExpress.XtraLayout.LayoutControlItem
        Me.LayoutControlItem3 = New DevExpress.XtraLayout.LayoutControlItem
        Me.LayoutControlItem5 = New DevExpress.XtraLayout.LayoutControlItem
        Me.LayoutControlItem13 = New DevExpress.XtraLayout.LayoutControlItem
        Me.LayoutControlGroup4 = New DevExpress.XtraLayout.LayoutControlGroup
        Me.LayoutControlItem6 = New DevExpress.XtraLayout.LayoutControlItem
        Me.LayoutControlItem7 = New DevExpress.XtraLayout.LayoutControlItem
        Me.LayoutControlItem8 = New DevExpress.XtraLayout.LayoutControlItem
        Me.LayoutControlItem9 = New DevExpress.XtraLayout.LayoutControlItem
        Me.LayoutControlItem10 = New DevExpress.XtraLayout.LayoutControlItem
        Me.EmptySpaceItem8 = New DevExpress.XtraLayout.EmptySpaceItem
        Me.LayoutControlGroup3 = New DevExpress.XtraLayout.LayoutControlGroup
        Me.LayoutControlItem4 = New DevExpress.XtraLayout.LayoutControlItem
        Me.LayoutControlGroup2 = New DevExpress.XtraLayout.LayoutControlGroup
        Me.LayoutControlItem11 = New DevExpress.XtraLayout.LayoutControlItem
        Me.LayoutControlItem2 = New DevExpress.XtraLayout.LayoutControlItem
        Me.LayoutControlItem12 = New DevExpress.XtraLayout.LayoutControlItem
        Me.LayoutControlItem19 = New DevExpress.XtraLayout.LayoutControlItem
        Me.LayoutControlItem14 = New DevExpress.XtraLayout.LayoutControlItem
        Me.LayoutControlItem15 = New DevExpress.XtraLayout.LayoutControlItem
        Me.LayoutControlItem16 = New DevExpress.XtraLayout.LayoutControlItem
        Me.LayoutControlItem17 = New DevExpress.XtraLayout.LayoutControlItem
        Me.LayoutControlItem18 = New DevExpress.XtraLayout.LayoutControlItem
        Me.EmptySpaceItem6 = New DevExpress.XtraLayout.EmptySpaceItem
        Me.txtZip = New DevExpress.XtraEditors.TextEdit
        Me.LayoutControlItem20 = New DevExpress.XtraLayout.LayoutControlItem
        CType(Me.LayoutControl1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.LayoutControl1.SuspendLayout()
        CType(Me.txtInsurance.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtTaxes.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtSquareFeet.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtBedrooms.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtBathrooms.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtDescription.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtYear.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtAveragePrice.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtFiveBedRent.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtFourBedRent.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtThreeBedRent.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtTwoBedRent.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtOneBedRent.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtState.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtAverageSalary.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtDaysonmarket.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtArea.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlGroup1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem5, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem4, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem5, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem13, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlGroup4, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem6, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem7, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem8, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem9, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem10, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem8, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlGroup3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem4, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlGroup2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem11, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem12, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem19, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem14, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem15, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem16, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem17, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem18, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem6, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtZip.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem20, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'LayoutControl1
        '
        Me.LayoutControl1.Controls.Add(Me.txtZip)
        Me.LayoutControl1.Controls.Add(Me.txtInsurance)
        Me.LayoutControl1.Controls.Add(Me.txtTaxes)
        Me.LayoutControl1.Controls.Add(Me.txtSquareFeet)
        Me.LayoutControl1.Controls.Add(Me.txtBedrooms)
        Me.LayoutControl1.Controls.Add(Me.txtBathrooms)
        Me.LayoutControl1.Controls.Add(Me.UiPropertyType1)
        Me.LayoutControl1.Controls.Add(Me.txtDescription)
        Me.LayoutControl1.Controls.Add(Me.txtCity)
        Me.LayoutControl1.Controls.Add(Me.txtYear)
        Me.LayoutControl1.Controls.Add(Me.txtAveragePrice)
        Me.LayoutControl1.Controls.Add(Me.txtFiveBedRent)
        Me.LayoutControl1.Controls.Add(Me.txtFourBedRent)
        Me.LayoutControl1.Controls.Add(Me.txtThreeBedRent)
        Me.LayoutControl1.Controls.Add(Me.txtTwoBedRent)
        Me.LayoutControl1.Controls.Add(Me.txtOneBedRent)
        Me.LayoutControl1.Controls.Add(Me.txtState)
        Me.LayoutControl1.Controls.Add(Me.txtAverageSalary)
        Me.LayoutControl1.Controls.Add(Me.txtDaysonmarket)
        Me.LayoutControl1.Controls.Add(Me.txtArea)
        Me.LayoutControl1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.LayoutControl1.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControl1.Name = "LayoutControl1"
        Me.LayoutControl1.OptionsFocus.MoveFocusDirection = DevExpress.XtraLayout.MoveFocusDirection.DownThenAcross
        Me.LayoutControl1.Root = Me.LayoutControlGroup1
        Me.LayoutControl1.Size = New System.Drawing.Size(994, 632)
        Me.LayoutControl1.TabIndex = 0
        Me.LayoutControl1.Text = "LayoutControl1"
        '
        'txtInsurance
        '
        Me.txtInsurance.Location = New System.Drawing.Point(681, 338)
        Me.txtInsurance.Name = "txtInsurance"
        Me.txtInsurance.Properties.DisplayFormat.FormatString = "c2"
        Me.txtInsurance.Properties.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.txtInsurance.Properties.EditFormat.FormatString = "c2"
        Me.txtInsurance.Properties.EditFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.txtInsurance.Properties.Mask.EditMask = "c2"
        Me.txtInsurance.Properties.Mask.MaskType = DevExpress.XtraEditors.Mask.MaskType.Numeric
        Me.txtInsurance.Properties.Mask.UseMaskAsDisplayFormat = True
        Me.txtInsurance.Properties.NullText = "0"
        Me.txtInsurance.Size = New System.Drawing.Size(208, 20)
        Me.txtInsurance.StyleController = Me.LayoutControl1
        Me.txtInsurance.TabIndex = 7
        '
        'txtTaxes
        '
        Me.txtTaxes.Location = New System.Drawing.Point(681, 307)
        Me.txtTaxes.Name = "txtTaxes"
        Me.txtTaxes.Properties.DisplayFormat.FormatString = "c2"
        Me.txtTaxes.Properties.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.txtTaxes.Properties.EditFormat.FormatString = "c2"
        Me.txtTaxes.Properties.EditFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.txtTaxes.Properties.Mask.EditMask = "c2"
        Me.txtTaxes.Properties.Mask.MaskType = DevExpress.XtraEditors.Mask.MaskType.Numeric
        Me.txtTaxes.Properties.Mask.UseMaskAsDisplayFormat = True
        Me.txtTaxes.Properties.NullText = "0"
        Me.txtTaxes.Size = New System.Drawing.Size(208, 20)
        Me.txtTaxes.StyleController = Me.LayoutControl1
        Me.txtTaxes.TabIndex = 7
        '
        'txtSquareFeet
        '
        Me.txtSquareFeet.Location = New System.Drawing.Point(681, 276)
        Me.txtSquareFeet.Name = "txtSquareFeet"
        Me.txtSquareFeet.Properties.DisplayFormat.FormatString = "n0"
        Me.txtSquareFeet.Properties.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.txtSquareFeet.Properties.EditFormat.FormatString = "n0"
        Me.txtSquareFeet.Properties.EditFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.txtSquareFeet.Properties.Mask.EditMask = "n02"
        Me.txtSquareFeet.Properties.Mask.MaskType = DevExpress.XtraEditors.Mask.MaskType.Numeric
        Me.txtSquareFeet.Properties.Mask.UseMaskAsDisplayFormat = True
        Me.txtSquareFeet.Properties.NullText = "0"
        Me.txtSquareFeet.Size = New System.Drawing.Size(208, 20)
        Me.txtSquareFeet.StyleController = Me.LayoutControl1
        Me.txtSquareFeet.TabIndex = 13
        '
        'txtBedrooms
        '
        Me.txtBedrooms.Location = New System.Drawing.Point(681, 245)
        Me.txtBedrooms.Name = "txtBedrooms"
        Me.txtBedrooms.Properties.DisplayFormat.FormatString = "n0"
        Me.txtBedrooms.Properties.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.txtBedrooms.Properties.EditFormat.FormatString = "n0"
        Me.txtBedrooms.Properties.EditFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.txtBedrooms.Properties.Mask.EditMask = "n02"
        Me.txtBedrooms.Properties.Mask.MaskType = DevExpress.XtraEditors.Mask.MaskType.Numeric
        Me.txtBedrooms.Properties.Mask.UseMaskAsDisplayFormat = True
        Me.txtBedrooms.Properties.NullText = "0"
        Me.txtBedrooms.Size = New System.Drawing.Size(208, 20)
        Me.txtBedrooms.StyleController = Me.LayoutControl1
        Me.txtBedrooms.TabIndex = 12
        '
        'txtBathrooms
        '
        Me.txtBathrooms.Location = New System.Drawing.Point(681, 214)
        Me.txtBathrooms.Name = "txtBathrooms"
        Me.txtBathrooms.Properties.DisplayFormat.FormatString = "n0"
        Me.txtBathrooms.Properties.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.txtBathrooms.Properties.EditFormat.FormatString = "n0"
        Me.txtBathrooms.Properties.EditFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.txtBathrooms.Properties.Mask.EditMask = "n02"
        Me.txtBathrooms.Properties.Mask.MaskType = DevExpress.XtraEditors.Mask.MaskType.Numeric
        Me.txtBathrooms.Properties.Mask.UseMaskAsDisplayFormat = True
        Me.txtBathrooms.Properties.NullText = "0"
        Me.txtBathrooms.Size = New System.Drawing.Size(208, 20)
        Me.txtBathrooms.StyleController = Me.LayoutControl1
        Me.txtBathrooms.TabIndex = 11
        '
        'UiPropertyType1
        '
        Me.UiPropertyType1.Location = New System.Drawing.Point(681, 90)
        Me.UiPropertyType1.Name = "UiPropertyType1"
        Me.UiPropertyType1.SelectedText = ""
        Me.UiPropertyType1.Size = New System.Drawing.Size(208, 20)
        Me.UiPropertyType1.TabIndex = 1
        '
        'txtDescription
        '
        Me.txtDescription.Location = New System.Drawing.Point(108, 314)
        Me.txtDescription.Name = "txtDescription"
        Me.txtDescription.Size = New System.Drawing.Size(403, 233)
        Me.txtDescription.StyleController = Me.LayoutControl1
        Me.txtDescription.TabIndex = 10
        '
        'txtCity
        '
        Me.txtCity.Location = New System.Drawing.Point(210, 100)
        Me.txtCity.Name = "txtCity"
        Me.txtCity.SelectedText = ""
        Me.txtCity.Size = New System.Drawing.Size(304, 20)
        Me.txtCity.TabIndex = 9
        '
        'txtYear
        '
        Me.txtYear.Location = New System.Drawing.Point(681, 183)
        Me.txtYear.Name = "txtYear"
        Me.txtYear.Size = New System.Drawing.Size(208, 20)
        Me.txtYear.StyleController = Me.LayoutControl1
        Me.txtYear.TabIndex = 8
        '
        'txtAveragePrice
        '
        Me.txtAveragePrice.Location = New System.Drawing.Point(681, 121)
        Me.txtAveragePrice.Name = "txtAveragePrice"
        Me.txtAveragePrice.Properties.DisplayFormat.FormatString = "c2"
        Me.txtAveragePrice.Properties.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.txtAveragePrice.Properties.EditFormat.FormatString = "c2"
        Me.txtAveragePrice.Properties.EditFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.txtAveragePrice.Properties.Mask.EditMask = "c2"
        Me.txtAveragePrice.Properties.Mask.MaskType = DevExpress.XtraEditors.Mask.MaskType.Numeric
        Me.txtAveragePrice.Properties.Mask.UseMaskAsDisplayFormat = True
        Me.txtAveragePrice.Properties.NullText = "0"
        Me.txtAveragePrice.Size = New System.Drawing.Size(208, 20)
        Me.txtAveragePrice.StyleController = Me.LayoutControl1
        Me.txtAveragePrice.TabIndex = 7
        '
        'txtFiveBedRent
        '
        Me.txtFiveBedRent.Location = New System.Drawing.Point(681, 527)
        Me.txtFiveBedRent.Name = "txtFiveBedRent"
        Me.txtFiveBedRent.Properties.DisplayFormat.FormatString = "c2"
        Me.txtFiveBedRent.Properties.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.txtFiveBedRent.Properties.EditFormat.FormatString = "c2"
        Me.txtFiveBedRent.Properties.EditFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.txtFiveBedRent.Properties.Mask.EditMask = "c2"
        Me.txtFiveBedRent.Properties.Mask.MaskType = DevExpress.XtraEditors.Mask.MaskType.Numeric
        Me.txtFiveBedRent.Properties.Mask.UseMaskAsDisplayFormat = True
        Me.txtFiveBedRent.Properties.NullText = "0"
        Me.txtFiveBedRent.Size = New System.Drawing.Size(208, 20)
        Me.txtFiveBedRent.StyleController = Me.LayoutControl1
        Me.txtFiveBedRent.TabIndex = 8
        '
        'txtFourBedRent
        '
        Me.txtFourBedRent.Location = New System.Drawing.Point(681, 496)
        Me.txtFourBedRent.Name = "txtFourBedRent"
        Me.txtFourBedRent.Properties.DisplayFormat.FormatString = "c2"
        Me.txtFourBedRent.Properties.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.txtFourBedRent.Properties.EditFormat.FormatString = "c2"
        Me.txtFourBedRent.Properties.EditFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.txtFourBedRent.Properties.Mask.EditMask = "c2"
        Me.txtFourBedRent.Properties.Mask.MaskType = DevExpress.XtraEditors.Mask.MaskType.Numeric
        Me.txtFourBedRent.Properties.Mask.UseMaskAsDisplayFormat = True
        Me.txtFourBedRent.Properties.NullText = "0"
        Me.txtFourBedRent.Size = New System.Drawing.Size(208, 20)
        Me.txtFourBedRent.StyleController = Me.LayoutControl1
        Me.txtFourBedRent.TabIndex = 8
        '
        'txtThreeBedRent
        '
        Me.txtThreeBedRent.Location = New System.Drawing.Point(681, 465)
        Me.txtThreeBedRent.Name = "txtThreeBedRent"
        Me.txtThreeBedRent.Properties.DisplayFormat.FormatString = "c2"
        Me.txtThreeBedRent.Properties.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.txtThreeBedRent.Properties.EditFormat.FormatString = "c2"
        Me.txtThreeBedRent.Properties.EditFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.txtThreeBedRent.Properties.Mask.EditMask = "c2"
        Me.txtThreeBedRent.Properties.Mask.MaskType = DevExpress.XtraEditors.Mask.MaskType.Numeric
        Me.txtThreeBedRent.Properties.Mask.UseMaskAsDisplayFormat = True
        Me.txtThreeBedRent.Properties.NullText = "0"
        Me.txtThreeBedRent.Size = New System.Drawing.Size(208, 20)
        Me.txtThreeBedRent.StyleController = Me.LayoutControl1
        Me.txtThreeBedRent.TabIndex = 8
        '
        'txtTwoBedRent
        '
        Me.txtTwoBedRent.Location = New System.Drawing.Point(681, 434)
        Me.txtTwoBedRent.Name = "txtTwoBedRent"
        Me.txtTwoBedRent.Properties.DisplayFormat.FormatString = "c2"
        Me.txtTwoBedRent.Properties.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.txtTwoBedRent.Properties.EditFormat.FormatString = "c2"
        Me.txtTwoBedRent.Properties.EditFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.txtTwoBedRent.Properties.Mask.EditMask = "c2"
        Me.txtTwoBedRent.Properties.Mask.MaskType = DevExpress.XtraEditors.Mask.MaskType.Numeric
        Me.txtTwoBedRent.Properties.Mask.UseMaskAsDisplayFormat = True
        Me.txtTwoBedRent.Properties.NullText = "0"
        Me.txtTwoBedRent.Size = New System.Drawing.Size(208, 20)
        Me.txtTwoBedRent.StyleController = Me.LayoutControl1
        Me.txtTwoBedRent.TabIndex = 8
        '
        'txtOneBedRent
        '
        Me.txtOneBedRent.Location = New System.Drawing.Point(681, 403)
        Me.txtOneBedRent.Name = "txtOneBedRent"
        Me.txtOneBedRent.Properties.DisplayFormat.FormatString = "c2"
        Me.txtOneBedRent.Properties.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.txtOneBedRent.Properties.EditFormat.FormatString = "c2"
        Me.txtOneBedRent.Properties.EditFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.txtOneBedRent.Properties.Mask.EditMask = "c2"
        Me.txtOneBedRent.Properties.Mask.MaskType = DevExpress.XtraEditors.Mask.MaskType.Numeric
        Me.txtOneBedRent.Properties.Mask.UseMaskAsDisplayFormat = True
        Me.txtOneBedRent.Properties.NullText = "0"
        Me.txtOneBedRent.Size = New System.Drawing.Size(208, 20)
        Me.txtOneBedRent.StyleController = Me.LayoutControl1
        Me.txtOneBedRent.TabIndex = 7
        '
        'txtState
        '
        Me.txtState.Location = New System.Drawing.Point(210, 131)
        Me.txtState.Name = "txtState"
        Me.txtState.Size = New System.Drawing.Size(304, 20)
        Me.txtState.StyleController = Me.LayoutControl1
        Me.txtState.TabIndex = 8
        '
        'txtAverageSalary
        '
        Me.txtAverageSalary.Location = New System.Drawing.Point(210, 193)
        Me.txtAverageSalary.Name = "txtAverageSalary"
        Me.txtAverageSalary.Properties.DisplayFormat.FormatString = "c2"
        Me.txtAverageSalary.Properties.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.txtAverageSalary.Properties.EditFormat.FormatString = "c2"
        Me.txtAverageSalary.Properties.EditFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.txtAverageSalary.Properties.Mask.EditMask = "c2"
        Me.txtAverageSalary.Properties.Mask.MaskType = DevExpress.XtraEditors.Mask.MaskType.Numeric
        Me.txtAverageSalary.Properties.Mask.UseMaskAsDisplayFormat = True
        Me.txtAverageSalary.Properties.NullText = "0"
        Me.txtAverageSalary.Size = New System.Drawing.Size(304, 20)
        Me.txtAverageSalary.StyleController = Me.LayoutControl1
        Me.txtAverageSalary.TabIndex = 6
        '
        'txtDaysonmarket
        '
        Me.txtDaysonmarket.EditValue = New Decimal(New Integer() {0, 0, 0, 0})
        Me.txtDaysonmarket.Location = New System.Drawing.Point(681, 152)
        Me.txtDaysonmarket.Name = "txtDaysonmarket"
        Me.txtDaysonmarket.Properties.Appearance.Options.UseTextOptions = True
        Me.txtDaysonmarket.Properties.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Near
        Me.txtDaysonmarket.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton()})
        Me.txtDaysonmarket.Size = New System.Drawing.Size(208, 20)
        Me.txtDaysonmarket.StyleController = Me.LayoutControl1
        Me.txtDaysonmarket.TabIndex = 5
        '
        'txtArea
        '
        Me.txtArea.Location = New System.Drawing.Point(210, 69)
        Me.txtArea.Name = "txtArea"
        Me.txtArea.Size = New System.Drawing.Size(304, 20)
        Me.txtArea.StyleController = Me.LayoutControl1
        Me.txtArea.TabIndex = 4
        '
        'LayoutControlGroup1
        '
        Me.LayoutControlGroup1.CustomizationFormText = "LayoutControlGroup1"
        Me.LayoutControlGroup1.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.EmptySpaceItem2, Me.EmptySpaceItem3, Me.EmptySpaceItem5, Me.EmptySpaceItem1, Me.EmptySpaceItem4, Me.LayoutControlItem1, Me.LayoutControlItem3, Me.LayoutControlItem5, Me.LayoutControlItem13, Me.LayoutControlGroup4, Me.EmptySpaceItem8, Me.LayoutControlGroup3, Me.LayoutControlGroup2, Me.EmptySpaceItem6, Me.LayoutControlItem20})
        Me.LayoutControlGroup1.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControlGroup1.Name = "LayoutControlGroup1"
        Me.LayoutControlGroup1.Padding = New DevExpress.XtraLayout.Utils.Padding(0, 0, 0, 0)
        Me.LayoutControlGroup1.Size = New System.Drawing.Size(994, 632)
        Me.LayoutControlGroup1.Spacing = New DevExpress.XtraLayout.Utils.Padding(0, 0, 0, 0)
        Me.LayoutControlGroup1.Text = "LayoutControlGroup1"
        Me.LayoutControlGroup1.TextVisible = False
        '
        'EmptySpaceItem2
        '
        Me.EmptySpaceItem2.CustomizationFormText = "EmptySpaceItem2"
        Me.EmptySpaceItem2.Location = New System.Drawing.Point(98, 0)
        Me.EmptySpaceItem2.Name = "EmptySpaceItem2"
        Me.EmptySpaceItem2.Padding = New DevExpress.XtraLayout.Utils.Padding(5, 5, 5, 5)
        Me.EmptySpaceItem2.Size = New System.Drawing.Size(798, 62)
        Me.EmptySpaceItem2.Spacing = New DevExpress.XtraLayout.Utils.Padding(0, 0, 0, 0)
        Me.EmptySpaceItem2.Text = "EmptySpaceItem2"
        Me.EmptySpaceItem2.TextSize = New System.Drawing.Size(0, 0)
        '
        'EmptySpaceItem3
        '
        Me.EmptySpaceItem3.CustomizationFormText = "EmptySpaceItem3"
        Me.EmptySpaceItem3.Location = New System.Drawing.Point(0, 0)
        Me.EmptySpaceItem3.Name = "EmptySpaceItem3"
        Me.EmptySpaceItem3.Padding = New DevExpress.XtraLayout.Utils.Padding(5, 5, 5, 5)
        Me.EmptySpaceItem3.Size = New System.Drawing.Size(98, 630)
        Me.EmptySpaceItem3.Spacing = New DevExpress.XtraLayout.Utils.Padding(0, 0, 0, 0)
        Me.EmptySpaceItem3.Text = "EmptySpaceItem3"
        Me.EmptySpaceItem3.TextSize = New System.Drawing.Size(0, 0)
        '
        'EmptySpaceItem5
        '
        Me.EmptySpaceItem5.CustomizationFormText = "EmptySpaceItem5"
        Me.EmptySpaceItem5.Location = New System.Drawing.Point(896, 0)
        Me.EmptySpaceItem5.Name = "EmptySpaceItem5"
        Me.EmptySpaceItem5.Padding = New DevExpress.XtraLayout.Utils.Padding(5, 5, 5, 5)
        Me.EmptySpaceItem5.Size = New System.Drawing.Size(96, 554)
        Me.EmptySpaceItem5.Spacing = New DevExpress.XtraLayout.Utils.Padding(0, 0, 0, 0)
        Me.EmptySpaceItem5.Text = "EmptySpaceItem5"
        Me.EmptySpaceItem5.TextSize = New System.Drawing.Size(0, 0)
        '
        'EmptySpaceItem1
        '
        Me.EmptySpaceItem1.CustomizationFormText = "EmptySpaceItem1"
        Me.EmptySpaceItem1.Location = New System.Drawing.Point(518, 62)
        Me.EmptySpaceItem1.Name = "EmptySpaceItem1"
        Me.EmptySpaceItem1.Padding = New DevExpress.XtraLayout.Utils.Padding(5, 5, 5, 5)
        Me.EmptySpaceItem1.Size = New System.Drawing.Size(48, 492)
        Me.EmptySpaceItem1.Spacing = New DevExpress.XtraLayout.Utils.Padding(0, 0, 0, 0)
        Me.EmptySpaceItem1.Text = "EmptySpaceItem1"
        Me.EmptySpaceItem1.TextSize = New System.Drawing.Size(0, 0)
        '
        'EmptySpaceItem4
        '
        Me.EmptySpaceItem4.CustomizationFormText = "EmptySpaceItem4"
        Me.EmptySpaceItem4.Location = New System.Drawing.Point(98, 554)
        Me.EmptySpaceItem4.Name = "EmptySpaceItem4"
        Me.EmptySpaceItem4.Padding = New DevExpress.XtraLayout.Utils.Padding(5, 5, 5, 5)
        Me.EmptySpaceItem4.Size = New System.Drawing.Size(894, 76)
        Me.EmptySpaceItem4.Spacing = New DevExpress.XtraLayout.Utils.Padding(0, 0, 0, 0)
        Me.EmptySpaceItem4.Text = "EmptySpaceItem4"
        Me.EmptySpaceItem4.TextSize = New System.Drawing.Size(0, 0)
        '
        'LayoutControlItem1
        '
        Me.LayoutControlItem1.Control = Me.txtArea
        Me.LayoutControlItem1.CustomizationFormText = "Area Name"
        Me.LayoutControlItem1.Location = New System.Drawing.Point(98, 62)
        Me.LayoutControlItem1.Name = "LayoutControlItem1"
        Me.LayoutControlItem1.Padding = New DevExpress.XtraLayout.Utils.Padding(5, 5, 5, 5)
        Me.LayoutControlItem1.Size = New System.Drawing.Size(420, 31)
        Me.LayoutControlItem1.Spacing = New DevExpress.XtraLayout.Utils.Padding(0, 0, 0, 0)
        Me.LayoutControlItem1.Text = "Area Name"
        Me.LayoutControlItem1.TextSize = New System.Drawing.Size(100, 20)
        '
        'LayoutControlItem3
        '
        Me.LayoutControlItem3.Control = Me.txtAverageSalary
        Me.LayoutControlItem3.CustomizationFormText = "Average Salary"
        Me.LayoutControlItem3.Location = New System.Drawing.Point(98, 186)
        Me.LayoutControlItem3.Name = "LayoutControlItem3"
        Me.LayoutControlItem3.Padding = New DevExpress.XtraLayout.Utils.Padding(5, 5, 5, 5)
        Me.LayoutControlItem3.Size = New System.Drawing.Size(420, 31)
        Me.LayoutControlItem3.Spacing = New DevExpress.XtraLayout.Utils.Padding(0, 0, 0, 0)
        Me.LayoutControlItem3.Text = "Average Salary"
        Me.LayoutControlItem3.TextSize = New System.Drawing.Size(100, 20)
        '
        'LayoutControlItem5
        '
        Me.LayoutControlItem5.Control = Me.txtState
        Me.LayoutControlItem5.CustomizationFormText = "State"
        Me.LayoutControlItem5.Location = New System.Drawing.Point(98, 124)
        Me.LayoutControlItem5.Name = "LayoutControlItem5"
        Me.LayoutControlItem5.Padding = New DevExpress.XtraLayout.Utils.Padding(5, 5, 5, 5)
        Me.LayoutControlItem5.Size = New System.Drawing.Size(420, 31)
        Me.LayoutControlItem5.Spacing = New DevExpress.XtraLayout.Utils.Padding(0, 0, 0, 0)
        Me.LayoutControlItem5.Text = "State"
        Me.LayoutControlItem5.TextSize = New System.Drawing.Size(100, 20)
        '
        'LayoutControlItem13
        '
        Me.LayoutControlItem13.Control = Me.txtCity
        Me.LayoutControlItem13.CustomizationFormText = "City"
        Me.LayoutControlItem13.Location = New System.Drawing.Point(98, 93)
        Me.LayoutControlItem13.Name = "LayoutControlItem13"
        Me.LayoutControlItem13.Padding = New DevExpress.XtraLayout.Utils.Padding(5, 5, 5, 5)
        Me.LayoutControlItem13.Size = New System.Drawing.Size(420, 31)
        Me.LayoutControlItem13.Spacing = New DevExpress.XtraLayout.Utils.Padding(0, 0, 0, 0)
        Me.LayoutControlItem13.Text = "City"
        Me.LayoutControlItem13.TextSize = New System.Drawing.Size(100, 20)
        '
        'LayoutControlGroup4
        '
        Me.LayoutControlGroup4.CustomizationFormText = "Average Rents"
        Me.LayoutControlGroup4.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.LayoutControlItem6, Me.LayoutControlItem7, Me.LayoutControlItem8, Me.LayoutControlItem9, Me.LayoutControlItem10})
        Me.LayoutControlGroup4.Location = New System.Drawing.Point(566, 375)
        Me.LayoutControlGroup4.Name = "LayoutControlGroup4"
        Me.LayoutControlGroup4.Padding = New DevExpress.XtraLayout.Utils.Padding(0, 0, 0, 0)
        Me.LayoutControlGroup4.Size = New System.Drawing.Size(330, 179)
        Me.LayoutControlGroup4.Spacing = New DevExpress.XtraLayout.Utils.Padding(2, 2, 2, 2)
        Me.LayoutControlGroup4.Text = "Average Rents"
        '
        'LayoutControlItem6
        '
        Me.LayoutControlItem6.Control = Me.txtOneBedRent
        Me.LayoutControlItem6.CustomizationFormText = "One Bedroom Rent"
        Me.LayoutControlItem6.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControlItem6.Name = "LayoutControlItem6"
        Me.LayoutControlItem6.Padding = New DevExpress.XtraLayout.Utils.Padding(5, 5, 5, 5)
        Me.LayoutControlItem6.Size = New System.Drawing.Size(324, 31)
        Me.LayoutControlItem6.Spacing = New DevExpress.XtraLayout.Utils.Padding(0, 0, 0, 0)
        Me.LayoutControlItem6.Text = "One Bedroom Rent"
        Me.LayoutControlItem6.TextSize = New System.Drawing.Size(100, 20)
        '
        'LayoutControlItem7
        '
        Me.LayoutControlItem7.Control = Me.txtTwoBedRent
        Me.LayoutControlItem7.CustomizationFormText = "Two Bedroom Rent"
        Me.LayoutControlItem7.Location = New System.Drawing.Point(0, 31)
        Me.LayoutControlItem7.Name = "LayoutControlItem7"
        Me.LayoutControlItem7.Padding = New DevExpress.XtraLayout.Utils.Padding(5, 5, 5, 5)
        Me.LayoutControlItem7.Size = New System.Drawing.Size(324, 31)
        Me.LayoutControlItem7.Spacing = New DevExpress.XtraLayout.Utils.Padding(0, 0, 0, 0)
        Me.LayoutControlItem7.Text = "Two Bedroom Rent"
        Me.LayoutControlItem7.TextSize = New System.Drawing.Size(100, 20)
        '
        'LayoutControlItem8
        '
        Me.LayoutControlItem8.Control = Me.txtThreeBedRent
        Me.LayoutControlItem8.CustomizationFormText = "Three Bedroom Rent"
        Me.LayoutControlItem8.Location = New System.Drawing.Point(0, 62)
        Me.LayoutControlItem8.Name = "LayoutControlItem8"
        Me.LayoutControlItem8.Padding = New DevExpress.XtraLayout.Utils.Padding(5, 5, 5, 5)
        Me.LayoutControlItem8.Size = New System.Drawing.Size(324, 31)
        Me.LayoutControlItem8.Spacing = New DevExpress.XtraLayout.Utils.Padding(0, 0, 0, 0)
        Me.LayoutControlItem8.Text = "Three Bedroom Rent"
        Me.LayoutControlItem8.TextSize = New System.Drawing.Size(100, 20)
        '
        'LayoutControlItem9
        '
        Me.LayoutControlItem9.Control = Me.txtFourBedRent
        Me.LayoutControlItem9.CustomizationFormText = "Four Bedroom Rent"
        Me.LayoutControlItem9.Location = New System.Drawing.Point(0, 93)
        Me.LayoutControlItem9.Name = "LayoutControlItem9"
        Me.LayoutControlItem9.Padding = New DevExpress.XtraLayout.Utils.Padding(5, 5, 5, 5)
        Me.LayoutControlItem9.Size = New System.Drawing.Size(324, 31)
        Me.LayoutControlItem9.Spacing = New DevExpress.XtraLayout.Utils.Padding(0, 0, 0, 0)
        Me.LayoutControlItem9.Text = "Four Bedroom Rent"
        Me.LayoutControlItem9.TextSize = New System.Drawing.Size(100, 20)
        '
        'LayoutControlItem10
        '
        Me.LayoutControlItem10.Control = Me.txtFiveBedRent
        Me.LayoutControlItem10.CustomizationFormText = "Five Bedroom Rent"
        Me.LayoutControlItem10.Location = New System.Drawing.Point(0, 124)
        Me.LayoutControlItem10.Name = "LayoutControlItem10"
        Me.LayoutControlItem10.Padding = New DevExpress.XtraLayout.Utils.Padding(5, 5, 5, 5)
        Me.LayoutControlItem10.Size = New System.Drawing.Size(324, 31)
        Me.LayoutControlItem10.Spacing = New DevExpress.XtraLayout.Utils.Padding(0, 0, 0, 0)
        Me.LayoutControlItem10.Text = "Five Bedroom Rent"
        Me.LayoutControlItem10.TextSize = New System.Drawing.Size(100, 20)
        '
        'EmptySpaceItem8
        '
        Me.EmptySpaceItem8.CustomizationFormText = "EmptySpaceItem8"
        Me.EmptySpaceItem8.Location = New System.Drawing.Point(98, 217)
        Me.EmptySpaceItem8.Name = "EmptySpaceItem8"
        Me.EmptySpaceItem8.Padding = New DevExpress.XtraLayout.Utils.Padding(5, 5, 5, 5)
        Me.EmptySpaceItem8.Size = New System.Drawing.Size(420, 69)
        Me.EmptySpaceItem8.Spacing = New DevExpress.XtraLayout.Utils.Padding(0, 0, 0, 0)
        Me.EmptySpaceItem8.Text = "EmptySpaceItem8"
        Me.EmptySpaceItem8.TextSize = New System.Drawing.Size(0, 0)
        '
        'LayoutControlGroup3
        '
        Me.LayoutControlGroup3.CustomizationFormText = "Description"
        Me.LayoutControlGroup3.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.LayoutControlItem4})
        Me.LayoutControlGroup3.Location = New System.Drawing.Point(98, 286)
        Me.LayoutControlGroup3.Name = "LayoutControlGroup3"
        Me.LayoutControlGroup3.Padding = New DevExpress.XtraLayout.Utils.Padding(0, 0, 0, 0)
        Me.LayoutControlGroup3.Size = New System.Drawing.Size(420, 268)
        Me.LayoutControlGroup3.Spacing = New DevExpress.XtraLayout.Utils.Padding(2, 2, 2, 2)
        Me.LayoutControlGroup3.Text = "Description"
        '
        'LayoutControlItem4
        '
        Me.LayoutControlItem4.Control = Me.txtDescription
        Me.LayoutControlItem4.CustomizationFormText = "Description"
        Me.LayoutControlItem4.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControlItem4.Name = "LayoutControlItem4"
        Me.LayoutControlItem4.Padding = New DevExpress.XtraLayout.Utils.Padding(5, 5, 5, 5)
        Me.LayoutControlItem4.Size = New System.Drawing.Size(414, 244)
        Me.LayoutControlItem4.Spacing = New DevExpress.XtraLayout.Utils.Padding(0, 0, 0, 0)
        Me.LayoutControlItem4.Text = "Description"
        Me.LayoutControlItem4.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem4.TextToControlDistance = 0
        Me.LayoutControlItem4.TextVisible = False
        '
        'LayoutControlGroup2
        '
        Me.LayoutControlGroup2.CustomizationFormText = "Property"
        Me.LayoutControlGroup2.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.LayoutControlItem11, Me.LayoutControlItem2, Me.LayoutControlItem12, Me.LayoutControlItem19, Me.LayoutControlItem14, Me.LayoutControlItem15, Me.LayoutControlItem16, Me.LayoutControlItem17, Me.LayoutControlItem18})
        Me.LayoutControlGroup2.Location = New System.Drawing.Point(566, 62)
        Me.LayoutControlGroup2.Name = "LayoutControlGroup2"
        Me.LayoutControlGroup2.Padding = New DevExpress.XtraLayout.Utils.Padding(0, 0, 0, 0)
        Me.LayoutControlGroup2.Size = New System.Drawing.Size(330, 303)
        Me.LayoutControlGroup2.Spacing = New DevExpress.XtraLayout.Utils.Padding(2, 2, 2, 2)
        Me.LayoutControlGroup2.Text = "Average Property"
        '
        'LayoutControlItem11
        '
        Me.LayoutControlItem11.Control = Me.txtAveragePrice
        Me.LayoutControlItem11.CustomizationFormText = "Average House Price"
        Me.LayoutControlItem11.Location = New System.Drawing.Point(0, 31)
        Me.LayoutControlItem11.Name = "LayoutControlItem11"
        Me.LayoutControlItem11.Padding = New DevExpress.XtraLayout.Utils.Padding(5, 5, 5, 5)
        Me.LayoutControlItem11.Size = New System.Drawing.Size(324, 31)
        Me.LayoutControlItem11.Spacing = New DevExpress.XtraLayout.Utils.Padding(0, 0, 0, 0)
        Me.LayoutControlItem11.Text = "Average House Price"
        Me.LayoutControlItem11.TextSize = New System.Drawing.Size(100, 20)
        '
        'LayoutControlItem2
        '
        Me.LayoutControlItem2.Control = Me.txtDaysonmarket
        Me.LayoutControlItem2.CustomizationFormText = "Days On Market"
        Me.LayoutControlItem2.Location = New System.Drawing.Point(0, 62)
        Me.LayoutControlItem2.Name = "LayoutControlItem2"
        Me.LayoutControlItem2.Padding = New DevExpress.XtraLayout.Utils.Padding(5, 5, 5, 5)
        Me.LayoutControlItem2.Size = New System.Drawing.Size(324, 31)
        Me.LayoutControlItem2.Spacing = New DevExpress.XtraLayout.Utils.Padding(0, 0, 0, 0)
        Me.LayoutControlItem2.Text = "Days On Market"
        Me.LayoutControlItem2.TextSize = New System.Drawing.Size(100, 20)
        '
        'LayoutControlItem12
        '
        Me.LayoutControlItem12.Control = Me.txtYear
        Me.LayoutControlItem12.CustomizationFormText = "Year"
        Me.LayoutControlItem12.Location = New System.Drawing.Point(0, 93)
        Me.LayoutControlItem12.Name = "LayoutControlItem12"
        Me.LayoutControlItem12.Padding = New DevExpress.XtraLayout.Utils.Padding(5, 5, 5, 5)
        Me.LayoutControlItem12.Size = New System.Drawing.Size(324, 31)
        Me.LayoutControlItem12.Spacing = New DevExpress.XtraLayout.Utils.Padding(0, 0, 0, 0)
        Me.LayoutControlItem12.Text = "Year"
        Me.LayoutControlItem12.TextSize = New System.Drawing.Size(100, 20)
        '
        'LayoutControlItem19
        '
        Me.LayoutControlItem19.Control = Me.UiPropertyType1
        Me.LayoutControlItem19.CustomizationFormText = "Property Type"
        Me.LayoutControlItem19.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControlItem19.Name = "LayoutControlItem19"
        Me.LayoutControlItem19.Padding = New DevExpress.XtraLayout.Utils.Padding(5, 5, 5, 5)
        Me.LayoutControlItem19.Size = New System.Drawing.Size(324, 31)
        Me.LayoutControlItem19.Spacing = New DevExpress.XtraLayout.Utils.Padding(0, 0, 0, 0)
        Me.LayoutControlItem19.Text = "Property Type"
        Me.LayoutControlItem19.TextSize = New System.Drawing.Size(100, 20)
        '
        'LayoutControlItem14
        '
        Me.LayoutControlItem14.Control = Me.txtBathrooms
        Me.LayoutControlItem14.CustomizationFormText = "Bathrooms"
        Me.LayoutControlItem14.Location = New System.Drawing.Point(0, 124)
        Me.LayoutControlItem14.Name = "LayoutControlItem14"
        Me.LayoutControlItem14.Padding = New DevExpress.XtraLayout.Utils.Padding(5, 5, 5, 5)
        Me.LayoutControlItem14.Size = New System.Drawing.Size(324, 31)
        Me.LayoutControlItem14.Spacing = New DevExpress.XtraLayout.Utils.Padding(0, 0, 0, 0)
        Me.LayoutControlItem14.Text = "Bathrooms"
        Me.LayoutControlItem14.TextSize = New System.Drawing.Size(100, 20)
        '
        'LayoutControlItem15
        '
        Me.LayoutControlItem15.Control = Me.txtBedrooms
        Me.LayoutControlItem15.CustomizationFormText = "Bedrooms"
        Me.LayoutControlItem15.Location = New System.Drawing.Point(0, 155)
        Me.LayoutControlItem15.Name = "LayoutControlItem15"
        Me.LayoutControlItem15.Padding = New DevExpress.XtraLayout.Utils.Padding(5, 5, 5, 5)
        Me.LayoutControlItem15.Size = New System.Drawing.Size(324, 31)
        Me.LayoutControlItem15.Spacing = New DevExpress.XtraLayout.Utils.Padding(0, 0, 0, 0)
        Me.LayoutControlItem15.Text = "Bedrooms"
        Me.LayoutControlItem15.TextSize = New System.Drawing.Size(100, 20)
        '
        'LayoutControlItem16
        '
        Me.LayoutControlItem16.Control = Me.txtSquareFeet
        Me.LayoutControlItem16.CustomizationFormText = "Square Feet"
        Me.LayoutControlItem16.Location = New System.Drawing.Point(0, 186)
        Me.LayoutControlItem16.Name = "LayoutControlItem16"
        Me.LayoutControlItem16.Padding = New DevExpress.XtraLayout.Utils.Padding(5, 5, 5, 5)
        Me.LayoutControlItem16.Size = New System.Drawing.Size(324, 31)
        Me.LayoutControlItem16.Spacing = New DevExpress.XtraLayout.Utils.Padding(0, 0, 0, 0)
        Me.LayoutControlItem16.Text = "Square Feet"
        Me.LayoutControlItem16.TextSize = New System.Drawing.Size(100, 20)
        '
        'LayoutControlItem17
        '
        Me.LayoutControlItem17.Control = Me.txtTaxes
        Me.LayoutControlItem17.CustomizationFormText = "Taxes"
        Me.LayoutControlItem17.Location = New System.Drawing.Point(0, 217)
        Me.LayoutControlItem17.Name = "LayoutControlItem17"
        Me.LayoutControlItem17.Padding = New DevExpress.XtraLayout.Utils.Padding(5, 5, 5, 5)
        Me.LayoutControlItem17.Size = New System.Drawing.Size(324, 31)
        Me.LayoutControlItem17.Spacing = New DevExpress.XtraLayout.Utils.Padding(0, 0, 0, 0)
        Me.LayoutControlItem17.Text = "Taxes"
        Me.LayoutControlItem17.TextSize = New System.Drawing.Size(100, 20)
        '
        'LayoutControlItem18
        '
        Me.LayoutControlItem18.Control = Me.txtInsurance
        Me.LayoutControlItem18.CustomizationFormText = "Insurance"
        Me.LayoutControlItem18.Location = New System.Drawing.Point(0, 248)
        Me.LayoutControlItem18.Name = "LayoutControlItem18"
        Me.LayoutControlItem18.Padding = New DevExpress.XtraLayout.Utils.Padding(5, 5, 5, 5)
        Me.LayoutControlItem18.Size = New System.Drawing.Size(324, 31)
        Me.LayoutControlItem18.Spacing = New DevExpress.XtraLayout.Utils.Padding(0, 0, 0, 0)
        Me.LayoutControlItem18.Text = "Insurance"
        Me.LayoutControlItem18.TextSize = New System.Drawing.Size(100, 20)
        '
        'EmptySpaceItem6
        '
        Me.EmptySpaceItem6.CustomizationFormText = "EmptySpaceItem6"
        Me.EmptySpaceItem6.Location = New System.Drawing.Point(566, 365)
        Me.EmptySpaceItem6.Name = "EmptySpaceItem6"
        Me.EmptySpaceItem6.Padding = New DevExpress.XtraLayout.Utils.Padding(5, 5, 5, 5)
        Me.EmptySpaceItem6.Size = New System.Drawing.Size(330, 10)
        Me.EmptySpaceItem6.Spacing = New DevExpress.XtraLayout.Utils.Padding(0, 0, 0, 0)
        Me.EmptySpaceItem6.Text = "EmptySpaceItem6"
        Me.EmptySpaceItem6.TextSize = New System.Drawing.Size(0, 0)
        '
        'txtZip
        '
        Me.txtZip.Location = New System.Drawing.Point(210, 162)
        Me.txtZip.Name = "txtZip"
        Me.txtZip.Size = New System.Drawing.Size(304, 20)
        Me.txtZip.StyleController = Me.LayoutControl1
        Me.txtZip.TabIndex = 14
        '
        'LayoutControlItem20
        '
        Me.LayoutControlItem20.Control = Me.txtZip
        Me.LayoutControlItem20.CustomizationFormText = "Zip"
        Me.LayoutControlItem20.Location = New System.Drawing.Point(98, 155)
        Me.LayoutControlItem20.Name = "LayoutControlItem20"
        Me.LayoutControlItem20.Padding = New DevExpress.XtraLayout.Utils.Padding(5, 5, 5, 5)
        Me.LayoutControlItem20.Size = New System.Drawing.Size(420, 31)
        Me.LayoutControlItem20.Spacing = New DevExpress.XtraLayout.Utils.Padding(0, 0, 0, 0)
        Me.LayoutControlItem20.Text = "Zip"
        Me.LayoutControlItem20.TextSize = New System.Drawing.Size(100, 20)
        '
        'uiArea
        '
        Me.Controls.Add(Me.LayoutControl1)
        Me.Name = "uiArea"
        CType(Me.LayoutControl1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.LayoutControl1.ResumeLayout(False)
        CType(Me.txtInsurance.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtTaxes.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtSquareFeet.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtBedrooms.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtBathrooms.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtDescription.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtYear.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtAveragePrice.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtFiveBedRent.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtFourBedRent.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtThreeBedRent.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtTwoBedRent.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtOneBedRent.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtState.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtAverageSalary.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtDaysonmarket.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtArea.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlGroup1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem5, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem4, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem5, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem13, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlGroup4, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem6, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem7, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem8, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem9, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem10, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem8, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlGroup3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem4, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlGroup2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem11, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem12, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem19, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem14, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem15, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem16, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem17, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem18, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem6, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtZip.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem20, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents LayoutControl1 As DevExpress.XtraLayout.LayoutControl
    Friend WithEvents LayoutControlGroup1 As DevExpress.XtraLayout.LayoutControlGroup
    Friend WithEvents txtArea As DevExpress.XtraEditors.TextEdit
    Friend WithEvents EmptySpaceItem2 As DevExpress.XtraLayout.EmptySpaceItem
    Friend WithEvents EmptySpaceItem3 As DevExpress.XtraLayout.EmptySpaceItem
    Friend WithEvents EmptySpaceItem5 As DevExpress.XtraLayout.EmptySpaceItem
    Friend WithEvents EmptySpaceItem1 As DevExpress.XtraLayout.EmptySpaceItem
    Friend WithEvents EmptySpaceItem4 As DevExpress.XtraLayout.EmptySpaceItem
    Friend WithEvents LayoutControlItem1 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents txtAverageSalary As DevExpress.XtraEditors.TextEdit
    Friend WithEvents txtDaysonmarket As DevExpress.XtraEditors.SpinEdit
    Friend WithEvents LayoutControlItem2 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents LayoutControlItem3 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents txtYear As DevExpress.XtraEditors.TextEdit
    Friend WithEvents txtAveragePrice As DevExpress.XtraEditors.TextEdit
    Friend WithEvents txtFiveBedRent As DevExpress.XtraEditors.TextEdit
    Friend WithEvents txtFourBedRent As DevExpress.XtraEditors.TextEdit
    Friend WithEvents txtThreeBedRent As DevExpress.XtraEditors.TextEdit
    Friend WithEvents txtTwoBedRent As DevExpress.XtraEditors.TextEdit
    Friend WithEvents txtOneBedRent As DevExpress.XtraEditors.TextEdit
    Friend WithEvents txtState As DevExpress.XtraEditors.TextEdit
    Friend WithEvents LayoutControlItem5 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents LayoutControlItem6 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents LayoutControlItem7 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents LayoutControlItem8 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents LayoutControlItem9 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents LayoutControlItem10 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents LayoutControlGroup2 As DevExpress.XtraLayout.LayoutControlGroup
    Friend WithEvents LayoutControlItem11 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents LayoutControlItem12 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents txtDescription As DevExpress.XtraEditors.MemoEdit
    Friend WithEvents txtCity As uiCityTextButton
    Friend WithEvents LayoutControlItem13 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents LayoutControlGroup3 As DevExpress.XtraLayout.LayoutControlGroup
    Friend WithEvents LayoutControlItem4 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents EmptySpaceItem6 As DevExpress.XtraLayout.EmptySpaceItem
    Friend WithEvents LayoutControlGroup4 As DevExpress.XtraLayout.LayoutControlGroup
    Friend WithEvents EmptySpaceItem8 As DevExpress.XtraLayout.EmptySpaceItem
    Protected WithEvents UiPropertyType1 As AlneLio.RealEstate.BelnoZo.uiPropertyTypeTextButton
    Friend WithEvents LayoutControlItem19 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents txtBathrooms As DevExpress.XtraEditors.TextEdit
    Friend WithEvents LayoutControlItem14 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents txtBedrooms As DevExpress.XtraEditors.TextEdit
    Friend WithEvents LayoutControlItem15 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents txtInsurance As DevExpress.XtraEditors.TextEdit
    Friend WithEvents txtTaxes As DevExpress.XtraEditors.TextEdit
    Friend WithEvents txtSquareFeet As DevExpress.XtraEditors.TextEdit
    Friend WithEvents LayoutControlItem16 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents LayoutControlItem17 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents LayoutControlItem18 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents txtZip As DevExpress.XtraEditors.TextEdit
    Friend WithEvents LayoutControlItem20 As DevExpress.XtraLayout.LayoutControlItem
End Class
