' Queries landlord-type buyer records. FilterLandlordCollection turns each set criterion into a
' predicate, joined with AND to the landlord discriminator. GetBuyers returns every landlord, and
' GetLandlordData reloads one buyer with its related records. Both queries wrap a
' PredicateExpression in a RelationPredicateBucket and pass it to Database.GetCollection, while
' the reload opens its own Firebird adapter on Database.Connection.
Imports SD.LLBLGen.Pro.ORMSupportClasses
Imports AlneLio.RealEstate.Data.HelperClasses

Namespace Builder
Public Class LandlordBuilder
    Public Shared Function FilterLandlordCollection(ByVal Cashflow As Decimal, _
                                                ByVal MonthlyIncome As Decimal, _
                                                ByVal MonthlyPayment As Decimal, _
                                                ByVal SalesPrice As Decimal, _
                                                 ByVal DownPayment As Decimal, _
                                                 ByVal FundingType As String, _
                                                 ByVal FICO As Integer) As HelperClasses.EntityCollection(Of EntityClasses.BuyerEntity)
        ' A zero or empty argument means no criterion. When all seven are unset, no query runs and
        ' an empty collection comes back, so callers wanting every landlord must use GetBuyers.
        If Cashflow <> 0 Or MonthlyIncome <> 0 Or MonthlyPayment <> 0 Or SalesPrice <> 0 Or DownPayment <> 0 Or FundingType <> "" Or FICO <> 0 Then
            Dim filter As PredicateExpression = New PredicateExpression
            filter.Add(BuyerFields.Discriminator = Data.Builder.BuyerBuilder.BuyerTypes.Landlord)

            'Cashflow (greater than or equal)
            If Cashflow <> 0 Then
                ' Keeps rows whose stored minimum is at most the given amount: Cashflow 500 keeps
                ' Mincashflow 400 and drops 600. The income, payment, down payment and credit
                ' score checks use the same stored value <= argument test.
                filter.Add(BuyerFields.Mincashflow <= Cashflow)
            End If
            'MonthlyIncome (greater than or equal)
            If MonthlyIncome <> 0 Then
                filter.Add(BuyerFields.Monthlyincome <= MonthlyIncome)
            End If
            'MonthlyPayment (greater than or equal)
            If MonthlyPayment <> 0 Then
                filter.Add(BuyerFields.Monthlypayment <= MonthlyPayment)
            End If
            'SalesPrice (less than or equal)
            If SalesPrice <> 0 Then
                ' This runs the opposite way: SalesPrice 150000 keeps Pricerange 200000 and drops
                ' 120000.
                filter.Add(BuyerFields.Pricerange >= SalesPrice)
            End If
            'DownPayment (greater than or equal)
            If DownPayment <> 0 Then
                filter.Add(BuyerFields.Downpayment <= DownPayment)
            End If
            'Funding Type
            If FundingType <> "" Then
                ' The surrounding % makes the LIKE a substring match: "FHA" becomes "%FHA%". A
                ' Nothing FundingType also equals "" under VB string comparison, so it skips this
                ' filter too.
                FundingType = "%" & FundingType & "%"
                filter.Add(New FieldLikePredicate(BuyerFields.Fundingtype, Nothing, FundingType))
            End If
            'FICO score
            If FICO <> Nothing Then
                filter.Add(BuyerFields.Creditscore <= FICO)
            End If

            Dim col As New HelperClasses.EntityCollection(Of EntityClasses.BuyerEntity)
            Dim bucket As IRelationPredicateBucket = New RelationPredicateBucket(filter)
            Database.GetCollection(col, bucket)
            bucket = Nothing
            filter = Nothing
            Return col
        Else
            Dim collection As New HelperClasses.EntityCollection(Of EntityClasses.BuyerEntity)
            Return collection
        End If
    End Function

    ''' <summary>
    ''' Buyer must not be Nothing, because these Clear calls run before the Try and would throw to
    ''' the caller. Clearing first leaves each collection holding only what the fetch below returns.
    ''' </summary>
    Public Shared Sub GetLandlordData(ByVal Buyer As EntityClasses.BuyerEntity)
        Buyer.Note.Clear()
        Buyer.Loanpacket.Clear()
        Buyer.File.Clear()
        Buyer.Contactreminder.Clear()
        Buyer.Residence.Clear()
        Buyer.Employment.Clear()
        Buyer.Buyercriteria.Clear()
        Buyer.Calllog.Clear()

        ' One path rooted at ContactEntity carries both ContactEntity and BuyerEntity nodes, so
        ' one FetchEntity call loads all eight child collections.
        Dim prefetchPath As New PrefetchPath2(EntityType.ContactEntity)
        prefetchPath.Add(EntityClasses.ContactEntity.PrefetchPathFile)
        prefetchPath.Add(EntityClasses.ContactEntity.PrefetchPathNote)
        prefetchPath.Add(EntityClasses.ContactEntity.PrefetchPathCalllog)
        prefetchPath.Add(EntityClasses.ContactEntity.PrefetchPathResidence)
        prefetchPath.Add(EntityClasses.ContactEntity.PrefetchPathEmployment)
        prefetchPath.Add(EntityClasses.BuyerEntity.PrefetchPathBuyercriteria) 'for Loan Search
        prefetchPath.Add(EntityClasses.BuyerEntity.PrefetchPathLoanpacket) 'for Loan Search
        prefetchPath.Add(EntityClasses.ContactEntity.PrefetchPathContactreminder)

        Try
            Using adapter As New Firebird.DataAccessAdapter
                adapter.ConnectionString = Database.Connection
                ' FetchEntity refills Buyer in place along with the prefetched children. The area
                ' and reminder collections reached through linking relations are fetched
                ' afterwards with their relation info.
                adapter.FetchEntity(Buyer, prefetchPath)
                adapter.FetchEntityCollection(Buyer.AreaCollectionViaContactlocations, Buyer.GetRelationInfoAreaCollectionViaContactlocations())
                adapter.FetchEntityCollection(Buyer.ReminderCollectionViaContactreminder, Buyer.GetRelationInfoReminderCollectionViaContactreminder())
                adapter.CloseConnection()
            End Using
        Catch ex As Exception
            ' The full exception text is shown and not rethrown, so the caller carries on with
            ' whatever part of Buyer was loaded.
            DevExpress.XtraEditors.XtraMessageBox.Show(ex.ToString, "Buyer Load Error")
        End Try
    End Sub

    Public Shared Function GetBuyers() As HelperClasses.EntityCollection(Of EntityClasses.BuyerEntity)
        Dim filter As PredicateExpression = New PredicateExpression
        filter.Add(BuyerFields.Discriminator = Data.Builder.BuyerBuilder.BuyerTypes.Landlord)
        Dim col As New HelperClasses.EntityCollection(Of EntityClasses.BuyerEntity)
        Dim bucket As IRelationPredicateBucket = New RelationPredicateBucket(filter)
        Database.GetCollection(col, bucket)
        bucket = Nothing
        filter = Nothing
        Return col
    End Function

End Class
End Namespace
