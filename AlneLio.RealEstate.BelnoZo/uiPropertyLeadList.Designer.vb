<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class uiPropertyLeadList
    Inherits AlneLio.RealEstate.BelnoZo.uiListBase

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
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
        Me.colAddress = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colCity = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colState = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colZip = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colCounty = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colBeds = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colBaths = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colTotalrooms = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colLotsize = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colSquarefeet = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colGarage = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colFoundation = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colHeating = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colCooling = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colStyle = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colExterior = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colYearbuilt = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colArea = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colPropertytype = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colInsurance = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colTaxes = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colTaxassessedvalue = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colSalesprice = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colSalesdate = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colMlsnumber = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colDaysonmarket = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colLegal = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colLeadtype = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colStatus = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colPriority = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colPurchasedate = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colVacant = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.chkVacant = New DevExpress.XtraEditors.Repository.RepositoryItemCheckEdit()
        Me.colAskingprice = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colEquity = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colFmv = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colShortsalefmv = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colLockboxcode = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colCreatetimestamp = New DevExpress.XtraGrid.Columns.GridColumn()
        CType(Me.GridControl1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GridView1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.chkVacant, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'GridControl1
        '
        Me.GridControl1.EmbeddedNavigator.Name = ""
        Me.GridControl1.RepositoryItems.AddRange(New DevExpress.XtraEditors.Repository.RepositoryItem() {Me.chkVacant})
        '
        'GridView1
        '
        Me.GridView1.Columns.AddRange(New DevExpress.XtraGrid.Columns.GridColumn() {Me.colCreatetimestamp, Me.colAddress, Me.colCity, Me.colState, Me.colZip, Me.colCounty, Me.colBeds, Me.colBaths, Me.colTotalrooms, Me.colLotsize, Me.colSquarefeet, Me.colGarage, Me.colFoundation, Me.colHeating, Me.colCooling, Me.colStyle, Me.colExterior, Me.colYearbuilt, Me.colArea, Me.colPropertytype, Me.colInsurance, Me.colTaxes, Me.colTaxassessedvalue, Me.colSalesprice, Me.colSalesdate, Me.colMlsnumber, Me.colDaysonmarket, Me.colLegal, Me.colLeadtype, Me.colStatus, Me.colPriority, Me.colPurchasedate, Me.colVacant, Me.colAskingprice, Me.colEquity, Me.colFmv, Me.colShortsalefmv, Me.colLockboxcode})
        Me.GridView1.OptionsDetail.AllowZoomDetail = False
        Me.GridView1.OptionsSelection.MultiSelect = True
        Me.GridView1.OptionsView.ColumnAutoWidth = False
        Me.GridView1.OptionsView.ShowAutoFilterRow = True
        Me.GridView1.OptionsView.ShowChildrenInGroupPanel = True
        '
        'colAddress
        '
        Me.colAddress.Caption = "Address"
        Me.colAddress.FieldName = "Address"
        Me.colAddress.Name = "colAddress"
        Me.colAddress.Visible = True
        Me.colAddress.VisibleIndex = 0
        Me.colAddress.Width = 194
        '
        'colCity
        '
        Me.colCity.Caption = "City"
        Me.colCity.FieldName = "City"
        Me.colCity.Name = "colCity"
        Me.colCity.Visible = True
        Me.colCity.VisibleIndex = 1
        Me.colCity.Width = 135
        '
        'colState
        '
        Me.colState.Caption = "State"
        Me.colState.FieldName = "State"
        Me.colState.Name = "colState"
        Me.colState.Visible = True
        Me.colState.VisibleIndex = 2
        Me.colState.Width = 139
        '
        'colZip
        '
        Me.colZip.Caption = "Zip"
        Me.colZip.FieldName = "Zip"
        Me.colZip.Name = "colZip"
        Me.colZip.Visible = True
        Me.colZip.VisibleIndex = 3
        Me.colZip.Width = 171
        '
        'colCounty
        '
        Me.colCounty.Caption = "County"
        Me.colCounty.FieldName = "County"
        Me.colCounty.Name = "colCounty"
        Me.colCounty.Visible = True
        Me.colCounty.VisibleIndex = 4
        Me.colCounty.Width = 181
        '
        'colBeds
        '
        Me.colBeds.Caption = "Beds"
        Me.colBeds.FieldName = "Beds"
        Me.colBeds.Name = "colBeds"
        Me.colBeds.Visible = True
        Me.colBeds.VisibleIndex = 5
        Me.colBeds.Width = 96
        '
        'colBaths
        '
        Me.colBaths.Caption = "Baths"
        Me.colBaths.DisplayFormat.FormatString = "d"
        Me.colBaths.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.colBaths.FieldName = "Baths"
        Me.colBaths.GroupFormat.FormatString = "d"
        Me.colBaths.GroupFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.colBaths.Name = "colBaths"
        Me.colBaths.Visible = True
        Me.colBaths.VisibleIndex = 6
        Me.colBaths.Width = 109
        '
        'colTotalrooms
        '
        Me.colTotalrooms.Caption = "Total Rooms"
        Me.colTotalrooms.FieldName = "Totalrooms"
        Me.colTotalrooms.Name = "colTotalrooms"
        Me.colTotalrooms.Visible = True
        Me.colTotalrooms.VisibleIndex = 7
        Me.colTotalrooms.Width = 135
        '
        'colLotsize
        '
        Me.colLotsize.Caption = "Lot Size"
        Me.colLotsize.FieldName = "Lotsize"
        Me.colLotsize.Name = "colLotsize"
        Me.colLotsize.Visible = True
        Me.colLotsize.VisibleIndex = 8
        Me.colLotsize.Width = 127
        '
        'colSquarefeet
        '
        Me.colSquarefeet.Caption = "Square Feet"
        Me.colSquarefeet.FieldName = "Squarefeet"
        Me.colSquarefeet.Name = "colSquarefeet"
        Me.colSquarefeet.Visible = True
        Me.colSquarefeet.VisibleIndex = 9
        Me.colSquarefeet.Width = 196
        '
        'colGarage
        '
        Me.colGarage.Caption = "Garage"
        Me.colGarage.FieldName = "Garage"
        Me.colGarage.Name = "colGarage"
        Me.colGarage.Visible = True
        Me.colGarage.VisibleIndex = 10
        Me.colGarage.Width = 137
        '
        'colFoundation
        '
        Me.colFoundation.Caption = "Foundation"
        Me.colFoundation.FieldName = "Foundation"
        Me.colFoundation.Name = "colFoundation"
        Me.colFoundation.Visible = True
        Me.colFoundation.VisibleIndex = 11
        Me.colFoundation.Width = 143
        '
        'colHeating
        '
        Me.colHeating.Caption = "Heating"
        Me.colHeating.FieldName = "Heating"
        Me.colHeating.Name = "colHeating"
        Me.colHeating.Visible = True
        Me.colHeating.VisibleIndex = 12
        Me.colHeating.Width = 163
        '
        'colCooling
        '
        Me.colCooling.Caption = "Cooling"
        Me.colCooling.FieldName = "Cooling"
        Me.colCooling.Name = "colCooling"
        Me.colCooling.Visible = True
        Me.colCooling.VisibleIndex = 14
        Me.colCooling.Width = 143
        '
        'colStyle
        '
        Me.colStyle.Caption = "Style"
        Me.colStyle.FieldName = "Style"
        Me.colStyle.Name = "colStyle"
        Me.colStyle.Visible = True
        Me.colStyle.VisibleIndex = 15
        Me.colStyle.Width = 142
        '
        'colExterior
        '
        Me.colExterior.Caption = "Exterior"
        Me.colExterior.FieldName = "Exterior"
        Me.colExterior.Name = "colExterior"
        Me.colExterior.Visible = True
        Me.colExterior.VisibleIndex = 16
        Me.colExterior.Width = 150
        '
        'colYearbuilt
        '
        Me.colYearbuilt.Caption = "Yearbuilt"
        Me.colYearbuilt.FieldName = "Yearbuilt"
        Me.colYearbuilt.Name = "colYearbuilt"
        Me.colYearbuilt.Visible = True
        Me.colYearbuilt.VisibleIndex = 17
        Me.colYearbuilt.Width = 131
        '
        'colArea
        '
        Me.colArea.Caption = "Area"
        Me.colArea.FieldName = "Area"
        Me.colArea.Name = "colArea"
        Me.colArea.Visible = True
        Me.colArea.VisibleIndex = 18
        Me.colArea.Width = 185
        '
        'colPropertytype
        '
        Me.colPropertytype.Caption = "Property Type"
        Me.colPropertytype.FieldName = "Propertytype"
        Me.colPropertytype.Name = "colPropertytype"
        Me.colPropertytype.Visible = True
        Me.colPropertytype.VisibleIndex = 13
        Me.colPropertytype.Width = 195
        '
        'colInsurance
        '
        Me.colInsurance.Caption = "Insurance"
        Me.colInsurance.FieldName = "Insurance"
        Me.colInsurance.Name = "colInsurance"
        Me.colInsurance.Visible = True
        Me.colInsurance.VisibleIndex = 19
        Me.colInsurance.Width = 154
        '
        'colTaxes
        '
        Me.colTaxes.Caption = "Taxes"
        Me.colTaxes.DisplayFormat.FormatString = "c"
        Me.colTaxes.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.colTaxes.FieldName = "Taxes"
        Me.colTaxes.GroupFormat.FormatString = "c"
        Me.colTaxes.GroupFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.colTaxes.Name = "colTaxes"
        Me.colTaxes.Visible = True
        Me.colTaxes.VisibleIndex = 20
        Me.colTaxes.Width = 147
        '
        'colTaxassessedvalue
        '
        Me.colTaxassessedvalue.Caption = "Tax Assessment"
        Me.colTaxassessedvalue.DisplayFormat.FormatString = "c"
        Me.colTaxassessedvalue.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.colTaxassessedvalue.FieldName = "Taxassessedvalue"
        Me.colTaxassessedvalue.GroupFormat.FormatString = "c"
        Me.colTaxassessedvalue.GroupFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.colTaxassessedvalue.Name = "colTaxassessedvalue"
        Me.colTaxassessedvalue.Visible = True
        Me.colTaxassessedvalue.VisibleIndex = 21
        Me.colTaxassessedvalue.Width = 173
        '
        'colSalesprice
        '
        Me.colSalesprice.Caption = "Sales Price"
        Me.colSalesprice.DisplayFormat.FormatString = "c"
        Me.colSalesprice.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.colSalesprice.FieldName = "Salesprice"
        Me.colSalesprice.GroupFormat.FormatString = "c"
        Me.colSalesprice.GroupFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.colSalesprice.Name = "colSalesprice"
        Me.colSalesprice.Visible = True
        Me.colSalesprice.VisibleIndex = 22
        Me.colSalesprice.Width = 183
        '
        'colSalesdate
        '
        Me.colSalesdate.Caption = "Sales Date"
        Me.colSalesdate.DisplayFormat.FormatString = "d"
        Me.colSalesdate.DisplayFormat.FormatType = DevExpress.Utils.FormatType.DateTime
        Me.colSalesdate.FieldName = "Salesdate"
        Me.colSalesdate.GroupFormat.FormatString = "d"
        Me.colSalesdate.GroupFormat.FormatType = DevExpress.Utils.FormatType.DateTime
        Me.colSalesdate.Name = "colSalesdate"
        Me.colSalesdate.Visible = True
        Me.colSalesdate.VisibleIndex = 23
        Me.colSalesdate.Width = 164
        '
        'colMlsnumber
        '
        Me.colMlsnumber.Caption = "MLS Number"
        Me.colMlsnumber.FieldName = "Mlsnumber"
        Me.colMlsnumber.Name = "colMlsnumber"
        Me.colMlsnumber.Visible = True
        Me.colMlsnumber.VisibleIndex = 24
        Me.colMlsnumber.Width = 170
        '
        'colDaysonmarket
        '
        Me.colDaysonmarket.Caption = "DOM"
        Me.colDaysonmarket.FieldName = "Daysonmarket"
        Me.colDaysonmarket.Name = "colDaysonmarket"
        Me.colDaysonmarket.Visible = True
        Me.colDaysonmarket.VisibleIndex = 25
        Me.colDaysonmarket.Width = 105
        '
        'colLegal
        '
        Me.colLegal.Caption = "Legal"
        Me.colLegal.FieldName = "Legal"
        Me.colLegal.Name = "colLegal"
        Me.colLegal.Width = 295
        '
        'colLeadtype
        '
        Me.colLeadtype.Caption = "LeadType"
        Me.colLeadtype.FieldName = "Leadtype"
        Me.colLeadtype.Name = "colLeadtype"
        Me.colLeadtype.Visible = True
        Me.colLeadtype.VisibleIndex = 26
        Me.colLeadtype.Width = 193
        '
        'colStatus
        '
        Me.colStatus.Caption = "Status"
        Me.colStatus.FieldName = "Status"
        Me.colStatus.Name = "colStatus"
        Me.colStatus.Visible = True
        Me.colStatus.VisibleIndex = 27
        Me.colStatus.Width = 174
        '
        'colPriority
        '
        Me.colPriority.Caption = "Priority"
        Me.colPriority.FieldName = "Priority"
        Me.colPriority.Name = "colPriority"
        Me.colPriority.Visible = True
        Me.colPriority.VisibleIndex = 28
        Me.colPriority.Width = 171
        '
        'colPurchasedate
        '
        Me.colPurchasedate.Caption = "Purchase Date"
        Me.colPurchasedate.DisplayFormat.FormatString = "d"
        Me.colPurchasedate.DisplayFormat.FormatType = DevExpress.Utils.FormatType.DateTime
        Me.colPurchasedate.FieldName = "Purchasedate"
        Me.colPurchasedate.GroupFormat.FormatString = "d"
        Me.colPurchasedate.GroupFormat.FormatType = DevExpress.Utils.FormatType.DateTime
        Me.colPurchasedate.Name = "colPurchasedate"
        Me.colPurchasedate.Visible = True
        Me.colPurchasedate.VisibleIndex = 29
        Me.colPurchasedate.Width = 145
        '
        'colVacant
        '
        Me.colVacant.Caption = "Vacant"
        Me.colVacant.ColumnEdit = Me.chkVacant
        Me.colVacant.FieldName = "Vacant"
        Me.colVacant.Name = "colVacant"
        Me.colVacant.Visible = True
        Me.colVacant.VisibleIndex = 30
        '
        'chkVacant
        '
        Me.chkVacant.AutoHeight = False
        Me.chkVacant.Name = "chkVacant"
        '
        'colAskingprice
        '
        Me.colAskingprice.Caption = "Asking Price"
        Me.colAskingprice.DisplayFormat.FormatString = "c"
        Me.colAskingprice.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.colAskingprice.FieldName = "Askingprice"
        Me.colAskingprice.GroupFormat.FormatString = "c"
        Me.colAskingprice.GroupFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.colAskingprice.Name = "colAskingprice"
        Me.colAskingprice.Visible = True
        Me.colAskingprice.VisibleIndex = 31
        Me.colAskingprice.Width = 141
        '
        'colEquity
        '
        Me.colEquity.Caption = "Equity"
        Me.colEquity.DisplayFormat.FormatString = "c"
        Me.colEquity.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.colEquity.FieldName = "Equity"
        Me.colEquity.GroupFormat.FormatString = "c"
        Me.colEquity.GroupFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.colEquity.Name = "colEquity"
        Me.colEquity.Visible = True
        Me.colEquity.VisibleIndex = 32
        Me.colEquity.Width = 135
        '
        'colFmv
        '
        Me.colFmv.Caption = "FMV"
        Me.colFmv.DisplayFormat.FormatString = "c"
        Me.colFmv.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.colFmv.FieldName = "Fmv"
        Me.colFmv.GroupFormat.FormatString = "c"
        Me.colFmv.GroupFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.colFmv.Name = "colFmv"
        Me.colFmv.Visible = True
        Me.colFmv.VisibleIndex = 33
        Me.colFmv.Width = 109
        '
        'colShortsalefmv
        '
        Me.colShortsalefmv.Caption = "Short Sale FMV"
        Me.colShortsalefmv.DisplayFormat.FormatString = "c"
        Me.colShortsalefmv.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.colShortsalefmv.FieldName = "Shortsalefmv"
        Me.colShortsalefmv.GroupFormat.FormatString = "c"
        Me.colShortsalefmv.GroupFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.colShortsalefmv.Name = "colShortsalefmv"
        Me.colShortsalefmv.Visible = True
        Me.colShortsalefmv.VisibleIndex = 34
        Me.colShortsalefmv.Width = 161
        '
        'colLockboxcode
        '
        Me.colLockboxcode.Caption = "Lock Box Code"
        Me.colLockboxcode.FieldName = "Lockboxcode"
        Me.colLockboxcode.Name = "colLockboxcode"
        Me.colLockboxcode.Visible = True
        Me.colLockboxcode.VisibleIndex = 35
        Me.colLockboxcode.Width = 86
        '
        'colCreatetimestamp
        '
        Me.colCreatetimestamp.Caption = "Date Created"
        Me.colCreatetimestamp.DisplayFormat.FormatString = "d"
        Me.colCreatetimestamp.DisplayFormat.FormatType = DevExpress.Utils.FormatType.DateTime
        Me.colCreatetimestamp.FieldName = "Createtimestamp"
        Me.colCreatetimestamp.GroupFormat.FormatString = "d"
        Me.colCreatetimestamp.GroupFormat.FormatType = DevExpress.Utils.FormatType.DateTime
        Me.colCreatetimestamp.Name = "colCreatetimestamp"
        Me.colCreatetimestamp.Width = 226
        '
        'uiPropertyLeadList
        '
        Me.Name = "uiPropertyLeadList"
        CType(Me.GridControl1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GridView1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.chkVacant, System.ComponentModel.ISupportInitialize).EndInit()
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
    Friend WithEvents colLegal As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colLeadtype As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colStatus As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colPriority As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colPurchasedate As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colVacant As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colAskingprice As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colEquity As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colFmv As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colShortsalefmv As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colLockboxcode As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents chkVacant As DevExpress.XtraEditors.Repository.RepositoryItemCheckEdit
    Friend WithEvents colCreatetimestamp As DevExpress.XtraGrid.Columns.GridColumn

End Class
