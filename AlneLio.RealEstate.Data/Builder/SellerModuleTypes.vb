' Defines seller module codes and maps each code to a display name.
Namespace Builder
Public Class SellerModuleTypes
    Public Enum SellerModules
        SellerLead
        Foreclosure
        Bankruptcy
        ''' <summary>
        ''' Explicit 3 equals the implicit value, so Prospect becomes 4.
        ''' </summary>
        Divorce = 3
        Prospect
        ''' <summary>
        ''' SellerLeads is an alias for value 0, so GetModuleName returns "Seller Lead" for it.
        ''' </summary>
        SellerLeads = SellerLead
    End Enum


    Public Shared Function GetModuleName(ByVal value As SellerModules) As String
        Select Case value
            Case SellerModules.Bankruptcy
                Return "Bankruptcy"
            Case SellerModules.Divorce
                Return "Divorce"
            Case SellerModules.Foreclosure
                Return "Foreclosure"
            Case SellerModules.SellerLead
                Return "Seller Lead"
            Case SellerModules.Prospect
                Return "Prospect"
            ' Any other integer cast to the enum gives an empty string instead of an error.
            Case Else
                Return ""
        End Select
    End Function
End Class
End Namespace
