' Loads note-buyer lenders for the data layer. One method refreshes a single lender in place with
' its files, notes, liens and contact reminders, plus its two Via collections. Two functions
' return lender collections limited to the note-buyer discriminator value, and one of them is
' narrowed further by optional search criteria. The class keeps no state: each method either opens
' its own adapter or goes through Database.GetCollection with a predicate bucket.
Imports SD.LLBLGen.Pro.ORMSupportClasses
Imports AlneLio.RealEstate.Data.FactoryClasses
Imports AlneLio.RealEstate.Data.HelperClasses
Imports AlneLio.RealEstate.Data.Firebird
Imports AlneLio.RealEstate.Data.EntityClasses
Imports DevExpress.XtraEditors
Namespace Builder
''' <summary>
''' Every member is Shared, so callers use the class without creating an instance.
''' </summary>
Public Class NoteBuyerBuilder

#Region "Fill Lender with Object of Lists"
    ''' <summary>
    ''' Fills the lender passed in rather than returning a new one. Any exception is shown in a
    ''' message box and not rethrown, so the caller gets no error back and may be left with cleared
    ''' or partly loaded collections.
    ''' </summary>
    Public Shared Sub GetNoteBuyerLender(ByVal Lender As LenderEntity)
        ' Emptying the four prefetched collections first keeps rows from an earlier load from
        ' sitting beside the freshly fetched ones.
        Lender.File.Clear()
        Lender.Note.Clear()
        Lender.Lien.Clear()
        Lender.Contactreminder.Clear()
        Dim myprefetch As IPrefetchPath2
        ' The path is rooted at LenderEntity, and the single FetchEntity call below fills all four
        ' nodes. File, Note and Contactreminder come from ContactEntity's path members and Lien
        ' comes from LenderEntity's.
        myprefetch = New PrefetchPath2(EntityType.LenderEntity)
        myprefetch.Add(ContactEntity.PrefetchPathFile)
        myprefetch.Add(ContactEntity.PrefetchPathNote)
        myprefetch.Add(LenderEntity.PrefetchPathLien)
        myprefetch.Add(ContactEntity.PrefetchPathContactreminder)
        Try
            Using Adapter As New DataAccessAdapter
                Adapter.ConnectionString = Database.Connection
                Adapter.FetchEntity(Lender, myprefetch)
                ' The two Via collections are not in the prefetch path, so each is fetched
                ' separately using the relation info the entity supplies for it.
                Adapter.FetchEntityCollection(Lender.AreaCollectionViaContactlocations, _
                        Lender.GetRelationInfoAreaCollectionViaContactlocations())
                Adapter.FetchEntityCollection(Lender.ReminderCollectionViaContactreminder, _
                                              Lender.GetRelationInfoReminderCollectionViaContactreminder())
                Adapter.CloseConnection()
            End Using
        Catch ex As Exception
            XtraMessageBox.Show(ex.ToString, "Lender Load Error")
        End Try
    End Sub
#End Region

