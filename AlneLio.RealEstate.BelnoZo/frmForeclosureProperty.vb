' Designer half of a detail form that inherits frmDetail; it declares the ribbon pages, ribbon
' groups, bar button items and popup menus for comparables, sellers, offers, cost and repair
' estimates, printing and reminders, plus a uiSchedule control. Dispose releases the designer's
' component container before handing off to the base form's disposal.
Imports AlneLio.RealEstate.Data.EntityClasses
Imports AlneLio.RealEstate.Data.HelperClasses
Imports SD.LLBLGen.Pro.ORMSupportClasses

<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class frmForeclosureProperty
    Inherits AlneLio.RealEstate.BelnoZo.frmDetail

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        ' The components container exists only when the designer added non-visual components, so
        ' the Nothing check avoids a null reference; managed parts are released only on explicit
        ' disposal, not during finalization.
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        ' Runs in every case so frmDetail and the underlying Form free their own resources after
        ' this form's container.
        MyBase.Dispose(disposing)
    End Sub

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

	''' <summary>
	''' WithEvents lets Handles clauses bind directly to each item's events; these buttons are
	''' paired one to one with the numbered popup menus that follow.
	''' </summary>
	Friend WithEvents itmComparables As DevExpress.XtraBars.BarButtonItem
	Friend WithEvents PopupMenu5 As DevExpress.XtraBars.PopupMenu
	Friend WithEvents itmSellers As DevExpress.XtraBars.BarButtonItem
	Friend WithEvents PopupMenu6 As DevExpress.XtraBars.PopupMenu
	Friend WithEvents itmOffers As DevExpress.XtraBars.BarButtonItem
	Friend WithEvents PopupMenu7 As DevExpress.XtraBars.PopupMenu
	Friend WithEvents itmCostEstimates As DevExpress.XtraBars.BarButtonItem
	Friend WithEvents PopupMenu8 As DevExpress.XtraBars.PopupMenu
	Friend WithEvents itmRepairEstimates As DevExpress.XtraBars.BarButtonItem
	Friend WithEvents PopupMenu9 As DevExpress.XtraBars.PopupMenu
	''' <summary>
	''' Comparable actions split into new, open and delete, matching the naming used later for
	''' reminders.
	''' </summary>
	Friend WithEvents itmComparableNew As DevExpress.XtraBars.BarButtonItem
	Friend WithEvents itmComparableOpen As DevExpress.XtraBars.BarButtonItem
	Friend WithEvents itmComparableDelete As DevExpress.XtraBars.BarButtonItem
	Friend WithEvents rbpOwners As DevExpress.XtraBars.Ribbon.RibbonPage
	Friend WithEvents RibbonPageGroup3 As DevExpress.XtraBars.Ribbon.RibbonPageGroup
    Friend WithEvents itmPrint As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents itmPrintPurchase As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents itmOfferPrint As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents PopupMenu10 As DevExpress.XtraBars.PopupMenu
    Friend WithEvents PopupMenu11 As DevExpress.XtraBars.PopupMenu
    Friend WithEvents RibbonPageGroup4 As DevExpress.XtraBars.Ribbon.RibbonPageGroup
    Friend WithEvents RibbonPageGroup6 As DevExpress.XtraBars.Ribbon.RibbonPageGroup
    ''' <summary>
    ''' Reminder commands: create, open and delete, five view scales (day, week, work week, month,
    ''' timeline), and print or print preview.
    ''' </summary>
    Friend WithEvents itmReminderNew As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents itmReminderOpen As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents itmReminderDelete As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents itmReminderDay As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents itmReminderWeek As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents itmReminderWorkWeek As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents itmReminderMonth As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents itmReminderTimeline As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents itmReminderPrint As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents itmReminderPrintPreview As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents itmReminders As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents UiSchedule1 As uiSchedule
    Friend WithEvents PopupMenu12 As DevExpress.XtraBars.PopupMenu
    Friend WithEvents Reminders As DevExpress.XtraBars.Ribbon.RibbonPage
	Friend WithEvents RibbonPageGroup7 As DevExpress.XtraBars.Ribbon.RibbonPageGroup
	Friend WithEvents RibbonPageGroup8 As DevExpress.XtraBars.Ribbon.RibbonPageGroup
	''' <summary>
	''' Declared last, after the reminder ribbon page and its two groups.
	''' </summary>
	Friend WithEvents itmCustomize As DevExpress.XtraBars.BarButtonItem

End Class
