' Builds filtered lists of contractors and loads one contractor together with its related records
' from the database. FilterCollection turns each non-empty search argument into a condition and
' hands the combined query to Database.GetCollection. GetContractorData first empties the
' contractor's child collections. It then refills them through one adapter, using a prefetch path
' plus several separate collection fetches.
Imports AlneLio.RealEstate.Data.EntityClasses
Imports AlneLio.RealEstate.Data.HelperClasses
Imports SD.LLBLGen.Pro.ORMSupportClasses
Imports AlneLio.RealEstate.Data.Firebird

Namespace Builder
Public Class ContractorBuilder

#Region "Class Members"
    'Just make a new one do to threading I am not using a sample here
#End Region

#Region "Class Methods"
    Public Shared Function FilterCollection(ByVal ContractorType As String, ByVal Area As String, ByVal City As String, ByVal State As String) As AlneLio.RealEstate.Data.HelperClasses.EntityCollection(Of ContractorEntity)
        ' When every argument is empty, no query runs and an empty collection comes back rather
        ' than every contractor.
        If ContractorType <> "" Or Area <> "" Or City <> "" Or State <> "" Then
            Dim bucket As IRelationPredicateBucket
            Dim filter As PredicateExpression = New PredicateExpression
            ' The bucket wraps the same filter object, so conditions added to filter below become
            ' part of the bucket's query.
            bucket = New RelationPredicateBucket(filter)
            If ContractorType <> "" Then
                ' Each non-empty argument is added with AND; for example, a type and a city return
                ' only contractors matching both.
                filter.Add(ContractorFields.Contractortype = ContractorType)
            End If
            If Area <> "" Then
                ' Area is stored on contact locations, so the join to that table is added only
                ' when filtering by area.
                bucket.Relations.Add(ContractorEntity.Relations.ContactlocationsEntityUsingContact)
                filter.Add(ContactlocationsFields.Area = Area)
            End If
            If City <> "" Then
                filter.Add(ContractorFields.City = City)
            End If
            If State <> "" Then
                filter.Add(ContractorFields.State = State)
            End If
            Dim tmpCollection As New EntityCollection(Of ContractorEntity)
            Database.GetCollection(tmpCollection, bucket)
            bucket = Nothing
            filter = Nothing
            Return tmpCollection
        End If
        Dim retVal As EntityCollection(Of ContractorEntity) = New EntityCollection(Of ContractorEntity)
        Return retVal
    End Function
    Public Shared Sub GetContractorData(ByVal Contractor As ContractorEntity)
        'First we will clear all daughter collections
        ' Just clear them as we have it all right at this point
        Contractor.File.Clear()
        Contractor.Calllog.Clear()
        Contractor.Note.Clear()
        Contractor.Repairbid.Clear()
        Contractor.Contactlocations.Clear()
        Contractor.Contactreminder.Clear()
        Contractor.Repair.Clear()

        'Now we will setup daughter collections to load
        Dim path As IPrefetchPath2 = New PrefetchPath2(AlneLio.RealEstate.Data.EntityType.ContactEntity)
        ' Each path entry has its related rows loaded into the matching collection during
        ' FetchEntity.
        path.Add(ContactEntity.PrefetchPathFile)
        path.Add(ContactEntity.PrefetchPathCalllog)
        path.Add(ContactEntity.PrefetchPathNote)
        path.Add(ContactEntity.PrefetchPathContactlocations)
        path.Add(ContactEntity.PrefetchPathRepairbid)
        path.Add(ContractorEntity.PrefetchPathRepair)
        path.Add(ContactEntity.PrefetchPathContactreminder)
        'And Fetch It
        Try
            Using adapter As New DataAccessAdapter
                'Retrieve The Entity and Collections from the database via the adapater
                adapter.ConnectionString = Database.Connection
                adapter.FetchEntity(Contractor, path)
                ' These collections come through a linking table, so they are fetched separately
                ' using the entity's relation info.
                adapter.FetchEntityCollection(Contractor.AreaCollectionViaContactlocations, Contractor.GetRelationInfoAreaCollectionViaContactlocations)
                adapter.FetchEntityCollection(Contractor.ReminderCollectionViaContactreminder, Contractor.GetRelationInfoReminderCollectionViaContactreminder)
                adapter.FetchEntityCollection(Contractor.Repair, Contractor.GetRelationInfoRepair)
                adapter.FetchEntityCollection(Contractor.Repairbid, Contractor.GetRelationInfoRepairbid)
                'Force Remove
                adapter.CloseConnection()
            End Using
        Catch ex As Exception
            ' The error is shown rather than rethrown, so the caller keeps the entity as far as it
            ' got, possibly with emptied collections.
            DevExpress.XtraEditors.XtraMessageBox.Show(ex.ToString, "Contractor Load Error")
        End Try
    End Sub
#End Region

End Class
End Namespace
