' Designer-generated half of a detail form derived from frmDetail, declaring its ribbon items, its
' popup menu, a uiSchedule control and a protected lead entity field. Dispose releases the
' designer's component container before handing off to the base form. The controls are declared
' WithEvents, so Handles clauses in other parts of this partial class can bind to their events.
Imports System.Threading.Thread
Imports SD.LLBLGen.Pro.ORMSupportClasses
Imports AlneLio.RealEstate.Data.HelperClasses
Imports AlneLio.RealEstate.Data.CollectionClasses
Imports AlneLio.RealEstate.Data.FactoryClasses
Imports AlneLio.RealEstate.Data.RelationClasses
Imports AlneLio.RealEstate.Data.DatabaseSpecific
Imports AlneLio.RealEstate.Data.EntityClasses
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class frmWorkEquityProperty
    Inherits frmDetail

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        ' components is Nothing when no designer components were added, and it is released only on
        ' the explicit disposing path, not during finalization.
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        ' The base call runs in every case, so frmDetail still releases its own resources.
        MyBase.Dispose(disposing)
    End Sub

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    ''' <summary>
    ''' Each of these items is Friend, so other code in the same assembly can reach it.
    ''' </summary>
    Friend WithEvents itmComparableNew As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents itmComparableOpen As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents itmComparableDelete As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents itmReminderNew As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents itmReminderOpen As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents itmReminderDelete As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents itmReminderDay As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents itmReminderWeek As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents itmReminderWorkWeek As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents itmReminderMonth As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents itmReminderTimeline As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents RibbonPage1 As DevExpress.XtraBars.Ribbon.RibbonPage
    Friend WithEvents RibbonPageGroup3 As DevExpress.XtraBars.Ribbon.RibbonPageGroup
    Friend WithEvents RibbonPageGroup4 As DevExpress.XtraBars.Ribbon.RibbonPageGroup
    Friend WithEvents UiSchedule1 As uiSchedule
    Friend WithEvents itmReminderPrint As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents itmReminderPrintPreview As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents itmReminders As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents PopupMenu10 As DevExpress.XtraBars.PopupMenu
    Friend WithEvents itmCustomize As DevExpress.XtraBars.BarButtonItem

    ''' <summary>
    ''' Nothing until other code assigns it, and Protected so forms derived from this one can read
    ''' it.
    ''' </summary>
    Protected PropertyLead As PropertyleadEntity

End Class
