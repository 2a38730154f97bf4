' Loads and searches private lenders. GetPrivateLender refills one lender with its files, notes,
' liens, reminders and call logs on a single adapter. It then makes two more fetches for the areas
' and reminders reached through link tables. FilterLenderCollection turns optional search criteria
' into one AND-combined predicate limited to the private lender discriminator, and GetLenders
' applies that discriminator alone.
Imports SD.LLBLGen.Pro.ORMSupportClasses
Imports DevExpress.XtraEditors
Imports AlneLio.RealEstate.Data.HelperClasses
Imports AlneLio.RealEstate.Data.Builder

Imports AlneLio.RealEstate.Data.EntityClasses

Namespace Builder


Public Class PrivateLenderBuilder


    Public Shared Sub GetPrivateLender(ByVal Lender As LenderEntity)

        ' The collections are emptied before the prefetch so that, afterwards, they hold only rows
        ' from this fetch.
        Lender.File.Clear()
        Lender.Note.Clear()
        Lender.Contactreminder.Clear()
        Lender.Calllog.Clear()


        Dim prefetch As IPrefetchPath2 = New PrefetchPath2(EntityType.LenderEntity)
        prefetch.Add(ContactEntity.PrefetchPathFile)
        prefetch.Add(ContactEntity.PrefetchPathNote)
        prefetch.Add(LenderEntity.PrefetchPathLien)
        prefetch.Add(ContactEntity.PrefetchPathContactreminder)
        prefetch.Add(ContactEntity.PrefetchPathCalllog)
        Try
            ' One adapter runs the main fetch and then the two link-table fetches, for areas via
            ' contact locations and for reminders via contact reminders. These extra collections
            ' are filled only if the entity fetch did not throw.
            Using adapter As New Firebird.DataAccessAdapter()
                'Setup the Connection
                adapter.ConnectionString = Database.Connection

                'Do the load
                adapter.FetchEntity(Lender, prefetch)

                'now we need to grab the FUCKING related Area Collection
                adapter.FetchEntityCollection(Lender.AreaCollectionViaContactlocations, Lender.GetRelationInfoAreaCollectionViaContactlocations())


                'Same with Reminders

                adapter.FetchEntityCollection(Lender.ReminderCollectionViaContactreminder, Lender.GetRelationInfoReminderCollectionViaContactreminder())

                adapter.CloseConnection()
            End Using
        Catch ex As Exception
            XtraMessageBox.Show(ex.ToString, "Lender Load Error")
        End Try


    End Sub
    ''' <summary>
    ''' Every criterion is optional, and zero or an empty string means it is unused. If all twelve
    ''' are unused, the method returns an empty collection without querying, rather than every
    ''' private lender.
    ''' </summary>
    Public Shared Function FilterLenderCollection(ByVal LoanAmount As Decimal, ByVal ApprovalTime As String, ByVal FundingTime As String, ByVal PrivateType As String, ByVal MinFico As Integer, ByVal MaxLTV As Decimal, ByVal PaymentType As String, ByVal PropertyType As String, ByVal LendingArea As String, ByVal MonthlyIncome As Decimal, ByVal LienPosition As String, ByVal InterestRate As Decimal) As EntityCollection(Of LenderEntity)
        If LoanAmount <> 0 Or ApprovalTime <> "" Or FundingTime <> "" Or _
            PrivateType <> "" Or MinFico <> 0 Or _
            MaxLTV <> 0 Or PaymentType <> "" Or PropertyType <> "" Or LendingArea <> "" Or _
            MonthlyIncome <> 0 Or LienPosition <> "" Or InterestRate <> 0 Then


            'Insert Where Conditions Below this line
            Dim filter As New PredicateExpression

            'Default to type
            filter.Add(LenderFields.Discriminator = LenderBuilder.LenderTypes.PrivateLender)

            'Logic for Loan Amount
            If LoanAmount <> 0 Then
                ' Keeps lenders whose loan range contains the amount. For example, 150000 passes a
                ' lender with Minloanamount 100000 and Maxloanamount 200000, but not one with
                ' Maxloanamount 120000.
                filter.Add(LenderFields.Minloanamount <= LoanAmount)
                filter.Add(LenderFields.Maxloanamount >= LoanAmount)
            End If
            If MonthlyIncome <> 0 Then
                ' Keeps lenders whose Grosssalary requirement is at or below the borrower's
                ' monthly income.
                filter.Add(LenderFields.Grosssalary <= MonthlyIncome)
            End If
            If ApprovalTime <> "" Then
                filter.Add(LenderFields.Approvaltime = ApprovalTime)
            End If

            If FundingTime <> "" Then
                filter.Add(LenderFields.Fundingtime = FundingTime)
            End If

            If PrivateType <> "" Then
                ' A search for Both accepts lenders marked Cash, Credit or Both. Cash or Credit
                ' matches only that exact value, so a lender marked Both is not returned for them.
                If PrivateType = "Both" Then
                    filter.Add(New PredicateExpression(LenderFields.Privatetype = "Cash").AddWithOr(LenderFields.Privatetype = "Credit").AddWithOr(LenderFields.Privatetype = "Both"))
                Else
                    filter.Add(LenderFields.Privatetype = PrivateType)
                End If
            End If


            If MinFico <> 0 Then
                ' Keeps lenders whose minimum score is at or below the borrower's. For example,
                ' 680 keeps a lender with Minficoscore 650.
                filter.Add(LenderFields.Minficoscore <= MinFico)
            End If

            If MaxLTV <> 0 Then
                ' Keeps lenders that allow at least the requested loan-to-value.
                filter.Add(LenderFields.Maxltv >= MaxLTV)
            End If

            If PaymentType <> "" Then
                filter.Add(LenderFields.Paymenttype = PaymentType)
            End If

            If PropertyType <> "" Then
                ' Wrapping the value in % makes this a substring match against the stored list.
                ' For example, Condo becomes %Condo% and matches a field such as SFR, Condo.
                PropertyType = "%" & PropertyType & "%"
                filter.Add(LenderFields.Propertytypes Like PropertyType)
            End If

            If LendingArea <> "" Then
                LendingArea = "%" & LendingArea & "%"
                filter.Add(LenderFields.Lendingarea Like LendingArea)
            End If
            If LienPosition <> "" Then
                LienPosition = "%" & LienPosition & "%"
                filter.Add(LenderFields.Lienpositions Like LienPosition)
            End If
            If InterestRate <> 0 Then
                ' Keeps lenders whose rate is at or above the given rate.
                filter.Add(LenderFields.Interestrate >= InterestRate)
            End If
            Dim lenders As New EntityCollection(Of LenderEntity)
            Dim filterbucket As IRelationPredicateBucket = New RelationPredicateBucket(filter)
            Database.GetCollection(lenders, filterbucket)

            filterbucket = Nothing

            filter = Nothing

            Return lenders

        Else
            Dim lenders As New EntityCollection(Of LenderEntity)

            Return lenders
        End If
    End Function
    ''' <summary>
    ''' Returns every private lender, with no criteria beyond the discriminator.
    ''' </summary>
    Public Shared Function GetLenders() As EntityCollection(Of LenderEntity)

        Dim filter As New PredicateExpression
        filter.Add(LenderFields.Discriminator = LenderBuilder.LenderTypes.PrivateLender)

        Dim lenders As New EntityCollection(Of LenderEntity)
        Dim filterbucket As IRelationPredicateBucket = New RelationPredicateBucket(filter)

        Database.GetCollection(lenders, filterbucket)

        filterbucket = Nothing
        filter = Nothing

        Return lenders

    End Function

End Class
End Namespace
