' Adds company name, minimum cash flow and property quantity to the shared buyer fields and saves
' one BuyerEntity tagged as a landlord. The constructor tags the entity and binds the editors,
' Save fills and persists it, and RefreshScript clears the editors and starts a fresh tagged
' entity.
Imports AlneLio.RealEstate.Data.EntityClasses
Public Class LandlordBuyerScript
    Inherits BuyerScript
    Implements IScript

    ''' <summary>
    ''' One entity per caller: Save writes it, RefreshScript starts a new one for the next caller.
    ''' </summary>
    Private Buyer As New BuyerEntity
    Private CompanyName As DevExpress.XtraEditors.TextEdit
    Private Cashflow As DevExpress.XtraEditors.TextEdit
    Private PropertyQuantity As DevExpress.XtraEditors.TextEdit

    ''' <summary>
    ''' Binds the editors only after base construction, and every other member here relies on them.
    ''' </summary>
    Sub New(ByVal Script As LandlordBuyerScriptEntity, ByVal layout As DevExpress.XtraLayout.LayoutControl)
        MyBase.New(Script, layout)
        Buyer.Discriminator = Data.Builder.BuyerBuilder.BuyerTypes.Landlord
        SetFields()
    End Sub

    ''' <summary>
    ''' Base editors are bound first, then the three landlord ones, whose captions come from Fields.
    ''' </summary>
    Protected Overrides Sub SetFields() Implements IScript.SetFields
        MyBase.SetFields()
        With Scriptlayout
            CompanyName = .TextBox(Fields.BuyerCompanyName)
            Cashflow = .CurrencyTextBox(Fields.BuyerMincashflow)
            PropertyQuantity = .NumberTextBox(Fields.BuyerPropertyQuantity)
        End With
    End Sub

    Public Overrides Sub RefreshScript() Implements IScript.RefreshScript
        MyBase.RefreshScript()
        CompanyName.Text = ""
        Cashflow.Text = ""
        PropertyQuantity.Text = ""
        ' A new entity has no discriminator, so it is set again to keep the next save typed as a
        ' landlord.
        Buyer = New BuyerEntity
        Buyer.Discriminator = Data.Builder.BuyerBuilder.BuyerTypes.Landlord
    End Sub

    ''' <summary>
    ''' Base fields are filled first into this same entity, then the landlord ones. A failed save
    ''' shows the exception text and is not rethrown, so the caller cannot tell it failed.
    ''' </summary>
    Public Overloads Sub Save() Implements IScript.Save
        MyBase.Save(Buyer)
        Buyer.Companyname = CompanyName.Text
        Buyer.Mincashflow = CType(Cashflow.EditValue, Decimal)
        Buyer.Propertyamount = CType(PropertyQuantity.EditValue, Decimal)

        uow.AddForSave(Buyer, Nothing, False, True)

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

    ''' <summary>
    ''' Removes only the stored layout and leaves the buyer entity alone.
    ''' </summary>
    Public Overloads Sub DeleteScript() Implements IScript.DeleteScript
        MyBase.DeleteScriptLayout()
    End Sub

End Class
