' Queries lender entities either by type or by search criteria, and defines the type enum used as
' the lender discriminator. GetLenders restricts results to one LenderTypes value.
' FilterLenderCollection turns each supplied criterion into an ANDed predicate across lenders of
' every type. Both fill a new collection through Database.GetCollection. HardMoneyBuilder reuses
' LenderTypes.HardMoney and follows the same filter pattern for hard-money lenders.
Imports AlneLio.RealEstate.Data.HelperClasses
Imports SD.LLBLGen.Pro.ORMSupportClasses


Namespace Builder


    Public Class LenderBuilder

        ''' <summary>
        ''' The discriminator is compared with the enum value; for example, LenderTypes.NoteBuyer is
        ''' 2. Only lenders stored with that type are returned, and the collection is empty if none
        ''' match.
        ''' </summary>
        Public Shared Function GetLenders(ByVal type As LenderTypes) As EntityCollection(Of EntityClasses.LenderEntity)
            Dim filter As PredicateExpression = New PredicateExpression
            filter.Add(New FieldCompareValuePredicate(LenderFields.Discriminator, Nothing, ComparisonOperator.Equal, type))

            Dim lenders As EntityCollection(Of EntityClasses.LenderEntity) = New EntityCollection(Of EntityClasses.LenderEntity)
            Dim relations As IRelationPredicateBucket = New RelationPredicateBucket(filter)

            Database.GetCollection(lenders, relations)

            relations = Nothing
            filter = Nothing

            Return lenders
        End Function

        ''' <summary>
        ''' Zero, an empty string or the payment type "<Null>" (None) means "don't filter on this
        ''' criterion", and all added predicates must hold together. Lenders of every type are
        ''' searched, because no discriminator condition is added here.
        ''' </summary>
        Public Shared Function FilterLenderCollection(ByVal LoanAmount As Decimal, ByVal ApprovalTime As String, ByVal FundingTime As String, ByVal Points As Decimal, ByVal MinFico As Integer, ByVal MaxLTV As Decimal, ByVal DocType As String, ByVal PropertyType As String, ByVal LendingArea As String, ByVal LienPosition As String, ByVal LoanTerms As String, ByVal PaymentType As String, ByVal CreditTypes As String) As EntityCollection(Of EntityClasses.LenderEntity)
            ' Returns an empty collection without a database call when no criterion is set, rather
            ' than returning all lenders. CreditTypes and LoanTerms count as criteria here, but
            ' the hard-money filter has no counterpart for them.
            If LoanAmount <> 0 Or ApprovalTime <> "" Or FundingTime <> "" Or Points <> 0 Or MinFico <> 0 Or MaxLTV <> 0 Or DocType <> "" Or PropertyType <> "" Or LendingArea <> "" Or LienPosition <> "" Or LoanTerms <> "" Or (PaymentType <> "" And PaymentType <> "<Null>") Or CreditTypes <> "" Then
                Dim filter As PredicateExpression = New PredicateExpression
                If LoanAmount <> 0 Then
                    ' Both bounds are inclusive, so a loan amount of 100000 keeps a lender whose
                    ' minimum is exactly 100000.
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
                    ' This matches lenders whose stored value is at least the argument, and the
                    ' same holds for the LTV condition below. The FICO condition keeps lenders
                    ' whose minimum score is at most the borrower's score.
                    filter.Add(New FieldCompareValuePredicate(LenderFields.Points, Nothing, ComparisonOperator.GreaterEqual, Points))
                End If
                If MinFico <> 0 Then
                    ' A borrower score of 680 keeps a lender that requires 640 and drops one that
                    ' requires 700.
                    filter.Add(New FieldCompareValuePredicate(LenderFields.Minficoscore, Nothing, ComparisonOperator.LessEqual, MinFico))
                End If
                If MaxLTV <> 0 Then
                    filter.Add(New FieldCompareValuePredicate(LenderFields.Maxltv, Nothing, ComparisonOperator.GreaterEqual, MaxLTV))
                End If
                If DocType <> "" Then
                    ' The % wrappers give a substring match, so the text can also match inside a
                    ' longer word in the stored value, not only a whole entry.
                    DocType = "%" & DocType & "%"
                    filter.Add(New FieldLikePredicate(LenderFields.Documentation, DocType))
                End If
                If PropertyType <> "" Then
                    PropertyType = "%" & PropertyType & "%"
                    filter.Add(New FieldLikePredicate(LenderFields.Propertytypes, PropertyType))
                End If
                If CreditTypes <> "" Then
                    CreditTypes = "%" & CreditTypes & "%"
                    filter.Add(New FieldLikePredicate(LenderFields.Credittypes, CreditTypes))
                End If
                If LendingArea <> "" Then
                    LendingArea = "%" & LendingArea & "%"
                    filter.Add(New FieldLikePredicate(LenderFields.Lendingarea, LendingArea))
                End If
                If LienPosition <> "" Then
                    LienPosition = "%" & LienPosition & "%"
                    filter.Add(New FieldLikePredicate(LenderFields.Lienpositions, LienPosition))
                End If
                ' "<Null>" is the "None" choice, so it is excluded along with the empty string,
                ' and then no payment-type condition is added.
                If PaymentType <> "" And PaymentType <> "<Null>" Then
                    filter.Add(New FieldCompareValuePredicate(LenderFields.Paymenttype, Nothing, ComparisonOperator.Equal, PaymentType))
                End If
                If LoanTerms <> "" Then
                    ' LoanTerms is not wrapped in %, so it is compared as a whole string against
                    ' Loanterm with GreaterEqual. The ordering follows the database's comparison
                    ' for that column.
                    filter.Add(New FieldCompareValuePredicate(LenderFields.Loanterm, Nothing, ComparisonOperator.GreaterEqual, LoanTerms))
                End If

                ' A fresh collection is created on each call, so results never mix with those of
                ' an earlier search.
                Dim lenders As EntityCollection(Of EntityClasses.LenderEntity) = New EntityCollection(Of EntityClasses.LenderEntity)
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

        ''' <summary>
        ''' Declaration order fixes the values: Bank 0, HardMoney 1, NoteBuyer 2, PrivateLender 3.
        ''' [Private] is an alias that shares 3, so filtering by either name selects the same
        ''' lenders.
        ''' </summary>
        Public Enum LenderTypes
            Bank
            HardMoney
            NoteBuyer
            PrivateLender
            [Private] = PrivateLender
        End Enum

    End Class
End Namespace
