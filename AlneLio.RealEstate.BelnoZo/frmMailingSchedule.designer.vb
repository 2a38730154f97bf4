<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmMailingSchedule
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmMailingSchedule))
        Me.itmSave = New DevExpress.XtraBars.BarButtonItem
        Me.UiMailShedule1 = New AlneLio.RealEstate.BelnoZo.uiMailShedule
        Me.itmDeleteDrop = New DevExpress.XtraBars.BarButtonItem
        Me.popDelete = New DevExpress.XtraBars.PopupMenu(Me.components)
        Me.itmDeleteLetter = New DevExpress.XtraBars.BarButtonItem
        Me.itmDeleteCampaign = New DevExpress.XtraBars.BarButtonItem
        Me.itmClose = New DevExpress.XtraBars.BarButtonItem
        Me.itmPrintDrop = New DevExpress.XtraBars.BarButtonItem
        Me.PopupMenu1 = New DevExpress.XtraBars.PopupMenu(Me.components)
        Me.itmPrintLetter = New DevExpress.XtraBars.BarButtonItem
        Me.itmPrintEnvelope = New DevExpress.XtraBars.BarButtonItem
        Me.RibbonPage1 = New DevExpress.XtraBars.Ribbon.RibbonPage
        Me.RibbonPageGroup2 = New DevExpress.XtraBars.Ribbon.RibbonPageGroup
        Me.itmContactOpen = New DevExpress.XtraBars.BarButtonItem
        Me.itmContactRemoveDrop = New DevExpress.XtraBars.BarButtonItem
        Me.popContactRemove = New DevExpress.XtraBars.PopupMenu(Me.components)
        Me.itmContactRemoveLetter = New DevExpress.XtraBars.BarButtonItem
        Me.itmContactRemoveCampaign = New DevExpress.XtraBars.BarButtonItem
        Me.UiContactList1 = New AlneLio.RealEstate.BelnoZo.uiContactList
        Me.RibbonPageGroup3 = New DevExpress.XtraBars.Ribbon.RibbonPageGroup
        Me.itmCampaignNew = New DevExpress.XtraBars.BarButtonItem
        Me.itmCampaignOpen = New DevExpress.XtraBars.BarButtonItem
        Me.ApplicationMenu1 = New DevExpress.XtraBars.Ribbon.ApplicationMenu(Me.components)
        Me.itmRecipient = New DevExpress.XtraBars.BarButtonItem
        Me.PopupMenu2 = New DevExpress.XtraBars.PopupMenu(Me.components)
        Me.itmExcel = New DevExpress.XtraBars.BarButtonItem
        Me.itmRTF = New DevExpress.XtraBars.BarButtonItem
        Me.itmPDF = New DevExpress.XtraBars.BarButtonItem
        Me.itmMHT = New DevExpress.XtraBars.BarButtonItem
        Me.itmHTML = New DevExpress.XtraBars.BarButtonItem
        CType(Me.ClientPanel, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.ClientPanel.SuspendLayout()
        CType(Me.popDelete, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PopupMenu1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.popContactRemove, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ApplicationMenu1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PopupMenu2, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'rpgHome
        '
        Me.rpgHome.Groups.AddRange(New DevExpress.XtraBars.Ribbon.RibbonPageGroup() {Me.RibbonPageGroup3})
        '
        'RibbonStatusBar
        '
        Me.RibbonStatusBar.Location = New System.Drawing.Point(0, 497)
        Me.RibbonStatusBar.Size = New System.Drawing.Size(677, 25)
        '
        'RibbonPageGroup1
        '
        Me.RibbonPageGroup1.ItemLinks.Add(Me.itmSave)
        Me.RibbonPageGroup1.ItemLinks.Add(Me.itmPrintDrop)
        Me.RibbonPageGroup1.ItemLinks.Add(Me.itmDeleteDrop)
        Me.RibbonPageGroup1.ItemLinks.Add(Me.itmClose)
        '
        'RibbonControl
        '
        Me.RibbonControl.ApplicationButtonDropDownControl = Me.ApplicationMenu1
        Me.RibbonControl.Items.AddRange(New DevExpress.XtraBars.BarItem() {Me.itmSave, Me.itmPrintDrop, Me.itmDeleteDrop, Me.itmClose, Me.itmDeleteLetter, Me.itmDeleteCampaign, Me.itmContactRemoveDrop, Me.itmContactOpen, Me.itmContactRemoveLetter, Me.itmContactRemoveCampaign, Me.itmCampaignNew, Me.itmCampaignOpen, Me.itmPrintLetter, Me.itmPrintEnvelope, Me.itmRecipient, Me.itmExcel, Me.itmRTF, Me.itmPDF, Me.itmMHT, Me.itmHTML})
        Me.RibbonControl.MaxItemId = 27
        Me.RibbonControl.Pages.AddRange(New DevExpress.XtraBars.Ribbon.RibbonPage() {Me.RibbonPage1})
        Me.RibbonControl.SelectedPage = Me.RibbonPage1
        Me.RibbonControl.Size = New System.Drawing.Size(677, 143)
        '
        'RibbonControl.Toolbar
        '
        Me.RibbonControl.Toolbar.ItemLinks.Add(Me.itmSave)
        Me.RibbonControl.Toolbar.ItemLinks.Add(Me.itmClose)
        '
        'ClientPanel
        '
        Me.ClientPanel.Controls.Add(Me.UiMailShedule1)
        Me.ClientPanel.Controls.Add(Me.UiContactList1)
        Me.ClientPanel.Location = New System.Drawing.Point(0, 143)
        Me.ClientPanel.Size = New System.Drawing.Size(677, 354)
        '
        'itmSave
        '
        Me.itmSave.Caption = "Save"
        Me.itmSave.Description = "Save changes"
        Me.itmSave.Glyph = My.Resources.Resources.Save16
        Me.itmSave.Id = 4
        Me.itmSave.LargeGlyph = My.Resources.Resources.Save32
        Me.itmSave.Name = "itmSave"
        '
        'UiMailShedule1
        '
        Me.UiMailShedule1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.UiMailShedule1.Location = New System.Drawing.Point(0, 0)
        Me.UiMailShedule1.Name = "UiMailShedule1"
        Me.UiMailShedule1.Size = New System.Drawing.Size(677, 354)
        Me.UiMailShedule1.TabIndex = 0
        '
        'itmDeleteDrop
        '
        Me.itmDeleteDrop.ButtonStyle = DevExpress.XtraBars.BarButtonStyle.DropDown
        Me.itmDeleteDrop.Caption = "Delete"
        Me.itmDeleteDrop.Description = "Delete options"
        Me.itmDeleteDrop.DropDownControl = Me.popDelete
        Me.itmDeleteDrop.Id = 5
        Me.itmDeleteDrop.LargeGlyph = My.Resources.Resources.Delete32
        Me.itmDeleteDrop.Name = "itmDeleteDrop"
        '
        'popDelete
        '
        Me.popDelete.ItemLinks.Add(Me.itmDeleteLetter)
        Me.popDelete.ItemLinks.Add(Me.itmDeleteCampaign)
        Me.popDelete.Name = "popDelete"
        Me.popDelete.Ribbon = Me.RibbonControl
        '
        'itmDeleteLetter
        '
        Me.itmDeleteLetter.Caption = "Delete Letter"
        Me.itmDeleteLetter.Description = "Delete selected letter"
        Me.itmDeleteLetter.Glyph = My.Resources.Resources.StampLetter16
        Me.itmDeleteLetter.Id = 10
        Me.itmDeleteLetter.LargeGlyph = My.Resources.Resources.StampLetter32
        Me.itmDeleteLetter.Name = "itmDeleteLetter"
        '
        'itmDeleteCampaign
        '
        Me.itmDeleteCampaign.Caption = "Delete Campagn"
        Me.itmDeleteCampaign.Description = "Delete selected mail campaign"
        Me.itmDeleteCampaign.Glyph = My.Resources.Resources.MailCampaign16
        Me.itmDeleteCampaign.Id = 11
        Me.itmDeleteCampaign.LargeGlyph = My.Resources.Resources.MailCampaign32
        Me.itmDeleteCampaign.Name = "itmDeleteCampaign"
        '
        'itmClose
        '
        Me.itmClose.Caption = "Close"
        Me.itmClose.Description = "Close form"
        Me.itmClose.Glyph = My.Resources.Resources.Close16
        Me.itmClose.Id = 6
        Me.itmClose.LargeGlyph = My.Resources.Resources.Close32
        Me.itmClose.Name = "itmClose"
        '
        'itmPrintDrop
        '
        Me.itmPrintDrop.ActAsDropDown = True
        Me.itmPrintDrop.ButtonStyle = DevExpress.XtraBars.BarButtonStyle.DropDown
        Me.itmPrintDrop.Caption = "Print"
        Me.itmPrintDrop.Description = "Print options"
        Me.itmPrintDrop.DropDownControl = Me.PopupMenu1
        Me.itmPrintDrop.Id = 7
        Me.itmPrintDrop.LargeGlyph = My.Resources.Resources.Print32
        Me.itmPrintDrop.Name = "itmPrintDrop"
        '
        'PopupMenu1
        '
        Me.PopupMenu1.ItemLinks.Add(Me.itmPrintLetter)
        Me.PopupMenu1.ItemLinks.Add(Me.itmPrintEnvelope)
        Me.PopupMenu1.Name = "PopupMenu1"
        Me.PopupMenu1.Ribbon = Me.RibbonControl
        '
        'itmPrintLetter
        '
        Me.itmPrintLetter.Caption = "Print Letter"
        Me.itmPrintLetter.Description = "Print selected letter for recipients"
        Me.itmPrintLetter.Glyph = My.Resources.Resources.StampLetter16
        Me.itmPrintLetter.Id = 19
        Me.itmPrintLetter.LargeGlyph = My.Resources.Resources.StampLetter32
        Me.itmPrintLetter.Name = "itmPrintLetter"
        '
        'itmPrintEnvelope
        '
        Me.itmPrintEnvelope.Caption = "Print Envelope"
        Me.itmPrintEnvelope.Description = "Print envelope for selected letter recipients"
        Me.itmPrintEnvelope.Glyph = My.Resources.Resources.Letter16
        Me.itmPrintEnvelope.Id = 20
        Me.itmPrintEnvelope.LargeGlyph = My.Resources.Resources.Letter32
        Me.itmPrintEnvelope.Name = "itmPrintEnvelope"
        '
        'RibbonPage1
        '
        Me.RibbonPage1.Groups.AddRange(New DevExpress.XtraBars.Ribbon.RibbonPageGroup() {Me.RibbonPageGroup2})
        Me.RibbonPage1.KeyTip = ""
        Me.RibbonPage1.Name = "RibbonPage1"
        Me.RibbonPage1.Text = "Recipients"
        '
        'RibbonPageGroup2
        '
        Me.RibbonPageGroup2.ItemLinks.Add(Me.itmContactOpen)
        Me.RibbonPageGroup2.ItemLinks.Add(Me.itmContactRemoveDrop)
        Me.RibbonPageGroup2.KeyTip = ""
        Me.RibbonPageGroup2.Name = "RibbonPageGroup2"
        '
        'itmContactOpen
        '
        Me.itmContactOpen.Caption = "Open"
        Me.itmContactOpen.Description = "Open selected recipient"
        Me.itmContactOpen.Id = 13
        Me.itmContactOpen.LargeGlyph = My.Resources.Resources.Open32
        Me.itmContactOpen.Name = "itmContactOpen"
        '
        'itmContactRemoveDrop
        '
        Me.itmContactRemoveDrop.ActAsDropDown = True
        Me.itmContactRemoveDrop.ButtonStyle = DevExpress.XtraBars.BarButtonStyle.DropDown
        Me.itmContactRemoveDrop.Caption = "Remove"
        Me.itmContactRemoveDrop.Description = "Remove recipient options"
        Me.itmContactRemoveDrop.DropDownControl = Me.popContactRemove
        Me.itmContactRemoveDrop.Id = 12
        Me.itmContactRemoveDrop.LargeGlyph = My.Resources.Resources.remove32
        Me.itmContactRemoveDrop.Name = "itmContactRemoveDrop"
        '
        'popContactRemove
        '
        Me.popContactRemove.ItemLinks.Add(Me.itmContactRemoveLetter)
        Me.popContactRemove.ItemLinks.Add(Me.itmContactRemoveCampaign)
        Me.popContactRemove.Name = "popContactRemove"
        Me.popContactRemove.Ribbon = Me.RibbonControl
        '
        'itmContactRemoveLetter
        '
        Me.itmContactRemoveLetter.Caption = "Remove From Letter"
        Me.itmContactRemoveLetter.Description = "Remove selected recipient(s) from letter"
        Me.itmContactRemoveLetter.Glyph = My.Resources.Resources.StampLetter16
        Me.itmContactRemoveLetter.Id = 14
        Me.itmContactRemoveLetter.LargeGlyph = My.Resources.Resources.StampLetter32
        Me.itmContactRemoveLetter.Name = "itmContactRemoveLetter"
        '
        'itmContactRemoveCampaign
        '
        Me.itmContactRemoveCampaign.Caption = "Remove From Campaign"
        Me.itmContactRemoveCampaign.Description = "Remove selected recipient(s) from entire mail campaign"
        Me.itmContactRemoveCampaign.Glyph = My.Resources.Resources.MailCampaign16
        Me.itmContactRemoveCampaign.Id = 15
        Me.itmContactRemoveCampaign.LargeGlyph = My.Resources.Resources.MailCampaign32
        Me.itmContactRemoveCampaign.Name = "itmContactRemoveCampaign"
        '
        'UiContactList1
        '
        Me.UiContactList1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.UiContactList1.Entities = Nothing
        Me.UiContactList1.Location = New System.Drawing.Point(0, 0)
        Me.UiContactList1.Name = "UiContactList1"
        Me.UiContactList1.Size = New System.Drawing.Size(677, 354)
        Me.UiContactList1.TabIndex = 1
        '
        'RibbonPageGroup3
        '
        Me.RibbonPageGroup3.ItemLinks.Add(Me.itmCampaignNew)
        Me.RibbonPageGroup3.ItemLinks.Add(Me.itmCampaignOpen)
        Me.RibbonPageGroup3.KeyTip = ""
        Me.RibbonPageGroup3.Name = "RibbonPageGroup3"
        Me.RibbonPageGroup3.ShowCaptionButton = False
        Me.RibbonPageGroup3.Text = "Letter Campaign"
        Me.RibbonPageGroup3.Visible = False
        '
        'itmCampaignNew
        '
        Me.itmCampaignNew.Caption = "New"
        Me.itmCampaignNew.Description = "Create a new campaign"
        Me.itmCampaignNew.Id = 16
        Me.itmCampaignNew.LargeGlyph = My.Resources.Resources.New32
        Me.itmCampaignNew.Name = "itmCampaignNew"
        '
        'itmCampaignOpen
        '
        Me.itmCampaignOpen.Caption = "Open"
        Me.itmCampaignOpen.Description = "Open selected campaign"
        Me.itmCampaignOpen.Id = 17
        Me.itmCampaignOpen.LargeGlyph = My.Resources.Resources.Open32
        Me.itmCampaignOpen.Name = "itmCampaignOpen"
        '
        'ApplicationMenu1
        '
        Me.ApplicationMenu1.BottomPaneControlContainer = Nothing
        Me.ApplicationMenu1.ItemLinks.Add(Me.itmSave)
        Me.ApplicationMenu1.ItemLinks.Add(Me.itmPrintDrop)
        Me.ApplicationMenu1.ItemLinks.Add(Me.itmRecipient)
        Me.ApplicationMenu1.ItemLinks.Add(Me.itmDeleteDrop, True)
        Me.ApplicationMenu1.ItemLinks.Add(Me.itmClose)
        Me.ApplicationMenu1.MenuDrawMode = DevExpress.XtraBars.MenuDrawMode.LargeImagesTextDescription
        Me.ApplicationMenu1.Name = "ApplicationMenu1"
        Me.ApplicationMenu1.Ribbon = Me.RibbonControl
        Me.ApplicationMenu1.RightPaneControlContainer = Nothing
        Me.ApplicationMenu1.RightPaneWidth = 240
        Me.ApplicationMenu1.ShowRightPane = True
        '
        'itmRecipient
        '
        Me.itmRecipient.ActAsDropDown = True
        Me.itmRecipient.ButtonStyle = DevExpress.XtraBars.BarButtonStyle.DropDown
        Me.itmRecipient.Caption = "Recipient"
        Me.itmRecipient.Description = "Manage letter recipients"
        Me.itmRecipient.DropDownControl = Me.PopupMenu2
        Me.itmRecipient.Id = 21
        Me.itmRecipient.LargeGlyph = My.Resources.Resources.Users32
        Me.itmRecipient.Name = "itmRecipient"
        '
        'PopupMenu2
        '
        Me.PopupMenu2.ItemLinks.Add(Me.itmContactOpen)
        Me.PopupMenu2.ItemLinks.Add(Me.itmExcel, True)
        Me.PopupMenu2.ItemLinks.Add(Me.itmRTF)
        Me.PopupMenu2.ItemLinks.Add(Me.itmPDF)
        Me.PopupMenu2.ItemLinks.Add(Me.itmMHT)
        Me.PopupMenu2.ItemLinks.Add(Me.itmHTML)
        Me.PopupMenu2.ItemLinks.Add(Me.itmContactRemoveLetter, True)
        Me.PopupMenu2.ItemLinks.Add(Me.itmContactRemoveCampaign)
        Me.PopupMenu2.Name = "PopupMenu2"
        Me.PopupMenu2.Ribbon = Me.RibbonControl
        '
        'itmExcel
        '
        Me.itmExcel.Caption = "Excel"
        Me.itmExcel.Description = "Export list to excel format"
        Me.itmExcel.Id = 22
        Me.itmExcel.LargeGlyph = My.Resources.Resources.excelfile32
        Me.itmExcel.Name = "itmExcel"
        '
        'itmRTF
        '
        Me.itmRTF.Caption = "RTF"
        Me.itmRTF.Description = "Export list to RTF format"
        Me.itmRTF.Id = 23
        Me.itmRTF.LargeGlyph = My.Resources.Resources.RTFFile32
        Me.itmRTF.Name = "itmRTF"
        '
        'itmPDF
        '
        Me.itmPDF.Caption = "PDF"
        Me.itmPDF.Description = "Export list to PDF format"
        Me.itmPDF.Id = 24
        Me.itmPDF.LargeGlyph = My.Resources.Resources.PDFFile32
        Me.itmPDF.Name = "itmPDF"
        '
        'itmMHT
        '
        Me.itmMHT.Caption = "MHT"
        Me.itmMHT.Description = "Export list to MHT format"
        Me.itmMHT.Id = 25
        Me.itmMHT.LargeGlyph = My.Resources.Resources.MHTFile32
        Me.itmMHT.Name = "itmMHT"
        '
        'itmHTML
        '
        Me.itmHTML.Caption = "HTML"
        Me.itmHTML.Description = "Export list to HTML format"
        Me.itmHTML.Id = 26
        Me.itmHTML.LargeGlyph = My.Resources.Resources.HTMLfile32
        Me.itmHTML.Name = "itmHTML"
        '
        'frmMailingSchedule
        '
        Me.ClientSize = New System.Drawing.Size(677, 522)
        Me.Name = "frmMailingSchedule"
        Me.Text = "Letter Schedule"
        CType(Me.ClientPanel, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ClientPanel.ResumeLayout(False)
        CType(Me.popDelete, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PopupMenu1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.popContactRemove, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ApplicationMenu1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PopupMenu2, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents itmSave As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents itmDeleteDrop As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents itmClose As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents UiMailShedule1 As AlneLio.RealEstate.BelnoZo.uiMailShedule
    Friend WithEvents popDelete As DevExpress.XtraBars.PopupMenu
    Friend WithEvents itmPrintDrop As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents itmDeleteLetter As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents itmDeleteCampaign As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents itmContactRemoveDrop As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents itmContactOpen As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents RibbonPage1 As DevExpress.XtraBars.Ribbon.RibbonPage
    Friend WithEvents RibbonPageGroup2 As DevExpress.XtraBars.Ribbon.RibbonPageGroup
    Friend WithEvents UiContactList1 As AlneLio.RealEstate.BelnoZo.uiContactList
    Friend WithEvents itmContactRemoveLetter As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents itmContactRemoveCampaign As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents popContactRemove As DevExpress.XtraBars.PopupMenu
    Friend WithEvents RibbonPageGroup3 As DevExpress.XtraBars.Ribbon.RibbonPageGroup
    Friend WithEvents itmCampaignNew As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents itmCampaignOpen As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents PopupMenu1 As DevExpress.XtraBars.PopupMenu
    Friend WithEvents itmPrintLetter As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents itmPrintEnvelope As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents ApplicationMenu1 As DevExpress.XtraBars.Ribbon.ApplicationMenu
    Friend WithEvents itmRecipient As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents PopupMenu2 As DevExpress.XtraBars.PopupMenu
    Friend WithEvents itmExcel As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents itmRTF As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents itmPDF As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents itmMHT As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents itmHTML As DevExpress.XtraBars.BarButtonItem
End Class
