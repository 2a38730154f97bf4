' Adds the lender columns to the contact ones. Each concrete lender import targets a LenderEntity
' collection, adds its own extra fields, and then builds the dropdown. Constructors run base
' first, so Fields already holds the contact and lender entries when a subclass adds more.
' MapComboItem is called last because the dropdown is filled from Fields only at that moment.
Imports AlneLio.RealEstate.Data
Imports AlneLio.RealEstate.Data.EntityClasses

Public MustInherit Class LenderImport
    Inherits ContactImport

    Public Sub New()
        Dim ht As Hashtable = MyBase.Fields
        ' LenderFieldIndex keys go into the same table as the ContactFieldIndex keys added by
        ' ContactImport.
        ht.Add(LenderFieldIndex.CompanyName, "Company Name")
        ht.Add(LenderFieldIndex.CreditTypes, "Credit Types")
        ht.Add(LenderFieldIndex.DealType, "Deal Types")
        ht.Add(LenderFieldIndex.Documentation, "Documentation")
        ht.Add(LenderFieldIndex.FundingTime, "Funding Time")
        ht.Add(LenderFieldIndex.LendingArea, "Lending Area")
        ht.Add(LenderFieldIndex.LienPosition, "Lien Position")
        ht.Add(LenderFieldIndex.LoanTerm, "Loan Term")
        ht.Add(LenderFieldIndex.MaximumLoanAmount, "Maximum Loan Amoun")
        ht.Add(LenderFieldIndex.MaximumLTV, "Maximum LTV")
        ht.Add(LenderFieldIndex.Fico, "Minimum FICO")
        ht.Add(LenderFieldIndex.MinimumloanAmount, "Minimum Loan Amount")
        ht.Add(LenderFieldIndex.PaymentType, "Payment Type")
        ht.Add(LenderFieldIndex.Points, "Points")
        ht.Add(LenderFieldIndex.PrepaymentPenalty, "Prepayment Penalty")
        ht.Add(LenderFieldIndex.PropertyType, "Property Types")
    End Sub

End Class

Public Class BankLenderImport : Inherits LenderImport

    Public Sub New()
        ' Sets the target collection before MapComboItem. LoadCollection creates each row's entity
        ' from this collection's factory.
        MyBase.EntityCollection = New Data.HelperClasses.EntityCollection(Of LenderEntity)

        ' This variant adds no fields of its own, so the dropdown holds only the contact and
        ' common lender fields.
        MapComboItem()

    End Sub
End Class

Public Class HardMoneyLenderImport
    Inherits LenderImport

    Public Sub New()
        MyBase.EntityCollection = New Data.HelperClasses.EntityCollection(Of LenderEntity)
        Dim ht As Hashtable = MyBase.Fields
        ' InterestRate is not in the shared LenderImport list, so each variant that needs it adds
        ' it without a duplicate-key error.
        ht.Add(LenderFieldIndex.InterestRate, "Interest Rate")

        MapComboItem()
    End Sub

End Class

Public Class PrivateLenderImport : Inherits LenderImport

    Public Sub New()
        MyBase.EntityCollection = New Data.HelperClasses.EntityCollection(Of LenderEntity)
        Dim ht As Hashtable = MyBase.Fields
        ht.Add(LenderFieldIndex.PrivateType, "Private Type")
        ht.Add(LenderFieldIndex.FICOScore, "Fico Score")
        ht.Add(LenderFieldIndex.GrossSalary, "Gross Salary")
        ht.Add(LenderFieldIndex.SocialSecurity, "Social Security")
        ht.Add(LenderFieldIndex.AdvisorType, "Advisor Type")
        ht.Add(LenderFieldIndex.InterestRate, "Interest Rate")
        ht.Add(LenderFieldIndex.LeadType, "Lead Type")

        ' Called after every Add; fields added after this call would not appear in the dropdown.
        MapComboItem()
    End Sub

End Class

Public Class NoteBuyerLenderImport : Inherits LenderImport

    Public Sub New()
        MyBase.EntityCollection = New Data.HelperClasses.EntityCollection(Of LenderEntity)
        Dim ht As Hashtable = MyBase.Fields
        ht.Add(LenderFieldIndex.NoteTypes, "Note Types")
        ht.Add(LenderFieldIndex.Yield, "Yield")
        ht.Add(LenderFieldIndex.ITV, "ITV")

        ' The dropdown is built once here from everything added up to this point.
        MapComboItem()
    End Sub

End Class
