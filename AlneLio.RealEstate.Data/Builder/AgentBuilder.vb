' Builds agent searches and reloads for the data layer. FilterCollection turns optional area, city
' and state text into a relation/predicate bucket and runs it through Database.GetCollection.
' GetAgentData refreshes one agent and its related records through a DataAccessAdapter opened on
' Database.Connection. Neither method keeps state, so they can be called in any order.
Imports DevExpress.XtraEditors
Imports SD.LLBLGen.Pro.ORMSupportClasses
Imports AlneLio.RealEstate.Data.EntityClasses
Imports AlneLio.RealEstate.Data.HelperClasses
Imports AlneLio.RealEstate.Data.FactoryClasses
Imports AlneLio.RealEstate.Data.Firebird
Imports AlneLio.RealEstate.Data.CollectionClasses
Imports AlneLio.RealEstate.Data.RelationClasses

Namespace Builder
Public Class AgentBuilder

    ''' <summary>
    ''' Blank criteria are skipped, and a Nothing string counts as "" in a Visual Basic comparison,
    ''' so it is skipped too. With Area "North", City "" and State "TX", the query joins contact
    ''' locations and keeps agents where Area = North and State = TX, because each Add joins with
    ''' AND.
    ''' </summary>
    Public Shared Function FilterCollection(ByVal Area As String, ByVal City As String, ByVal State As String) As HelperClasses.EntityCollection(Of EntityClasses.AgentEntity)
        If Area <> "" Or City <> "" Or State <> "" Then 'if there is no data just return a blank collection
            Dim myFilter As New PredicateExpression()
            ' The bucket holds a reference to myFilter, so predicates added after this line still
            ' reach the query.
            Dim myBucket As IRelationPredicateBucket = New RelationPredicateBucket(myFilter)

            If Area <> "" Then ' do a join to the contact locations and do a where area = blah
                myBucket.Relations.Add(AgentEntity.Relations.ContactlocationsEntityUsingContact)
                myFilter.Add(New FieldCompareValuePredicate(ContactlocationsFields.Area, Nothing, ComparisonOperator.Equal, Area))
            End If

            If City <> "" Then ' do a where city = blah 
                myFilter.Add(New FieldCompareValuePredicate(AgentFields.City, Nothing, ComparisonOperator.Equal, City))
            End If
            If State <> "" Then ' do a where State = blah 
                myFilter.Add(New FieldCompareValuePredicate(AgentFields.State, Nothing, ComparisonOperator.Equal, State))
            End If

            Dim myagents As New HelperClasses.EntityCollection(Of EntityClasses.AgentEntity)
            Database.GetCollection(myagents, myBucket)

            myBucket = Nothing
            myFilter = Nothing
            Return myagents
        Else
            ' When all three criteria are blank, no query runs and a new empty collection is
            ' returned, not every agent.
            Dim All As New HelperClasses.EntityCollection(Of EntityClasses.AgentEntity)
            Return All
        End If
    End Function
#Region "Load Agent Data"
    Public Shared Sub GetAgentData(ByVal Agent As EntityClasses.AgentEntity)
        ' Emptying the related collections first means they hold only what this load fetches.
        Agent.File.Clear()
        Agent.Calllog.Clear()
        Agent.Note.Clear()
        Agent.Contactlocations.Clear()
        Agent.Propertylead.Clear()
        Agent.Contactreminder.Clear()

        Dim MyPrefetch As New PrefetchPath2(EntityType.AgentEntity)
        MyPrefetch.Add(AgentEntity.PrefetchPathFile)
        MyPrefetch.Add(AgentEntity.PrefetchPathCalllog)
        MyPrefetch.Add(AgentEntity.PrefetchPathNote)
        MyPrefetch.Add(AgentEntity.PrefetchPathContactlocations)
        MyPrefetch.Add(AgentEntity.PrefetchPathPropertylead)
        MyPrefetch.Add(AgentEntity.PrefetchPathContactreminder)

        Try
            Using adapter As New DataAccessAdapter
                adapter.ConnectionString = Database.Connection
                ' The agent is fetched by its key together with the six prefetched collections.
                ' The area and reminder lists are reached through link tables and need the
                ' separate fetches that follow.
                adapter.FetchEntity(Agent, MyPrefetch)
                adapter.FetchEntityCollection(Agent.AreaCollectionViaContactlocations, Agent.GetRelationInfoAreaCollectionViaContactlocations)
                adapter.FetchEntityCollection(Agent.Propertylead, Agent.GetRelationInfoPropertylead)
                adapter.FetchEntityCollection(Agent.ReminderCollectionViaContactreminder, Agent.GetRelationInfoReminderCollectionViaContactreminder)


                adapter.CloseConnection()
            End Using
        Catch ex As Exception
            ' The error is shown and not rethrown, so the caller carries on with whatever was
            ' loaded.
            XtraMessageBox.Show(ex.ToString, "Agent Load Error")
        End Try
    End Sub
#End Region
End Class
End Namespace
