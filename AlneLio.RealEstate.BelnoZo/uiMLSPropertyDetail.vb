' Declares the designer-managed half of a DevExpress user control for property details: its
' disposal override, the editor and layout-item fields, the public events it exposes, and a
' private layout-name constant. Each editor field sits next to a LayoutControlItem that places it
' in the layout control. Fields are declared WithEvents, so Handles clauses can bind to their
' events.
Imports AlneLio.Company.tgcCommon
Imports PrivaRoSystem.Framework.Classes
Imports DevExpress.XtraPrinting
Imports DevExpress.XtraBars
Imports PrivaRoSystem.Framework
Imports DevExpress.XtraEditors.Popup
Imports System.Runtime.InteropServices
Imports DevExpress.XtraEditors.Repository
Imports DevExpress.XtraGrid.Views.Base
Imports DevExpress.XtraGrid.Views.Card
Imports DevExpress.XtraGrid.Columns
Imports AlneLio.RealEstate.Data
Imports DevExpress.XtraRichEdit
Imports DevExpress.Utils
Imports DevExpress.XtraGrid
Imports DevExpress.XtraReports.UI
Imports DevExpress.XtraReports.Parameters
Imports DevExpress.XtraEditors
Imports DevExpress.XtraTabbedMdi
Imports DevExpress.XtraEditors.Controls
Imports DevExpress.XtraNavBar
Imports DevExpress.XtraPivotGrid
Imports DevExpress.Data.PivotGrid
Imports DevExpress.XtraCharts


#Region "     MANAGER     "
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class uiMLSPropertyDetail
    Inherits DevExpress.XtraEditors.XtraUserControl

    'UserControl overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        ' Components are released only on an explicit Dispose call, not from the finalizer path,
        ' and only when the designer actually created a container.
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        ' The base call runs whether or not disposing is True, so the underlying control always
        ' releases its own resources.
        MyBase.Dispose(disposing)
    End Sub

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    ''' <summary>
    ''' Editors and their LayoutControlItem wrappers come in pairs; removing an editor without its
    ''' item leaves an empty slot in the layout.
    ''' </summary>
    Friend WithEvents txtListingPrice As DevExpress.XtraEditors.TextEdit
    Friend WithEvents LayoutControlItem28 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents txtListingDate As DevExpress.XtraEditors.DateEdit
    Friend WithEvents LayoutControlItem29 As DevExpress.XtraLayout.LayoutControlItem
    ''' <summary>
    ''' An EmptySpaceItem only fills unused area in the layout and holds no editor.
    ''' </summary>
    Friend WithEvents EmptySpaceItem3 As DevExpress.XtraLayout.EmptySpaceItem
    Friend WithEvents txtAssessorNumber As DevExpress.XtraEditors.TextEdit
    Friend WithEvents LayoutControlItem30 As DevExpress.XtraLayout.LayoutControlItem
    ''' <summary>
    ''' ButtonEdit is used here instead of TextEdit because it can show clickable buttons beside the
    ''' text.
    ''' </summary>
    Friend WithEvents txtEquity As DevExpress.XtraEditors.ButtonEdit
    Friend WithEvents LayoutControlItem31 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents txtFMV As DevExpress.XtraEditors.ButtonEdit
    Friend WithEvents LayoutControlItem32 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents txtWindowQuantity As DevExpress.XtraEditors.TextEdit
    Friend WithEvents LayoutControlItem33 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents txtDoorQuantity As DevExpress.XtraEditors.TextEdit
    Friend WithEvents LayoutControlItem34 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents txtGarageDoorQuantity As DevExpress.XtraEditors.TextEdit
    Friend WithEvents LayoutControlItem35 As DevExpress.XtraLayout.LayoutControlItem

#Region "     Events      "
    ''' <summary>
    ''' Each event takes its signature from its named delegate type, and being Public, any host that
    ''' holds this control can subscribe.
    ''' </summary>
    Public Event SquareFeet_Changed As SquareFeet_ChangedEventHandler
    Public Event BathroomQTY_Changed As BathroomQTY_ChangedEventHandler
    Public Event BedroomQTY_Changed As BedroomQTY_ChangedEventHandler
    Public Event TotalRoomsQTY_Changed As TotalRoomsQTY_ChangedEventHandler
    Public Event Insurance_Changed As Insurance_ChangedEventHandler
    Public Event Taxes_Changed As Taxes_ChangedEventHandler
    Public Event Area_Changed As Area_ChangedEventHandler
    Public Event EquityButton_Clicked As EquityButton_ClickedEventHandler
    Public Event FMVButton_Clicked As FMVButton_ClickedEventHandler
    Public Event WindowQuantity_Changed As WindowQuantity_ChangedEventHandler
    Public Event IndoorQuantity_Changed As IndoorQuantity_ChangedEventHandler
    Public Event GaragDoorQuantity_Changed As GaragDoorQuantity_ChangedEventHandler
#End Region

#Region "     Variables       "
    ''' <summary>
    ''' As a Const, the name is fixed at compile time and shared by every instance of the control.
    ''' </summary>
    Private Const _LayoutName As String = "MLSPropertyDetailLayout"
#End Region

End Class
#End Region
