<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class uiPropertyCriteria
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
        Me.txtTotalRooms = New DevExpress.XtraEditors.CalcEdit()
        Me.txtBathrooms = New DevExpress.XtraEditors.CalcEdit()
        Me.txtGarage = New DevExpress.XtraEditors.TextEdit()
        Me.txtYear = New DevExpress.XtraEditors.TextEdit()
        Me.txtExterior = New DevExpress.XtraEditors.TextEdit()
        Me.txtFoundation = New DevExpress.XtraEditors.TextEdit()
        Me.txtCooling = New DevExpress.XtraEditors.TextEdit()
        Me.txtHeating = New DevExpress.XtraEditors.TextEdit()
        Me.txtSqFeet = New DevExpress.XtraEditors.TextEdit()
        Me.txtLotSize = New DevExpress.XtraEditors.TextEdit()
        Me.txtBedrooms = New DevExpress.XtraEditors.TextEdit()
        Me.UiPropertyStyleTextButton1 = New AlneLio.RealEstate.BelnoZo.uiPropertyStyleTextButton()
        Me.UiPropertyTypeTextButton1 = New AlneLio.RealEstate.BelnoZo.uiPropertyTypeTextButton()
        Me.LayoutControlGroup1 = New DevExpress.XtraLayout.LayoutControlGroup()
        Me.LayoutControlItem4 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.LayoutControlItem7 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.LayoutControlItem8 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.LayoutControlItem9 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.LayoutControlItem10 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.LayoutControlItem11 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.LayoutControlItem12 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.LayoutControlItem13 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.LayoutControlItem1 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.LayoutControlItem2 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.EmptySpaceItem1 = New DevExpress.XtraLayout.EmptySpaceItem()
        Me.LayoutControlItem3 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.LayoutControlItem14 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.LayoutControlItem5 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.EmptySpaceItem2 = New DevExpress.XtraLayout.EmptySpaceItem()
        Me.EmptySpaceItem3 = New DevExpress.XtraLayout.EmptySpaceItem()
        Me.EmptySpaceItem4 = New DevExpress.XtraLayout.EmptySpaceItem()
        Me.EmptySpaceItem5 = New DevExpress.XtraLayout.EmptySpaceItem()
        CType(Me.LayoutControl1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.LayoutControl1.SuspendLayout()
        CType(Me.txtTotalRooms.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtBathrooms.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtGarage.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtYear.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtExterior.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtFoundation.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtCooling.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtHeating.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtSqFeet.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtLotSize.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtBedrooms.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlGroup1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem4, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem7, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem8, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem9, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem10, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem11, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem12, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem13, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem14, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem5, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem4, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem5, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'LayoutControl1
        '
        Me.LayoutControl1.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.LayoutControl1.Controls.Add(Me.txtTotalRooms)
        Me.LayoutControl1.Controls.Add(Me.txtBathrooms)
        Me.LayoutControl1.Controls.Add(Me.txtGarage)
        Me.LayoutControl1.Controls.Add(Me.txtYear)
        Me.LayoutControl1.Controls.Add(Me.txtExterior)
        Me.LayoutControl1.Controls.Add(Me.txtFoundation)
        Me.LayoutControl1.Controls.Add(Me.txtCooling)
        Me.LayoutControl1.Controls.Add(Me.txtHeating)
        Me.LayoutControl1.Controls.Add(Me.txtSqFeet)
        Me.LayoutControl1.Controls.Add(Me.txtLotSize)
        Me.LayoutControl1.Controls.Add(Me.txtBedrooms)
        Me.LayoutControl1.Controls.Add(Me.UiPropertyStyleTextButton1)
        Me.LayoutControl1.Controls.Add(Me.UiPropertyTypeTextButton1)
        Me.LayoutControl1.Location = New System.Drawing.Point(67, 41)
        Me.LayoutControl1.Name = "LayoutControl1"
        Me.LayoutControl1.Root = Me.LayoutControlGroup1
        Me.LayoutControl1.Size = New System.Drawing.Size(803, 516)
        Me.LayoutControl1.TabIndex = 0
        Me.LayoutControl1.Text = "LayoutControl1"
        '
        'txtTotalRooms
        '
        Me.txtTotalRooms.Location = New System.Drawing.Point(207, 225)
        Me.txtTotalRooms.Name = "txtTotalRooms"
        Me.txtTotalRooms.Properties.Appearance.Options.UseTextOptions = True
        Me.txtTotalRooms.Properties.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Near
        Me.txtTotalRooms.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(-5, DevExpress.XtraEditors.Controls.ButtonPredefines), "", -1, True, False, False, DevExpress.Utils.HorzAlignment.Center, Nothing)})
        Me.txtTotalRooms.Properties.Mask.EditMask = "f"
        Me.txtTotalRooms.Properties.Mask.UseMaskAsDisplayFormat = True
        Me.txtTotalRooms.Properties.NullText = "0"
        Me.txtTotalRooms.Properties.Precision = 2
        Me.txtTotalRooms.Properties.ShowDropDown = DevExpress.XtraEditors.Controls.ShowDropDown.Never
        Me.txtTotalRooms.Properties.ShowPopupShadow = False
        Me.txtTotalRooms.Size = New System.Drawing.Size(307, 20)
        Me.txtTotalRooms.StyleController = Me.LayoutControl1
        Me.txtTotalRooms.TabIndex = 14
        '
        'txtBathrooms
        '
        Me.txtBathrooms.Location = New System.Drawing.Point(207, 194)
        Me.txtBathrooms.Name = "txtBathrooms"
        Me.txtBathrooms.Properties.Appearance.Options.UseTextOptions = True
        Me.txtBathrooms.Properties.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Near
        Me.txtBathrooms.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(-5, DevExpress.XtraEditors.Controls.ButtonPredefines), "", -1, True, False, False, DevExpress.Utils.HorzAlignment.Center, Nothing)})
        Me.txtBathrooms.Properties.Mask.EditMask = "f"
        Me.txtBathrooms.Properties.Mask.UseMaskAsDisplayFormat = True
        Me.txtBathrooms.Properties.NullText = "0"
        Me.txtBathrooms.Properties.Precision = 2
        Me.txtBathrooms.Properties.ShowDropDown = DevExpress.XtraEditors.Controls.ShowDropDown.Never
        Me.txtBathrooms.Properties.ShowPopupShadow = False
        Me.txtBathrooms.Size = New System.Drawing.Size(307, 20)
        Me.txtBathrooms.StyleController = Me.LayoutControl1
        Me.txtBathrooms.TabIndex = 13
        '
        'txtGarage
        '
        Me.txtGarage.EditValue = ""
        Me.txtGarage.Location = New System.Drawing.Point(207, 442)
        Me.txtGarage.Name = "txtGarage"
        Me.txtGarage.Size = New System.Drawing.Size(476, 20)
        Me.txtGarage.StyleController = Me.LayoutControl1
        Me.txtGarage.TabIndex = 20
        '
        'txtYear
        '
        Me.txtYear.EditValue = ""
        Me.txtYear.Location = New System.Drawing.Point(207, 132)
        Me.txtYear.Name = "txtYear"
        Me.txtYear.Size = New System.Drawing.Size(307, 20)
        Me.txtYear.StyleController = Me.LayoutControl1
        Me.txtYear.TabIndex = 11
        '
        'txtExterior
        '
        Me.txtExterior.EditValue = ""
        Me.txtExterior.Location = New System.Drawing.Point(207, 411)
        Me.txtExterior.Name = "txtExterior"
        Me.txtExterior.Size = New System.Drawing.Size(476, 20)
        Me.txtExterior.StyleController = Me.LayoutControl1
        Me.txtExterior.TabIndex = 19
        '
        'txtFoundation
        '
        Me.txtFoundation.EditValue = ""
        Me.txtFoundation.Location = New System.Drawing.Point(207, 380)
        Me.txtFoundation.Name = "txtFoundation"
        Me.txtFoundation.Size = New System.Drawing.Size(476, 20)
        Me.txtFoundation.StyleController = Me.LayoutControl1
        Me.txtFoundation.TabIndex = 18
        '
        'txtCooling
        '
        Me.txtCooling.EditValue = ""
        Me.txtCooling.Location = New System.Drawing.Point(207, 349)
        Me.txtCooling.Name = "txtCooling"
        Me.txtCooling.Size = New System.Drawing.Size(476, 20)
        Me.txtCooling.StyleController = Me.LayoutControl1
        Me.txtCooling.TabIndex = 17
        '
        'txtHeating
        '
        Me.txtHeating.EditValue = ""
        Me.txtHeating.Location = New System.Drawing.Point(207, 318)
        Me.txtHeating.Name = "txtHeating"
        Me.txtHeating.Size = New System.Drawing.Size(476, 20)
        Me.txtHeating.StyleController = Me.LayoutControl1
        Me.txtHeating.TabIndex = 16
        '
        'txtSqFeet
        '
        Me.txtSqFeet.EditValue = ""
        Me.txtSqFeet.Location = New System.Drawing.Point(207, 287)
        Me.txtSqFeet.Name = "txtSqFeet"
        Me.txtSqFeet.Properties.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.txtSqFeet.Properties.EditFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.txtSqFeet.Properties.Mask.EditMask = "n0"
        Me.txtSqFeet.Properties.Mask.MaskType = DevExpress.XtraEditors.Mask.MaskType.Numeric
        Me.txtSqFeet.Properties.Mask.UseMaskAsDisplayFormat = True
        Me.txtSqFeet.Size = New System.Drawing.Size(307, 20)
        Me.txtSqFeet.StyleController = Me.LayoutControl1
        Me.txtSqFeet.TabIndex = 9
        '
        'txtLotSize
        '
        Me.txtLotSize.EditValue = ""
        Me.txtLotSize.Location = New System.Drawing.Point(207, 256)
        Me.txtLotSize.Name = "txtLotSize"
        Me.txtLotSize.Properties.Mask.EditMask = "n0"
        Me.txtLotSize.Size = New System.Drawing.Size(307, 20)
        Me.txtLotSize.StyleController = Me.LayoutControl1
        Me.txtLotSize.TabIndex = 15
        '
        'txtBedrooms
        '
        Me.txtBedrooms.EditValue = ""
        Me.txtBedrooms.Location = New System.Drawing.Point(207, 163)
        Me.txtBedrooms.Name = "txtBedrooms"
        Me.txtBedrooms.Properties.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.txtBedrooms.Properties.EditFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.txtBedrooms.Properties.Mask.EditMask = "n0"
        Me.txtBedrooms.Properties.Mask.MaskType = DevExpress.XtraEditors.Mask.MaskType.Numeric
        Me.txtBedrooms.Properties.Mask.UseMaskAsDisplayFormat = True
        Me.txtBedrooms.Properties.MaxLength = 3
        Me.txtBedrooms.Properties.NullText = "0"
        Me.txtBedrooms.Size = New System.Drawing.Size(307, 20)
        Me.txtBedrooms.StyleController = Me.LayoutControl1
        Me.txtBedrooms.TabIndex = 12
        '
        'UiPropertyStyleTextButton1
        '
        Me.UiPropertyStyleTextButton1.Location = New System.Drawing.Point(207, 101)
        Me.UiPropertyStyleTextButton1.Name = "UiPropertyStyleTextButton1"
        Me.UiPropertyStyleTextButton1.SelectedText = ""
        Me.UiPropertyStyleTextButton1.Size = New System.Drawing.Size(476, 20)
        Me.UiPropertyStyleTextButton1.TabIndex = 5
        '
        'UiPropertyTypeTextButton1
        '
        Me.UiPropertyTypeTextButton1.Location = New System.Drawing.Point(207, 70)
        Me.UiPropertyTypeTextButton1.Name = "UiPropertyTypeTextButton1"
        Me.UiPropertyTypeTextButton1.SelectedText = ""
        Me.UiPropertyTypeTextButton1.Size = New System.Drawing.Size(476, 20)
        Me.UiPropertyTypeTextButton1.TabIndex = 4
        '
        'LayoutControlGroup1
        '
        Me.LayoutControlGroup1.CustomizationFormText = "LayoutControlGroup1"
        Me.LayoutControlGroup1.GroupBordersVisible = False
        Me.LayoutControlGroup1.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.LayoutControlItem4, Me.LayoutControlItem7, Me.LayoutControlItem8, Me.LayoutControlItem9, Me.LayoutControlItem10, Me.LayoutControlItem11, Me.LayoutControlItem12, Me.LayoutControlItem13, Me.LayoutControlItem1, Me.LayoutControlItem2, Me.EmptySpaceItem1, Me.LayoutControlItem3, Me.LayoutControlItem14, Me.LayoutControlItem5, Me.EmptySpaceItem2, Me.EmptySpaceItem3, Me.EmptySpaceItem4, Me.EmptySpaceItem5})
        Me.LayoutControlGroup1.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControlGroup1.Name = "LayoutControlGroup1"
        Me.LayoutControlGroup1.Padding = New DevExpress.XtraLayout.Utils.Padding(0, 0, 0, 0)
        Me.LayoutControlGroup1.Size = New System.Drawing.Size(803, 516)
        Me.LayoutControlGroup1.Spacing = New DevExpress.XtraLayout.Utils.Padding(0, 0, 0, 0)
        Me.LayoutControlGroup1.Text = "LayoutControlGroup1"
        Me.LayoutControlGroup1.TextVisible = False
        '
        'LayoutControlItem4
        '
        Me.LayoutControlItem4.Control = Me.txtBedrooms
        Me.LayoutControlItem4.CustomizationFormText = "Bedrooms"
        Me.LayoutControlItem4.Location = New System.Drawing.Point(127, 157)
        Me.LayoutControlItem4.MaxSize = New System.Drawing.Size(392, 31)
        Me.LayoutControlItem4.MinSize = New System.Drawing.Size(392, 31)
        Me.LayoutControlItem4.Name = "LayoutControlItem4"
        Me.LayoutControlItem4.Padding = New DevExpress.XtraLayout.Utils.Padding(5, 5, 5, 5)
        Me.LayoutControlItem4.Size = New System.Drawing.Size(392, 31)
        Me.LayoutControlItem4.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.LayoutControlItem4.Spacing = New DevExpress.XtraLayout.Utils.Padding(0, 0, 0, 0)
        Me.LayoutControlItem4.Text = "Bedrooms"
        Me.LayoutControlItem4.TextSize = New System.Drawing.Size(69, 20)
        '
        'LayoutControlItem7
        '
        Me.LayoutControlItem7.Control = Me.txtLotSize
        Me.LayoutControlItem7.CustomizationFormText = "Lot Size"
        Me.LayoutControlItem7.Location = New System.Drawing.Point(127, 250)
        Me.LayoutControlItem7.MaxSize = New System.Drawing.Size(392, 31)
        Me.LayoutControlItem7.MinSize = New System.Drawing.Size(392, 31)
        Me.LayoutControlItem7.Name = "LayoutControlItem7"
        Me.LayoutControlItem7.Padding = New DevExpress.XtraLayout.Utils.Padding(5, 5, 5, 5)
        Me.LayoutControlItem7.Size = New System.Drawing.Size(392, 31)
        Me.LayoutControlItem7.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.LayoutControlItem7.Spacing = New DevExpress.XtraLayout.Utils.Padding(0, 0, 0, 0)
        Me.LayoutControlItem7.Text = "Lot Size"
        Me.LayoutControlItem7.TextSize = New System.Drawing.Size(69, 20)
        '
        'LayoutControlItem8
        '
        Me.LayoutControlItem8.Control = Me.txtSqFeet
        Me.LayoutControlItem8.CustomizationFormText = "Square Feet"
        Me.LayoutControlItem8.Location = New System.Drawing.Point(127, 281)
        Me.LayoutControlItem8.MaxSize = New System.Drawing.Size(392, 31)
        Me.LayoutControlItem8.MinSize = New System.Drawing.Size(392, 31)
        Me.LayoutControlItem8.Name = "LayoutControlItem8"
        Me.LayoutControlItem8.Padding = New DevExpress.XtraLayout.Utils.Padding(5, 5, 5, 5)
        Me.LayoutControlItem8.Size = New System.Drawing.Size(392, 31)
        Me.LayoutControlItem8.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.LayoutControlItem8.Spacing = New DevExpress.XtraLayout.Utils.Padding(0, 0, 0, 0)
        Me.LayoutControlItem8.Text = "Square Feet"
        Me.LayoutControlItem8.TextSize = New System.Drawing.Size(69, 20)
        '
        'LayoutControlItem9
        '
        Me.LayoutControlItem9.Control = Me.txtHeating
        Me.LayoutControlItem9.CustomizationFormText = "Heating"
        Me.LayoutControlItem9.Location = New System.Drawing.Point(127, 312)
        Me.LayoutControlItem9.MaxSize = New System.Drawing.Size(561, 31)
        Me.LayoutControlItem9.MinSize = New System.Drawing.Size(561, 31)
        Me.LayoutControlItem9.Name = "LayoutControlItem9"
        Me.LayoutControlItem9.Padding = New DevExpress.XtraLayout.Utils.Padding(5, 5, 5, 5)
        Me.LayoutControlItem9.Size = New System.Drawing.Size(561, 31)
        Me.LayoutControlItem9.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.LayoutControlItem9.Spacing = New DevExpress.XtraLayout.Utils.Padding(0, 0, 0, 0)
        Me.LayoutControlItem9.Text = "Heating"
        Me.LayoutControlItem9.TextSize = New System.Drawing.Size(69, 20)
        '
        'LayoutControlItem10
        '
        Me.LayoutControlItem10.Control = Me.txtCooling
        Me.LayoutControlItem10.CustomizationFormText = "Cooling"
        Me.LayoutControlItem10.Location = New System.Drawing.Point(127, 343)
        Me.LayoutControlItem10.MaxSize = New System.Drawing.Size(561, 31)
        Me.LayoutControlItem10.MinSize = New System.Drawing.Size(561, 31)
        Me.LayoutControlItem10.Name = "LayoutControlItem10"
        Me.LayoutControlItem10.Padding = New DevExpress.XtraLayout.Utils.Padding(5, 5, 5, 5)
        Me.LayoutControlItem10.Size = New System.Drawing.Size(561, 31)
        Me.LayoutControlItem10.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.LayoutControlItem10.Spacing = New DevExpress.XtraLayout.Utils.Padding(0, 0, 0, 0)
        Me.LayoutControlItem10.Text = "Cooling"
        Me.LayoutControlItem10.TextSize = New System.Drawing.Size(69, 20)
        '
        'LayoutControlItem11
        '
        Me.LayoutControlItem11.Control = Me.txtFoundation
        Me.LayoutControlItem11.CustomizationFormText = "Foundation"
        Me.LayoutControlItem11.Location = New System.Drawing.Point(127, 374)
        Me.LayoutControlItem11.MaxSize = New System.Drawing.Size(561, 31)
        Me.LayoutControlItem11.MinSize = New System.Drawing.Size(561, 31)
        Me.LayoutControlItem11.Name = "LayoutControlItem11"
        Me.LayoutControlItem11.Padding = New DevExpress.XtraLayout.Utils.Padding(5, 5, 5, 5)
        Me.LayoutControlItem11.Size = New System.Drawing.Size(561, 31)
        Me.LayoutControlItem11.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.LayoutControlItem11.Spacing = New DevExpress.XtraLayout.Utils.Padding(0, 0, 0, 0)
        Me.LayoutControlItem11.Text = "Foundation"
        Me.LayoutControlItem11.TextSize = New System.Drawing.Size(69, 20)
        '
        'LayoutControlItem12
        '
        Me.LayoutControlItem12.Control = Me.txtExterior
        Me.LayoutControlItem12.CustomizationFormText = "Exterior"
        Me.LayoutControlItem12.Location = New System.Drawing.Point(127, 405)
        Me.LayoutControlItem12.MaxSize = New System.Drawing.Size(561, 31)
        Me.LayoutControlItem12.MinSize = New System.Drawing.Size(561, 31)
        Me.LayoutControlItem12.Name = "LayoutControlItem12"
        Me.LayoutControlItem12.Padding = New DevExpress.XtraLayout.Utils.Padding(5, 5, 5, 5)
        Me.LayoutControlItem12.Size = New System.Drawing.Size(561, 31)
        Me.LayoutControlItem12.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.LayoutControlItem12.Spacing = New DevExpress.XtraLayout.Utils.Padding(0, 0, 0, 0)
        Me.LayoutControlItem12.Text = "Exterior"
        Me.LayoutControlItem12.TextSize = New System.Drawing.Size(69, 20)
        '
        'LayoutControlItem13
        '
        Me.LayoutControlItem13.Control = Me.txtGarage
        Me.LayoutControlItem13.CustomizationFormText = "Garage"
        Me.LayoutControlItem13.Location = New System.Drawing.Point(127, 436)
        Me.LayoutControlItem13.MaxSize = New System.Drawing.Size(561, 31)
        Me.LayoutControlItem13.MinSize = New System.Drawing.Size(561, 31)
        Me.LayoutControlItem13.Name = "LayoutControlItem13"
        Me.LayoutControlItem13.Padding = New DevExpress.XtraLayout.Utils.Padding(5, 5, 5, 5)
        Me.LayoutControlItem13.Size = New System.Drawing.Size(561, 31)
        Me.LayoutControlItem13.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.LayoutControlItem13.Spacing = New DevExpress.XtraLayout.Utils.Padding(0, 0, 0, 0)
        Me.LayoutControlItem13.Text = "Garage"
        Me.LayoutControlItem13.TextSize = New System.Drawing.Size(69, 20)
        '
        'LayoutControlItem1
        '
        Me.LayoutControlItem1.Control = Me.UiPropertyStyleTextButton1
        Me.LayoutControlItem1.CustomizationFormText = "Property Style"
        Me.LayoutControlItem1.Location = New System.Drawing.Point(127, 95)
        Me.LayoutControlItem1.MaxSize = New System.Drawing.Size(561, 31)
        Me.LayoutControlItem1.MinSize = New System.Drawing.Size(561, 31)
        Me.LayoutControlItem1.Name = "LayoutControlItem1"
        Me.LayoutControlItem1.Padding = New DevExpress.XtraLayout.Utils.Padding(5, 5, 5, 5)
        Me.LayoutControlItem1.Size = New System.Drawing.Size(561, 31)
        Me.LayoutControlItem1.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.LayoutControlItem1.Spacing = New DevExpress.XtraLayout.Utils.Padding(0, 0, 0, 0)
        Me.LayoutControlItem1.Text = "Property Style"
        Me.LayoutControlItem1.TextSize = New System.Drawing.Size(69, 20)
        '
        'LayoutControlItem2
        '
        Me.LayoutControlItem2.Control = Me.UiPropertyTypeTextButton1
        Me.LayoutControlItem2.CustomizationFormText = "Property Type"
        Me.LayoutControlItem2.Location = New System.Drawing.Point(127, 64)
        Me.LayoutControlItem2.MaxSize = New System.Drawing.Size(561, 31)
        Me.LayoutControlItem2.MinSize = New System.Drawing.Size(561, 31)
        Me.LayoutControlItem2.Name = "LayoutControlItem2"
        Me.LayoutControlItem2.Padding = New DevExpress.XtraLayout.Utils.Padding(5, 5, 5, 5)
        Me.LayoutControlItem2.Size = New System.Drawing.Size(561, 31)
        Me.LayoutControlItem2.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.LayoutControlItem2.Spacing = New DevExpress.XtraLayout.Utils.Padding(0, 0, 0, 0)
        Me.LayoutControlItem2.Text = "Property Type"
        Me.LayoutControlItem2.TextSize = New System.Drawing.Size(69, 20)
        '
        'EmptySpaceItem1
        '
        Me.EmptySpaceItem1.CustomizationFormText = "EmptySpaceItem1"
        Me.EmptySpaceItem1.Location = New System.Drawing.Point(519, 126)
        Me.EmptySpaceItem1.Name = "EmptySpaceItem1"
        Me.EmptySpaceItem1.Padding = New DevExpress.XtraLayout.Utils.Padding(5, 5, 5, 5)
        Me.EmptySpaceItem1.ShowInCustomizationForm = False
        Me.EmptySpaceItem1.Size = New System.Drawing.Size(169, 186)
        Me.EmptySpaceItem1.Spacing = New DevExpress.XtraLayout.Utils.Padding(0, 0, 0, 0)
        Me.EmptySpaceItem1.Text = "EmptySpaceItem1"
        Me.EmptySpaceItem1.TextSize = New System.Drawing.Size(0, 0)
        '
        'LayoutControlItem3
        '
        Me.LayoutControlItem3.Control = Me.txtYear
        Me.LayoutControlItem3.CustomizationFormText = "Year"
        Me.LayoutControlItem3.Location = New System.Drawing.Point(127, 126)
        Me.LayoutControlItem3.MaxSize = New System.Drawing.Size(392, 31)
        Me.LayoutControlItem3.MinSize = New System.Drawing.Size(392, 31)
        Me.LayoutControlItem3.Name = "LayoutControlItem3"
        Me.LayoutControlItem3.Padding = New DevExpress.XtraLayout.Utils.Padding(5, 5, 5, 5)
        Me.LayoutControlItem3.Size = New System.Drawing.Size(392, 31)
        Me.LayoutControlItem3.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.LayoutControlItem3.Spacing = New DevExpress.XtraLayout.Utils.Padding(0, 0, 0, 0)
        Me.LayoutControlItem3.Text = "Year"
        Me.LayoutControlItem3.TextSize = New System.Drawing.Size(69, 20)
        '
        'LayoutControlItem14
        '
        Me.LayoutControlItem14.Control = Me.txtBathrooms
        Me.LayoutControlItem14.CustomizationFormText = "Bathrooms"
        Me.LayoutControlItem14.Location = New System.Drawing.Point(127, 188)
        Me.LayoutControlItem14.MaxSize = New System.Drawing.Size(392, 31)
        Me.LayoutControlItem14.MinSize = New System.Drawing.Size(392, 31)
        Me.LayoutControlItem14.Name = "LayoutControlItem14"
        Me.LayoutControlItem14.Padding = New DevExpress.XtraLayout.Utils.Padding(5, 5, 5, 5)
        Me.LayoutControlItem14.Size = New System.Drawing.Size(392, 31)
        Me.LayoutControlItem14.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.LayoutControlItem14.Spacing = New DevExpress.XtraLayout.Utils.Padding(0, 0, 0, 0)
        Me.LayoutControlItem14.Text = "Bathrooms"
        Me.LayoutControlItem14.TextSize = New System.Drawing.Size(69, 20)
        '
        'LayoutControlItem5
        '
        Me.LayoutControlItem5.Control = Me.txtTotalRooms
        Me.LayoutControlItem5.CustomizationFormText = "Total Rooms"
        Me.LayoutControlItem5.Location = New System.Drawing.Point(127, 219)
        Me.LayoutControlItem5.MaxSize = New System.Drawing.Size(392, 31)
        Me.LayoutControlItem5.MinSize = New System.Drawing.Size(392, 31)
        Me.LayoutControlItem5.Name = "LayoutControlItem5"
        Me.LayoutControlItem5.Padding = New DevExpress.XtraLayout.Utils.Padding(5, 5, 5, 5)
        Me.LayoutControlItem5.Size = New System.Drawing.Size(392, 31)
        Me.LayoutControlItem5.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.LayoutControlItem5.Spacing = New DevExpress.XtraLayout.Utils.Padding(0, 0, 0, 0)
        Me.LayoutControlItem5.Text = "Total Rooms"
        Me.LayoutControlItem5.TextSize = New System.Drawing.Size(69, 20)
        '
        'EmptySpaceItem2
        '
        Me.EmptySpaceItem2.CustomizationFormText = "EmptySpaceItem2"
        Me.EmptySpaceItem2.Location = New System.Drawing.Point(127, 467)
        Me.EmptySpaceItem2.Name = "EmptySpaceItem2"
        Me.EmptySpaceItem2.Padding = New DevExpress.XtraLayout.Utils.Padding(5, 5, 5, 5)
        Me.EmptySpaceItem2.Size = New System.Drawing.Size(561, 49)
        Me.EmptySpaceItem2.Spacing = New DevExpress.XtraLayout.Utils.Padding(0, 0, 0, 0)
        Me.EmptySpaceItem2.Text = "EmptySpaceItem2"
        Me.EmptySpaceItem2.TextSize = New System.Drawing.Size(0, 0)
        '
        'EmptySpaceItem3
        '
        Me.EmptySpaceItem3.CustomizationFormText = "EmptySpaceItem3"
        Me.EmptySpaceItem3.Location = New System.Drawing.Point(688, 0)
        Me.EmptySpaceItem3.Name = "EmptySpaceItem3"
        Me.EmptySpaceItem3.Padding = New DevExpress.XtraLayout.Utils.Padding(5, 5, 5, 5)
        Me.EmptySpaceItem3.Size = New System.Drawing.Size(115, 516)
        Me.EmptySpaceItem3.Spacing = New DevExpress.XtraLayout.Utils.Padding(0, 0, 0, 0)
        Me.EmptySpaceItem3.Text = "EmptySpaceItem3"
        Me.EmptySpaceItem3.TextSize = New System.Drawing.Size(0, 0)
        '
        'EmptySpaceItem4
        '
        Me.EmptySpaceItem4.CustomizationFormText = "EmptySpaceItem4"
        Me.EmptySpaceItem4.Location = New System.Drawing.Point(0, 0)
        Me.EmptySpaceItem4.Name = "EmptySpaceItem4"
        Me.EmptySpaceItem4.Padding = New DevExpress.XtraLayout.Utils.Padding(5, 5, 5, 5)
        Me.EmptySpaceItem4.Size = New System.Drawing.Size(127, 516)
        Me.EmptySpaceItem4.Spacing = New DevExpress.XtraLayout.Utils.Padding(0, 0, 0, 0)
        Me.EmptySpaceItem4.Text = "EmptySpaceItem4"
        Me.EmptySpaceItem4.TextSize = New System.Drawing.Size(0, 0)
        '
        'EmptySpaceItem5
        '
        Me.EmptySpaceItem5.CustomizationFormText = "EmptySpaceItem5"
        Me.EmptySpaceItem5.Location = New System.Drawing.Point(127, 0)
        Me.EmptySpaceItem5.Name = "EmptySpaceItem5"
        Me.EmptySpaceItem5.Padding = New DevExpress.XtraLayout.Utils.Padding(5, 5, 5, 5)
        Me.EmptySpaceItem5.Size = New System.Drawing.Size(561, 64)
        Me.EmptySpaceItem5.Spacing = New DevExpress.XtraLayout.Utils.Padding(0, 0, 0, 0)
        Me.EmptySpaceItem5.Text = "EmptySpaceItem5"
        Me.EmptySpaceItem5.TextSize = New System.Drawing.Size(0, 0)
        '
        'uiPropertyCriteria
        '
        Me.Controls.Add(Me.LayoutControl1)
        Me.Name = "uiPropertyCriteria"
        Me.Size = New System.Drawing.Size(952, 602)
        CType(Me.LayoutControl1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.LayoutControl1.ResumeLayout(False)
        CType(Me.txtTotalRooms.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtBathrooms.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtGarage.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtYear.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtExterior.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtFoundation.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtCooling.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtHeating.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtSqFeet.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtLotSize.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtBedrooms.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlGroup1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem4, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem7, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem8, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem9, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem10, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem11, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem12, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem13, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem14, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem5, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem4, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem5, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents LayoutControl1 As DevExpress.XtraLayout.LayoutControl
    Friend WithEvents LayoutControlGroup1 As DevExpress.XtraLayout.LayoutControlGroup
    Friend WithEvents UiPropertyStyleTextButton1 As AlneLio.RealEstate.BelnoZo.uiPropertyStyleTextButton
    Friend WithEvents UiPropertyTypeTextButton1 As AlneLio.RealEstate.BelnoZo.uiPropertyTypeTextButton
    Private WithEvents txtYear As DevExpress.XtraEditors.TextEdit
    Private WithEvents txtBedrooms As DevExpress.XtraEditors.TextEdit
    Friend WithEvents LayoutControlItem4 As DevExpress.XtraLayout.LayoutControlItem
    Private WithEvents txtLotSize As DevExpress.XtraEditors.TextEdit
    Friend WithEvents LayoutControlItem7 As DevExpress.XtraLayout.LayoutControlItem
    Private WithEvents txtSqFeet As DevExpress.XtraEditors.TextEdit
    Friend WithEvents LayoutControlItem8 As DevExpress.XtraLayout.LayoutControlItem
    Private WithEvents txtHeating As DevExpress.XtraEditors.TextEdit
    Friend WithEvents LayoutControlItem9 As DevExpress.XtraLayout.LayoutControlItem
    Private WithEvents txtCooling As DevExpress.XtraEditors.TextEdit
    Friend WithEvents LayoutControlItem10 As DevExpress.XtraLayout.LayoutControlItem
    Private WithEvents txtFoundation As DevExpress.XtraEditors.TextEdit
    Friend WithEvents LayoutControlItem11 As DevExpress.XtraLayout.LayoutControlItem
    Private WithEvents txtExterior As DevExpress.XtraEditors.TextEdit
    Friend WithEvents LayoutControlItem12 As DevExpress.XtraLayout.LayoutControlItem
    Private WithEvents txtGarage As DevExpress.XtraEditors.TextEdit
    Friend WithEvents LayoutControlItem13 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents LayoutControlItem1 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents LayoutControlItem2 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents EmptySpaceItem1 As DevExpress.XtraLayout.EmptySpaceItem
    Friend WithEvents LayoutControlItem3 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents txtTotalRooms As DevExpress.XtraEditors.CalcEdit
    Friend WithEvents txtBathrooms As DevExpress.XtraEditors.CalcEdit
    Friend WithEvents LayoutControlItem14 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents LayoutControlItem5 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents EmptySpaceItem2 As DevExpress.XtraLayout.EmptySpaceItem
    Friend WithEvents EmptySpaceItem3 As DevExpress.XtraLayout.EmptySpaceItem
    Friend WithEvents EmptySpaceItem4 As DevExpress.XtraLayout.EmptySpaceItem
    Friend WithEvents EmptySpaceItem5 As DevExpress.XtraLayout.EmptySpaceItem
End Class
