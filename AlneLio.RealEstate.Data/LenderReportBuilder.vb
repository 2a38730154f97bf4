' Fills a caller's DataSet with a "Lenders" table from the lenders typed list. The first overload
' restricts it to given lenders, the second to a row count. Both fetch, name the DataSet and
' table, add it and return the same DataSet. Errors show a message box and return Nothing.
Imports AlneLio.RealEstate.Data.EntityClasses
Imports AlneLio.RealEstate.Data.HelperClasses
Imports AlneLio.RealEstate.Data.TypedListClasses

Imports DevExpress.XtraEditors

Public Class LenderReportBuilder

#Region " Class Member Declarations "
#End Region

    Public Shared Function GetReportDataset(ByVal items As EntityCollection, ByVal dsLenders As DataSet) As DataSet
        Dim lt As New LendersTypedList
        Dim bucket As SD.LLBLGen.Pro.ORMSupportClasses.IRelationPredicateBucket
        Dim lenders As LenderEntity

        bucket = lt.GetRelationInfo
        For Each lenders In items
            ' Lender ids are OR'ed together; with no items no id filter is applied, and items that
            ' are not LenderEntity fail the loop's cast.
            bucket.PredicateExpression.AddWithOr(New SD.LLBLGen.Pro.ORMSupportClasses.FieldCompareValuePredicate(LenderFields.Lenderid, Nothing, SD.LLBLGen.Pro.ORMSupportClasses.ComparisonOperator.Equal, lenders.Lenderid))
        Next

        Try

            Using adapter As New Firebird.DataAccessAdapter
                adapter.ConnectionString = Database.Connection
                adapter.FetchTypedList(lt.GetFieldsInfo, lt, bucket)
                adapter.CloseConnection()
            End Using

            dsLenders.DataSetName = "LenderReport"
            lt.TableName = "Lenders"

            ' Adding fails if the DataSet already holds a "Lenders" table.
            dsLenders.Tables.Add(lt)


            Return dsLenders
        Catch ex As Exception
            XtraMessageBox.Show(ex.ToString(), "Lender Load Error")
        End Try
    End Function

    Public Shared Function GetReportDataset(ByVal NumRecords As Int32, ByVal dsLenders As DataSet) As DataSet
        Dim lt As New LendersTypedList
        Dim bucket As SD.LLBLGen.Pro.ORMSupportClasses.IRelationPredicateBucket

        'this subroutine constructs the predicate for the datasource
        bucket = lt.GetRelationInfo

        Try

            Using adapter As New Firebird.DataAccessAdapter
                adapter.ConnectionString = Database.Connection
                ' NumRecords limits the rows, 0 meaning unlimited; False filters out duplicate
                ' rows.
                adapter.FetchTypedList(lt.GetFieldsInfo, lt, bucket, NumRecords, False)
                adapter.CloseConnection()
            End Using

            dsLenders.DataSetName = "LenderReport"
            lt.TableName = "Lenders"

            dsLenders.Tables.Add(lt)


            Return dsLenders
        Catch ex As Exception
            XtraMessageBox.Show(ex.ToString(), "Lender Load Error")
        End Try
    End Function
End Class
