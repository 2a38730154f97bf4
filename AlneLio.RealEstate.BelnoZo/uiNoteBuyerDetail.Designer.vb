<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class uiNoteBuyerDetail
    Inherits uiBankDetail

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
        Me.txtNoteTypes = New DevExpress.XtraEditors.TextEdit()
        Me.txtITV = New DevExpress.XtraEditors.CalcEdit()
        Me.txtYield = New DevExpress.XtraEditors.CalcEdit()
        Me.LayoutControlItem19 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.LayoutControlItem20 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.LayoutControlItem21 = New DevExpress.XtraLayout.LayoutControlItem()
        CType(Me.LayoutControl1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.LayoutControl1.SuspendLayout()
        Me.SuspendLayout()
        Me.LayoutControl1.Controls.Add(Me.txtNoteTypes)
        Me.LayoutControl1.Controls.Add(Me.txtITV)
        Me.LayoutControl1.Controls.Add(Me.txtYield)
        '
        'txtNoteTypes
        '
        Me.txtNoteTypes.Name = "txtNoteTypes"
        Me.txtNoteTypes.StyleController = Me.LayoutControl1
        Me.txtNoteTypes.TabIndex = 19
        '
        'txtITV
        '
        Me.txtITV.Name = "txtITV"
        Me.txtITV.Properties.DisplayFormat.FormatString = "n2"
        Me.txtITV.Properties.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.txtITV.StyleController = Me.LayoutControl1
        Me.txtITV.TabIndex = 20
        '
        'txtYield
        '
        Me.txtYield.Name = "txtYield"
        Me.txtYield.Properties.DisplayFormat.FormatString = "n2"
        Me.txtYield.Properties.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.txtYield.StyleController = Me.LayoutControl1
        Me.txtYield.TabIndex = 21
        '
        'LayoutControlGroup1
        '
        Me.LayoutControlGroup1.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.LayoutControlItem19, Me.LayoutControlItem20, Me.LayoutControlItem21})
        '
        'LayoutControlItem19
        '
        Me.LayoutControlItem19.Control = Me.txtNoteTypes
        Me.LayoutControlItem19.Location = New System.Drawing.Point(0, 279)
        Me.LayoutControlItem19.Name = "LayoutControlItem19"
        Me.LayoutControlItem19.Size = New System.Drawing.Size(400, 31)
        Me.LayoutControlItem19.Text = "Note Types"
        Me.LayoutControlItem19.TextSize = New System.Drawing.Size(110, 20)
        '
        'LayoutControlItem20
        '
        Me.LayoutControlItem20.Control = Me.txtITV
        Me.LayoutControlItem20.Location = New System.Drawing.Point(400, 248)
        Me.LayoutControlItem20.Name = "LayoutControlItem20"
        Me.LayoutControlItem20.Size = New System.Drawing.Size(400, 31)
        Me.LayoutControlItem20.Text = "ITV"
        Me.LayoutControlItem20.TextSize = New System.Drawing.Size(110, 20)
        '
        'LayoutControlItem21
        '
        Me.LayoutControlItem21.Control = Me.txtYield
        Me.LayoutControlItem21.Location = New System.Drawing.Point(400, 279)
        Me.LayoutControlItem21.Name = "LayoutControlItem21"
        Me.LayoutControlItem21.Size = New System.Drawing.Size(400, 31)
        Me.LayoutControlItem21.Text = "Yield"
        Me.LayoutControlItem21.TextSize = New System.Drawing.Size(110, 20)
        '
        'uiNoteBuyerDetail
        '
        Me.Name = "uiNoteBuyerDetail"
        CType(Me.LayoutControl1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.LayoutControl1.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents txtNoteTypes As DevExpress.XtraEditors.TextEdit
    Friend WithEvents txtITV As DevExpress.XtraEditors.CalcEdit
    Friend WithEvents txtYield As DevExpress.XtraEditors.CalcEdit
    Friend WithEvents LayoutControlItem19 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents LayoutControlItem20 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents LayoutControlItem21 As DevExpress.XtraLayout.LayoutControlItem
End Class
