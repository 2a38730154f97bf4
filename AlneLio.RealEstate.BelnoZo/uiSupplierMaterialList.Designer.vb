<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class uiSupplierMaterialList
    Inherits AlneLio.RealEstate.BelnoZo.uiListBase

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
        Dim GridLevelNode1 As DevExpress.XtraGrid.GridLevelNode = New DevExpress.XtraGrid.GridLevelNode()
        Me.colShippingdescription = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.RepositoryItemMemoExEdit1 = New DevExpress.XtraEditors.Repository.RepositoryItemMemoExEdit()
        Me.colSku = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colCostperunit = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colCatalognumber = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colSupplier = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colMaterialName = New DevExpress.XtraGrid.Columns.GridColumn()
        CType(Me.GridControl1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GridView1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.RepositoryItemMemoExEdit1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'GridControl1
        '
        Me.GridControl1.EmbeddedNavigator.Name = ""
        GridLevelNode1.RelationName = "Level1"
        Me.GridControl1.LevelTree.Nodes.AddRange(New DevExpress.XtraGrid.GridLevelNode() {GridLevelNode1})
        Me.GridControl1.RepositoryItems.AddRange(New DevExpress.XtraEditors.Repository.RepositoryItem() {Me.RepositoryItemMemoExEdit1})
        '
        'GridView1
        '
        Me.GridView1.Columns.AddRange(New DevExpress.XtraGrid.Columns.GridColumn() {Me.colShippingdescription, Me.colSku, Me.colCostperunit, Me.colCatalognumber, Me.colSupplier, Me.colMaterialName})
        Me.GridView1.OptionsDetail.AllowZoomDetail = False
        Me.GridView1.OptionsDetail.EnableMasterViewMode = False
        Me.GridView1.OptionsDetail.ShowDetailTabs = False
        Me.GridView1.OptionsDetail.SmartDetailExpand = False
        Me.GridView1.OptionsSelection.MultiSelect = True
        Me.GridView1.OptionsView.ColumnAutoWidth = False
        Me.GridView1.OptionsView.ShowAutoFilterRow = True
        Me.GridView1.OptionsView.ShowChildrenInGroupPanel = True
        Me.GridView1.OptionsView.ShowDetailButtons = False
        Me.GridView1.SortInfo.AddRange(New DevExpress.XtraGrid.Columns.GridColumnSortInfo() {New DevExpress.XtraGrid.Columns.GridColumnSortInfo(Me.colSku, DevExpress.Data.ColumnSortOrder.Ascending)})
        '
        'colShippingdescription
        '
        Me.colShippingdescription.Caption = "Shipping Description"
        Me.colShippingdescription.ColumnEdit = Me.RepositoryItemMemoExEdit1
        Me.colShippingdescription.FieldName = "Shippingdescription"
        Me.colShippingdescription.Name = "colShippingdescription"
        Me.colShippingdescription.Visible = True
        Me.colShippingdescription.VisibleIndex = 5
        Me.colShippingdescription.Width = 200
        '
        'RepositoryItemMemoExEdit1
        '
        Me.RepositoryItemMemoExEdit1.AutoHeight = False
        Me.RepositoryItemMemoExEdit1.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.RepositoryItemMemoExEdit1.Name = "RepositoryItemMemoExEdit1"
        '
        'colSku
        '
        Me.colSku.Caption = "Product SKU"
        Me.colSku.FieldName = "Sku"
        Me.colSku.Name = "colSku"
        Me.colSku.Visible = True
        Me.colSku.VisibleIndex = 2
        Me.colSku.Width = 214
        '
        'colCostperunit
        '
        Me.colCostperunit.Caption = "Cost Per Unit"
        Me.colCostperunit.DisplayFormat.FormatString = "c2"
        Me.colCostperunit.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.colCostperunit.FieldName = "Costperunit"
        Me.colCostperunit.GroupFormat.FormatString = "c2"
        Me.colCostperunit.GroupFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.colCostperunit.Name = "colCostperunit"
        Me.colCostperunit.Visible = True
        Me.colCostperunit.VisibleIndex = 3
        Me.colCostperunit.Width = 178
        '
        'colCatalognumber
        '
        Me.colCatalognumber.Caption = "Catalog Number"
        Me.colCatalognumber.FieldName = "Catalognumber"
        Me.colCatalognumber.Name = "colCatalognumber"
        Me.colCatalognumber.Visible = True
        Me.colCatalognumber.VisibleIndex = 4
        Me.colCatalognumber.Width = 218
        '
        'colSupplier
        '
        Me.colSupplier.Caption = "Supplier"
        Me.colSupplier.FieldName = "Companyname"
        Me.colSupplier.Name = "colSupplier"
        Me.colSupplier.Visible = True
        Me.colSupplier.VisibleIndex = 0
        Me.colSupplier.Width = 198
        '
        'colMaterialName
        '
        Me.colMaterialName.Caption = "Material Name"
        Me.colMaterialName.FieldName = "MaterialName"
        Me.colMaterialName.Name = "colMaterialName"
        Me.colMaterialName.Visible = True
        Me.colMaterialName.VisibleIndex = 1
        Me.colMaterialName.Width = 250
        '
        'uiSupplierMaterialList
        '
        Me.Name = "uiSupplierMaterialList"
        CType(Me.GridControl1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GridView1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.RepositoryItemMemoExEdit1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents RepositoryItemMemoExEdit1 As DevExpress.XtraEditors.Repository.RepositoryItemMemoExEdit
    Friend WithEvents colShippingdescription As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colSku As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colCostperunit As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colCatalognumber As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colSupplier As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colMaterialName As DevExpress.XtraGrid.Columns.GridColumn

End Class
