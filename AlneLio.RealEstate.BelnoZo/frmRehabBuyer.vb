' Defines a buyer detail form built on frmDetail, which keeps a BuyerEntity field and releases its
' component container when the form is disposed.
Imports System.Data.SqlClient

Imports SD.LLBLGen.Pro.ORMSupportClasses

Imports AlneLio.RealEstate.Data
Imports AlneLio.RealEstate.Data.HelperClasses
Imports AlneLio.RealEstate.Data.EntityClasses
Imports AlneLio.RealEstate.Data.FactoryClasses


<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class frmRehabBuyer
    Inherits AlneLio.RealEstate.BelnoZo.frmDetail

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        ' Managed components are released only on an explicit Dispose, and the container stays
        ' Nothing when no components were ever added.
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        ' Runs after the local cleanup so frmDetail can release its own resources.
        MyBase.Dispose(disposing)
    End Sub

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

#Region "Local Variables"

    ''' <summary>
    ''' Has no initializer, so it is Nothing until assigned.
    ''' </summary>
    Dim Buyer As BuyerEntity

#End Region

#Region "Form Details Properties"

#End Region

#Region "Filter Parameters Properties"

#End Region

End Class
