<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmSearchList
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmSearchList))
        Me.RibbonControl = New DevExpress.XtraBars.Ribbon.RibbonControl()
        Me.ApplicationMenu1 = New DevExpress.XtraBars.Ribbon.ApplicationMenu(Me.components)
        Me.itmOpen = New DevExpress.XtraBars.BarButtonItem()
        Me.itmSearch = New DevExpress.XtraBars.BarButtonItem()
        Me.itmDelete = New DevExpress.XtraBars.BarButtonItem()
        Me.itmClose = New DevExpress.XtraBars.BarButtonItem()
        Me.itmExportExcel = New DevExpress.XtraBars.BarButtonItem()
        Me.itmExportRTF = New DevExpress.XtraBars.BarButtonItem()
        Me.itmExportPDF = New DevExpress.XtraBars.BarButtonItem()
        Me.itmExportHTML = New DevExpress.XtraBars.BarButtonItem()
        Me.itmExportMHT = New DevExpress.XtraBars.BarButtonItem()
        Me.itmSave = New DevExpress.XtraBars.BarButtonItem()
        Me.txtProgress = New DevExpress.XtraBars.BarStaticItem()
        Me.itmExport = New DevExpress.XtraBars.BarButtonItem()
        Me.pmExport = New DevExpress.XtraBars.PopupMenu(Me.components)
        Me.itmScheduleTasks = New DevExpress.XtraBars.BarButtonItem()
        Me.itmPrint = New DevExpress.XtraBars.BarButtonItem()
        Me.itmScheduleLetter = New DevExpress.XtraBars.BarButtonItem()
        Me.itmPrintLetter = New DevExpress.XtraBars.BarButtonItem()
        Me.itmScheduleCampaign = New DevExpress.XtraBars.BarButtonItem()
        Me.itmScheduleReminder = New DevExpress.XtraBars.BarButtonItem()
        Me.itmPrintEnvelope = New DevExpress.XtraBars.BarButtonItem()
        Me.itmPrintReport = New DevExpress.XtraBars.BarButtonItem()
        Me.itmChart = New DevExpress.XtraBars.BarButtonItem()
        Me.RibbonPage1 = New DevExpress.XtraBars.Ribbon.RibbonPage()
        Me.rpgHome = New DevExpress.XtraBars.Ribbon.RibbonPageGroup()
        Me.RibbonStatusBar = New DevExpress.XtraBars.Ribbon.RibbonStatusBar()
        Me.ClientPanel = New DevExpress.XtraEditors.PanelControl()
        Me.pmPrint = New DevExpress.XtraBars.PopupMenu(Me.components)
        Me.pmSchedule = New DevExpress.XtraBars.PopupMenu(Me.components)
        CType(Me.ApplicationMenu1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.pmExport, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ClientPanel, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.pmPrint, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.pmSchedule, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'RibbonControl
        '
        Me.RibbonControl.ApplicationButtonDropDownControl = Me.ApplicationMenu1
        Me.RibbonControl.ApplicationButtonKeyTip = ""
        Me.RibbonControl.ApplicationIcon = My.Resources.Resources.TigerBlue32
        Me.RibbonControl.Items.AddRange(New DevExpress.XtraBars.BarItem() {Me.itmOpen, Me.itmSearch, Me.itmDelete, Me.itmClose, Me.itmExportExcel, Me.itmExportRTF, Me.itmExportPDF, Me.itmExportHTML, Me.itmExportMHT, Me.itmSave, Me.txtProgress, Me.itmExport, Me.itmScheduleTasks, Me.itmPrint, Me.itmScheduleLetter, Me.itmPrintLetter, Me.itmScheduleCampaign, Me.itmScheduleReminder, Me.itmPrintEnvelope, Me.itmPrintReport, Me.itmChart})
        Me.RibbonControl.Location = New System.Drawing.Point(0, 0)
        Me.RibbonControl.MaxItemId = 24
        Me.RibbonControl.Name = "RibbonControl"
        Me.RibbonControl.Pages.AddRange(New DevExpress.XtraBars.Ribbon.RibbonPage() {Me.RibbonPage1})
        Me.RibbonControl.SelectedPage = Me.RibbonPage1
        Me.RibbonControl.Size = New System.Drawing.Size(742, 143)
        '
        'ApplicationMenu1
        '
        Me.ApplicationMenu1.BottomPaneControlContainer = Nothing
        Me.ApplicationMenu1.Name = "ApplicationMenu1"
        Me.ApplicationMenu1.Ribbon = Me.RibbonControl
        Me.ApplicationMenu1.RightPaneControlContainer = Nothing
        Me.ApplicationMenu1.RightPaneWidth = 240
        '
        'itmOpen
        '
        Me.itmOpen.Caption = "Open"
        Me.itmOpen.Description = "Opens selected row details"
        Me.itmOpen.Id = 1
        Me.itmOpen.LargeGlyph = My.Resources.Resources.Open32
        Me.itmOpen.Name = "itmOpen"
        '
        'itmSearch
        '
        Me.itmSearch.Caption = "Search"
        Me.itmSearch.Description = "Searches database for search criteria."
        Me.itmSearch.Id = 3
        Me.itmSearch.LargeGlyph = My.Resources.Resources.Search32
        Me.itmSearch.Name = "itmSearch"
        '
        'itmDelete
        '
        Me.itmDelete.Caption = "Delete"
        Me.itmDelete.Description = "Deletes selected row(s)"
        Me.itmDelete.Id = 4
        Me.itmDelete.LargeGlyph = My.Resources.Resources.Delete32
        Me.itmDelete.Name = "itmDelete"
        '
        'itmClose
        '
        Me.itmClose.Caption = "Close"
        Me.itmClose.Description = "Closes form"
        Me.itmClose.Id = 5
        Me.itmClose.LargeGlyph = My.Resources.Resources.Close32
        Me.itmClose.Name = "itmClose"
        '
        'itmExportExcel
        '
        Me.itmExportExcel.Caption = "Excel"
        Me.itmExportExcel.Description = "Exports list to XLS format"
        Me.itmExportExcel.Id = 6
        Me.itmExportExcel.LargeGlyph = My.Resources.Resources.excelfile32
        Me.itmExportExcel.Name = "itmExportExcel"
        '
        'itmExportRTF
        '
        Me.itmExportRTF.Caption = "RTF"
        Me.itmExportRTF.Description = "Exports list to RTF format"
        Me.itmExportRTF.Id = 7
        Me.itmExportRTF.LargeGlyph = My.Resources.Resources.RTFFile32
        Me.itmExportRTF.Name = "itmExportRTF"
        '
        'itmExportPDF
        '
        Me.itmExportPDF.Caption = "PDF"
        Me.itmExportPDF.Description = "Exports list to PDF format"
        Me.itmExportPDF.Id = 8
        Me.itmExportPDF.LargeGlyph = My.Resources.Resources.PDFFile32
        Me.itmExportPDF.Name = "itmExportPDF"
        '
        'itmExportHTML
        '
        Me.itmExportHTML.Caption = "HTML"
        Me.itmExportHTML.Description = "Exports list to HTML"
        Me.itmExportHTML.Id = 9
        Me.itmExportHTML.LargeGlyph = My.Resources.Resources.HTMLfile32
        Me.itmExportHTML.Name = "itmExportHTML"
        '
        'itmExportMHT
        '
        Me.itmExportMHT.Caption = "MHT"
        Me.itmExportMHT.Description = "Exports list to MHT format"
        Me.itmExportMHT.Id = 10
        Me.itmExportMHT.LargeGlyph = My.Resources.Resources.MHTFile32
        Me.itmExportMHT.Name = "itmExportMHT"
        '
        'itmSave
        '
        Me.itmSave.Caption = "Save"
        Me.itmSave.Description = "Saves all changes made to rows"
        Me.itmSave.Id = 12
        Me.itmSave.LargeGlyph = My.Resources.Resources.Save32
        Me.itmSave.Name = "itmSave"
        '
        'txtProgress
        '
        Me.txtProgress.Id = 13
        Me.txtProgress.Name = "txtProgress"
        Me.txtProgress.TextAlignment = System.Drawing.StringAlignment.Near
        '
        'itmExport
        '
        Me.itmExport.ActAsDropDown = True
        Me.itmExport.ButtonStyle = DevExpress.XtraBars.BarButtonStyle.DropDown
        Me.itmExport.Caption = "Export"
        Me.itmExport.Description = "Export current list to specified formats"
        Me.itmExport.DropDownControl = Me.pmExport
        Me.itmExport.Id = 14
        Me.itmExport.LargeGlyph = My.Resources.Resources.Export32
        Me.itmExport.Name = "itmExport"
        '
        'pmExport
        '
        Me.pmExport.ItemLinks.Add(Me.itmExportExcel)
        Me.pmExport.ItemLinks.Add(Me.itmExportRTF)
        Me.pmExport.ItemLinks.Add(Me.itmExportPDF)
        Me.pmExport.ItemLinks.Add(Me.itmExportMHT)
        Me.pmExport.ItemLinks.Add(Me.itmExportHTML)
        Me.pmExport.Name = "pmExport"
        Me.pmExport.Ribbon = Me.RibbonControl
        '
        'itmScheduleTasks
        '
        Me.itmScheduleTasks.ActAsDropDown = True
        Me.itmScheduleTasks.ButtonStyle = DevExpress.XtraBars.BarButtonStyle.DropDown
        Me.itmScheduleTasks.Caption = "Schedule"
        Me.itmScheduleTasks.Description = "Schedule Tasks"
        Me.itmScheduleTasks.DropDownControl = Me.pmSchedule
        Me.itmScheduleTasks.Id = 15
        Me.itmScheduleTasks.LargeGlyph = My.Resources.Resources.Schedule32
        Me.itmScheduleTasks.Name = "itmScheduleTasks"
        '
        'itmPrint
        '
        Me.itmPrint.ActAsDropDown = True
        Me.itmPrint.ButtonStyle = DevExpress.XtraBars.BarButtonStyle.DropDown
        Me.itmPrint.Caption = "Print"
        Me.itmPrint.DropDownControl = Me.pmPrint
        Me.itmPrint.Id = 16
        Me.itmPrint.LargeGlyph = My.Resources.Resources.Print32
        Me.itmPrint.Name = "itmPrint"
        '
        'itmScheduleLetter
        '
        Me.itmScheduleLetter.Caption = "Letter"
        Me.itmScheduleLetter.Description = "Schedule letter for selected row(s)"
        Me.itmScheduleLetter.Id = 17
        Me.itmScheduleLetter.LargeGlyph = My.Resources.Resources.LetterSchedule32
        Me.itmScheduleLetter.Name = "itmScheduleLetter"
        '
        'itmPrintLetter
        '
        Me.itmPrintLetter.Caption = "Letter"
        Me.itmPrintLetter.Description = "Print letter for selected row(s)"
        Me.itmPrintLetter.Id = 18
        Me.itmPrintLetter.LargeGlyph = My.Resources.Resources.Stamp32
        Me.itmPrintLetter.Name = "itmPrintLetter"
        '
        'itmScheduleCampaign
        '
        Me.itmScheduleCampaign.Caption = "Mail Campaign"
        Me.itmScheduleCampaign.Description = "Schedule mail campaign for selected row(s)"
        Me.itmScheduleCampaign.Id = 19
        Me.itmScheduleCampaign.LargeGlyph = My.Resources.Resources.MailCampaign32
        Me.itmScheduleCampaign.Name = "itmScheduleCampaign"
        '
        'itmScheduleReminder
        '
        Me.itmScheduleReminder.Caption = "Reminder"
        Me.itmScheduleReminder.Description = "Set reminder for selected row(s)"
        Me.itmScheduleReminder.Id = 20
        Me.itmScheduleReminder.Name = "itmScheduleReminder"
        '
        'itmPrintEnvelope
        '
        Me.itmPrintEnvelope.Caption = "Envelope"
        Me.itmPrintEnvelope.Description = "Print envelope for selected row(s)"
        Me.itmPrintEnvelope.Id = 21
        Me.itmPrintEnvelope.LargeGlyph = My.Resources.Resources.Letter32
        Me.itmPrintEnvelope.Name = "itmPrintEnvelope"
        '
        'itmPrintReport
        '
        Me.itmPrintReport.Caption = "Report"
        Me.itmPrintReport.Description = "Generate report for displayed items"
        Me.itmPrintReport.Id = 22
        Me.itmPrintReport.LargeGlyph = My.Resources.Resources.Report32
        Me.itmPrintReport.Name = "itmPrintReport"
        '
        'itmChart
        '
        Me.itmChart.Caption = "Chart"
        Me.itmChart.Description = "Generate chart for selected item(s)"
        Me.itmChart.Id = 23
        Me.itmChart.LargeGlyph = My.Resources.Resources.chart32
        Me.itmChart.Name = "itmChart"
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
        Me.rpgHome.ItemLinks.Add(Me.itmOpen)
        Me.rpgHome.ItemLinks.Add(Me.itmSave)
        Me.rpgHome.ItemLinks.Add(Me.itmSearch)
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
        'pmPrint
        '
        Me.pmPrint.Name = "pmPrint"
        Me.pmPrint.Ribbon = Me.RibbonControl
        '
        'pmSchedule
        '
        Me.pmSchedule.Name = "pmSchedule"
        Me.pmSchedule.Ribbon = Me.RibbonControl
        '
        'frmSearchList
        '
        Me.ClientSize = New System.Drawing.Size(742, 537)
        Me.Controls.Add(Me.ClientPanel)
        Me.Controls.Add(Me.RibbonStatusBar)
        Me.Controls.Add(Me.RibbonControl)
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.Name = "frmSearchList"
        Me.Ribbon = Me.RibbonControl
        Me.StatusBar = Me.RibbonStatusBar
        CType(Me.ApplicationMenu1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.pmExport, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ClientPanel, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.pmPrint, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.pmSchedule, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents RibbonPage1 As DevExpress.XtraBars.Ribbon.RibbonPage
    Friend WithEvents rpgHome As DevExpress.XtraBars.Ribbon.RibbonPageGroup
    Friend WithEvents RibbonStatusBar As DevExpress.XtraBars.Ribbon.RibbonStatusBar
    Friend WithEvents ClientPanel As DevExpress.XtraEditors.PanelControl
    Protected Friend WithEvents RibbonControl As DevExpress.XtraBars.Ribbon.RibbonControl
    Protected WithEvents ApplicationMenu1 As DevExpress.XtraBars.Ribbon.ApplicationMenu
    Protected WithEvents itmExport As DevExpress.XtraBars.BarButtonItem
    Protected WithEvents itmScheduleTasks As DevExpress.XtraBars.BarButtonItem
    Protected WithEvents itmPrint As DevExpress.XtraBars.BarButtonItem
    Protected WithEvents itmScheduleLetter As DevExpress.XtraBars.BarButtonItem
    Protected WithEvents itmPrintLetter As DevExpress.XtraBars.BarButtonItem
    Protected WithEvents itmScheduleCampaign As DevExpress.XtraBars.BarButtonItem
    Protected WithEvents itmScheduleReminder As DevExpress.XtraBars.BarButtonItem
    Protected WithEvents itmPrintEnvelope As DevExpress.XtraBars.BarButtonItem
    Protected WithEvents itmPrintReport As DevExpress.XtraBars.BarButtonItem
    Protected WithEvents itmOpen As DevExpress.XtraBars.BarButtonItem
    Protected WithEvents itmSearch As DevExpress.XtraBars.BarButtonItem
    Protected WithEvents itmDelete As DevExpress.XtraBars.BarButtonItem
    Protected WithEvents itmClose As DevExpress.XtraBars.BarButtonItem
    Protected WithEvents itmExportExcel As DevExpress.XtraBars.BarButtonItem
    Protected WithEvents itmExportRTF As DevExpress.XtraBars.BarButtonItem
    Protected WithEvents itmExportPDF As DevExpress.XtraBars.BarButtonItem
    Protected WithEvents itmExportHTML As DevExpress.XtraBars.BarButtonItem
    Protected WithEvents itmExportMHT As DevExpress.XtraBars.BarButtonItem
    Protected WithEvents itmSave As DevExpress.XtraBars.BarButtonItem
    Protected WithEvents txtProgress As DevExpress.XtraBars.BarStaticItem
    Protected WithEvents pmPrint As DevExpress.XtraBars.PopupMenu
    Protected WithEvents pmSchedule As DevExpress.XtraBars.PopupMenu
    Protected WithEvents pmExport As DevExpress.XtraBars.PopupMenu
    Friend WithEvents itmChart As DevExpress.XtraBars.BarButtonItem
End Class
