<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class UIImportMapper
    Inherits DevExpress.XtraEditors.XtraUserControl

    'UserControl overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overloads Overrides Sub Dispose(ByVal disposing As Boolean)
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
        Me.GridControl1 = New DevExpress.XtraGrid.GridControl
        Me.GridView1 = New DevExpress.XtraGrid.Views.Grid.GridView
        Me.colFile = New DevExpress.XtraGrid.Columns.GridColumn
        Me.colMapped = New DevExpress.XtraGrid.Columns.GridColumn
        Me.cbMap = New DevExpress.XtraEditors.Repository.RepositoryItemImageComboBox
        Me.dsMapped = New System.Data.DataSet
        Me.MapTable = New System.Data.DataTable
        Me.File = New System.Data.DataColumn
        Me.Mapped = New System.Data.DataColumn
        Me.btnImport = New DevExpress.XtraEditors.SimpleButton
        CType(Me.GridControl1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GridView1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.cbMap, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.dsMapped, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.MapTable, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'GridControl1
        '
        Me.GridControl1.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right, System.Windows.Forms.AnchorStyles)
        '
        '
        '
        Me.GridControl1.EmbeddedNavigator.Name = ""
        Me.GridControl1.Location = New System.Drawing.Point(14, 26)
        Me.GridControl1.MainView = Me.GridView1
        Me.GridControl1.Name = "GridControl1"
        Me.GridControl1.RepositoryItems.AddRange(New DevExpress.XtraEditors.Repository.RepositoryItem() {Me.cbMap})
        Me.GridControl1.Size = New System.Drawing.Size(393, 155)
        Me.GridControl1.TabIndex = 1
        Me.GridControl1.ViewCollection.AddRange(New DevExpress.XtraGrid.Views.Base.BaseView() {Me.GridView1})
        '
        'GridView1
        '
        Me.GridView1.Columns.AddRange(New DevExpress.XtraGrid.Columns.GridColumn() {Me.colFile, Me.colMapped})
        Me.GridView1.GridControl = Me.GridControl1
        Me.GridView1.Name = "GridView1"
        Me.GridView1.OptionsBehavior.AutoSelectAllInEditor = False
        Me.GridView1.OptionsBehavior.AutoUpdateTotalSummary = False
        Me.GridView1.OptionsBehavior.KeepFocusedRowOnUpdate = False
        Me.GridView1.OptionsBehavior.KeepGroupExpandedOnSorting = False
        Me.GridView1.OptionsBehavior.SmartVertScrollBar = False
        Me.GridView1.OptionsCustomization.AllowColumnMoving = False
        Me.GridView1.OptionsCustomization.AllowColumnResizing = False
        Me.GridView1.OptionsCustomization.AllowFilter = False
        Me.GridView1.OptionsCustomization.AllowGroup = False
        Me.GridView1.OptionsCustomization.AllowSort = False
        Me.GridView1.OptionsView.ShowDetailButtons = False
        Me.GridView1.OptionsView.ShowGroupPanel = False
        Me.GridView1.OptionsView.ShowIndicator = False
        '
        'colFile
        '
        Me.colFile.Caption = "File Column"
        Me.colFile.FieldName = "FieldName"
        Me.colFile.Name = "colFile"
        Me.colFile.Visible = True
        Me.colFile.VisibleIndex = 0
        '
        'colMapped
        '
        Me.colMapped.Caption = "Map To Column"
        Me.colMapped.ColumnEdit = Me.cbMap
        Me.colMapped.FieldName = "MappedField"
        Me.colMapped.Name = "colMapped"
        Me.colMapped.Visible = True
        Me.colMapped.VisibleIndex = 1
        '
        'cbMap
        '
        Me.cbMap.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.cbMap.Items.AddRange(New DevExpress.XtraEditors.Controls.ImageComboBoxItem() {New DevExpress.XtraEditors.Controls.ImageComboBoxItem("", Nothing, -1)})
        Me.cbMap.Name = "cbMap"
        Me.cbMap.Sorted = True
        '
        'dsMapped
        '
        Me.dsMapped.DataSetName = "Mapper"
        Me.dsMapped.Tables.AddRange(New System.Data.DataTable() {Me.MapTable})
        '
        'MapTable
        '
        Me.MapTable.Columns.AddRange(New System.Data.DataColumn() {Me.File, Me.Mapped})
        Me.MapTable.TableName = "Mapper"
        '
        'File
        '
        Me.File.Caption = "File Column"
        Me.File.ColumnName = "File"
        '
        'Mapped
        '
        Me.Mapped.Caption = "Map to Column"
        Me.Mapped.ColumnName = "Mapped"
        Me.Mapped.DataType = GetType(Integer)
        '
        'btnImport
        '
        Me.btnImport.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnImport.Location = New System.Drawing.Point(325, 187)
        Me.btnImport.Name = "btnImport"
        Me.btnImport.Size = New System.Drawing.Size(82, 34)
        Me.btnImport.TabIndex = 2
        Me.btnImport.Text = "Import"
        '
        'UIImportMapper
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.Controls.Add(Me.btnImport)
        Me.Controls.Add(Me.GridControl1)
        Me.Name = "UIImportMapper"
        Me.Size = New System.Drawing.Size(421, 239)
        CType(Me.GridControl1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GridView1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.cbMap, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.dsMapped, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.MapTable, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents GridControl1 As DevExpress.XtraGrid.GridControl
    Friend WithEvents GridView1 As DevExpress.XtraGrid.Views.Grid.GridView
    Friend WithEvents dsMapped As System.Data.DataSet
    Friend WithEvents MapTable As System.Data.DataTable
    Friend WithEvents File As System.Data.DataColumn
    Friend WithEvents Mapped As System.Data.DataColumn

    Friend WithEvents btnImport As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents cbMap As DevExpress.XtraEditors.Repository.RepositoryItemImageComboBox
    Friend WithEvents colFile As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colMapped As DevExpress.XtraGrid.Columns.GridColumn

End Class
