' Shows buyer entries in a grid built on uiListBase, opens detail dialogs for rows, adds buyers
' picked in a selection dialog, removes selected rows, and saves the grid layout under one fixed
' name. Adding and removing raise events before the list changes, so a host can make the same
' change in its own data.
Imports DevExpress.XtraEditors
Imports DevExpress.XtraEditors.Controls
Imports DevExpress.XtraEditors.Repository
Imports DevExpress.XtraGrid
Imports DevExpress.XtraGrid.Columns
Imports DevExpress.XtraGrid.Views.Grid
Imports DevExpress.XtraGrid.Views.Base
Imports SD.LLBLGen.Pro.ORMSupportClasses
Imports AlneLio.RealEstate.Data.HelperClasses
Imports AlneLio.RealEstate.Data.EntityClasses

Partial Public Class uiBuyerOfferList
    Inherits uiListBase

    Private Const LayoutName As String = "BuyerOfferListLayout"

    ''' <summary>
    ''' Does nothing for Nothing; the entity goes to AddEntity only when the dialog closes with OK.
    ''' </summary>
    Protected Overrides Sub ShowDetail(ByVal value As SD.LLBLGen.Pro.ORMSupportClasses.IEntity2)
        If value Is Nothing Then Return
        Dim _frm As dlgBuyerOffer = New dlgBuyerOffer(CType(value, BuyerofferEntity))
        If _frm.ShowDialog = DialogResult.OK Then
            AddEntity(value)
        End If
        _frm.Dispose()
        _frm = Nothing
    End Sub
    Public Sub OpenBuyer()
        If GridView1.SelectedRowsCount = 0 Then Exit Sub
        ' Takes the focused row, not the whole selection, as the record whose contact form opens.
        Dim _customer As BuyerofferEntity = CType(GridView1.GetRow(GridView1.FocusedRowHandle), BuyerofferEntity)
        If _customer Is Nothing Then Exit Sub
        Dim _frm As frmDetail = CType(ContactFactory.GetDetailForm(_customer.Contact_), frmDetail)
        ShowDetailForm(_frm)
        _frm = Nothing
    End Sub
    Public Event AddBuyer_Clicked(ByVal Buyer As BuyerEntity)

    Public Sub AddBuyer(ByVal Buyers As IEntityCollection2)
        Dim dlg As New dlgContactSelection(Buyers)
        Dim Buyer As BuyerEntity
        If dlg.ShowDialog = DialogResult.OK Then
            Dim CS As EntityCollection(Of BuyerEntity) = CType(dlg.SelectedContacts, EntityCollection(Of BuyerEntity))
            If CS Is Nothing Then Exit Sub
            ' A picked buyer whose Buyerid is already in Entities jumps to Nextitem and is neither
            ' announced nor added; picking ids 3 and 5 while 3 is listed adds only 5.
            For Each Buyer In CS
                Dim O As BuyerEntity
                For Each O In Entities
                    If O.Buyerid = Buyer.Buyerid Then GoTo Nextitem
                Next

                RaiseEvent AddBuyer_Clicked(Buyer)
                Entities.Add(Buyer)
Nextitem:
            Next
        End If
    End Sub
    Public Event RemoveBuyer_Clicked(ByVal Buyer As BuyerEntity)

    Public Sub RemoveBuyer()
        If GridView1.SelectedRowsCount = 0 Then Exit Sub
        If XtraMessageBox.Show(Me, "Are you sure you want to remove the selected Buyer(s)?", "Remove Confirm", MessageBoxButtons.YesNo) = DialogResult.Yes Then
            Dim i As Integer
            ' Events fire for every selected row before DeleteSelectedRows, while those rows can
            ' still be read.
            For i = 0 To GridView1.SelectedRowsCount - 1
                RaiseEvent RemoveBuyer_Clicked(CType(GridView1.GetRow(GridView1.GetSelectedRows()(i)), BuyerEntity))
            Next
            GridView1.DeleteSelectedRows()
            i = 0
        End If
    End Sub
    ''' <summary>
    ''' Both parameterless overloads pass LayoutName, so saving and restoring use the same stored
    ''' layout.
    ''' </summary>
    Public Overloads Sub SaveLayout()
        SaveLayout(LayoutName)
    End Sub
    Public Overloads Sub RestoreLayout()
        RestoreLayout(LayoutName)
    End Sub
End Class
