' Declares part of a retail property detail form built on frmDetail: ribbon pages, groups and bar
' button items named for reminder actions and views, a uiSchedule control, a popup menu and a
' customize item. Dispose releases the designer's component container before handing off to the
' base form. A protected PropertyleadEntity field holds the form's data entity.
Imports System.ComponentModel
Imports System.Drawing.Printing
Imports DevExpress.XtraEditors
Imports AlneLio.RealEstate.Data.CollectionClasses
Imports AlneLio.RealEstate.Data.HelperClasses
Imports AlneLio.RealEstate.Data.ProcedureCallClasses
Imports AlneLio.RealEstate.Data
Imports AlneLio.RealEstate.Data.EntityClasses
Imports AlneLio.RealEstate.Data.FactoryClasses
Imports AlneLio.RealEstate.Data.RelationClasses
Imports AlneLio.Utilities

<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class frmRetailProperty
    Inherits frmDetail

#Region " Windows Form Designer generated code "

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    ''' <summary>
    ''' WithEvents lets handlers anywhere in this partial class attach to these items through
    ''' Handles clauses.
    ''' </summary>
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

    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        ' The container may be Nothing, so it is checked first. When disposing is False, the call
        ' comes from finalization, and managed components are left alone.
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        ' Runs on both paths, so frmDetail always releases its own resources.
        MyBase.Dispose(disposing)
    End Sub

#End Region

    ' data
    Protected PropertyLead As Data.EntityClasses.PropertyleadEntity

End Class
