' Loads property leads and their related records from the database for the property modules, using
' LLBLGen Pro adapter calls. Each Get…Data method refills a PropertyleadEntity the caller already
' holds: it clears that entity's child collections, builds a prefetch path for one module's set of
' relations, fetches the lead with that path, then fills the many-to-many collections one query at
' a time on the same adapter. The list and search functions build predicate filters on the lead's
' Module column and search fields and return new collections through Database.GetCollection. Load
' errors are shown in a message box instead of being rethrown, so callers get either a partly
' filled entity or Nothing.
Imports AlneLio.RealEstate.Data.EntityClasses
Imports AlneLio.RealEstate.Data.FactoryClasses
Imports AlneLio.RealEstate.Data.DaoClasses
Imports AlneLio.RealEstate.Data.HelperClasses
Imports AlneLio.RealEstate.Data.RelationClasses
Imports SD.LLBLGen.Pro.ORMSupportClasses

Namespace Builder

    ''' <summary>
    ''' Has no fields and only Shared members, so no state is kept between calls; every detail
    ''' loader creates and disposes its own adapter using the connection string in
    ''' Database.Connection.
    ''' </summary>
    Public Class PropertyLeadBuilder

#Region "Get Details Data"

        ''' <summary>
        ''' Fills a lead for the rehab view: files, liens with their lenders, notes, comparables,
        ''' repairs, pictures and reminders, plus the comparable properties and reminders reached
        ''' through the link tables.
        ''' </summary>
        Public Shared Sub GetRehabData(ByVal PropertyLead As PropertyleadEntity)
            ' The child collections are emptied first so that, after the prefetch, they hold only
            ' the rows this fetch returns, even when the same entity instance is loaded more than
            ' once.
            PropertyLead.File.Clear()
            PropertyLead.Lien.Clear()
            PropertyLead.Note.Clear()
            PropertyLead.Propertycomparable.Clear()
            PropertyLead.Propertypicture.Clear()
            PropertyLead.Repair.Clear()
            PropertyLead.Propertyreminder.Clear()
            ' The root of the path must be the lead's own entity type, because FetchEntity applies
            ' it to PropertyLead; every Add below names one relation to load along with the lead.
            Dim toReturn As New PrefetchPath2(EntityType.PropertyleadEntity)
            toReturn.Add(PropertyleadEntity.PrefetchPathFile)
            ' The sub-path loads the Lender_ of each Lien in the same fetch, so lien rows come
            ' back with their lender already attached.
            toReturn.Add(PropertyleadEntity.PrefetchPathLien).SubPath.Add(LienEntity.PrefetchPathLender_)
            toReturn.Add(PropertyleadEntity.PrefetchPathNote)
            toReturn.Add(PropertyleadEntity.PrefetchPathPropertycomparable)
            toReturn.Add(PropertyleadEntity.PrefetchPathRepair)
            toReturn.Add(PropertyleadEntity.PrefetchPathPropertypicture)
            toReturn.Add(PropertyleadEntity.PrefetchPathPropertyreminder)
            Try
                ' The Using block disposes the adapter even when a fetch throws, and the Catch
                ' below then reports the error.
                Using adapter As New Firebird.DataAccessAdapter
                    adapter.ConnectionString = Database.Connection
                    ' FetchEntity looks the lead up by the primary key already set on
                    ' PropertyLead, so the caller must set that key first; the prefetched
                    ' collections are filled in the same call.
                    adapter.FetchEntity(PropertyLead, toReturn)

                    'Get collections via M:N relations
                    adapter.FetchEntityCollection(PropertyLead.ComparablepropertyCollectionViaPropertycomparable, PropertyLead.GetRelationInfoComparablepropertyCollectionViaPropertycomparable)
                    ' Each FetchEntityCollection sends its own query, using the relation info the
                    ' entity supplies to join through the link table to the rows that belong to
                    ' this lead.
                    adapter.FetchEntityCollection(PropertyLead.ReminderCollectionViaPropertyreminder, PropertyLead.GetRelationInfoReminderCollectionViaPropertyreminder)
                    ' The connection is closed explicitly once the last query has run, before the
                    ' Using block disposes the adapter.
                    adapter.CloseConnection()
                End Using
            Catch ex As Exception
                ' The exception is shown to the user and not rethrown, so the caller keeps running
                ' with whatever parts of PropertyLead were filled before the failure.
                DevExpress.XtraEditors.XtraMessageBox.Show(ex.ToString, "Rehab Property Load Error")
            End Try
        End Sub
        ''' <summary>
        ''' Compared with the rehab loader, the MLS view also loads the agent, area, purchase offers
        ''' and cost and repair estimates, and it does not load repairs.
        ''' </summary>
        Public Shared Sub GetMLSData(ByVal PropertyLead As PropertyleadEntity)
            PropertyLead.File.Clear()
            PropertyLead.Lien.Clear()
            PropertyLead.Note.Clear()
            PropertyLead.Propertycomparable.Clear()
            PropertyLead.Propertypicture.Clear()
            PropertyLead.Purchaseoffer.Clear()
            PropertyLead.Propertyrepairestimate.Clear()
            PropertyLead.Propertycostestimate.Clear()
            PropertyLead.Propertyreminder.Clear()
            Dim toReturn As New PrefetchPath2(EntityType.PropertyleadEntity)
            toReturn.Add(PropertyleadEntity.PrefetchPathFile)
            toReturn.Add(PropertyleadEntity.PrefetchPathLien).SubPath.Add(LienEntity.PrefetchPathLender_)
            toReturn.Add(PropertyleadEntity.PrefetchPathNote)
            toReturn.Add(PropertyleadEntity.PrefetchPathPropertycomparable)
            ' Agent_ and Area_ are prefetched here but are not among the collections cleared
            ' above.
            toReturn.Add(PropertyleadEntity.PrefetchPathAgent_)
            toReturn.Add(PropertyleadEntity.PrefetchPathPropertypicture)
            toReturn.Add(PropertyleadEntity.PrefetchPathPurchaseoffer)
            toReturn.Add(PropertyleadEntity.PrefetchPathPropertycostestimate)
            toReturn.Add(PropertyleadEntity.PrefetchPathPropertyrepairestimate)
            toReturn.Add(PropertyleadEntity.PrefetchPathArea_)
            toReturn.Add(PropertyleadEntity.PrefetchPathPropertyreminder)
            Try
                Using adapter As New Firebird.DataAccessAdapter
                    adapter.ConnectionString = Database.Connection
                    adapter.FetchEntity(PropertyLead, toReturn)

                    'Get collections via M:N relations
                    adapter.FetchEntityCollection(PropertyLead.ComparablepropertyCollectionViaPropertycomparable, PropertyLead.GetRelationInfoComparablepropertyCollectionViaPropertycomparable)
                    adapter.FetchEntityCollection(PropertyLead.ReminderCollectionViaPropertyreminder, PropertyLead.GetRelationInfoReminderCollectionViaPropertyreminder)
                    adapter.CloseConnection()
                End Using
            Catch ex As Exception
                DevExpress.XtraEditors.XtraMessageBox.Show(ex.ToString, "Property Load Error")
            End Try
        End Sub

        ''' <summary>
        ''' The general lead loader; it loads the same set as the MLS view except for the agent, and
        ''' it adds property owners and the sellers linked through them.
        ''' </summary>
        Public Shared Sub GetPropertyLeadData(ByVal PropertyLead As PropertyleadEntity)
            PropertyLead.File.Clear()
            PropertyLead.Lien.Clear()
            PropertyLead.Note.Clear()
            PropertyLead.Propertycomparable.Clear()
            ' Propertyowner is cleared here and prefetched below, and the sellers behind it are
            ' then fetched as a many-to-many collection.
            PropertyLead.Propertyowner.Clear()
            PropertyLead.Propertypicture.Clear()
            PropertyLead.Purchaseoffer.Clear()
            PropertyLead.Propertyrepairestimate.Clear()
            PropertyLead.Propertycostestimate.Clear()
            PropertyLead.Propertyreminder.Clear()
            Dim toReturn As New PrefetchPath2(EntityType.PropertyleadEntity)
            toReturn.Add(PropertyleadEntity.PrefetchPathFile)
            toReturn.Add(PropertyleadEntity.PrefetchPathLien).SubPath.Add(LienEntity.PrefetchPathLender_)
            toReturn.Add(PropertyleadEntity.PrefetchPathNote)
            toReturn.Add(PropertyleadEntity.PrefetchPathPropertycomparable)
            toReturn.Add(PropertyleadEntity.PrefetchPathPropertyowner)
            toReturn.Add(PropertyleadEntity.PrefetchPathPropertypicture)
            toReturn.Add(PropertyleadEntity.PrefetchPathPurchaseoffer)
            toReturn.Add(PropertyleadEntity.PrefetchPathPropertycostestimate)
            toReturn.Add(PropertyleadEntity.PrefetchPathPropertyrepairestimate)
            toReturn.Add(PropertyleadEntity.PrefetchPathArea_)
            toReturn.Add(PropertyleadEntity.PrefetchPathPropertyreminder)
            Try
                Using adapter As New Firebird.DataAccessAdapter
                    adapter.ConnectionString = Database.Connection
                    adapter.FetchEntity(PropertyLead, toReturn)

                    'Get collections via M:N relations
                    adapter.FetchEntityCollection(PropertyLead.ComparablepropertyCollectionViaPropertycomparable, PropertyLead.GetRelationInfoComparablepropertyCollectionViaPropertycomparable)
                    ' Fills SellerCollectionViaPropertyowner with the sellers joined to this lead
                    ' through its property owner rows; no other loader in the class fetches this
                    ' collection.
                    adapter.FetchEntityCollection(PropertyLead.SellerCollectionViaPropertyowner, PropertyLead.GetRelationInfoSellerCollectionViaPropertyowner)
                    adapter.FetchEntityCollection(PropertyLead.ReminderCollectionViaPropertyreminder, PropertyLead.GetRelationInfoReminderCollectionViaPropertyreminder)
                    adapter.CloseConnection()
                End Using
            Catch ex As Exception
                DevExpress.XtraEditors.XtraMessageBox.Show(ex.ToString, "Property Load Error")
            End Try
        End Sub

        ''' <summary>
        ''' Retail view loader: it loads files, notes, liens with lenders, comparables, pictures,
        ''' buyer offers and reminders, then the comparable properties, contacts and reminders
        ''' through their link tables.
        ''' </summary>
        Public Shared Sub GetRetailPropertyData(ByVal PropertyLead As PropertyleadEntity)
            PropertyLead.File.Clear()
            PropertyLead.Note.Clear()
            PropertyLead.Lien.Clear()
            PropertyLead.Propertycomparable.Clear()
            PropertyLead.Propertypicture.Clear()
            PropertyLead.Buyeroffer.Clear()
            PropertyLead.Propertyreminder.Clear()

            Dim toReturn As New PrefetchPath2(EntityType.PropertyleadEntity)
            toReturn.Add(PropertyleadEntity.PrefetchPathFile)
            toReturn.Add(PropertyleadEntity.PrefetchPathNote)
            toReturn.Add(PropertyleadEntity.PrefetchPathLien).SubPath.Add(LienEntity.PrefetchPathLender_)
            toReturn.Add(PropertyleadEntity.PrefetchPathPropertycomparable)
            toReturn.Add(PropertyleadEntity.PrefetchPathPropertypicture)
            ' Buyer offers are prefetched as rows, and the contacts behind them are fetched
            ' separately below.
            toReturn.Add(PropertyleadEntity.PrefetchPathBuyeroffer)
            toReturn.Add(PropertyleadEntity.PrefetchPathPropertyreminder)
            Try
                Using adapter As New Firebird.DataAccessAdapter
                    adapter.ConnectionString = Database.Connection
                    adapter.FetchEntity(PropertyLead, toReturn)

                    'Get collections via M:N relations
                    adapter.FetchEntityCollection(PropertyLead.ComparablepropertyCollectionViaPropertycomparable, PropertyLead.GetRelationInfoComparablepropertyCollectionViaPropertycomparable)
                    ' Fills ContactCollectionViaBuyeroffer with the contacts joined to this lead
                    ' through its buyer offer rows.
                    adapter.FetchEntityCollection(PropertyLead.ContactCollectionViaBuyeroffer, PropertyLead.GetRelationInfoContactCollectionViaBuyeroffer)
                    adapter.FetchEntityCollection(PropertyLead.ReminderCollectionViaPropertyreminder, PropertyLead.GetRelationInfoReminderCollectionViaPropertyreminder)
                    adapter.CloseConnection()
                End Using
            Catch ex As Exception
                DevExpress.XtraEditors.XtraMessageBox.Show(ex.ToString, "Property Load Error")
            End Try
        End Sub
        ''' <summary>
        ''' The same load as the retail view, plus the lead's repairs.
        ''' </summary>
        Public Shared Sub GetWorkequityPropertyData(ByVal PropertyLead As PropertyleadEntity)
            PropertyLead.File.Clear()
            PropertyLead.Note.Clear()
            PropertyLead.Lien.Clear()
            PropertyLead.Propertycomparable.Clear()
            PropertyLead.Propertypicture.Clear()
            PropertyLead.Buyeroffer.Clear()
            PropertyLead.Repair.Clear()
            PropertyLead.Propertyreminder.Clear()

            Dim toReturn As New PrefetchPath2(EntityType.PropertyleadEntity)
            toReturn.Add(PropertyleadEntity.PrefetchPathFile)
            toReturn.Add(PropertyleadEntity.PrefetchPathNote)
            toReturn.Add(PropertyleadEntity.PrefetchPathLien).SubPath.Add(LienEntity.PrefetchPathLender_)
            toReturn.Add(PropertyleadEntity.PrefetchPathPropertycomparable)
            toReturn.Add(PropertyleadEntity.PrefetchPathPropertypicture)
            toReturn.Add(PropertyleadEntity.PrefetchPathBuyeroffer)
            ' Repair is the only path this loader adds to the retail set; it is also cleared above
            ' so repeated loads start from an empty collection.
            toReturn.Add(PropertyleadEntity.PrefetchPathRepair)
            toReturn.Add(PropertyleadEntity.PrefetchPathPropertyreminder)
            Try
                Using adapter As New Firebird.DataAccessAdapter
                    adapter.ConnectionString = Database.Connection
                    adapter.FetchEntity(PropertyLead, toReturn)

                    'Get collections via M:N relations
                    adapter.FetchEntityCollection(PropertyLead.ComparablepropertyCollectionViaPropertycomparable, PropertyLead.GetRelationInfoComparablepropertyCollectionViaPropertycomparable)
                    adapter.FetchEntityCollection(PropertyLead.ContactCollectionViaBuyeroffer, PropertyLead.GetRelationInfoContactCollectionViaBuyeroffer)
                    adapter.FetchEntityCollection(PropertyLead.ReminderCollectionViaPropertyreminder, PropertyLead.GetRelationInfoReminderCollectionViaPropertyreminder)
                    adapter.CloseConnection()
                End Using
            Catch ex As Exception
                DevExpress.XtraEditors.XtraMessageBox.Show(ex.ToString, "Property Load Error")
            End Try
        End Sub

        ''' <summary>
        ''' Clears, prefetches and fetches exactly the same relations as GetRetailPropertyData.
        ''' </summary>
        Public Shared Sub GetOwnerFinancePropertyData(ByVal PropertyLead As PropertyleadEntity)
            PropertyLead.File.Clear()
            PropertyLead.Note.Clear()
            PropertyLead.Lien.Clear()
            PropertyLead.Propertycomparable.Clear()
            PropertyLead.Propertypicture.Clear()
            PropertyLead.Buyeroffer.Clear()
            PropertyLead.Propertyreminder.Clear()

            Dim toReturn As New PrefetchPath2(EntityType.PropertyleadEntity)
            toReturn.Add(PropertyleadEntity.PrefetchPathFile)
            toReturn.Add(PropertyleadEntity.PrefetchPathNote)
            toReturn.Add(PropertyleadEntity.PrefetchPathLien).SubPath.Add(LienEntity.PrefetchPathLender_)
            toReturn.Add(PropertyleadEntity.PrefetchPathPropertycomparable)
            toReturn.Add(PropertyleadEntity.PrefetchPathPropertypicture)
            toReturn.Add(PropertyleadEntity.PrefetchPathBuyeroffer)
            toReturn.Add(PropertyleadEntity.PrefetchPathPropertyreminder)
            Try
                Using adapter As New Firebird.DataAccessAdapter
                    adapter.ConnectionString = Database.Connection
                    adapter.FetchEntity(PropertyLead, toReturn)

                    'Get collections via M:N relations
                    adapter.FetchEntityCollection(PropertyLead.ComparablepropertyCollectionViaPropertycomparable, PropertyLead.GetRelationInfoComparablepropertyCollectionViaPropertycomparable)
                    adapter.FetchEntityCollection(PropertyLead.ContactCollectionViaBuyeroffer, PropertyLead.GetRelationInfoContactCollectionViaBuyeroffer)
                    adapter.FetchEntityCollection(PropertyLead.ReminderCollectionViaPropertyreminder, PropertyLead.GetRelationInfoReminderCollectionViaPropertyreminder)
                    adapter.CloseConnection()
                End Using
            Catch ex As Exception
                DevExpress.XtraEditors.XtraMessageBox.Show(ex.ToString, "Property Load Error")
            End Try
        End Sub

        ''' <summary>
        ''' Loads the same relations as the retail and owner-finance loaders; only the order in
        ''' which collections are cleared and paths are added differs.
        ''' </summary>
        Public Shared Sub GetWholesalePropertyData(ByVal PropertyLead As PropertyleadEntity)
            PropertyLead.File.Clear()
            PropertyLead.Note.Clear()
            PropertyLead.Propertycomparable.Clear()
            PropertyLead.Propertypicture.Clear()
            PropertyLead.Buyeroffer.Clear()
            PropertyLead.Lien.Clear()
            PropertyLead.Propertyreminder.Clear()

            Dim toReturn As New PrefetchPath2(EntityType.PropertyleadEntity)
            toReturn.Add(PropertyleadEntity.PrefetchPathFile)
            toReturn.Add(PropertyleadEntity.PrefetchPathNote)
            toReturn.Add(PropertyleadEntity.PrefetchPathPropertycomparable)
            toReturn.Add(PropertyleadEntity.PrefetchPathPropertypicture)
            toReturn.Add(PropertyleadEntity.PrefetchPathBuyeroffer)
            toReturn.Add(PropertyleadEntity.PrefetchPathLien).SubPath.Add(LienEntity.PrefetchPathLender_)
            toReturn.Add(PropertyleadEntity.PrefetchPathPropertyreminder)
            Try
                Using adapter As New Firebird.DataAccessAdapter
                    adapter.ConnectionString = Database.Connection
                    adapter.FetchEntity(PropertyLead, toReturn)

                    ' The comparable properties, the buyer-offer contacts and the reminders are
                    ' fetched one after another on the same open adapter, each through its own
                    ' link-table relation.
                    adapter.FetchEntityCollection(PropertyLead.ComparablepropertyCollectionViaPropertycomparable, PropertyLead.GetRelationInfoComparablepropertyCollectionViaPropertycomparable)
                    adapter.FetchEntityCollection(PropertyLead.ContactCollectionViaBuyeroffer, PropertyLead.GetRelationInfoContactCollectionViaBuyeroffer)
                    adapter.FetchEntityCollection(PropertyLead.ReminderCollectionViaPropertyreminder, PropertyLead.GetRelationInfoReminderCollectionViaPropertyreminder)
                    adapter.CloseConnection()
                End Using
            Catch ex As Exception
                DevExpress.XtraEditors.XtraMessageBox.Show(ex.ToString, "Property Load Error")
            End Try
        End Sub

#End Region

        ''' <summary>
        ''' Returns every lead whose Module column equals the name that
        ''' PropertyModuleTypes.GetModuleName gives for the requested module, with no other
        ''' condition.
        ''' </summary>
        Public Shared Function GetPropertyLeads(ByVal type As PropertyModuleTypes.Modules) As EntityCollection(Of PropertyleadEntity)
            Dim PropertyLeadFilter As New PredicateExpression

            ' The enum value is turned into the stored module name, because the filter compares
            ' the Module text column by equality.
            PropertyLeadFilter.Add(New FieldCompareValuePredicate(PropertyleadFields.Module, Nothing, ComparisonOperator.Equal,
                                                               PropertyModuleTypes.GetModuleName(type)))
            Dim PropertyLeadCollection As New EntityCollection(Of PropertyleadEntity)
            Dim bucket As IRelationPredicateBucket = New RelationPredicateBucket(PropertyLeadFilter)
            ' There is no Try here, so a database error reaches the caller as an exception, unlike
            ' the detail loaders.
            Database.GetCollection(PropertyLeadCollection, bucket)
            ' Setting the locals to Nothing does not affect the returned collection, which is
            ' filled by then.
            bucket = Nothing
            PropertyLeadFilter = Nothing
            Return PropertyLeadCollection
        End Function

        ''' <summary>
        ''' Returns the comparable properties linked to the lead through the Propertycomparable link
        ''' table as a new collection, separate from the entity's own collection.
        ''' </summary>
        Public Shared Function GetPropertyComparables(ByVal PropertyLead As PropertyleadEntity) As EntityCollection(Of ComparablepropertyEntity)
            Dim ComparablesCollection As New EntityCollection(Of ComparablepropertyEntity)
            Try
                ' The relation info from the entity serves as the filter bucket, so the lead's key
                ' must be set before this call.
                Database.GetCollection(ComparablesCollection, PropertyLead.GetRelationInfoComparablepropertyCollectionViaPropertycomparable)
                Return ComparablesCollection
            Catch ex As Exception
                DevExpress.XtraEditors.XtraMessageBox.Show(ex.ToString, "Comparable Load Error")
                ' On failure the error is shown and Nothing is returned, so callers must check for
                ' Nothing before using the result.
                Return Nothing
            End Try
        End Function

        ''' <summary>
        ''' Returns the sellers linked to the lead through its property owner rows; it works the
        ''' same way as GetPropertyComparables, including returning Nothing after showing the error.
        ''' </summary>
        Public Shared Function GetPropertyOwners(ByVal PropertyLead As PropertyleadEntity) As EntityCollection(Of SellerEntity)
            Dim OwnersCollection As New EntityCollection(Of SellerEntity)
            Try
                Database.GetCollection(OwnersCollection, PropertyLead.GetRelationInfoSellerCollectionViaPropertyowner)
                Return OwnersCollection
            Catch ex As Exception
                DevExpress.XtraEditors.XtraMessageBox.Show(ex.ToString, "Seller Load Error")
                Return Nothing
            End Try
        End Function

        ''' <summary>
        ''' Searches leads of one module using only the criteria that are filled in: an empty string
        ''' or a zero number means that field is not filtered. Note that ToFMV comes before FromFMV
        ''' in the parameter list, so callers must pass the upper price bound first.
        ''' </summary>
        Public Shared Function FilterCollection(ByVal City As String, ByVal County As String, ByVal ZipCode As String, ByVal AreaName As String, ByVal PropertyType As String, ByVal Status As String,
                                                ByVal Beds As Integer, ByVal Baths As Integer, ByVal FromSQFeet As Integer, ByVal ToSQFeet As Integer, ByVal ToFMV As Decimal, ByVal FromFMV As Decimal, ByVal ModuleName As String) As EntityCollection(Of PropertyleadEntity)
            ' Each test parses as (City = "") = False, that is City <> "", so the search runs only
            ' if at least one criterion is set. In Visual Basic a Nothing string compares equal to
            ' "", so Nothing also counts as unset.
            If City = "" = False Or County = "" = False Or ZipCode = "" = False Or AreaName = "" = False Or PropertyType = "" = False Or Status = "" = False Or
                Beds = 0 = False Or Baths = 0 = False Or FromSQFeet = 0 = False Or ToSQFeet = 0 = False Or ToFMV = 0 = False Or FromFMV = 0 = False Then
                Dim PropertyLeadFilter As New PredicateExpression

                ' The module condition is always added, and every later Add joins with AND, so a
                ' row must match the module and every criterion given.
                PropertyLeadFilter.Add(New FieldCompareValuePredicate(PropertyleadFields.Module, Nothing, ComparisonOperator.Equal, ModuleName))

                ' FromFMV and ToFMV give an inclusive range on Salesprice, and each bound applies
                ' only when it is non-zero. For example, FromFMV 100000 with ToFMV 0 keeps only
                ' leads with Salesprice >= 100000 and sets no upper limit. A negative value counts
                ' as set and is applied.
                If FromFMV <> 0 Then PropertyLeadFilter.Add(New FieldCompareValuePredicate(PropertyleadFields.Salesprice, Nothing, ComparisonOperator.GreaterEqual, FromFMV))
                If ToFMV <> 0 Then PropertyLeadFilter.Add(New FieldCompareValuePredicate(PropertyleadFields.Salesprice, Nothing, ComparisonOperator.LessEqual, ToFMV))
                ' The square-footage bounds follow the same rule: ToSQFeet is an inclusive upper
                ' bound and FromSQFeet an inclusive lower bound, each used only when non-zero.
                If ToSQFeet <> 0 Then PropertyLeadFilter.Add(New FieldCompareValuePredicate(PropertyleadFields.Squarefeet, Nothing, ComparisonOperator.LessEqual, ToSQFeet))
                If FromSQFeet <> 0 Then PropertyLeadFilter.Add(New FieldCompareValuePredicate(PropertyleadFields.Squarefeet, Nothing, ComparisonOperator.GreaterEqual, FromSQFeet))
                ' Baths and Beds are minimums, not exact counts. Beds 3 matches leads with 3, 4 or
                ' more bedrooms.
                If Baths <> 0 Then PropertyLeadFilter.Add(New FieldCompareValuePredicate(PropertyleadFields.Baths, Nothing, ComparisonOperator.GreaterEqual, Baths))
                If Beds <> 0 Then PropertyLeadFilter.Add(New FieldCompareValuePredicate(PropertyleadFields.Beds, Nothing, ComparisonOperator.GreaterEqual, Beds))
                ' Text criteria must match the stored value exactly, with no partial matching.
                If Status <> "" Then PropertyLeadFilter.Add(New FieldCompareValuePredicate(PropertyleadFields.Status, Nothing, ComparisonOperator.Equal, Status))
                If PropertyType <> "" Then PropertyLeadFilter.Add(New FieldCompareValuePredicate(PropertyleadFields.Propertytype, Nothing, ComparisonOperator.Equal, PropertyType))

                If AreaName <> "" Then PropertyLeadFilter.Add(New FieldCompareValuePredicate(PropertyleadFields.Area, Nothing, ComparisonOperator.Equal, AreaName))
                If ZipCode <> "" Then PropertyLeadFilter.Add(New FieldCompareValuePredicate(PropertyleadFields.Zip, Nothing, ComparisonOperator.Equal, ZipCode))
                If County <> "" Then PropertyLeadFilter.Add(New FieldCompareValuePredicate(PropertyleadFields.County, Nothing, ComparisonOperator.Equal, County))
                ' For example, City "Springfield", Beds 2 and the rest left empty or zero build
                ' Module = ModuleName AND Beds >= 2 AND City = 'Springfield'.
                If City <> "" Then PropertyLeadFilter.Add(New FieldCompareValuePredicate(PropertyleadFields.City, Nothing, ComparisonOperator.Equal, City))

                Dim PropertyLeadCollection As New EntityCollection(Of PropertyleadEntity)
                Dim bucket As IRelationPredicateBucket = New RelationPredicateBucket(PropertyLeadFilter)
                Database.GetCollection(PropertyLeadCollection, bucket)
                bucket = Nothing
                PropertyLeadFilter = Nothing
                Return PropertyLeadCollection
            Else
                ' When no criterion is set the result is Nothing, not an empty collection or every
                ' lead of the module, so callers must handle Nothing.
                Return Nothing
            End If
        End Function

        ''' <summary>
        ''' The same search as the overload above, except that a lead matches if its Module equals
        ''' any one of the eight given names.
        ''' </summary>
        Public Shared Function FilterCollection(ByVal City As String, ByVal County As String, ByVal ZipCode As String, ByVal AreaName As String, ByVal PropertyType As String, ByVal Status As String,
                                                ByVal Beds As Integer, ByVal Baths As Integer, ByVal FromSQFeet As Integer, ByVal ToSQFeet As Integer, ByVal ToFMV As Decimal, ByVal FromFMV As Decimal,
                                                ByVal ModuleName1 As String, ByVal ModuleName2 As String, ByVal ModuleName3 As String, ByVal ModuleName4 As String, ByVal ModuleName5 As String, ByVal ModuleName6 As String, ByVal ModuleName7 As String, ByVal ModuleName8 As String) As EntityCollection(Of PropertyleadEntity)

            ' The guard is the same as in the single-module overload, and the module names play no
            ' part in it: eight module names with no other criterion still return Nothing.
            If City = "" = False Or County = "" = False Or ZipCode = "" = False Or AreaName = "" = False Or PropertyType = "" = False Or Status = "" = False Or
                Beds = 0 = False Or Baths = 0 = False Or FromSQFeet = 0 = False Or ToSQFeet = 0 = False Or ToFMV = 0 = False Or FromFMV = 0 = False Then
                Dim PropertyLeadFilter As New PredicateExpression
                ' The module comparisons are collected in a separate expression so that their ORs
                ' stay grouped and are not mixed with the AND criteria added later.
                Dim ModuleFilter As New PredicateExpression

                ' All eight comparisons are always added, so each of the eight parameters takes
                ' part in the match; passing the same name more than once does not change the
                ' result.
                ModuleFilter.Add(New FieldCompareValuePredicate(PropertyleadFields.Module, Nothing, ComparisonOperator.Equal, ModuleName1))
                ModuleFilter.AddWithOr(New FieldCompareValuePredicate(PropertyleadFields.Module, Nothing, ComparisonOperator.Equal, ModuleName2))
                ModuleFilter.AddWithOr(New FieldCompareValuePredicate(PropertyleadFields.Module, Nothing, ComparisonOperator.Equal, ModuleName3))
                ModuleFilter.AddWithOr(New FieldCompareValuePredicate(PropertyleadFields.Module, Nothing, ComparisonOperator.Equal, ModuleName4))
                ModuleFilter.AddWithOr(New FieldCompareValuePredicate(PropertyleadFields.Module, Nothing, ComparisonOperator.Equal, ModuleName5))
                ModuleFilter.AddWithOr(New FieldCompareValuePredicate(PropertyleadFields.Module, Nothing, ComparisonOperator.Equal, ModuleName6))
                ModuleFilter.AddWithOr(New FieldCompareValuePredicate(PropertyleadFields.Module, Nothing, ComparisonOperator.Equal, ModuleName7))
                ModuleFilter.AddWithOr(New FieldCompareValuePredicate(PropertyleadFields.Module, Nothing, ComparisonOperator.Equal, ModuleName8))
                ' Added as one nested predicate, the group yields (Module = M1 OR … OR Module =
                ' M8) AND the other criteria. If the comparisons were added straight into
                ' PropertyLeadFilter, the ORs would combine with the field criteria instead of
                ' forming their own group.
                PropertyLeadFilter.Add(ModuleFilter)


                ' From here on the criteria match the single-module overload exactly: zero or
                ' empty values are skipped, and each one that is set adds an AND condition.
                If FromFMV <> 0 Then PropertyLeadFilter.Add(New FieldCompareValuePredicate(PropertyleadFields.Salesprice, Nothing, ComparisonOperator.GreaterEqual, FromFMV))
                If ToFMV <> 0 Then PropertyLeadFilter.Add(New FieldCompareValuePredicate(PropertyleadFields.Salesprice, Nothing, ComparisonOperator.LessEqual, ToFMV))
                If ToSQFeet <> 0 Then PropertyLeadFilter.Add(New FieldCompareValuePredicate(PropertyleadFields.Squarefeet, Nothing, ComparisonOperator.LessEqual, ToSQFeet))
                If FromSQFeet <> 0 Then PropertyLeadFilter.Add(New FieldCompareValuePredicate(PropertyleadFields.Squarefeet, Nothing, ComparisonOperator.GreaterEqual, FromSQFeet))
                If Baths <> 0 Then PropertyLeadFilter.Add(New FieldCompareValuePredicate(PropertyleadFields.Baths, Nothing, ComparisonOperator.GreaterEqual, Baths))
                If Beds <> 0 Then PropertyLeadFilter.Add(New FieldCompareValuePredicate(PropertyleadFields.Beds, Nothing, ComparisonOperator.GreaterEqual, Beds))
                If Status <> "" Then PropertyLeadFilter.Add(New FieldCompareValuePredicate(PropertyleadFields.Status, Nothing, ComparisonOperator.Equal, Status))
                If PropertyType <> "" Then PropertyLeadFilter.Add(New FieldCompareValuePredicate(PropertyleadFields.Propertytype, Nothing, ComparisonOperator.Equal, PropertyType))

                If AreaName <> "" Then PropertyLeadFilter.Add(New FieldCompareValuePredicate(PropertyleadFields.Area, Nothing, ComparisonOperator.Equal, AreaName))
                If ZipCode <> "" Then PropertyLeadFilter.Add(New FieldCompareValuePredicate(PropertyleadFields.Zip, Nothing, ComparisonOperator.Equal, ZipCode))
                If County <> "" Then PropertyLeadFilter.Add(New FieldCompareValuePredicate(PropertyleadFields.County, Nothing, ComparisonOperator.Equal, County))
                If City <> "" Then PropertyLeadFilter.Add(New FieldCompareValuePredicate(PropertyleadFields.City, Nothing, ComparisonOperator.Equal, City))

                ' The filled collection is built the same way as in the other overload, through
                ' Database.GetCollection with no Try, so database errors reach the caller.
                Dim PropertyLeadCollection As New EntityCollection(Of PropertyleadEntity)
                Dim bucket As IRelationPredicateBucket = New RelationPredicateBucket(PropertyLeadFilter)
                Database.GetCollection(PropertyLeadCollection, bucket)
                bucket = Nothing
                PropertyLeadFilter = Nothing
                Return PropertyLeadCollection
            Else
                ' As in the other overload, Nothing means no search criterion was supplied.
                Return Nothing
            End If
        End Function
    End Class

End Namespace
