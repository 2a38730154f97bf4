<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmLoanPacket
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
        Me.components = New System.ComponentModel.Container
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmLoanPacket))
        Me.itmDocumentNew = New DevExpress.XtraBars.BarButtonItem
        Me.itmDocumentOpen = New DevExpress.XtraBars.BarButtonItem
        Me.itmDocumentSaveAs = New DevExpress.XtraBars.BarButtonItem
        Me.itmDocumentDelete = New DevExpress.XtraBars.BarButtonItem
        Me.RibbonPageGroup2 = New DevExpress.XtraBars.Ribbon.RibbonPageGroup
        Me.itmPacketNew = New DevExpress.XtraBars.BarButtonItem
        Me.itmPacketSave = New DevExpress.XtraBars.BarButtonItem
        Me.itmPacketDelete = New DevExpress.XtraBars.BarButtonItem
        Me.itmPacketClose = New DevExpress.XtraBars.BarButtonItem
        Me.UiLoanPacket1 = New AlneLio.RealEstate.BelnoZo.uiLoanPacket
        Me.ApplicationMenu1 = New DevExpress.XtraBars.Ribbon.ApplicationMenu(Me.components)
        Me.itmLoanDocuments = New DevExpress.XtraBars.BarButtonItem
        Me.PopupMenu1 = New DevExpress.XtraBars.PopupMenu(Me.components)
        CType(Me.ClientPanel, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.ClientPanel.SuspendLayout()
        CType(Me.ApplicationMenu1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PopupMenu1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'rpgHome
        '
        Me.rpgHome.Groups.AddRange(New DevExpress.XtraBars.Ribbon.RibbonPageGroup() {Me.RibbonPageGroup2})
        '
        'RibbonStatusBar
        '
        Me.RibbonStatusBar.Location = New System.Drawing.Point(0, 715)
        Me.RibbonStatusBar.Size = New System.Drawing.Size(922, 25)
        '
        'RibbonPageGroup1
        '
        Me.RibbonPageGroup1.ItemLinks.Add(Me.itmPacketNew)
        Me.RibbonPageGroup1.ItemLinks.Add(Me.itmPacketSave)
        Me.RibbonPageGroup1.ItemLinks.Add(Me.itmPacketDelete)
        Me.RibbonPageGroup1.ItemLinks.Add(Me.itmPacketClose)
        '
        'RibbonControl
        '
        Me.RibbonControl.ApplicationButtonDropDownControl = Me.ApplicationMenu1
        Me.RibbonControl.Items.AddRange(New DevExpress.XtraBars.BarItem() {Me.itmPacketNew, Me.itmPacketSave, Me.itmPacketDelete, Me.itmPacketClose, Me.itmDocumentNew, Me.itmDocumentOpen, Me.itmDocumentSaveAs, Me.itmDocumentDelete, Me.itmLoanDocuments})
        Me.RibbonControl.MaxItemId = 14
        Me.RibbonControl.Size = New System.Drawing.Size(922, 143)
        '
        'RibbonControl.Toolbar
        '
        Me.RibbonControl.Toolbar.ItemLinks.Add(Me.itmPacketNew)
        Me.RibbonControl.Toolbar.ItemLinks.Add(Me.itmPacketSave)
        Me.RibbonControl.Toolbar.ItemLinks.Add(Me.itmPacketClose)
        '
        'ClientPanel
        '
        Me.ClientPanel.Controls.Add(Me.UiLoanPacket1)
        Me.ClientPanel.Location = New System.Drawing.Point(0, 143)
        Me.ClientPanel.Size = New System.Drawing.Size(922, 572)
        '
        'itmDocumentNew
        '
        Me.itmDocumentNew.Caption = "New"
        Me.itmDocumentNew.Description = "Create a new loan document"
        Me.itmDocumentNew.Id = 4
        Me.itmDocumentNew.LargeGlyph = My.Resources.Resources.New32
        Me.itmDocumentNew.Name = "itmDocumentNew"
        '
        'itmDocumentOpen
        '
        Me.itmDocumentOpen.Caption = "Open File"
        Me.itmDocumentOpen.Description = "Open the selected loan document"
        Me.itmDocumentOpen.Id = 5
        Me.itmDocumentOpen.LargeGlyph = My.Resources.Resources.OpenContent32
        Me.itmDocumentOpen.Name = "itmDocumentOpen"
        '
        'itmDocumentSaveAs
        '
        Me.itmDocumentSaveAs.Caption = "Save As"
        Me.itmDocumentSaveAs.Description = "Save selected loan document in original  format"
        Me.itmDocumentSaveAs.Id = 6
        Me.itmDocumentSaveAs.LargeGlyph = My.Resources.Resources.SaveAs32
        Me.itmDocumentSaveAs.Name = "itmDocumentSaveAs"
        '
        'itmDocumentDelete
        '
        Me.itmDocumentDelete.Caption = "Delete"
        Me.itmDocumentDelete.Description = "Delete selected loan document"
        Me.itmDocumentDelete.Id = 7
        Me.itmDocumentDelete.LargeGlyph = My.Resources.Resources.Delete32
        Me.itmDocumentDelete.Name = "itmDocumentDelete"
        '
        'RibbonPageGroup2
        '
        Me.RibbonPageGroup2.ItemLinks.Add(Me.itmDocumentNew)
        Me.RibbonPageGroup2.ItemLinks.Add(Me.itmDocumentOpen)
        Me.RibbonPageGroup2.ItemLinks.Add(Me.itmDocumentSaveAs)
        Me.RibbonPageGroup2.ItemLinks.Add(Me.itmDocumentDelete)
        Me.RibbonPageGroup2.KeyTip = ""
        Me.RibbonPageGroup2.Name = "RibbonPageGroup2"
        Me.RibbonPageGroup2.Text = "Loan Documents"
        '
        'itmPacketNew
        '
        Me.itmPacketNew.Caption = "New"
        Me.itmPacketNew.Description = "Create a new item"
        Me.itmPacketNew.Glyph = My.Resources.Resources.New16
        Me.itmPacketNew.Id = 8
        Me.itmPacketNew.LargeGlyph = My.Resources.Resources.New32
        Me.itmPacketNew.Name = "itmPacketNew"
        '
        'itmPacketSave
        '
        Me.itmPacketSave.Caption = "Save"
        Me.itmPacketSave.Description = "Save changes to current item"
        Me.itmPacketSave.Glyph = My.Resources.Resources.Save16
        Me.itmPacketSave.Id = 9
        Me.itmPacketSave.LargeGlyph = My.Resources.Resources.Save32
        Me.itmPacketSave.Name = "itmPacketSave"
        '
        'itmPacketDelete
        '
        Me.itmPacketDelete.Caption = "Delete"
        Me.itmPacketDelete.Description = "Delete current item"
        Me.itmPacketDelete.Id = 10
        Me.itmPacketDelete.LargeGlyph = My.Resources.Resources.Delete32
        Me.itmPacketDelete.Name = "itmPacketDelete"
        '
        'itmPacketClose
        '
        Me.itmPacketClose.Caption = "Close"
        Me.itmPacketClose.Description = "Close form"
        Me.itmPacketClose.Glyph = My.Resources.Resources.Close16
        Me.itmPacketClose.Id = 11
        Me.itmPacketClose.LargeGlyph = My.Resources.Resources.Close32
        Me.itmPacketClose.Name = "itmPacketClose"
        '
        'UiLoanPacket1
        '
        Me.UiLoanPacket1.AppraisalAmount = New Decimal(New Integer() {0, 0, 0, 0})
        Me.UiLoanPacket1.AppraisalDate = New Date(CType(0, Long))
        Me.UiLoanPacket1.AutoScroll = True
        Me.UiLoanPacket1.DateCollected = New Date(CType(0, Long))
        Me.UiLoanPacket1.DateSubmitted = New Date(CType(0, Long))
        Me.UiLoanPacket1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.UiLoanPacket1.DownPayment = New Decimal(New Integer() {0, 0, 0, 0})
        Me.UiLoanPacket1.LoanDocuments = Nothing
        Me.UiLoanPacket1.Location = New System.Drawing.Point(0, 0)
        Me.UiLoanPacket1.Name = "UiLoanPacket1"
        Me.UiLoanPacket1.Notes = resources.GetString("UiLoanPacket1.Notes")
        Me.UiLoanPacket1.PurchaseAmount = New Decimal(New Integer() {0, 0, 0, 0})
        Me.UiLoanPacket1.PurchaseDate = New Date(CType(0, Long))
        Me.UiLoanPacket1.Size = New System.Drawing.Size(922, 572)
        Me.UiLoanPacket1.TabIndex = 0
        '
        'ApplicationMenu1
        '
        Me.ApplicationMenu1.BottomPaneControlContainer = Nothing
        Me.ApplicationMenu1.ItemLinks.Add(Me.itmPacketNew)
        Me.ApplicationMenu1.ItemLinks.Add(Me.itmPacketSave)
        Me.ApplicationMenu1.ItemLinks.Add(Me.itmLoanDocuments)
        Me.ApplicationMenu1.ItemLinks.Add(Me.itmPacketDelete, True)
        Me.ApplicationMenu1.ItemLinks.Add(Me.itmPacketClose)
        Me.ApplicationMenu1.MenuDrawMode = DevExpress.XtraBars.MenuDrawMode.LargeImagesTextDescription
        Me.ApplicationMenu1.Name = "ApplicationMenu1"
        Me.ApplicationMenu1.Ribbon = Me.RibbonControl
        Me.ApplicationMenu1.RightPaneControlContainer = Nothing
        Me.ApplicationMenu1.RightPaneWidth = 240
        Me.ApplicationMenu1.ShowRightPane = True
        '
        'itmLoanDocuments
        '
        Me.itmLoanDocuments.ActAsDropDown = True
        Me.itmLoanDocuments.ButtonStyle = DevExpress.XtraBars.BarButtonStyle.DropDown
        Me.itmLoanDocuments.Caption = "Loan Documents"
        Me.itmLoanDocuments.Description = "Manage loan documentation"
        Me.itmLoanDocuments.DropDownControl = Me.PopupMenu1
        Me.itmLoanDocuments.Id = 12
        Me.itmLoanDocuments.LargeGlyph = My.Resources.Resources.LoanDocs32
        Me.itmLoanDocuments.Name = "itmLoanDocuments"
        '
        'PopupMenu1
        '
        Me.PopupMenu1.ItemLinks.Add(Me.itmDocumentNew)
        Me.PopupMenu1.ItemLinks.Add(Me.itmDocumentOpen)
        Me.PopupMenu1.ItemLinks.Add(Me.itmDocumentSaveAs)
        Me.PopupMenu1.ItemLinks.Add(Me.itmDocumentDelete)
        Me.PopupMenu1.Name = "PopupMenu1"
        Me.PopupMenu1.Ribbon = Me.RibbonControl
        '
        'frmLoanPacket
        '
        Me.ClientSize = New System.Drawing.Size(922, 740)
        Me.Name = "frmLoanPacket"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Loan Packet"
        CType(Me.ClientPanel, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ClientPanel.ResumeLayout(False)
        CType(Me.ApplicationMenu1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PopupMenu1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents itmDocumentNew As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents itmDocumentOpen As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents itmDocumentSaveAs As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents itmDocumentDelete As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents RibbonPageGroup2 As DevExpress.XtraBars.Ribbon.RibbonPageGroup
    Friend WithEvents itmPacketNew As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents itmPacketSave As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents itmPacketDelete As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents itmPacketClose As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents UiLoanPacket1 As uiLoanPacket
    Friend WithEvents ApplicationMenu1 As DevExpress.XtraBars.Ribbon.ApplicationMenu
    Friend WithEvents itmLoanDocuments As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents PopupMenu1 As DevExpress.XtraBars.PopupMenu
End Class
