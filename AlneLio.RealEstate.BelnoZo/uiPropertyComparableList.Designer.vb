<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class uiPropertyComparableList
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
        Dim XyDiagram1 As DevExpress.XtraCharts.XYDiagram = New DevExpress.XtraCharts.XYDiagram
        Dim Series1 As DevExpress.XtraCharts.Series = New DevExpress.XtraCharts.Series
        Dim AreaSeriesView1 As DevExpress.XtraCharts.AreaSeriesView = New DevExpress.XtraCharts.AreaSeriesView
        Dim AreaSeriesView2 As DevExpress.XtraCharts.AreaSeriesView = New DevExpress.XtraCharts.AreaSeriesView
        Me.ChartControl1 = New DevExpress.XtraCharts.ChartControl
        Me.GridControl1 = New DevExpress.XtraGrid.GridControl
        Me.GridView1 = New DevExpress.XtraGrid.Views.Grid.GridView
        Me.colAddress = New DevExpress.XtraGrid.Columns.GridColumn
        Me.colCity = New DevExpress.XtraGrid.Columns.GridColumn
        Me.colState = New DevExpress.XtraGrid.Columns.GridColumn
        Me.colZip = New DevExpress.XtraGrid.Columns.GridColumn
        Me.colBeds = New DevExpress.XtraGrid.Columns.GridColumn
        Me.colBaths = New DevExpress.XtraGrid.Columns.GridColumn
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
        Me.colCreatetimestamp = New DevExpress.XtraGrid.Columns.GridColumn
        Me.colInsurance = New DevExpress.XtraGrid.Columns.GridColumn
        Me.colTaxes = New DevExpress.XtraGrid.Columns.GridColumn
        Me.colTaxassessedvalue = New DevExpress.XtraGrid.Columns.GridColumn
        Me.colSalesprice = New DevExpress.XtraGrid.Columns.GridColumn
        Me.colSalesdate = New DevExpress.XtraGrid.Columns.GridColumn
        Me.colMlsnumber = New DevExpress.XtraGrid.Columns.GridColumn
        Me.colDaysonmarket = New DevExpress.XtraGrid.Columns.GridColumn
        Me.colLegal = New DevExpress.XtraGrid.Columns.GridColumn
        Me.RepositoryItemMemoExEdit2 = New DevExpress.XtraEditors.Repository.RepositoryItemMemoExEdit
        Me.colDirections = New DevExpress.XtraGrid.Columns.GridColumn
        Me.RepositoryItemMemoExEdit1 = New DevExpress.XtraEditors.Repository.RepositoryItemMemoExEdit
        Me.colListeddate = New DevExpress.XtraGrid.Columns.GridColumn
        Me.colListedprice = New DevExpress.XtraGrid.Columns.GridColumn
        Me.colAssessorNumber = New DevExpress.XtraGrid.Columns.GridColumn
        Me.colFmv = New DevExpress.XtraGrid.Columns.GridColumn
        Me.EntityCollection1 = New AlneLio.RealEstate.Data.HelperClasses.EntityCollection
        CType(Me.ChartControl1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(XyDiagram1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Series1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(AreaSeriesView1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(AreaSeriesView2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GridControl1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GridView1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.RepositoryItemMemoExEdit2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.RepositoryItemMemoExEdit1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'ChartControl1
        '
        Me.ChartControl1.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.ChartControl1.AppearanceName = "Northern Lights"
        Me.ChartControl1.DataSource = Me.EntityCollection1
        XyDiagram1.AxisY.Range.SideMarginsEnabled = True
        XyDiagram1.AxisX.Range.SideMarginsEnabled = False
        Me.ChartControl1.Diagram = XyDiagram1
        Me.ChartControl1.Location = New System.Drawing.Point(55, 36)
        Me.ChartControl1.Name = "ChartControl1"
        Series1.ArgumentScaleType = DevExpress.XtraCharts.ScaleType.Numerical
        Series1.PointOptionsTypeName = "PointOptions"
        Series1.ArgumentDataMember = "Daysonmarket"
        Series1.View = AreaSeriesView1
        Series1.ValueDataMembersSerializable = "Pricesold"
        Series1.Name = "Sales Price"
        Me.ChartControl1.SeriesSerializable = New DevExpress.XtraCharts.Series() {Series1}
        Me.ChartControl1.SeriesTemplate.PointOptionsTypeName = "PointOptions"
        Me.ChartControl1.SeriesTemplate.View = AreaSeriesView2
        Me.ChartControl1.Size = New System.Drawing.Size(778, 216)
        Me.ChartControl1.TabIndex = 5
        '
        'GridControl1
        '
        Me.GridControl1.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.GridControl1.EmbeddedNavigator.Name = ""
        Me.GridControl1.Location = New System.Drawing.Point(55, 282)
        Me.GridControl1.MainView = Me.GridView1
        Me.GridControl1.Name = "GridControl1"
        Me.GridControl1.RepositoryItems.AddRange(New DevExpress.XtraEditors.Repository.RepositoryItem() {Me.RepositoryItemMemoExEdit1, Me.RepositoryItemMemoExEdit2})
        Me.GridControl1.Size = New System.Drawing.Size(778, 260)
        Me.GridControl1.TabIndex = 6
        Me.GridControl1.ViewCollection.AddRange(New DevExpress.XtraGrid.Views.Base.BaseView() {Me.GridView1})
        '
        'GridView1
        '
        Me.GridView1.Columns.AddRange(New DevExpress.XtraGrid.Columns.GridColumn() {Me.colAddress, Me.colCity, Me.colState, Me.colZip, Me.colBeds, Me.colBaths, Me.colLotsize, Me.colSquarefeet, Me.colGarage, Me.colFoundation, Me.colHeating, Me.colCooling, Me.colStyle, Me.colExterior, Me.colYearbuilt, Me.colArea, Me.colPropertytype, Me.colCreatetimestamp, Me.colInsurance, Me.colTaxes, Me.colTaxassessedvalue, Me.colSalesprice, Me.colSalesdate, Me.colMlsnumber, Me.colDaysonmarket, Me.colLegal, Me.colDirections, Me.colListeddate, Me.colListedprice, Me.colAssessorNumber, Me.colFmv})
        Me.GridView1.GridControl = Me.GridControl1
        Me.GridView1.Name = "GridView1"
        Me.GridView1.OptionsDetail.AllowZoomDetail = False
        Me.GridView1.OptionsDetail.EnableMasterViewMode = False
        Me.GridView1.OptionsDetail.ShowDetailTabs = False
        Me.GridView1.OptionsDetail.SmartDetailExpand = False
        Me.GridView1.OptionsView.ColumnAutoWidth = False
        Me.GridView1.OptionsView.ShowDetailButtons = False
        '
        'colAddress
        '
        Me.colAddress.Caption = "Address"
        Me.colAddress.FieldName = "Address"
        Me.colAddress.Name = "colAddress"
        Me.colAddress.Visible = True
        Me.colAddress.VisibleIndex = 0
        Me.colAddress.Width = 212
        '
        'colCity
        '
        Me.colCity.Caption = "City"
        Me.colCity.FieldName = "City"
        Me.colCity.Name = "colCity"
        Me.colCity.Visible = True
        Me.colCity.VisibleIndex = 1
        Me.colCity.Width = 146
        '
        'colState
        '
        Me.colState.Caption = "State"
        Me.colState.FieldName = "State"
        Me.colState.Name = "colState"
        Me.colState.Visible = True
        Me.colState.VisibleIndex = 2
        Me.colState.Width = 150
        '
        'colZip
        '
        Me.colZip.Caption = "Zip"
        Me.colZip.FieldName = "Zip"
        Me.colZip.Name = "colZip"
        Me.colZip.Visible = True
        Me.colZip.VisibleIndex = 3
        Me.colZip.Width = 148
        '
        'colBeds
        '
        Me.colBeds.Caption = "Beds"
        Me.colBeds.DisplayFormat.FormatString = "n2"
        Me.colBeds.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.colBeds.FieldName = "Beds"
        Me.colBeds.GroupFormat.FormatString = "n2"
        Me.colBeds.GroupFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.colBeds.Name = "colBeds"
        Me.colBeds.Visible = True
        Me.colBeds.VisibleIndex = 4
        Me.colBeds.Width = 134
        '
        'colBaths
        '
        Me.colBaths.Caption = "Baths"
        Me.colBaths.DisplayFormat.FormatString = "n2"
        Me.colBaths.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.colBaths.FieldName = "Baths"
        Me.colBaths.GroupFormat.FormatString = "n2"
        Me.colBaths.GroupFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.colBaths.Name = "colBaths"
        Me.colBaths.Visible = True
        Me.colBaths.VisibleIndex = 5
        Me.colBaths.Width = 177
        '
        'colLotsize
        '
        Me.colLotsize.Caption = "Lotsize"
        Me.colLotsize.FieldName = "Lotsize"
        Me.colLotsize.Name = "colLotsize"
        Me.colLotsize.Width = 144
        '
        'colSquarefeet
        '
        Me.colSquarefeet.Caption = "Square Feet"
        Me.colSquarefeet.DisplayFormat.FormatString = "n2"
        Me.colSquarefeet.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.colSquarefeet.FieldName = "Squarefeet"
        Me.colSquarefeet.GroupFormat.FormatString = "n2"
        Me.colSquarefeet.GroupFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.colSquarefeet.Name = "colSquarefeet"
        Me.colSquarefeet.Visible = True
        Me.colSquarefeet.VisibleIndex = 6
        Me.colSquarefeet.Width = 161
        '
        'colGarage
        '
        Me.colGarage.Caption = "Garage"
        Me.colGarage.FieldName = "Garage"
        Me.colGarage.Name = "colGarage"
        Me.colGarage.Width = 151
        '
        'colFoundation
        '
        Me.colFoundation.Caption = "Foundation"
        Me.colFoundation.FieldName = "Foundation"
        Me.colFoundation.Name = "colFoundation"
        Me.colFoundation.Width = 188
        '
        'colHeating
        '
        Me.colHeating.Caption = "Heating"
        Me.colHeating.FieldName = "Heating"
        Me.colHeating.Name = "colHeating"
        Me.colHeating.Width = 204
        '
        'colCooling
        '
        Me.colCooling.Caption = "Cooling"
        Me.colCooling.FieldName = "Cooling"
        Me.colCooling.Name = "colCooling"
        Me.colCooling.Width = 184
        '
        'colStyle
        '
        Me.colStyle.Caption = "Style"
        Me.colStyle.FieldName = "Style"
        Me.colStyle.Name = "colStyle"
        Me.colStyle.Visible = True
        Me.colStyle.VisibleIndex = 7
        Me.colStyle.Width = 149
        '
        'colExterior
        '
        Me.colExterior.Caption = "Exterior"
        Me.colExterior.FieldName = "Exterior"
        Me.colExterior.Name = "colExterior"
        Me.colExterior.Width = 189
        '
        'colYearbuilt
        '
        Me.colYearbuilt.Caption = "Year Built"
        Me.colYearbuilt.FieldName = "Yearbuilt"
        Me.colYearbuilt.Name = "colYearbuilt"
        Me.colYearbuilt.Visible = True
        Me.colYearbuilt.VisibleIndex = 8
        Me.colYearbuilt.Width = 146
        '
        'colArea
        '
        Me.colArea.Caption = "Area"
        Me.colArea.FieldName = "Area"
        Me.colArea.Name = "colArea"
        Me.colArea.Visible = True
        Me.colArea.VisibleIndex = 9
        Me.colArea.Width = 166
        '
        'colPropertytype
        '
        Me.colPropertytype.Caption = "Property Type"
        Me.colPropertytype.FieldName = "Propertytype"
        Me.colPropertytype.Name = "colPropertytype"
        Me.colPropertytype.Visible = True
        Me.colPropertytype.VisibleIndex = 10
        Me.colPropertytype.Width = 137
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
        Me.colCreatetimestamp.Width = 160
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
        Me.colInsurance.Width = 164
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
        Me.colTaxes.Width = 174
        '
        'colTaxassessedvalue
        '
        Me.colTaxassessedvalue.Caption = "Tax Assessed Value"
        Me.colTaxassessedvalue.DisplayFormat.FormatString = "c2"
        Me.colTaxassessedvalue.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.colTaxassessedvalue.FieldName = "Taxassessedvalue"
        Me.colTaxassessedvalue.GroupFormat.FormatString = "c2"
        Me.colTaxassessedvalue.GroupFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.colTaxassessedvalue.Name = "colTaxassessedvalue"
        Me.colTaxassessedvalue.Width = 170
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
        Me.colSalesprice.Width = 180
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
        Me.colSalesdate.Width = 173
        '
        'colMlsnumber
        '
        Me.colMlsnumber.Caption = "MLS"
        Me.colMlsnumber.FieldName = "Mlsnumber"
        Me.colMlsnumber.Name = "colMlsnumber"
        Me.colMlsnumber.Visible = True
        Me.colMlsnumber.VisibleIndex = 11
        Me.colMlsnumber.Width = 136
        '
        'colDaysonmarket
        '
        Me.colDaysonmarket.Caption = "DOM"
        Me.colDaysonmarket.FieldName = "Daysonmarket"
        Me.colDaysonmarket.Name = "colDaysonmarket"
        Me.colDaysonmarket.Visible = True
        Me.colDaysonmarket.VisibleIndex = 12
        Me.colDaysonmarket.Width = 183
        '
        'colLegal
        '
        Me.colLegal.Caption = "Legal"
        Me.colLegal.ColumnEdit = Me.RepositoryItemMemoExEdit2
        Me.colLegal.FieldName = "Legal"
        Me.colLegal.Name = "colLegal"
        Me.colLegal.Width = 219
        '
        'RepositoryItemMemoExEdit2
        '
        Me.RepositoryItemMemoExEdit2.AutoHeight = False
        Me.RepositoryItemMemoExEdit2.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.RepositoryItemMemoExEdit2.Name = "RepositoryItemMemoExEdit2"
        '
        'colDirections
        '
        Me.colDirections.Caption = "Directions"
        Me.colDirections.ColumnEdit = Me.RepositoryItemMemoExEdit1
        Me.colDirections.FieldName = "Directions"
        Me.colDirections.Name = "colDirections"
        Me.colDirections.Width = 241
        '
        'RepositoryItemMemoExEdit1
        '
        Me.RepositoryItemMemoExEdit1.AutoHeight = False
        Me.RepositoryItemMemoExEdit1.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.RepositoryItemMemoExEdit1.Name = "RepositoryItemMemoExEdit1"
        '
        'colListeddate
        '
        Me.colListeddate.Caption = "Listed Date"
        Me.colListeddate.DisplayFormat.FormatString = "d"
        Me.colListeddate.DisplayFormat.FormatType = DevExpress.Utils.FormatType.DateTime
        Me.colListeddate.FieldName = "Listeddate"
        Me.colListeddate.GroupFormat.FormatString = "d"
        Me.colListeddate.GroupFormat.FormatType = DevExpress.Utils.FormatType.DateTime
        Me.colListeddate.Name = "colListeddate"
        Me.colListeddate.Visible = True
        Me.colListeddate.VisibleIndex = 13
        Me.colListeddate.Width = 141
        '
        'colListedprice
        '
        Me.colListedprice.Caption = "Listed Price"
        Me.colListedprice.DisplayFormat.FormatString = "c2"
        Me.colListedprice.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.colListedprice.FieldName = "Listedprice"
        Me.colListedprice.GroupFormat.FormatString = "c2"
        Me.colListedprice.GroupFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.colListedprice.Name = "colListedprice"
        Me.colListedprice.Visible = True
        Me.colListedprice.VisibleIndex = 14
        Me.colListedprice.Width = 117
        '
        'colAssessorNumber
        '
        Me.colAssessorNumber.Caption = "AssessorNumber"
        Me.colAssessorNumber.FieldName = "AssessorNumber"
        Me.colAssessorNumber.Name = "colAssessorNumber"
        '
        'colFmv
        '
        Me.colFmv.Caption = "FMV"
        Me.colFmv.DisplayFormat.FormatString = "c2"
        Me.colFmv.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.colFmv.FieldName = "Fmv"
        Me.colFmv.GroupFormat.FormatString = "c2"
        Me.colFmv.GroupFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.colFmv.Name = "colFmv"
        Me.colFmv.Width = 172
        '
        'EntityCollection1
        '
        Me.EntityCollection1.ActiveContext = Nothing
        Me.EntityCollection1.AllowEdit = True
        Me.EntityCollection1.AllowNew = True
        Me.EntityCollection1.AllowRemove = True
        Me.EntityCollection1.Capacity = 4
        Me.EntityCollection1.ConcurrencyPredicateFactoryToUse = Nothing
        Me.EntityCollection1.DoNotPerformAddIfPresent = False
        Me.EntityCollection1.EntityFactoryToUse = New AlneLio.RealEstate.Data.FactoryClasses.ComparablepropertyEntityFactory
        Me.EntityCollection1.IsReadOnly = False
        Me.EntityCollection1.RemovedEntitiesTracker = Nothing
        '
        'uiPropertyComparableList
        '
        Me.Controls.Add(Me.GridControl1)
        Me.Controls.Add(Me.ChartControl1)
        Me.Name = "uiPropertyComparableList"
        Me.Size = New System.Drawing.Size(907, 576)
        CType(XyDiagram1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(AreaSeriesView1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Series1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(AreaSeriesView2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ChartControl1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GridControl1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GridView1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.RepositoryItemMemoExEdit2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.RepositoryItemMemoExEdit1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents ChartControl1 As DevExpress.XtraCharts.ChartControl
    Friend WithEvents GridControl1 As DevExpress.XtraGrid.GridControl
    Friend WithEvents GridView1 As DevExpress.XtraGrid.Views.Grid.GridView
    Friend WithEvents colAddress As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colCity As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colState As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colZip As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colBeds As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colBaths As DevExpress.XtraGrid.Columns.GridColumn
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
    Friend WithEvents colCreatetimestamp As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colInsurance As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colTaxes As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colTaxassessedvalue As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colSalesprice As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colSalesdate As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colMlsnumber As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colDaysonmarket As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colLegal As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents RepositoryItemMemoExEdit2 As DevExpress.XtraEditors.Repository.RepositoryItemMemoExEdit
    Friend WithEvents colDirections As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents RepositoryItemMemoExEdit1 As DevExpress.XtraEditors.Repository.RepositoryItemMemoExEdit
    Friend WithEvents colListeddate As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colListedprice As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colAssessorNumber As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colFmv As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents EntityCollection1 As AlneLio.RealEstate.Data.HelperClasses.EntityCollection
End Class
