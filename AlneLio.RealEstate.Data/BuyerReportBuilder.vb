' Builds a buyer report DataSet from four typed lists: buyers, their criteria joined to buyer
' areas, residences joined to contacts, and employment joined to contacts. Each overload puts
' OR'ed equality predicates on buyer ids into one relation bucket per list, fetches every list
' through a single adapter, then names the tables, adds them to the caller's DataSet and links
' them from Buyers.Buyerid. The NumRecords overload takes its ids from buyer rows fetched first,
' so its child fetches must follow that fetch.
Imports AlneLio.RealEstate.Data.HelperClasses
Imports AlneLio.RealEstate.Data.EntityClasses
Imports AlneLio.RealEstate.Data.TypedListClasses
Imports FirebirdSql.Data.FirebirdClient
Imports AlneLio.RealEstate.Data.Firebird
Imports DevExpress.XtraEditors
Imports SD.LLBLGen.Pro.ORMSupportClasses

Public Class BuyerReportBuilder

    ''' <summary>
    ''' The loop converts each item to BuyerEntity, so any other entity type throws before the Try
    ''' is reached. A buyer with id 7 adds Buyerid = 7, Buyer = 7, Contact = 7 and ContactId = 7 to
    ''' the four buckets.
    ''' </summary>
    Public Shared Function GetReportDataset(ByVal items As EntityCollection, ByVal dsBuyers As System.Data.DataSet) As System.Data.DataSet


        Dim Buyer As BuyerEntity
        Dim bid As IRelationPredicateBucket


        ' typed list with buyers - to create the table from
        Dim listBuyers As New BuyerTypedList(True)


        ' Predicates added to this bucket filter the typed list's own joined query.
        bid = listBuyers.GetRelationInfo


        Dim listCriteria As New BuyerCriteriaTypedList
        Dim cid As IRelationPredicateBucket

        cid = listCriteria.GetRelationInfo

        ' Joins buyer areas into the criteria query; residences and employment get their contact
        ' joins the same way below.
        cid.Relations.Add(BuyercriteriaEntity.Relations.BuyerareaEntityUsingBuyercriteria)

        Dim listResidences As New ResidenceTypedList
        Dim rid As IRelationPredicateBucket

        rid = listResidences.GetRelationInfo

        rid.Relations.Add(ResidenceEntity.Relations.ContactEntityUsingContact)

        Dim listEmployment As New EmploymentTypedList
        Dim eid As IRelationPredicateBucket

        eid = listEmployment.GetRelationInfo

        eid.Relations.Add(EmploymentEntity.Relations.ContactEntityUsingContactId)

        ' Each buyer adds one OR alternative per bucket; an empty collection adds none.
        For Each Buyer In items
            bid.PredicateExpression.AddWithOr(New FieldCompareValuePredicate(BuyerFields.Buyerid, Nothing, ComparisonOperator.Equal, Buyer.Buyerid))
            cid.PredicateExpression.AddWithOr(New FieldCompareValuePredicate(BuyercriteriaFields.Buyer, Nothing, ComparisonOperator.Equal, Buyer.Buyerid))
            rid.PredicateExpression.AddWithOr(New FieldCompareValuePredicate(ResidenceFields.Contact, Nothing, ComparisonOperator.Equal, Buyer.Buyerid))
            eid.PredicateExpression.AddWithOr(New FieldCompareValuePredicate(EmploymentFields.ContactId, Nothing, ComparisonOperator.Equal, Buyer.Buyerid))

        Next

        ' retrieve the data
        Try
            ' All four fetches share this adapter and its connection, which is closed before the
            ' Using block disposes the adapter.
            Using adapter As New DataAccessAdapter
                adapter.ConnectionString = Database.Connection

                adapter.FetchTypedList(listBuyers.GetFieldsInfo(), listBuyers, bid)

                adapter.FetchTypedList(listCriteria.GetFieldsInfo(), listCriteria, cid)

                adapter.FetchTypedList(listResidences.GetFieldsInfo(), listResidences, rid)

                adapter.FetchTypedList(listEmployment.GetFieldsInfo(), listEmployment, eid)

                adapter.CloseConnection()

            End Using

            ' Set the dataset name
            dsBuyers.DataSetName = "BuyerReport"

            ' set the table names and append the tables to the dataset
            listBuyers.TableName = "Buyers"
            listCriteria.TableName = "Criteria"
            listResidences.TableName = "Residence"
            listEmployment.TableName = "Employment"

            ' Each typed list is itself a DataTable, so the fetched rows go in as they are; if the
            ' DataSet already holds a table with one of these names, Add throws and the Catch
            ' below reports it.
            dsBuyers.Tables.Add(listBuyers)
            dsBuyers.Tables.Add(listCriteria)
            dsBuyers.Tables.Add(listResidences)
            dsBuyers.Tables.Add(listEmployment)

            ' Create relations
            dsBuyers.Relations.Add("Buyer Criteria", dsBuyers.Tables("Buyers").Columns("Buyerid"), dsBuyers.Tables("Criteria").Columns("Buyer"), False)

            ' Passing False for createConstraints means no unique or foreign-key constraints are
            ' added, so child rows whose key has no buyer row do not raise errors.
            dsBuyers.Relations.Add("Buyer Residence", dsBuyers.Tables("Buyers").Columns("Buyerid"), dsBuyers.Tables("Residence").Columns("Contact"), False)

            dsBuyers.Relations.Add("Buyer Employment", dsBuyers.Tables("Buyers").Columns("Buyerid"), dsBuyers.Tables("Employment").Columns("Contactid"), False)

            Return dsBuyers

        Catch ex As Exception
            ' The full exception text is shown. No Return follows, so the function then returns
            ' Nothing.
            XtraMessageBox.Show(ex.ToString, "Buyer Load Error")
        End Try



    End Function


    ''' <summary>
    ''' NumRecords caps only the buyer fetch. Criteria, residence and employment rows are limited to
    ''' those buyers and are not counted against the cap.
    ''' </summary>
    Public Shared Function GetReportDataset(ByVal NumRecords As Integer, ByVal dsBuyers As System.Data.DataSet) As System.Data.DataSet
        Dim bid As IRelationPredicateBucket
        Dim row As Integer

        ' create a typed list for the criteria data
        Dim listCriteria As New BuyerCriteriaTypedList
        Dim cid As IRelationPredicateBucket


        ' create a typed list for the residence data
        Dim listResidences As New ResidenceTypedList
        Dim rid As IRelationPredicateBucket

        ' create a typed list for the employment data
        Dim listEmployment As New EmploymentTypedList
        Dim eid As IRelationPredicateBucket

        ' typed list with buyers - to create the table from
        Dim listBuyers As New BuyerTypedList(True)

        cid = listCriteria.GetRelationInfo

        rid = listResidences.GetRelationInfo

        eid = listEmployment.GetRelationInfo

        bid = listBuyers.GetRelationInfo

        cid.Relations.Add(BuyercriteriaEntity.Relations.BuyerareaEntityUsingBuyercriteria)

        rid.Relations.Add(ResidenceEntity.Relations.ContactEntityUsingContact)

        eid.Relations.Add(EmploymentEntity.Relations.ContactEntityUsingContactId)


        Try
            Using adapter As New DataAccessAdapter
                adapter.ConnectionString = Database.Connection

                ' Nothing means no sort clauses, and True allows duplicate rows. The buyer rows
                ' must exist before the loop below reads their Buyerid values.
                adapter.FetchTypedList(listBuyers.GetFieldsInfo(), listBuyers, bid, NumRecords, Nothing, True)


                ' With no buyer rows this adds nothing, so the child buckets keep only their join
                ' relations.
                For row = 0 To listBuyers.Rows.Count - 1
                    cid.PredicateExpression.AddWithOr(New FieldCompareValuePredicate(BuyercriteriaFields.Buyer, Nothing, ComparisonOperator.Equal, listBuyers.Rows(row).Item("Buyerid")))

                    rid.PredicateExpression.AddWithOr(New FieldCompareValuePredicate(ResidenceFields.Contact, Nothing, ComparisonOperator.Equal, listBuyers.Rows(row).Item("Buyerid")))

                    eid.PredicateExpression.AddWithOr(New FieldCompareValuePredicate(EmploymentFields.ContactId, Nothing, ComparisonOperator.Equal, listBuyers.Rows(row).Item("Buyerid")))
                Next


                adapter.FetchTypedList(listCriteria.GetFieldsInfo(), listCriteria, cid)

                adapter.FetchTypedList(listResidences.GetFieldsInfo(), listResidences, rid)

                adapter.FetchTypedList(listEmployment.GetFieldsInfo(), listEmployment, eid)

                adapter.CloseConnection()

            End Using


            ' Set the dataset name
            dsBuyers.DataSetName = "BuyerReport"

            ' set the table names and append the tables to the dataset
            listBuyers.TableName = "Buyers"
            listCriteria.TableName = "Criteria"
            listResidences.TableName = "Residence"
            listEmployment.TableName = "Employment"

            dsBuyers.Tables.Add(listBuyers)
            dsBuyers.Tables.Add(listCriteria)
            dsBuyers.Tables.Add(listResidences)
            dsBuyers.Tables.Add(listEmployment)

            ' Create relations
            dsBuyers.Relations.Add("Buyer Criteria", dsBuyers.Tables("Buyers").Columns("Buyerid"), dsBuyers.Tables("Criteria").Columns("Buyer"), False)

            dsBuyers.Relations.Add("Buyer Residence", dsBuyers.Tables("Buyers").Columns("Buyerid"), dsBuyers.Tables("Residence").Columns("Contact"), False)

            dsBuyers.Relations.Add("Buyer Employment", dsBuyers.Tables("Buyers").Columns("Buyerid"), dsBuyers.Tables("Employment").Columns("Contactid"), False)

            Return dsBuyers

        Catch ex As Exception
            ' Same handling as the first overload: the exception text is shown and Nothing is
            ' returned.
            XtraMessageBox.Show(ex.ToString, "Buyer Load Error")
        End Try


    End Function

End Class
