' Chooses a seller detail form by comparing the seller's Module text with module names from
' SellerModuleTypes. Only foreclosure sellers get a form of their own.
Imports AlneLio.RealEstate.Data
Imports AlneLio.RealEstate.Data.EntityClasses
Imports AlneLio.RealEstate.Data.Builder

Public Class SellerFactory

    Public Overloads Shared Function GetDetailForm(ByVal item As SellerEntity) As Form
        ' Module is compared as text against each GetModuleName result, in order, so a Module
        ' value that matches no name falls to Case Else.
        Select Case item.Module
            Case SellerModuleTypes.GetModuleName(SellerModuleTypes.SellerModules.Foreclosure)
                Dim seller As New frmForeclosureSeller(item)
                Return seller
            ' Seller leads share the general seller form with the Else branch.
            Case SellerModuleTypes.GetModuleName(SellerModuleTypes.SellerModules.SellerLead)
                Return New frmSeller(item)
            Case Else
                Return New frmSeller(item)

        End Select
    End Function

End Class
