' Builds the property report data set. Four LLBLGen typed lists (properties, sellers, comparables
' and liens) are filled through one adapter. They are added to the caller's DataSet as the tables
' Properties, Sellers, Comparables and Liens, linked by data relations on the lead id. One
' overload limits all four queries to the ids of given lead entities. The other first fetches up
' to a given number of PropertyLead-module leads, then limits the other three lists to the ids it
' got back. On any error a message box is shown and Nothing is returned.
Imports DevExpress.XtraEditors
Imports SD.LLBLGen.Pro.ORMSupportClasses
Imports AlneLio.RealEstate.Data.EntityClasses
Imports AlneLio.RealEstate.Data.HelperClasses
Imports AlneLio.RealEstate.Data.TypedListClasses
Imports AlneLio.RealEstate.Data.FactoryClasses
Imports AlneLio.RealEstate.Data.Firebird
Imports AlneLio.RealEstate.Data.Builder

Public Class PropertyReportBuilder

#Region " Property Report Builder "

    ''' <summary>
    ''' items must hold only PropertyleadEntity objects: the loop casts each one outside the Try, so
    ''' any other type throws to the caller. dsProperties must not already hold these table or
    ''' relation names, because adding a duplicate throws and ends in the error path.
    ''' </summary>
    Public Shared Function GetReportDataset(ByVal items As EntityCollection, ByVal dsProperties As DataSet) As DataSet

        Dim PropertyReport As New PropertyTypedList(True)
        ' Each typed list supplies its own relation bucket, and the joins and predicates below are
        ' added to it.
        Dim PropertyReportFilter As IRelationPredicateBucket = PropertyReport.GetRelationInfo
        Dim SellerReport As New SellerTypedList()
        Dim SellerReportFilter As IRelationPredicateBucket = SellerReport.GetRelationInfo
        Dim ComparableReport As New PropertyComparableTypedList
        Dim ComparableFilter As IRelationPredicateBucket = ComparableReport.GetRelationInfo
        Dim LienReport As New LienTypedList
        Dim LienFilter As IRelationPredicateBucket = LienReport.GetRelationInfo

        PropertyReportFilter.Relations.Add(PropertyleadEntity.Relations.PropertycomparableEntityUsingPropertyid)
        ' The owner join is needed because the id filter below compares
        ' PropertyownerFields.Propertyid, not the lead's own column.
        PropertyReportFilter.Relations.Add(PropertyleadEntity.Relations.PropertyownerEntityUsingPropertyid)
        ' Seller rows are matched on the owner's property id, so sellers are reached through the
        ' owner table.
        SellerReportFilter.Relations.Add(SellerEntity.Relations.PropertyownerEntityUsingSeller)
        ComparableFilter.Relations.Add(ComparablepropertyEntity.Relations.PropertycomparableEntityUsingComparableid)
        LienFilter.Relations.Add(LienEntity.Relations.LenderEntityUsingLender)

        ' Adds one Equal predicate per lead to each of the four filters, joined with Or. For
        ' example, leads 4 and 9 give "Propertyid = 4 Or Propertyid = 9" in each query. An empty
        ' items collection adds no id predicates.
        For Each p As PropertyleadEntity In items

            PropertyReportFilter.PredicateExpression.AddWithOr(New FieldCompareValuePredicate(PropertyownerFields.Propertyid, Nothing, ComparisonOperator.Equal, p.Propertyleadid))
            SellerReportFilter.PredicateExpression.AddWithOr(New FieldCompareValuePredicate(PropertyownerFields.Propertyid, Nothing, ComparisonOperator.Equal, p.Propertyleadid))
            ComparableFilter.PredicateExpression.AddWithOr(New FieldCompareValuePredicate(PropertycomparableFields.Propertyid, Nothing, ComparisonOperator.Equal, p.Propertyleadid))
            LienFilter.PredicateExpression.AddWithOr(New FieldCompareValuePredicate(LienFields.Propertylead, Nothing, ComparisonOperator.Equal, p.Propertyleadid))

        Next

        Try
            Using adapter As New DataAccessAdapter
                adapter.ConnectionString = Database.Connection
                ' A row count of 0 means no row limit, and False asks for distinct rows.
                adapter.FetchTypedList(PropertyReport.GetFieldsInfo, PropertyReport, PropertyReportFilter, 0, False)
                adapter.FetchTypedList(SellerReport.GetFieldsInfo, SellerReport, SellerReportFilter)
                adapter.FetchTypedList(ComparableReport.GetFieldsInfo, ComparableReport, ComparableFilter)
                adapter.FetchTypedList(LienReport.GetFieldsInfo, LienReport, LienFilter)
                adapter.CloseConnection()
            End Using

            dsProperties.DataSetName = "PropertyReport"
            PropertyReport.TableName = "Properties"
            SellerReport.TableName = "Sellers"
            ComparableReport.TableName = "Comparables"
            LienReport.TableName = "Liens"

            ' The typed lists are DataTables themselves, so they are added directly. They are
            ' created fresh in each call, so no table already belongs to another DataSet.
            dsProperties.Tables.Add(PropertyReport)
            dsProperties.Tables.Add(SellerReport)
            dsProperties.Tables.Add(ComparableReport)
            dsProperties.Tables.Add(LienReport)

            ' False creates no constraints. A seller, comparable or lien row with no matching
            ' Properties row, or a repeated Propertyleadid in Properties, therefore does not
            ' throw.
            dsProperties.Relations.Add( _
                "Property Sellers", _
                PropertyReport.Columns("Propertyleadid"), _
                SellerReport.Columns("Propertyid"), _
                False _
            )

            dsProperties.Relations.Add( _
                "Property Comparables", _
                PropertyReport.Columns("Propertyleadid"), _
                ComparableReport.Columns("Propertyid"), _
            False _
            )

            dsProperties.Relations.Add( _
                "Property Liens", _
                PropertyReport.Columns("Propertyleadid"), _
                LienReport.Columns("Propertylead"), _
                False _
            )

            Return dsProperties

        Catch ex As Exception
            ' After the message the function ends without a Return, so the caller receives
            ' Nothing, and the data set may already hold some of the tables added.
            XtraMessageBox.Show(ex.ToString, "Property Load Error")

        End Try


    End Function

    ''' <summary>
    ''' NumRecords caps the lead query, and 0 means no cap. The child queries use the ids of the
    ''' rows actually returned.
    ''' </summary>
    Public Shared Function GetReportDataset(ByVal NumRecords As Integer, ByVal dsProperties As DataSet) As DataSet

        Dim PropertyReport As New PropertyTypedList(True)
        Dim PropertyReportFilter As IRelationPredicateBucket = PropertyReport.GetRelationInfo
        Dim SellerReport As New SellerTypedList()
        Dim SellerReportFilter As IRelationPredicateBucket = SellerReport.GetRelationInfo
        Dim ComparableReport As New PropertyComparableTypedList
        Dim ComparableFilter As IRelationPredicateBucket = ComparableReport.GetRelationInfo
        Dim LienReport As New LienTypedList
        Dim LienFilter As IRelationPredicateBucket = LienReport.GetRelationInfo

        PropertyReportFilter.Relations.Add(PropertyleadEntity.Relations.PropertycomparableEntityUsingPropertyid)
        PropertyReportFilter.Relations.Add(PropertyleadEntity.Relations.PropertyownerEntityUsingPropertyid)

        ' Keeps only leads whose Module column equals the name PropertyModuleTypes.GetModuleName
        ' gives for Modules.PropertyLead.
        PropertyReportFilter.PredicateExpression.Add(New FieldCompareValuePredicate(PropertyleadFields.Module, Nothing, ComparisonOperator.Equal, PropertyModuleTypes.GetModuleName(PropertyModuleTypes.Modules.PropertyLead)))

        SellerReportFilter.Relations.Add(SellerEntity.Relations.PropertyownerEntityUsingSeller)
        ComparableFilter.Relations.Add(ComparablepropertyEntity.Relations.PropertycomparableEntityUsingComparableid)
        LienFilter.Relations.Add(LienEntity.Relations.LenderEntityUsingLender)

        Try
            Using adapter As New DataAccessAdapter
                adapter.ConnectionString = Database.Connection
                ' The lead list is fetched first because its rows supply the ids for the other
                ' three filters.
                adapter.FetchTypedList(PropertyReport.GetFieldsInfo, PropertyReport, PropertyReportFilter, NumRecords, False)

                ' For example, NumRecords 2 returning leads 4 and 9 gives two id predicates,
                ' joined with Or, in each child filter. Zero rows adds none.
                For i As Integer = 0 To PropertyReport.Rows.Count - 1
                    SellerReportFilter.PredicateExpression.AddWithOr(New FieldCompareValuePredicate(PropertyownerFields.Propertyid, Nothing, ComparisonOperator.Equal, PropertyReport.Rows(i)("Propertyleadid")))
                    ComparableFilter.PredicateExpression.AddWithOr(New FieldCompareValuePredicate(PropertycomparableFields.Propertyid, Nothing, ComparisonOperator.Equal, PropertyReport.Rows(i)("Propertyleadid")))
                    LienFilter.PredicateExpression.AddWithOr(New FieldCompareValuePredicate(LienFields.Propertylead, Nothing, ComparisonOperator.Equal, PropertyReport.Rows(i)("Propertyleadid")))
                Next

                adapter.FetchTypedList(SellerReport.GetFieldsInfo, SellerReport, SellerReportFilter)
                adapter.FetchTypedList(ComparableReport.GetFieldsInfo, ComparableReport, ComparableFilter)
                adapter.FetchTypedList(LienReport.GetFieldsInfo, LienReport, LienFilter)
                adapter.CloseConnection()
            End Using

            dsProperties.DataSetName = "PropertyReport"
            PropertyReport.TableName = "Properties"
            SellerReport.TableName = "Sellers"
            ComparableReport.TableName = "Comparables"
            LienReport.TableName = "Liens"

            dsProperties.Tables.Add(PropertyReport)
            dsProperties.Tables.Add(SellerReport)
            dsProperties.Tables.Add(ComparableReport)
            dsProperties.Tables.Add(LienReport)

            ' These are the same relations as in the other overload, again created without
            ' constraints.
            dsProperties.Relations.Add("Property Sellers", _
                PropertyReport.Columns("Propertyleadid"), _
                SellerReport.Columns("Propertyid"), _
                False _
            )

            dsProperties.Relations.Add("Property Comparables", _
                PropertyReport.Columns("Propertyleadid"), _
                ComparableReport.Columns("Propertyid"), _
            False _
            )

            dsProperties.Relations.Add( _
                "Property Liens", _
                PropertyReport.Columns("Propertyleadid"), _
                LienReport.Columns("Propertylead"), _
                False _
            )

            Return dsProperties

        Catch ex As Exception
            ' As in the other overload, a failure returns Nothing.
            XtraMessageBox.Show(ex.ToString, "Property Load Error")

        End Try


    End Function

#End Region

End Class
