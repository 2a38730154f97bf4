' Loads and queries bank-type lender entities through the LLBLGen adapter. GetBankLender refreshes
' one lender object in place by emptying its related collections and refetching the entity with a
' prefetch path and two via-table collections. FilterLenderCollection and GetLenders build a
' predicate expression that always pins the discriminator to the bank lender type, wrap it in a
' relation predicate bucket and let Database.GetCollection fill a new collection. The filter
' returns an empty collection without querying when no criterion is set.
Imports SD.LLBLGen.Pro.ORMSupportClasses
Imports AlneLio.RealEstate.Data.HelperClasses
Imports AlneLio.RealEstate.Data.EntityClasses

Namespace Builder
Public Class BankBuilder

    ''' <summary>
    ''' Lender must already hold its key values, since FetchEntity refills the passed object from
    ''' the row they identify.
    ''' </summary>
    Public Shared Sub GetBankLender(ByVal Lender As LenderEntity)
        ' Emptying these first means that afterwards they hold only what this fetch loads.
        Lender.File.Clear()
        Lender.Note.Clear()
        Lender.Contactreminder.Clear()
        Lender.Lien.Clear()
        Lender.Shortsalerequirement.Clear()

        ' The path is rooted at the lender type; three child paths come from ContactEntity and two
        ' from LenderEntity.
        Dim prefetch As IPrefetchPath2 = New PrefetchPath2(EntityType.LenderEntity)
        prefetch.Add(ContactEntity.PrefetchPathFile)
        prefetch.Add(ContactEntity.PrefetchPathNote)
        prefetch.Add(ContactEntity.PrefetchPathContactreminder)
        prefetch.Add(LenderEntity.PrefetchPathLien)
        prefetch.Add(LenderEntity.PrefetchPathShortsalerequirement)

        Try
            Using adapter As New AlneLio.RealEstate.Data.Firebird.DataAccessAdapter
                adapter.ConnectionString = Database.Connection
                adapter.FetchEntity(Lender, prefetch)
                ' The area and reminder collections reached through the link tables are fetched
                ' separately with their relation info instead of through the prefetch path.
                adapter.FetchEntityCollection(Lender.AreaCollectionViaContactlocations, Lender.GetRelationInfoAreaCollectionViaContactlocations)
                adapter.FetchEntityCollection(Lender.ReminderCollectionViaContactreminder, Lender.GetRelationInfoReminderCollectionViaContactreminder)
                adapter.CloseConnection()
            End Using
        Catch ex As Exception
            ' Any failure is shown to the user and swallowed, so the caller gets no exception and
            ' the lender may be only partly loaded.
            DevExpress.XtraEditors.XtraMessageBox.Show(ex.ToString, "Lender Load Error")
        End Try


    End Sub

    Public Shared Function FilterLenderCollection(ByVal LoanAmount As String, ByVal ApprovalTime As String, ByVal FundingTime As String, ByVal Points As Decimal, ByVal MinFico As Integer, ByVal MaxLTV As Decimal, ByVal DocType As String, ByVal PropertyType As String, ByVal LendingArea As String, ByVal LienPosition As String, ByVal PaymentType As String, ByVal CreditTypes As String) As EntityCollection(Of EntityClasses.LenderEntity)

        ' Comparing Points, MinFico and MaxLTV to Nothing compares them to zero, so a zero value
        ' counts as not given.
        If LoanAmount <> "" Or ApprovalTime <> "" Or FundingTime <> "" Or Points <> Nothing Or MinFico <> Nothing Or MaxLTV <> Nothing Or DocType <> "" Or PropertyType <> "" Or LendingArea <> "" Or LienPosition <> "" Or PaymentType <> "" Or CreditTypes <> "" Then
            Dim LenderFilter As New PredicateExpression()
            LenderFilter.Add(New FieldCompareValuePredicate(LenderFields.Discriminator, Nothing, ComparisonOperator.Equal, LenderBuilder.LenderTypes.Bank))

            If LoanAmount <> "" Then
                ' The amount must fall inside the lender's range: "150000" matches a lender with
                ' minimum 100000 and maximum 200000. CDec throws on non-numeric text, and nothing
                ' here catches it.
                LenderFilter.Add(New FieldCompareValuePredicate(LenderFields.Minloanamount, Nothing, ComparisonOperator.LessEqual, CDec(LoanAmount)))
                LenderFilter.Add(New FieldCompareValuePredicate(LenderFields.Maxloanamount, Nothing, ComparisonOperator.GreaterEqual, CDec(LoanAmount)))

            End If

            If ApprovalTime <> "" Then
                LenderFilter.Add(New FieldCompareValuePredicate(LenderFields.Approvaltime, Nothing, ComparisonOperator.Equal, ApprovalTime))
            End If

            If FundingTime <> "" Then
                LenderFilter.Add(New FieldCompareValuePredicate(LenderFields.Fundingtime, Nothing, ComparisonOperator.Equal, FundingTime))
            End If

            ' Keeps lenders whose points are at least the given value; MaxLTV below works the same
            ' way.
            If Points <> Nothing Then
                LenderFilter.Add(New FieldCompareValuePredicate(LenderFields.Points, Nothing, ComparisonOperator.GreaterEqual, Points))
            End If

            If MinFico <> Nothing Then
                ' Keeps lenders whose minimum score is at most the borrower's, so 680 matches a
                ' lender requiring 620.
                LenderFilter.Add(New FieldCompareValuePredicate(LenderFields.Minficoscore, Nothing, ComparisonOperator.LessEqual, MinFico))
            End If

            If MaxLTV <> Nothing Then
                LenderFilter.Add(New FieldCompareValuePredicate(LenderFields.Maxltv, Nothing, ComparisonOperator.GreaterEqual, MaxLTV))
            End If

            If DocType <> "" Then
                ' The % wrapping makes LIKE a substring match on the stored text, so "FHA" matches
                ' "VA, FHA"; the other text criteria below do the same.
                DocType = "%" & DocType & "%"
                LenderFilter.Add(New FieldLikePredicate(LenderFields.Documentation, DocType))
            End If

            If PropertyType <> "" Then
                PropertyType = "%" & PropertyType & "%"
                LenderFilter.Add(New FieldLikePredicate(LenderFields.Propertytypes, PropertyType))
            End If

            If LendingArea <> "" Then
                LendingArea = "%" & LendingArea & "%"
                LenderFilter.Add(New FieldLikePredicate(LenderFields.Lendingarea, LendingArea))
            End If

            If LienPosition <> "" Then
                LienPosition = "%" & LienPosition & "%"
                LenderFilter.Add(New FieldLikePredicate(LenderFields.Lienpositions, LienPosition))
            End If

            ' "<Null>" is treated like an empty choice and adds no condition.
            If PaymentType <> "" And PaymentType <> "<Null>" Then
                LenderFilter.Add(New FieldCompareValuePredicate(LenderFields.Paymenttype, Nothing, ComparisonOperator.Equal, PaymentType))
            End If

            If CreditTypes <> "" Then
                CreditTypes = "%" & CreditTypes & "%"
                LenderFilter.Add(New FieldLikePredicate(LenderFields.Credittypes, CreditTypes))
            End If

            Dim LenderSelectedCollection As New EntityCollection(Of EntityClasses.LenderEntity)

            ' All conditions in the expression are joined with AND, so a lender must meet every
            ' criterion given.
            Dim lenderbucket As IRelationPredicateBucket = New RelationPredicateBucket(LenderFilter)
            Database.GetCollection(LenderSelectedCollection, lenderbucket)

            lenderbucket = Nothing

            LenderFilter = Nothing

            Return LenderSelectedCollection
        Else
            Dim LenderSelectedCollection As New EntityCollection(Of EntityClasses.LenderEntity)
            Return LenderSelectedCollection
        End If

    End Function

    ''' <summary>
    ''' Returns every bank lender with no further criteria and no related data loaded.
    ''' </summary>
    Public Shared Function GetLenders() As EntityCollection(Of EntityClasses.LenderEntity)
        Dim LenderFilter As New PredicateExpression()
        LenderFilter.Add(New FieldCompareValuePredicate(LenderFields.Discriminator, Nothing, ComparisonOperator.Equal, LenderBuilder.LenderTypes.Bank))

        Dim LenderCollection As New EntityCollection(Of EntityClasses.LenderEntity)
        Dim lenderbucket As IRelationPredicateBucket = New RelationPredicateBucket(LenderFilter)
        Database.GetCollection(LenderCollection, lenderbucket)

        lenderbucket = Nothing

        LenderFilter = Nothing
        Return LenderCollection
    End Function

End Class
End Namespace
