' Fills a caller's DataSet with a "Comparables" table built from the comparables typed list. One
' overload limits it to given comparable properties, the other to a row count. Both fetch through
' an adapter, name the DataSet and table, add the table and return the same DataSet. On any
' failure a message box is shown and Nothing is returned.
Imports AlneLio.RealEstate.Data.EntityClasses
Imports AlneLio.RealEstate.Data.HelperClasses
Imports AlneLio.RealEstate.Data.TypedListClasses

Imports DevExpress.XtraEditors

Public Class ComparableReportBuilder

#Region " Class Member Declarations "
#End Region

    Public Shared Function GetReportDataset(ByVal items As EntityCollection, ByVal dsComparables As DataSet) As DataSet
        Dim ct As New ComparablesTypedList
        Dim bucket As SD.LLBLGen.Pro.ORMSupportClasses.IRelationPredicateBucket
        Dim comparables As ComparablepropertyEntity

        bucket = ct.GetRelationInfo
        ' Each item adds an OR'ed id-equals predicate, so rows match any listed id; an empty
        ' collection adds none and the list is not filtered by id.
        For Each comparables In items
            bucket.PredicateExpression.AddWithOr(New SD.LLBLGen.Pro.ORMSupportClasses.FieldCompareValuePredicate(ComparablepropertyFields.Comparablepropertyid, Nothing, SD.LLBLGen.Pro.ORMSupportClasses.ComparisonOperator.Equal, comparables.Comparablepropertyid))
        Next

        Try

            Using adapter As New Firebird.DataAccessAdapter
                adapter.ConnectionString = Database.Connection
                adapter.FetchTypedList(ct.GetFieldsInfo, ct, bucket)
                adapter.CloseConnection()
            End Using

            dsComparables.DataSetName = "ComparablesReport"
            ct.TableName = "Comparables"

            ' DataSet.Tables.Add throws if a "Comparables" table already exists, which ends up in
            ' the message box below.
            dsComparables.Tables.Add(ct)


            Return dsComparables
        Catch ex As Exception
            XtraMessageBox.Show(ex.ToString(), "Comparable Load Error")
        End Try
    End Function

    Public Shared Function GetReportDataset(ByVal NumRecords As Int32, ByVal dsComparables As DataSet) As DataSet
        Dim ct As New ComparablesTypedList
        Dim bucket As SD.LLBLGen.Pro.ORMSupportClasses.IRelationPredicateBucket

        'this subroutine constructs the predicate for the datasource
        bucket = ct.GetRelationInfo

        Try

            Using adapter As New Firebird.DataAccessAdapter
                adapter.ConnectionString = Database.Connection
                ' NumRecords caps the rows returned, where 0 means no cap; False drops duplicate
                ' rows.
                adapter.FetchTypedList(ct.GetFieldsInfo, ct, bucket, NumRecords, False)
                adapter.CloseConnection()
            End Using

            dsComparables.DataSetName = "ComparableReport"
            ct.TableName = "Comparables"

            dsComparables.Tables.Add(ct)


            Return dsComparables
        Catch ex As Exception
            XtraMessageBox.Show(ex.ToString(), "Comparable Load Error")
        End Try
    End Function
End Class
