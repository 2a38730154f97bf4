Imports AlneLio.RealEstate.Data.HelperClasses
Imports AlneLio.RealEstate.Data.EntityClasses
Imports AlneLio.RealEstate.Data.TypedListClasses
Imports FirebirdSql.Data.FirebirdClient
Imports AlneLio.RealEstate.Data.Firebird
Imports DevExpress.XtraEditors
Imports SD.LLBLGen.Pro.ORMSupportClasses

''' <summary>
''' Builds the seller report dataset from sellers and their properties.
''' </summary>
Public Class SellerReportBuilder

    ''' <summary>
    ''' Every element of items must be a SellerEntity. The cast in the loop below happens outside
    ''' the Try, so a wrong type reaches the caller.
    ''' </summary>
    Public Shared Function GetReportDataset(ByVal items As EntityCollection, ByVal dsSellers As System.Data.DataSet) As System.Data.DataSet

        Dim seller As SellerEntity
        Dim sid As IRelationPredicateBucket
        Dim row As Integer


        ' create a typed list for the property data
        Dim listProperty As New PropertyTypedList
        Dim pid As IRelationPredicateBucket

        ' create a typed list for the seller data
        Dim listSeller As New SellerTypedList(True)


        pid = listProperty.GetRelationInfo

        sid = listSeller.GetRelationInfo


        ' The join to Propertyowner gives each seller row a Propertyid, and those values later
        ' select the properties.
        sid.Relations.Add(SellerEntity.Relations.PropertyownerEntityUsingSeller)


        For Each seller In items
            sid.PredicateExpression.AddWithOr(New FieldCompareValuePredicate(SellerFields.Sellerid, Nothing, ComparisonOperator.Equal, seller.Sellerid))
        Next


        ' retrieve the data
        Try
            Using adapter As New DataAccessAdapter
                adapter.ConnectionString = Database.Connection

                If items.Count > 0 Then
                    adapter.FetchTypedList(listSeller.GetFieldsInfo(), listSeller, sid)
                End If

                ' The property filter is built from the fetched seller rows, so it must come after
                ' the seller fetch.
                For row = 0 To listSeller.Rows.Count - 1
                    pid.PredicateExpression.AddWithOr(New FieldCompareValuePredicate(PropertyleadFields.Propertyid, Nothing, ComparisonOperator.Equal, listSeller.Rows(row).Item("Propertyid")))
                Next

                ' Fetch data FROM the database directly into the table filtered by the predicate bucket.
                If listSeller.Rows.Count > 0 Then
                    adapter.FetchTypedList(listProperty.GetFieldsInfo(), listProperty, pid)
                End If


                adapter.CloseConnection()

            End Using


            ' Set the dataset name
            dsSellers.DataSetName = "SellerReport"

            ' set the table names and append the tables to the dataset
            listProperty.TableName = "Properties"
            ' The relation below looks up these tables by name. With constraints off, a Propertyid
            ' may repeat across seller rows and properties without a seller are allowed.
            listSeller.TableName = "Sellers"
            dsSellers.Tables.Add(listProperty)
            dsSellers.Tables.Add(listSeller)
            'Create relations
            dsSellers.Relations.Add("Seller Properties", dsSellers.Tables("Sellers").Columns("Propertyid"), dsSellers.Tables("Properties").Columns("Propertyleadid"), False)


            Return dsSellers


        Catch ex As Exception
            ' After the message no Return runs, so the caller receives Nothing.
            XtraMessageBox.Show(ex.ToString, "Seller Load Error")

        End Try


    End Function


    ''' <summary>
    ''' DataSet is a reference type, so tables added here are visible to the caller even though it
    ''' is passed ByVal. This overload does not set DataSetName, and on failure the caller only sees
    ''' the message.
    ''' </summary>
    Public Shared Sub GetReportDataset(ByVal NumRecords As Integer, ByVal dsSellers As System.Data.DataSet)

        Dim row As Integer

        ' create a typed list for the property data
        Dim listProperty As New PropertyTypedList
        Dim pid As IRelationPredicateBucket

        ' create a typed list for the seller data
        Dim listSeller As New SellerTypedList(True)

        Dim sid As IRelationPredicateBucket

        pid = listProperty.GetRelationInfo

        sid = listSeller.GetRelationInfo

        sid.Relations.Add(SellerEntity.Relations.PropertyownerEntityUsingSeller)

        ' retrieve the data
        Try
            Using adapter As New DataAccessAdapter
                adapter.ConnectionString = Database.Connection

                ' NumRecords limits the seller rows fetched, and False drops duplicate rows.
                adapter.FetchTypedList(listSeller.GetFieldsInfo(), listSeller, sid, NumRecords, False)

                ' Depends on the seller rows fetched above. If none come back, no terms are added.
                For row = 0 To listSeller.Rows.Count - 1
                    pid.PredicateExpression.AddWithOr(New FieldCompareValuePredicate(PropertyleadFields.Propertyid, Nothing, ComparisonOperator.Equal, listSeller.Rows(row).Item("Propertyid")))
                Next
                ' Fetch data FROM the database directly into the table filtered by the predicate bucket.
                adapter.FetchTypedList(listProperty.GetFieldsInfo(), listProperty, pid, False)

                adapter.CloseConnection()

            End Using


            ' set the table names and append the tables to the dataset
            listProperty.TableName = "Properties"
            listSeller.TableName = "Sellers"
            dsSellers.Tables.Add(listProperty)
            dsSellers.Tables.Add(listSeller)

            'Create relations
            dsSellers.Relations.Add("Seller Properties", dsSellers.Tables("Sellers").Columns("Propertyid"), dsSellers.Tables("Properties").Columns("Propertyleadid"), False)


        Catch ex As Exception
            XtraMessageBox.Show(ex.ToString, "Seller Load Error")

        End Try


    End Sub

End Class
