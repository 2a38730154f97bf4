Partial Class uiMLSPropertyDetail
    Inherits DevExpress.XtraEditors.XtraUserControl

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.LayoutControl1 = New DevExpress.XtraLayout.LayoutControl()
        Me.txtFMV = New DevExpress.XtraEditors.ButtonEdit()
        Me.txtEquity = New DevExpress.XtraEditors.ButtonEdit()
        Me.txtAssessorNumber = New DevExpress.XtraEditors.TextEdit()
        Me.txtListingDate = New DevExpress.XtraEditors.DateEdit()
        Me.txtListingPrice = New DevExpress.XtraEditors.TextEdit()
        Me.txtDOM = New DevExpress.XtraEditors.SpinEdit()
        Me.txtMLSNumber = New DevExpress.XtraEditors.TextEdit()
        Me.txtZip = New DevExpress.XtraEditors.TextEdit()
        Me.txtState = New DevExpress.XtraEditors.TextEdit()
        Me.txtCity = New AlneLio.RealEstate.BelnoZo.uiCityTextButton()
        Me.txtAddress = New DevExpress.XtraEditors.TextEdit()
        Me.cboModule = New DevExpress.XtraEditors.ImageComboBoxEdit()
        Me.txtCounty = New DevExpress.XtraEditors.TextEdit()
        Me.UiAreaTextButton1 = New AlneLio.RealEstate.BelnoZo.uiAreaTextButton()
        Me.UiStatusTextButton1 = New AlneLio.RealEstate.BelnoZo.uiPropertyStatusTextButton()
        Me.UiPropertyStyleTextButton1 = New AlneLio.RealEstate.BelnoZo.uiPropertyStyleTextButton()
        Me.UiPropertyType1 = New AlneLio.RealEstate.BelnoZo.uiPropertyTypeTextButton()
        Me.txtTaxAssessment = New DevExpress.XtraEditors.TextEdit()
        Me.txtLockBox = New DevExpress.XtraEditors.TextEdit()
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
        Me.LayoutControlItem15 = New DevExpress.XtraLayout.LayoutControlItem()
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
        Me.LayoutControlItem17 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.LayoutControlItem19 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.EmptySpaceItem8 = New DevExpress.XtraLayout.EmptySpaceItem()
        Me.LayoutControlItem21 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.LayoutControlItem22 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.LayoutControlItem23 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.LayoutControlItem24 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.LayoutControlItem25 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.LayoutControlItem26 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.LayoutControlItem20 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.LayoutControlItem27 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.LayoutControlItem28 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.LayoutControlItem29 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.EmptySpaceItem3 = New DevExpress.XtraLayout.EmptySpaceItem()
        Me.LayoutControlItem30 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.LayoutControlItem31 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.LayoutControlItem32 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.EmptySpaceItem7 = New DevExpress.XtraLayout.EmptySpaceItem()
        Me.txtWindowQuantity = New DevExpress.XtraEditors.TextEdit()
        Me.LayoutControlItem33 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.txtDoorQuantity = New DevExpress.XtraEditors.TextEdit()
        Me.LayoutControlItem34 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.txtGarageDoorQuantity = New DevExpress.XtraEditors.TextEdit()
        Me.LayoutControlItem35 = New DevExpress.XtraLayout.LayoutControlItem()
        CType(Me.LayoutControl1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.LayoutControl1.SuspendLayout()
        CType(Me.txtFMV.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtEquity.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtAssessorNumber.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtListingDate.Properties.VistaTimeProperties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtListingDate.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtListingPrice.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtDOM.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtMLSNumber.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtZip.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtState.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtAddress.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.cboModule.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtCounty.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtTaxAssessment.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtLockBox.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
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
        CType(Me.LayoutControlItem15, System.ComponentModel.ISupportInitialize).BeginInit()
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
        CType(Me.LayoutControlItem17, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem19, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem8, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem21, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem22, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem23, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem24, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem25, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem26, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem20, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem27, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem28, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem29, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem30, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem31, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem32, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem7, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtWindowQuantity.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem33, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtDoorQuantity.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem34, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtGarageDoorQuantity.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem35, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'LayoutControl1
        '
        Me.LayoutControl1.Controls.Add(Me.txtGarageDoorQuantity)
        Me.LayoutControl1.Controls.Add(Me.txtDoorQuantity)
        Me.LayoutControl1.Controls.Add(Me.txtWindowQuantity)
        Me.LayoutControl1.Controls.Add(Me.txtFMV)
        Me.LayoutControl1.Controls.Add(Me.txtEquity)
        Me.LayoutControl1.Controls.Add(Me.txtAssessorNumber)
        Me.LayoutControl1.Controls.Add(Me.txtListingDate)
        Me.LayoutControl1.Controls.Add(Me.txtListingPrice)
        Me.LayoutControl1.Controls.Add(Me.txtDOM)
        Me.LayoutControl1.Controls.Add(Me.txtMLSNumber)
        Me.LayoutControl1.Controls.Add(Me.txtZip)
        Me.LayoutControl1.Controls.Add(Me.txtState)
        Me.LayoutControl1.Controls.Add(Me.txtCity)
        Me.LayoutControl1.Controls.Add(Me.txtAddress)
        Me.LayoutControl1.Controls.Add(Me.cboModule)
        Me.LayoutControl1.Controls.Add(Me.txtCounty)
        Me.LayoutControl1.Controls.Add(Me.UiAreaTextButton1)
        Me.LayoutControl1.Controls.Add(Me.UiStatusTextButton1)
        Me.LayoutControl1.Controls.Add(Me.UiPropertyStyleTextButton1)
        Me.LayoutControl1.Controls.Add(Me.UiPropertyType1)
        Me.LayoutControl1.Controls.Add(Me.txtTaxAssessment)
        Me.LayoutControl1.Controls.Add(Me.txtLockBox)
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
        'txtFMV
        '
        Me.txtFMV.Location = New System.Drawing.Point(265, 172)
        Me.txtFMV.Name = "txtFMV"
        Me.txtFMV.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton})
        Me.txtFMV.Properties.DisplayFormat.FormatString = "c2"
        Me.txtFMV.Properties.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.txtFMV.Properties.EditFormat.FormatString = "c2"
        Me.txtFMV.Properties.EditFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.txtFMV.Properties.Mask.EditMask = "c2"
        Me.txtFMV.Properties.Mask.MaskType = DevExpress.XtraEditors.Mask.MaskType.Numeric
        Me.txtFMV.Properties.Mask.UseMaskAsDisplayFormat = True
        Me.txtFMV.Properties.NullText = "0"
        Me.txtFMV.Size = New System.Drawing.Size(223, 20)
        Me.txtFMV.StyleController = Me.LayoutControl1
        Me.txtFMV.TabIndex = 24
        '
        'txtEquity
        '
        Me.txtEquity.Location = New System.Drawing.Point(265, 203)
        Me.txtEquity.Name = "txtEquity"
        Me.txtEquity.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton})
        Me.txtEquity.Properties.DisplayFormat.FormatString = "c2"
        Me.txtEquity.Properties.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.txtEquity.Properties.EditFormat.FormatString = "c2"
        Me.txtEquity.Properties.EditFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.txtEquity.Properties.Mask.EditMask = "c2"
        Me.txtEquity.Properties.Mask.MaskType = DevExpress.XtraEditors.Mask.MaskType.Numeric
        Me.txtEquity.Properties.Mask.UseMaskAsDisplayFormat = True
        Me.txtEquity.Properties.NullText = "0"
        Me.txtEquity.Size = New System.Drawing.Size(223, 20)
        Me.txtEquity.StyleController = Me.LayoutControl1
        Me.txtEquity.TabIndex = 29
        '
        'txtAssessorNumber
        '
        Me.txtAssessorNumber.Location = New System.Drawing.Point(664, 69)
        Me.txtAssessorNumber.Name = "txtAssessorNumber"
        Me.txtAssessorNumber.Size = New System.Drawing.Size(184, 20)
        Me.txtAssessorNumber.StyleController = Me.LayoutControl1
        Me.txtAssessorNumber.TabIndex = 28
        '
        'txtListingDate
        '
        Me.txtListingDate.EditValue = Nothing
        Me.txtListingDate.Location = New System.Drawing.Point(265, 327)
        Me.txtListingDate.Name = "txtListingDate"
        Me.txtListingDate.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.txtListingDate.Properties.VistaTimeProperties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton()})
        Me.txtListingDate.Size = New System.Drawing.Size(223, 20)
        Me.txtListingDate.StyleController = Me.LayoutControl1
        Me.txtListingDate.TabIndex = 23
        '
        'txtListingPrice
        '
        Me.txtListingPrice.Location = New System.Drawing.Point(265, 296)
        Me.txtListingPrice.Name = "txtListingPrice"
        Me.txtListingPrice.Properties.DisplayFormat.FormatString = "c2"
        Me.txtListingPrice.Properties.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.txtListingPrice.Properties.EditFormat.FormatString = "c2"
        Me.txtListingPrice.Properties.EditFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.txtListingPrice.Properties.Mask.EditMask = "c2"
        Me.txtListingPrice.Properties.Mask.MaskType = DevExpress.XtraEditors.Mask.MaskType.Numeric
        Me.txtListingPrice.Properties.Mask.UseMaskAsDisplayFormat = True
        Me.txtListingPrice.Properties.NullText = "0"
        Me.txtListingPrice.Size = New System.Drawing.Size(223, 20)
        Me.txtListingPrice.StyleController = Me.LayoutControl1
        Me.txtListingPrice.TabIndex = 24
        '
        'txtDOM
        '
        Me.txtDOM.EditValue = New Decimal(New Integer() {0, 0, 0, 0})
        Me.txtDOM.Location = New System.Drawing.Point(265, 265)
        Me.txtDOM.Name = "txtDOM"
        Me.txtDOM.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton()})
        Me.txtDOM.Properties.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.txtDOM.Properties.EditFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.txtDOM.Properties.NullText = "0"
        Me.txtDOM.Size = New System.Drawing.Size(223, 20)
        Me.txtDOM.StyleController = Me.LayoutControl1
        Me.txtDOM.TabIndex = 27
        '
        'txtMLSNumber
        '
        Me.txtMLSNumber.Location = New System.Drawing.Point(265, 234)
        Me.txtMLSNumber.Name = "txtMLSNumber"
        Me.txtMLSNumber.Size = New System.Drawing.Size(223, 20)
        Me.txtMLSNumber.StyleController = Me.LayoutControl1
        Me.txtMLSNumber.TabIndex = 26
        '
        'txtZip
        '
        Me.txtZip.Location = New System.Drawing.Point(438, 492)
        Me.txtZip.Name = "txtZip"
        Me.txtZip.Size = New System.Drawing.Size(50, 20)
        Me.txtZip.StyleController = Me.LayoutControl1
        Me.txtZip.TabIndex = 9
        '
        'txtState
        '
        Me.txtState.Location = New System.Drawing.Point(265, 492)
        Me.txtState.Name = "txtState"
        Me.txtState.Size = New System.Drawing.Size(50, 20)
        Me.txtState.StyleController = Me.LayoutControl1
        Me.txtState.TabIndex = 8
        '
        'txtCity
        '
        Me.txtCity.Location = New System.Drawing.Point(265, 461)
        Me.txtCity.Name = "txtCity"
        Me.txtCity.SelectedText = ""
        Me.txtCity.Size = New System.Drawing.Size(223, 20)
        Me.txtCity.TabIndex = 7
        '
        'txtAddress
        '
        Me.txtAddress.Location = New System.Drawing.Point(265, 430)
        Me.txtAddress.Name = "txtAddress"
        Me.txtAddress.Size = New System.Drawing.Size(223, 20)
        Me.txtAddress.StyleController = Me.LayoutControl1
        Me.txtAddress.TabIndex = 6
        '
        'cboModule
        '
        Me.cboModule.Location = New System.Drawing.Point(265, 554)
        Me.cboModule.Name = "cboModule"
        Me.cboModule.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.cboModule.Size = New System.Drawing.Size(223, 20)
        Me.cboModule.StyleController = Me.LayoutControl1
        Me.cboModule.TabIndex = 6
        '
        'txtCounty
        '
        Me.txtCounty.EditValue = ""
        Me.txtCounty.Location = New System.Drawing.Point(265, 523)
        Me.txtCounty.Name = "txtCounty"
        Me.txtCounty.Size = New System.Drawing.Size(223, 20)
        Me.txtCounty.StyleController = Me.LayoutControl1
        Me.txtCounty.TabIndex = 5
        '
        'UiAreaTextButton1
        '
        Me.UiAreaTextButton1.Area = ""
        Me.UiAreaTextButton1.Location = New System.Drawing.Point(265, 131)
        Me.UiAreaTextButton1.Name = "UiAreaTextButton1"
        Me.UiAreaTextButton1.Size = New System.Drawing.Size(223, 20)
        Me.UiAreaTextButton1.TabIndex = 3
        '
        'UiStatusTextButton1
        '
        Me.UiStatusTextButton1.Location = New System.Drawing.Point(265, 100)
        Me.UiStatusTextButton1.Name = "UiStatusTextButton1"
        Me.UiStatusTextButton1.SelectedText = ""
        Me.UiStatusTextButton1.Size = New System.Drawing.Size(223, 20)
        Me.UiStatusTextButton1.TabIndex = 2
        '
        'UiPropertyStyleTextButton1
        '
        Me.UiPropertyStyleTextButton1.Location = New System.Drawing.Point(265, 69)
        Me.UiPropertyStyleTextButton1.Name = "UiPropertyStyleTextButton1"
        Me.UiPropertyStyleTextButton1.SelectedText = ""
        Me.UiPropertyStyleTextButton1.Size = New System.Drawing.Size(223, 20)
        Me.UiPropertyStyleTextButton1.TabIndex = 1
        '
        'UiPropertyType1
        '
        Me.UiPropertyType1.Location = New System.Drawing.Point(265, 38)
        Me.UiPropertyType1.Name = "UiPropertyType1"
        Me.UiPropertyType1.SelectedText = ""
        Me.UiPropertyType1.Size = New System.Drawing.Size(223, 20)
        Me.UiPropertyType1.TabIndex = 0
        '
        'txtTaxAssessment
        '
        Me.txtTaxAssessment.EditValue = ""
        Me.txtTaxAssessment.Location = New System.Drawing.Point(265, 389)
        Me.txtTaxAssessment.Name = "txtTaxAssessment"
        Me.txtTaxAssessment.Properties.Mask.EditMask = "c2"
        Me.txtTaxAssessment.Properties.Mask.MaskType = DevExpress.XtraEditors.Mask.MaskType.Numeric
        Me.txtTaxAssessment.Properties.Mask.UseMaskAsDisplayFormat = True
        Me.txtTaxAssessment.Properties.NullText = "0"
        Me.txtTaxAssessment.Size = New System.Drawing.Size(223, 20)
        Me.txtTaxAssessment.StyleController = Me.LayoutControl1
        Me.txtTaxAssessment.TabIndex = 9
        '
        'txtLockBox
        '
        Me.txtLockBox.EditValue = ""
        Me.txtLockBox.Location = New System.Drawing.Point(664, 534)
        Me.txtLockBox.Name = "txtLockBox"
        Me.txtLockBox.Properties.Appearance.BackColor = System.Drawing.Color.White
        Me.txtLockBox.Properties.Appearance.Options.UseBackColor = True
        Me.txtLockBox.Size = New System.Drawing.Size(184, 20)
        Me.txtLockBox.StyleController = Me.LayoutControl1
        Me.txtLockBox.TabIndex = 20
        '
        'txtTotalRms
        '
        Me.txtTotalRms.EditValue = ""
        Me.txtTotalRms.Location = New System.Drawing.Point(664, 193)
        Me.txtTotalRms.Name = "txtTotalRms"
        Me.txtTotalRms.Properties.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.txtTotalRms.Properties.EditFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.txtTotalRms.Properties.Mask.EditMask = "n0"
        Me.txtTotalRms.Properties.Mask.MaskType = DevExpress.XtraEditors.Mask.MaskType.Numeric
        Me.txtTotalRms.Properties.Mask.UseMaskAsDisplayFormat = True
        Me.txtTotalRms.Properties.MaxLength = 10
        Me.txtTotalRms.Properties.NullText = "0"
        Me.txtTotalRms.Size = New System.Drawing.Size(82, 20)
        Me.txtTotalRms.StyleController = Me.LayoutControl1
        Me.txtTotalRms.TabIndex = 13
        '
        'txtGarage
        '
        Me.txtGarage.EditValue = ""
        Me.txtGarage.Location = New System.Drawing.Point(664, 503)
        Me.txtGarage.Name = "txtGarage"
        Me.txtGarage.Size = New System.Drawing.Size(184, 20)
        Me.txtGarage.StyleController = Me.LayoutControl1
        Me.txtGarage.TabIndex = 19
        '
        'txtYear
        '
        Me.txtYear.EditValue = ""
        Me.txtYear.Location = New System.Drawing.Point(664, 100)
        Me.txtYear.Name = "txtYear"
        Me.txtYear.Size = New System.Drawing.Size(82, 20)
        Me.txtYear.StyleController = Me.LayoutControl1
        Me.txtYear.TabIndex = 10
        '
        'txtExterior
        '
        Me.txtExterior.EditValue = ""
        Me.txtExterior.Location = New System.Drawing.Point(664, 472)
        Me.txtExterior.Name = "txtExterior"
        Me.txtExterior.Size = New System.Drawing.Size(184, 20)
        Me.txtExterior.StyleController = Me.LayoutControl1
        Me.txtExterior.TabIndex = 18
        '
        'txtBedrooms
        '
        Me.txtBedrooms.EditValue = ""
        Me.txtBedrooms.Location = New System.Drawing.Point(664, 131)
        Me.txtBedrooms.Name = "txtBedrooms"
        Me.txtBedrooms.Properties.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.txtBedrooms.Properties.EditFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.txtBedrooms.Properties.Mask.EditMask = "n0"
        Me.txtBedrooms.Properties.Mask.MaskType = DevExpress.XtraEditors.Mask.MaskType.Numeric
        Me.txtBedrooms.Properties.Mask.UseMaskAsDisplayFormat = True
        Me.txtBedrooms.Properties.MaxLength = 3
        Me.txtBedrooms.Properties.NullText = "0"
        Me.txtBedrooms.Size = New System.Drawing.Size(82, 20)
        Me.txtBedrooms.StyleController = Me.LayoutControl1
        Me.txtBedrooms.TabIndex = 11
        '
        'txtFoundation
        '
        Me.txtFoundation.EditValue = ""
        Me.txtFoundation.Location = New System.Drawing.Point(664, 441)
        Me.txtFoundation.Name = "txtFoundation"
        Me.txtFoundation.Size = New System.Drawing.Size(184, 20)
        Me.txtFoundation.StyleController = Me.LayoutControl1
        Me.txtFoundation.TabIndex = 17
        '
        'txtBathrooms
        '
        Me.txtBathrooms.EditValue = ""
        Me.txtBathrooms.Location = New System.Drawing.Point(664, 162)
        Me.txtBathrooms.Name = "txtBathrooms"
        Me.txtBathrooms.Properties.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.txtBathrooms.Properties.EditFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.txtBathrooms.Properties.Mask.EditMask = "n0"
        Me.txtBathrooms.Properties.Mask.MaskType = DevExpress.XtraEditors.Mask.MaskType.Numeric
        Me.txtBathrooms.Properties.Mask.UseMaskAsDisplayFormat = True
        Me.txtBathrooms.Properties.MaxLength = 3
        Me.txtBathrooms.Properties.NullText = "0"
        Me.txtBathrooms.Size = New System.Drawing.Size(82, 20)
        Me.txtBathrooms.StyleController = Me.LayoutControl1
        Me.txtBathrooms.TabIndex = 12
        '
        'txtCooling
        '
        Me.txtCooling.EditValue = ""
        Me.txtCooling.Location = New System.Drawing.Point(664, 410)
        Me.txtCooling.Name = "txtCooling"
        Me.txtCooling.Size = New System.Drawing.Size(184, 20)
        Me.txtCooling.StyleController = Me.LayoutControl1
        Me.txtCooling.TabIndex = 16
        '
        'txtHeating
        '
        Me.txtHeating.EditValue = ""
        Me.txtHeating.Location = New System.Drawing.Point(664, 379)
        Me.txtHeating.Name = "txtHeating"
        Me.txtHeating.Size = New System.Drawing.Size(184, 20)
        Me.txtHeating.StyleController = Me.LayoutControl1
        Me.txtHeating.TabIndex = 15
        '
        'txtSqFeet
        '
        Me.txtSqFeet.EditValue = ""
        Me.txtSqFeet.Location = New System.Drawing.Point(664, 255)
        Me.txtSqFeet.Name = "txtSqFeet"
        Me.txtSqFeet.Properties.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.txtSqFeet.Properties.EditFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.txtSqFeet.Properties.Mask.EditMask = "n0"
        Me.txtSqFeet.Properties.Mask.MaskType = DevExpress.XtraEditors.Mask.MaskType.Numeric
        Me.txtSqFeet.Properties.Mask.UseMaskAsDisplayFormat = True
        Me.txtSqFeet.Size = New System.Drawing.Size(82, 20)
        Me.txtSqFeet.StyleController = Me.LayoutControl1
        Me.txtSqFeet.TabIndex = 8
        '
        'txtTaxes
        '
        Me.txtTaxes.EditValue = ""
        Me.txtTaxes.Location = New System.Drawing.Point(265, 358)
        Me.txtTaxes.Name = "txtTaxes"
        Me.txtTaxes.Properties.Mask.EditMask = "c2"
        Me.txtTaxes.Properties.Mask.MaskType = DevExpress.XtraEditors.Mask.MaskType.Numeric
        Me.txtTaxes.Properties.Mask.UseMaskAsDisplayFormat = True
        Me.txtTaxes.Properties.NullText = "0"
        Me.txtTaxes.Size = New System.Drawing.Size(223, 20)
        Me.txtTaxes.StyleController = Me.LayoutControl1
        Me.txtTaxes.TabIndex = 8
        '
        'txtInsurance
        '
        Me.txtInsurance.EditValue = ""
        Me.txtInsurance.Location = New System.Drawing.Point(664, 38)
        Me.txtInsurance.Name = "txtInsurance"
        Me.txtInsurance.Properties.Mask.EditMask = "c2"
        Me.txtInsurance.Properties.Mask.MaskType = DevExpress.XtraEditors.Mask.MaskType.Numeric
        Me.txtInsurance.Properties.Mask.UseMaskAsDisplayFormat = True
        Me.txtInsurance.Properties.NullText = "0"
        Me.txtInsurance.Size = New System.Drawing.Size(184, 20)
        Me.txtInsurance.StyleController = Me.LayoutControl1
        Me.txtInsurance.TabIndex = 7
        '
        'txtLotSize
        '
        Me.txtLotSize.EditValue = ""
        Me.txtLotSize.Location = New System.Drawing.Point(664, 224)
        Me.txtLotSize.Name = "txtLotSize"
        Me.txtLotSize.Properties.Mask.EditMask = "n0"
        Me.txtLotSize.Size = New System.Drawing.Size(82, 20)
        Me.txtLotSize.StyleController = Me.LayoutControl1
        Me.txtLotSize.TabIndex = 14
        '
        'LayoutControlGroup1
        '
        Me.LayoutControlGroup1.CustomizationFormText = "LayoutControlGroup1"
        Me.LayoutControlGroup1.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.LayoutControlItem1, Me.LayoutControlItem5, Me.LayoutControlItem7, Me.LayoutControlItem8, Me.EmptySpaceItem6, Me.EmptySpaceItem9, Me.LayoutControlItem10, Me.LayoutControlItem11, Me.LayoutControlItem14, Me.LayoutControlItem12, Me.LayoutControlItem13, Me.LayoutControlItem15, Me.EmptySpaceItem13, Me.LayoutControlItem9, Me.LayoutControlItem6, Me.LayoutControlItem4, Me.EmptySpaceItem2, Me.EmptySpaceItem1, Me.EmptySpaceItem5, Me.LayoutControlItem3, Me.EmptySpaceItem4, Me.LayoutControlItem16, Me.LayoutControlItem17, Me.LayoutControlItem19, Me.EmptySpaceItem8, Me.LayoutControlItem21, Me.LayoutControlItem22, Me.LayoutControlItem23, Me.LayoutControlItem24, Me.LayoutControlItem25, Me.LayoutControlItem26, Me.LayoutControlItem20, Me.LayoutControlItem27, Me.LayoutControlItem28, Me.LayoutControlItem29, Me.EmptySpaceItem3, Me.LayoutControlItem30, Me.LayoutControlItem31, Me.LayoutControlItem32, Me.LayoutControlItem33, Me.LayoutControlItem34, Me.LayoutControlItem35, Me.LayoutControlItem2, Me.LayoutControlItem18})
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
        Me.LayoutControlItem1.CustomizationFormText = "Insurance"
        Me.LayoutControlItem1.Location = New System.Drawing.Point(545, 31)
        Me.LayoutControlItem1.Name = "LayoutControlItem1"
        Me.LayoutControlItem1.Padding = New DevExpress.XtraLayout.Utils.Padding(5, 5, 5, 5)
        Me.LayoutControlItem1.Size = New System.Drawing.Size(307, 31)
        Me.LayoutControlItem1.Spacing = New DevExpress.XtraLayout.Utils.Padding(0, 0, 0, 0)
        Me.LayoutControlItem1.Text = "Insurance"
        Me.LayoutControlItem1.TextSize = New System.Drawing.Size(107, 20)
        '
        'LayoutControlItem2
        '
        Me.LayoutControlItem2.Control = Me.txtTaxes
        Me.LayoutControlItem2.CustomizationFormText = "Taxes"
        Me.LayoutControlItem2.Location = New System.Drawing.Point(146, 351)
        Me.LayoutControlItem2.Name = "LayoutControlItem2"
        Me.LayoutControlItem2.Padding = New DevExpress.XtraLayout.Utils.Padding(5, 5, 5, 5)
        Me.LayoutControlItem2.Size = New System.Drawing.Size(346, 31)
        Me.LayoutControlItem2.Spacing = New DevExpress.XtraLayout.Utils.Padding(0, 0, 0, 0)
        Me.LayoutControlItem2.Text = "Taxes"
        Me.LayoutControlItem2.TextSize = New System.Drawing.Size(107, 20)
        '
        'LayoutControlItem5
        '
        Me.LayoutControlItem5.Control = Me.txtTotalRms
        Me.LayoutControlItem5.CustomizationFormText = "Total Rooms"
        Me.LayoutControlItem5.Location = New System.Drawing.Point(545, 186)
        Me.LayoutControlItem5.Name = "LayoutControlItem5"
        Me.LayoutControlItem5.Padding = New DevExpress.XtraLayout.Utils.Padding(5, 5, 5, 5)
        Me.LayoutControlItem5.Size = New System.Drawing.Size(205, 31)
        Me.LayoutControlItem5.Spacing = New DevExpress.XtraLayout.Utils.Padding(0, 0, 0, 0)
        Me.LayoutControlItem5.Text = "Total Rooms"
        Me.LayoutControlItem5.TextSize = New System.Drawing.Size(107, 20)
        '
        'LayoutControlItem7
        '
        Me.LayoutControlItem7.Control = Me.txtLotSize
        Me.LayoutControlItem7.CustomizationFormText = "Lot Size"
        Me.LayoutControlItem7.Location = New System.Drawing.Point(545, 217)
        Me.LayoutControlItem7.Name = "LayoutControlItem7"
        Me.LayoutControlItem7.Padding = New DevExpress.XtraLayout.Utils.Padding(5, 5, 5, 5)
        Me.LayoutControlItem7.Size = New System.Drawing.Size(205, 31)
        Me.LayoutControlItem7.Spacing = New DevExpress.XtraLayout.Utils.Padding(0, 0, 0, 0)
        Me.LayoutControlItem7.Text = "Lot Size"
        Me.LayoutControlItem7.TextSize = New System.Drawing.Size(107, 20)
        '
        'LayoutControlItem8
        '
        Me.LayoutControlItem8.Control = Me.txtSqFeet
        Me.LayoutControlItem8.CustomizationFormText = "Square Feet"
        Me.LayoutControlItem8.Location = New System.Drawing.Point(545, 248)
        Me.LayoutControlItem8.Name = "LayoutControlItem8"
        Me.LayoutControlItem8.Padding = New DevExpress.XtraLayout.Utils.Padding(5, 5, 5, 5)
        Me.LayoutControlItem8.Size = New System.Drawing.Size(205, 31)
        Me.LayoutControlItem8.Spacing = New DevExpress.XtraLayout.Utils.Padding(0, 0, 0, 0)
        Me.LayoutControlItem8.Text = "Square Feet"
        Me.LayoutControlItem8.TextSize = New System.Drawing.Size(107, 20)
        '
        'EmptySpaceItem6
        '
        Me.EmptySpaceItem6.CustomizationFormText = "EmptySpaceItem6"
        Me.EmptySpaceItem6.Location = New System.Drawing.Point(750, 93)
        Me.EmptySpaceItem6.Name = "EmptySpaceItem6"
        Me.EmptySpaceItem6.Padding = New DevExpress.XtraLayout.Utils.Padding(5, 5, 5, 5)
        Me.EmptySpaceItem6.ShowInCustomizationForm = False
        Me.EmptySpaceItem6.Size = New System.Drawing.Size(102, 124)
        Me.EmptySpaceItem6.Spacing = New DevExpress.XtraLayout.Utils.Padding(0, 0, 0, 0)
        Me.EmptySpaceItem6.Text = "EmptySpaceItem6"
        Me.EmptySpaceItem6.TextSize = New System.Drawing.Size(0, 0)
        '
        'EmptySpaceItem9
        '
        Me.EmptySpaceItem9.CustomizationFormText = "EmptySpaceItem9"
        Me.EmptySpaceItem9.Location = New System.Drawing.Point(750, 217)
        Me.EmptySpaceItem9.Name = "EmptySpaceItem9"
        Me.EmptySpaceItem9.Padding = New DevExpress.XtraLayout.Utils.Padding(5, 5, 5, 5)
        Me.EmptySpaceItem9.ShowInCustomizationForm = False
        Me.EmptySpaceItem9.Size = New System.Drawing.Size(102, 155)
        Me.EmptySpaceItem9.Spacing = New DevExpress.XtraLayout.Utils.Padding(0, 0, 0, 0)
        Me.EmptySpaceItem9.Text = "EmptySpaceItem9"
        Me.EmptySpaceItem9.TextSize = New System.Drawing.Size(0, 0)
        '
        'LayoutControlItem10
        '
        Me.LayoutControlItem10.Control = Me.txtHeating
        Me.LayoutControlItem10.CustomizationFormText = "Heating"
        Me.LayoutControlItem10.Location = New System.Drawing.Point(545, 372)
        Me.LayoutControlItem10.Name = "LayoutControlItem10"
        Me.LayoutControlItem10.Padding = New DevExpress.XtraLayout.Utils.Padding(5, 5, 5, 5)
        Me.LayoutControlItem10.Size = New System.Drawing.Size(307, 31)
        Me.LayoutControlItem10.Spacing = New DevExpress.XtraLayout.Utils.Padding(0, 0, 0, 0)
        Me.LayoutControlItem10.Text = "Heating"
        Me.LayoutControlItem10.TextSize = New System.Drawing.Size(107, 20)
        '
        'LayoutControlItem11
        '
        Me.LayoutControlItem11.Control = Me.txtCooling
        Me.LayoutControlItem11.CustomizationFormText = "Cooling"
        Me.LayoutControlItem11.Location = New System.Drawing.Point(545, 403)
        Me.LayoutControlItem11.Name = "LayoutControlItem11"
        Me.LayoutControlItem11.Padding = New DevExpress.XtraLayout.Utils.Padding(5, 5, 5, 5)
        Me.LayoutControlItem11.Size = New System.Drawing.Size(307, 31)
        Me.LayoutControlItem11.Spacing = New DevExpress.XtraLayout.Utils.Padding(0, 0, 0, 0)
        Me.LayoutControlItem11.Text = "Cooling"
        Me.LayoutControlItem11.TextSize = New System.Drawing.Size(107, 20)
        '
        'LayoutControlItem14
        '
        Me.LayoutControlItem14.Control = Me.txtGarage
        Me.LayoutControlItem14.CustomizationFormText = "Garage"
        Me.LayoutControlItem14.Location = New System.Drawing.Point(545, 496)
        Me.LayoutControlItem14.Name = "LayoutControlItem14"
        Me.LayoutControlItem14.Padding = New DevExpress.XtraLayout.Utils.Padding(5, 5, 5, 5)
        Me.LayoutControlItem14.Size = New System.Drawing.Size(307, 31)
        Me.LayoutControlItem14.Spacing = New DevExpress.XtraLayout.Utils.Padding(0, 0, 0, 0)
        Me.LayoutControlItem14.Text = "Garage"
        Me.LayoutControlItem14.TextSize = New System.Drawing.Size(107, 20)
        '
        'LayoutControlItem12
        '
        Me.LayoutControlItem12.Control = Me.txtFoundation
        Me.LayoutControlItem12.CustomizationFormText = "Foundation"
        Me.LayoutControlItem12.Location = New System.Drawing.Point(545, 434)
        Me.LayoutControlItem12.Name = "LayoutControlItem12"
        Me.LayoutControlItem12.Padding = New DevExpress.XtraLayout.Utils.Padding(5, 5, 5, 5)
        Me.LayoutControlItem12.Size = New System.Drawing.Size(307, 31)
        Me.LayoutControlItem12.Spacing = New DevExpress.XtraLayout.Utils.Padding(0, 0, 0, 0)
        Me.LayoutControlItem12.Text = "Foundation"
        Me.LayoutControlItem12.TextSize = New System.Drawing.Size(107, 20)
        '
        'LayoutControlItem13
        '
        Me.LayoutControlItem13.Control = Me.txtExterior
        Me.LayoutControlItem13.CustomizationFormText = "Exterior"
        Me.LayoutControlItem13.Location = New System.Drawing.Point(545, 465)
        Me.LayoutControlItem13.Name = "LayoutControlItem13"
        Me.LayoutControlItem13.Padding = New DevExpress.XtraLayout.Utils.Padding(5, 5, 5, 5)
        Me.LayoutControlItem13.Size = New System.Drawing.Size(307, 31)
        Me.LayoutControlItem13.Spacing = New DevExpress.XtraLayout.Utils.Padding(0, 0, 0, 0)
        Me.LayoutControlItem13.Text = "Exterior"
        Me.LayoutControlItem13.TextSize = New System.Drawing.Size(107, 20)
        '
        'LayoutControlItem15
        '
        Me.LayoutControlItem15.Control = Me.txtLockBox
        Me.LayoutControlItem15.CustomizationFormText = "Lock Box"
        Me.LayoutControlItem15.Location = New System.Drawing.Point(545, 527)
        Me.LayoutControlItem15.Name = "LayoutControlItem15"
        Me.LayoutControlItem15.Padding = New DevExpress.XtraLayout.Utils.Padding(5, 5, 5, 5)
        Me.LayoutControlItem15.Size = New System.Drawing.Size(307, 51)
        Me.LayoutControlItem15.Spacing = New DevExpress.XtraLayout.Utils.Padding(0, 0, 0, 0)
        Me.LayoutControlItem15.Text = "Lock Box"
        Me.LayoutControlItem15.TextSize = New System.Drawing.Size(107, 20)
        '
        'EmptySpaceItem13
        '
        Me.EmptySpaceItem13.CustomizationFormText = "EmptySpaceItem13"
        Me.EmptySpaceItem13.Location = New System.Drawing.Point(852, 31)
        Me.EmptySpaceItem13.Name = "EmptySpaceItem13"
        Me.EmptySpaceItem13.Padding = New DevExpress.XtraLayout.Utils.Padding(5, 5, 5, 5)
        Me.EmptySpaceItem13.ShowInCustomizationForm = False
        Me.EmptySpaceItem13.Size = New System.Drawing.Size(140, 547)
        Me.EmptySpaceItem13.Spacing = New DevExpress.XtraLayout.Utils.Padding(0, 0, 0, 0)
        Me.EmptySpaceItem13.Text = "EmptySpaceItem13"
        Me.EmptySpaceItem13.TextSize = New System.Drawing.Size(0, 0)
        '
        'LayoutControlItem9
        '
        Me.LayoutControlItem9.Control = Me.txtBathrooms
        Me.LayoutControlItem9.CustomizationFormText = "Bathrooms"
        Me.LayoutControlItem9.Location = New System.Drawing.Point(545, 155)
        Me.LayoutControlItem9.Name = "LayoutControlItem9"
        Me.LayoutControlItem9.Padding = New DevExpress.XtraLayout.Utils.Padding(5, 5, 5, 5)
        Me.LayoutControlItem9.Size = New System.Drawing.Size(205, 31)
        Me.LayoutControlItem9.Spacing = New DevExpress.XtraLayout.Utils.Padding(0, 0, 0, 0)
        Me.LayoutControlItem9.Text = "Bathrooms"
        Me.LayoutControlItem9.TextSize = New System.Drawing.Size(107, 20)
        '
        'LayoutControlItem6
        '
        Me.LayoutControlItem6.Control = Me.txtBedrooms
        Me.LayoutControlItem6.CustomizationFormText = "Bedrooms"
        Me.LayoutControlItem6.Location = New System.Drawing.Point(545, 124)
        Me.LayoutControlItem6.Name = "LayoutControlItem6"
        Me.LayoutControlItem6.Padding = New DevExpress.XtraLayout.Utils.Padding(5, 5, 5, 5)
        Me.LayoutControlItem6.Size = New System.Drawing.Size(205, 31)
        Me.LayoutControlItem6.Spacing = New DevExpress.XtraLayout.Utils.Padding(0, 0, 0, 0)
        Me.LayoutControlItem6.Text = "Bedrooms"
        Me.LayoutControlItem6.TextSize = New System.Drawing.Size(107, 20)
        '
        'LayoutControlItem4
        '
        Me.LayoutControlItem4.Control = Me.txtYear
        Me.LayoutControlItem4.CustomizationFormText = "Year"
        Me.LayoutControlItem4.Location = New System.Drawing.Point(545, 93)
        Me.LayoutControlItem4.Name = "LayoutControlItem4"
        Me.LayoutControlItem4.Padding = New DevExpress.XtraLayout.Utils.Padding(5, 5, 5, 5)
        Me.LayoutControlItem4.Size = New System.Drawing.Size(205, 31)
        Me.LayoutControlItem4.Spacing = New DevExpress.XtraLayout.Utils.Padding(0, 0, 0, 0)
        Me.LayoutControlItem4.Text = "Year"
        Me.LayoutControlItem4.TextSize = New System.Drawing.Size(107, 20)
        '
        'LayoutControlItem18
        '
        Me.LayoutControlItem18.Control = Me.txtTaxAssessment
        Me.LayoutControlItem18.CustomizationFormText = "Tax Assessment"
        Me.LayoutControlItem18.Location = New System.Drawing.Point(146, 382)
        Me.LayoutControlItem18.Name = "LayoutControlItem18"
        Me.LayoutControlItem18.Padding = New DevExpress.XtraLayout.Utils.Padding(5, 5, 5, 5)
        Me.LayoutControlItem18.Size = New System.Drawing.Size(346, 31)
        Me.LayoutControlItem18.Spacing = New DevExpress.XtraLayout.Utils.Padding(0, 0, 0, 0)
        Me.LayoutControlItem18.Text = "Tax Assessment"
        Me.LayoutControlItem18.TextSize = New System.Drawing.Size(107, 20)
        '
        'EmptySpaceItem2
        '
        Me.EmptySpaceItem2.CustomizationFormText = "EmptySpaceItem2"
        Me.EmptySpaceItem2.Location = New System.Drawing.Point(0, 578)
        Me.EmptySpaceItem2.Name = "EmptySpaceItem2"
        Me.EmptySpaceItem2.Padding = New DevExpress.XtraLayout.Utils.Padding(5, 5, 5, 5)
        Me.EmptySpaceItem2.ShowInCustomizationForm = False
        Me.EmptySpaceItem2.Size = New System.Drawing.Size(992, 52)
        Me.EmptySpaceItem2.Spacing = New DevExpress.XtraLayout.Utils.Padding(0, 0, 0, 0)
        Me.EmptySpaceItem2.Text = "EmptySpaceItem2"
        Me.EmptySpaceItem2.TextSize = New System.Drawing.Size(0, 0)
        '
        'EmptySpaceItem1
        '
        Me.EmptySpaceItem1.CustomizationFormText = "EmptySpaceItem1"
        Me.EmptySpaceItem1.Location = New System.Drawing.Point(492, 31)
        Me.EmptySpaceItem1.Name = "EmptySpaceItem1"
        Me.EmptySpaceItem1.Padding = New DevExpress.XtraLayout.Utils.Padding(5, 5, 5, 5)
        Me.EmptySpaceItem1.ShowInCustomizationForm = False
        Me.EmptySpaceItem1.Size = New System.Drawing.Size(53, 547)
        Me.EmptySpaceItem1.Spacing = New DevExpress.XtraLayout.Utils.Padding(0, 0, 0, 0)
        Me.EmptySpaceItem1.Text = "EmptySpaceItem1"
        Me.EmptySpaceItem1.TextSize = New System.Drawing.Size(0, 0)
        '
        'EmptySpaceItem5
        '
        Me.EmptySpaceItem5.CustomizationFormText = "EmptySpaceItem5"
        Me.EmptySpaceItem5.Location = New System.Drawing.Point(0, 31)
        Me.EmptySpaceItem5.Name = "EmptySpaceItem5"
        Me.EmptySpaceItem5.Padding = New DevExpress.XtraLayout.Utils.Padding(5, 5, 5, 5)
        Me.EmptySpaceItem5.ShowInCustomizationForm = False
        Me.EmptySpaceItem5.Size = New System.Drawing.Size(146, 547)
        Me.EmptySpaceItem5.Spacing = New DevExpress.XtraLayout.Utils.Padding(0, 0, 0, 0)
        Me.EmptySpaceItem5.Text = "EmptySpaceItem5"
        Me.EmptySpaceItem5.TextSize = New System.Drawing.Size(0, 0)
        '
        'LayoutControlItem3
        '
        Me.LayoutControlItem3.Control = Me.UiPropertyType1
        Me.LayoutControlItem3.CustomizationFormText = "Property Type"
        Me.LayoutControlItem3.Location = New System.Drawing.Point(146, 31)
        Me.LayoutControlItem3.Name = "LayoutControlItem3"
        Me.LayoutControlItem3.Padding = New DevExpress.XtraLayout.Utils.Padding(5, 5, 5, 5)
        Me.LayoutControlItem3.Size = New System.Drawing.Size(346, 31)
        Me.LayoutControlItem3.Spacing = New DevExpress.XtraLayout.Utils.Padding(0, 0, 0, 0)
        Me.LayoutControlItem3.Text = "Property Type"
        Me.LayoutControlItem3.TextSize = New System.Drawing.Size(107, 20)
        '
        'EmptySpaceItem4
        '
        Me.EmptySpaceItem4.CustomizationFormText = "EmptySpaceItem4"
        Me.EmptySpaceItem4.Location = New System.Drawing.Point(0, 0)
        Me.EmptySpaceItem4.Name = "EmptySpaceItem4"
        Me.EmptySpaceItem4.Padding = New DevExpress.XtraLayout.Utils.Padding(5, 5, 5, 5)
        Me.EmptySpaceItem4.ShowInCustomizationForm = False
        Me.EmptySpaceItem4.Size = New System.Drawing.Size(992, 31)
        Me.EmptySpaceItem4.Spacing = New DevExpress.XtraLayout.Utils.Padding(0, 0, 0, 0)
        Me.EmptySpaceItem4.Text = "EmptySpaceItem4"
        Me.EmptySpaceItem4.TextSize = New System.Drawing.Size(0, 0)
        '
        'LayoutControlItem16
        '
        Me.LayoutControlItem16.Control = Me.UiPropertyStyleTextButton1
        Me.LayoutControlItem16.CustomizationFormText = "Property Style"
        Me.LayoutControlItem16.Location = New System.Drawing.Point(146, 62)
        Me.LayoutControlItem16.Name = "LayoutControlItem16"
        Me.LayoutControlItem16.Padding = New DevExpress.XtraLayout.Utils.Padding(5, 5, 5, 5)
        Me.LayoutControlItem16.Size = New System.Drawing.Size(346, 31)
        Me.LayoutControlItem16.Spacing = New DevExpress.XtraLayout.Utils.Padding(0, 0, 0, 0)
        Me.LayoutControlItem16.Text = "Property Style"
        Me.LayoutControlItem16.TextSize = New System.Drawing.Size(107, 20)
        '
        'LayoutControlItem17
        '
        Me.LayoutControlItem17.Control = Me.UiStatusTextButton1
        Me.LayoutControlItem17.CustomizationFormText = "Status"
        Me.LayoutControlItem17.Location = New System.Drawing.Point(146, 93)
        Me.LayoutControlItem17.Name = "LayoutControlItem17"
        Me.LayoutControlItem17.Padding = New DevExpress.XtraLayout.Utils.Padding(5, 5, 5, 5)
        Me.LayoutControlItem17.Size = New System.Drawing.Size(346, 31)
        Me.LayoutControlItem17.Spacing = New DevExpress.XtraLayout.Utils.Padding(0, 0, 0, 0)
        Me.LayoutControlItem17.Text = "Status"
        Me.LayoutControlItem17.TextSize = New System.Drawing.Size(107, 20)
        '
        'LayoutControlItem19
        '
        Me.LayoutControlItem19.Control = Me.UiAreaTextButton1
        Me.LayoutControlItem19.CustomizationFormText = "Area"
        Me.LayoutControlItem19.Location = New System.Drawing.Point(146, 124)
        Me.LayoutControlItem19.Name = "LayoutControlItem19"
        Me.LayoutControlItem19.Padding = New DevExpress.XtraLayout.Utils.Padding(5, 5, 5, 5)
        Me.LayoutControlItem19.Size = New System.Drawing.Size(346, 31)
        Me.LayoutControlItem19.Spacing = New DevExpress.XtraLayout.Utils.Padding(0, 0, 0, 0)
        Me.LayoutControlItem19.Text = "Area"
        Me.LayoutControlItem19.TextSize = New System.Drawing.Size(107, 20)
        '
        'EmptySpaceItem8
        '
        Me.EmptySpaceItem8.CustomizationFormText = "EmptySpaceItem8"
        Me.EmptySpaceItem8.Location = New System.Drawing.Point(146, 413)
        Me.EmptySpaceItem8.Name = "EmptySpaceItem8"
        Me.EmptySpaceItem8.Padding = New DevExpress.XtraLayout.Utils.Padding(5, 5, 5, 5)
        Me.EmptySpaceItem8.ShowInCustomizationForm = False
        Me.EmptySpaceItem8.Size = New System.Drawing.Size(346, 10)
        Me.EmptySpaceItem8.Spacing = New DevExpress.XtraLayout.Utils.Padding(0, 0, 0, 0)
        Me.EmptySpaceItem8.Text = "EmptySpaceItem8"
        Me.EmptySpaceItem8.TextSize = New System.Drawing.Size(0, 0)
        '
        'LayoutControlItem21
        '
        Me.LayoutControlItem21.Control = Me.txtCounty
        Me.LayoutControlItem21.CustomizationFormText = "County"
        Me.LayoutControlItem21.Location = New System.Drawing.Point(146, 516)
        Me.LayoutControlItem21.Name = "LayoutControlItem21"
        Me.LayoutControlItem21.Padding = New DevExpress.XtraLayout.Utils.Padding(5, 5, 5, 5)
        Me.LayoutControlItem21.Size = New System.Drawing.Size(346, 31)
        Me.LayoutControlItem21.Spacing = New DevExpress.XtraLayout.Utils.Padding(0, 0, 0, 0)
        Me.LayoutControlItem21.Text = "County"
        Me.LayoutControlItem21.TextSize = New System.Drawing.Size(107, 20)
        '
        'LayoutControlItem22
        '
        Me.LayoutControlItem22.Control = Me.cboModule
        Me.LayoutControlItem22.CustomizationFormText = "Module"
        Me.LayoutControlItem22.Location = New System.Drawing.Point(146, 547)
        Me.LayoutControlItem22.Name = "LayoutControlItem22"
        Me.LayoutControlItem22.Padding = New DevExpress.XtraLayout.Utils.Padding(5, 5, 5, 5)
        Me.LayoutControlItem22.Size = New System.Drawing.Size(346, 31)
        Me.LayoutControlItem22.Spacing = New DevExpress.XtraLayout.Utils.Padding(0, 0, 0, 0)
        Me.LayoutControlItem22.Text = "Module"
        Me.LayoutControlItem22.TextSize = New System.Drawing.Size(107, 20)
        '
        'LayoutControlItem23
        '
        Me.LayoutControlItem23.Control = Me.txtAddress
        Me.LayoutControlItem23.CustomizationFormText = "Address"
        Me.LayoutControlItem23.Location = New System.Drawing.Point(146, 423)
        Me.LayoutControlItem23.Name = "LayoutControlItem23"
        Me.LayoutControlItem23.Padding = New DevExpress.XtraLayout.Utils.Padding(5, 5, 5, 5)
        Me.LayoutControlItem23.Size = New System.Drawing.Size(346, 31)
        Me.LayoutControlItem23.Spacing = New DevExpress.XtraLayout.Utils.Padding(0, 0, 0, 0)
        Me.LayoutControlItem23.Text = "Address"
        Me.LayoutControlItem23.TextSize = New System.Drawing.Size(107, 20)
        '
        'LayoutControlItem24
        '
        Me.LayoutControlItem24.Control = Me.txtCity
        Me.LayoutControlItem24.CustomizationFormText = "City"
        Me.LayoutControlItem24.Location = New System.Drawing.Point(146, 454)
        Me.LayoutControlItem24.Name = "LayoutControlItem24"
        Me.LayoutControlItem24.Padding = New DevExpress.XtraLayout.Utils.Padding(5, 5, 5, 5)
        Me.LayoutControlItem24.Size = New System.Drawing.Size(346, 31)
        Me.LayoutControlItem24.Spacing = New DevExpress.XtraLayout.Utils.Padding(0, 0, 0, 0)
        Me.LayoutControlItem24.Text = "City"
        Me.LayoutControlItem24.TextSize = New System.Drawing.Size(107, 20)
        '
        'LayoutControlItem25
        '
        Me.LayoutControlItem25.Control = Me.txtState
        Me.LayoutControlItem25.CustomizationFormText = "State"
        Me.LayoutControlItem25.Location = New System.Drawing.Point(146, 485)
        Me.LayoutControlItem25.Name = "LayoutControlItem25"
        Me.LayoutControlItem25.Padding = New DevExpress.XtraLayout.Utils.Padding(5, 5, 5, 5)
        Me.LayoutControlItem25.Size = New System.Drawing.Size(173, 31)
        Me.LayoutControlItem25.Spacing = New DevExpress.XtraLayout.Utils.Padding(0, 0, 0, 0)
        Me.LayoutControlItem25.Text = "State"
        Me.LayoutControlItem25.TextSize = New System.Drawing.Size(107, 20)
        '
        'LayoutControlItem26
        '
        Me.LayoutControlItem26.Control = Me.txtZip
        Me.LayoutControlItem26.CustomizationFormText = "Zip"
        Me.LayoutControlItem26.Location = New System.Drawing.Point(319, 485)
        Me.LayoutControlItem26.Name = "LayoutControlItem26"
        Me.LayoutControlItem26.Padding = New DevExpress.XtraLayout.Utils.Padding(5, 5, 5, 5)
        Me.LayoutControlItem26.Size = New System.Drawing.Size(173, 31)
        Me.LayoutControlItem26.Spacing = New DevExpress.XtraLayout.Utils.Padding(0, 0, 0, 0)
        Me.LayoutControlItem26.Text = "Zip"
        Me.LayoutControlItem26.TextSize = New System.Drawing.Size(107, 20)
        '
        'LayoutControlItem20
        '
        Me.LayoutControlItem20.Control = Me.txtMLSNumber
        Me.LayoutControlItem20.CustomizationFormText = "MLS Number"
        Me.LayoutControlItem20.Location = New System.Drawing.Point(146, 227)
        Me.LayoutControlItem20.Name = "LayoutControlItem20"
        Me.LayoutControlItem20.Padding = New DevExpress.XtraLayout.Utils.Padding(5, 5, 5, 5)
        Me.LayoutControlItem20.Size = New System.Drawing.Size(346, 31)
        Me.LayoutControlItem20.Spacing = New DevExpress.XtraLayout.Utils.Padding(0, 0, 0, 0)
        Me.LayoutControlItem20.Text = "MLS Number"
        Me.LayoutControlItem20.TextSize = New System.Drawing.Size(107, 20)
        '
        'LayoutControlItem27
        '
        Me.LayoutControlItem27.Control = Me.txtDOM
        Me.LayoutControlItem27.CustomizationFormText = "Days on Market"
        Me.LayoutControlItem27.Location = New System.Drawing.Point(146, 258)
        Me.LayoutControlItem27.Name = "LayoutControlItem27"
        Me.LayoutControlItem27.Padding = New DevExpress.XtraLayout.Utils.Padding(5, 5, 5, 5)
        Me.LayoutControlItem27.Size = New System.Drawing.Size(346, 31)
        Me.LayoutControlItem27.Spacing = New DevExpress.XtraLayout.Utils.Padding(0, 0, 0, 0)
        Me.LayoutControlItem27.Text = "Days on Market"
        Me.LayoutControlItem27.TextSize = New System.Drawing.Size(107, 20)
        '
        'LayoutControlItem28
        '
        Me.LayoutControlItem28.Control = Me.txtListingPrice
        Me.LayoutControlItem28.CustomizationFormText = "Listing Price"
        Me.LayoutControlItem28.Location = New System.Drawing.Point(146, 289)
        Me.LayoutControlItem28.Name = "LayoutControlItem28"
        Me.LayoutControlItem28.Padding = New DevExpress.XtraLayout.Utils.Padding(5, 5, 5, 5)
        Me.LayoutControlItem28.Size = New System.Drawing.Size(346, 31)
        Me.LayoutControlItem28.Spacing = New DevExpress.XtraLayout.Utils.Padding(0, 0, 0, 0)
        Me.LayoutControlItem28.Text = "Listing Price"
        Me.LayoutControlItem28.TextSize = New System.Drawing.Size(107, 20)
        '
        'LayoutControlItem29
        '
        Me.LayoutControlItem29.Control = Me.txtListingDate
        Me.LayoutControlItem29.CustomizationFormText = "Listing Date"
        Me.LayoutControlItem29.Location = New System.Drawing.Point(146, 320)
        Me.LayoutControlItem29.Name = "LayoutControlItem29"
        Me.LayoutControlItem29.Padding = New DevExpress.XtraLayout.Utils.Padding(5, 5, 5, 5)
        Me.LayoutControlItem29.Size = New System.Drawing.Size(346, 31)
        Me.LayoutControlItem29.Spacing = New DevExpress.XtraLayout.Utils.Padding(0, 0, 0, 0)
        Me.LayoutControlItem29.Text = "Listing Date"
        Me.LayoutControlItem29.TextSize = New System.Drawing.Size(107, 20)
        '
        'EmptySpaceItem3
        '
        Me.EmptySpaceItem3.CustomizationFormText = "EmptySpaceItem3"
        Me.EmptySpaceItem3.Location = New System.Drawing.Point(146, 155)
        Me.EmptySpaceItem3.Name = "EmptySpaceItem3"
        Me.EmptySpaceItem3.Padding = New DevExpress.XtraLayout.Utils.Padding(5, 5, 5, 5)
        Me.EmptySpaceItem3.Size = New System.Drawing.Size(346, 10)
        Me.EmptySpaceItem3.Spacing = New DevExpress.XtraLayout.Utils.Padding(0, 0, 0, 0)
        Me.EmptySpaceItem3.Text = "EmptySpaceItem3"
        Me.EmptySpaceItem3.TextSize = New System.Drawing.Size(0, 0)
        '
        'LayoutControlItem30
        '
        Me.LayoutControlItem30.Control = Me.txtAssessorNumber
        Me.LayoutControlItem30.CustomizationFormText = "Assessor Number"
        Me.LayoutControlItem30.Location = New System.Drawing.Point(545, 62)
        Me.LayoutControlItem30.Name = "LayoutControlItem30"
        Me.LayoutControlItem30.Padding = New DevExpress.XtraLayout.Utils.Padding(5, 5, 5, 5)
        Me.LayoutControlItem30.Size = New System.Drawing.Size(307, 31)
        Me.LayoutControlItem30.Spacing = New DevExpress.XtraLayout.Utils.Padding(0, 0, 0, 0)
        Me.LayoutControlItem30.Text = "Assessor Number"
        Me.LayoutControlItem30.TextSize = New System.Drawing.Size(107, 20)
        '
        'LayoutControlItem31
        '
        Me.LayoutControlItem31.Control = Me.txtEquity
        Me.LayoutControlItem31.CustomizationFormText = "Equity"
        Me.LayoutControlItem31.Location = New System.Drawing.Point(146, 196)
        Me.LayoutControlItem31.Name = "LayoutControlItem31"
        Me.LayoutControlItem31.Padding = New DevExpress.XtraLayout.Utils.Padding(5, 5, 5, 5)
        Me.LayoutControlItem31.Size = New System.Drawing.Size(346, 31)
        Me.LayoutControlItem31.Spacing = New DevExpress.XtraLayout.Utils.Padding(0, 0, 0, 0)
        Me.LayoutControlItem31.Text = "Equity"
        Me.LayoutControlItem31.TextSize = New System.Drawing.Size(107, 20)
        '
        'LayoutControlItem32
        '
        Me.LayoutControlItem32.Control = Me.txtFMV
        Me.LayoutControlItem32.CustomizationFormText = "FMV"
        Me.LayoutControlItem32.Location = New System.Drawing.Point(146, 165)
        Me.LayoutControlItem32.Name = "LayoutControlItem32"
        Me.LayoutControlItem32.Padding = New DevExpress.XtraLayout.Utils.Padding(5, 5, 5, 5)
        Me.LayoutControlItem32.Size = New System.Drawing.Size(346, 31)
        Me.LayoutControlItem32.Spacing = New DevExpress.XtraLayout.Utils.Padding(0, 0, 0, 0)
        Me.LayoutControlItem32.Text = "FMV"
        Me.LayoutControlItem32.TextSize = New System.Drawing.Size(107, 20)
        '
        'EmptySpaceItem7
        '
        Me.EmptySpaceItem7.CustomizationFormText = "EmptySpaceItem4"
        Me.EmptySpaceItem7.Location = New System.Drawing.Point(49, 190)
        Me.EmptySpaceItem7.Name = "EmptySpaceItem4"
        Me.EmptySpaceItem7.Padding = New DevExpress.XtraLayout.Utils.Padding(5, 5, 5, 5)
        Me.EmptySpaceItem7.Size = New System.Drawing.Size(336, 50)
        Me.EmptySpaceItem7.Spacing = New DevExpress.XtraLayout.Utils.Padding(0, 0, 0, 0)
        Me.EmptySpaceItem7.Text = "EmptySpaceItem4"
        Me.EmptySpaceItem7.TextSize = New System.Drawing.Size(0, 0)
        '
        'txtWindowQuantity
        '
        Me.txtWindowQuantity.Location = New System.Drawing.Point(664, 286)
        Me.txtWindowQuantity.Name = "txtWindowQuantity"
        Me.txtWindowQuantity.Properties.EditFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.txtWindowQuantity.Properties.Mask.MaskType = DevExpress.XtraEditors.Mask.MaskType.Numeric
        Me.txtWindowQuantity.Properties.NullText = "0"
        Me.txtWindowQuantity.Size = New System.Drawing.Size(82, 20)
        Me.txtWindowQuantity.StyleController = Me.LayoutControl1
        Me.txtWindowQuantity.TabIndex = 25
        '
        'LayoutControlItem33
        '
        Me.LayoutControlItem33.Control = Me.txtWindowQuantity
        Me.LayoutControlItem33.CustomizationFormText = "Window Quantity"
        Me.LayoutControlItem33.Location = New System.Drawing.Point(545, 279)
        Me.LayoutControlItem33.Name = "LayoutControlItem33"
        Me.LayoutControlItem33.Padding = New DevExpress.XtraLayout.Utils.Padding(5, 5, 5, 5)
        Me.LayoutControlItem33.Size = New System.Drawing.Size(205, 31)
        Me.LayoutControlItem33.Spacing = New DevExpress.XtraLayout.Utils.Padding(0, 0, 0, 0)
        Me.LayoutControlItem33.Text = "Window Quantity"
        Me.LayoutControlItem33.TextSize = New System.Drawing.Size(107, 20)
        '
        'txtDoorQuantity
        '
        Me.txtDoorQuantity.Location = New System.Drawing.Point(664, 317)
        Me.txtDoorQuantity.Name = "txtDoorQuantity"
        Me.txtDoorQuantity.Properties.EditFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.txtDoorQuantity.Properties.Mask.MaskType = DevExpress.XtraEditors.Mask.MaskType.Numeric
        Me.txtDoorQuantity.Properties.NullText = "0"
        Me.txtDoorQuantity.Size = New System.Drawing.Size(82, 20)
        Me.txtDoorQuantity.StyleController = Me.LayoutControl1
        Me.txtDoorQuantity.TabIndex = 26
        '
        'LayoutControlItem34
        '
        Me.LayoutControlItem34.Control = Me.txtDoorQuantity
        Me.LayoutControlItem34.CustomizationFormText = "Interior Door Quantity"
        Me.LayoutControlItem34.Location = New System.Drawing.Point(545, 310)
        Me.LayoutControlItem34.Name = "LayoutControlItem34"
        Me.LayoutControlItem34.Padding = New DevExpress.XtraLayout.Utils.Padding(5, 5, 5, 5)
        Me.LayoutControlItem34.Size = New System.Drawing.Size(205, 31)
        Me.LayoutControlItem34.Spacing = New DevExpress.XtraLayout.Utils.Padding(0, 0, 0, 0)
        Me.LayoutControlItem34.Text = "Interior Door Quantity"
        Me.LayoutControlItem34.TextSize = New System.Drawing.Size(107, 20)
        '
        'txtGarageDoorQuantity
        '
        Me.txtGarageDoorQuantity.Location = New System.Drawing.Point(664, 348)
        Me.txtGarageDoorQuantity.Name = "txtGarageDoorQuantity"
        Me.txtGarageDoorQuantity.Properties.EditFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.txtGarageDoorQuantity.Properties.Mask.MaskType = DevExpress.XtraEditors.Mask.MaskType.Numeric
        Me.txtGarageDoorQuantity.Properties.NullText = "0"
        Me.txtGarageDoorQuantity.Size = New System.Drawing.Size(82, 20)
        Me.txtGarageDoorQuantity.StyleController = Me.LayoutControl1
        Me.txtGarageDoorQuantity.TabIndex = 27
        '
        'LayoutControlItem35
        '
        Me.LayoutControlItem35.Control = Me.txtGarageDoorQuantity
        Me.LayoutControlItem35.CustomizationFormText = "Garage Door Quantity"
        Me.LayoutControlItem35.Location = New System.Drawing.Point(545, 341)
        Me.LayoutControlItem35.Name = "LayoutControlItem35"
        Me.LayoutControlItem35.Padding = New DevExpress.XtraLayout.Utils.Padding(5, 5, 5, 5)
        Me.LayoutControlItem35.Size = New System.Drawing.Size(205, 31)
        Me.LayoutControlItem35.Spacing = New DevExpress.XtraLayout.Utils.Padding(0, 0, 0, 0)
        Me.LayoutControlItem35.Text = "Garage Door Quantity"
        Me.LayoutControlItem35.TextSize = New System.Drawing.Size(107, 20)
        '
        'uiMLSPropertyDetail
        '
        Me.Controls.Add(Me.LayoutControl1)
        Me.Name = "uiMLSPropertyDetail"
        Me.Size = New System.Drawing.Size(994, 632)
        CType(Me.LayoutControl1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.LayoutControl1.ResumeLayout(False)
        CType(Me.txtFMV.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtEquity.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtAssessorNumber.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtListingDate.Properties.VistaTimeProperties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtListingDate.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtListingPrice.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtDOM.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtMLSNumber.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtZip.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtState.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtAddress.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.cboModule.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtCounty.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtTaxAssessment.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtLockBox.Properties, System.ComponentModel.ISupportInitialize).EndInit()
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
        CType(Me.LayoutControlItem15, System.ComponentModel.ISupportInitialize).EndInit()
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
        CType(Me.LayoutControlItem17, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem19, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem8, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem21, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem22, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem23, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem24, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem25, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem26, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem20, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem27, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem28, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem29, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem30, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem31, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem32, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem7, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtWindowQuantity.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem33, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtDoorQuantity.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem34, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtGarageDoorQuantity.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem35, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
End Class
