Imports AlneLio.RealEstate.Data
Imports AlneLio.RealEstate.Data.FactoryClasses
Imports AlneLio.RealEstate.Data.EntityClasses
Imports AlneLio.RealEstate.Data.HelperClasses
Imports SD.LLBLGen.Pro.ORMSupportClasses
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class frmRetailBuyer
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

    Friend WithEvents itmSave As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents itmRefresh As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents itmDelete As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents itmClose As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents itmPropertyNew As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents itmPropertyOpen As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents itmPropertyDelete As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents itmNoteNew As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents itmNoteOpen As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents itmNoteDelete As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents itmFileNew As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents itmFileDelete As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents itmFileOpenContent As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents rbpCalls As DevExpress.XtraBars.Ribbon.RibbonPage
    Friend WithEvents UiNotes1 As uiNotes
    Friend WithEvents UiFiles1 As uiFiles
    Friend WithEvents rbpAttachFiles As DevExpress.XtraBars.Ribbon.RibbonPage
    Friend WithEvents rbpNotes As DevExpress.XtraBars.Ribbon.RibbonPage
    Friend WithEvents itmCallNew As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents itmCallOpen As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents itmCallDelete As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents RibbonPageGroup3 As DevExpress.XtraBars.Ribbon.RibbonPageGroup
    Friend WithEvents RibbonPageGroup4 As DevExpress.XtraBars.Ribbon.RibbonPageGroup
    Friend WithEvents itmNotePrint As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents itmNotePrintPreview As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents popPrint As DevExpress.XtraBars.PopupMenu
    Friend WithEvents itmFileSaveAs As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents RibbonPageGroup5 As DevExpress.XtraBars.Ribbon.RibbonPageGroup
    Friend WithEvents RibbonPageGroup2 As DevExpress.XtraBars.Ribbon.RibbonPageGroup
    Friend WithEvents UiCalls1 As uiCalls
    Friend WithEvents itmLocationAdd As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents itmLocationRemove As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents rpgLoanPacket As DevExpress.XtraBars.Ribbon.RibbonPage
    Friend WithEvents RibbonPageGroup6 As DevExpress.XtraBars.Ribbon.RibbonPageGroup
    Friend WithEvents itmPacketNew As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents itmPacketOpen As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents itmPacketDelete As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents UiLoanPackets1 As uiLoanPacketList
    Friend WithEvents UiResidenceList1 As uiResidenceList
    Friend WithEvents UiEmploymentList1 As uiEmploymentList
    Friend WithEvents RibbonPage1 As DevExpress.XtraBars.Ribbon.RibbonPage
    Friend WithEvents RibbonPage2 As DevExpress.XtraBars.Ribbon.RibbonPage
    Friend WithEvents itmEmploymentNew As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents itmEmploymentOpen As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents itmEmploymentDelete As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents itmResidenceNew As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents itmResidenceOpen As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents itmResidenceDelete As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents RibbonPageGroup7 As DevExpress.XtraBars.Ribbon.RibbonPageGroup
    Friend WithEvents RibbonPageGroup8 As DevExpress.XtraBars.Ribbon.RibbonPageGroup
    Friend WithEvents UiBuyerCriteriaList1 As uiBuyerCriteriaList
    Friend WithEvents itmCriteriaNew As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents itmCriteriaOpen As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents itmCriteriaDelete As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents RibbonPage3 As DevExpress.XtraBars.Ribbon.RibbonPage
    Friend WithEvents RibbonPageGroup9 As DevExpress.XtraBars.Ribbon.RibbonPageGroup
    Friend WithEvents UiRetailBuyerDetail1 As uiRetailBuyerDetail
    Friend WithEvents RibbonPage4 As DevExpress.XtraBars.Ribbon.RibbonPage
    Friend WithEvents RibbonPageGroup10 As DevExpress.XtraBars.Ribbon.RibbonPageGroup
    Friend WithEvents RibbonPageGroup11 As DevExpress.XtraBars.Ribbon.RibbonPageGroup
    Friend WithEvents itmReminderNew As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents itmReminderOpen As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents itmReminderDelete As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents itmReminderDay As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents itmReminderWeek As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents itmReminderWorkWeek As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents itmReminderMonth As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents itmReminderTimeline As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents UiReminder1 As uiSchedule
    Friend WithEvents popReminderPrint As DevExpress.XtraBars.PopupMenu
    Friend WithEvents itmReminderPrint As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents itmReminderPrintPreview As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents ApplicationMenu1 As DevExpress.XtraBars.Ribbon.ApplicationMenu
    Friend WithEvents itmCall As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents PopupMenu1 As DevExpress.XtraBars.PopupMenu
    Friend WithEvents itmNote As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents PopupMenu2 As DevExpress.XtraBars.PopupMenu
    Friend WithEvents itmFiles As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents PopupMenu3 As DevExpress.XtraBars.PopupMenu
    Friend WithEvents itmResidence As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents PopupMenu4 As DevExpress.XtraBars.PopupMenu
    Friend WithEvents itmEmployment As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents PopupMenu6 As DevExpress.XtraBars.PopupMenu
    Friend WithEvents itmCriteria As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents PopupMenu8 As DevExpress.XtraBars.PopupMenu
    Friend WithEvents itmReminders As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents itmLoanDocuments As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents PopupMenu7 As DevExpress.XtraBars.PopupMenu
    Friend WithEvents PopupMenu5 As DevExpress.XtraBars.PopupMenu
    Friend WithEvents itmCustomize As DevExpress.XtraBars.BarButtonItem

#Region "Members"
    Private Buyer As BuyerEntity
#End Region
End Class
