<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmProspectList
    Inherits AlneLio.RealEstate.BelnoZo.frmContactList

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
        Me.itmNew = New DevExpress.XtraBars.BarButtonItem
        Me.itmOpen = New DevExpress.XtraBars.BarButtonItem
        Me.itmSave = New DevExpress.XtraBars.BarButtonItem
        Me.itmRefresh = New DevExpress.XtraBars.BarButtonItem
        Me.itmImport = New DevExpress.XtraBars.BarButtonItem
        Me.itmDelete = New DevExpress.XtraBars.BarButtonItem
        Me.itmClose = New DevExpress.XtraBars.BarButtonItem
        Me.itmExport = New DevExpress.XtraBars.BarButtonItem
        Me.PopupMenu1 = New DevExpress.XtraBars.PopupMenu(Me.components)
        Me.itmExportExcel = New DevExpress.XtraBars.BarButtonItem
        Me.itmExportRTF = New DevExpress.XtraBars.BarButtonItem
        Me.itmExportHTML = New DevExpress.XtraBars.BarButtonItem
        Me.itmExportMHT = New DevExpress.XtraBars.BarButtonItem
        Me.itmExportPDF = New DevExpress.XtraBars.BarButtonItem
        Me.itmPrint = New DevExpress.XtraBars.BarButtonItem
        Me.PopupMenu3 = New DevExpress.XtraBars.PopupMenu(Me.components)
        Me.itmPrintLetter = New DevExpress.XtraBars.BarButtonItem
        Me.itmPrintReport = New DevExpress.XtraBars.BarButtonItem()
        Me.itmMailCampaign = New DevExpress.XtraBars.BarButtonItem
        Me.itmReminder = New DevExpress.XtraBars.BarButtonItem
        Me.itmSchedule = New DevExpress.XtraBars.BarButtonItem
        Me.PopupMenu2 = New DevExpress.XtraBars.PopupMenu(Me.components)
        Me.itmScheduleLetter = New DevExpress.XtraBars.BarButtonItem
        CType(Me.ApplicationMenu1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PopupMenu1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PopupMenu3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PopupMenu2, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'ApplicationMenu1
        '
        Me.ApplicationMenu1.ItemLinks.Add(Me.itmNew)
        Me.ApplicationMenu1.ItemLinks.Add(Me.itmOpen)
        Me.ApplicationMenu1.ItemLinks.Add(Me.itmSave)
        Me.ApplicationMenu1.ItemLinks.Add(Me.itmRefresh)
        Me.ApplicationMenu1.ItemLinks.Add(Me.itmPrint, True)
        Me.ApplicationMenu1.ItemLinks.Add(Me.itmSchedule)
        Me.ApplicationMenu1.ItemLinks.Add(Me.itmImport, True)
        Me.ApplicationMenu1.ItemLinks.Add(Me.itmExport)
        Me.ApplicationMenu1.ItemLinks.Add(Me.itmDelete, True)
        Me.ApplicationMenu1.ItemLinks.Add(Me.itmClose)
        '
        'RibbonControl
        '
        Me.RibbonControl.ApplicationButtonDropDownControl = Me.ApplicationMenu1
        Me.RibbonControl.Items.AddRange(New DevExpress.XtraBars.BarItem() {Me.itmNew, _
                        Me.itmOpen, _
                        Me.itmSave, _
                        Me.itmRefresh, _
                        Me.itmPrint, _
                        Me.itmDelete, _
                        Me.itmSchedule, _
                        Me.itmImport, _
                        Me.itmExport, _
                        Me.itmClose, _
                        Me.itmExportHTML, _
                        Me.itmExportRTF, _
                        Me.itmExportMHT, _
                        Me.itmExportPDF, _
                        Me.itmExportExcel, _
                        Me.itmMailCampaign, _
                        Me.itmPrintLetter, _
                        Me.itmReminder, _
                        Me.itmScheduleLetter, _
                        Me.itmPrintReport})
        Me.RibbonControl.MaxItemId = 35
        Me.RibbonControl.Size = New System.Drawing.Size(742, 143)
        '
        'RibbonControl.Toolbar
        '
        Me.RibbonControl.Toolbar.ItemLinks.Add(Me.itmNew)
        Me.RibbonControl.Toolbar.ItemLinks.Add(Me.itmSave)
        Me.RibbonControl.Toolbar.ItemLinks.Add(Me.itmClose)
        '
        'RibbonPageGroup1
        '
        Me.RibbonPageGroup1.ItemLinks.Add(Me.itmNew)
        Me.RibbonPageGroup1.ItemLinks.Add(Me.itmOpen)
        Me.RibbonPageGroup1.ItemLinks.Add(Me.itmSave)
        Me.RibbonPageGroup1.ItemLinks.Add(Me.itmRefresh)
        Me.RibbonPageGroup1.ItemLinks.Add(Me.itmDelete)
        Me.RibbonPageGroup1.ItemLinks.Add(Me.itmClose)
        '
        'itmNew
        '
        Me.itmNew.Caption = "New"
        Me.itmNew.Description = "Create a new item"
        Me.itmNew.Glyph = My.Resources.Resources.New16
        Me.itmNew.Id = 15
        Me.itmNew.LargeGlyph = My.Resources.Resources.New32
        Me.itmNew.Name = "itmNew"
        '
        'itmOpen
        '
        Me.itmOpen.Caption = "Open"
        Me.itmOpen.Description = "Open selected item"
        Me.itmOpen.Id = 16
        Me.itmOpen.LargeGlyph = My.Resources.Resources.Open32
        Me.itmOpen.Name = "itmOpen"
        '
        'itmSave
        '
        Me.itmSave.Caption = "Save"
        Me.itmSave.Description = "Save changes"
        Me.itmSave.Glyph = My.Resources.Resources.Save16
        Me.itmSave.Id = 17
        Me.itmSave.LargeGlyph = My.Resources.Resources.Save32
        Me.itmSave.Name = "itmSave"
        '
        'itmRefresh
        '
        Me.itmRefresh.Caption = "Refresh"
        Me.itmRefresh.Description = "Refresh list"
        Me.itmRefresh.Id = 18
        Me.itmRefresh.LargeGlyph = My.Resources.Resources.Refresh32
        Me.itmRefresh.Name = "itmRefresh"
        '
        'itmImport
        '
        Me.itmImport.Caption = "Import"
        Me.itmImport.Description = "Import delimited file"
        Me.itmImport.Id = 19
        Me.itmImport.LargeGlyph = My.Resources.Resources.Import32
        Me.itmImport.Name = "itmImport"
        '
        'itmDelete
        '
        Me.itmDelete.Caption = "Delete"
        Me.itmDelete.Description = "Delete selected item(s)"
        Me.itmDelete.Id = 20
        Me.itmDelete.LargeGlyph = My.Resources.Resources.Delete32
        Me.itmDelete.Name = "itmDelete"
        '
        'itmClose
        '
        Me.itmClose.Caption = "Close"
        Me.itmClose.Description = "Close form"
        Me.itmClose.Glyph = My.Resources.Resources.Close16
        Me.itmClose.Id = 21
        Me.itmClose.LargeGlyph = My.Resources.Resources.Close32
        Me.itmClose.Name = "itmClose"
        '
        'itmExport
        '
        Me.itmExport.ActAsDropDown = True
        Me.itmExport.ButtonStyle = DevExpress.XtraBars.BarButtonStyle.DropDown
        Me.itmExport.Caption = "Export"
        Me.itmExport.Description = "Export current list to various formats"
        Me.itmExport.DropDownControl = Me.PopupMenu1
        Me.itmExport.Id = 22
        Me.itmExport.LargeGlyph = My.Resources.Resources.Export32
        Me.itmExport.Name = "itmExport"
        '
        'PopupMenu1
        '
        Me.PopupMenu1.ItemLinks.Add(Me.itmExportExcel)
        Me.PopupMenu1.ItemLinks.Add(Me.itmExportRTF)
        Me.PopupMenu1.ItemLinks.Add(Me.itmExportHTML)
        Me.PopupMenu1.ItemLinks.Add(Me.itmExportMHT)
        Me.PopupMenu1.ItemLinks.Add(Me.itmExportPDF)
        Me.PopupMenu1.Name = "PopupMenu1"
        Me.PopupMenu1.Ribbon = Me.RibbonControl
        '
        'itmExportExcel
        '
        Me.itmExportExcel.Caption = "Excel"
        Me.itmExportExcel.Description = "Export to XLS format"
        Me.itmExportExcel.Id = 27
        Me.itmExportExcel.LargeGlyph = My.Resources.Resources.excelfile32
        Me.itmExportExcel.Name = "itmExportExcel"
        '
        'itmExportRTF
        '
        Me.itmExportRTF.Caption = "RTF"
        Me.itmExportRTF.Description = "Export list to RTF format"
        Me.itmExportRTF.Id = 24
        Me.itmExportRTF.LargeGlyph = My.Resources.Resources.RTFFile32
        Me.itmExportRTF.Name = "itmExportRTF"
        '
        'itmExportHTML
        '
        Me.itmExportHTML.Caption = "HTML"
        Me.itmExportHTML.Description = "Export list to HTML format"
        Me.itmExportHTML.Id = 23
        Me.itmExportHTML.LargeGlyph = My.Resources.Resources.HTMLfile32
        Me.itmExportHTML.Name = "itmExportHTML"
        '
        'itmExportMHT
        '
        Me.itmExportMHT.Caption = "MHT"
        Me.itmExportMHT.Description = "Export list to MHT format"
        Me.itmExportMHT.Id = 25
        Me.itmExportMHT.LargeGlyph = My.Resources.Resources.MHTFile32
        Me.itmExportMHT.Name = "itmExportMHT"
        '
        'itmExportPDF
        '
        Me.itmExportPDF.Caption = "PDF"
        Me.itmExportPDF.Description = "Export list to PDF format"
        Me.itmExportPDF.Id = 26
        Me.itmExportPDF.LargeGlyph = My.Resources.Resources.PDFFile32
        Me.itmExportPDF.Name = "itmExportPDF"
        '
        'itmPrint
        '
        Me.itmPrint.ActAsDropDown = True
        Me.itmPrint.ButtonStyle = DevExpress.XtraBars.BarButtonStyle.DropDown
        Me.itmPrint.Caption = "Print"
        Me.itmPrint.Description = "Print options"
        Me.itmPrint.DropDownControl = Me.PopupMenu3
        Me.itmPrint.Id = 28
        Me.itmPrint.LargeGlyph = My.Resources.Resources.Print32
        Me.itmPrint.Name = "itmPrint"
        '
        'PopupMenu3
        '
        Me.PopupMenu3.ItemLinks.Add(Me.itmPrintLetter)
        Me.PopupMenu3.Name = "PopupMenu3"
        Me.PopupMenu3.Ribbon = Me.RibbonControl
        '
        'itmPrintLetter
        '
        Me.itmPrintLetter.Caption = "Letter"
        Me.itmPrintLetter.Description = "Print letter for selected item(s)"
        Me.itmPrintLetter.Id = 30
        Me.itmPrintLetter.LargeGlyph = My.Resources.Resources.Letter32
        Me.itmPrintLetter.Name = "itmPrintLetter"
        '
        'itmPrintReport
        '
        Me.itmPrintReport.Caption = "Report"
        Me.itmPrintReport.Description = "Generate report for selected item(s)"
        Me.itmPrintReport.Id = 34
        Me.itmPrintReport.Name = "itmPrintReport"
        '
        'itmMailCampaign
        '
        Me.itmMailCampaign.Caption = "Mail Campaign"
        Me.itmMailCampaign.Description = "Schedule letter campaign for selected item(s)"
        Me.itmMailCampaign.Id = 29
        Me.itmMailCampaign.LargeGlyph = My.Resources.Resources.MailCampaign32
        Me.itmMailCampaign.Name = "itmMailCampaign"
        '
        'itmReminder
        '
        Me.itmReminder.Caption = "Reminder"
        Me.itmReminder.Description = "Set reminder for selected item(s)"
        Me.itmReminder.Id = 31
        Me.itmReminder.LargeGlyph = My.Resources.Resources.Reminders32
        Me.itmReminder.Name = "itmReminder"
        '
        'itmSchedule
        '
        Me.itmSchedule.ActAsDropDown = True
        Me.itmSchedule.ButtonStyle = DevExpress.XtraBars.BarButtonStyle.DropDown
        Me.itmSchedule.Caption = "Schedule"
        Me.itmSchedule.Description = "Schedule task"
        Me.itmSchedule.DropDownControl = Me.PopupMenu2
        Me.itmSchedule.Id = 32
        Me.itmSchedule.LargeGlyph = My.Resources.Resources.Schedule32
        Me.itmSchedule.Name = "itmSchedule"
        '
        'PopupMenu2
        '
        Me.PopupMenu2.ItemLinks.Add(Me.itmMailCampaign)
        Me.PopupMenu2.ItemLinks.Add(Me.itmScheduleLetter)
        Me.PopupMenu2.ItemLinks.Add(Me.itmReminder)
        Me.PopupMenu2.Name = "PopupMenu2"
        Me.PopupMenu2.Ribbon = Me.RibbonControl
        '
        'itmScheduleLetter
        '
        Me.itmScheduleLetter.Caption = "Letter"
        Me.itmScheduleLetter.Description = "Schedule letter for selected item(s)"
        Me.itmScheduleLetter.Id = 33
        Me.itmScheduleLetter.LargeGlyph = My.Resources.Resources.LetterSchedule32
        Me.itmScheduleLetter.Name = "itmScheduleLetter"
        '
        'frmProspectList
        '
        Me.ClientSize = New System.Drawing.Size(742, 537)
        Me.Name = "frmProspectList"
        Me.Text = "Property Owners"
        CType(Me.ApplicationMenu1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PopupMenu1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PopupMenu3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PopupMenu2, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents itmNew As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents itmOpen As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents itmSave As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents itmRefresh As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents itmImport As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents itmDelete As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents itmClose As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents itmExport As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents itmExportHTML As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents itmExportRTF As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents itmExportMHT As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents itmExportPDF As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents PopupMenu1 As DevExpress.XtraBars.PopupMenu
    Friend WithEvents itmExportExcel As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents itmPrint As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents PopupMenu3 As DevExpress.XtraBars.PopupMenu
    Friend WithEvents itmPrintLetter As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents itmPrintReport As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents itmMailCampaign As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents itmReminder As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents itmSchedule As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents PopupMenu2 As DevExpress.XtraBars.PopupMenu
    Friend WithEvents itmScheduleLetter As DevExpress.XtraBars.BarButtonItem

End Class
