' Lists lender contacts, opening a detail form for a chosen entity and refilling the list from the
' criteria entered in a lender search dialog. Saving and restoring the layout both use one fixed
' layout name.
Imports AlneLio.RealEstate.Data
Imports AlneLio.RealEstate.Data.ToolFactories
Imports AlneLio.RealEstate.Data.EntityClasses
Imports AlneLio.RealEstate.Data.Builder

Public Class uiLenderSearchList

    ''' <summary>
    ''' The parameterless SaveLayout and RestoreLayout below both use this key, so they write and
    ''' read the same stored layout.
    ''' </summary>
    Const LayoutName As String = "LenderSearchListLayout"

    Protected Overrides Sub ShowDetail(ByVal value As SD.LLBLGen.Pro.ORMSupportClasses.IEntity2)
        Dim d As frmDetail = CType(ContactFactory.GetDetailForm(CType(value, ContactEntity)), frmDetail)
        Dim f As New frmContainer(d)

        ' The detail form's save, delete and new actions go back to this list's handlers, while
        ' close goes to the container so the wrapper window closes.
        d.SaveClick = New frmDetail.SaveEntity(AddressOf AddEntity)
        d.DeleteClick = New frmDetail.DeleteEntity(AddressOf RemoveEntity)
        d.NewClick = New frmDetail.NewEntity(AddressOf NewEntity)
        d.CloseClick = New frmDetail.CloseForm(AddressOf f.CloseForm)

        ShowDetailForm(d)
        f.Text = "Lender"
        f.Show()
        d.Show()
    End Sub

    Public Overrides Sub Search()
        Dim f As New dlgLenderSearch
        If f.ShowDialog() = System.Windows.Forms.DialogResult.OK Then

            With f
                ' Entities is replaced only when the dialog returns OK; a cancel leaves the
                ' current list as it was.
                Entities = LenderBuilder.FilterLenderCollection(.LoanAmount, .ApprovalTime, .FundingTime, _
                                                               .Points, .MinimumFICO, .MaximumLTV, .Documentation, _
                                                               .PropertyTypes, .LendingArea, .LienPositions, _
                                                               .LoanTerm, .PaymentType, .CreditTypes)

            End With
        End If
        ' The dialog is disposed whether it was confirmed or cancelled.
        f.Dispose()
        f = Nothing

    End Sub

    Public Overloads Sub SaveLayout()
        Me.SaveLayout(LayoutName)
    End Sub

    Public Overloads Sub RestoreLayout()
        Me.RestoreLayout(LayoutName)
    End Sub

End Class
