' Opens the detail form that matches a buyer's Discriminator value, so each buyer type gets its
' own editor. Any value that matches none of the five types gives Nothing.
Imports AlneLio.RealEstate.Data
Imports AlneLio.RealEstate.Data.EntityClasses
Imports AlneLio.RealEstate.Data.Builder

Public Class BuyerFactory

    Public Overloads Shared Function GetDetailForm(ByVal item As BuyerEntity) As Form
        Select Case item.Discriminator
            Case BuyerBuilder.BuyerTypes.Landlord
                Return New frmLandlord(item)
            Case BuyerBuilder.BuyerTypes.OwnerFinance
                Return New frmOwnerFinance(item)
            Case BuyerBuilder.BuyerTypes.Rehabber
                Return New frmRehabBuyer(item)
            Case BuyerBuilder.BuyerTypes.Retail
                Return New frmRetailBuyer(item)
            Case BuyerBuilder.BuyerTypes.WorkEquity
                Return New frmWorkEquity(item)
        End Select
        ' Reached only when Discriminator matches none of the listed buyer types, so callers must
        ' handle a Nothing form.
        Return Nothing
    End Function

End Class
