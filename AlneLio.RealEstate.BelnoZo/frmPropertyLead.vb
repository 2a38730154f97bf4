' Declares the designer-managed members of a detail form built on frmDetail: ribbon pages and
' groups, bar buttons, popup menus and a schedule control. The fields are declared WithEvents, so
' event handlers elsewhere in the partial class can attach to them with Handles clauses. Dispose
' releases the designer's component container before handing off to the base form's cleanup.
Imports SD.LLBLGen.Pro.ORMSupportClasses

Imports DevExpress.XtraEditors.Controls

Imports DevExpress.XtraPrinting
Imports AlneLio.RealEstate.Data
Imports AlneLio.RealEstate.Data.EntityClasses
Imports AlneLio.RealEstate.Data.FactoryClasses
Imports AlneLio.RealEstate.Data.HelperClasses
Imports AlneLio.RealEstate.Data.RelationClasses

Imports AlneLio.RealEstate.Data.CollectionClasses
Imports System.IO.Ports
Imports System.Xml.XPath
Imports DevExpress.XtraCharts
Imports System.Drawing.Printing

<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class frmPropertyLead
    Inherits AlneLio.RealEstate.BelnoZo.frmDetail

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    ''' <summary>
    ''' Because these are WithEvents fields, assigning a new instance to one moves every
    ''' Handles-bound handler from the old object to the new one, so replacing a control at runtime
    ''' keeps its handlers.
    ''' </summary>
    Friend WithEvents itmCamera As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents PopupMenu4 As DevExpress.XtraBars.PopupMenu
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
    Friend WithEvents itmComparableNew As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents itmComparableOpen As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents itmComparableDelete As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents rbpOwners As DevExpress.XtraBars.Ribbon.RibbonPage
    Friend WithEvents RibbonPageGroup3 As DevExpress.XtraBars.Ribbon.RibbonPageGroup
    Friend WithEvents itmReminderNew As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents itmReminderOpen As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents itmReminderDelete As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents itmReminderDay As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents itmReminderWeek As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents itmReminderWorkWeek As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents itmReminderMonth As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents itmReminderTimeline As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents RibbonPage1 As DevExpress.XtraBars.Ribbon.RibbonPage
    Friend WithEvents RibbonPageGroup4 As DevExpress.XtraBars.Ribbon.RibbonPageGroup
    Friend WithEvents RibbonPageGroup6 As DevExpress.XtraBars.Ribbon.RibbonPageGroup
    ''' <summary>
    ''' The namespace here is written "Realestate" while the Imports use "RealEstate". Visual Basic
    ''' resolves names without regard to case, so both refer to the same namespace.
    ''' </summary>
    Friend WithEvents UiSchedule1 As AlneLio.Realestate.BelnoZo.uiSchedule
    Friend WithEvents itmReminderPrint As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents itmReminderPrintPreview As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents itmReminders As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents PopupMenu10 As DevExpress.XtraBars.PopupMenu
    Friend WithEvents itmPrintPurchaseForm As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents itmPrintOffer As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents itmPrint As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents itmCustomize As DevExpress.XtraBars.BarButtonItem

    ''' <summary>
    ''' This attribute makes the debugger step over Dispose instead of stopping inside it.
    ''' </summary>
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        ' The components container can be Nothing when the form holds no components that need it,
        ' so the null check prevents a NullReferenceException. When disposing is False, the call
        ' comes from finalization, and other managed objects must not be touched.
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        ' The base call runs on both paths, so frmDetail and Form always release their own
        ' resources. It comes after the container's disposal, so the contained components are
        ' disposed first.
        MyBase.Dispose(disposing)
    End Sub
End Class
