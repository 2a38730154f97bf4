' Searches and reloads Birdog contacts. FilterCollection turns optional area, city and state text
' into a predicate bucket run through Database.GetCollection. GetBirdogData refreshes one Birdog
' with its files, call log, notes, locations, leads and reminders through a DataAccessAdapter.
' Both methods are shared and keep no state.
Imports DevExpress.XtraEditors
Imports SD.LLBLGen.Pro.ORMSupportClasses
Imports AlneLio.RealEstate.Data.EntityClasses
Imports AlneLio.RealEstate.Data.HelperClasses
Imports AlneLio.RealEstate.Data.FactoryClasses
Imports AlneLio.RealEstate.Data.Firebird
Imports AlneLio.RealEstate.Data.CollectionClasses
Imports AlneLio.RealEstate.Data.RelationClasses

Namespace Builder
Public Class BirdogBuilder

    Public Shared Function FilterCollection(ByVal Area As String, ByVal City As String, ByVal State As String) As HelperClasses.EntityCollection(Of EntityClasses.BirdogEntity)
        ' The criteria are combined with AND, and a blank or Nothing string adds no condition. If
        ' all three are blank, the Else branch returns an empty collection without querying.
        If Area <> "" Or City <> "" Or State <> "" Then
            Dim myFilter As New PredicateExpression()
            Dim myBucket As IRelationPredicateBucket = New RelationPredicateBucket(myFilter)

            If Area <> "" Then ' do a join to the contact locations and do a where area = blah
                ' The join to contact locations is added only when filtering by area, because that
                ' field lives on the joined table. City "Springfield" on its own queries Birdog
                ' rows with no join.
                myBucket.Relations.Add(BirdogEntity.Relations.ContactlocationsEntityUsingContact)
                myFilter.Add(New FieldCompareValuePredicate(ContactlocationsFields.Area, Nothing, ComparisonOperator.Equal, Area))
            End If

            If City <> "" Then ' do a where city = blah 
                myFilter.Add(New FieldCompareValuePredicate(BirdogFields.City, Nothing, ComparisonOperator.Equal, City))
            End If
            If State <> "" Then ' do a where State = blah 
                myFilter.Add(New FieldCompareValuePredicate(BirdogFields.State, Nothing, ComparisonOperator.Equal, State))
            End If

            Dim myBirdogs As New HelperClasses.EntityCollection(Of EntityClasses.BirdogEntity)
            Database.GetCollection(myBirdogs, myBucket)

            myBucket = Nothing
            myFilter = Nothing
            Return myBirdogs
        Else
            Dim All As New HelperClasses.EntityCollection(Of EntityClasses.BirdogEntity)
            Return All
        End If
    End Function
#Region "Load Birdog Data"
    Public Shared Sub GetBirdogData(ByVal Birdog As EntityClasses.BirdogEntity)
        ' Clearing before the fetch leaves each collection with only the rows this load returns.
        Birdog.File.Clear()
        Birdog.Calllog.Clear()
        Birdog.Note.Clear()
        Birdog.Contactlocations.Clear()
        Birdog.Contactreminder.Clear()
        Birdog.Propertylead.Clear()


        Dim MyPrefetch As New PrefetchPath2(EntityType.BirdogEntity)
        MyPrefetch.Add(BirdogEntity.PrefetchPathFile)
        MyPrefetch.Add(BirdogEntity.PrefetchPathCalllog)
        MyPrefetch.Add(BirdogEntity.PrefetchPathNote)
        MyPrefetch.Add(BirdogEntity.PrefetchPathContactlocations)
        MyPrefetch.Add(BirdogEntity.PrefetchPathPropertylead)
        MyPrefetch.Add(BirdogEntity.PrefetchPathContactreminder)

        Try
            Using adapter As New DataAccessAdapter
                adapter.ConnectionString = Database.Connection
                ' FetchEntity fills the Birdog and its six prefetched collections. The next two
                ' fetches fill the area and reminder lists reached through contact locations and
                ' contact reminders.
                adapter.FetchEntity(Birdog, MyPrefetch)
                adapter.FetchEntityCollection(Birdog.AreaCollectionViaContactlocations, Birdog.GetRelationInfoAreaCollectionViaContactlocations)
                adapter.FetchEntityCollection(Birdog.ReminderCollectionViaContactreminder, Birdog.GetRelationInfoReminderCollectionViaContactreminder)

                adapter.CloseConnection()
            End Using
        Catch ex As Exception
            ' The exception text is shown and swallowed, so the caller gets no other sign that the
            ' load failed.
            XtraMessageBox.Show(ex.ToString, "Birdog Load Error")
        End Try
    End Sub
#End Region
End Class
End Namespace
