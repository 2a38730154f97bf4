Imports SD.LLBLGen.Pro.ORMSupportClasses
Imports AlneLio.RealEstate.Data
Imports AlneLio.RealEstate.Data.EntityClasses

Public Class uiEmploymentList

#Region "Class member declarations"
    ''' <summary>
    ''' SaveLayout and RestoreLayout must share this name to find the stored layout.
    ''' </summary>
    Private Const LayoutName As String = "EmploymentListLayout"
#End Region

#Region "Class Constructor"
    ''' <summary>
    ''' class constructor
    ''' </summary>
    <System.Diagnostics.DebuggerNonUserCode()> _
    Public Sub New()
        ' This call is required by the Windows Form Designer.
        InitializeComponent()
        ' Add any initialization after the InitializeComponent() call.
    End Sub
#End Region


    Public Overrides Sub OpenEntity()
        ' Multiple rows may be selected, but only the focused row is opened.
        If GridView1.SelectedRowsCount = 0 Then
            Exit Sub
        End If
        ShowEmployment(GridView1.GetRow(GridView1.FocusedRowHandle))
    End Sub

    Public Overrides Sub NewEntity()
        Dim myEmployment As New EmploymentEntity
        ShowEmployment(myEmployment)
        myEmployment = Nothing
    End Sub

    Private Sub ShowEmployment(ByVal Employment As EmploymentEntity)
        ' Nothing leaves the list unchanged and opens no dialog.
        If Employment Is Nothing Then
            Exit Sub
        End If
        Dim dlg As New dlgEmployment(Employment)
        If dlg.ShowDialog = DialogResult.OK Then
            ' An edited employment is already in Entities, so only a new one is added after OK.
            For Each lEmployment As EmploymentEntity In Entities
                If lEmployment.Equals(Employment) Then
                    Exit Sub
                End If
            Next
            Entities.Add(Employment)
        End If
    End Sub

    Public Sub SaveLayout()
        MyBase.SaveLayout(LayoutName)
    End Sub

    Public Sub RestoreLayout()
        MyBase.RestoreLayout(LayoutName)
    End Sub

End Class
