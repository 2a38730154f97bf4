<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmScript
    Inherits frmDetail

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
        Me.itmNew = New DevExpress.XtraBars.BarButtonItem
        Me.itmSave = New DevExpress.XtraBars.BarButtonItem
        Me.itmRefresh = New DevExpress.XtraBars.BarButtonItem
        Me.itmClose = New DevExpress.XtraBars.BarButtonItem
        Me.UiScript1 = New AlneLio.RealEstate.BelnoZo.uiScript
        Me.itmDelete = New DevExpress.XtraBars.BarButtonItem
        Me.RibbonPageGroup2 = New DevExpress.XtraBars.Ribbon.RibbonPageGroup
        Me.itmCustomForm = New DevExpress.XtraBars.BarButtonItem
        Me.itmLayoutDetails = New DevExpress.XtraBars.BarButtonItem
        Me.itmLayoutSave = New DevExpress.XtraBars.BarButtonItem
        Me.itmLayoutRefresh = New DevExpress.XtraBars.BarButtonItem
        CType(Me.ClientPanel, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.ClientPanel.SuspendLayout()
        Me.SuspendLayout()
        '
        'rpgHome
        '
        Me.rpgHome.Groups.AddRange(New DevExpress.XtraBars.Ribbon.RibbonPageGroup() {Me.RibbonPageGroup2})
        '
        'RibbonStatusBar
        '
        Me.RibbonStatusBar.Location = New System.Drawing.Point(0, 497)
        Me.RibbonStatusBar.Size = New System.Drawing.Size(677, 25)
        '
        'RibbonPageGroup1
        '
        Me.RibbonPageGroup1.ItemLinks.Add(Me.itmNew)
        Me.RibbonPageGroup1.ItemLinks.Add(Me.itmSave)
        Me.RibbonPageGroup1.ItemLinks.Add(Me.itmRefresh)
        Me.RibbonPageGroup1.ItemLinks.Add(Me.itmDelete)
        Me.RibbonPageGroup1.ItemLinks.Add(Me.itmClose)
        '
        'RibbonControl
        '
        Me.RibbonControl.Items.AddRange(New DevExpress.XtraBars.BarItem() {Me.itmNew, Me.itmSave, Me.itmRefresh, Me.itmDelete, Me.itmClose, Me.itmLayoutSave, Me.itmLayoutRefresh, Me.itmLayoutDetails, Me.itmCustomForm})
        Me.RibbonControl.MaxItemId = 13
        Me.RibbonControl.Size = New System.Drawing.Size(677, 143)
        '
        'RibbonControl.Toolbar
        '
        Me.RibbonControl.Toolbar.ItemLinks.Add(Me.itmNew)
        Me.RibbonControl.Toolbar.ItemLinks.Add(Me.itmSave)
        Me.RibbonControl.Toolbar.ItemLinks.Add(Me.itmClose)
        '
        'ClientPanel
        '
        Me.ClientPanel.Controls.Add(Me.UiScript1)
        Me.ClientPanel.Location = New System.Drawing.Point(0, 143)
        Me.ClientPanel.Size = New System.Drawing.Size(677, 354)
        '
        'itmNew
        '
        Me.itmNew.Caption = "New"
        Me.itmNew.Glyph = My.Resources.Resources.New16
        Me.itmNew.Id = 4
        Me.itmNew.LargeGlyph = My.Resources.Resources.New32
        Me.itmNew.Name = "itmNew"
        '
        'itmSave
        '
        Me.itmSave.Caption = "Save"
        Me.itmSave.Glyph = My.Resources.Resources.Save16
        Me.itmSave.Id = 5
        Me.itmSave.LargeGlyph = My.Resources.Resources.Save32
        Me.itmSave.Name = "itmSave"
        '
        'itmRefresh
        '
        Me.itmRefresh.Caption = "Refresh"
        Me.itmRefresh.Id = 6
        Me.itmRefresh.LargeGlyph = My.Resources.Resources.Refresh32
        Me.itmRefresh.Name = "itmRefresh"
        '
        'itmClose
        '
        Me.itmClose.Caption = "Close"
        Me.itmClose.Glyph = My.Resources.Resources.Close16
        Me.itmClose.Id = 7
        Me.itmClose.LargeGlyph = My.Resources.Resources.Close32
        Me.itmClose.Name = "itmClose"
        '
        'UiScript1
        '
        Me.UiScript1.AllowCustomization = True
        Me.UiScript1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.UiScript1.Location = New System.Drawing.Point(0, 0)
        Me.UiScript1.Name = "UiScript1"
        Me.UiScript1.Size = New System.Drawing.Size(677, 354)
        Me.UiScript1.TabIndex = 0
        '
        'itmDelete
        '
        Me.itmDelete.Caption = "Delete"
        Me.itmDelete.Id = 8
        Me.itmDelete.LargeGlyph = My.Resources.Resources.Delete32
        Me.itmDelete.Name = "itmDelete"
        '
        'RibbonPageGroup2
        '
        Me.RibbonPageGroup2.ItemLinks.Add(Me.itmCustomForm)
        Me.RibbonPageGroup2.ItemLinks.Add(Me.itmLayoutDetails)
        Me.RibbonPageGroup2.ItemLinks.Add(Me.itmLayoutSave)
        Me.RibbonPageGroup2.ItemLinks.Add(Me.itmLayoutRefresh)
        Me.RibbonPageGroup2.KeyTip = ""
        Me.RibbonPageGroup2.Name = "RibbonPageGroup2"
        Me.RibbonPageGroup2.Text = "Script Layout"
        '
        'itmCustomForm
        '
        Me.itmCustomForm.Caption = "Customization"
        Me.itmCustomForm.Id = 12
        Me.itmCustomForm.LargeGlyph = My.Resources.Resources.Customization32
        Me.itmCustomForm.Name = "itmCustomForm"
        '
        'itmLayoutDetails
        '
        Me.itmLayoutDetails.Caption = "Details"
        Me.itmLayoutDetails.Id = 11
        Me.itmLayoutDetails.LargeGlyph = My.Resources.Resources.DocProp321
        Me.itmLayoutDetails.Name = "itmLayoutDetails"
        '
        'itmLayoutSave
        '
        Me.itmLayoutSave.Caption = "Save"
        Me.itmLayoutSave.Id = 9
        Me.itmLayoutSave.LargeGlyph = My.Resources.Resources.Save32
        Me.itmLayoutSave.Name = "itmLayoutSave"
        '
        'itmLayoutRefresh
        '
        Me.itmLayoutRefresh.Caption = "Refresh"
        Me.itmLayoutRefresh.Id = 10
        Me.itmLayoutRefresh.LargeGlyph = My.Resources.Resources.Refresh32
        Me.itmLayoutRefresh.Name = "itmLayoutRefresh"
        '
        'frmScript
        '
        Me.ClientSize = New System.Drawing.Size(677, 522)
        Me.Name = "frmScript"
        CType(Me.ClientPanel, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ClientPanel.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents itmNew As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents itmSave As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents itmRefresh As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents itmClose As DevExpress.XtraBars.BarButtonItem
    Protected WithEvents UiScript1 As AlneLio.RealEstate.BelnoZo.uiScript
    Friend WithEvents itmDelete As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents RibbonPageGroup2 As DevExpress.XtraBars.Ribbon.RibbonPageGroup
    Friend WithEvents itmLayoutSave As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents itmLayoutRefresh As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents itmLayoutDetails As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents itmCustomForm As DevExpress.XtraBars.BarButtonItem
End Class
