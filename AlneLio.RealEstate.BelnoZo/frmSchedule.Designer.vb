<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmSchedule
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
        Me.components = New System.ComponentModel.Container
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmSchedule))
        Me.itmNew = New DevExpress.XtraBars.BarButtonItem
        Me.itmOpen = New DevExpress.XtraBars.BarButtonItem
        Me.itmRefresh = New DevExpress.XtraBars.BarButtonItem
        Me.itmDelete = New DevExpress.XtraBars.BarButtonItem
        Me.rbpContacts = New DevExpress.XtraBars.Ribbon.RibbonPage
        Me.RibbonPageGroup3 = New DevExpress.XtraBars.Ribbon.RibbonPageGroup
        Me.itmContactOpen = New DevExpress.XtraBars.BarButtonItem
        Me.itmContactRemove = New DevExpress.XtraBars.BarButtonItem
        Me.itmViewDay = New DevExpress.XtraBars.BarButtonItem
        Me.itmViewWeek = New DevExpress.XtraBars.BarButtonItem
        Me.itmViewWorkWeek = New DevExpress.XtraBars.BarButtonItem
        Me.itmViewMonth = New DevExpress.XtraBars.BarButtonItem
        Me.itmClose = New DevExpress.XtraBars.BarButtonItem
        Me.itmSave = New DevExpress.XtraBars.BarButtonItem
        Me.UiReminder1 = New AlneLio.RealEstate.BelnoZo.uiSchedule
        Me.UiContactList1 = New AlneLio.RealEstate.BelnoZo.uiContactList
        Me.rbpProperties = New DevExpress.XtraBars.Ribbon.RibbonPage
        Me.RibbonPageGroup4 = New DevExpress.XtraBars.Ribbon.RibbonPageGroup
        Me.itmPropertyOpen = New DevExpress.XtraBars.BarButtonItem
        Me.itmPropertyRemove = New DevExpress.XtraBars.BarButtonItem
        Me.UiPropertyList1 = New AlneLio.RealEstate.BelnoZo.uiPropertyList
        Me.ApplicationMenu1 = New DevExpress.XtraBars.Ribbon.ApplicationMenu(Me.components)
        Me.itmContact = New DevExpress.XtraBars.BarButtonItem
        Me.PopupMenu3 = New DevExpress.XtraBars.PopupMenu(Me.components)
        Me.itmProperties = New DevExpress.XtraBars.BarButtonItem
        Me.PopupMenu2 = New DevExpress.XtraBars.PopupMenu(Me.components)
        Me.itmView = New DevExpress.XtraBars.BarButtonItem
        Me.PopupMenu1 = New DevExpress.XtraBars.PopupMenu(Me.components)
        Me.itmContactExcel = New DevExpress.XtraBars.BarButtonItem
        Me.itmContactRTF = New DevExpress.XtraBars.BarButtonItem
        Me.itmContactPDF = New DevExpress.XtraBars.BarButtonItem
        Me.itmContactMHT = New DevExpress.XtraBars.BarButtonItem
        Me.itmContactHTML = New DevExpress.XtraBars.BarButtonItem
        Me.itmPropertyExcel = New DevExpress.XtraBars.BarButtonItem
        Me.itmPropertyRTF = New DevExpress.XtraBars.BarButtonItem
        Me.itmPropertyPDF = New DevExpress.XtraBars.BarButtonItem
        Me.itmPropertyMHT = New DevExpress.XtraBars.BarButtonItem
        Me.itmPropertyHTML = New DevExpress.XtraBars.BarButtonItem
        CType(Me.ClientPanel, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.ClientPanel.SuspendLayout()
        CType(Me.ApplicationMenu1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PopupMenu3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PopupMenu2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PopupMenu1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'RibbonStatusBar
        '
        Me.RibbonStatusBar.Location = New System.Drawing.Point(0, 497)
        Me.RibbonStatusBar.Size = New System.Drawing.Size(677, 25)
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
        'RibbonControl
        '
        Me.RibbonControl.ApplicationButtonDropDownControl = Me.ApplicationMenu1
        Me.RibbonControl.Items.AddRange(New DevExpress.XtraBars.BarItem() {Me.itmNew, Me.itmOpen, Me.itmSave, Me.itmRefresh, Me.itmDelete, Me.itmClose, Me.itmViewDay, Me.itmViewWeek, Me.itmViewWorkWeek, Me.itmViewMonth, Me.itmContactOpen, Me.itmContactRemove, Me.itmPropertyOpen, Me.itmPropertyRemove, Me.itmView, Me.itmContact, Me.itmProperties, Me.itmContactExcel, Me.itmContactRTF, Me.itmContactPDF, Me.itmContactMHT, Me.itmContactHTML, Me.itmPropertyExcel, Me.itmPropertyRTF, Me.itmPropertyPDF, Me.itmPropertyMHT, Me.itmPropertyHTML})
        Me.RibbonControl.MaxItemId = 31
        Me.RibbonControl.Pages.AddRange(New DevExpress.XtraBars.Ribbon.RibbonPage() {Me.rbpContacts, Me.rbpProperties})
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
        Me.ClientPanel.Controls.Add(Me.UiPropertyList1)
        Me.ClientPanel.Controls.Add(Me.UiContactList1)
        Me.ClientPanel.Controls.Add(Me.UiReminder1)
        Me.ClientPanel.Location = New System.Drawing.Point(0, 143)
        Me.ClientPanel.Size = New System.Drawing.Size(677, 354)
        '
        'itmNew
        '
        Me.itmNew.Caption = "New"
        Me.itmNew.Description = "Creates a new reminder"
        Me.itmNew.Glyph = My.Resources.Resources.New16
        Me.itmNew.Id = 4
        Me.itmNew.LargeGlyph = My.Resources.Resources.New32
        Me.itmNew.Name = "itmNew"
        '
        'itmOpen
        '
        Me.itmOpen.Caption = "Open"
        Me.itmOpen.Description = "Opens selected reminder"
        Me.itmOpen.Id = 5
        Me.itmOpen.LargeGlyph = My.Resources.Resources.Open32
        Me.itmOpen.Name = "itmOpen"
        '
        'itmRefresh
        '
        Me.itmRefresh.Caption = "Refresh"
        Me.itmRefresh.Description = "Refresh all scheduled tasks"
        Me.itmRefresh.Id = 6
        Me.itmRefresh.LargeGlyph = My.Resources.Resources.Refresh32
        Me.itmRefresh.Name = "itmRefresh"
        '
        'itmDelete
        '
        Me.itmDelete.Caption = "Delete"
        Me.itmDelete.Description = "Delete selected reminder(s)"
        Me.itmDelete.Id = 7
        Me.itmDelete.LargeGlyph = My.Resources.Resources.Delete32
        Me.itmDelete.Name = "itmDelete"
        '
        'rbpContacts
        '
        Me.rbpContacts.Groups.AddRange(New DevExpress.XtraBars.Ribbon.RibbonPageGroup() {Me.RibbonPageGroup3})
        Me.rbpContacts.KeyTip = ""
        Me.rbpContacts.Name = "rbpContacts"
        Me.rbpContacts.Text = "Contacts"
        '
        'RibbonPageGroup3
        '
        Me.RibbonPageGroup3.ItemLinks.Add(Me.itmContactOpen)
        Me.RibbonPageGroup3.ItemLinks.Add(Me.itmContactRemove)
        Me.RibbonPageGroup3.KeyTip = ""
        Me.RibbonPageGroup3.Name = "RibbonPageGroup3"
        '
        'itmContactOpen
        '
        Me.itmContactOpen.Caption = "Open"
        Me.itmContactOpen.Description = "Open selected contact row"
        Me.itmContactOpen.Id = 14
        Me.itmContactOpen.LargeGlyph = My.Resources.Resources.Open32
        Me.itmContactOpen.Name = "itmContactOpen"
        '
        'itmContactRemove
        '
        Me.itmContactRemove.Caption = "Remove"
        Me.itmContactRemove.Description = "Remove selected contact row(s)"
        Me.itmContactRemove.Id = 15
        Me.itmContactRemove.LargeGlyph = My.Resources.Resources.remove32
        Me.itmContactRemove.Name = "itmContactRemove"
        '
        'itmViewDay
        '
        Me.itmViewDay.Caption = "Day"
        Me.itmViewDay.Description = "Schedule day view"
        Me.itmViewDay.Glyph = My.Resources.Resources.calender16
        Me.itmViewDay.Id = 8
        Me.itmViewDay.LargeGlyph = CType(resources.GetObject("itmViewDay.LargeGlyph"), System.Drawing.Image)
        Me.itmViewDay.Name = "itmViewDay"
        '
        'itmViewWeek
        '
        Me.itmViewWeek.Caption = "Week"
        Me.itmViewWeek.Description = "Schedule week view"
        Me.itmViewWeek.Glyph = My.Resources.Resources.calender16
        Me.itmViewWeek.Id = 9
        Me.itmViewWeek.LargeGlyph = CType(resources.GetObject("itmViewWeek.LargeGlyph"), System.Drawing.Image)
        Me.itmViewWeek.Name = "itmViewWeek"
        '
        'itmViewWorkWeek
        '
        Me.itmViewWorkWeek.Caption = "Work Week"
        Me.itmViewWorkWeek.Description = "Schedule work week view"
        Me.itmViewWorkWeek.Glyph = My.Resources.Resources.calender16
        Me.itmViewWorkWeek.Id = 10
        Me.itmViewWorkWeek.LargeGlyph = CType(resources.GetObject("itmViewWorkWeek.LargeGlyph"), System.Drawing.Image)
        Me.itmViewWorkWeek.Name = "itmViewWorkWeek"
        '
        'itmViewMonth
        '
        Me.itmViewMonth.Caption = "Month"
        Me.itmViewMonth.Description = "Schedule month view"
        Me.itmViewMonth.Glyph = My.Resources.Resources.calender16
        Me.itmViewMonth.Id = 11
        Me.itmViewMonth.LargeGlyph = CType(resources.GetObject("itmViewMonth.LargeGlyph"), System.Drawing.Image)
        Me.itmViewMonth.Name = "itmViewMonth"
        '
        'itmClose
        '
        Me.itmClose.Caption = "Close"
        Me.itmClose.Description = "Closes reminders window"
        Me.itmClose.Glyph = My.Resources.Resources.Close16
        Me.itmClose.Id = 12
        Me.itmClose.LargeGlyph = My.Resources.Resources.Close32
        Me.itmClose.Name = "itmClose"
        '
        'itmSave
        '
        Me.itmSave.Caption = "Save"
        Me.itmSave.Description = "Saves all changes"
        Me.itmSave.Glyph = My.Resources.Resources.Save16
        Me.itmSave.Id = 13
        Me.itmSave.LargeGlyph = My.Resources.Resources.Save32
        Me.itmSave.Name = "itmSave"
        '
        'UiReminder1
        '
        Me.UiReminder1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.UiReminder1.Location = New System.Drawing.Point(0, 0)
        Me.UiReminder1.Name = "UiReminder1"
        Me.UiReminder1.Size = New System.Drawing.Size(677, 354)
        Me.UiReminder1.TabIndex = 0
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
        'rbpProperties
        '
        Me.rbpProperties.Groups.AddRange(New DevExpress.XtraBars.Ribbon.RibbonPageGroup() {Me.RibbonPageGroup4})
        Me.rbpProperties.KeyTip = ""
        Me.rbpProperties.Name = "rbpProperties"
        Me.rbpProperties.Text = "Properties"
        '
        'RibbonPageGroup4
        '
        Me.RibbonPageGroup4.ItemLinks.Add(Me.itmPropertyOpen)
        Me.RibbonPageGroup4.ItemLinks.Add(Me.itmPropertyRemove)
        Me.RibbonPageGroup4.KeyTip = ""
        Me.RibbonPageGroup4.Name = "RibbonPageGroup4"
        '
        'itmPropertyOpen
        '
        Me.itmPropertyOpen.Caption = "Open"
        Me.itmPropertyOpen.Description = "Open selected property row"
        Me.itmPropertyOpen.Id = 16
        Me.itmPropertyOpen.LargeGlyph = My.Resources.Resources.Open32
        Me.itmPropertyOpen.Name = "itmPropertyOpen"
        '
        'itmPropertyRemove
        '
        Me.itmPropertyRemove.Caption = "Remove"
        Me.itmPropertyRemove.Description = "Remove selected property row(s)"
        Me.itmPropertyRemove.Id = 17
        Me.itmPropertyRemove.LargeGlyph = My.Resources.Resources.remove32
        Me.itmPropertyRemove.Name = "itmPropertyRemove"
        '
        'UiPropertyList1
        '
        Me.UiPropertyList1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.UiPropertyList1.Entities = Nothing
        Me.UiPropertyList1.Location = New System.Drawing.Point(0, 0)
        Me.UiPropertyList1.Name = "UiPropertyList1"
        Me.UiPropertyList1.Size = New System.Drawing.Size(677, 354)
        Me.UiPropertyList1.TabIndex = 2
        '
        'ApplicationMenu1
        '
        Me.ApplicationMenu1.BottomPaneControlContainer = Nothing
        Me.ApplicationMenu1.ItemLinks.Add(Me.itmNew)
        Me.ApplicationMenu1.ItemLinks.Add(Me.itmOpen)
        Me.ApplicationMenu1.ItemLinks.Add(Me.itmSave)
        Me.ApplicationMenu1.ItemLinks.Add(Me.itmRefresh)
        Me.ApplicationMenu1.ItemLinks.Add(Me.itmContact, True)
        Me.ApplicationMenu1.ItemLinks.Add(Me.itmProperties)
        Me.ApplicationMenu1.ItemLinks.Add(Me.itmView)
        Me.ApplicationMenu1.ItemLinks.Add(Me.itmDelete, True)
        Me.ApplicationMenu1.ItemLinks.Add(Me.itmClose)
        Me.ApplicationMenu1.Name = "ApplicationMenu1"
        Me.ApplicationMenu1.Ribbon = Me.RibbonControl
        Me.ApplicationMenu1.RightPaneControlContainer = Nothing
        Me.ApplicationMenu1.RightPaneWidth = 240
        Me.ApplicationMenu1.ShowRightPane = True
        '
        'itmContact
        '
        Me.itmContact.ActAsDropDown = True
        Me.itmContact.ButtonStyle = DevExpress.XtraBars.BarButtonStyle.DropDown
        Me.itmContact.Caption = "Contact"
        Me.itmContact.Description = "Manage contact reminders"
        Me.itmContact.DropDownControl = Me.PopupMenu3
        Me.itmContact.Id = 19
        Me.itmContact.LargeGlyph = My.Resources.Resources.Team32
        Me.itmContact.Name = "itmContact"
        '
        'PopupMenu3
        '
        Me.PopupMenu3.ItemLinks.Add(Me.itmContactOpen)
        Me.PopupMenu3.ItemLinks.Add(Me.itmContactRemove)
        Me.PopupMenu3.ItemLinks.Add(Me.itmContactExcel, True)
        Me.PopupMenu3.ItemLinks.Add(Me.itmContactRTF)
        Me.PopupMenu3.ItemLinks.Add(Me.itmContactPDF)
        Me.PopupMenu3.ItemLinks.Add(Me.itmContactMHT)
        Me.PopupMenu3.ItemLinks.Add(Me.itmContactHTML)
        Me.PopupMenu3.Name = "PopupMenu3"
        Me.PopupMenu3.Ribbon = Me.RibbonControl
        '
        'itmProperties
        '
        Me.itmProperties.ActAsDropDown = True
        Me.itmProperties.ButtonStyle = DevExpress.XtraBars.BarButtonStyle.DropDown
        Me.itmProperties.Caption = "Properties"
        Me.itmProperties.Description = "Manage property reminders"
        Me.itmProperties.DropDownControl = Me.PopupMenu2
        Me.itmProperties.Id = 20
        Me.itmProperties.LargeGlyph = My.Resources.Resources.PropertyLead32
        Me.itmProperties.Name = "itmProperties"
        '
        'PopupMenu2
        '
        Me.PopupMenu2.ItemLinks.Add(Me.itmPropertyOpen)
        Me.PopupMenu2.ItemLinks.Add(Me.itmPropertyRemove)
        Me.PopupMenu2.ItemLinks.Add(Me.itmPropertyExcel, True)
        Me.PopupMenu2.ItemLinks.Add(Me.itmPropertyRTF)
        Me.PopupMenu2.ItemLinks.Add(Me.itmPropertyPDF)
        Me.PopupMenu2.ItemLinks.Add(Me.itmPropertyMHT)
        Me.PopupMenu2.ItemLinks.Add(Me.itmPropertyHTML)
        Me.PopupMenu2.Name = "PopupMenu2"
        Me.PopupMenu2.Ribbon = Me.RibbonControl
        '
        'itmView
        '
        Me.itmView.ButtonStyle = DevExpress.XtraBars.BarButtonStyle.DropDown
        Me.itmView.Caption = "View"
        Me.itmView.Description = "Change schedule views"
        Me.itmView.DropDownControl = Me.PopupMenu1
        Me.itmView.Id = 18
        Me.itmView.LargeGlyph = My.Resources.Resources.View32
        Me.itmView.Name = "itmView"
        '
        'PopupMenu1
        '
        Me.PopupMenu1.ItemLinks.Add(Me.itmViewDay)
        Me.PopupMenu1.ItemLinks.Add(Me.itmViewWeek)
        Me.PopupMenu1.ItemLinks.Add(Me.itmViewMonth)
        Me.PopupMenu1.ItemLinks.Add(Me.itmViewWorkWeek)
        Me.PopupMenu1.Name = "PopupMenu1"
        Me.PopupMenu1.Ribbon = Me.RibbonControl
        '
        'itmContactExcel
        '
        Me.itmContactExcel.Caption = "Excel"
        Me.itmContactExcel.Description = "Export list to excel format"
        Me.itmContactExcel.Id = 21
        Me.itmContactExcel.LargeGlyph = My.Resources.Resources.excelfile32
        Me.itmContactExcel.Name = "itmContactExcel"
        '
        'itmContactRTF
        '
        Me.itmContactRTF.Caption = "RTF"
        Me.itmContactRTF.Description = "Export list to RTF format"
        Me.itmContactRTF.Id = 22
        Me.itmContactRTF.LargeGlyph = My.Resources.Resources.RTFFile32
        Me.itmContactRTF.Name = "itmContactRTF"
        '
        'itmContactPDF
        '
        Me.itmContactPDF.Caption = "PDF"
        Me.itmContactPDF.Description = "Export list to PDF format"
        Me.itmContactPDF.Id = 23
        Me.itmContactPDF.LargeGlyph = My.Resources.Resources.PDFFile32
        Me.itmContactPDF.Name = "itmContactPDF"
        '
        'itmContactMHT
        '
        Me.itmContactMHT.Caption = "MHT"
        Me.itmContactMHT.Description = "Export list to MHT format"
        Me.itmContactMHT.Id = 24
        Me.itmContactMHT.LargeGlyph = My.Resources.Resources.MHTFile32
        Me.itmContactMHT.Name = "itmContactMHT"
        '
        'itmContactHTML
        '
        Me.itmContactHTML.Caption = "HTML"
        Me.itmContactHTML.Description = "Export list to HTML format"
        Me.itmContactHTML.Id = 25
        Me.itmContactHTML.LargeGlyph = My.Resources.Resources.HTMLfile32
        Me.itmContactHTML.Name = "itmContactHTML"
        '
        'itmPropertyExcel
        '
        Me.itmPropertyExcel.Caption = "Excel"
        Me.itmPropertyExcel.Description = "Export list to excel format"
        Me.itmPropertyExcel.Id = 26
        Me.itmPropertyExcel.LargeGlyph = My.Resources.Resources.excelfile32
        Me.itmPropertyExcel.Name = "itmPropertyExcel"
        '
        'itmPropertyRTF
        '
        Me.itmPropertyRTF.Caption = "RTF"
        Me.itmPropertyRTF.Description = "Export list to RTF format"
        Me.itmPropertyRTF.Id = 27
        Me.itmPropertyRTF.LargeGlyph = My.Resources.Resources.RTFFile32
        Me.itmPropertyRTF.Name = "itmPropertyRTF"
        '
        'itmPropertyPDF
        '
        Me.itmPropertyPDF.Caption = "PDF"
        Me.itmPropertyPDF.Description = "Export list to PDF format"
        Me.itmPropertyPDF.Id = 28
        Me.itmPropertyPDF.LargeGlyph = My.Resources.Resources.PDFFile32
        Me.itmPropertyPDF.Name = "itmPropertyPDF"
        '
        'itmPropertyMHT
        '
        Me.itmPropertyMHT.Caption = "MHT"
        Me.itmPropertyMHT.Description = "Export list to MHT format"
        Me.itmPropertyMHT.Id = 29
        Me.itmPropertyMHT.LargeGlyph = My.Resources.Resources.MHTFile32
        Me.itmPropertyMHT.Name = "itmPropertyMHT"
        '
        'itmPropertyHTML
        '
        Me.itmPropertyHTML.Caption = "HTML"
        Me.itmPropertyHTML.Description = "Export list to HTML format"
        Me.itmPropertyHTML.Id = 30
        Me.itmPropertyHTML.LargeGlyph = My.Resources.Resources.HTMLfile32
        Me.itmPropertyHTML.Name = "itmPropertyHTML"
        '
        'frmSchedule
        '
        Me.ClientSize = New System.Drawing.Size(677, 522)
        Me.ControlBox = False
        Me.Name = "frmSchedule"
        Me.Text = "Reminders"
        CType(Me.ClientPanel, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ClientPanel.ResumeLayout(False)
        CType(Me.ApplicationMenu1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PopupMenu3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PopupMenu2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PopupMenu1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents itmNew As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents itmOpen As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents itmRefresh As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents itmDelete As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents itmViewDay As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents itmViewWeek As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents itmViewWorkWeek As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents itmViewMonth As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents itmClose As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents rbpContacts As DevExpress.XtraBars.Ribbon.RibbonPage
    Friend WithEvents itmSave As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents itmContactOpen As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents itmContactRemove As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents RibbonPageGroup3 As DevExpress.XtraBars.Ribbon.RibbonPageGroup
    Friend WithEvents UiReminder1 As AlneLio.RealEstate.BelnoZo.uiSchedule
    Friend WithEvents UiContactList1 As AlneLio.RealEstate.BelnoZo.uiContactList
    Friend WithEvents itmPropertyOpen As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents itmPropertyRemove As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents rbpProperties As DevExpress.XtraBars.Ribbon.RibbonPage
    Friend WithEvents RibbonPageGroup4 As DevExpress.XtraBars.Ribbon.RibbonPageGroup
    Friend WithEvents UiPropertyList1 As AlneLio.RealEstate.BelnoZo.uiPropertyList
    Friend WithEvents ApplicationMenu1 As DevExpress.XtraBars.Ribbon.ApplicationMenu
    Friend WithEvents itmView As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents PopupMenu1 As DevExpress.XtraBars.PopupMenu
    Friend WithEvents itmContact As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents PopupMenu3 As DevExpress.XtraBars.PopupMenu
    Friend WithEvents itmProperties As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents PopupMenu2 As DevExpress.XtraBars.PopupMenu
    Friend WithEvents itmContactExcel As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents itmContactRTF As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents itmContactPDF As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents itmContactMHT As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents itmContactHTML As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents itmPropertyExcel As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents itmPropertyRTF As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents itmPropertyPDF As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents itmPropertyMHT As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents itmPropertyHTML As DevExpress.XtraBars.BarButtonItem
End Class
