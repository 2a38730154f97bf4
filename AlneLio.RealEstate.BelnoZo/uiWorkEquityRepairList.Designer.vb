<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class uiWorkEquityRepairList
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(uiWorkEquityRepairList))
        Me.colRepairname = New DevExpress.XtraGrid.Columns.GridColumn
        Me.colRepairdescription = New DevExpress.XtraGrid.Columns.GridColumn
        Me.colStartdate = New DevExpress.XtraGrid.Columns.GridColumn
        Me.RepositoryItemDateEdit1 = New DevExpress.XtraEditors.Repository.RepositoryItemDateEdit
        Me.colEnddate = New DevExpress.XtraGrid.Columns.GridColumn
        Me.RepositoryItemDateEdit2 = New DevExpress.XtraEditors.Repository.RepositoryItemDateEdit
        Me.colInspectiondate = New DevExpress.XtraGrid.Columns.GridColumn
        Me.RepositoryItemDateEdit3 = New DevExpress.XtraEditors.Repository.RepositoryItemDateEdit
        CType(Me.GridControl1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GridView1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.RepositoryItemDateEdit1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.RepositoryItemDateEdit2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.RepositoryItemDateEdit3, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'GridControl1
        '
        '
        'GridControl1.EmbeddedNavigator
        '
        Me.GridControl1.EmbeddedNavigator.Name = ""
        Me.GridControl1.RepositoryItems.AddRange(New DevExpress.XtraEditors.Repository.RepositoryItem() {Me.RepositoryItemDateEdit1, Me.RepositoryItemDateEdit2, Me.RepositoryItemDateEdit3})
        '
        'GridView1
        '
        Me.GridView1.Columns.AddRange(New DevExpress.XtraGrid.Columns.GridColumn() {Me.colRepairname, Me.colRepairdescription, Me.colStartdate, Me.colEnddate, Me.colInspectiondate})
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
        'colRepairname
        '
        Me.colRepairname.Caption = "Repair Name"
        Me.colRepairname.FieldName = "Repairname"
        Me.colRepairname.Name = "colRepairname"
        Me.colRepairname.Visible = True
        Me.colRepairname.VisibleIndex = 0
        Me.colRepairname.Width = 177
        '
        'colRepairdescription
        '
        Me.colRepairdescription.Caption = "Description"
        Me.colRepairdescription.FieldName = "Repairdescription"
        Me.colRepairdescription.Name = "colRepairdescription"
        Me.colRepairdescription.Visible = True
        Me.colRepairdescription.VisibleIndex = 1
        Me.colRepairdescription.Width = 284
        '
        'colStartdate
        '
        Me.colStartdate.Caption = "Start Date"
        Me.colStartdate.ColumnEdit = Me.RepositoryItemDateEdit1
        Me.colStartdate.DisplayFormat.FormatString = "d"
        Me.colStartdate.DisplayFormat.FormatType = DevExpress.Utils.FormatType.DateTime
        Me.colStartdate.FieldName = "Startdate"
        Me.colStartdate.GroupFormat.FormatString = "d"
        Me.colStartdate.GroupFormat.FormatType = DevExpress.Utils.FormatType.DateTime
        Me.colStartdate.Name = "colStartdate"
        Me.colStartdate.Visible = True
        Me.colStartdate.VisibleIndex = 2
        Me.colStartdate.Width = 135
        '
        'RepositoryItemDateEdit1
        '
        Me.RepositoryItemDateEdit1.AutoHeight = False
        Me.RepositoryItemDateEdit1.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.RepositoryItemDateEdit1.Name = "RepositoryItemDateEdit1"
        '
        'colEnddate
        '
        Me.colEnddate.Caption = "End Date"
        Me.colEnddate.ColumnEdit = Me.RepositoryItemDateEdit2
        Me.colEnddate.DisplayFormat.FormatString = "d"
        Me.colEnddate.DisplayFormat.FormatType = DevExpress.Utils.FormatType.DateTime
        Me.colEnddate.FieldName = "Enddate"
        Me.colEnddate.GroupFormat.FormatString = "d"
        Me.colEnddate.GroupFormat.FormatType = DevExpress.Utils.FormatType.DateTime
        Me.colEnddate.Name = "colEnddate"
        Me.colEnddate.Visible = True
        Me.colEnddate.VisibleIndex = 3
        Me.colEnddate.Width = 124
        '
        'RepositoryItemDateEdit2
        '
        Me.RepositoryItemDateEdit2.AutoHeight = False
        Me.RepositoryItemDateEdit2.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.RepositoryItemDateEdit2.Name = "RepositoryItemDateEdit2"
        '
        'colInspectiondate
        '
        Me.colInspectiondate.Caption = "Inspection Date"
        Me.colInspectiondate.ColumnEdit = Me.RepositoryItemDateEdit3
        Me.colInspectiondate.DisplayFormat.FormatString = "d"
        Me.colInspectiondate.DisplayFormat.FormatType = DevExpress.Utils.FormatType.DateTime
        Me.colInspectiondate.FieldName = "Inspectiondate"
        Me.colInspectiondate.GroupFormat.FormatString = "d"
        Me.colInspectiondate.GroupFormat.FormatType = DevExpress.Utils.FormatType.DateTime
        Me.colInspectiondate.Name = "colInspectiondate"
        Me.colInspectiondate.Visible = True
        Me.colInspectiondate.VisibleIndex = 4
        Me.colInspectiondate.Width = 126
        '
        'RepositoryItemDateEdit3
        '
        Me.RepositoryItemDateEdit3.AutoHeight = False
        Me.RepositoryItemDateEdit3.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.RepositoryItemDateEdit3.Name = "RepositoryItemDateEdit3"
        '
        'uiWorkEquityRepairList
        '
        Me.Name = "uiWorkEquityRepairList"
        CType(Me.GridControl1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GridView1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.RepositoryItemDateEdit1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.RepositoryItemDateEdit2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.RepositoryItemDateEdit3, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents RepositoryItemDateEdit1 As DevExpress.XtraEditors.Repository.RepositoryItemDateEdit
    Friend WithEvents RepositoryItemDateEdit2 As DevExpress.XtraEditors.Repository.RepositoryItemDateEdit
    Friend WithEvents RepositoryItemDateEdit3 As DevExpress.XtraEditors.Repository.RepositoryItemDateEdit
    Friend WithEvents colRepairname As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colRepairdescription As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colStartdate As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colEnddate As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colInspectiondate As DevExpress.XtraGrid.Columns.GridColumn

End Class
