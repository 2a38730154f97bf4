' Declares the designer half of a detail form that keeps a protected property lead entity for its
' other code, and on dispose releases its component container before letting the base form clean
' up.
Option Strict Off

#Region " "
Imports DevExpress.XtraBars

Imports AlneLio.RealEstate.Data
Imports AlneLio.RealEstate.Data.EntityClasses
Imports AlneLio.RealEstate.Data.HelperClasses

Imports SD.LLBLGen
Imports SD.LLBLGen.Pro
Imports SD.LLBLGen.Pro.ORMSupportClasses

#End Region

<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class frmMLSProperty
    Inherits AlneLio.RealEstate.BelnoZo.frmDetail

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        ' Components are only disposed when called through Dispose, not from finalization, and the
        ' container may be Nothing if no designer components were added.
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        ' Runs in every case so the base detail form releases its own resources.
        MyBase.Dispose(disposing)
    End Sub

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    ' Variables
    Protected PropertyLead As PropertyleadEntity

End Class
