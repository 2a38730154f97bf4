<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class uiPropertyStatusTextButton
    Inherits uiSelectionTextButton

    'UserControl overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        Try
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            MyBase.Dispose(disposing)
        End Try
    End Sub

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.txtPropertyStatus = New DevExpress.XtraEditors.ButtonEdit
        CType(Me.txtPropertyStatus.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'txtPropertyStatus
        '
        Me.txtPropertyStatus.Dock = System.Windows.Forms.DockStyle.Fill
        Me.txtPropertyStatus.Location = New System.Drawing.Point(0, 0)
        Me.txtPropertyStatus.Name = "txtPropertyStatus"
        Me.txtPropertyStatus.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton()})
        Me.txtPropertyStatus.Size = New System.Drawing.Size(292, 20)
        Me.txtPropertyStatus.TabIndex = 1
        '
        'uiPropertyStatusTextButton
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.Controls.Add(Me.txtPropertyStatus)
        Me.Name = "uiPropertyStatusTextButton"
        Me.Controls.SetChildIndex(Me.txtPropertyStatus, 0)
        CType(Me.txtPropertyStatus.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Private WithEvents txtPropertyStatus As DevExpress.XtraEditors.ButtonEdit

End Class
