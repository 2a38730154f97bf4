' Opens residence entities in a dlgResidence dialog, either from the focused grid row or as a new
' entity. After OK, an entity not already in Entities is appended. Saved layouts share one fixed
' name, and the Delete_Click event passes its entity to RemoveEntity.
Imports SD.LLBLGen.Pro.ORMSupportClasses
Imports AlneLio.RealEstate.Data
Imports AlneLio.RealEstate.Data.EntityClasses

Public Class uiResidenceList

#Region "Class member declarations"
    ''' <summary>
    ''' Passed to both SaveLayout and RestoreLayout so they read and write the same stored layout.
    ''' </summary>
    Private Const LayoutName As String = "ResidenceListLayout"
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
        ' With no selected row nothing opens; otherwise the focused row is opened.
        If GridView1.SelectedRowsCount = 0 Then
            Exit Sub
        End If
        ShowResidence(GridView1.GetRow(GridView1.FocusedRowHandle))
    End Sub

    Public Overrides Sub NewEntity()
        Dim myResidence As New ResidenceEntity
        ShowResidence(myResidence)
        myResidence = Nothing
    End Sub

    Private Sub ShowResidence(ByVal Residence As ResidenceEntity)
        ' A null entity opens no dialog.
        If Residence Is Nothing Then
            Exit Sub
        End If
        Using dlg As New dlgResidence(Residence)
        If dlg.ShowDialog = DialogResult.OK Then
            ' An edited entity already in the list is found here, so only a new one is appended.
            For Each lResidence As ResidenceEntity In Entities
                If lResidence.Equals(Residence) Then
                    Exit Sub
                End If
            Next
            Entities.Add(Residence)
        End If
        End Using
    End Sub

    Public Sub SaveLayout()
        MyBase.SaveLayout(LayoutName)
    End Sub

    Public Sub RestoreLayout()
        MyBase.RestoreLayout(LayoutName)
    End Sub

    Private Sub uiResidenceList_Delete_Click(ByVal item As SD.LLBLGen.Pro.ORMSupportClasses.IEntity2) Handles Me.Delete_Click
        RemoveEntity(item)
    End Sub
End Class
