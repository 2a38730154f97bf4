Option Explicit On

<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class uiAreaEstimateList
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
        Me.colEstimatename = New DevExpress.XtraGrid.Columns.GridColumn
        Me.colAction = New DevExpress.XtraGrid.Columns.GridColumn
        Me.cbAction = New DevExpress.XtraEditors.Repository.RepositoryItemComboBox
        Me.colEstimatetype = New DevExpress.XtraGrid.Columns.GridColumn
        Me.colAmount = New DevExpress.XtraGrid.Columns.GridColumn
        CType(Me.GridControl1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GridView1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.cbAction, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'GridControl1
        '
        '
        'GridControl1.EmbeddedNavigator
        '
        Me.GridControl1.EmbeddedNavigator.Name = ""
        '
        '
        '
        Me.GridControl1.RepositoryItems.AddRange(New DevExpress.XtraEditors.Repository.RepositoryItem() {Me.cbAction})
        '
        'GridView1
        '
        Me.GridView1.Columns.AddRange(New DevExpress.XtraGrid.Columns.GridColumn() {Me.colEstimatename, Me.colAction, Me.colEstimatetype, Me.colAmount})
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
        'colEstimatename
        '
        Me.colEstimatename.Caption = "Name"
        Me.colEstimatename.FieldName = "Estimatename"
        Me.colEstimatename.Name = "colEstimatename"
        Me.colEstimatename.Visible = True
        Me.colEstimatename.VisibleIndex = 0
        '
        'colAction
        '
        Me.colAction.Caption = "Action"
        Me.colAction.ColumnEdit = Me.cbAction
        Me.colAction.FieldName = "Action"
        Me.colAction.Name = "colAction"
        Me.colAction.Visible = True
        Me.colAction.VisibleIndex = 1
        '
        'cbAction
        '
        Me.cbAction.AutoHeight = False
        Me.cbAction.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.cbAction.Items.AddRange(New Object() {"Lump Sum", "Multiple"})
        Me.cbAction.Name = "cbAction"
        Me.cbAction.TextEditStyle = DevExpress.XtraEditors.Controls.TextEditStyles.HideTextEditor
        '
        'colEstimatetype
        '
        Me.colEstimatetype.Caption = "Estimate Type"
        Me.colEstimatetype.FieldName = "Estimatetype"
        Me.colEstimatetype.Name = "colEstimatetype"
        Me.colEstimatetype.Visible = True
        Me.colEstimatetype.VisibleIndex = 2
        '
        'colAmount
        '
        Me.colAmount.Caption = "Amount"
        Me.colAmount.DisplayFormat.FormatString = "c2"
        Me.colAmount.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.colAmount.FieldName = "Amount"
        Me.colAmount.GroupFormat.FormatString = "c2"
        Me.colAmount.GroupFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.colAmount.Name = "colAmount"
        Me.colAmount.Visible = True
        Me.colAmount.VisibleIndex = 3
        '
        'uiAreaEstimateList
        '
        Me.Name = "uiAreaEstimateList"
        CType(Me.GridControl1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GridView1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.cbAction, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents colEstimatename As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colAction As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colEstimatetype As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colAmount As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents cbAction As DevExpress.XtraEditors.Repository.RepositoryItemComboBox
End Class
