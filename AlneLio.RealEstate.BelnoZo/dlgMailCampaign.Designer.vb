<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class dlgMailCampaign
    Inherits AlneLio.RealEstate.BelnoZo.frmDetail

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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(dlgMailCampaign))
        Me.RibbonPageGroup2 = New DevExpress.XtraBars.Ribbon.RibbonPageGroup()
        Me.itmLetterAdd = New DevExpress.XtraBars.BarButtonItem()
        Me.itmLetterRemove = New DevExpress.XtraBars.BarButtonItem()
        Me.itmNew = New DevExpress.XtraBars.BarButtonItem()
        Me.itmSave = New DevExpress.XtraBars.BarButtonItem()
        Me.itmRefresh = New DevExpress.XtraBars.BarButtonItem()
        Me.itmDelete = New DevExpress.XtraBars.BarButtonItem()
        Me.itmClose = New DevExpress.XtraBars.BarButtonItem()
        Me.GroupControl1 = New DevExpress.XtraEditors.GroupControl()
        Me.UiCampaignLetterList1 = New AlneLio.RealEstate.BelnoZo.uiCampaignLetterList()
        Me.GroupControl2 = New DevExpress.XtraEditors.GroupControl()
        Me.txtDescription = New DevExpress.XtraEditors.MemoEdit()
        Me.txtCampaignName = New DevExpress.XtraEditors.TextEdit()
        Me.LabelControl1 = New DevExpress.XtraEditors.LabelControl()
        CType(Me.ClientPanel, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.ClientPanel.SuspendLayout()
        CType(Me.GroupControl1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupControl1.SuspendLayout()
        CType(Me.GroupControl2, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupControl2.SuspendLayout()
        CType(Me.txtDescription.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtCampaignName.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'rpgHome
        '
        Me.rpgHome.Groups.AddRange(New DevExpress.XtraBars.Ribbon.RibbonPageGroup() {Me.RibbonPageGroup2})
        '
        'RibbonStatusBar
        '
        Me.RibbonStatusBar.Location = New System.Drawing.Point(0, 679)
        Me.RibbonStatusBar.Size = New System.Drawing.Size(705, 25)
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
        Me.RibbonControl.Items.AddRange(New DevExpress.XtraBars.BarItem() {Me.itmNew, Me.itmSave, Me.itmRefresh, Me.itmDelete, Me.itmClose, Me.itmLetterAdd, Me.itmLetterRemove})
        Me.RibbonControl.MaxItemId = 11
        Me.RibbonControl.Size = New System.Drawing.Size(705, 143)
        '
        'RibbonToolBar
        '
        Me.RibbonControl.Toolbar.ItemLinks.Add(Me.itmNew)
        Me.RibbonControl.Toolbar.ItemLinks.Add(Me.itmSave)
        Me.RibbonControl.Toolbar.ItemLinks.Add(Me.itmClose)
        '
        'ClientPanel
        '
        Me.ClientPanel.Controls.Add(Me.LabelControl1)
        Me.ClientPanel.Controls.Add(Me.txtCampaignName)
        Me.ClientPanel.Controls.Add(Me.GroupControl2)
        Me.ClientPanel.Controls.Add(Me.GroupControl1)
        Me.ClientPanel.Location = New System.Drawing.Point(0, 143)
        Me.ClientPanel.Size = New System.Drawing.Size(705, 536)
        '
        'RibbonPageGroup2
        '
        Me.RibbonPageGroup2.ItemLinks.Add(Me.itmLetterAdd)
        Me.RibbonPageGroup2.ItemLinks.Add(Me.itmLetterRemove)
        Me.RibbonPageGroup2.KeyTip = ""
        Me.RibbonPageGroup2.Name = "RibbonPageGroup2"
        Me.RibbonPageGroup2.Text = "Letters"
        '
        'itmLetterAdd
        '
        Me.itmLetterAdd.Caption = "Add"
        Me.itmLetterAdd.Id = 4
        Me.itmLetterAdd.LargeGlyph = My.Resources.Resources.Add32
        Me.itmLetterAdd.Name = "itmLetterAdd"
        '
        'itmLetterRemove
        '
        Me.itmLetterRemove.Caption = "Remove"
        Me.itmLetterRemove.Id = 5
        Me.itmLetterRemove.LargeGlyph = My.Resources.Resources.remove32
        Me.itmLetterRemove.Name = "itmLetterRemove"
        '
        'itmNew
        '
        Me.itmNew.Caption = "New"
        Me.itmNew.Glyph = My.Resources.Resources.New16
        Me.itmNew.Id = 6
        Me.itmNew.LargeGlyph = My.Resources.Resources.New32
        Me.itmNew.Name = "itmNew"
        '
        'itmSave
        '
        Me.itmSave.Caption = "Save"
        Me.itmSave.Glyph = My.Resources.Resources.Save16
        Me.itmSave.Id = 7
        Me.itmSave.LargeGlyph = My.Resources.Resources.Save32
        Me.itmSave.Name = "itmSave"
        '
        'itmRefresh
        '
        Me.itmRefresh.Caption = "Refresh"
        Me.itmRefresh.Id = 8
        Me.itmRefresh.LargeGlyph = My.Resources.Resources.Refresh32
        Me.itmRefresh.Name = "itmRefresh"
        '
        'itmDelete
        '
        Me.itmDelete.Caption = "Delete"
        Me.itmDelete.Id = 9
        Me.itmDelete.LargeGlyph = My.Resources.Resources.Delete32
        Me.itmDelete.Name = "itmDelete"
        '
        'itmClose
        '
        Me.itmClose.Caption = "Close"
        Me.itmClose.Glyph = My.Resources.Resources.Close16
        Me.itmClose.Id = 10
        Me.itmClose.LargeGlyph = My.Resources.Resources.Close32
        Me.itmClose.Name = "itmClose"
        '
        'GroupControl1
        '
        Me.GroupControl1.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right, System.Windows.Forms.AnchorStyles)
        Me.GroupControl1.Controls.Add(Me.UiCampaignLetterList1)
        Me.GroupControl1.Location = New System.Drawing.Point(25, 265)
        Me.GroupControl1.Name = "GroupControl1"
        Me.GroupControl1.Size = New System.Drawing.Size(640, 250)
        Me.GroupControl1.TabIndex = 2
        Me.GroupControl1.Text = "Letters"
        '
        'UiCampaignLetterList1
        '
        Me.UiCampaignLetterList1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.UiCampaignLetterList1.Location = New System.Drawing.Point(2, 20)
        Me.UiCampaignLetterList1.Name = "UiCampaignLetterList1"
        Me.UiCampaignLetterList1.Size = New System.Drawing.Size(636, 228)
        Me.UiCampaignLetterList1.TabIndex = 2
        '
        'GroupControl2
        '
        Me.GroupControl2.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right, System.Windows.Forms.AnchorStyles)
        Me.GroupControl2.Controls.Add(Me.txtDescription)
        Me.GroupControl2.Location = New System.Drawing.Point(25, 89)
        Me.GroupControl2.Name = "GroupControl2"
        Me.GroupControl2.Size = New System.Drawing.Size(640, 160)
        Me.GroupControl2.TabIndex = 1
        Me.GroupControl2.Text = "Description"
        '
        'txtDescription
        '
        Me.txtDescription.Dock = System.Windows.Forms.DockStyle.Fill
        Me.txtDescription.Location = New System.Drawing.Point(2, 20)
        Me.txtDescription.Name = "txtDescription"
        Me.txtDescription.Size = New System.Drawing.Size(636, 138)
        Me.txtDescription.TabIndex = 1
        '
        'txtCampaignName
        '
        Me.txtCampaignName.Location = New System.Drawing.Point(117, 41)
        Me.txtCampaignName.Name = "txtCampaignName"
        Me.txtCampaignName.Size = New System.Drawing.Size(300, 20)
        Me.txtCampaignName.TabIndex = 0
        '
        'LabelControl1
        '
        Me.LabelControl1.Location = New System.Drawing.Point(25, 41)
        Me.LabelControl1.Name = "LabelControl1"
        Me.LabelControl1.Size = New System.Drawing.Size(77, 13)
        Me.LabelControl1.TabIndex = 4
        Me.LabelControl1.Text = "Campaign Name"
        '
        'dlgMailCampaign
        '
        Me.ClientSize = New System.Drawing.Size(705, 704)
        Me.Name = "dlgMailCampaign"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Mailing Campaign"
        Me.WindowState = System.Windows.Forms.FormWindowState.Normal
        CType(Me.ClientPanel, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ClientPanel.ResumeLayout(False)
        Me.ClientPanel.PerformLayout()
        CType(Me.GroupControl1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupControl1.ResumeLayout(False)
        CType(Me.GroupControl2, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupControl2.ResumeLayout(False)
        CType(Me.txtDescription.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtCampaignName.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents RibbonPageGroup2 As DevExpress.XtraBars.Ribbon.RibbonPageGroup
    Friend WithEvents itmLetterAdd As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents itmLetterRemove As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents itmNew As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents itmSave As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents itmRefresh As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents itmDelete As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents itmClose As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents GroupControl1 As DevExpress.XtraEditors.GroupControl
    Friend WithEvents UiCampaignLetterList1 As AlneLio.RealEstate.BelnoZo.uiCampaignLetterList
    Friend WithEvents LabelControl1 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents txtCampaignName As DevExpress.XtraEditors.TextEdit
    Friend WithEvents GroupControl2 As DevExpress.XtraEditors.GroupControl
    Friend WithEvents txtDescription As DevExpress.XtraEditors.MemoEdit
End Class
