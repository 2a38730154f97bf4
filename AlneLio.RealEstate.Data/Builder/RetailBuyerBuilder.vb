' Queries retail-type buyer records. FilterRetailCollection combines each set criterion with the
' retail discriminator, GetBuyers returns all retail rows, and GetRetailBuyerData reloads one
' buyer with its child records through its own Firebird adapter. Both queries go through
' Database.GetCollection with a RelationPredicateBucket. The reload clears the buyer's child
' collections before fetching, so that order matters.
Imports SD.LLBLGen.Pro.ORMSupportClasses
Imports AlneLio.RealEstate.Data.HelperClasses

Namespace Builder
Public Class RetailBuyerBuilder
    Public Shared Function FilterRetailCollection(ByVal MoveInDate As Date, _
                                                ByVal MonthlyIncome As Decimal, _
                                                ByVal MonthlyPayment As Decimal, _
                                                ByVal SalesPrice As Decimal, _
                                                 ByVal DownPayment As Decimal, _
                                                 ByVal FundingType As String, _
                                                 ByVal FICO As Integer) As HelperClasses.EntityCollection(Of EntityClasses.BuyerEntity)
        ' MoveInDate counts as unset when it equals Nothing, which for a Date is its default of
        ' midnight on 1 January of year 1. With every argument unset, no query runs and an empty
        ' collection is returned.
        If MoveInDate <> Nothing Or MonthlyIncome <> 0 Or MonthlyPayment <> 0 Or SalesPrice <> 0 Or DownPayment <> 0 Or FundingType <> "" Or FICO <> 0 Then
            Dim filter As PredicateExpression = New PredicateExpression
            filter.Add(BuyerFields.Discriminator = Data.Builder.BuyerBuilder.BuyerTypes.Retail)

            'MoveInDate (greater than or equal)
            If MoveInDate <> Nothing Then
                ' Keeps buyers whose Moveindate is on or before the given date: asking for 1 March
                ' keeps a buyer moving in on 15 February and drops one moving in on 10 March.
                filter.Add(BuyerFields.Moveindate <= MoveInDate)
            End If
            'MonthlyIncome (greater than or equal)
            If MonthlyIncome <> 0 Then
                ' Income, payment, down payment and credit score all test stored value <=
                ' argument, so 0 can never act as a real bound and always means skip.
                filter.Add(BuyerFields.Monthlyincome <= MonthlyIncome)
            End If
            'MonthlyPayment (greater than or equal)
            If MonthlyPayment <> 0 Then
                filter.Add(BuyerFields.Monthlypayment <= MonthlyPayment)
            End If
            'SalesPrice (less than or equal)
            If SalesPrice <> 0 Then
                ' Keeps buyers whose Pricerange reaches the sales price: 150000 keeps 180000 and
                ' drops 140000.
                filter.Add(BuyerFields.Pricerange >= SalesPrice)
            End If
            'DownPayment (greater than or equal)
            If DownPayment <> 0 Then
                filter.Add(BuyerFields.Downpayment <= DownPayment)
            End If
            'Funding Type
            If FundingType <> "" Then
                ' The leading and trailing % turn the LIKE into a substring search, so "cash" also
                ' matches "all cash".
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

    Public Shared Sub GetRetailBuyerData(ByVal Buyer As EntityClasses.BuyerEntity)
        ' A Nothing Buyer returns quietly, before anything is cleared or fetched.
        If Buyer Is Nothing Then Exit Sub
        ' Emptying these eight collections first means that after the fetch they hold only freshly
        ' loaded children.
        Buyer.Note.Clear()
        Buyer.Loanpacket.Clear()
        Buyer.File.Clear()
        Buyer.Contactreminder.Clear()
        Buyer.Residence.Clear()
        Buyer.Employment.Clear()
        Buyer.Buyercriteria.Clear()
        Buyer.Calllog.Clear()

        ' Nodes from ContactEntity and BuyerEntity share one path rooted at ContactEntity, so one
        ' FetchEntity call loads all of them.
        Dim prefetchPath As IPrefetchPath2 = New PrefetchPath2(EntityType.ContactEntity)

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
                ' Buyer is refetched in place with its prefetched children. Areas via
                ' Contactlocations and reminders via Contactreminder then come from separate
                ' collection fetches.
                adapter.FetchEntity(Buyer, prefetchPath)
                adapter.FetchEntityCollection(Buyer.AreaCollectionViaContactlocations, Buyer.GetRelationInfoAreaCollectionViaContactlocations())
                adapter.FetchEntityCollection(Buyer.ReminderCollectionViaContactreminder, Buyer.GetRelationInfoReminderCollectionViaContactreminder())
                adapter.CloseConnection()
            End Using
        Catch ex As Exception
            ' A failure only produces a message box. The method still returns normally, possibly
            ' with Buyer partly loaded.
            DevExpress.XtraEditors.XtraMessageBox.Show(ex.ToString, "Buyer Load Error")
        End Try
    End Sub

    ''' <summary>
    ''' Returns every retail buyer, with no further criteria applied.
    ''' </summary>
    Public Shared Function GetBuyers() As HelperClasses.EntityCollection(Of EntityClasses.BuyerEntity)
        Dim filter As PredicateExpression = New PredicateExpression
        filter.Add(BuyerFields.Discriminator = Data.Builder.BuyerBuilder.BuyerTypes.Retail)
        Dim col As New HelperClasses.EntityCollection(Of EntityClasses.BuyerEntity)
        Dim bucket As IRelationPredicateBucket = New RelationPredicateBucket(filter)
        Database.GetCollection(col, bucket)
        bucket = Nothing
        filter = Nothing
        Return col
    End Function

End Class
End Namespace
