<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class uiShortSaleDocuments
    Inherits AlneLio.RealEstate.BelnoZo.uiDocuments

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
        Me.colRequirementname = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colDatecompleted = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colNote = New DevExpress.XtraGrid.Columns.GridColumn()
        CType(Me.GridControl1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.CardView1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PopupContainerControl1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.PopupContainerControl1.SuspendLayout()
        CType(Me.RepositoryItemPopupContainerEdit1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'GridControl1
        '
        Me.GridControl1.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.GridControl1.Dock = System.Windows.Forms.DockStyle.Fill
        '
        'GridControl1.EmbeddedNavigator
        '
        Me.GridControl1.EmbeddedNavigator.Name = ""
        Me.GridControl1.Location = New System.Drawing.Point(0, 0)
        Me.GridControl1.RepositoryItems.AddRange(New DevExpress.XtraEditors.Repository.RepositoryItem() {Me.RepositoryItemPopupContainerEdit1})
        Me.GridControl1.Size = New System.Drawing.Size(671, 500)
        '
        'CardView1
        '
        Me.CardView1.CardWidth = 300
        Me.CardView1.Columns.AddRange(New DevExpress.XtraGrid.Columns.GridColumn() {Me.colRequirementname, Me.colDatecompleted, Me.colNote})
        '
        'colRequirementname
        '
        Me.colRequirementname.Caption = "Requirement Name"
        Me.colRequirementname.FieldName = "Requirementname"
        Me.colRequirementname.Name = "colRequirementname"
        Me.colRequirementname.Visible = True
        Me.colRequirementname.VisibleIndex = 0
        '
        'colDatecompleted
        '
        Me.colDatecompleted.Caption = "Date Complete"
        Me.colDatecompleted.DisplayFormat.FormatString = "d"
        Me.colDatecompleted.DisplayFormat.FormatType = DevExpress.Utils.FormatType.DateTime
        Me.colDatecompleted.FieldName = "Datecompleted"
        Me.colDatecompleted.GroupFormat.FormatString = "d"
        Me.colDatecompleted.GroupFormat.FormatType = DevExpress.Utils.FormatType.DateTime
        Me.colDatecompleted.Name = "colDatecompleted"
        Me.colDatecompleted.Visible = True
        Me.colDatecompleted.VisibleIndex = 1
        '
        'colNote
        '
        Me.colNote.Caption = "Note"
        Me.colNote.ColumnEdit = Me.RepositoryItemPopupContainerEdit1
        Me.colNote.Name = "colNote"
        Me.colNote.Visible = True
        Me.colNote.VisibleIndex = 2
        '
        'uiShortSaleDocuments
        '
        Me.Name = "uiShortSaleDocuments"
        Me.Size = New System.Drawing.Size(671, 500)
        CType(Me.GridControl1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.CardView1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PopupContainerControl1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.PopupContainerControl1.ResumeLayout(False)
        CType(Me.RepositoryItemPopupContainerEdit1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents colRequirementname As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colDatecompleted As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colNote As DevExpress.XtraGrid.Columns.GridColumn

End Class
