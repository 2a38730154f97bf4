Imports AlneLio.RealEstate.Data
Imports AlneLio.RealEstate.Data.EntityClasses
Imports AlneLio.RealEstate.Data.Builder

Public Class BuyerFactory

    Public Overloads Shared Function GetDetailForm(ByVal item As BuyerEntity) As Form
        ' The form is chosen by Discriminator, the same BuyerTypes value the import builders stamp
        ' on every imported buyer.
        Select Case item.Discriminator
            Case BuyerBuilder.BuyerTypes.Landlord
                Dim f As New frmLandlord(item)
                Return f
            Case BuyerBuilder.BuyerTypes.OwnerFinance
                Dim f As New frmOwnerFinance(item)
                Return f
            Case BuyerBuilder.BuyerTypes.Rehabber
                Dim f As New frmRehabBuyer(item)
                Return f
            Case BuyerBuilder.BuyerTypes.Retail
                Dim f As New frmRetailBuyer(item)
                Return f
            Case BuyerBuilder.BuyerTypes.WorkEquity
                Dim f As New frmWorkEquity(item)
                Return f
        End Select
        ' A discriminator outside the five listed types gets no form; callers must handle Nothing.
        Return Nothing
    End Function

End Class
