<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class uiComparableList
    Inherits AlneLio.RealEstate.BelnoZo.uiListBase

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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(uiComparableList))
        Me.colAddress = New DevExpress.XtraGrid.Columns.GridColumn
        Me.colCity = New DevExpress.XtraGrid.Columns.GridColumn
        Me.colState = New DevExpress.XtraGrid.Columns.GridColumn
        Me.colZip = New DevExpress.XtraGrid.Columns.GridColumn
        Me.colCounty = New DevExpress.XtraGrid.Columns.GridColumn
        Me.colBeds = New DevExpress.XtraGrid.Columns.GridColumn
        Me.colBaths = New DevExpress.XtraGrid.Columns.GridColumn
        Me.colTotalrooms = New DevExpress.XtraGrid.Columns.GridColumn
        Me.colLotsize = New DevExpress.XtraGrid.Columns.GridColumn
        Me.colSquarefeet = New DevExpress.XtraGrid.Columns.GridColumn
        Me.colGarage = New DevExpress.XtraGrid.Columns.GridColumn
        Me.colFoundation = New DevExpress.XtraGrid.Columns.GridColumn
        Me.colHeating = New DevExpress.XtraGrid.Columns.GridColumn
        Me.colCooling = New DevExpress.XtraGrid.Columns.GridColumn
        Me.colStyle = New DevExpress.XtraGrid.Columns.GridColumn
        Me.colExterior = New DevExpress.XtraGrid.Columns.GridColumn
        Me.colYearbuilt = New DevExpress.XtraGrid.Columns.GridColumn
        Me.colArea = New DevExpress.XtraGrid.Columns.GridColumn
        Me.colPropertytype = New DevExpress.XtraGrid.Columns.GridColumn
        Me.colInsurance = New DevExpress.XtraGrid.Columns.GridColumn
        Me.colTaxes = New DevExpress.XtraGrid.Columns.GridColumn
        Me.colTaxassessedvalue = New DevExpress.XtraGrid.Columns.GridColumn
        Me.colSalesprice = New DevExpress.XtraGrid.Columns.GridColumn
        Me.colSalesdate = New DevExpress.XtraGrid.Columns.GridColumn
        Me.colMlsnumber = New DevExpress.XtraGrid.Columns.GridColumn
        Me.colDaysonmarket = New DevExpress.XtraGrid.Columns.GridColumn
        Me.colListeddate = New DevExpress.XtraGrid.Columns.GridColumn
        Me.colAddress1 = New DevExpress.XtraGrid.Columns.GridColumn
        Me.colCity1 = New DevExpress.XtraGrid.Columns.GridColumn
        Me.colState1 = New DevExpress.XtraGrid.Columns.GridColumn
        Me.colZip1 = New DevExpress.XtraGrid.Columns.GridColumn
        Me.colCounty1 = New DevExpress.XtraGrid.Columns.GridColumn
        Me.colBeds1 = New DevExpress.XtraGrid.Columns.GridColumn
        Me.colBaths1 = New DevExpress.XtraGrid.Columns.GridColumn
        Me.colTotalrooms1 = New DevExpress.XtraGrid.Columns.GridColumn
        Me.colLotsize1 = New DevExpress.XtraGrid.Columns.GridColumn
        Me.colSquarefeet1 = New DevExpress.XtraGrid.Columns.GridColumn
        Me.colGarage1 = New DevExpress.XtraGrid.Columns.GridColumn
        Me.colFoundation1 = New DevExpress.XtraGrid.Columns.GridColumn
        Me.colHeating1 = New DevExpress.XtraGrid.Columns.GridColumn
        Me.colCooling1 = New DevExpress.XtraGrid.Columns.GridColumn
        Me.colStyle1 = New DevExpress.XtraGrid.Columns.GridColumn
        Me.colExterior1 = New DevExpress.XtraGrid.Columns.GridColumn
        Me.colYearbuilt1 = New DevExpress.XtraGrid.Columns.GridColumn
        Me.colArea1 = New DevExpress.XtraGrid.Columns.GridColumn
        Me.colPropertytype1 = New DevExpress.XtraGrid.Columns.GridColumn
        Me.colInsurance1 = New DevExpress.XtraGrid.Columns.GridColumn
        Me.colTaxes1 = New DevExpress.XtraGrid.Columns.GridColumn
        Me.colTaxassessedvalue1 = New DevExpress.XtraGrid.Columns.GridColumn
        Me.colSalesprice1 = New DevExpress.XtraGrid.Columns.GridColumn
        Me.colSalesdate1 = New DevExpress.XtraGrid.Columns.GridColumn
        Me.colMlsnumber1 = New DevExpress.XtraGrid.Columns.GridColumn
        Me.colDaysonmarket1 = New DevExpress.XtraGrid.Columns.GridColumn
        Me.colLegal = New DevExpress.XtraGrid.Columns.GridColumn
        Me.colDirections = New DevExpress.XtraGrid.Columns.GridColumn
        Me.colListeddate1 = New DevExpress.XtraGrid.Columns.GridColumn
        Me.colListedprice = New DevExpress.XtraGrid.Columns.GridColumn
        Me.RepositoryItemComboBox1 = New DevExpress.XtraEditors.Repository.RepositoryItemComboBox
        Me.RepositoryItemDateEdit1 = New DevExpress.XtraEditors.Repository.RepositoryItemDateEdit
        Me.RepositoryItemSpinEdit1 = New DevExpress.XtraEditors.Repository.RepositoryItemSpinEdit
        Me.RepositoryItemDateEdit2 = New DevExpress.XtraEditors.Repository.RepositoryItemDateEdit
        CType(Me.GridControl1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GridView1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.RepositoryItemComboBox1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.RepositoryItemDateEdit1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.RepositoryItemSpinEdit1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.RepositoryItemDateEdit2, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'GridControl1
        '
        '
        'GridControl1.EmbeddedNavigator
        '
        Me.GridControl1.EmbeddedNavigator.Name = ""
        Me.GridControl1.RepositoryItems.AddRange(New DevExpress.XtraEditors.Repository.RepositoryItem() {Me.RepositoryItemComboBox1, Me.RepositoryItemDateEdit1, Me.RepositoryItemSpinEdit1, Me.RepositoryItemDateEdit2})
        '
        'GridView1
        '
        Me.GridView1.Columns.AddRange(New DevExpress.XtraGrid.Columns.GridColumn() {Me.colAddress1, Me.colCity1, Me.colState1, Me.colZip1, Me.colCounty1, Me.colBeds1, Me.colBaths1, Me.colTotalrooms1, Me.colLotsize1, Me.colSquarefeet1, Me.colGarage1, Me.colFoundation1, Me.colHeating1, Me.colCooling1, Me.colStyle1, Me.colExterior1, Me.colYearbuilt1, Me.colArea1, Me.colPropertytype1, Me.colInsurance1, Me.colTaxes1, Me.colTaxassessedvalue1, Me.colSalesprice1, Me.colSalesdate1, Me.colMlsnumber1, Me.colDaysonmarket1, Me.colLegal, Me.colDirections, Me.colListeddate1, Me.colListedprice})
        Me.GridView1.OptionsDetail.AllowZoomDetail = False
        Me.GridView1.OptionsDetail.EnableMasterViewMode = False
        Me.GridView1.OptionsDetail.ShowDetailTabs = False
        Me.GridView1.OptionsDetail.SmartDetailExpand = False
        Me.GridView1.OptionsSelection.MultiSelect = True
        Me.GridView1.OptionsView.ColumnAutoWidth = False
        Me.GridView1.OptionsView.ShowAutoFilterRow = True
        Me.GridView1.OptionsView.ShowChildrenInGroupPanel = True
        Me.GridView1.OptionsView.ShowDetailButtons = False
        '
        'colAddress
        '
        Me.colAddress.Caption = "Address"
        Me.colAddress.FieldName = "Address"
        Me.colAddress.Name = "colAddress"
        Me.colAddress.Visible = True
        Me.colAddress.VisibleIndex = 2
        Me.colAddress.Width = 181
        '
        'colCity
        '
        Me.colCity.Caption = "City"
        Me.colCity.FieldName = "City"
        Me.colCity.Name = "colCity"
        Me.colCity.Visible = True
        Me.colCity.VisibleIndex = 3
        Me.colCity.Width = 134
        '
        'colState
        '
        Me.colState.Caption = "State"
        Me.colState.FieldName = "State"
        Me.colState.Name = "colState"
        Me.colState.Visible = True
        Me.colState.VisibleIndex = 4
        Me.colState.Width = 83
        '
        'colZip
        '
        Me.colZip.Caption = "Zip"
        Me.colZip.FieldName = "Zip"
        Me.colZip.Name = "colZip"
        Me.colZip.Visible = True
        Me.colZip.VisibleIndex = 5
        Me.colZip.Width = 119
        '
        'colCounty
        '
        Me.colCounty.Caption = "County"
        Me.colCounty.FieldName = "County"
        Me.colCounty.Name = "colCounty"
        Me.colCounty.Visible = True
        Me.colCounty.VisibleIndex = 6
        Me.colCounty.Width = 149
        '
        'colBeds
        '
        Me.colBeds.Caption = "Beds"
        Me.colBeds.FieldName = "Beds"
        Me.colBeds.Name = "colBeds"
        Me.colBeds.Visible = True
        Me.colBeds.VisibleIndex = 8
        Me.colBeds.Width = 116
        '
        'colBaths
        '
        Me.colBaths.Caption = "Baths"
        Me.colBaths.FieldName = "Baths"
        Me.colBaths.Name = "colBaths"
        Me.colBaths.Visible = True
        Me.colBaths.VisibleIndex = 9
        Me.colBaths.Width = 119
        '
        'colTotalrooms
        '
        Me.colTotalrooms.Caption = "Total Rooms"
        Me.colTotalrooms.FieldName = "Totalrooms"
        Me.colTotalrooms.Name = "colTotalrooms"
        Me.colTotalrooms.Visible = True
        Me.colTotalrooms.VisibleIndex = 10
        Me.colTotalrooms.Width = 124
        '
        'colLotsize
        '
        Me.colLotsize.Caption = "Lot Size"
        Me.colLotsize.FieldName = "Lotsize"
        Me.colLotsize.Name = "colLotsize"
        Me.colLotsize.Visible = True
        Me.colLotsize.VisibleIndex = 11
        Me.colLotsize.Width = 127
        '
        'colSquarefeet
        '
        Me.colSquarefeet.Caption = "Square Feet"
        Me.colSquarefeet.FieldName = "Squarefeet"
        Me.colSquarefeet.Name = "colSquarefeet"
        Me.colSquarefeet.Visible = True
        Me.colSquarefeet.VisibleIndex = 12
        Me.colSquarefeet.Width = 131
        '
        'colGarage
        '
        Me.colGarage.Caption = "Garage"
        Me.colGarage.FieldName = "Garage"
        Me.colGarage.Name = "colGarage"
        Me.colGarage.Width = 180
        '
        'colFoundation
        '
        Me.colFoundation.Caption = "Foundation"
        Me.colFoundation.FieldName = "Foundation"
        Me.colFoundation.Name = "colFoundation"
        Me.colFoundation.Width = 162
        '
        'colHeating
        '
        Me.colHeating.Caption = "Heating"
        Me.colHeating.FieldName = "Heating"
        Me.colHeating.Name = "colHeating"
        Me.colHeating.Width = 177
        '
        'colCooling
        '
        Me.colCooling.Caption = "Cooling"
        Me.colCooling.FieldName = "Cooling"
        Me.colCooling.Name = "colCooling"
        Me.colCooling.Width = 172
        '
        'colStyle
        '
        Me.colStyle.Caption = "Style"
        Me.colStyle.FieldName = "Style"
        Me.colStyle.Name = "colStyle"
        Me.colStyle.Visible = True
        Me.colStyle.VisibleIndex = 1
        Me.colStyle.Width = 169
        '
        'colExterior
        '
        Me.colExterior.Caption = "Exterior"
        Me.colExterior.FieldName = "Exterior"
        Me.colExterior.Name = "colExterior"
        Me.colExterior.Width = 220
        '
        'colYearbuilt
        '
        Me.colYearbuilt.Caption = "Year Built"
        Me.colYearbuilt.FieldName = "Yearbuilt"
        Me.colYearbuilt.Name = "colYearbuilt"
        Me.colYearbuilt.Visible = True
        Me.colYearbuilt.VisibleIndex = 13
        Me.colYearbuilt.Width = 140
        '
        'colArea
        '
        Me.colArea.Caption = "Area"
        Me.colArea.FieldName = "Area"
        Me.colArea.Name = "colArea"
        Me.colArea.Visible = True
        Me.colArea.VisibleIndex = 7
        Me.colArea.Width = 193
        '
        'colPropertytype
        '
        Me.colPropertytype.Caption = "Property Type"
        Me.colPropertytype.FieldName = "Propertytype"
        Me.colPropertytype.Name = "colPropertytype"
        Me.colPropertytype.Visible = True
        Me.colPropertytype.VisibleIndex = 0
        Me.colPropertytype.Width = 160
        '
        'colInsurance
        '
        Me.colInsurance.Caption = "Insurance"
        Me.colInsurance.DisplayFormat.FormatString = "c2"
        Me.colInsurance.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.colInsurance.FieldName = "Insurance"
        Me.colInsurance.GroupFormat.FormatString = "c2"
        Me.colInsurance.GroupFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.colInsurance.Name = "colInsurance"
        Me.colInsurance.Width = 149
        '
        'colTaxes
        '
        Me.colTaxes.Caption = "Taxes"
        Me.colTaxes.DisplayFormat.FormatString = "c2"
        Me.colTaxes.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.colTaxes.FieldName = "Taxes"
        Me.colTaxes.GroupFormat.FormatString = "c2"
        Me.colTaxes.GroupFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.colTaxes.Name = "colTaxes"
        Me.colTaxes.Width = 118
        '
        'colTaxassessedvalue
        '
        Me.colTaxassessedvalue.Caption = "Tax Assessment"
        Me.colTaxassessedvalue.DisplayFormat.FormatString = "c2"
        Me.colTaxassessedvalue.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.colTaxassessedvalue.FieldName = "Taxassessedvalue"
        Me.colTaxassessedvalue.GroupFormat.FormatString = "c2"
        Me.colTaxassessedvalue.GroupFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.colTaxassessedvalue.Name = "colTaxassessedvalue"
        Me.colTaxassessedvalue.Visible = True
        Me.colTaxassessedvalue.VisibleIndex = 14
        Me.colTaxassessedvalue.Width = 128
        '
        'colSalesprice
        '
        Me.colSalesprice.Caption = "Sales Price"
        Me.colSalesprice.DisplayFormat.FormatString = "c2"
        Me.colSalesprice.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.colSalesprice.FieldName = "Salesprice"
        Me.colSalesprice.GroupFormat.FormatString = "c2"
        Me.colSalesprice.GroupFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.colSalesprice.Name = "colSalesprice"
        Me.colSalesprice.Visible = True
        Me.colSalesprice.VisibleIndex = 15
        Me.colSalesprice.Width = 124
        '
        'colSalesdate
        '
        Me.colSalesdate.Caption = "Sales Date"
        Me.colSalesdate.FieldName = "Salesdate"
        Me.colSalesdate.Name = "colSalesdate"
        Me.colSalesdate.Visible = True
        Me.colSalesdate.VisibleIndex = 16
        Me.colSalesdate.Width = 128
        '
        'colMlsnumber
        '
        Me.colMlsnumber.Caption = "Mls Number"
        Me.colMlsnumber.FieldName = "Mlsnumber"
        Me.colMlsnumber.Name = "colMlsnumber"
        Me.colMlsnumber.Visible = True
        Me.colMlsnumber.VisibleIndex = 18
        Me.colMlsnumber.Width = 174
        '
        'colDaysonmarket
        '
        Me.colDaysonmarket.Caption = "DOM"
        Me.colDaysonmarket.FieldName = "Daysonmarket"
        Me.colDaysonmarket.Name = "colDaysonmarket"
        Me.colDaysonmarket.Visible = True
        Me.colDaysonmarket.VisibleIndex = 19
        Me.colDaysonmarket.Width = 100
        '
        'colListeddate
        '
        Me.colListeddate.Caption = "Listed Date"
        Me.colListeddate.FieldName = "Listeddate"
        Me.colListeddate.Name = "colListeddate"
        Me.colListeddate.Visible = True
        Me.colListeddate.VisibleIndex = 17
        Me.colListeddate.Width = 128
        '
        'colAddress1
        '
        Me.colAddress1.Caption = "Address"
        Me.colAddress1.FieldName = "Address"
        Me.colAddress1.Name = "colAddress1"
        Me.colAddress1.Visible = True
        Me.colAddress1.VisibleIndex = 0
        Me.colAddress1.Width = 184
        '
        'colCity1
        '
        Me.colCity1.Caption = "City"
        Me.colCity1.FieldName = "City"
        Me.colCity1.Name = "colCity1"
        Me.colCity1.Visible = True
        Me.colCity1.VisibleIndex = 1
        Me.colCity1.Width = 163
        '
        'colState1
        '
        Me.colState1.Caption = "State"
        Me.colState1.FieldName = "State"
        Me.colState1.Name = "colState1"
        Me.colState1.Visible = True
        Me.colState1.VisibleIndex = 2
        Me.colState1.Width = 142
        '
        'colZip1
        '
        Me.colZip1.Caption = "Zip"
        Me.colZip1.FieldName = "Zip"
        Me.colZip1.Name = "colZip1"
        Me.colZip1.Visible = True
        Me.colZip1.VisibleIndex = 3
        Me.colZip1.Width = 136
        '
        'colCounty1
        '
        Me.colCounty1.Caption = "County"
        Me.colCounty1.FieldName = "County"
        Me.colCounty1.Name = "colCounty1"
        Me.colCounty1.Visible = True
        Me.colCounty1.VisibleIndex = 4
        Me.colCounty1.Width = 219
        '
        'colBeds1
        '
        Me.colBeds1.Caption = "Beds"
        Me.colBeds1.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.colBeds1.FieldName = "Beds"
        Me.colBeds1.GroupFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.colBeds1.Name = "colBeds1"
        Me.colBeds1.Visible = True
        Me.colBeds1.VisibleIndex = 5
        Me.colBeds1.Width = 149
        '
        'colBaths1
        '
        Me.colBaths1.Caption = "Baths"
        Me.colBaths1.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.colBaths1.FieldName = "Baths"
        Me.colBaths1.GroupFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.colBaths1.Name = "colBaths1"
        Me.colBaths1.Visible = True
        Me.colBaths1.VisibleIndex = 6
        Me.colBaths1.Width = 153
        '
        'colTotalrooms1
        '
        Me.colTotalrooms1.Caption = "Total Rooms"
        Me.colTotalrooms1.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.colTotalrooms1.FieldName = "Totalrooms"
        Me.colTotalrooms1.GroupFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.colTotalrooms1.Name = "colTotalrooms1"
        Me.colTotalrooms1.Visible = True
        Me.colTotalrooms1.VisibleIndex = 7
        Me.colTotalrooms1.Width = 163
        '
        'colLotsize1
        '
        Me.colLotsize1.Caption = "Lot Size"
        Me.colLotsize1.FieldName = "Lotsize"
        Me.colLotsize1.Name = "colLotsize1"
        Me.colLotsize1.Width = 170
        '
        'colSquarefeet1
        '
        Me.colSquarefeet1.Caption = "Square Feet"
        Me.colSquarefeet1.FieldName = "Squarefeet"
        Me.colSquarefeet1.Name = "colSquarefeet1"
        Me.colSquarefeet1.Visible = True
        Me.colSquarefeet1.VisibleIndex = 8
        Me.colSquarefeet1.Width = 151
        '
        'colGarage1
        '
        Me.colGarage1.Caption = "Garage"
        Me.colGarage1.FieldName = "Garage"
        Me.colGarage1.Name = "colGarage1"
        Me.colGarage1.Visible = True
        Me.colGarage1.VisibleIndex = 9
        Me.colGarage1.Width = 150
        '
        'colFoundation1
        '
        Me.colFoundation1.Caption = "Foundation"
        Me.colFoundation1.FieldName = "Foundation"
        Me.colFoundation1.Name = "colFoundation1"
        Me.colFoundation1.Width = 122
        '
        'colHeating1
        '
        Me.colHeating1.Caption = "Heating"
        Me.colHeating1.FieldName = "Heating"
        Me.colHeating1.Name = "colHeating1"
        Me.colHeating1.Width = 183
        '
        'colCooling1
        '
        Me.colCooling1.Caption = "Cooling"
        Me.colCooling1.FieldName = "Cooling"
        Me.colCooling1.Name = "colCooling1"
        Me.colCooling1.Width = 195
        '
        'colStyle1
        '
        Me.colStyle1.Caption = "Style"
        Me.colStyle1.FieldName = "Style"
        Me.colStyle1.Name = "colStyle1"
        Me.colStyle1.Visible = True
        Me.colStyle1.VisibleIndex = 10
        Me.colStyle1.Width = 186
        '
        'colExterior1
        '
        Me.colExterior1.Caption = "Exterior"
        Me.colExterior1.FieldName = "Exterior"
        Me.colExterior1.Name = "colExterior1"
        Me.colExterior1.Width = 194
        '
        'colYearbuilt1
        '
        Me.colYearbuilt1.Caption = "Year Built"
        Me.colYearbuilt1.FieldName = "Yearbuilt"
        Me.colYearbuilt1.Name = "colYearbuilt1"
        Me.colYearbuilt1.Visible = True
        Me.colYearbuilt1.VisibleIndex = 11
        Me.colYearbuilt1.Width = 167
        '
        'colArea1
        '
        Me.colArea1.Caption = "Area"
        Me.colArea1.FieldName = "Area"
        Me.colArea1.Name = "colArea1"
        Me.colArea1.Visible = True
        Me.colArea1.VisibleIndex = 12
        Me.colArea1.Width = 190
        '
        'colPropertytype1
        '
        Me.colPropertytype1.Caption = "Property Type"
        Me.colPropertytype1.FieldName = "Propertytype"
        Me.colPropertytype1.Name = "colPropertytype1"
        Me.colPropertytype1.Visible = True
        Me.colPropertytype1.VisibleIndex = 13
        Me.colPropertytype1.Width = 198
        '
        'colInsurance1
        '
        Me.colInsurance1.Caption = "Insurance"
        Me.colInsurance1.FieldName = "Insurance"
        Me.colInsurance1.Name = "colInsurance1"
        Me.colInsurance1.Width = 222
        '
        'colTaxes1
        '
        Me.colTaxes1.Caption = "Taxes"
        Me.colTaxes1.DisplayFormat.FormatString = "c2"
        Me.colTaxes1.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.colTaxes1.FieldName = "Taxes"
        Me.colTaxes1.GroupFormat.FormatString = "c2"
        Me.colTaxes1.GroupFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.colTaxes1.Name = "colTaxes1"
        Me.colTaxes1.Width = 192
        '
        'colTaxassessedvalue1
        '
        Me.colTaxassessedvalue1.Caption = "Tax Assessed Value"
        Me.colTaxassessedvalue1.DisplayFormat.FormatString = "c2"
        Me.colTaxassessedvalue1.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.colTaxassessedvalue1.FieldName = "Taxassessedvalue"
        Me.colTaxassessedvalue1.GroupFormat.FormatString = "c2"
        Me.colTaxassessedvalue1.GroupFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.colTaxassessedvalue1.Name = "colTaxassessedvalue1"
        Me.colTaxassessedvalue1.Width = 188
        '
        'colSalesprice1
        '
        Me.colSalesprice1.Caption = "Sales Price"
        Me.colSalesprice1.DisplayFormat.FormatString = "c2"
        Me.colSalesprice1.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.colSalesprice1.FieldName = "Salesprice"
        Me.colSalesprice1.GroupFormat.FormatString = "c2"
        Me.colSalesprice1.GroupFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.colSalesprice1.Name = "colSalesprice1"
        Me.colSalesprice1.Visible = True
        Me.colSalesprice1.VisibleIndex = 14
        Me.colSalesprice1.Width = 167
        '
        'colSalesdate1
        '
        Me.colSalesdate1.Caption = "Sales Date"
        Me.colSalesdate1.ColumnEdit = Me.RepositoryItemDateEdit2
        Me.colSalesdate1.DisplayFormat.FormatString = "d"
        Me.colSalesdate1.DisplayFormat.FormatType = DevExpress.Utils.FormatType.DateTime
        Me.colSalesdate1.FieldName = "Salesdate"
        Me.colSalesdate1.GroupFormat.FormatString = "d"
        Me.colSalesdate1.GroupFormat.FormatType = DevExpress.Utils.FormatType.DateTime
        Me.colSalesdate1.Name = "colSalesdate1"
        Me.colSalesdate1.Visible = True
        Me.colSalesdate1.VisibleIndex = 15
        Me.colSalesdate1.Width = 144
        '
        'colMlsnumber1
        '
        Me.colMlsnumber1.Caption = "MlLS Number"
        Me.colMlsnumber1.FieldName = "Mlsnumber"
        Me.colMlsnumber1.Name = "colMlsnumber1"
        Me.colMlsnumber1.Width = 181
        '
        'colDaysonmarket1
        '
        Me.colDaysonmarket1.Caption = "Days on Market"
        Me.colDaysonmarket1.ColumnEdit = Me.RepositoryItemSpinEdit1
        Me.colDaysonmarket1.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.colDaysonmarket1.FieldName = "Daysonmarket"
        Me.colDaysonmarket1.GroupFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.colDaysonmarket1.Name = "colDaysonmarket1"
        Me.colDaysonmarket1.Visible = True
        Me.colDaysonmarket1.VisibleIndex = 16
        Me.colDaysonmarket1.Width = 178
        '
        'colLegal
        '
        Me.colLegal.Caption = "Legal"
        Me.colLegal.FieldName = "Legal"
        Me.colLegal.Name = "colLegal"
        Me.colLegal.Width = 218
        '
        'colDirections
        '
        Me.colDirections.Caption = "Directions"
        Me.colDirections.FieldName = "Directions"
        Me.colDirections.Name = "colDirections"
        Me.colDirections.Width = 180
        '
        'colListeddate1
        '
        Me.colListeddate1.Caption = "Listing Date"
        Me.colListeddate1.ColumnEdit = Me.RepositoryItemDateEdit1
        Me.colListeddate1.DisplayFormat.FormatString = "d"
        Me.colListeddate1.DisplayFormat.FormatType = DevExpress.Utils.FormatType.DateTime
        Me.colListeddate1.FieldName = "Listeddate"
        Me.colListeddate1.GroupFormat.FormatString = "d"
        Me.colListeddate1.GroupFormat.FormatType = DevExpress.Utils.FormatType.DateTime
        Me.colListeddate1.Name = "colListeddate1"
        Me.colListeddate1.Visible = True
        Me.colListeddate1.VisibleIndex = 17
        Me.colListeddate1.Width = 161
        '
        'colListedprice
        '
        Me.colListedprice.Caption = "Listing Price"
        Me.colListedprice.DisplayFormat.FormatString = "c2"
        Me.colListedprice.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.colListedprice.FieldName = "Listedprice"
        Me.colListedprice.GroupFormat.FormatString = "c2"
        Me.colListedprice.GroupFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.colListedprice.Name = "colListedprice"
        Me.colListedprice.Visible = True
        Me.colListedprice.VisibleIndex = 18
        Me.colListedprice.Width = 108
        '
        'RepositoryItemComboBox1
        '
        Me.RepositoryItemComboBox1.AutoHeight = False
        Me.RepositoryItemComboBox1.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.RepositoryItemComboBox1.Name = "RepositoryItemComboBox1"
        '
        'RepositoryItemDateEdit1
        '
        Me.RepositoryItemDateEdit1.AutoHeight = False
        Me.RepositoryItemDateEdit1.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.RepositoryItemDateEdit1.Name = "RepositoryItemDateEdit1"
        '
        'RepositoryItemSpinEdit1
        '
        Me.RepositoryItemSpinEdit1.AutoHeight = False
        Me.RepositoryItemSpinEdit1.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton()})
        Me.RepositoryItemSpinEdit1.Name = "RepositoryItemSpinEdit1"
        '
        'RepositoryItemDateEdit2
        '
        Me.RepositoryItemDateEdit2.AutoHeight = False
        Me.RepositoryItemDateEdit2.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.RepositoryItemDateEdit2.Name = "RepositoryItemDateEdit2"
        '
        'uiComparableList
        '
        Me.Name = "uiComparableList"
        CType(Me.GridControl1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GridView1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.RepositoryItemComboBox1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.RepositoryItemDateEdit1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.RepositoryItemSpinEdit1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.RepositoryItemDateEdit2, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents colAddress As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colCity As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colState As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colZip As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colCounty As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colBeds As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colBaths As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colTotalrooms As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colLotsize As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colSquarefeet As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colGarage As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colFoundation As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colHeating As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colCooling As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colStyle As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colExterior As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colYearbuilt As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colArea As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colPropertytype As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colInsurance As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colTaxes As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colTaxassessedvalue As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colSalesprice As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colSalesdate As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colMlsnumber As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colDaysonmarket As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colListeddate As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents RepositoryItemComboBox1 As DevExpress.XtraEditors.Repository.RepositoryItemComboBox
    Friend WithEvents RepositoryItemDateEdit1 As DevExpress.XtraEditors.Repository.RepositoryItemDateEdit
    Friend WithEvents RepositoryItemSpinEdit1 As DevExpress.XtraEditors.Repository.RepositoryItemSpinEdit
    Friend WithEvents RepositoryItemDateEdit2 As DevExpress.XtraEditors.Repository.RepositoryItemDateEdit
    Friend WithEvents colAddress1 As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colCity1 As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colState1 As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colZip1 As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colCounty1 As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colBeds1 As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colBaths1 As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colTotalrooms1 As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colLotsize1 As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colSquarefeet1 As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colGarage1 As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colFoundation1 As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colHeating1 As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colCooling1 As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colStyle1 As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colExterior1 As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colYearbuilt1 As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colArea1 As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colPropertytype1 As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colInsurance1 As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colTaxes1 As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colTaxassessedvalue1 As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colSalesprice1 As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colSalesdate1 As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colMlsnumber1 As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colDaysonmarket1 As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colLegal As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colDirections As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colListeddate1 As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colListedprice As DevExpress.XtraGrid.Columns.GridColumn

End Class
