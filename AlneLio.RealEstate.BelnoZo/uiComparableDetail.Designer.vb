Imports AlneLio.RealEstate.Data.TypedListClasses

<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class uiComparableDetail
    Inherits DevExpress.XtraEditors.XtraUserControl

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
        Me.txtDOM = New DevExpress.XtraEditors.SpinEdit()
        Me.txtMLSNumber = New DevExpress.XtraEditors.TextEdit()
        Me.txtPriceSold = New DevExpress.XtraEditors.TextEdit()
        Me.txtListingPrice = New DevExpress.XtraEditors.TextEdit()
        Me.txtSoldDate = New DevExpress.XtraEditors.DateEdit()
        Me.txtListingDate = New DevExpress.XtraEditors.DateEdit()
        Me.txtZip = New DevExpress.XtraEditors.TextEdit()
        Me.txtState = New DevExpress.XtraEditors.TextEdit()
        Me.txtCity = New AlneLio.RealEstate.BelnoZo.uiCityTextButton()
        Me.txtAddress = New DevExpress.XtraEditors.TextEdit()
        Me.txtCounty = New DevExpress.XtraEditors.TextEdit()
        Me.UiAreaTextButton1 = New AlneLio.RealEstate.BelnoZo.uiAreaTextButton()
        Me.UiPropertyStyleTextButton1 = New AlneLio.RealEstate.BelnoZo.uiPropertyStyleTextButton()
        Me.UiPropertyType1 = New AlneLio.RealEstate.BelnoZo.uiPropertyTypeTextButton()
        Me.txtTaxAssessment = New DevExpress.XtraEditors.TextEdit()
        Me.txtTotalRms = New DevExpress.XtraEditors.TextEdit()
        Me.txtGarage = New DevExpress.XtraEditors.TextEdit()
        Me.txtYear = New DevExpress.XtraEditors.TextEdit()
        Me.txtExterior = New DevExpress.XtraEditors.TextEdit()
        Me.txtBedrooms = New DevExpress.XtraEditors.TextEdit()
        Me.txtFoundation = New DevExpress.XtraEditors.TextEdit()
        Me.txtBathrooms = New DevExpress.XtraEditors.TextEdit()
        Me.txtCooling = New DevExpress.XtraEditors.TextEdit()
        Me.txtHeating = New DevExpress.XtraEditors.TextEdit()
        Me.txtSqFeet = New DevExpress.XtraEditors.TextEdit()
        Me.txtTaxes = New DevExpress.XtraEditors.TextEdit()
        Me.txtInsurance = New DevExpress.XtraEditors.TextEdit()
        Me.txtLotSize = New DevExpress.XtraEditors.TextEdit()
        Me.LayoutControlGroup1 = New DevExpress.XtraLayout.LayoutControlGroup()
        Me.LayoutControlItem1 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.LayoutControlItem2 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.LayoutControlItem5 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.LayoutControlItem7 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.LayoutControlItem8 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.EmptySpaceItem6 = New DevExpress.XtraLayout.EmptySpaceItem()
        Me.EmptySpaceItem9 = New DevExpress.XtraLayout.EmptySpaceItem()
        Me.LayoutControlItem10 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.LayoutControlItem11 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.LayoutControlItem14 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.LayoutControlItem12 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.LayoutControlItem13 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.EmptySpaceItem13 = New DevExpress.XtraLayout.EmptySpaceItem()
        Me.LayoutControlItem9 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.LayoutControlItem6 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.LayoutControlItem4 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.LayoutControlItem18 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.EmptySpaceItem2 = New DevExpress.XtraLayout.EmptySpaceItem()
        Me.EmptySpaceItem1 = New DevExpress.XtraLayout.EmptySpaceItem()
        Me.EmptySpaceItem5 = New DevExpress.XtraLayout.EmptySpaceItem()
        Me.LayoutControlItem3 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.EmptySpaceItem4 = New DevExpress.XtraLayout.EmptySpaceItem()
        Me.LayoutControlItem16 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.LayoutControlItem19 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.EmptySpaceItem8 = New DevExpress.XtraLayout.EmptySpaceItem()
        Me.LayoutControlItem21 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.LayoutControlItem23 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.LayoutControlItem24 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.LayoutControlItem25 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.LayoutControlItem26 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.LayoutControlItem20 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.LayoutControlItem27 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.EmptySpaceItem3 = New DevExpress.XtraLayout.EmptySpaceItem()
        Me.LayoutControlItem17 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.LayoutControlItem22 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.LayoutControlItem28 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.LayoutControlItem29 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.EmptySpaceItem7 = New DevExpress.XtraLayout.EmptySpaceItem()
        CType(Me.LayoutControl1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.LayoutControl1.SuspendLayout()
        CType(Me.txtDOM.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtMLSNumber.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtPriceSold.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtListingPrice.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtSoldDate.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtListingDate.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtZip.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtState.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtAddress.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtCounty.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtTaxAssessment.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtTotalRms.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtGarage.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtYear.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtExterior.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtBedrooms.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtFoundation.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtBathrooms.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtCooling.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtHeating.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtSqFeet.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtTaxes.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtInsurance.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtLotSize.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlGroup1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem5, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem7, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem8, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem6, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem9, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem10, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem11, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem14, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem12, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem13, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem13, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem9, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem6, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem4, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem18, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem5, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem4, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem16, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem19, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem8, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem21, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem23, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem24, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem25, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem26, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem20, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem27, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem17, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem22, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem28, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem29, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem7, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'LayoutControl1
        '
        Me.LayoutControl1.Controls.Add(Me.txtDOM)
        Me.LayoutControl1.Controls.Add(Me.txtMLSNumber)
        Me.LayoutControl1.Controls.Add(Me.txtPriceSold)
        Me.LayoutControl1.Controls.Add(Me.txtListingPrice)
        Me.LayoutControl1.Controls.Add(Me.txtSoldDate)
        Me.LayoutControl1.Controls.Add(Me.txtListingDate)
        Me.LayoutControl1.Controls.Add(Me.txtZip)
        Me.LayoutControl1.Controls.Add(Me.txtState)
        Me.LayoutControl1.Controls.Add(Me.txtCity)
        Me.LayoutControl1.Controls.Add(Me.txtAddress)
        Me.LayoutControl1.Controls.Add(Me.txtCounty)
        Me.LayoutControl1.Controls.Add(Me.UiAreaTextButton1)
        Me.LayoutControl1.Controls.Add(Me.UiPropertyStyleTextButton1)
        Me.LayoutControl1.Controls.Add(Me.UiPropertyType1)
        Me.LayoutControl1.Controls.Add(Me.txtTaxAssessment)
        Me.LayoutControl1.Controls.Add(Me.txtTotalRms)
        Me.LayoutControl1.Controls.Add(Me.txtGarage)
        Me.LayoutControl1.Controls.Add(Me.txtYear)
        Me.LayoutControl1.Controls.Add(Me.txtExterior)
        Me.LayoutControl1.Controls.Add(Me.txtBedrooms)
        Me.LayoutControl1.Controls.Add(Me.txtFoundation)
        Me.LayoutControl1.Controls.Add(Me.txtBathrooms)
        Me.LayoutControl1.Controls.Add(Me.txtCooling)
        Me.LayoutControl1.Controls.Add(Me.txtHeating)
        Me.LayoutControl1.Controls.Add(Me.txtSqFeet)
        Me.LayoutControl1.Controls.Add(Me.txtTaxes)
        Me.LayoutControl1.Controls.Add(Me.txtInsurance)
        Me.LayoutControl1.Controls.Add(Me.txtLotSize)
        Me.LayoutControl1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.LayoutControl1.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControl1.Name = "LayoutControl1"
        Me.LayoutControl1.OptionsFocus.MoveFocusDirection = DevExpress.XtraLayout.MoveFocusDirection.DownThenAcross
        Me.LayoutControl1.Root = Me.LayoutControlGroup1
        Me.LayoutControl1.Size = New System.Drawing.Size(994, 632)
        Me.LayoutControl1.TabIndex = 0
        Me.LayoutControl1.Text = "LayoutControl1"
        '
        'txtDOM
        '
        Me.txtDOM.EditValue = New Decimal(New Integer() {0, 0, 0, 0})
        Me.txtDOM.Location = New System.Drawing.Point(236, 200)
        Me.txtDOM.Name = "txtDOM"
        Me.txtDOM.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton()})
        Me.txtDOM.Properties.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.txtDOM.Properties.EditFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.txtDOM.Properties.NullText = "0"
        Me.txtDOM.Size = New System.Drawing.Size(242, 20)
        Me.txtDOM.StyleController = Me.LayoutControl1
        Me.txtDOM.TabIndex = 26
        '
        'txtMLSNumber
        '
        Me.txtMLSNumber.Location = New System.Drawing.Point(236, 169)
        Me.txtMLSNumber.Name = "txtMLSNumber"
        Me.txtMLSNumber.Size = New System.Drawing.Size(242, 20)
        Me.txtMLSNumber.StyleController = Me.LayoutControl1
        Me.txtMLSNumber.TabIndex = 25
        '
        'txtPriceSold
        '
        Me.txtPriceSold.Location = New System.Drawing.Point(236, 324)
        Me.txtPriceSold.Name = "txtPriceSold"
        Me.txtPriceSold.Properties.DisplayFormat.FormatString = "c2"
        Me.txtPriceSold.Properties.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.txtPriceSold.Properties.EditFormat.FormatString = "c2"
        Me.txtPriceSold.Properties.EditFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.txtPriceSold.Properties.Mask.EditMask = "c2"
        Me.txtPriceSold.Properties.Mask.MaskType = DevExpress.XtraEditors.Mask.MaskType.Numeric
        Me.txtPriceSold.Properties.Mask.UseMaskAsDisplayFormat = True
        Me.txtPriceSold.Properties.NullText = "0"
        Me.txtPriceSold.Size = New System.Drawing.Size(242, 20)
        Me.txtPriceSold.StyleController = Me.LayoutControl1
        Me.txtPriceSold.TabIndex = 24
        '
        'txtListingPrice
        '
        Me.txtListingPrice.Location = New System.Drawing.Point(236, 262)
        Me.txtListingPrice.Name = "txtListingPrice"
        Me.txtListingPrice.Properties.DisplayFormat.FormatString = "c2"
        Me.txtListingPrice.Properties.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.txtListingPrice.Properties.EditFormat.FormatString = "c2"
        Me.txtListingPrice.Properties.EditFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.txtListingPrice.Properties.Mask.EditMask = "c2"
        Me.txtListingPrice.Properties.Mask.MaskType = DevExpress.XtraEditors.Mask.MaskType.Numeric
        Me.txtListingPrice.Properties.Mask.UseMaskAsDisplayFormat = True
        Me.txtListingPrice.Properties.NullText = "0"
        Me.txtListingPrice.Size = New System.Drawing.Size(242, 20)
        Me.txtListingPrice.StyleController = Me.LayoutControl1
        Me.txtListingPrice.TabIndex = 23
        '
        'txtSoldDate
        '
        Me.txtSoldDate.EditValue = Nothing
        Me.txtSoldDate.Location = New System.Drawing.Point(236, 293)
        Me.txtSoldDate.Name = "txtSoldDate"
        Me.txtSoldDate.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.txtSoldDate.Size = New System.Drawing.Size(242, 20)
        Me.txtSoldDate.StyleController = Me.LayoutControl1
        Me.txtSoldDate.TabIndex = 22
        '
        'txtListingDate
        '
        Me.txtListingDate.EditValue = Nothing
        Me.txtListingDate.Location = New System.Drawing.Point(236, 231)
        Me.txtListingDate.Name = "txtListingDate"
        Me.txtListingDate.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.txtListingDate.Size = New System.Drawing.Size(242, 20)
        Me.txtListingDate.StyleController = Me.LayoutControl1
        Me.txtListingDate.TabIndex = 21
        '
        'txtZip
        '
        Me.txtZip.Location = New System.Drawing.Point(404, 434)
        Me.txtZip.Name = "txtZip"
        Me.txtZip.Size = New System.Drawing.Size(74, 20)
        Me.txtZip.StyleController = Me.LayoutControl1
        Me.txtZip.TabIndex = 9
        '
        'txtState
        '
        Me.txtState.Location = New System.Drawing.Point(236, 434)
        Me.txtState.Name = "txtState"
        Me.txtState.Size = New System.Drawing.Size(74, 20)
        Me.txtState.StyleController = Me.LayoutControl1
        Me.txtState.TabIndex = 8
        '
        'txtCity
        '
        Me.txtCity.Location = New System.Drawing.Point(236, 403)
        Me.txtCity.Name = "txtCity"
        Me.txtCity.SelectedText = ""
        Me.txtCity.Size = New System.Drawing.Size(242, 20)
        Me.txtCity.TabIndex = 7
        '
        'txtAddress
        '
        Me.txtAddress.Location = New System.Drawing.Point(236, 372)
        Me.txtAddress.Name = "txtAddress"
        Me.txtAddress.Size = New System.Drawing.Size(242, 20)
        Me.txtAddress.StyleController = Me.LayoutControl1
        Me.txtAddress.TabIndex = 6
        '
        'txtCounty
        '
        Me.txtCounty.EditValue = ""
        Me.txtCounty.Location = New System.Drawing.Point(236, 465)
        Me.txtCounty.Name = "txtCounty"
        Me.txtCounty.Size = New System.Drawing.Size(242, 20)
        Me.txtCounty.StyleController = Me.LayoutControl1
        Me.txtCounty.TabIndex = 5
        '
        'UiAreaTextButton1
        '
        Me.UiAreaTextButton1.Area = ""
        Me.UiAreaTextButton1.Location = New System.Drawing.Point(236, 124)
        Me.UiAreaTextButton1.Name = "UiAreaTextButton1"
        Me.UiAreaTextButton1.Size = New System.Drawing.Size(242, 20)
        Me.UiAreaTextButton1.TabIndex = 3
        '
        'UiPropertyStyleTextButton1
        '
        Me.UiPropertyStyleTextButton1.Location = New System.Drawing.Point(236, 93)
        Me.UiPropertyStyleTextButton1.Name = "UiPropertyStyleTextButton1"
        Me.UiPropertyStyleTextButton1.SelectedText = ""
        Me.UiPropertyStyleTextButton1.Size = New System.Drawing.Size(242, 20)
        Me.UiPropertyStyleTextButton1.TabIndex = 1
        '
        'UiPropertyType1
        '
        Me.UiPropertyType1.Location = New System.Drawing.Point(236, 62)
        Me.UiPropertyType1.Name = "UiPropertyType1"
        Me.UiPropertyType1.SelectedText = ""
        Me.UiPropertyType1.Size = New System.Drawing.Size(242, 20)
        Me.UiPropertyType1.TabIndex = 0
        '
        'txtTaxAssessment
        '
        Me.txtTaxAssessment.EditValue = ""
        Me.txtTaxAssessment.Location = New System.Drawing.Point(626, 124)
        Me.txtTaxAssessment.Name = "txtTaxAssessment"
        Me.txtTaxAssessment.Properties.Mask.EditMask = "c2"
        Me.txtTaxAssessment.Properties.Mask.MaskType = DevExpress.XtraEditors.Mask.MaskType.Numeric
        Me.txtTaxAssessment.Properties.Mask.UseMaskAsDisplayFormat = True
        Me.txtTaxAssessment.Properties.NullText = "0"
        Me.txtTaxAssessment.Size = New System.Drawing.Size(222, 20)
        Me.txtTaxAssessment.StyleController = Me.LayoutControl1
        Me.txtTaxAssessment.TabIndex = 9
        '
        'txtTotalRms
        '
        Me.txtTotalRms.EditValue = ""
        Me.txtTotalRms.Location = New System.Drawing.Point(626, 248)
        Me.txtTotalRms.Name = "txtTotalRms"
        Me.txtTotalRms.Properties.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.txtTotalRms.Properties.EditFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.txtTotalRms.Properties.Mask.EditMask = "n0"
        Me.txtTotalRms.Properties.Mask.MaskType = DevExpress.XtraEditors.Mask.MaskType.Numeric
        Me.txtTotalRms.Properties.Mask.UseMaskAsDisplayFormat = True
        Me.txtTotalRms.Properties.MaxLength = 10
        Me.txtTotalRms.Properties.NullText = "0"
        Me.txtTotalRms.Size = New System.Drawing.Size(117, 20)
        Me.txtTotalRms.StyleController = Me.LayoutControl1
        Me.txtTotalRms.TabIndex = 13
        '
        'txtGarage
        '
        Me.txtGarage.EditValue = ""
        Me.txtGarage.Location = New System.Drawing.Point(626, 465)
        Me.txtGarage.Name = "txtGarage"
        Me.txtGarage.Size = New System.Drawing.Size(222, 20)
        Me.txtGarage.StyleController = Me.LayoutControl1
        Me.txtGarage.TabIndex = 19
        '
        'txtYear
        '
        Me.txtYear.EditValue = ""
        Me.txtYear.Location = New System.Drawing.Point(626, 155)
        Me.txtYear.Name = "txtYear"
        Me.txtYear.Size = New System.Drawing.Size(117, 20)
        Me.txtYear.StyleController = Me.LayoutControl1
        Me.txtYear.TabIndex = 10
        '
        'txtExterior
        '
        Me.txtExterior.EditValue = ""
        Me.txtExterior.Location = New System.Drawing.Point(626, 434)
        Me.txtExterior.Name = "txtExterior"
        Me.txtExterior.Size = New System.Drawing.Size(222, 20)
        Me.txtExterior.StyleController = Me.LayoutControl1
        Me.txtExterior.TabIndex = 18
        '
        'txtBedrooms
        '
        Me.txtBedrooms.EditValue = ""
        Me.txtBedrooms.Location = New System.Drawing.Point(626, 186)
        Me.txtBedrooms.Name = "txtBedrooms"
        Me.txtBedrooms.Properties.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.txtBedrooms.Properties.EditFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.txtBedrooms.Properties.Mask.EditMask = "n0"
        Me.txtBedrooms.Properties.Mask.MaskType = DevExpress.XtraEditors.Mask.MaskType.Numeric
        Me.txtBedrooms.Properties.Mask.UseMaskAsDisplayFormat = True
        Me.txtBedrooms.Properties.MaxLength = 3
        Me.txtBedrooms.Properties.NullText = "0"
        Me.txtBedrooms.Size = New System.Drawing.Size(117, 20)
        Me.txtBedrooms.StyleController = Me.LayoutControl1
        Me.txtBedrooms.TabIndex = 11
        '
        'txtFoundation
        '
        Me.txtFoundation.EditValue = ""
        Me.txtFoundation.Location = New System.Drawing.Point(626, 403)
        Me.txtFoundation.Name = "txtFoundation"
        Me.txtFoundation.Size = New System.Drawing.Size(222, 20)
        Me.txtFoundation.StyleController = Me.LayoutControl1
        Me.txtFoundation.TabIndex = 17
        '
        'txtBathrooms
        '
        Me.txtBathrooms.EditValue = ""
        Me.txtBathrooms.Location = New System.Drawing.Point(626, 217)
        Me.txtBathrooms.Name = "txtBathrooms"
        Me.txtBathrooms.Properties.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.txtBathrooms.Properties.EditFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.txtBathrooms.Properties.Mask.EditMask = "n0"
        Me.txtBathrooms.Properties.Mask.MaskType = DevExpress.XtraEditors.Mask.MaskType.Numeric
        Me.txtBathrooms.Properties.Mask.UseMaskAsDisplayFormat = True
        Me.txtBathrooms.Properties.MaxLength = 3
        Me.txtBathrooms.Properties.NullText = "0"
        Me.txtBathrooms.Size = New System.Drawing.Size(117, 20)
        Me.txtBathrooms.StyleController = Me.LayoutControl1
        Me.txtBathrooms.TabIndex = 12
        '
        'txtCooling
        '
        Me.txtCooling.EditValue = ""
        Me.txtCooling.Location = New System.Drawing.Point(626, 372)
        Me.txtCooling.Name = "txtCooling"
        Me.txtCooling.Size = New System.Drawing.Size(222, 20)
        Me.txtCooling.StyleController = Me.LayoutControl1
        Me.txtCooling.TabIndex = 16
        '
        'txtHeating
        '
        Me.txtHeating.EditValue = ""
        Me.txtHeating.Location = New System.Drawing.Point(626, 341)
        Me.txtHeating.Name = "txtHeating"
        Me.txtHeating.Size = New System.Drawing.Size(222, 20)
        Me.txtHeating.StyleController = Me.LayoutControl1
        Me.txtHeating.TabIndex = 15
        '
        'txtSqFeet
        '
        Me.txtSqFeet.EditValue = ""
        Me.txtSqFeet.Location = New System.Drawing.Point(626, 310)
        Me.txtSqFeet.Name = "txtSqFeet"
        Me.txtSqFeet.Properties.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.txtSqFeet.Properties.EditFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.txtSqFeet.Properties.Mask.EditMask = "n0"
        Me.txtSqFeet.Properties.Mask.MaskType = DevExpress.XtraEditors.Mask.MaskType.Numeric
        Me.txtSqFeet.Properties.Mask.UseMaskAsDisplayFormat = True
        Me.txtSqFeet.Size = New System.Drawing.Size(117, 20)
        Me.txtSqFeet.StyleController = Me.LayoutControl1
        Me.txtSqFeet.TabIndex = 8
        '
        'txtTaxes
        '
        Me.txtTaxes.EditValue = ""
        Me.txtTaxes.Location = New System.Drawing.Point(626, 93)
        Me.txtTaxes.Name = "txtTaxes"
        Me.txtTaxes.Properties.Mask.EditMask = "c2"
        Me.txtTaxes.Properties.Mask.MaskType = DevExpress.XtraEditors.Mask.MaskType.Numeric
        Me.txtTaxes.Properties.Mask.UseMaskAsDisplayFormat = True
        Me.txtTaxes.Properties.NullText = "0"
        Me.txtTaxes.Size = New System.Drawing.Size(222, 20)
        Me.txtTaxes.StyleController = Me.LayoutControl1
        Me.txtTaxes.TabIndex = 8
        '
        'txtInsurance
        '
        Me.txtInsurance.EditValue = ""
        Me.txtInsurance.Location = New System.Drawing.Point(626, 62)
        Me.txtInsurance.Name = "txtInsurance"
        Me.txtInsurance.Properties.Mask.EditMask = "c2"
        Me.txtInsurance.Properties.Mask.MaskType = DevExpress.XtraEditors.Mask.MaskType.Numeric
        Me.txtInsurance.Properties.Mask.UseMaskAsDisplayFormat = True
        Me.txtInsurance.Properties.NullText = "0"
        Me.txtInsurance.Size = New System.Drawing.Size(222, 20)
        Me.txtInsurance.StyleController = Me.LayoutControl1
        Me.txtInsurance.TabIndex = 7
        '
        'txtLotSize
        '
        Me.txtLotSize.EditValue = ""
        Me.txtLotSize.Location = New System.Drawing.Point(626, 279)
        Me.txtLotSize.Name = "txtLotSize"
        Me.txtLotSize.Properties.Mask.EditMask = "n0"
        Me.txtLotSize.Size = New System.Drawing.Size(117, 20)
        Me.txtLotSize.StyleController = Me.LayoutControl1
        Me.txtLotSize.TabIndex = 14
        '
        'LayoutControlGroup1
        '
        Me.LayoutControlGroup1.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.LayoutControlItem1, Me.LayoutControlItem2, Me.LayoutControlItem5, Me.LayoutControlItem7, Me.LayoutControlItem8, Me.EmptySpaceItem6, Me.EmptySpaceItem9, Me.LayoutControlItem10, Me.LayoutControlItem11, Me.LayoutControlItem14, Me.LayoutControlItem12, Me.LayoutControlItem13, Me.EmptySpaceItem13, Me.LayoutControlItem9, Me.LayoutControlItem6, Me.LayoutControlItem4, Me.LayoutControlItem18, Me.EmptySpaceItem2, Me.EmptySpaceItem1, Me.EmptySpaceItem5, Me.LayoutControlItem3, Me.EmptySpaceItem4, Me.LayoutControlItem16, Me.LayoutControlItem19, Me.EmptySpaceItem8, Me.LayoutControlItem21, Me.LayoutControlItem23, Me.LayoutControlItem24, Me.LayoutControlItem25, Me.LayoutControlItem26, Me.LayoutControlItem20, Me.LayoutControlItem27, Me.EmptySpaceItem3, Me.LayoutControlItem17, Me.LayoutControlItem22, Me.LayoutControlItem28, Me.LayoutControlItem29})
        Me.LayoutControlGroup1.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControlGroup1.Name = "LayoutControlGroup1"
        Me.LayoutControlGroup1.Padding = New DevExpress.XtraLayout.Utils.Padding(0, 0, 0, 0)
        Me.LayoutControlGroup1.Size = New System.Drawing.Size(994, 632)
        Me.LayoutControlGroup1.Spacing = New DevExpress.XtraLayout.Utils.Padding(0, 0, 0, 0)
        Me.LayoutControlGroup1.Text = "LayoutControlGroup1"
        Me.LayoutControlGroup1.TextVisible = False
        '
        'LayoutControlItem1
        '
        Me.LayoutControlItem1.Control = Me.txtInsurance
        Me.LayoutControlItem1.Location = New System.Drawing.Point(536, 55)
        Me.LayoutControlItem1.Name = "LayoutControlItem1"
        Me.LayoutControlItem1.Padding = New DevExpress.XtraLayout.Utils.Padding(5, 5, 5, 5)
        Me.LayoutControlItem1.Size = New System.Drawing.Size(316, 31)
        Me.LayoutControlItem1.Spacing = New DevExpress.XtraLayout.Utils.Padding(0, 0, 0, 0)
        Me.LayoutControlItem1.Text = "Insurance"
        Me.LayoutControlItem1.TextSize = New System.Drawing.Size(78, 20)
        Me.LayoutControlItem1.TextVisible = True
        '
        'LayoutControlItem2
        '
        Me.LayoutControlItem2.Control = Me.txtTaxes
        Me.LayoutControlItem2.Location = New System.Drawing.Point(536, 86)
        Me.LayoutControlItem2.Name = "LayoutControlItem2"
        Me.LayoutControlItem2.Padding = New DevExpress.XtraLayout.Utils.Padding(5, 5, 5, 5)
        Me.LayoutControlItem2.Size = New System.Drawing.Size(316, 31)
        Me.LayoutControlItem2.Spacing = New DevExpress.XtraLayout.Utils.Padding(0, 0, 0, 0)
        Me.LayoutControlItem2.Text = "Taxes"
        Me.LayoutControlItem2.TextSize = New System.Drawing.Size(78, 20)
        Me.LayoutControlItem2.TextVisible = True
        '
        'LayoutControlItem5
        '
        Me.LayoutControlItem5.Control = Me.txtTotalRms
        Me.LayoutControlItem5.Location = New System.Drawing.Point(536, 241)
        Me.LayoutControlItem5.Name = "LayoutControlItem5"
        Me.LayoutControlItem5.Padding = New DevExpress.XtraLayout.Utils.Padding(5, 5, 5, 5)
        Me.LayoutControlItem5.Size = New System.Drawing.Size(211, 31)
        Me.LayoutControlItem5.Spacing = New DevExpress.XtraLayout.Utils.Padding(0, 0, 0, 0)
        Me.LayoutControlItem5.Text = "Total Rooms"
        Me.LayoutControlItem5.TextSize = New System.Drawing.Size(78, 20)
        Me.LayoutControlItem5.TextVisible = True
        '
        'LayoutControlItem7
        '
        Me.LayoutControlItem7.Control = Me.txtLotSize
        Me.LayoutControlItem7.Location = New System.Drawing.Point(536, 272)
        Me.LayoutControlItem7.Name = "LayoutControlItem7"
        Me.LayoutControlItem7.Padding = New DevExpress.XtraLayout.Utils.Padding(5, 5, 5, 5)
        Me.LayoutControlItem7.Size = New System.Drawing.Size(211, 31)
        Me.LayoutControlItem7.Spacing = New DevExpress.XtraLayout.Utils.Padding(0, 0, 0, 0)
        Me.LayoutControlItem7.Text = "Lot Size"
        Me.LayoutControlItem7.TextSize = New System.Drawing.Size(78, 20)
        Me.LayoutControlItem7.TextVisible = True
        '
        'LayoutControlItem8
        '
        Me.LayoutControlItem8.Control = Me.txtSqFeet
        Me.LayoutControlItem8.Location = New System.Drawing.Point(536, 303)
        Me.LayoutControlItem8.Name = "LayoutControlItem8"
        Me.LayoutControlItem8.Padding = New DevExpress.XtraLayout.Utils.Padding(5, 5, 5, 5)
        Me.LayoutControlItem8.Size = New System.Drawing.Size(211, 31)
        Me.LayoutControlItem8.Spacing = New DevExpress.XtraLayout.Utils.Padding(0, 0, 0, 0)
        Me.LayoutControlItem8.Text = "Square Feet"
        Me.LayoutControlItem8.TextSize = New System.Drawing.Size(78, 20)
        Me.LayoutControlItem8.TextVisible = True
        '
        'EmptySpaceItem6
        '
        Me.EmptySpaceItem6.Location = New System.Drawing.Point(747, 148)
        Me.EmptySpaceItem6.Name = "EmptySpaceItem6"
        Me.EmptySpaceItem6.Padding = New DevExpress.XtraLayout.Utils.Padding(5, 5, 5, 5)
        Me.EmptySpaceItem6.ShowInCustomizationForm = False
        Me.EmptySpaceItem6.Size = New System.Drawing.Size(105, 124)
        Me.EmptySpaceItem6.Spacing = New DevExpress.XtraLayout.Utils.Padding(0, 0, 0, 0)
        Me.EmptySpaceItem6.Text = "EmptySpaceItem6"
        Me.EmptySpaceItem6.TextSize = New System.Drawing.Size(0, 0)
        '
        'EmptySpaceItem9
        '
        Me.EmptySpaceItem9.Location = New System.Drawing.Point(747, 272)
        Me.EmptySpaceItem9.Name = "EmptySpaceItem9"
        Me.EmptySpaceItem9.Padding = New DevExpress.XtraLayout.Utils.Padding(5, 5, 5, 5)
        Me.EmptySpaceItem9.ShowInCustomizationForm = False
        Me.EmptySpaceItem9.Size = New System.Drawing.Size(105, 62)
        Me.EmptySpaceItem9.Spacing = New DevExpress.XtraLayout.Utils.Padding(0, 0, 0, 0)
        Me.EmptySpaceItem9.Text = "EmptySpaceItem9"
        Me.EmptySpaceItem9.TextSize = New System.Drawing.Size(0, 0)
        '
        'LayoutControlItem10
        '
        Me.LayoutControlItem10.Control = Me.txtHeating
        Me.LayoutControlItem10.Location = New System.Drawing.Point(536, 334)
        Me.LayoutControlItem10.Name = "LayoutControlItem10"
        Me.LayoutControlItem10.Padding = New DevExpress.XtraLayout.Utils.Padding(5, 5, 5, 5)
        Me.LayoutControlItem10.Size = New System.Drawing.Size(316, 31)
        Me.LayoutControlItem10.Spacing = New DevExpress.XtraLayout.Utils.Padding(0, 0, 0, 0)
        Me.LayoutControlItem10.Text = "Heating"
        Me.LayoutControlItem10.TextSize = New System.Drawing.Size(78, 20)
        Me.LayoutControlItem10.TextVisible = True
        '
        'LayoutControlItem11
        '
        Me.LayoutControlItem11.Control = Me.txtCooling
        Me.LayoutControlItem11.Location = New System.Drawing.Point(536, 365)
        Me.LayoutControlItem11.Name = "LayoutControlItem11"
        Me.LayoutControlItem11.Padding = New DevExpress.XtraLayout.Utils.Padding(5, 5, 5, 5)
        Me.LayoutControlItem11.Size = New System.Drawing.Size(316, 31)
        Me.LayoutControlItem11.Spacing = New DevExpress.XtraLayout.Utils.Padding(0, 0, 0, 0)
        Me.LayoutControlItem11.Text = "Cooling"
        Me.LayoutControlItem11.TextSize = New System.Drawing.Size(78, 20)
        Me.LayoutControlItem11.TextVisible = True
        '
        'LayoutControlItem14
        '
        Me.LayoutControlItem14.Control = Me.txtGarage
        Me.LayoutControlItem14.Location = New System.Drawing.Point(536, 458)
        Me.LayoutControlItem14.Name = "LayoutControlItem14"
        Me.LayoutControlItem14.Padding = New DevExpress.XtraLayout.Utils.Padding(5, 5, 5, 5)
        Me.LayoutControlItem14.Size = New System.Drawing.Size(316, 31)
        Me.LayoutControlItem14.Spacing = New DevExpress.XtraLayout.Utils.Padding(0, 0, 0, 0)
        Me.LayoutControlItem14.Text = "Garage"
        Me.LayoutControlItem14.TextSize = New System.Drawing.Size(78, 20)
        Me.LayoutControlItem14.TextVisible = True
        '
        'LayoutControlItem12
        '
        Me.LayoutControlItem12.Control = Me.txtFoundation
        Me.LayoutControlItem12.Location = New System.Drawing.Point(536, 396)
        Me.LayoutControlItem12.Name = "LayoutControlItem12"
        Me.LayoutControlItem12.Padding = New DevExpress.XtraLayout.Utils.Padding(5, 5, 5, 5)
        Me.LayoutControlItem12.Size = New System.Drawing.Size(316, 31)
        Me.LayoutControlItem12.Spacing = New DevExpress.XtraLayout.Utils.Padding(0, 0, 0, 0)
        Me.LayoutControlItem12.Text = "Foundation"
        Me.LayoutControlItem12.TextSize = New System.Drawing.Size(78, 20)
        Me.LayoutControlItem12.TextVisible = True
        '
        'LayoutControlItem13
        '
        Me.LayoutControlItem13.Control = Me.txtExterior
        Me.LayoutControlItem13.Location = New System.Drawing.Point(536, 427)
        Me.LayoutControlItem13.Name = "LayoutControlItem13"
        Me.LayoutControlItem13.Padding = New DevExpress.XtraLayout.Utils.Padding(5, 5, 5, 5)
        Me.LayoutControlItem13.Size = New System.Drawing.Size(316, 31)
        Me.LayoutControlItem13.Spacing = New DevExpress.XtraLayout.Utils.Padding(0, 0, 0, 0)
        Me.LayoutControlItem13.Text = "Exterior"
        Me.LayoutControlItem13.TextSize = New System.Drawing.Size(78, 20)
        Me.LayoutControlItem13.TextVisible = True
        '
        'EmptySpaceItem13
        '
        Me.EmptySpaceItem13.Location = New System.Drawing.Point(852, 55)
        Me.EmptySpaceItem13.Name = "EmptySpaceItem13"
        Me.EmptySpaceItem13.Padding = New DevExpress.XtraLayout.Utils.Padding(5, 5, 5, 5)
        Me.EmptySpaceItem13.ShowInCustomizationForm = False
        Me.EmptySpaceItem13.Size = New System.Drawing.Size(140, 434)
        Me.EmptySpaceItem13.Spacing = New DevExpress.XtraLayout.Utils.Padding(0, 0, 0, 0)
        Me.EmptySpaceItem13.Text = "EmptySpaceItem13"
        Me.EmptySpaceItem13.TextSize = New System.Drawing.Size(0, 0)
        '
        'LayoutControlItem9
        '
        Me.LayoutControlItem9.Control = Me.txtBathrooms
        Me.LayoutControlItem9.Location = New System.Drawing.Point(536, 210)
        Me.LayoutControlItem9.Name = "LayoutControlItem9"
        Me.LayoutControlItem9.Padding = New DevExpress.XtraLayout.Utils.Padding(5, 5, 5, 5)
        Me.LayoutControlItem9.Size = New System.Drawing.Size(211, 31)
        Me.LayoutControlItem9.Spacing = New DevExpress.XtraLayout.Utils.Padding(0, 0, 0, 0)
        Me.LayoutControlItem9.Text = "Bathrooms"
        Me.LayoutControlItem9.TextSize = New System.Drawing.Size(78, 20)
        Me.LayoutControlItem9.TextVisible = True
        '
        'LayoutControlItem6
        '
        Me.LayoutControlItem6.Control = Me.txtBedrooms
        Me.LayoutControlItem6.Location = New System.Drawing.Point(536, 179)
        Me.LayoutControlItem6.Name = "LayoutControlItem6"
        Me.LayoutControlItem6.Padding = New DevExpress.XtraLayout.Utils.Padding(5, 5, 5, 5)
        Me.LayoutControlItem6.Size = New System.Drawing.Size(211, 31)
        Me.LayoutControlItem6.Spacing = New DevExpress.XtraLayout.Utils.Padding(0, 0, 0, 0)
        Me.LayoutControlItem6.Text = "Bedrooms"
        Me.LayoutControlItem6.TextSize = New System.Drawing.Size(78, 20)
        Me.LayoutControlItem6.TextVisible = True
        '
        'LayoutControlItem4
        '
        Me.LayoutControlItem4.Control = Me.txtYear
        Me.LayoutControlItem4.Location = New System.Drawing.Point(536, 148)
        Me.LayoutControlItem4.Name = "LayoutControlItem4"
        Me.LayoutControlItem4.Padding = New DevExpress.XtraLayout.Utils.Padding(5, 5, 5, 5)
        Me.LayoutControlItem4.Size = New System.Drawing.Size(211, 31)
        Me.LayoutControlItem4.Spacing = New DevExpress.XtraLayout.Utils.Padding(0, 0, 0, 0)
        Me.LayoutControlItem4.Text = "Year"
        Me.LayoutControlItem4.TextSize = New System.Drawing.Size(78, 20)
        Me.LayoutControlItem4.TextVisible = True
        '
        'LayoutControlItem18
        '
        Me.LayoutControlItem18.Control = Me.txtTaxAssessment
        Me.LayoutControlItem18.Location = New System.Drawing.Point(536, 117)
        Me.LayoutControlItem18.Name = "LayoutControlItem18"
        Me.LayoutControlItem18.Padding = New DevExpress.XtraLayout.Utils.Padding(5, 5, 5, 5)
        Me.LayoutControlItem18.Size = New System.Drawing.Size(316, 31)
        Me.LayoutControlItem18.Spacing = New DevExpress.XtraLayout.Utils.Padding(0, 0, 0, 0)
        Me.LayoutControlItem18.Text = "Tax Assessment"
        Me.LayoutControlItem18.TextSize = New System.Drawing.Size(78, 20)
        Me.LayoutControlItem18.TextVisible = True
        '
        'EmptySpaceItem2
        '
        Me.EmptySpaceItem2.Location = New System.Drawing.Point(0, 489)
        Me.EmptySpaceItem2.Name = "EmptySpaceItem2"
        Me.EmptySpaceItem2.Padding = New DevExpress.XtraLayout.Utils.Padding(5, 5, 5, 5)
        Me.EmptySpaceItem2.ShowInCustomizationForm = False
        Me.EmptySpaceItem2.Size = New System.Drawing.Size(992, 141)
        Me.EmptySpaceItem2.Spacing = New DevExpress.XtraLayout.Utils.Padding(0, 0, 0, 0)
        Me.EmptySpaceItem2.Text = "EmptySpaceItem2"
        Me.EmptySpaceItem2.TextSize = New System.Drawing.Size(0, 0)
        '
        'EmptySpaceItem1
        '
        Me.EmptySpaceItem1.Location = New System.Drawing.Point(482, 55)
        Me.EmptySpaceItem1.Name = "EmptySpaceItem1"
        Me.EmptySpaceItem1.Padding = New DevExpress.XtraLayout.Utils.Padding(5, 5, 5, 5)
        Me.EmptySpaceItem1.ShowInCustomizationForm = False
        Me.EmptySpaceItem1.Size = New System.Drawing.Size(54, 434)
        Me.EmptySpaceItem1.Spacing = New DevExpress.XtraLayout.Utils.Padding(0, 0, 0, 0)
        Me.EmptySpaceItem1.Text = "EmptySpaceItem1"
        Me.EmptySpaceItem1.TextSize = New System.Drawing.Size(0, 0)
        '
        'EmptySpaceItem5
        '
        Me.EmptySpaceItem5.Location = New System.Drawing.Point(0, 55)
        Me.EmptySpaceItem5.Name = "EmptySpaceItem5"
        Me.EmptySpaceItem5.Padding = New DevExpress.XtraLayout.Utils.Padding(5, 5, 5, 5)
        Me.EmptySpaceItem5.ShowInCustomizationForm = False
        Me.EmptySpaceItem5.Size = New System.Drawing.Size(146, 434)
        Me.EmptySpaceItem5.Spacing = New DevExpress.XtraLayout.Utils.Padding(0, 0, 0, 0)
        Me.EmptySpaceItem5.Text = "EmptySpaceItem5"
        Me.EmptySpaceItem5.TextSize = New System.Drawing.Size(0, 0)
        '
        'LayoutControlItem3
        '
        Me.LayoutControlItem3.Control = Me.UiPropertyType1
        Me.LayoutControlItem3.Location = New System.Drawing.Point(146, 55)
        Me.LayoutControlItem3.Name = "LayoutControlItem3"
        Me.LayoutControlItem3.Padding = New DevExpress.XtraLayout.Utils.Padding(5, 5, 5, 5)
        Me.LayoutControlItem3.Size = New System.Drawing.Size(336, 31)
        Me.LayoutControlItem3.Spacing = New DevExpress.XtraLayout.Utils.Padding(0, 0, 0, 0)
        Me.LayoutControlItem3.Text = "Property Type"
        Me.LayoutControlItem3.TextSize = New System.Drawing.Size(78, 20)
        Me.LayoutControlItem3.TextVisible = True
        '
        'EmptySpaceItem4
        '
        Me.EmptySpaceItem4.Location = New System.Drawing.Point(0, 0)
        Me.EmptySpaceItem4.Name = "EmptySpaceItem4"
        Me.EmptySpaceItem4.Padding = New DevExpress.XtraLayout.Utils.Padding(5, 5, 5, 5)
        Me.EmptySpaceItem4.ShowInCustomizationForm = False
        Me.EmptySpaceItem4.Size = New System.Drawing.Size(992, 55)
        Me.EmptySpaceItem4.Spacing = New DevExpress.XtraLayout.Utils.Padding(0, 0, 0, 0)
        Me.EmptySpaceItem4.Text = "EmptySpaceItem4"
        Me.EmptySpaceItem4.TextSize = New System.Drawing.Size(0, 0)
        '
        'LayoutControlItem16
        '
        Me.LayoutControlItem16.Control = Me.UiPropertyStyleTextButton1
        Me.LayoutControlItem16.Location = New System.Drawing.Point(146, 86)
        Me.LayoutControlItem16.Name = "LayoutControlItem16"
        Me.LayoutControlItem16.Padding = New DevExpress.XtraLayout.Utils.Padding(5, 5, 5, 5)
        Me.LayoutControlItem16.Size = New System.Drawing.Size(336, 31)
        Me.LayoutControlItem16.Spacing = New DevExpress.XtraLayout.Utils.Padding(0, 0, 0, 0)
        Me.LayoutControlItem16.Text = "Property Style"
        Me.LayoutControlItem16.TextSize = New System.Drawing.Size(78, 20)
        Me.LayoutControlItem16.TextVisible = True
        '
        'LayoutControlItem19
        '
        Me.LayoutControlItem19.Control = Me.UiAreaTextButton1
        Me.LayoutControlItem19.Location = New System.Drawing.Point(146, 117)
        Me.LayoutControlItem19.Name = "LayoutControlItem19"
        Me.LayoutControlItem19.Padding = New DevExpress.XtraLayout.Utils.Padding(5, 5, 5, 5)
        Me.LayoutControlItem19.Size = New System.Drawing.Size(336, 31)
        Me.LayoutControlItem19.Spacing = New DevExpress.XtraLayout.Utils.Padding(0, 0, 0, 0)
        Me.LayoutControlItem19.Text = "Area"
        Me.LayoutControlItem19.TextSize = New System.Drawing.Size(78, 20)
        Me.LayoutControlItem19.TextVisible = True
        '
        'EmptySpaceItem8
        '
        Me.EmptySpaceItem8.Location = New System.Drawing.Point(146, 348)
        Me.EmptySpaceItem8.Name = "EmptySpaceItem8"
        Me.EmptySpaceItem8.Padding = New DevExpress.XtraLayout.Utils.Padding(5, 5, 5, 5)
        Me.EmptySpaceItem8.ShowInCustomizationForm = False
        Me.EmptySpaceItem8.Size = New System.Drawing.Size(336, 17)
        Me.EmptySpaceItem8.Spacing = New DevExpress.XtraLayout.Utils.Padding(0, 0, 0, 0)
        Me.EmptySpaceItem8.Text = "EmptySpaceItem8"
        Me.EmptySpaceItem8.TextSize = New System.Drawing.Size(0, 0)
        '
        'LayoutControlItem21
        '
        Me.LayoutControlItem21.Control = Me.txtCounty
        Me.LayoutControlItem21.Location = New System.Drawing.Point(146, 458)
        Me.LayoutControlItem21.Name = "LayoutControlItem21"
        Me.LayoutControlItem21.Padding = New DevExpress.XtraLayout.Utils.Padding(5, 5, 5, 5)
        Me.LayoutControlItem21.Size = New System.Drawing.Size(336, 31)
        Me.LayoutControlItem21.Spacing = New DevExpress.XtraLayout.Utils.Padding(0, 0, 0, 0)
        Me.LayoutControlItem21.Text = "County"
        Me.LayoutControlItem21.TextSize = New System.Drawing.Size(78, 20)
        Me.LayoutControlItem21.TextVisible = True
        '
        'LayoutControlItem23
        '
        Me.LayoutControlItem23.Control = Me.txtAddress
        Me.LayoutControlItem23.Location = New System.Drawing.Point(146, 365)
        Me.LayoutControlItem23.Name = "LayoutControlItem23"
        Me.LayoutControlItem23.Padding = New DevExpress.XtraLayout.Utils.Padding(5, 5, 5, 5)
        Me.LayoutControlItem23.Size = New System.Drawing.Size(336, 31)
        Me.LayoutControlItem23.Spacing = New DevExpress.XtraLayout.Utils.Padding(0, 0, 0, 0)
        Me.LayoutControlItem23.Text = "Address"
        Me.LayoutControlItem23.TextSize = New System.Drawing.Size(78, 20)
        Me.LayoutControlItem23.TextVisible = True
        '
        'LayoutControlItem24
        '
        Me.LayoutControlItem24.Control = Me.txtCity
        Me.LayoutControlItem24.Location = New System.Drawing.Point(146, 396)
        Me.LayoutControlItem24.Name = "LayoutControlItem24"
        Me.LayoutControlItem24.Padding = New DevExpress.XtraLayout.Utils.Padding(5, 5, 5, 5)
        Me.LayoutControlItem24.Size = New System.Drawing.Size(336, 31)
        Me.LayoutControlItem24.Spacing = New DevExpress.XtraLayout.Utils.Padding(0, 0, 0, 0)
        Me.LayoutControlItem24.Text = "City"
        Me.LayoutControlItem24.TextSize = New System.Drawing.Size(78, 20)
        Me.LayoutControlItem24.TextVisible = True
        '
        'LayoutControlItem25
        '
        Me.LayoutControlItem25.Control = Me.txtState
        Me.LayoutControlItem25.Location = New System.Drawing.Point(146, 427)
        Me.LayoutControlItem25.Name = "LayoutControlItem25"
        Me.LayoutControlItem25.Padding = New DevExpress.XtraLayout.Utils.Padding(5, 5, 5, 5)
        Me.LayoutControlItem25.Size = New System.Drawing.Size(168, 31)
        Me.LayoutControlItem25.Spacing = New DevExpress.XtraLayout.Utils.Padding(0, 0, 0, 0)
        Me.LayoutControlItem25.Text = "State"
        Me.LayoutControlItem25.TextSize = New System.Drawing.Size(78, 20)
        Me.LayoutControlItem25.TextVisible = True
        '
        'LayoutControlItem26
        '
        Me.LayoutControlItem26.Control = Me.txtZip
        Me.LayoutControlItem26.Location = New System.Drawing.Point(314, 427)
        Me.LayoutControlItem26.Name = "LayoutControlItem26"
        Me.LayoutControlItem26.Padding = New DevExpress.XtraLayout.Utils.Padding(5, 5, 5, 5)
        Me.LayoutControlItem26.Size = New System.Drawing.Size(168, 31)
        Me.LayoutControlItem26.Spacing = New DevExpress.XtraLayout.Utils.Padding(0, 0, 0, 0)
        Me.LayoutControlItem26.Text = "Zip"
        Me.LayoutControlItem26.TextSize = New System.Drawing.Size(78, 20)
        Me.LayoutControlItem26.TextVisible = True
        '
        'LayoutControlItem20
        '
        Me.LayoutControlItem20.Control = Me.txtListingDate
        Me.LayoutControlItem20.Location = New System.Drawing.Point(146, 224)
        Me.LayoutControlItem20.Name = "LayoutControlItem20"
        Me.LayoutControlItem20.Padding = New DevExpress.XtraLayout.Utils.Padding(5, 5, 5, 5)
        Me.LayoutControlItem20.Size = New System.Drawing.Size(336, 31)
        Me.LayoutControlItem20.Spacing = New DevExpress.XtraLayout.Utils.Padding(0, 0, 0, 0)
        Me.LayoutControlItem20.Text = "List Date"
        Me.LayoutControlItem20.TextSize = New System.Drawing.Size(78, 20)
        Me.LayoutControlItem20.TextVisible = True
        '
        'LayoutControlItem27
        '
        Me.LayoutControlItem27.Control = Me.txtSoldDate
        Me.LayoutControlItem27.Location = New System.Drawing.Point(146, 286)
        Me.LayoutControlItem27.Name = "LayoutControlItem27"
        Me.LayoutControlItem27.Padding = New DevExpress.XtraLayout.Utils.Padding(5, 5, 5, 5)
        Me.LayoutControlItem27.Size = New System.Drawing.Size(336, 31)
        Me.LayoutControlItem27.Spacing = New DevExpress.XtraLayout.Utils.Padding(0, 0, 0, 0)
        Me.LayoutControlItem27.Text = "Date Sold"
        Me.LayoutControlItem27.TextSize = New System.Drawing.Size(78, 20)
        Me.LayoutControlItem27.TextVisible = True
        '
        'EmptySpaceItem3
        '
        Me.EmptySpaceItem3.Location = New System.Drawing.Point(146, 148)
        Me.EmptySpaceItem3.Name = "EmptySpaceItem3"
        Me.EmptySpaceItem3.Padding = New DevExpress.XtraLayout.Utils.Padding(5, 5, 5, 5)
        Me.EmptySpaceItem3.ShowInCustomizationForm = False
        Me.EmptySpaceItem3.Size = New System.Drawing.Size(336, 14)
        Me.EmptySpaceItem3.Spacing = New DevExpress.XtraLayout.Utils.Padding(0, 0, 0, 0)
        Me.EmptySpaceItem3.Text = "EmptySpaceItem3"
        Me.EmptySpaceItem3.TextSize = New System.Drawing.Size(0, 0)
        '
        'LayoutControlItem17
        '
        Me.LayoutControlItem17.Control = Me.txtPriceSold
        Me.LayoutControlItem17.Location = New System.Drawing.Point(146, 317)
        Me.LayoutControlItem17.Name = "LayoutControlItem17"
        Me.LayoutControlItem17.Padding = New DevExpress.XtraLayout.Utils.Padding(5, 5, 5, 5)
        Me.LayoutControlItem17.Size = New System.Drawing.Size(336, 31)
        Me.LayoutControlItem17.Spacing = New DevExpress.XtraLayout.Utils.Padding(0, 0, 0, 0)
        Me.LayoutControlItem17.Text = "Price Sold"
        Me.LayoutControlItem17.TextSize = New System.Drawing.Size(78, 20)
        Me.LayoutControlItem17.TextVisible = True
        '
        'LayoutControlItem22
        '
        Me.LayoutControlItem22.Control = Me.txtListingPrice
        Me.LayoutControlItem22.Location = New System.Drawing.Point(146, 255)
        Me.LayoutControlItem22.Name = "LayoutControlItem22"
        Me.LayoutControlItem22.Padding = New DevExpress.XtraLayout.Utils.Padding(5, 5, 5, 5)
        Me.LayoutControlItem22.Size = New System.Drawing.Size(336, 31)
        Me.LayoutControlItem22.Spacing = New DevExpress.XtraLayout.Utils.Padding(0, 0, 0, 0)
        Me.LayoutControlItem22.Text = "Listing Price"
        Me.LayoutControlItem22.TextSize = New System.Drawing.Size(78, 20)
        Me.LayoutControlItem22.TextVisible = True
        '
        'LayoutControlItem28
        '
        Me.LayoutControlItem28.Control = Me.txtMLSNumber
        Me.LayoutControlItem28.Location = New System.Drawing.Point(146, 162)
        Me.LayoutControlItem28.Name = "LayoutControlItem28"
        Me.LayoutControlItem28.Padding = New DevExpress.XtraLayout.Utils.Padding(5, 5, 5, 5)
        Me.LayoutControlItem28.Size = New System.Drawing.Size(336, 31)
        Me.LayoutControlItem28.Spacing = New DevExpress.XtraLayout.Utils.Padding(0, 0, 0, 0)
        Me.LayoutControlItem28.Text = "MLS Number"
        Me.LayoutControlItem28.TextSize = New System.Drawing.Size(78, 20)
        Me.LayoutControlItem28.TextVisible = True
        '
        'LayoutControlItem29
        '
        Me.LayoutControlItem29.Control = Me.txtDOM
        Me.LayoutControlItem29.Location = New System.Drawing.Point(146, 193)
        Me.LayoutControlItem29.Name = "LayoutControlItem29"
        Me.LayoutControlItem29.Padding = New DevExpress.XtraLayout.Utils.Padding(5, 5, 5, 5)
        Me.LayoutControlItem29.Size = New System.Drawing.Size(336, 31)
        Me.LayoutControlItem29.Spacing = New DevExpress.XtraLayout.Utils.Padding(0, 0, 0, 0)
        Me.LayoutControlItem29.Text = "Days On Market"
        Me.LayoutControlItem29.TextSize = New System.Drawing.Size(78, 20)
        Me.LayoutControlItem29.TextVisible = True
        '
        'EmptySpaceItem7
        '
        Me.EmptySpaceItem7.Location = New System.Drawing.Point(49, 190)
        Me.EmptySpaceItem7.Name = "EmptySpaceItem4"
        Me.EmptySpaceItem7.Padding = New DevExpress.XtraLayout.Utils.Padding(5, 5, 5, 5)
        Me.EmptySpaceItem7.Size = New System.Drawing.Size(336, 50)
        Me.EmptySpaceItem7.Spacing = New DevExpress.XtraLayout.Utils.Padding(0, 0, 0, 0)
        Me.EmptySpaceItem7.Text = "EmptySpaceItem4"
        Me.EmptySpaceItem7.TextSize = New System.Drawing.Size(0, 0)
        '
        'uiComparableDetail
        '
        Me.Controls.Add(Me.LayoutControl1)
        Me.Name = "uiComparableDetail"
        Me.Size = New System.Drawing.Size(994, 632)
        CType(Me.LayoutControl1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.LayoutControl1.ResumeLayout(False)
        CType(Me.txtDOM.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtMLSNumber.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtPriceSold.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtListingPrice.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtSoldDate.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtListingDate.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtZip.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtState.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtAddress.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtCounty.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtTaxAssessment.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtTotalRms.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtGarage.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtYear.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtExterior.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtBedrooms.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtFoundation.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtBathrooms.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtCooling.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtHeating.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtSqFeet.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtTaxes.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtInsurance.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtLotSize.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlGroup1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem5, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem7, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem8, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem6, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem9, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem10, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem11, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem14, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem12, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem13, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem13, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem9, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem6, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem4, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem18, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem5, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem4, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem16, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem19, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem8, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem21, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem23, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem24, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem25, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem26, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem20, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem27, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem17, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem22, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem28, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem29, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem7, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents LayoutControl1 As DevExpress.XtraLayout.LayoutControl
    Friend WithEvents LayoutControlGroup1 As DevExpress.XtraLayout.LayoutControlGroup
    Friend WithEvents LayoutControlItem1 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents LayoutControlItem2 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents LayoutControlItem5 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents LayoutControlItem7 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents LayoutControlItem8 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents EmptySpaceItem6 As DevExpress.XtraLayout.EmptySpaceItem
    Friend WithEvents EmptySpaceItem9 As DevExpress.XtraLayout.EmptySpaceItem
    Friend WithEvents LayoutControlItem10 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents LayoutControlItem11 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents LayoutControlItem14 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents LayoutControlItem12 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents LayoutControlItem13 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents EmptySpaceItem13 As DevExpress.XtraLayout.EmptySpaceItem
    Friend WithEvents LayoutControlItem9 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents LayoutControlItem6 As DevExpress.XtraLayout.LayoutControlItem

#Region "Data Control - Defined"

    Private WithEvents txtInsurance As DevExpress.XtraEditors.TextEdit
    Private WithEvents txtTaxes As DevExpress.XtraEditors.TextEdit
    Private WithEvents txtYear As DevExpress.XtraEditors.TextEdit
    Private WithEvents txtTotalRms As DevExpress.XtraEditors.TextEdit
    Private WithEvents txtBedrooms As DevExpress.XtraEditors.TextEdit
    Private WithEvents txtBathrooms As DevExpress.XtraEditors.TextEdit
    Private WithEvents txtSqFeet As DevExpress.XtraEditors.TextEdit
    Private WithEvents txtLotSize As DevExpress.XtraEditors.TextEdit
    Private WithEvents txtGarage As DevExpress.XtraEditors.TextEdit
    Private WithEvents txtExterior As DevExpress.XtraEditors.TextEdit
    Private WithEvents txtFoundation As DevExpress.XtraEditors.TextEdit
    Private WithEvents txtCooling As DevExpress.XtraEditors.TextEdit
    Private WithEvents txtHeating As DevExpress.XtraEditors.TextEdit
    Friend WithEvents LayoutControlItem4 As DevExpress.XtraLayout.LayoutControlItem
    Private WithEvents txtTaxAssessment As DevExpress.XtraEditors.TextEdit
    Friend WithEvents LayoutControlItem18 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents EmptySpaceItem2 As DevExpress.XtraLayout.EmptySpaceItem
    Friend WithEvents EmptySpaceItem1 As DevExpress.XtraLayout.EmptySpaceItem
    Friend WithEvents EmptySpaceItem5 As DevExpress.XtraLayout.EmptySpaceItem
    Protected WithEvents UiPropertyType1 As AlneLio.RealEstate.BelnoZo.uiPropertyTypeTextButton
    Friend WithEvents LayoutControlItem3 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents EmptySpaceItem4 As DevExpress.XtraLayout.EmptySpaceItem
    Friend WithEvents UiPropertyStyleTextButton1 As AlneLio.RealEstate.BelnoZo.uiPropertyStyleTextButton
    Friend WithEvents LayoutControlItem16 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents UiAreaTextButton1 As AlneLio.RealEstate.BelnoZo.uiAreaTextButton
    Friend WithEvents LayoutControlItem19 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents EmptySpaceItem8 As DevExpress.XtraLayout.EmptySpaceItem
    Protected WithEvents EmptySpaceItem7 As DevExpress.XtraLayout.EmptySpaceItem
    Protected WithEvents txtCounty As DevExpress.XtraEditors.TextEdit
    Friend WithEvents LayoutControlItem21 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents txtAddress As DevExpress.XtraEditors.TextEdit
    Friend WithEvents LayoutControlItem23 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents txtCity As AlneLio.RealEstate.BelnoZo.uiCityTextButton
    Friend WithEvents LayoutControlItem24 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents txtState As DevExpress.XtraEditors.TextEdit
    Friend WithEvents LayoutControlItem25 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents txtZip As DevExpress.XtraEditors.TextEdit
    Friend WithEvents LayoutControlItem26 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents txtPriceSold As DevExpress.XtraEditors.TextEdit
    Friend WithEvents txtListingPrice As DevExpress.XtraEditors.TextEdit
    Friend WithEvents txtSoldDate As DevExpress.XtraEditors.DateEdit
    Friend WithEvents txtListingDate As DevExpress.XtraEditors.DateEdit
    Friend WithEvents LayoutControlItem20 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents LayoutControlItem27 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents EmptySpaceItem3 As DevExpress.XtraLayout.EmptySpaceItem
    Friend WithEvents LayoutControlItem17 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents LayoutControlItem22 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents txtDOM As DevExpress.XtraEditors.SpinEdit
    Friend WithEvents txtMLSNumber As DevExpress.XtraEditors.TextEdit
    Friend WithEvents LayoutControlItem28 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents LayoutControlItem29 As DevExpress.XtraLayout.LayoutControlItem
#End Region

End Class
