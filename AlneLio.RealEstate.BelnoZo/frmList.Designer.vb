<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmList
    Inherits DevExpress.XtraBars.Ribbon.RibbonForm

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
        Me.components = New System.ComponentModel.Container()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmList))
        Me.RibbonControl = New DevExpress.XtraBars.Ribbon.RibbonControl()
        Me.ApplicationMenu1 = New DevExpress.XtraBars.Ribbon.ApplicationMenu(Me.components)
        Me.itmNew = New DevExpress.XtraBars.BarButtonItem()
        Me.itmOpen = New DevExpress.XtraBars.BarButtonItem()
        Me.itmSave = New DevExpress.XtraBars.BarButtonItem()
        Me.itmRefresh = New DevExpress.XtraBars.BarButtonItem()
        Me.itmDelete = New DevExpress.XtraBars.BarButtonItem()
        Me.itmClose = New DevExpress.XtraBars.BarButtonItem()
        Me.itmExportExcel = New DevExpress.XtraBars.BarButtonItem()
        Me.itmExportRTF = New DevExpress.XtraBars.BarButtonItem()
        Me.itmExportPDF = New DevExpress.XtraBars.BarButtonItem()
        Me.itmExportHTML = New DevExpress.XtraBars.BarButtonItem()
        Me.itmExportMHT = New DevExpress.XtraBars.BarButtonItem()
        Me.txtProgress = New DevExpress.XtraBars.BarStaticItem()
        Me.RibbonPage1 = New DevExpress.XtraBars.Ribbon.RibbonPage()
        Me.rpgHome = New DevExpress.XtraBars.Ribbon.RibbonPageGroup()
        Me.RibbonStatusBar = New DevExpress.XtraBars.Ribbon.RibbonStatusBar()
        Me.ClientPanel = New DevExpress.XtraEditors.PanelControl()
        CType(Me.ApplicationMenu1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ClientPanel, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'RibbonControl
        '
        Me.RibbonControl.ApplicationButtonDropDownControl = Me.ApplicationMenu1
        Me.RibbonControl.ApplicationButtonKeyTip = ""
        Me.RibbonControl.ApplicationIcon = Global.AlneLio.RealEstate.BelnoZo.My.Resources.Resources.TigerBlue32
        Me.RibbonControl.Items.AddRange(New DevExpress.XtraBars.BarItem() {Me.itmNew, Me.itmOpen, Me.itmRefresh, Me.itmDelete, Me.itmClose, Me.itmExportExcel, Me.itmExportRTF, Me.itmExportPDF, Me.itmExportHTML, Me.itmExportMHT, Me.itmSave, Me.txtProgress})
        Me.RibbonControl.Location = New System.Drawing.Point(0, 0)
        Me.RibbonControl.MaxItemId = 15
        Me.RibbonControl.Name = "RibbonControl"
        Me.RibbonControl.Pages.AddRange(New DevExpress.XtraBars.Ribbon.RibbonPage() {Me.RibbonPage1})
        Me.RibbonControl.SelectedPage = Me.RibbonPage1
        Me.RibbonControl.Size = New System.Drawing.Size(742, 143)
        Me.RibbonControl.Toolbar.ItemLinks.Add(Me.itmNew)
        Me.RibbonControl.Toolbar.ItemLinks.Add(Me.itmSave)
        Me.RibbonControl.Toolbar.ItemLinks.Add(Me.itmClose)
        '
        'ApplicationMenu1
        '
        Me.ApplicationMenu1.BottomPaneControlContainer = Nothing
        Me.ApplicationMenu1.ItemLinks.Add(Me.itmNew)
        Me.ApplicationMenu1.ItemLinks.Add(Me.itmOpen)
        Me.ApplicationMenu1.ItemLinks.Add(Me.itmSave)
        Me.ApplicationMenu1.ItemLinks.Add(Me.itmRefresh)
        Me.ApplicationMenu1.ItemLinks.Add(Me.itmDelete, True)
        Me.ApplicationMenu1.ItemLinks.Add(Me.itmClose)
        Me.ApplicationMenu1.MenuDrawMode = DevExpress.XtraBars.MenuDrawMode.LargeImagesTextDescription
        Me.ApplicationMenu1.Name = "ApplicationMenu1"
        Me.ApplicationMenu1.Ribbon = Me.RibbonControl
        Me.ApplicationMenu1.RightPaneControlContainer = Nothing
        Me.ApplicationMenu1.RightPaneWidth = 240
        '
        'itmNew
        '
        Me.itmNew.Caption = "New"
        Me.itmNew.Description = "Creates new item"
        Me.itmNew.Glyph = Global.AlneLio.RealEstate.BelnoZo.My.Resources.Resources.New16
        Me.itmNew.Id = 0
        Me.itmNew.LargeGlyph = Global.AlneLio.RealEstate.BelnoZo.My.Resources.Resources.New32
        Me.itmNew.Name = "itmNew"
        '
        'itmOpen
        '
        Me.itmOpen.Caption = "Open"
        Me.itmOpen.Description = "Open selected item"
        Me.itmOpen.Id = 1
        Me.itmOpen.LargeGlyph = Global.AlneLio.RealEstate.BelnoZo.My.Resources.Resources.Open32
        Me.itmOpen.Name = "itmOpen"
        '
        'itmSave
        '
        Me.itmSave.Caption = "Save"
        Me.itmSave.Description = "Save changes"
        Me.itmSave.Glyph = Global.AlneLio.RealEstate.BelnoZo.My.Resources.Resources.Save16
        Me.itmSave.Id = 12
        Me.itmSave.LargeGlyph = Global.AlneLio.RealEstate.BelnoZo.My.Resources.Resources.Save32
        Me.itmSave.Name = "itmSave"
        '
        'itmRefresh
        '
        Me.itmRefresh.Caption = "Refresh"
        Me.itmRefresh.Description = "Refresh list"
        Me.itmRefresh.Id = 2
        Me.itmRefresh.LargeGlyph = Global.AlneLio.RealEstate.BelnoZo.My.Resources.Resources.Refresh32
        Me.itmRefresh.Name = "itmRefresh"
        '
        'itmDelete
        '
        Me.itmDelete.Caption = "Delete"
        Me.itmDelete.Description = "Delete selected item(s)"
        Me.itmDelete.Id = 4
        Me.itmDelete.LargeGlyph = Global.AlneLio.RealEstate.BelnoZo.My.Resources.Resources.Delete32
        Me.itmDelete.Name = "itmDelete"
        '
        'itmClose
        '
        Me.itmClose.Caption = "Close"
        Me.itmClose.Description = "Close form"
        Me.itmClose.Glyph = Global.AlneLio.RealEstate.BelnoZo.My.Resources.Resources.Close16
        Me.itmClose.Id = 5
        Me.itmClose.LargeGlyph = Global.AlneLio.RealEstate.BelnoZo.My.Resources.Resources.Close32
        Me.itmClose.Name = "itmClose"
        '
        'itmExportExcel
        '
        Me.itmExportExcel.Caption = "Excel"
        Me.itmExportExcel.Description = "Exports list to excel format"
        Me.itmExportExcel.Id = 6
        Me.itmExportExcel.LargeGlyph = Global.AlneLio.RealEstate.BelnoZo.My.Resources.Resources.excelfile32
        Me.itmExportExcel.Name = "itmExportExcel"
        '
        'itmExportRTF
        '
        Me.itmExportRTF.Caption = "RTF"
        Me.itmExportRTF.Description = "Exports list to RTF format"
        Me.itmExportRTF.Id = 7
        Me.itmExportRTF.LargeGlyph = Global.AlneLio.RealEstate.BelnoZo.My.Resources.Resources.RTFFile32
        Me.itmExportRTF.Name = "itmExportRTF"
        '
        'itmExportPDF
        '
        Me.itmExportPDF.Caption = "PDF"
        Me.itmExportPDF.Description = "Exports list to PDF format"
        Me.itmExportPDF.Id = 8
        Me.itmExportPDF.LargeGlyph = Global.AlneLio.RealEstate.BelnoZo.My.Resources.Resources.PDFFile32
        Me.itmExportPDF.Name = "itmExportPDF"
        '
        'itmExportHTML
        '
        Me.itmExportHTML.Caption = "HTML"
        Me.itmExportHTML.Description = "Exports list to HTML format"
        Me.itmExportHTML.Id = 9
        Me.itmExportHTML.LargeGlyph = Global.AlneLio.RealEstate.BelnoZo.My.Resources.Resources.HTMLfile32
        Me.itmExportHTML.Name = "itmExportHTML"
        '
        'itmExportMHT
        '
        Me.itmExportMHT.Caption = "MHT"
        Me.itmExportMHT.Description = "Exports list to MHT format"
        Me.itmExportMHT.Id = 10
        Me.itmExportMHT.LargeGlyph = Global.AlneLio.RealEstate.BelnoZo.My.Resources.Resources.MHTFile32
        Me.itmExportMHT.Name = "itmExportMHT"
        '
        'txtProgress
        '
        Me.txtProgress.Id = 13
        Me.txtProgress.Name = "txtProgress"
        Me.txtProgress.TextAlignment = System.Drawing.StringAlignment.Near
        '
        'RibbonPage1
        '
        Me.RibbonPage1.Groups.AddRange(New DevExpress.XtraBars.Ribbon.RibbonPageGroup() {Me.rpgHome})
        Me.RibbonPage1.KeyTip = ""
        Me.RibbonPage1.Name = "RibbonPage1"
        Me.RibbonPage1.Text = "Home"
        '
        'rpgHome
        '
        Me.rpgHome.ItemLinks.Add(Me.itmNew)
        Me.rpgHome.ItemLinks.Add(Me.itmOpen)
        Me.rpgHome.ItemLinks.Add(Me.itmSave)
        Me.rpgHome.ItemLinks.Add(Me.itmRefresh)
        Me.rpgHome.ItemLinks.Add(Me.itmDelete)
        Me.rpgHome.ItemLinks.Add(Me.itmClose)
        Me.rpgHome.KeyTip = ""
        Me.rpgHome.Name = "rpgHome"
        '
        'RibbonStatusBar
        '
        Me.RibbonStatusBar.ItemLinks.Add(Me.txtProgress)
        Me.RibbonStatusBar.Location = New System.Drawing.Point(0, 512)
        Me.RibbonStatusBar.Name = "RibbonStatusBar"
        Me.RibbonStatusBar.Ribbon = Me.RibbonControl
        Me.RibbonStatusBar.Size = New System.Drawing.Size(742, 25)
        '
        'ClientPanel
        '
        Me.ClientPanel.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.ClientPanel.Dock = System.Windows.Forms.DockStyle.Fill
        Me.ClientPanel.Location = New System.Drawing.Point(0, 143)
        Me.ClientPanel.Name = "ClientPanel"
        Me.ClientPanel.Size = New System.Drawing.Size(742, 369)
        Me.ClientPanel.TabIndex = 2
        '
        'frmList
        '
        Me.ClientSize = New System.Drawing.Size(742, 537)
        Me.Controls.Add(Me.ClientPanel)
        Me.Controls.Add(Me.RibbonStatusBar)
        Me.Controls.Add(Me.RibbonControl)
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.Name = "frmList"
        Me.Ribbon = Me.RibbonControl
        Me.StatusBar = Me.RibbonStatusBar
        CType(Me.ApplicationMenu1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ClientPanel, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents RibbonPage1 As DevExpress.XtraBars.Ribbon.RibbonPage
    Friend WithEvents rpgHome As DevExpress.XtraBars.Ribbon.RibbonPageGroup
    Friend WithEvents RibbonStatusBar As DevExpress.XtraBars.Ribbon.RibbonStatusBar
    Friend WithEvents ClientPanel As DevExpress.XtraEditors.PanelControl
    Friend WithEvents itmNew As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents itmOpen As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents itmRefresh As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents itmDelete As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents itmClose As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents itmExportExcel As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents itmExportRTF As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents itmExportPDF As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents itmExportHTML As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents itmExportMHT As DevExpress.XtraBars.BarButtonItem
    Protected Friend WithEvents RibbonControl As DevExpress.XtraBars.Ribbon.RibbonControl
    Friend WithEvents itmSave As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents txtProgress As DevExpress.XtraBars.BarStaticItem
    Protected WithEvents ApplicationMenu1 As DevExpress.XtraBars.Ribbon.ApplicationMenu
End Class
