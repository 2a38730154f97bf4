' Builds the column sets used to import buyers from a delimited file. The abstract base adds the
' buyer fields that every buyer type shares on top of the contact fields from ContactImport. Each
' concrete class then points EntityCollection at a new BuyerEntity collection, adds only its own
' extra fields, and calls MapComboItem last. Because a base constructor always runs before the
' derived constructor body, the contact fields come first, then the shared buyer fields, then the
' type-specific fields.
Imports AlneLio.RealEstate.Data

Public MustInherit Class BuyerImport
    Inherits ContactImport

    ''' <summary>
    ''' Runs before any subclass constructor body, so these nine buyer fields are already in Fields
    ''' when a subclass adds its own.
    ''' </summary>
    Public Sub New()
        'Add Additional Fields to the Base Class Contact Set
        With Fields
            .Add(BuyerFieldIndex.CreditScore, "Credit Score")
            .Add(BuyerFieldIndex.DownPayment, "Down Payment")
            .Add(BuyerFieldIndex.FundingType, "Funding Type")
            .Add(BuyerFieldIndex.IncomeType, "Income Type")
            .Add(BuyerFieldIndex.LeadType, "Lead Type")
            .Add(BuyerFieldIndex.MonthlyIncome, "Monthly Income")
            .Add(BuyerFieldIndex.MonthlyPayment, "Monthly Payment")
            .Add(BuyerFieldIndex.PriceRange, "Price Range")
            .Add(BuyerFieldIndex.SocialSecurity, "Social Security")
        End With
    End Sub
End Class

Public Class RetailBuyerImport
    Inherits BuyerImport
    Public Sub New()
        ' Every buyer type imports into the same BuyerEntity collection; the buyer type itself is
        ' written later by the import builder, not here.
        EntityCollection = New Data.HelperClasses.EntityCollection(Of Data.EntityClasses.BuyerEntity)

        'Add Additional Fields to the Base Class Contact Set
        With Fields
            .Add(BuyerFieldIndex.MoveInDate, "Move In Date")
        End With
        ' Called only after the base fields and this type's extra fields are all in Fields; moving
        ' it above the With block would leave Move In Date out at that point.
        MapComboItem()
    End Sub
End Class

Public Class RehabBuyerImport
    Inherits BuyerImport

    Public Sub New()
        EntityCollection = New Data.HelperClasses.EntityCollection(Of Data.EntityClasses.BuyerEntity)
        'Add Additional Fields to the Base Class Contact Set
        With Fields
            ' Company Name is shared with the landlord import, and Minimum Profit is found only
            ' here.
            .Add(BuyerFieldIndex.CompanyName, "Company Name")
            .Add(BuyerFieldIndex.MinimumProfit, "Minimum Profit")
        End With
        MapComboItem()
    End Sub
End Class

Public Class OwnerFinanceBuyerImport
    Inherits BuyerImport

    Public Sub New()
        EntityCollection = New Data.HelperClasses.EntityCollection(Of Data.EntityClasses.BuyerEntity)
        'Add Additional Fields to the Base Class Contact Set
        With Fields
            .Add(BuyerFieldIndex.MoveInDate, "Move In Date")
        End With
        MapComboItem()
    End Sub
End Class

Public Class LandlordBuyerImport
    Inherits BuyerImport

    Public Sub New()
        EntityCollection = New Data.HelperClasses.EntityCollection(Of Data.EntityClasses.BuyerEntity)
        'Add Additional Fields to the Base Class Contact Set
        With Fields
            .Add(BuyerFieldIndex.CompanyName, "Company Name")
            .Add(BuyerFieldIndex.MinimumCashflow, "Minimum Cashflow")
            .Add(BuyerFieldIndex.PropertiesNeeded, "Properties Needed")
        End With
        MapComboItem()
    End Sub
End Class

Public Class WorkEquityBuyerImport
    Inherits BuyerImport

    Public Sub New()
        EntityCollection = New Data.HelperClasses.EntityCollection(Of Data.EntityClasses.BuyerEntity)
        'Add Additional Fields to the Base Class Contact Set
        With Fields
            ' Move In Date also appears in the retail and owner-finance imports, but Work Type
            ' appears only here.
            .Add(BuyerFieldIndex.MoveInDate, "Move In Date")
            .Add(BuyerFieldIndex.WorkType, "Work Type")
        End With
        MapComboItem()
    End Sub
End Class
