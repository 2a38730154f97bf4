' Searches, lists and loads work-equity buyers. Every query here adds Discriminator =
' BuyerTypes.WorkEquity, so other buyer kinds never come back. The filter search builds a
' predicate from whichever arguments are set. The data loader refills one buyer's child
' collections and two related collections through a single adapter.
Imports AlneLio.RealEstate.Data.EntityClasses
Imports AlneLio.RealEstate.Data.Firebird
Imports AlneLio.RealEstate.Data.HelperClasses
Imports SD.LLBLGen.Pro.ORMSupportClasses

Namespace Builder
Public Class WorkEquityBuilder

    ''' <summary>
    ''' An argument counts as unset when it equals its type's default: 0 for the numbers,
    ''' DateTime.MinValue for the date, "" for the strings. With every argument unset, an empty
    ''' collection comes back without any query. The bounds are one-sided. Move-in date, income,
    ''' monthly payment, down payment and credit score must be at most the argument, while price
    ''' range must be at least SalesPrice. So SalesPrice 150000 keeps buyers whose price range is
    ''' 150000 or more.
    ''' </summary>
    Public Shared Function FilterWorkCollection(ByVal MoveInDate As Date, _
                                                ByVal MonthlyIncome As Decimal, _
                                                ByVal MonthlyPayment As Decimal, _
                                                ByVal SalesPrice As Decimal, _
                                                ByVal DownPayment As Decimal, _
                                                ByVal FundingType As String, _
                                                ByVal FICO As Integer, _
                                                ByVal WorkType As String) As EntityCollection(Of BuyerEntity)
        Dim workbucket As IRelationPredicateBucket
        Dim workcollection As EntityCollection(Of BuyerEntity)
        Dim workfilter As PredicateExpression

        If MoveInDate <> Nothing Or MonthlyIncome <> Nothing Or MonthlyPayment <> Nothing Or SalesPrice <> Nothing Or _
                DownPayment <> Nothing Or FundingType <> "" Or FICO <> Nothing Or WorkType <> "" Then
            workfilter = New PredicateExpression()
            ' The discriminator test is added before any optional condition, so a search that sets
            ' only FICO still returns work-equity buyers alone.
            workfilter.Add(New FieldCompareValuePredicate(BuyerFields.Discriminator, Nothing, ComparisonOperator.Equal, BuyerBuilder.BuyerTypes.WorkEquity))
            If MoveInDate <> Nothing Then
                workfilter.Add(New FieldCompareValuePredicate(BuyerFields.Moveindate, Nothing, comparisonOperator:=ComparisonOperator.LessEqual, value:=MoveInDate))
            End If

            If MonthlyIncome <> Nothing Then
                workfilter.Add(New FieldCompareValuePredicate(BuyerFields.Monthlyincome, Nothing, comparisonOperator:=ComparisonOperator.LessEqual, value:=MonthlyIncome))
            End If

            If MonthlyPayment <> Nothing Then
                workfilter.Add(New FieldCompareValuePredicate(BuyerFields.Monthlypayment, Nothing, comparisonOperator:=ComparisonOperator.LessEqual, value:=MonthlyPayment))
            End If

            If SalesPrice <> Nothing Then
                workfilter.Add(New FieldCompareValuePredicate(BuyerFields.Pricerange, Nothing, ComparisonOperator.GreaterEqual, SalesPrice))
            End If

            If DownPayment <> Nothing Then
                workfilter.Add(New FieldCompareValuePredicate(BuyerFields.Downpayment, Nothing, ComparisonOperator.LessEqual, DownPayment))
            End If

            If FundingType <> "" Then
                ' Wrapping in % makes a contains match. For example, "FHA" becomes "%FHA%", which
                ' matches any funding type holding that text.
                FundingType = "%" + FundingType + "%"
                workfilter.Add(New FieldLikePredicate(BuyerFields.Fundingtype, FundingType))
            End If

            If WorkType <> "" Then
                WorkType = "%" + WorkType + "%"
                workfilter.Add(New FieldLikePredicate(BuyerFields.Worktype, WorkType))
            End If

            If FICO <> Nothing Then
                workfilter.Add(New FieldCompareValuePredicate(BuyerFields.Creditscore, Nothing, comparisonOperator:=ComparisonOperator.LessEqual, value:=FICO))
            End If

            workcollection = New EntityCollection(Of BuyerEntity)()
            workbucket = New RelationPredicateBucket(workfilter)
            Database.GetCollection(workcollection, workbucket)

            workbucket = Nothing
            workfilter = Nothing

            Return workcollection
        Else
            Dim BuyerCollection As New EntityCollection(Of BuyerEntity)()
            Return BuyerCollection
        End If
    End Function

    ''' <summary>
    ''' Child collections are cleared first so the prefetch refills them instead of appending to
    ''' rows already there. A failure is shown in a message box and swallowed, which can leave the
    ''' buyer partly loaded.
    ''' </summary>
    Public Shared Sub GetWorkEquityData(ByVal Buyer As BuyerEntity)
        ' Clear and Free entity collections
        Buyer.Note.Clear()
        Buyer.Loanpacket.Clear()
        Buyer.File.Clear()
        Buyer.Contactreminder.Clear()
        Buyer.Residence.Clear()
        Buyer.Employment.Clear()
        Buyer.Buyercriteria.Clear()
        Buyer.Calllog.Clear()

        Dim path As New PrefetchPath2(EntityType.BuyerEntity)
        path.Add(ContactEntity.PrefetchPathFile)
        path.Add(ContactEntity.PrefetchPathNote)
        path.Add(ContactEntity.PrefetchPathCalllog)
        path.Add(ContactEntity.PrefetchPathResidence)
        path.Add(ContactEntity.PrefetchPathEmployment)
        path.Add(BuyerEntity.PrefetchPathBuyercriteria)
        path.Add(BuyerEntity.PrefetchPathLoanpacket)
        path.Add(ContactEntity.PrefetchPathContactreminder)

        Try
            ' One adapter runs all three fetches. The entity with its prefetch path comes first,
            ' then the many-to-many area and reminder collections, which are read through their
            ' relation info rather than the path.
            Using adapter As New DataAccessAdapter()
                adapter.ConnectionString = Database.Connection
                adapter.FetchEntity(Buyer, path)

                adapter.FetchEntityCollection(Buyer.AreaCollectionViaContactlocations, _
                                              Buyer.GetRelationInfoAreaCollectionViaContactlocations)

                adapter.FetchEntityCollection(Buyer.ReminderCollectionViaContactreminder, _
                                              Buyer.GetRelationInfoReminderCollectionViaContactreminder)

                adapter.CloseConnection()
            End Using

        Catch ex As Exception
            DevExpress.XtraEditors.XtraMessageBox.Show(ex.ToString, "Buyer Load Error")
        End Try
    End Sub

    ''' <summary>
    ''' Returns every work-equity buyer, with no filter other than the discriminator.
    ''' </summary>
    Public Shared Function GetBuyers() As EntityCollection(Of BuyerEntity)
        Dim filter As PredicateExpression = New PredicateExpression()
        Dim bucket As IRelationPredicateBucket

        filter.Add(New FieldCompareValuePredicate(BuyerFields.Discriminator, Nothing, ComparisonOperator.Equal, BuyerBuilder.BuyerTypes.WorkEquity))

        Dim collection As New EntityCollection(Of BuyerEntity)()
        bucket = New RelationPredicateBucket(filter)
        Database.GetCollection(collection, bucket)

        bucket = Nothing
        filter = Nothing

        Return collection
    End Function
End Class
End Namespace
