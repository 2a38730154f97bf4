<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class uiPaymentScheduleDropDown
    Inherits System.Windows.Forms.UserControl

    <System.Diagnostics.DebuggerNonUserCode()> _
    Public Sub New()
        MyBase.New()

        'This call is required by the Windows Form Designer.
        InitializeComponent()

        'Add any initialization after the InitializeComponent() call.

    End Sub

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
        Me.txtPaymentSchedule = New DevExpress.XtraEditors.ComboBoxEdit()
        CType(Me.txtPaymentSchedule.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'txtPaymentSchedule
        '
        Me.txtPaymentSchedule.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.txtPaymentSchedule.Location = New System.Drawing.Point(0, 1)
        Me.txtPaymentSchedule.Name = "txtPaymentSchedule"
        Me.txtPaymentSchedule.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.txtPaymentSchedule.Properties.Items.AddRange(New Object() {"Weekly", "BI-Monthly", "Monthly", "Quarterly", "BI-Yearly", "Yearly"})
        Me.txtPaymentSchedule.Size = New System.Drawing.Size(276, 20)
        Me.txtPaymentSchedule.TabIndex = 14
        '
        'uiPaymentScheduleDropDown
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.Controls.Add(Me.txtPaymentSchedule)
        Me.Name = "uiPaymentScheduleDropDown"
        Me.Size = New System.Drawing.Size(279, 23)
        CType(Me.txtPaymentSchedule.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents txtPaymentSchedule As DevExpress.XtraEditors.ComboBoxEdit

End Class
