' A designer-generated part of a DevExpress user control that declares the editors and layout
' items for a property's details and releases its component container when disposed. The fields
' are declared WithEvents, so handler methods elsewhere in the class can bind to them with Handles
' clauses.
Imports System.ComponentModel
Imports DevExpress.XtraEditors
Imports DevExpress.XtraEditors.Controls
Imports AlneLio.RealEstate.Data

Imports AlneLio.RealEstate.Data.ClassFactory
Imports AlneLio.RealEstate.Data.ClassFactory.ClassFunctions

<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class uiPropertyDetail
    Inherits DevExpress.XtraEditors.XtraUserControl

    'UserControl overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        ' Managed resources are released only on an explicit dispose. The container can be Nothing
        ' when no component needed one.
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        ' This must run on both paths so the base control can dispose its child controls and
        ' handle.
        MyBase.Dispose(disposing)
    End Sub

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    Friend WithEvents LayoutControlItem27 As DevExpress.XtraLayout.LayoutControlItem
    ''' <summary>
    ''' Unlike the plain TextEdit fields below, this is a ButtonEdit, so it can show buttons beside
    ''' its text.
    ''' </summary>
    Friend WithEvents txtFMV As DevExpress.XtraEditors.ButtonEdit
    Friend WithEvents LayoutControlItem28 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents txtGarageDoorQuantity As DevExpress.XtraEditors.TextEdit
    Friend WithEvents txtDoorQuantity As DevExpress.XtraEditors.TextEdit
    Friend WithEvents txtWindowQuantity As DevExpress.XtraEditors.TextEdit
    Friend WithEvents LayoutControlItem29 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents LayoutControlItem31 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents LayoutControlItem32 As DevExpress.XtraLayout.LayoutControlItem
    ''' <summary>
    ''' A control type from this project's own namespace, hosted in the layout like the DevExpress
    ''' editors.
    ''' </summary>
    Friend WithEvents UiStatusTextButton1 As AlneLio.RealEstate.BelnoZo.uiPropertyStatusTextButton
    Friend WithEvents LayoutControlItem17 As DevExpress.XtraLayout.LayoutControlItem

End Class
