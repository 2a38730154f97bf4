' A grid list of sellers who act as a property's owners, built on uiListBase. Owners enter through
' a selection dialog or a detail form's save, and each new owner raises Owner_Added before it
' joins Entities. Removal raises Owner_Removed for each selected row before those rows are
' deleted. Layout is stored under one fixed name.
Imports System.Drawing
Imports System.Windows.Forms

Imports DevExpress.Utils
Imports DevExpress.XtraEditors
Imports DevExpress.XtraGrid

Imports SD.LLBLGen.Pro.ORMSupportClasses

Imports AlneLio.RealEstate.Data
Imports AlneLio.RealEstate.Data.EntityClasses
Imports AlneLio.RealEstate.Data.DaoClasses
Imports AlneLio.RealEstate.Data.FactoryClasses
Imports AlneLio.RealEstate.Data.RelationClasses
Imports AlneLio.RealEstate.Data.HelperClasses

Partial Public Class uiPropertyOwnerList : Inherits uiListBase

#Region "Class Members"

    ''' <summary>
    ''' SaveLayout and RestoreLayout both use this key, so they read and write the same stored
    ''' layout.
    ''' </summary>
    Private Const LayoutName As String = "PropertyOwnerListLayout"

#End Region

#Region "Event"

    Public Event Owner_Added(ByVal value As SellerEntity)
    Public Event Owner_Removed(ByVal value As SellerEntity)

#End Region

#Region "Methods"


    ''' <summary>
    ''' Opens a non-modal seller form whose Save, Delete and New buttons call back into this list's
    ''' AddEntity, RemoveEntity and NewEntity.
    ''' </summary>
    Protected Overrides Sub ShowDetail(ByVal value As SD.LLBLGen.Pro.ORMSupportClasses.IEntity2)
        Dim child As New frmSeller(CType(value, SellerEntity))
        child.SaveClick = New frmDetail.SaveEntity(AddressOf AddEntity)
        child.DeleteClick = New frmDetail.DeleteEntity(AddressOf RemoveEntity)
        child.NewClick = New frmDetail.NewEntity(AddressOf Me.NewEntity)

        ShowDetailForm(child)
        child.Show()
    End Sub

    ''' <summary>
    ''' A seller saved from the owner list's New is linked to the property like a chosen one.
    ''' </summary>
    Public Overrides Sub AddEntity(ByVal Entity As SD.LLBLGen.Pro.ORMSupportClasses.IEntity2)
        ' The Contains check stops a re-saved existing owner from raising Owner_Added again; a
        ' null entity is still passed to the base.
        If Entity IsNot Nothing AndAlso Not Entities.Contains(Entity) Then RaiseEvent Owner_Added(CType(Entity, SellerEntity))
        MyBase.AddEntity(Entity)
    End Sub

    Public Sub AddOwner()
        Using frm As New dlgSellerSelection
        If frm.ShowDialog() = Windows.Forms.DialogResult.OK Then
            Dim col As EntityCollection(Of SellerEntity) = frm.SelectedSellers
            If col Is Nothing Then
                Return
            End If
            ' Duplicates are matched by Sellerid, not by reference, so picking seller 7 when
            ' seller 7 is already listed skips it with no event.
            For Each a As SellerEntity In col
                For Each existing As SellerEntity In Entities
                    If existing.Sellerid = a.Sellerid Then
                        GoTo skip
                    End If
                Next
                RaiseEvent Owner_Added(a)
                Entities.Add(a)
skip:
            Next
        End If
        End Using

    End Sub

    Public Sub RemoveOwner()
        If GridView1.SelectedRowsCount = 0 Then Exit Sub
        If XtraMessageBox.Show(Me, "Are you sure you want to remove the selected Owner(s)?", "Remove Confirm", System.Windows.Forms.MessageBoxButtons.YesNo) = Windows.Forms.DialogResult.Yes Then
            ' Events are raised while the selected rows still exist, because GetRow cannot read
            ' them after DeleteSelectedRows.
            For i As Integer = 0 To Me.GridView1.SelectedRowsCount - 1
                RaiseEvent Owner_Removed(CType(GridView1.GetRow(GridView1.GetSelectedRows()(i)), SellerEntity))
            Next
            Me.GridView1.DeleteSelectedRows()
        End If
    End Sub

#End Region

#Region "Layout"

    Public Sub SaveLayout()
        MyBase.SaveLayout(LayoutName)
    End Sub

    Public Sub RestoreLayout()
        MyBase.RestoreLayout(LayoutName)
    End Sub

#End Region

End Class
