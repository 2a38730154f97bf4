<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class uiAreaDetailList
    Inherits uiListBase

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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(uiAreaDetailList))
        Me.colAreaname = New DevExpress.XtraGrid.Columns.GridColumn
        Me.colCity = New DevExpress.XtraGrid.Columns.GridColumn
        Me.colZip = New DevExpress.XtraGrid.Columns.GridColumn
        Me.colAreaname1 = New DevExpress.XtraGrid.Columns.GridColumn
        Me.colCity1 = New DevExpress.XtraGrid.Columns.GridColumn
        Me.colZip1 = New DevExpress.XtraGrid.Columns.GridColumn
        Me.colOnebedrent = New DevExpress.XtraGrid.Columns.GridColumn
        Me.colTwobedrent = New DevExpress.XtraGrid.Columns.GridColumn
        Me.colThreebedrent = New DevExpress.XtraGrid.Columns.GridColumn
        Me.colFourbedrent = New DevExpress.XtraGrid.Columns.GridColumn
        Me.colFivebedrent = New DevExpress.XtraGrid.Columns.GridColumn
        Me.colCreatetimestamp = New DevExpress.XtraGrid.Columns.GridColumn
        Me.colAveragesalary = New DevExpress.XtraGrid.Columns.GridColumn
        Me.colDaysonmarket = New DevExpress.XtraGrid.Columns.GridColumn
        Me.colDescription = New DevExpress.XtraGrid.Columns.GridColumn
        Me.colBeds = New DevExpress.XtraGrid.Columns.GridColumn
        Me.colBaths = New DevExpress.XtraGrid.Columns.GridColumn
        Me.colSquarefeet = New DevExpress.XtraGrid.Columns.GridColumn
        Me.colYear = New DevExpress.XtraGrid.Columns.GridColumn
        Me.colAverageprice = New DevExpress.XtraGrid.Columns.GridColumn
        Me.colPropertytype = New DevExpress.XtraGrid.Columns.GridColumn
        Me.colInsurance = New DevExpress.XtraGrid.Columns.GridColumn
        Me.colTaxes = New DevExpress.XtraGrid.Columns.GridColumn
        Me.RepositoryItemMemoExEdit1 = New DevExpress.XtraEditors.Repository.RepositoryItemMemoExEdit
        CType(Me.GridControl1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GridView1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.RepositoryItemMemoExEdit1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'GridControl1.EmbeddedNavigator
        '
        Me.GridControl1.EmbeddedNavigator.Name = ""
        Me.GridControl1.Location = New System.Drawing.Point(36, 31)
        Me.GridControl1.RepositoryItems.AddRange(New DevExpress.XtraEditors.Repository.RepositoryItem() {Me.RepositoryItemMemoExEdit1})
        Me.GridControl1.Size = New System.Drawing.Size(712, 372)
        '
        'GridView1
        '
        Me.GridView1.Columns.AddRange(New DevExpress.XtraGrid.Columns.GridColumn() {Me.colAreaname1, Me.colCity1, Me.colZip1, Me.colOnebedrent, Me.colTwobedrent, Me.colThreebedrent, Me.colFourbedrent, Me.colFivebedrent, Me.colCreatetimestamp, Me.colAveragesalary, Me.colDaysonmarket, Me.colDescription, Me.colBeds, Me.colBaths, Me.colSquarefeet, Me.colYear, Me.colAverageprice, Me.colPropertytype, Me.colInsurance, Me.colTaxes})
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
        'colAreaname
        '
        Me.colAreaname.Caption = "Areaname"
        Me.colAreaname.FieldName = "Areaname"
        Me.colAreaname.Name = "colAreaname"
        Me.colAreaname.Visible = True
        Me.colAreaname.VisibleIndex = 0
        Me.colAreaname.Width = 469
        '
        'colCity
        '
        Me.colCity.Caption = "City"
        Me.colCity.FieldName = "City"
        Me.colCity.Name = "colCity"
        Me.colCity.Visible = True
        Me.colCity.VisibleIndex = 1
        Me.colCity.Width = 504
        '
        'colZip
        '
        Me.colZip.Caption = "Zip"
        Me.colZip.FieldName = "Zip"
        Me.colZip.Name = "colZip"
        Me.colZip.Visible = True
        Me.colZip.VisibleIndex = 2
        Me.colZip.Width = 275
        '
        'colAreaname1
        '
        Me.colAreaname1.Caption = "Area Name"
        Me.colAreaname1.FieldName = "Areaname"
        Me.colAreaname1.Name = "colAreaname1"
        Me.colAreaname1.Visible = True
        Me.colAreaname1.VisibleIndex = 0
        Me.colAreaname1.Width = 187
        '
        'colCity1
        '
        Me.colCity1.Caption = "City"
        Me.colCity1.FieldName = "City"
        Me.colCity1.Name = "colCity1"
        Me.colCity1.Visible = True
        Me.colCity1.VisibleIndex = 2
        Me.colCity1.Width = 156
        '
        'colZip1
        '
        Me.colZip1.Caption = "Zip"
        Me.colZip1.FieldName = "Zip"
        Me.colZip1.Name = "colZip1"
        Me.colZip1.Visible = True
        Me.colZip1.VisibleIndex = 3
        Me.colZip1.Width = 178
        '
        'colOnebedrent
        '
        Me.colOnebedrent.Caption = "One Bedroom Rent"
        Me.colOnebedrent.DisplayFormat.FormatString = "c2"
        Me.colOnebedrent.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.colOnebedrent.FieldName = "Onebedrent"
        Me.colOnebedrent.GroupFormat.FormatString = "c2"
        Me.colOnebedrent.GroupFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.colOnebedrent.Name = "colOnebedrent"
        Me.colOnebedrent.Visible = True
        Me.colOnebedrent.VisibleIndex = 4
        Me.colOnebedrent.Width = 164
        '
        'colTwobedrent
        '
        Me.colTwobedrent.Caption = "Two Bedroom Rent"
        Me.colTwobedrent.DisplayFormat.FormatString = "c2"
        Me.colTwobedrent.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.colTwobedrent.FieldName = "Twobedrent"
        Me.colTwobedrent.GroupFormat.FormatString = "c2"
        Me.colTwobedrent.GroupFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.colTwobedrent.Name = "colTwobedrent"
        Me.colTwobedrent.Visible = True
        Me.colTwobedrent.VisibleIndex = 5
        Me.colTwobedrent.Width = 166
        '
        'colThreebedrent
        '
        Me.colThreebedrent.Caption = "Three Bedroom Rent"
        Me.colThreebedrent.DisplayFormat.FormatString = "c2"
        Me.colThreebedrent.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.colThreebedrent.FieldName = "Threebedrent"
        Me.colThreebedrent.GroupFormat.FormatString = "c2"
        Me.colThreebedrent.GroupFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.colThreebedrent.Name = "colThreebedrent"
        Me.colThreebedrent.Visible = True
        Me.colThreebedrent.VisibleIndex = 6
        Me.colThreebedrent.Width = 142
        '
        'colFourbedrent
        '
        Me.colFourbedrent.Caption = "Four Bedroom Rent"
        Me.colFourbedrent.DisplayFormat.FormatString = "c2"
        Me.colFourbedrent.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.colFourbedrent.FieldName = "Fourbedrent"
        Me.colFourbedrent.GroupFormat.FormatString = "c2"
        Me.colFourbedrent.GroupFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.colFourbedrent.Name = "colFourbedrent"
        Me.colFourbedrent.Visible = True
        Me.colFourbedrent.VisibleIndex = 7
        Me.colFourbedrent.Width = 166
        '
        'colFivebedrent
        '
        Me.colFivebedrent.Caption = "Five Bedroom Rent"
        Me.colFivebedrent.DisplayFormat.FormatString = "c2"
        Me.colFivebedrent.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.colFivebedrent.FieldName = "Fivebedrent"
        Me.colFivebedrent.GroupFormat.FormatString = "c2"
        Me.colFivebedrent.GroupFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.colFivebedrent.Name = "colFivebedrent"
        Me.colFivebedrent.Visible = True
        Me.colFivebedrent.VisibleIndex = 8
        Me.colFivebedrent.Width = 178
        '
        'colCreatetimestamp
        '
        Me.colCreatetimestamp.Caption = "Date Created"
        Me.colCreatetimestamp.FieldName = "Createtimestamp"
        Me.colCreatetimestamp.Name = "colCreatetimestamp"
        Me.colCreatetimestamp.Visible = True
        Me.colCreatetimestamp.VisibleIndex = 9
        Me.colCreatetimestamp.Width = 201
        '
        'colAveragesalary
        '
        Me.colAveragesalary.Caption = "Average Salary"
        Me.colAveragesalary.DisplayFormat.FormatString = "c2"
        Me.colAveragesalary.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.colAveragesalary.FieldName = "Averagesalary"
        Me.colAveragesalary.GroupFormat.FormatString = "c2"
        Me.colAveragesalary.GroupFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.colAveragesalary.Name = "colAveragesalary"
        Me.colAveragesalary.Visible = True
        Me.colAveragesalary.VisibleIndex = 10
        Me.colAveragesalary.Width = 198
        '
        'colDaysonmarket
        '
        Me.colDaysonmarket.Caption = "Days On Market"
        Me.colDaysonmarket.FieldName = "Daysonmarket"
        Me.colDaysonmarket.Name = "colDaysonmarket"
        Me.colDaysonmarket.Visible = True
        Me.colDaysonmarket.VisibleIndex = 11
        Me.colDaysonmarket.Width = 140
        '
        'colDescription
        '
        Me.colDescription.Caption = "Description"
        Me.colDescription.ColumnEdit = Me.RepositoryItemMemoExEdit1
        Me.colDescription.FieldName = "Description"
        Me.colDescription.Name = "colDescription"
        Me.colDescription.Visible = True
        Me.colDescription.VisibleIndex = 1
        Me.colDescription.Width = 273
        '
        'colBeds
        '
        Me.colBeds.Caption = "Beds"
        Me.colBeds.DisplayFormat.FormatString = "n02"
        Me.colBeds.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.colBeds.FieldName = "Beds"
        Me.colBeds.GroupFormat.FormatString = "n02"
        Me.colBeds.GroupFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.colBeds.Name = "colBeds"
        Me.colBeds.Visible = True
        Me.colBeds.VisibleIndex = 12
        Me.colBeds.Width = 138
        '
        'colBaths
        '
        Me.colBaths.Caption = "Baths"
        Me.colBaths.DisplayFormat.FormatString = "n02"
        Me.colBaths.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.colBaths.FieldName = "Baths"
        Me.colBaths.GroupFormat.FormatString = "n02"
        Me.colBaths.GroupFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.colBaths.Name = "colBaths"
        Me.colBaths.Visible = True
        Me.colBaths.VisibleIndex = 13
        Me.colBaths.Width = 124
        '
        'colSquarefeet
        '
        Me.colSquarefeet.Caption = "Square Feet"
        Me.colSquarefeet.DisplayFormat.FormatString = "n02"
        Me.colSquarefeet.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.colSquarefeet.FieldName = "Squarefeet"
        Me.colSquarefeet.GroupFormat.FormatString = "n02"
        Me.colSquarefeet.GroupFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.colSquarefeet.Name = "colSquarefeet"
        Me.colSquarefeet.Visible = True
        Me.colSquarefeet.VisibleIndex = 14
        Me.colSquarefeet.Width = 124
        '
        'colYear
        '
        Me.colYear.Caption = "Year"
        Me.colYear.FieldName = "Year"
        Me.colYear.Name = "colYear"
        Me.colYear.Visible = True
        Me.colYear.VisibleIndex = 15
        Me.colYear.Width = 116
        '
        'colAverageprice
        '
        Me.colAverageprice.Caption = "Average Price"
        Me.colAverageprice.DisplayFormat.FormatString = "c2"
        Me.colAverageprice.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.colAverageprice.FieldName = "Averageprice"
        Me.colAverageprice.GroupFormat.FormatString = "c2"
        Me.colAverageprice.GroupFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.colAverageprice.Name = "colAverageprice"
        Me.colAverageprice.Visible = True
        Me.colAverageprice.VisibleIndex = 16
        Me.colAverageprice.Width = 130
        '
        'colPropertytype
        '
        Me.colPropertytype.Caption = "Property Type"
        Me.colPropertytype.FieldName = "Propertytype"
        Me.colPropertytype.Name = "colPropertytype"
        Me.colPropertytype.Visible = True
        Me.colPropertytype.VisibleIndex = 17
        Me.colPropertytype.Width = 209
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
        Me.colInsurance.Visible = True
        Me.colInsurance.VisibleIndex = 18
        Me.colInsurance.Width = 150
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
        Me.colTaxes.Visible = True
        Me.colTaxes.VisibleIndex = 19
        Me.colTaxes.Width = 119
        '
        'RepositoryItemMemoExEdit1
        '
        Me.RepositoryItemMemoExEdit1.AutoHeight = False
        Me.RepositoryItemMemoExEdit1.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.RepositoryItemMemoExEdit1.Name = "RepositoryItemMemoExEdit1"
        '
        'uiAreaList
        '
        Me.Name = "uiAreaList"
        Me.Size = New System.Drawing.Size(797, 433)
        CType(Me.GridControl1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GridView1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.RepositoryItemMemoExEdit1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents colAreaname As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colCity As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colZip As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents RepositoryItemMemoExEdit1 As DevExpress.XtraEditors.Repository.RepositoryItemMemoExEdit
    Friend WithEvents colAreaname1 As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colCity1 As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colZip1 As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colOnebedrent As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colTwobedrent As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colThreebedrent As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colFourbedrent As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colFivebedrent As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colCreatetimestamp As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colAveragesalary As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colDaysonmarket As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colDescription As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colBeds As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colBaths As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colSquarefeet As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colYear As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colAverageprice As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colPropertytype As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colInsurance As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colTaxes As DevExpress.XtraGrid.Columns.GridColumn
End Class
