' Loads and searches Doorknocker contacts. GetDoorknockerData refreshes one Doorknocker with its
' related records, including the schedule entries and the property lead on each.
' GetDoorknockerSchedule fetches only the schedule rows of a given Doorknocker. FilterCollection
' returns the Doorknockers that match optional area, city and state text. Each method is shared,
' keeps no state and can be called on its own.
Imports DevExpress.XtraEditors
Imports SD.LLBLGen.Pro.ORMSupportClasses
Imports AlneLio.RealEstate.Data.EntityClasses
Imports AlneLio.RealEstate.Data.HelperClasses
Imports AlneLio.RealEstate.Data.FactoryClasses
Imports AlneLio.RealEstate.Data.Firebird
Imports AlneLio.RealEstate.Data.CollectionClasses
Imports AlneLio.RealEstate.Data.RelationClasses


Namespace Builder
Public Class DoorknockerBuilder

    Public Shared Sub GetDoorknockerData(ByVal Knocker As EntityClasses.DoorknockerEntity)
        ' Emptying these first means the prefetch below leaves only freshly fetched rows in them.
        Knocker.File.Clear()
        Knocker.Calllog.Clear()
        Knocker.Note.Clear()
        Knocker.Contactlocations.Clear()
        Knocker.Doorknockerschedule.Clear()
        Knocker.Contactreminder.Clear()

        Dim MyPrefetch As New PrefetchPath2(EntityType.DoorknockerEntity)
        MyPrefetch.Add(DoorknockerEntity.PrefetchPathFile)
        MyPrefetch.Add(DoorknockerEntity.PrefetchPathCalllog)
        MyPrefetch.Add(DoorknockerEntity.PrefetchPathNote)
        MyPrefetch.Add(DoorknockerEntity.PrefetchPathContactlocations)

        ' Add returns the path element, so a sub-path can hang off it. Each fetched schedule entry
        ' then also gets its Propertylead, within the same FetchEntity call.
        Dim myPrefetchElement As PrefetchPathElement2 = MyPrefetch.Add(DoorknockerEntity.PrefetchPathDoorknockerschedule)
        myPrefetchElement.SubPath.Add(DoorknockerscheduleEntity.PrefetchPathPropertylead)

        MyPrefetch.Add(DoorknockerEntity.PrefetchPathContactreminder)

        Try
            Using adapter As New DataAccessAdapter
                adapter.ConnectionString = Database.Connection
                ' One call loads the Doorknocker by its key along with every prefetched collection
                ' and the schedule sub-path.
                adapter.FetchEntity(Knocker, MyPrefetch)
                adapter.FetchEntityCollection(Knocker.AreaCollectionViaContactlocations, Knocker.GetRelationInfoAreaCollectionViaContactlocations)
                adapter.FetchEntityCollection(Knocker.ReminderCollectionViaContactreminder, Knocker.GetRelationInfoReminderCollectionViaContactreminder)
                ' Property leads reached through the schedule table are loaded into their own
                ' collection, apart from the per-entry leads filled by the sub-path.
                adapter.FetchEntityCollection(Knocker.PropertyleadCollectionViaDoorknockerschedule, Knocker.GetRelationInfoPropertyleadCollectionViaDoorknockerschedule)
                adapter.CloseConnection()

            End Using
        Catch ex As Exception
            ' The error is shown and not rethrown, so the caller continues with a partly loaded
            ' entity.
            XtraMessageBox.Show(ex.ToString, "Doorknocker Load Error")
        End Try
    End Sub

    Public Shared Function GetDoorknockerSchedule(ByVal Knocker As EntityClasses.DoorknockerEntity) As HelperClasses.EntityCollection(Of EntityClasses.DoorknockerscheduleEntity)
        ' A missing Doorknocker returns Nothing rather than an empty collection. A failed fetch
        ' below does the same, so callers must check for Nothing.
        If Knocker Is Nothing Then
            Return Nothing
        End If

        Dim myProps As New HelperClasses.EntityCollection(Of EntityClasses.DoorknockerscheduleEntity)
        Try
            ' The relation info limits the fetch to schedule rows linked to this Doorknocker.
            Database.GetCollection(myProps, Knocker.GetRelationInfoDoorknockerschedule)
            Return myProps
        Catch ex As Exception
            XtraMessageBox.Show(ex.ToString, "Area Load Error")
            Return Nothing
        End Try
    End Function

    Public Shared Function FilterCollection(ByVal Area As String, ByVal City As String, ByVal State As String) As HelperClasses.EntityCollection(Of EntityClasses.DoorknockerEntity)
        ' With Area "", City "Austin" and State "", only a City = Austin predicate is added and no
        ' join is made. When all three are blank, the query is skipped and an empty collection is
        ' returned.
        If Area <> "" Or City <> "" Or State <> "" Then
            Dim myFilter As New PredicateExpression()
            Dim myBucket As IRelationPredicateBucket = New RelationPredicateBucket(myFilter)

            If Area <> "" Then ' do a join to the contact locations and do a where area = blah
                ' The area filter needs this join because Area is a contact-locations field, not a
                ' Doorknocker field.
                myBucket.Relations.Add(DoorknockerEntity.Relations.ContactlocationsEntityUsingContact)
                myFilter.Add(New FieldCompareValuePredicate(ContactlocationsFields.Area, Nothing, ComparisonOperator.Equal, Area))
            End If

            If City <> "" Then ' do a where city = blah 
                myFilter.Add(New FieldCompareValuePredicate(DoorknockerFields.City, Nothing, ComparisonOperator.Equal, City))
            End If
            If State <> "" Then ' do a where State = blah 
                myFilter.Add(New FieldCompareValuePredicate(DoorknockerFields.State, Nothing, ComparisonOperator.Equal, State))
            End If

            Dim myDoorknockers As New HelperClasses.EntityCollection(Of EntityClasses.DoorknockerEntity)
            Database.GetCollection(myDoorknockers, myBucket)

            myBucket = Nothing
            myFilter = Nothing
            Return myDoorknockers
        Else
            Dim All As New HelperClasses.EntityCollection(Of EntityClasses.DoorknockerEntity)
            Return All
        End If
    End Function
End Class
End Namespace
