<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class uiShortSaleBankRequirements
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(uiShortSaleBankRequirements))
        Me.UiShortSaleDocuments1 = New AlneLio.RealEstate.BelnoZo.uiShortSaleRequirementDocuments()
        Me.SuspendLayout()
        '
        'UiShortSaleDocuments1
        '
        Me.UiShortSaleDocuments1.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right, System.Windows.Forms.AnchorStyles)
        Me.UiShortSaleDocuments1.Location = New System.Drawing.Point(48, 45)
        Me.UiShortSaleDocuments1.Name = "UiShortSaleDocuments1"
        Me.UiShortSaleDocuments1.Size = New System.Drawing.Size(596, 360)
        Me.UiShortSaleDocuments1.TabIndex = 0
        '
        'uiShortSaleBankRequirements
        '
        Me.Controls.Add(Me.UiShortSaleDocuments1)
        Me.Name = "uiShortSaleBankRequirements"
        Me.Size = New System.Drawing.Size(700, 453)
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents UiShortSaleDocuments1 As AlneLio.RealEstate.BelnoZo.uiShortSaleRequirementDocuments

End Class
