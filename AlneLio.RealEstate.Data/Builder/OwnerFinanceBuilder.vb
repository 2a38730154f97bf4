' Queries buyer entities whose discriminator marks them as owner-finance buyers, and loads one
' buyer's related records through a Firebird adapter. FilterOwnerFinanceCollection adds one
' predicate for each search argument that is not at its default. GetBuyers applies only the
' discriminator. Both pass their result collection to Database.GetCollection and then return it.
' GetBuyerData returns nothing; it refreshes, in place, the child collections of a buyer entity
' the caller already holds.
Imports AlneLio.RealEstate.Data.HelperClasses
Imports AlneLio.RealEstate.Data.EntityClasses
Imports DevExpress.XtraEditors
Namespace Builder
Public Class OwnerFinanceBuilder


    ''' <summary>
    ''' Any argument left at its default (a Nothing date, zero, or an empty string) is ignored. The
    ''' rest are ANDed with the discriminator check, because PredicateExpression.Add combines with
    ''' AND. Most numeric fields use the argument as an upper bound, but SalesPrice is a lower bound
    ''' on Pricerange: SalesPrice 150000 with MonthlyIncome 4000 keeps buyers with Pricerange &gt;=
    ''' 150000 and Monthlyincome &lt;= 4000.
    ''' </summary>
    Public Shared Function FilterOwnerFinanceCollection(ByVal MoveInDate As Date, ByVal MonthlyIncome As Decimal, ByVal MonthlyPayment As Decimal, ByVal SalesPrice As Decimal, ByVal DownPayment As Decimal, ByVal FundingType As String, ByVal FICO As Integer) As EntityCollection(Of BuyerEntity)
        ' If every argument is at its default, the query is skipped and an empty collection is
        ' returned, not every owner-finance buyer; GetBuyers is the call for that. VB compares a
        ' Nothing FundingType as equal to "", so Nothing also counts as unset.
        If MoveInDate <> Nothing Or MonthlyIncome <> 0 Or MonthlyPayment <> 0 Or SalesPrice <> 0 Or DownPayment <> 0 Or FundingType <> "" Or FICO <> 0 Then
            Dim p As New SD.LLBLGen.Pro.ORMSupportClasses.PredicateExpression
            p.Add(New SD.LLBLGen.Pro.ORMSupportClasses.FieldCompareValuePredicate(BuyerFields.Discriminator, Nothing, SD.LLBLGen.Pro.ORMSupportClasses.ComparisonOperator.Equal, BuyerBuilder.BuyerTypes.OwnerFinance))
            If MoveInDate <> Nothing Then
                p.Add(New SD.LLBLGen.Pro.ORMSupportClasses.FieldCompareValuePredicate(BuyerFields.Moveindate, Nothing, SD.LLBLGen.Pro.ORMSupportClasses.ComparisonOperator.LessEqual, MoveInDate))
            End If

            If MonthlyIncome <> 0 Then
                p.Add(New SD.LLBLGen.Pro.ORMSupportClasses.FieldCompareValuePredicate(BuyerFields.Monthlyincome, Nothing, SD.LLBLGen.Pro.ORMSupportClasses.ComparisonOperator.LessEqual, MonthlyIncome))
            End If
            If MonthlyPayment <> 0 Then
                p.Add(New SD.LLBLGen.Pro.ORMSupportClasses.FieldCompareValuePredicate(BuyerFields.Monthlypayment, Nothing, SD.LLBLGen.Pro.ORMSupportClasses.ComparisonOperator.LessEqual, MonthlyPayment))
            End If
            If SalesPrice <> 0 Then
                p.Add(New SD.LLBLGen.Pro.ORMSupportClasses.FieldCompareValuePredicate(BuyerFields.Pricerange, Nothing, SD.LLBLGen.Pro.ORMSupportClasses.ComparisonOperator.GreaterEqual, SalesPrice))
            End If
            If DownPayment <> 0 Then
                p.Add(New SD.LLBLGen.Pro.ORMSupportClasses.FieldCompareValuePredicate(BuyerFields.Downpayment, Nothing, SD.LLBLGen.Pro.ORMSupportClasses.ComparisonOperator.LessEqual, DownPayment))
            End If
            If FundingType <> "" Then
                ' Wrapping the value in % turns the LIKE into a substring match, so "cash" becomes
                ' "%cash%" and matches any funding type that contains it.
                FundingType = "%" & FundingType & "%"
                p.Add(New SD.LLBLGen.Pro.ORMSupportClasses.FieldLikePredicate(BuyerFields.Fundingtype, FundingType))
            End If

            If FICO <> 0 Then
                p.Add(New SD.LLBLGen.Pro.ORMSupportClasses.FieldCompareValuePredicate(BuyerFields.Creditscore, Nothing, SD.LLBLGen.Pro.ORMSupportClasses.ComparisonOperator.LessEqual, FICO))
            End If
            Dim Results As New EntityCollection(Of BuyerEntity)
            Dim bucket As SD.LLBLGen.Pro.ORMSupportClasses.IRelationPredicateBucket = New SD.LLBLGen.Pro.ORMSupportClasses.RelationPredicateBucket(p)
            Database.GetCollection(Results, bucket)
            bucket = Nothing
            p = Nothing
            Return Results
        Else
            Dim Results As New EntityCollection(Of BuyerEntity)
            Return Results
        End If
    End Function
    Public Shared Sub GetBuyerData(ByVal Buyer As BuyerEntity)
        ' Clearing the loaded child collections first means they hold only what the fetch below
        ' returns. If the fetch fails, they are left empty or partly filled.
        Buyer.Note.Clear()
        Buyer.Loanpacket.Clear()
        Buyer.File.Clear()
        Buyer.Contactreminder.Clear()
        Buyer.Residence.Clear()
        Buyer.Employment.Clear()
        Buyer.Buyercriteria.Clear()
        Buyer.Calllog.Clear()


        Dim myPath As New SD.LLBLGen.Pro.ORMSupportClasses.PrefetchPath2(EntityType.BuyerEntity)
        myPath.Add(ContactEntity.PrefetchPathFile)
        myPath.Add(ContactEntity.PrefetchPathNote)
        myPath.Add(ContactEntity.PrefetchPathCalllog)
        myPath.Add(ContactEntity.PrefetchPathResidence)
        myPath.Add(ContactEntity.PrefetchPathEmployment)
        myPath.Add(BuyerEntity.PrefetchPathBuyercriteria)
        myPath.Add(BuyerEntity.PrefetchPathLoanpacket)
        myPath.Add(ContactEntity.PrefetchPathContactreminder)
        Try
            Using adapter As New Data.Firebird.DataAccessAdapter
                adapter.ConnectionString = Database.Connection
                ' FetchEntity reloads the buyer by its key and fills the prefetch collections in
                ' the same call. The two collections reached through link tables are then read
                ' separately, using their relation info.
                adapter.FetchEntity(Buyer, myPath)
                adapter.FetchEntityCollection(Buyer.AreaCollectionViaContactlocations, Buyer.GetRelationInfoAreaCollectionViaContactlocations)
                adapter.FetchEntityCollection(Buyer.ReminderCollectionViaContactreminder, Buyer.GetRelationInfoReminderCollectionViaContactreminder)
                adapter.CloseConnection()
            End Using

        Catch ex As Exception
            ' The error is shown to the user and not rethrown, so callers get no signal that
            ' loading failed.
            XtraMessageBox.Show(ex.ToString, "Buyer Load Error")
        End Try
        
    End Sub

    Public Shared Function GetBuyers() As EntityCollection(Of BuyerEntity)

        Dim p As New SD.LLBLGen.Pro.ORMSupportClasses.PredicateExpression
        ' Only the discriminator filter is applied, so every owner-finance buyer comes back.
        p.Add(New SD.LLBLGen.Pro.ORMSupportClasses.FieldCompareValuePredicate(BuyerFields.Discriminator, Nothing, SD.LLBLGen.Pro.ORMSupportClasses.ComparisonOperator.Equal, BuyerBuilder.BuyerTypes.OwnerFinance))
        Dim Results As New EntityCollection(Of BuyerEntity)
        Dim bucket As SD.LLBLGen.Pro.ORMSupportClasses.IRelationPredicateBucket = New SD.LLBLGen.Pro.ORMSupportClasses.RelationPredicateBucket(p)
        Database.GetCollection(Results, bucket)
        bucket = Nothing
        p = Nothing
        Return Results
    End Function
End Class
End Namespace
