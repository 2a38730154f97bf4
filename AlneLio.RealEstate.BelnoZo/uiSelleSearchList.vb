' Seller search list control. Search asks for criteria in a dialog and replaces the shown entities
' with the filtered seller collection. ShowDetail opens one seller in a detail form hosted by a
' container window. The layout methods save and restore the grid under one fixed name.
Imports AlneLio.RealEstate.Data.SqlSelect
Imports AlneLio.RealEstate.Data
Imports AlneLio.RealEstate.Data.FieldIndex
Imports AlneLio.RealEstate.Data.EntityClasses
Imports AlneLio.RealEstate.Data.HelperClasses
Imports AlneLio.RealEstate.Data.Builder

Public Class uiSelleSearchList
    Inherits uiListBase

#Region "Private Constants"
    ''' <summary>
    ''' Shared by SaveLayout and RestoreLayout, so a saved layout is found again.
    ''' </summary>
    Private Const LayoutName As String = "SellerSearchListLayout"

#End Region

#Region "Constructors"
    Public Sub New()
        InitializeComponent()
    End Sub
#End Region

#Region "Detail"
    Protected Overrides Sub ShowDetail(ByVal value As SD.LLBLGen.Pro.ORMSupportClasses.IEntity2)
        Dim container As frmContainer
        Dim detail As frmDetail
        Dim seller As SellerEntity = CType(value, SellerEntity)
        detail = CType(ContactFactory.GetDetailForm(seller), frmDetail)
        container = New frmContainer(detail)
        ' Save, delete and new in the detail form call back into this list, while close goes to
        ' the container so the whole window closes.
        detail.SaveClick = New frmDetail.SaveEntity(AddressOf AddEntity)
        detail.DeleteClick = New frmDetail.DeleteEntity(AddressOf RemoveEntity)
        detail.NewClick = New frmDetail.NewEntity(AddressOf NewEntity)
        detail.CloseClick = New frmDetail.CloseForm(AddressOf container.CloseForm)
        ' An empty name gives the window the caption Seller instead of a blank title.
        If seller.Name = "" Then
            container.Text = "Seller"
        Else
            container.Text = seller.Name
        End If
        container.Show()
        detail.Show()
    End Sub
#End Region

#Region "Display Primary Keys"
    Public Overrides Sub Search()
        Dim dlg As New dlgSellerPropertySearch()
        ' Entities changes only on OK. On cancel the current list stays, and the dialog is still
        ' disposed below.
        If dlg.ShowDialog() = DialogResult.OK Then
            With dlg
                Entities = SellerBuilder.FilterCollection(.City, .County, .Zip, .Area, .PropertyType, .PropertyStatus, Convert.ToInt32(.Beds), Convert.ToInt32(.Baths), .FromSquareFeet, .ToSquareFeet, .ToFMV, .FromFMV, .FirstName, .LastName, .LeadType, .Status)
            End With
        End If
        dlg.Dispose()
        dlg = Nothing
    End Sub
#End Region

#Region "Public Functions"
    Public Sub SaveLayout()
        MyBase.SaveLayout(LayoutName)
    End Sub
    Public Sub RestoreLayout()
        MyBase.RestoreLayout(LayoutName)
    End Sub
#End Region

End Class
