<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class uiMergeFieldTreeList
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
        Me.TreeList1 = New DevExpress.XtraTreeList.TreeList
        Me.FieldName = New DevExpress.XtraTreeList.Columns.TreeListColumn
        CType(Me.TreeList1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'TreeList1
        '
        Me.TreeList1.AllowDrop = True
        Me.TreeList1.Columns.AddRange(New DevExpress.XtraTreeList.Columns.TreeListColumn() {Me.FieldName})
        Me.TreeList1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TreeList1.Location = New System.Drawing.Point(0, 0)
        Me.TreeList1.Name = "TreeList1"
        Me.TreeList1.OptionsBehavior.DragNodes = True
        Me.TreeList1.OptionsBehavior.Editable = False
        Me.TreeList1.Size = New System.Drawing.Size(342, 514)
        Me.TreeList1.TabIndex = 0
        '
        'FieldName
        '
        Me.FieldName.Caption = "Field Name"
        Me.FieldName.FieldName = "Field Name"
        Me.FieldName.MinWidth = 28
        Me.FieldName.Name = "FieldName"
        Me.FieldName.Visible = True
        Me.FieldName.VisibleIndex = 0
        '
        'uiMergeFieldTreeList
        '
        Me.Controls.Add(Me.TreeList1)
        Me.Name = "uiMergeFieldTreeList"
        Me.Size = New System.Drawing.Size(342, 514)
        CType(Me.TreeList1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Protected WithEvents TreeList1 As DevExpress.XtraTreeList.TreeList
    Protected Friend WithEvents FieldName As DevExpress.XtraTreeList.Columns.TreeListColumn

End Class
