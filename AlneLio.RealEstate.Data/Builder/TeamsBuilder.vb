' Queries team records in two ways. One routine returns the teams that match optional area, city
' and state filters. The other refreshes a single team member with its files, notes, call log,
' locations and reminders, plus the area and reminder collections reached through the link tables.
' Both use the connection in Database.Connection. Failures in the member load are shown in a
' message box, not thrown.
Imports DevExpress.XtraEditors
Imports SD.LLBLGen.Pro.ORMSupportClasses
Imports AlneLio.RealEstate.Data.EntityClasses
Imports AlneLio.RealEstate.Data.HelperClasses
Imports AlneLio.RealEstate.Data.FactoryClasses
Imports AlneLio.RealEstate.Data.Firebird

Namespace Builder

    Public Class TeamsBuilder

#Region " Team Filter Builder "
        Public Shared Function FilterCollection(ByVal Area As String, ByVal City As String, ByVal State As String) As EntityCollection(Of TeamEntity)

            ' When all three are empty, no query runs and an empty collection is returned rather
            ' than every team.
            If Area <> "" Or City <> "" Or State <> "" Then
                Dim TeamFilter As New PredicateExpression
                ' The bucket wraps TeamFilter itself, so predicates added to TeamFilter below
                ' become part of the query.
                Dim TeamRelation As IRelationPredicateBucket = New RelationPredicateBucket(TeamFilter)
                Dim FilteredCollection As New EntityCollection(Of TeamEntity)

                If Area <> "" Then
                    ' Area is a Contactlocations column, so the join is added only when that
                    ' filter is used. The conditions are combined with And: setting Area and State
                    ' gives teams that have a location in that area and are in that state.
                    TeamRelation.Relations.Add(TeamEntity.Relations.ContactlocationsEntityUsingContact)
                    TeamFilter.Add(New FieldCompareValuePredicate(ContactlocationsFields.Area, Nothing, ComparisonOperator.Equal, Area))
                End If
                If City <> "" Then TeamFilter.Add(New FieldCompareValuePredicate(TeamFields.City, Nothing, ComparisonOperator.Equal, City))
                If State <> "" Then TeamFilter.Add(New FieldCompareValuePredicate(TeamFields.State, Nothing, ComparisonOperator.Equal, State))

                Database.GetCollection(FilteredCollection, TeamRelation)

                TeamRelation = Nothing
                TeamFilter = Nothing
                Return FilteredCollection
            End If
            Dim EmptyCollection As New EntityCollection(Of TeamEntity)
            Return EmptyCollection
        End Function
#End Region

#Region " Team Members Builder "
        Public Shared Sub GetTeamMemberData(ByVal Member As TeamEntity)

            ' These collections are emptied first so the prefetch refills them from the database
            ' instead of adding to what the entity already holds.
            Member.File.Clear()
            Member.Note.Clear()
            Member.Calllog.Clear()
            Member.Contactlocations.Clear()
            Member.Contactreminder.Clear()

            Dim TeamPrefetchPath As IPrefetchPath2 = New PrefetchPath2(EntityType.TeamEntity)
            TeamPrefetchPath.Add(TeamEntity.PrefetchPathFile)
            TeamPrefetchPath.Add(TeamEntity.PrefetchPathCalllog)
            TeamPrefetchPath.Add(TeamEntity.PrefetchPathNote)
            TeamPrefetchPath.Add(TeamEntity.PrefetchPathContactlocations)
            TeamPrefetchPath.Add(TeamEntity.PrefetchPathContactreminder)

            Try
                Using DataAccess As New DataAccessAdapter
                    DataAccess.ConnectionString = Database.Connection
                    DataAccess.FetchEntity(Member, TeamPrefetchPath)

                    ' These collections are fetched separately on the same adapter, using the
                    ' relation info the entity supplies, after the entity itself is loaded.
                    DataAccess.FetchEntityCollection(Member.AreaCollectionViaContactlocations, Member.GetRelationInfoAreaCollectionViaContactlocations)
                    DataAccess.FetchEntityCollection(Member.ReminderCollectionViaContactreminder, Member.GetRelationInfoReminderCollectionViaContactreminder)
                    DataAccess.CloseConnection()
                End Using

            Catch ex As Exception
                XtraMessageBox.Show(ex.ToString, "Team Member Load Error")

            End Try

        End Sub

#End Region

    End Class

End Namespace
