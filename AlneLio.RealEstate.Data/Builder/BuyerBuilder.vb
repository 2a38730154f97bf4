Imports AlneLio.RealEstate.Data.EntityClasses
Imports AlneLio.RealEstate.Data.HelperClasses
Imports SD.LLBLGen.Pro.ORMSupportClasses

Namespace Builder
Public Class BuyerBuilder

    ''' <summary>
    ''' The value stored in a buyer's Discriminator; the buyer lists set these same numbers.
    ''' </summary>
    Public Enum BuyerTypes
        Retail = 0
        Rehabber = 1
        Landlord = 2
        OwnerFinance = 3
        WorkEquity = 4
    End Enum

    ''' <summary>
    ''' Buyers of every kind whose details and buying criteria match the search. Any argument left at
    ''' zero or empty adds no filter; with none set an empty collection comes back. From/To bounds
    ''' are inclusive. FICO and MonthlyIncome are ceilings on the buyer's figures, as in the other
    ''' buyer builders. Property type, style, square feet and area are matched against the buyer's
    ''' criteria rows (area by name through the criteria's areas).
    ''' </summary>
    Public Shared Function FilterCollection(ByVal PropertyType As String, ByVal PropertyStyle As String, _
                                            ByVal FromSquareFeet As Integer, ByVal ToSquareFeet As Integer, _
                                            ByVal FICO As Integer, _
                                            ByVal FromDownPayment As Decimal, ByVal ToDownPayment As Decimal, _
                                            ByVal FromPriceRange As Decimal, ByVal ToPriceRange As Decimal, _
                                            ByVal Area As String, ByVal MonthlyIncome As Decimal, ByVal FundingType As String, _
                                            ByVal ToMonthlyPayment As Decimal, ByVal FromMonthlyPayment As Decimal) As EntityCollection(Of BuyerEntity)

        Dim Criteria As Boolean = PropertyType <> "" Or PropertyStyle <> "" Or FromSquareFeet <> 0 Or ToSquareFeet <> 0 Or Area <> ""
        If Not Criteria And FICO = 0 And FromDownPayment = 0 And ToDownPayment = 0 And FromPriceRange = 0 And ToPriceRange = 0 _
                And MonthlyIncome = 0 And FundingType = "" And ToMonthlyPayment = 0 And FromMonthlyPayment = 0 Then
            Return New EntityCollection(Of BuyerEntity)
        End If

        Dim Filter As New PredicateExpression
        If FICO <> 0 Then Filter.Add(BuyerFields.Creditscore <= FICO)
        If MonthlyIncome <> 0 Then Filter.Add(BuyerFields.Monthlyincome <= MonthlyIncome)
        If FromDownPayment <> 0 Then Filter.Add(BuyerFields.Downpayment >= FromDownPayment)
        If ToDownPayment <> 0 Then Filter.Add(BuyerFields.Downpayment <= ToDownPayment)
        If FromPriceRange <> 0 Then Filter.Add(BuyerFields.Pricerange >= FromPriceRange)
        If ToPriceRange <> 0 Then Filter.Add(BuyerFields.Pricerange <= ToPriceRange)
        If FromMonthlyPayment <> 0 Then Filter.Add(BuyerFields.Monthlypayment >= FromMonthlyPayment)
        If ToMonthlyPayment <> 0 Then Filter.Add(BuyerFields.Monthlypayment <= ToMonthlyPayment)
        If FundingType <> "" Then Filter.Add(New FieldLikePredicate(BuyerFields.Fundingtype, "%" & FundingType & "%"))
        If PropertyType <> "" Then Filter.Add(BuyercriteriaFields.Propertytype = PropertyType)
        If PropertyStyle <> "" Then Filter.Add(BuyercriteriaFields.Style = PropertyStyle)
        If FromSquareFeet <> 0 Then Filter.Add(BuyercriteriaFields.Squarefeet >= FromSquareFeet)
        If ToSquareFeet <> 0 Then Filter.Add(BuyercriteriaFields.Squarefeet <= ToSquareFeet)
        If Area <> "" Then Filter.Add(AreaFields.Areaname = Area)

        Dim Bucket As New RelationPredicateBucket(Filter)
        ' Buyer to its criteria rows, and on to their areas, only when a criteria field is searched.
        If Criteria Then Bucket.Relations.Add(BuyerEntity.Relations.BuyercriteriaEntityUsingBuyer)
        If Area <> "" Then
            Bucket.Relations.Add(BuyercriteriaEntity.Relations.BuyerareaEntityUsingBuyercriteria)
            Bucket.Relations.Add(BuyerareaEntity.Relations.AreaEntityUsingArea)
        End If

        Dim Buyers As New EntityCollection(Of BuyerEntity)
        Database.GetCollection(Buyers, Bucket)
        Return Buyers
    End Function

End Class
End Namespace
