<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class uiNotePad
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
        Me.TextControl = New TXTextControl.TextControl
        Me.SuspendLayout()
        '
        'TextControl
        '
        Me.TextControl.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TextControl.Location = New System.Drawing.Point(0, 0)
        Me.TextControl.Name = "TextControl"
        Me.TextControl.Size = New System.Drawing.Size(400, 250)
        Me.TextControl.TabIndex = 0
        '
        'uiNotePad
        '
        Me.Controls.Add(Me.TextControl)
        Me.Name = "uiNotePad"
        Me.Size = New System.Drawing.Size(400, 250)
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents TextControl As TXTextControl.TextControl
End Class
