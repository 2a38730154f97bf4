<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class uiMenu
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
        Me.components = New System.ComponentModel.Container
        Me.ListView1 = New System.Windows.Forms.ListView
        Me.ContactImages = New System.Windows.Forms.ImageList(Me.components)
        Me.PropertyImages = New System.Windows.Forms.ImageList(Me.components)
        Me.TemplateImages = New System.Windows.Forms.ImageList(Me.components)
        Me.ScriptImages = New System.Windows.Forms.ImageList(Me.components)
        Me.ReportImages = New System.Windows.Forms.ImageList(Me.components)
        Me.ChartImages = New System.Windows.Forms.ImageList(Me.components)
        Me.SuspendLayout()
        '
        'ListView1
        '
        Me.ListView1.BackColor = System.Drawing.Color.White
        Me.ListView1.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.ListView1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.ListView1.Font = New System.Drawing.Font("Tahoma", 9.75!)
        Me.ListView1.Location = New System.Drawing.Point(0, 0)
        Me.ListView1.MultiSelect = False
        Me.ListView1.Name = "ListView1"
        Me.ListView1.Size = New System.Drawing.Size(560, 520)
        Me.ListView1.TabIndex = 0
        Me.ListView1.UseCompatibleStateImageBehavior = False
        '
        'ContactImages
        '
        Me.ContactImages.ColorDepth = System.Windows.Forms.ColorDepth.Depth32Bit
        Me.ContactImages.ImageSize = New System.Drawing.Size(48, 48)
        Me.ContactImages.TransparentColor = System.Drawing.Color.Transparent
        '
        'PropertyImages
        '
        Me.PropertyImages.ColorDepth = System.Windows.Forms.ColorDepth.Depth32Bit
        Me.PropertyImages.ImageSize = New System.Drawing.Size(48, 48)
        Me.PropertyImages.TransparentColor = System.Drawing.Color.Transparent
        '
        'TemplateImages
        '
        Me.TemplateImages.ColorDepth = System.Windows.Forms.ColorDepth.Depth32Bit
        Me.TemplateImages.ImageSize = New System.Drawing.Size(48, 48)
        Me.TemplateImages.TransparentColor = System.Drawing.Color.Transparent
        '
        'ScriptImages
        '
        Me.ScriptImages.ColorDepth = System.Windows.Forms.ColorDepth.Depth32Bit
        Me.ScriptImages.ImageSize = New System.Drawing.Size(48, 48)
        Me.ScriptImages.TransparentColor = System.Drawing.Color.Transparent
        '
        'ReportImages
        '
        Me.ReportImages.ColorDepth = System.Windows.Forms.ColorDepth.Depth32Bit
        Me.ReportImages.ImageSize = New System.Drawing.Size(48, 48)
        Me.ReportImages.TransparentColor = System.Drawing.Color.Transparent
        '
        'ChartImages
        '
        Me.ChartImages.ColorDepth = System.Windows.Forms.ColorDepth.Depth32Bit
        Me.ChartImages.ImageSize = New System.Drawing.Size(48, 48)
        Me.ChartImages.TransparentColor = System.Drawing.Color.Transparent
        '
        'uiMenu
        '
        Me.Controls.Add(Me.ListView1)
        Me.Name = "uiMenu"
        Me.Size = New System.Drawing.Size(560, 520)
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents ListView1 As System.Windows.Forms.ListView
    Friend WithEvents ContactImages As System.Windows.Forms.ImageList
    Friend WithEvents PropertyImages As System.Windows.Forms.ImageList
    Friend WithEvents TemplateImages As System.Windows.Forms.ImageList
    Friend WithEvents ScriptImages As System.Windows.Forms.ImageList
    Friend WithEvents ReportImages As System.Windows.Forms.ImageList
    Friend WithEvents ChartImages As System.Windows.Forms.ImageList
End Class
