<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class dlgMainMenu
    Inherits DevExpress.XtraEditors.XtraForm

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
        Me.components = New System.ComponentModel.Container
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(dlgMainMenu))
        Me.btnSelect = New DevExpress.XtraEditors.SimpleButton
        Me.btnCancel = New DevExpress.XtraEditors.SimpleButton
        Me.GroupControl1 = New DevExpress.XtraEditors.GroupControl
        Me.ListBoxControl1 = New DevExpress.XtraEditors.ListBoxControl
        Me.GroupControl2 = New DevExpress.XtraEditors.GroupControl
        Me.uiBlankMenu = New uiMenu
        Me.uiTemplateMenu = New uiMenu
        Me.uiPropertyMenu = New uiMenu
        Me.uiContactMenu = New uiMenu
        Me.uiChartMenu = New uiMenu
        Me.uiReportMenu = New uiMenu
        Me.uiScriptMenu = New uiMenu
        CType(Me.GroupControl1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupControl1.SuspendLayout()
        CType(Me.ListBoxControl1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GroupControl2, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupControl2.SuspendLayout()
        Me.SuspendLayout()
        '
        'btnSelect
        '
        Me.btnSelect.Location = New System.Drawing.Point(412, 342)
        Me.btnSelect.Name = "btnSelect"
        Me.btnSelect.Size = New System.Drawing.Size(97, 58)
        Me.btnSelect.TabIndex = 0
        Me.btnSelect.Text = "Select"
        '
        'btnCancel
        '
        Me.btnCancel.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.btnCancel.Location = New System.Drawing.Point(527, 342)
        Me.btnCancel.Name = "btnCancel"
        Me.btnCancel.Size = New System.Drawing.Size(97, 58)
        Me.btnCancel.TabIndex = 1
        Me.btnCancel.Text = "Cancel"
        '
        'GroupControl1
        '
        Me.GroupControl1.Controls.Add(Me.ListBoxControl1)
        Me.GroupControl1.Location = New System.Drawing.Point(12, 22)
        Me.GroupControl1.Margin = New System.Windows.Forms.Padding(0)
        Me.GroupControl1.Name = "GroupControl1"
        Me.GroupControl1.Padding = New System.Windows.Forms.Padding(0, 5, 0, 0)
        Me.GroupControl1.Size = New System.Drawing.Size(119, 316)
        Me.GroupControl1.TabIndex = 2
        Me.GroupControl1.Text = "Categories"
        '
        'ListBoxControl1
        '
        Me.ListBoxControl1.Appearance.Font = New System.Drawing.Font("Tahoma", 11.0!)
        Me.ListBoxControl1.Appearance.Options.UseFont = True
        Me.ListBoxControl1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.ListBoxControl1.Items.AddRange(New Object() {"Contacts", "Properties", "Templates", "Charts", "Reports", "Scripts"})
        Me.ListBoxControl1.Location = New System.Drawing.Point(2, 23)
        Me.ListBoxControl1.Margin = New System.Windows.Forms.Padding(0)
        Me.ListBoxControl1.Name = "ListBoxControl1"
        Me.ListBoxControl1.Size = New System.Drawing.Size(115, 291)
        Me.ListBoxControl1.TabIndex = 0
        '
        'GroupControl2
        '
        Me.GroupControl2.Controls.Add(Me.uiScriptMenu)
        Me.GroupControl2.Controls.Add(Me.uiReportMenu)
        Me.GroupControl2.Controls.Add(Me.uiChartMenu)
        Me.GroupControl2.Controls.Add(Me.uiTemplateMenu)
        Me.GroupControl2.Controls.Add(Me.uiPropertyMenu)
        Me.GroupControl2.Controls.Add(Me.uiContactMenu)
        Me.GroupControl2.Controls.Add(Me.uiBlankMenu)
        Me.GroupControl2.Location = New System.Drawing.Point(147, 22)
        Me.GroupControl2.Name = "GroupControl2"
        Me.GroupControl2.Size = New System.Drawing.Size(478, 316)
        Me.GroupControl2.TabIndex = 3
        Me.GroupControl2.Text = "Items"
        '
        'uiBlankMenu
        '
        Me.uiBlankMenu.Dock = System.Windows.Forms.DockStyle.Fill
        Me.uiBlankMenu.Location = New System.Drawing.Point(2, 20)
        Me.uiBlankMenu.Name = "uiBlankMenu"
        Me.uiBlankMenu.Padding = New System.Windows.Forms.Padding(0, 5, 0, 0)
        Me.uiBlankMenu.Size = New System.Drawing.Size(474, 294)
        Me.uiBlankMenu.TabIndex = 3
        '
        'uiTemplateMenu
        '
        Me.uiTemplateMenu.Dock = System.Windows.Forms.DockStyle.Fill
        Me.uiTemplateMenu.Location = New System.Drawing.Point(2, 20)
        Me.uiTemplateMenu.Name = "uiTemplateMenu"
        Me.uiTemplateMenu.Size = New System.Drawing.Size(474, 294)
        Me.uiTemplateMenu.TabIndex = 2
        '
        'uiPropertyMenu
        '
        Me.uiPropertyMenu.Dock = System.Windows.Forms.DockStyle.Fill
        Me.uiPropertyMenu.Location = New System.Drawing.Point(2, 20)
        Me.uiPropertyMenu.Name = "uiPropertyMenu"
        Me.uiPropertyMenu.Size = New System.Drawing.Size(474, 294)
        Me.uiPropertyMenu.TabIndex = 1
        '
        'uiContactMenu
        '
        Me.uiContactMenu.Dock = System.Windows.Forms.DockStyle.Fill
        Me.uiContactMenu.Location = New System.Drawing.Point(2, 20)
        Me.uiContactMenu.Name = "uiContactMenu"
        Me.uiContactMenu.Size = New System.Drawing.Size(474, 294)
        Me.uiContactMenu.TabIndex = 0
        '
        'uiChartMenu
        '
        Me.uiChartMenu.Dock = System.Windows.Forms.DockStyle.Fill
        Me.uiChartMenu.Location = New System.Drawing.Point(2, 20)
        Me.uiChartMenu.Name = "uiChartMenu"
        Me.uiChartMenu.Size = New System.Drawing.Size(474, 294)
        Me.uiChartMenu.TabIndex = 4
        '
        'uiReportMenu
        '
        Me.uiReportMenu.Dock = System.Windows.Forms.DockStyle.Fill
        Me.uiReportMenu.Location = New System.Drawing.Point(2, 20)
        Me.uiReportMenu.Name = "uiReportMenu"
        Me.uiReportMenu.Size = New System.Drawing.Size(474, 294)
        Me.uiReportMenu.TabIndex = 5
        '
        'uiScriptMenu
        '
        Me.uiScriptMenu.Dock = System.Windows.Forms.DockStyle.Fill
        Me.uiScriptMenu.Location = New System.Drawing.Point(2, 20)
        Me.uiScriptMenu.Name = "uiScriptMenu"
        Me.uiScriptMenu.Size = New System.Drawing.Size(474, 294)
        Me.uiScriptMenu.TabIndex = 6
        '
        'dlgMainMenu
        '
        Me.AcceptButton = Me.btnSelect
        Me.Appearance.ForeColor = System.Drawing.Color.Blue
        Me.Appearance.Options.UseForeColor = True
        Me.CancelButton = Me.btnCancel
        Me.ClientSize = New System.Drawing.Size(653, 417)
        Me.ControlBox = False
        Me.Controls.Add(Me.GroupControl2)
        Me.Controls.Add(Me.GroupControl1)
        Me.Controls.Add(Me.btnCancel)
        Me.Controls.Add(Me.btnSelect)
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "dlgMainMenu"
        Me.ShowIcon = False
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Main Menu"
        CType(Me.GroupControl1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupControl1.ResumeLayout(False)
        CType(Me.ListBoxControl1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GroupControl2, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupControl2.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents btnSelect As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents btnCancel As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents GroupControl1 As DevExpress.XtraEditors.GroupControl
    Friend WithEvents GroupControl2 As DevExpress.XtraEditors.GroupControl
    Friend WithEvents ListBoxControl1 As DevExpress.XtraEditors.ListBoxControl
    Friend WithEvents uiBlankMenu As uiMenu
    Friend WithEvents uiTemplateMenu As uiMenu
    Friend WithEvents uiPropertyMenu As uiMenu
    Friend WithEvents uiContactMenu As uiMenu
    Friend WithEvents uiScriptMenu As uiMenu
    Friend WithEvents uiReportMenu As uiMenu
    Friend WithEvents uiChartMenu As uiMenu
End Class
