' Loads hard-money lenders through LLBLGen adapters. GetHardMoneyLender opens its own
' Data.Firebird adapter and refreshes one lender in place, together with its related records.
' FilterLenderCollection and GetLenders both start their predicate by pinning the lender
' discriminator to HardMoney, then hand it to Database.GetCollection. The discriminator value
' comes from LenderBuilder.LenderTypes, so both builders depend on that enum's values.
Imports AlneLio.RealEstate.Data.HelperClasses
Imports SD.LLBLGen.Pro.ORMSupportClasses
Imports DevExpress.XtraEditors
Imports AlneLio.RealEstate.Data.EntityClasses

Namespace Builder

    Public Class HardMoneyBuilder


        ''' <summary>
        ''' Fills the passed entity in place instead of returning a new one, so callers keep their
        ''' own reference. Errors are caught and shown in a message box rather than rethrown. A
        ''' failed load therefore returns normally, and the four prefetched collections stay empty
        ''' from the clears below.
        ''' </summary>
        Public Shared Sub GetHardMoneyLender(ByVal Lender As EntityClasses.LenderEntity)
            ' These four related collections are emptied first so that the prefetch below
            ' repopulates them instead of adding to whatever an earlier load left in them.
            Lender.File.Clear()
            Lender.Note.Clear()
            Lender.Lien.Clear()
            Lender.Contactreminder.Clear()
            ' The path is rooted at LenderEntity. File, Note and Contactreminder come from
            ' ContactEntity's paths and Lien comes from LenderEntity's. FetchEntity loads all four
            ' in the same call as the lender.
            Dim prefetch As IPrefetchPath2 = New PrefetchPath2(EntityType.LenderEntity)
            prefetch.Add(Data.EntityClasses.ContactEntity.PrefetchPathFile)
            prefetch.Add(Data.EntityClasses.ContactEntity.PrefetchPathNote)
            prefetch.Add(Data.EntityClasses.LenderEntity.PrefetchPathLien)
            prefetch.Add(Data.EntityClasses.ContactEntity.PrefetchPathContactreminder)

            Try
                Using adapter As Data.Firebird.DataAccessAdapter = New Data.Firebird.DataAccessAdapter
                    adapter.ConnectionString = Data.Database.Connection
                    adapter.FetchEntity(Lender, prefetch)
                    ' The areas reached through Contactlocations and the reminders reached through
                    ' Contactreminder are not in the prefetch path. Each is fetched separately by
                    ' its relation info, after the lender itself has been loaded.
                    adapter.FetchEntityCollection(Lender.AreaCollectionViaContactlocations, Lender.GetRelationInfoAreaCollectionViaContactlocations)
                    adapter.FetchEntityCollection(Lender.ReminderCollectionViaContactreminder, Lender.GetRelationInfoReminderCollectionViaContactreminder)

                    adapter.CloseConnection()
                End Using
            Catch ex As Exception
                ' The full exception text, stack trace included, is shown to the user, and the
                ' method then returns.
                XtraMessageBox.Show(ex.ToString, "Lender Load Error")
            End Try

        End Sub



        ''' <summary>
        ''' Works like LenderBuilder.FilterLenderCollection, but only hard-money lenders are
        ''' searched and an interest rate criterion is added. Zero, an empty string or the payment
        ''' type "<Null>" (None) means the criterion is not applied.
        ''' </summary>
        Public Shared Function FilterLenderCollection(ByVal LoanAmount As Decimal, ByVal ApprovalTime As String, ByVal FundingTime As String, ByVal Points As Decimal, ByVal MinFico As Integer, ByVal MaxLTV As Decimal, ByVal DocType As String, ByVal PropertyType As String, ByVal LendingArea As String, ByVal LienPosition As String, ByVal InterestRate As Decimal, ByVal PaymentType As String) As EntityCollection(Of EntityClasses.LenderEntity)
            ' If every criterion is at its "not applied" value, the method returns an empty
            ' collection without querying. A call with no criteria therefore finds no lenders;
            ' GetLenders is the way to get all hard-money lenders.
            If LoanAmount <> 0 Or ApprovalTime <> "" Or FundingTime <> "" Or Points <> 0 Or MinFico <> 0 Or MaxLTV <> 0 Or DocType <> "" Or PropertyType <> "" Or LendingArea <> "" Or LienPosition <> "" Or InterestRate <> 0 Or (PaymentType <> "" And PaymentType <> "<Null>") Then
                Dim filter As PredicateExpression = New PredicateExpression
                ' This is added before any optional condition, so every result is a hard-money
                ' lender (enum value 1) whatever else is searched.
                filter.Add(New FieldCompareValuePredicate(LenderFields.Discriminator, Nothing, ComparisonOperator.Equal, LenderBuilder.LenderTypes.HardMoney))
                If LoanAmount <> 0 Then
                    ' The loan amount must lie inside the lender's inclusive range. For example,
                    ' 250000 keeps a lender with minimum 100000 and maximum 500000, but drops one
                    ' whose maximum is 200000.
                    filter.Add(New FieldCompareValuePredicate(LenderFields.Minloanamount, Nothing, ComparisonOperator.LessEqual, LoanAmount))
                    filter.Add(New FieldCompareValuePredicate(LenderFields.Maxloanamount, Nothing, ComparisonOperator.GreaterEqual, LoanAmount))
                End If
                If ApprovalTime <> "" Then
                    filter.Add(New FieldCompareValuePredicate(LenderFields.Approvaltime, Nothing, ComparisonOperator.Equal, ApprovalTime))
                End If
                If FundingTime <> "" Then
                    filter.Add(New FieldCompareValuePredicate(LenderFields.Fundingtime, Nothing, ComparisonOperator.Equal, FundingTime))
                End If
                If Points <> 0 Then
                    filter.Add(New FieldCompareValuePredicate(LenderFields.Points, Nothing, ComparisonOperator.GreaterEqual, Points))
                End If
                If MinFico <> 0 Then
                    filter.Add(New FieldCompareValuePredicate(LenderFields.Minficoscore, Nothing, ComparisonOperator.LessEqual, MinFico))
                End If
                If MaxLTV <> 0 Then
                    filter.Add(New FieldCompareValuePredicate(LenderFields.Maxltv, Nothing, ComparisonOperator.GreaterEqual, MaxLTV))
                End If
                If DocType <> "" Then
                    ' Wrapping the text in % makes it a contains-match, so "Stated" matches a
                    ' stored value such as "Full, Stated". The three LIKE conditions below work
                    ' the same way.
                    DocType = "%" & DocType & "%"
                    filter.Add(New FieldLikePredicate(LenderFields.Documentation, DocType))
                End If
                If PropertyType <> "" Then
                    PropertyType = "%" & PropertyType & "%"
                    filter.Add(New FieldLikePredicate(LenderFields.Propertytypes, PropertyType))
                End If
                If LendingArea <> "" Then
                    LendingArea = "%" & LendingArea & "%"
                    filter.Add(New FieldLikePredicate(LenderFields.Lendingarea, LendingArea))
                End If
                If LienPosition <> "" Then
                    LienPosition = "%" & LienPosition & "%"
                    filter.Add(New FieldLikePredicate(LenderFields.Lienpositions, LienPosition))
                End If

                If InterestRate <> 0 Then
                    ' Keeps lenders whose stored rate is at least the argument: 12 keeps a lender
                    ' at 12.5 and drops one at 10.
                    filter.Add(New FieldCompareValuePredicate(LenderFields.Interestrate, Nothing, ComparisonOperator.GreaterEqual, InterestRate))
                End If
                If PaymentType <> "" And PaymentType <> "<Null>" Then
                    filter.Add(New FieldCompareValuePredicate(LenderFields.Paymenttype, Nothing, ComparisonOperator.Equal, PaymentType))
                End If

                Dim lenders As EntityCollection(Of EntityClasses.LenderEntity) = New EntityCollection(Of EntityClasses.LenderEntity)
                ' PredicateExpression.Add joins the conditions with AND, so a lender must satisfy
                ' the discriminator and every supplied criterion to be returned.
                Dim relations As IRelationPredicateBucket = New RelationPredicateBucket(filter)

                Database.GetCollection(lenders, relations)

                relations = Nothing
                filter = Nothing

                Return lenders
            Else
                Dim lenders As EntityCollection(Of EntityClasses.LenderEntity) = New EntityCollection(Of EntityClasses.LenderEntity)
                Return lenders
            End If
        End Function

        Public Shared Function GetLenders() As EntityCollection(Of EntityClasses.LenderEntity)
            Dim filter As PredicateExpression = New PredicateExpression
            ' Returns every hard-money lender with no other condition. This differs from
            ' FilterLenderCollection, which returns nothing when it is given no criteria.
            filter.Add(New FieldCompareValuePredicate(LenderFields.Discriminator, Nothing, ComparisonOperator.Equal, LenderBuilder.LenderTypes.HardMoney))

            Dim lenders As EntityCollection(Of EntityClasses.LenderEntity) = New EntityCollection(Of EntityClasses.LenderEntity)
            Dim relations As IRelationPredicateBucket = New RelationPredicateBucket(filter)

            Database.GetCollection(lenders, relations)

            relations = Nothing
            filter = Nothing

            Return lenders
        End Function


    End Class
End Namespace
