' Runs the buyer list screen: it opens a contact's detail form inside a container window with its
' buttons wired back to this list, narrows the list through a search dialog, and saves or restores
' the layout under one fixed name.
Imports AlneLio.RealEstate.Data.EntityClasses
Imports AlneLio.RealEstate.Data.HelperClasses
Imports AlneLio.RealEstate.Data
Imports AlneLio.RealEstate.Data.Builder
Public Class uiBuyerSearchList

    ''' <summary>
    ''' SaveLayout and RestoreLayout share this key, so a restore reads what was saved.
    ''' </summary>
    Private Const LayoutName As String = "BuyerSearchListLayout"

    Protected Overrides Sub ShowDetail(ByVal value As SD.LLBLGen.Pro.ORMSupportClasses.IEntity2)

        Dim detailForm As frmDetail
        detailForm = ContactFactory.GetDetailForm(CType(value, ContactEntity))
        Dim containerForm As New frmContainer(detailForm)

        ' Save, delete and new on the detail form call back into this list, so edits reach its
        ' entities.
        detailForm.SaveClick = New frmDetail.SaveEntity(AddressOf AddEntity)
        detailForm.DeleteClick = New frmDetail.DeleteEntity(AddressOf RemoveEntity)
        detailForm.NewClick = New frmDetail.NewEntity(AddressOf NewEntity)
        detailForm.CloseClick = New frmDetail.CloseForm(AddressOf containerForm.CloseForm)

        Me.ShowDetailForm(detailForm)

        containerForm.Text = "Buyer"

        containerForm.Show()
        detailForm.Show()
    End Sub

    Public Overrides Sub Search()

        Dim dialog As New dlgBuyerSearch

        If dialog.ShowDialog = Windows.Forms.DialogResult.OK Then
            With dialog
                ' Entities is replaced only on OK; cancelling keeps the current list.
                Entities = BuyerBuilder.FilterCollection(.PropertyType, .PropertyStyle, .FromSquareFeet, .ToSquareFeet, .FICO, .FromDownPayment, .ToDownPayment, .FromPriceRange, .ToPriceRange, .Area, .MonthlyIncome, .FundingType, .ToMonthlyPayment, .FromMonthlyPayment)
            End With
        End If

        dialog.Dispose()
        dialog = Nothing

    End Sub

    Public Sub SaveLayout()
        MyBase.SaveLayout(LayoutName)
    End Sub

    Public Sub RestoreLayout()
        MyBase.RestoreLayout(LayoutName)
    End Sub

End Class
