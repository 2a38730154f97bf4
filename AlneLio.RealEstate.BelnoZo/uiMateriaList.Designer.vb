<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class uiMateriaList
    Inherits uiListBase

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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(uiMateriaList))
        Me.colCostperunit = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colModelnumber = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colUpc = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colSpecification = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colDescription = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.RepositoryItemPopupContainerEdit1 = New DevExpress.XtraEditors.Repository.RepositoryItemPopupContainerEdit()
        Me.PopupContainerControl1 = New DevExpress.XtraEditors.PopupContainerControl()
        Me.UiNotePad1 = New AlneLio.RealEstate.BelnoZo.uiNotePad()
        Me.colName = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colCreatetimestamp = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colCategory = New DevExpress.XtraGrid.Columns.GridColumn()
        CType(Me.GridControl1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GridView1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.RepositoryItemPopupContainerEdit1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PopupContainerControl1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.PopupContainerControl1.SuspendLayout()
        Me.SuspendLayout()
        '
        'GridControl1
        '
        Me.GridControl1.EmbeddedNavigator.Name = ""
        Me.GridControl1.RepositoryItems.AddRange(New DevExpress.XtraEditors.Repository.RepositoryItem() {Me.RepositoryItemPopupContainerEdit1})
        '
        'GridView1
        '
        Me.GridView1.Columns.AddRange(New DevExpress.XtraGrid.Columns.GridColumn() {Me.colName, Me.colCostperunit, Me.colModelnumber, Me.colUpc, Me.colSpecification, Me.colDescription, Me.colCreatetimestamp, Me.colCategory})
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
        Me.colCostperunit.VisibleIndex = 2
        Me.colCostperunit.Width = 146
        '
        'colModelnumber
        '
        Me.colModelnumber.Caption = "Model Number"
        Me.colModelnumber.FieldName = "Modelnumber"
        Me.colModelnumber.Name = "colModelnumber"
        Me.colModelnumber.Visible = True
        Me.colModelnumber.VisibleIndex = 3
        Me.colModelnumber.Width = 173
        '
        'colUpc
        '
        Me.colUpc.Caption = "UPC"
        Me.colUpc.FieldName = "Upc"
        Me.colUpc.Name = "colUpc"
        Me.colUpc.Visible = True
        Me.colUpc.VisibleIndex = 4
        Me.colUpc.Width = 191
        '
        'colSpecification
        '
        Me.colSpecification.Caption = "Specification"
        Me.colSpecification.FieldName = "Specification"
        Me.colSpecification.Name = "colSpecification"
        Me.colSpecification.Visible = True
        Me.colSpecification.VisibleIndex = 5
        Me.colSpecification.Width = 235
        '
        'colDescription
        '
        Me.colDescription.Caption = "Description"
        Me.colDescription.ColumnEdit = Me.RepositoryItemPopupContainerEdit1
        Me.colDescription.FieldName = "Description"
        Me.colDescription.Name = "colDescription"
        Me.colDescription.Visible = True
        Me.colDescription.VisibleIndex = 6
        Me.colDescription.Width = 185
        '
        'RepositoryItemPopupContainerEdit1
        '
        Me.RepositoryItemPopupContainerEdit1.AutoHeight = False
        Me.RepositoryItemPopupContainerEdit1.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.RepositoryItemPopupContainerEdit1.Name = "RepositoryItemPopupContainerEdit1"
        Me.RepositoryItemPopupContainerEdit1.PopupControl = Me.PopupContainerControl1
        '
        'PopupContainerControl1
        '
        Me.PopupContainerControl1.Controls.Add(Me.UiNotePad1)
        Me.PopupContainerControl1.Location = New System.Drawing.Point(44, 128)
        Me.PopupContainerControl1.Name = "PopupContainerControl1"
        Me.PopupContainerControl1.Size = New System.Drawing.Size(530, 211)
        Me.PopupContainerControl1.TabIndex = 2
        Me.PopupContainerControl1.Text = "PopupContainerControl1"
        '
        'UiNotePad1
        '
        Me.UiNotePad1.AutoScroll = True
        Me.UiNotePad1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.UiNotePad1.Location = New System.Drawing.Point(0, 0)
        Me.UiNotePad1.Name = "UiNotePad1"
        Me.UiNotePad1.NoteText = resources.GetString("UiNotePad1.NoteText")
        Me.UiNotePad1.Size = New System.Drawing.Size(530, 211)
        Me.UiNotePad1.TabIndex = 0
        '
        'colName
        '
        Me.colName.Caption = "Product Name"
        Me.colName.FieldName = "Name"
        Me.colName.Name = "colName"
        Me.colName.Visible = True
        Me.colName.VisibleIndex = 0
        Me.colName.Width = 193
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
        Me.colCreatetimestamp.Visible = True
        Me.colCreatetimestamp.VisibleIndex = 7
        Me.colCreatetimestamp.Width = 136
        '
        'colCategory
        '
        Me.colCategory.Caption = "Category"
        Me.colCategory.FieldName = "Category"
        Me.colCategory.Name = "colCategory"
        Me.colCategory.Visible = True
        Me.colCategory.VisibleIndex = 1
        Me.colCategory.Width = 207
        '
        'uiMateriaList
        '
        Me.Controls.Add(Me.PopupContainerControl1)
        Me.Name = "uiMateriaList"
        Me.Controls.SetChildIndex(Me.GridControl1, 0)
        Me.Controls.SetChildIndex(Me.PopupContainerControl1, 0)
        CType(Me.GridControl1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GridView1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.RepositoryItemPopupContainerEdit1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PopupContainerControl1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.PopupContainerControl1.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents colName As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colCostperunit As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colModelnumber As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colUpc As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colSpecification As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colDescription As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colCreatetimestamp As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents RepositoryItemPopupContainerEdit1 As DevExpress.XtraEditors.Repository.RepositoryItemPopupContainerEdit
    Friend WithEvents PopupContainerControl1 As DevExpress.XtraEditors.PopupContainerControl
    Friend WithEvents UiNotePad1 As uiNotePad
    Friend WithEvents colCategory As DevExpress.XtraGrid.Columns.GridColumn

End Class
