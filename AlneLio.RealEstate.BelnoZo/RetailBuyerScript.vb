' Gathers the shared buyer fields plus a move-in date into a BuyerEntity tagged as retail. It
' follows the same construct, save and refresh cycle as the landlord script.
Imports AlneLio.RealEstate.Data.EntityClasses
Public Class RetailBuyerScript
    Inherits BuyerScript
    Implements IScript
    Private Buyer As New BuyerEntity
    Private MoveInDate As DevExpress.XtraEditors.DateEdit

    Sub New(ByVal Script As RetailBuyerScriptEntity, ByVal layout As DevExpress.XtraLayout.LayoutControl)
        MyBase.New(Script, layout)
        Buyer.Discriminator = Data.Builder.BuyerBuilder.BuyerTypes.Retail
        SetFields()
    End Sub

    Protected Overrides Sub SetFields() Implements IScript.SetFields
        MyBase.SetFields()
        With Scriptlayout
            MoveInDate = .DateBox(Fields.BuyerMoveInDate)
        End With
    End Sub

    Public Overrides Sub RefreshScript() Implements IScript.RefreshScript
        MyBase.RefreshScript()
        MoveInDate.Text = ""
        ' The fresh entity is tagged retail again, because a new BuyerEntity has no discriminator.
        Buyer = New BuyerEntity
        Buyer.Discriminator = Data.Builder.BuyerBuilder.BuyerTypes.Retail
    End Sub

    Public Overloads Sub Save() Implements IScript.Save
        MyBase.Save(Buyer)
        ' If EditValue is Nothing, CType yields the default Date value rather than failing.
        Buyer.Moveindate = CType(MoveInDate.EditValue, Date)

        uow.AddForSave(Buyer, Nothing, False, True)

        ' Errors are shown, not rethrown, so the caller sees no failure.
        Try
            Database.SaveUnitOfWork(uow)
        Catch ex As Exception
            DevExpress.XtraEditors.XtraMessageBox.Show(ex.ToString, "Error Saving")
        End Try

    End Sub

    Public Overrides Sub RestoreLayout() Implements IScript.RestoreLayout
        MyBase.RestoreLayout()
    End Sub

    Public Overrides Sub SaveLayout() Implements IScript.SaveLayout
        MyBase.SaveLayout()
    End Sub

    Public Overloads Sub DeleteScript() Implements IScript.DeleteScript
        MyBase.DeleteScriptLayout()
    End Sub
End Class
