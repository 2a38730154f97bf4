' Names the eight property modules and maps each one to a display title. The enum also defines
' aliases that share the value of a canonical member, so every spelling resolves to one of eight
' numbers, from PropertyLead at 0 through WorkEquityProperty at 7.
Namespace Builder
Public Class PropertyModuleTypes
    Public Enum Modules
        PropertyLead
        MLSProperty
        RehabProperty
        RetailInventory
        WholesaleInventory
        ForeclosureProperty
        OwnerFinanceProperty
        WorkEquityProperty
        ' Other names the lists, forms, imports and search use for the same modules.
        Lead = PropertyLead : PropertyLeadProperty = PropertyLead : [Property] = PropertyLead
        MLS = MLSProperty : MLSListing = MLSProperty
        Rehab = RehabProperty : Rehabilitation = RehabProperty : RealEstate = RehabProperty
        Retail = RetailInventory
        Wholesale = WholesaleInventory : WholesaleProperty = WholesaleInventory
        Foreclosure = ForeclosureProperty : Foreclosures = ForeclosureProperty : ForeclosureLead = ForeclosureProperty
        OwnerFinance = OwnerFinanceProperty : OwnerFinanceInventory = OwnerFinanceProperty
        WorkEquity = WorkEquityProperty : EQUITY = WorkEquityProperty : WorkOnEquity = WorkEquityProperty
    End Enum

    ''' <summary>
    ''' Because aliases share values, Modules.Lead and Modules.EQUITY hit the same Case as their
    ''' canonical members and give Property Lead and Work Equity Property. An integer cast outside 0
    ''' to 7 gets an empty string.
    ''' </summary>
    Public Shared Function GetModuleName(ByVal value As Modules) As String
        Select Case value
            Case Modules.MLSProperty
                Return "MLS Property"
            Case Modules.PropertyLead
                Return "Property Lead"
            Case Modules.RehabProperty
                Return "Rehab Property"
            Case Modules.RetailInventory
                Return "Retail Inventory"
            Case Modules.WholesaleInventory
                Return "Wholesale Inventory"
            Case Modules.ForeclosureProperty
                Return "Foreclosure Property"
            Case Modules.OwnerFinanceProperty
                Return "OwnerFinance Property"
            Case Modules.WorkEquityProperty
                Return "Work Equity Property"
            Case Else
                Return ""
        End Select
    End Function
End Class
End Namespace
