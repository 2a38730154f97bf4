Imports DevExpress.XtraBars.Ribbon
Imports AlneLio.RealEstate.Data
Imports AlneLio.RealEstate.Data.EntityClasses
Imports AlneLio.RealEstate.Data.HelperClasses
Imports AlneLio.RealEstate.Data.DatabaseSpecific
Imports SD.LLBLGen.Pro.ORMSupportClasses

<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class frmLandlord
    Inherits frmDetail

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        ' Designer components are released only on an explicit Dispose. From a finalizer
        ' (disposing False) they may already have been collected, so only the base class cleanup
        ' runs then.
        If disposing AndAlso components IsNot Nothing Then
            ' Disposing the container also disposes each component registered in it, so those
            ' components release their resources together with the form.
            components.Dispose()
        End If
        ' This runs on every path, including when components is Nothing, so the frmDetail cleanup
        ' is never skipped.
        MyBase.Dispose(disposing)
    End Sub

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    ''' <summary>
    ''' WithEvents lets handlers elsewhere in this partial class attach through Handles clauses; if
    ''' one of these fields is reassigned, those handlers move to the new object and stop receiving
    ''' events from the old one. Friend access makes each control reachable from any code in the
    ''' same assembly.
    ''' </summary>
    Friend WithEvents itmEmploymentDelete As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents itmResidenceNew As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents itmResidenceOpen As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents itmResidenceDelete As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents RibbonPageGroup7 As DevExpress.XtraBars.Ribbon.RibbonPageGroup
    Friend WithEvents RibbonPageGroup8 As DevExpress.XtraBars.Ribbon.RibbonPageGroup
    ''' <summary>
    ''' This field uses the project's own uiBuyerCriteriaList type rather than a DevExpress type, so
    ''' any change to that control's events affects the Handles clauses bound through this field.
    ''' </summary>
    Friend WithEvents UiBuyerCriteriaList1 As uiBuyerCriteriaList
    Friend WithEvents itmCriteriaNew As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents itmCriteriaOpen As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents itmCriteriaDelete As DevExpress.XtraBars.BarButtonItem
    ''' <summary>
    ''' RibbonPage here, and ApplicationMenu below, have no namespace prefix and resolve only
    ''' through the DevExpress.XtraBars.Ribbon import at the top. Removing that import breaks these
    ''' declarations, while the fully qualified ones still compile.
    ''' </summary>
    Friend WithEvents RibbonPage3 As RibbonPage
    Friend WithEvents RibbonPageGroup9 As DevExpress.XtraBars.Ribbon.RibbonPageGroup
    Friend WithEvents RibbonPage4 As RibbonPage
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
    ''' <summary>
    ''' The field is typed as uiSchedule even though its name says reminder, so code that reaches it
    ''' through this field sees only uiSchedule members.
    ''' </summary>
    Friend WithEvents UiReminder1 As uiSchedule
    Friend WithEvents itmReminderPrint As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents itmReminderPrintPreview As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents ApplicationMenu1 As ApplicationMenu
    ''' <summary>
    ''' From here down, each bar button is declared next to a numbered PopupMenu. The declarations
    ''' alone do not link a button to a menu, so renaming or reordering these fields changes no
    ''' pairing.
    ''' </summary>
    Friend WithEvents itmCall As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents PopupMenu1 As DevExpress.XtraBars.PopupMenu
    Friend WithEvents itmNote As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents PopupMenu2 As DevExpress.XtraBars.PopupMenu
    Friend WithEvents itmResidence As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents PopupMenu3 As DevExpress.XtraBars.PopupMenu
    Friend WithEvents itmEmployment As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents PopupMenu4 As DevExpress.XtraBars.PopupMenu
    Friend WithEvents itmLoanDocuments As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents PopupMenu5 As DevExpress.XtraBars.PopupMenu
    Friend WithEvents itmReminders As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents PopupMenu6 As DevExpress.XtraBars.PopupMenu
    Friend WithEvents itmFiles As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents PopupMenu7 As DevExpress.XtraBars.PopupMenu
    Friend WithEvents itmCriteria As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents PopupMenu8 As DevExpress.XtraBars.PopupMenu
    ''' <summary>
    ''' itmCustomize is the only bar button in this run that has no PopupMenu declared after it.
    ''' </summary>
    Friend WithEvents itmCustomize As DevExpress.XtraBars.BarButtonItem

#Region "Class Member Declarations"

    ''' <summary>
    ''' This field is Nothing until assigned, so any use before then must check for Nothing.
    ''' </summary>
    Private Buyer As BuyerEntity

#End Region
End Class