#Region "Filters"

    ''' <summary>
    ''' A criterion counts as absent when it equals Nothing, meaning a null or empty string or a
    ''' numeric 0. A LoanAmount, Yield, ITV, MaxLTV or MinFico of 0 is therefore treated as not
    ''' given.
    ''' </summary>
    Public Shared Function FilterLenderCollection(ByVal NoteTypes As String, ByVal CreditType As String, ByVal DealType As String, _
                            ByVal LoanAmount As Decimal, ByVal ApprovalTime As String, _
                            ByVal FundingTime As String, ByVal MinFico As Integer, _
                            ByVal MaxLTV As Decimal, ByVal PropertyType As String, _
                            ByVal LendingArea As String, _
                            ByVal LienPosition As String, ByVal Yield As Decimal, ByVal ITV As Decimal, ByVal PaymentType As String) _
                            As EntityCollection(Of LenderEntity)

        ' When every criterion is absent, this returns an empty collection rather than all note
        ' buyers; GetLenders gives the full list.
        If LoanAmount <> Nothing Or CreditType <> Nothing Or _
        ApprovalTime <> Nothing Or DealType <> Nothing Or FundingTime <> Nothing Or _
        NoteTypes <> Nothing Or MinFico <> Nothing Or MaxLTV <> Nothing Or _
        PropertyType <> Nothing Or LendingArea <> Nothing Or LienPosition <> Nothing Or Yield <> Nothing Or _
        ITV <> Nothing Or PaymentType <> Nothing Then
            Dim myLenderCollection As EntityCollection(Of LenderEntity)
            Dim myBucket As IRelationPredicateBucket
            Dim myFilter As PredicateExpression = New PredicateExpression
            ' Each predicate added to myFilter is AND-ed, so a lender must meet every supplied
            ' criterion as well as this discriminator match.
            myFilter.Add(New FieldCompareValuePredicate(LenderFields.Discriminator, Nothing, ComparisonOperator.Equal, LenderBuilder.LenderTypes.NoteBuyer))
            ' The loan amount must fall inside the lender's range. For example, 150000 matches a
            ' lender with Minloanamount 100000 and Maxloanamount 200000, but not one whose minimum
            ' is 160000.
            If LoanAmount <> Nothing Then
                myFilter.Add(New FieldCompareValuePredicate(LenderFields.Minloanamount, Nothing, ComparisonOperator.LessEqual, LoanAmount))
                myFilter.Add(New FieldCompareValuePredicate(LenderFields.Maxloanamount, Nothing, ComparisonOperator.GreaterEqual, LoanAmount))
            End If
            If ApprovalTime <> Nothing Then
                myFilter.Add(New FieldCompareValuePredicate(LenderFields.Approvaltime, Nothing, ComparisonOperator.Equal, ApprovalTime))
            End If
            ' Yield and ITV keep lenders whose stored value is at or below the one passed. For
            ' example, Yield 9 keeps a lender storing 8 and drops one storing 10.
            If Yield <> Nothing Then
                myFilter.Add(New FieldCompareValuePredicate(LenderFields.Yield, Nothing, ComparisonOperator.LessEqual, Yield))
            End If
            If ITV <> Nothing Then
                myFilter.Add(New FieldCompareValuePredicate(LenderFields.Itv, Nothing, ComparisonOperator.LessEqual, ITV))
            End If
            If FundingTime <> Nothing Then
                myFilter.Add(New FieldCompareValuePredicate(LenderFields.Fundingtime, Nothing, ComparisonOperator.Equal, FundingTime))
            End If
            If MinFico <> Nothing Then
                ' Keeps lenders whose stored minimum FICO is at or below the value passed.
                myFilter.Add(New FieldCompareValuePredicate(LenderFields.Minficoscore, Nothing, ComparisonOperator.LessEqual, MinFico))
            End If
            ' This runs in the opposite direction to the FICO check: a lender is kept when its
            ' stored Maxltv is at or above the request. For example, a request of 80 keeps 90 and
            ' drops 75.
            If MaxLTV <> Nothing Then
                myFilter.Add(New FieldCompareValuePredicate(LenderFields.Maxltv, Nothing, ComparisonOperator.GreaterEqual, MaxLTV))
            End If
            If PropertyType <> Nothing Then
                ' List-like text fields are matched as substrings: "X" becomes "%X%" and matches
                ' any stored value containing X. The parameter is ByVal, so the caller's string is
                ' unchanged.
                PropertyType = "%" + PropertyType + "%"
                myFilter.Add(New FieldLikePredicate(LenderFields.Propertytypes, PropertyType))
            End If
            If LendingArea <> Nothing Then
                LendingArea = "%" + LendingArea + "%"
                myFilter.Add(New FieldLikePredicate(LenderFields.Lendingarea, LendingArea))
            End If
            If LienPosition <> Nothing Then
                LienPosition = "%" + LienPosition + "%"
                myFilter.Add(New FieldLikePredicate(LenderFields.Lienpositions, LienPosition))
            End If
            If CreditType <> Nothing Then
                CreditType = "%" + CreditType + "%"
                myFilter.Add(New FieldLikePredicate(LenderFields.Credittypes, CreditType))
            End If
            If NoteTypes <> Nothing Then
                NoteTypes = "%" + NoteTypes + "%"
                myFilter.Add(New FieldLikePredicate(LenderFields.Notetypes, NoteTypes))
            End If

            If DealType <> Nothing Then
                DealType = "%" + DealType + "%"
                myFilter.Add(New FieldLikePredicate(LenderFields.Dealtypes, DealType))
            End If

            ' Payment type must match exactly, like approval and funding time, unlike the
            ' LIKE-matched fields above.
            If PaymentType <> Nothing Then
                myFilter.Add(New FieldCompareValuePredicate(LenderFields.Paymenttype, Nothing, ComparisonOperator.Equal, PaymentType))
            End If
            myLenderCollection = New EntityCollection(Of LenderEntity)

            myBucket = New RelationPredicateBucket(myFilter)
            ' Database.GetCollection fills myLenderCollection with the lenders that satisfy the
            ' bucket's predicate.
            Database.GetCollection(myLenderCollection, myBucket)

            myBucket = Nothing
            myFilter = Nothing

            Return myLenderCollection

        Else
            ' A new empty collection is returned, never Nothing, so callers can iterate or bind
            ' without a null check.
            Dim myLenderCollection As New EntityCollection(Of LenderEntity)
            Return myLenderCollection
        End If
    End Function

#End Region

#Region "Get All Lenders"
    ''' <summary>
    ''' Uses the same discriminator predicate as FilterLenderCollection and nothing else, making it
    ''' the unfiltered counterpart.
    ''' </summary>
    Public Shared Function GetLenders() As EntityCollection(Of LenderEntity)
        Dim myLenderCollection As EntityCollection(Of LenderEntity)
        Dim myBucket As IRelationPredicateBucket
        Dim myFilter As PredicateExpression = New PredicateExpression
        myFilter.Add(New FieldCompareValuePredicate(LenderFields.Discriminator, Nothing, ComparisonOperator.Equal, LenderBuilder.LenderTypes.NoteBuyer))
        myLenderCollection = New EntityCollection(Of LenderEntity)
        myBucket = New RelationPredicateBucket(myFilter)
        Database.GetCollection(myLenderCollection, myBucket)
        myBucket = Nothing
        myFilter = Nothing
        Return myLenderCollection
    End Function
#End Region

End Class
End Namespace
