' Stand-in for the LLBLGen Pro runtime (SD.LLBLGen.Pro.ORMSupportClasses): the adapter base class
' (fetch, save, delete, transactions), the unit of work, typed-list base and the SQL it builds.
' Written from how this program calls them. SQL goes through plain ADO.NET on the connection the
' generated adapter creates; values always travel as parameters.
Imports System.Configuration
Imports System.Data.Common
Imports System.Globalization
Imports System.Text

Namespace SD.LLBLGen.Pro.ORMSupportClasses

#Region "Query building"
    ''' <summary>One entity in a query's FROM clause, with a SQL alias per table of its hierarchy.</summary>
    Friend Class Occurrence
        Public Meta As EntityMeta
        Public [Alias] As String
        Public Tables As New Dictionary(Of String, String)
    End Class

    ''' <summary>Builds FROM / WHERE text and the parameters of one command.</summary>
    Friend Class QueryBuilder
        Public ReadOnly Occs As New List(Of Occurrence)
        Public ReadOnly FromSql As New StringBuilder()
        Public ReadOnly WhereParts As New List(Of String)
        Private ReadOnly _cmd As IDbCommand
        Private _tableCount As Integer

        Public Sub New(cmd As IDbCommand)
            _cmd = cmd
        End Sub
        Public Shared Function Q(name As String) As String
            Return """" & name & """"
        End Function
        Public Function Param(value As Object, pinfo As IFieldPersistenceInfo) As String
            If pinfo IsNot Nothing AndAlso pinfo.TypeConverterToUse IsNot Nothing AndAlso value IsNot Nothing AndAlso Not TypeOf value Is DBNull Then
                value = pinfo.TypeConverterToUse.ConvertTo(value, pinfo.ActualDotNetType)
            End If
            Dim p = _cmd.CreateParameter()
            p.ParameterName = "@p" & _cmd.Parameters.Count
            p.Value = If(value, DBNull.Value)
            _cmd.Parameters.Add(p)
            Return p.ParameterName
        End Function

        Public Shared Function TableOwner(m As EntityMeta) As EntityMeta
            While m.Super IsNot Nothing AndAlso m.Super.Table = m.Table
                m = m.Super
            End While
            Return m
        End Function
        Public Shared Function Persistence(declaringEntity As String, fieldName As String) As FieldPersistenceInfo
            Dim m = Registry.Find(declaringEntity)
            Dim p As FieldPersistenceInfo = Nothing
            If m Is Nothing OrElse Not m.Columns.TryGetValue(fieldName, p) Then Throw New ORMException("No column mapped for " & declaringEntity & "." & fieldName)
            Return p
        End Function
        Public Function PersistenceOf(field As IEntityFieldCore) As IFieldPersistenceInfo
            Return Persistence(DirectCast(field, EntityField2).Info.DeclaringEntityName, field.Name)
        End Function
        Public Function ColumnIn(o As Occurrence, declaringEntity As String, fieldName As String) As String
            Return o.Tables(TableOwner(Registry.Find(declaringEntity)).Name) & "." & Q(Persistence(declaringEntity, fieldName).SourceColumnName)
        End Function
        Public Function ColumnIn(o As Occurrence, field As IEntityFieldCore) As String
            Return ColumnIn(o, DirectCast(field, EntityField2).Info.DeclaringEntityName, field.Name)
        End Function
        Public Function Column(field As IEntityFieldCore) As String
            Return ColumnIn(Resolve(field), field)
        End Function

        ''' <summary>The query entity a field belongs to: by alias, else by entity, else within its hierarchy.</summary>
        Public Function Resolve(field As IEntityFieldCore) As Occurrence
            Dim al = If(field.ObjectAlias, "")
            If al <> "" Then
                Dim o = Occs.Find(Function(x) x.Alias = al)
                If o IsNot Nothing Then Return o
            End If
            Dim name = field.ContainingObjectName
            Dim ordered = Occs.OrderBy(Function(x) If(x.Alias = "", 0, 1)).ToList()
            Dim fm = Registry.Find(name)
            Dim found = ordered.FirstOrDefault(Function(x) x.Meta.Name = name)
            If found Is Nothing Then found = ordered.FirstOrDefault(Function(x) x.Meta.IsA(name))
            If found Is Nothing AndAlso fm IsNot Nothing Then found = ordered.FirstOrDefault(Function(x) fm.IsA(x.Meta.Name))
            If found Is Nothing Then Throw New ORMException("Field " & name & "." & field.Name & " is not part of the query.")
            Return found
        End Function
        Public Function FindOcc(name As String, [alias] As String) As Occurrence
            Dim o = Occs.Find(Function(x) x.Meta.Name = name AndAlso x.Alias = [alias])
            Dim m = Registry.Find(name)
            If o Is Nothing Then o = Occs.Find(Function(x) x.Alias = [alias] AndAlso (x.Meta.IsA(name) OrElse (m IsNot Nothing AndAlso m.IsA(x.Meta.Name))))
            Return o
        End Function

        ''' <summary>Adds an entity: its own table chain and, LEFT joined, the tables of its subtypes.</summary>
        Public Function AddOcc(m As EntityMeta, [alias] As String, joinKind As String, anchorEntity As String, onFor As Func(Of Occurrence, String)) As Occurrence
            Dim o As New Occurrence With {.Meta = m, .Alias = If([alias], "")}
            Dim all = m.Chain()
            all.AddRange(m.Descendants())
            For Each e In all
                If TableOwner(e) Is e Then o.Tables(e.Name) = "T" & _tableCount : _tableCount += 1
            Next
            Occs.Add(o)
            Dim chainOwners = m.Chain().Where(Function(e) TableOwner(e) Is e).ToList()
            Dim anchor = If(anchorEntity Is Nothing, chainOwners(0), TableOwner(Registry.Find(anchorEntity)))
            Dim tf = TypeFilter(o)
            If joinKind Is Nothing Then
                FromSql.Append(Q(anchor.Table)).Append(" "c).Append(o.Tables(anchor.Name))
                If tf <> "" Then WhereParts.Add(tf)
            Else
                Dim onSql = onFor(o)
                If tf <> "" Then onSql &= " AND " & tf
                FromSql.Append(" ").Append(joinKind).Append(" ").Append(Q(anchor.Table)).Append(" "c).Append(o.Tables(anchor.Name)).Append(" ON ").Append(onSql)
            End If
            Dim chainJoin = If(joinKind = "LEFT JOIN", "LEFT JOIN", "INNER JOIN")
            For Each c In chainOwners
                If c Is anchor Then Continue For
                FromSql.Append(" ").Append(chainJoin).Append(" ").Append(Q(c.Table)).Append(" "c).Append(o.Tables(c.Name)).Append(" ON ").Append(PkJoin(o, c, anchor))
            Next
            For Each d In m.Descendants()
                If TableOwner(d) IsNot d OrElse d Is anchor Then Continue For
                FromSql.Append(" LEFT JOIN ").Append(Q(d.Table)).Append(" "c).Append(o.Tables(d.Name)).Append(" ON ").Append(PkJoin(o, d, TableOwner(d.Super)))
            Next
            Return o
        End Function
        Private Function PkJoin(o As Occurrence, a As EntityMeta, b As EntityMeta) As String
            Dim pa = a.OwnPk(), pb = b.OwnPk()
            Dim parts As New List(Of String)
            For i As Integer = 0 To Math.Min(pa.Count, pb.Count) - 1
                parts.Add(ColumnIn(o, a.Name, pa(i).Name) & " = " & ColumnIn(o, b.Name, pb(i).Name))
            Next
            Return String.Join(" AND ", parts)
        End Function
        ''' <summary>For a subtype stored in its supertype's table: discriminator IN (its value and its subtypes').</summary>
        Private Function TypeFilter(o As Occurrence) As String
            Dim m = o.Meta
            If m.HierarchyType <> InheritanceHierarchyType.TargetPerEntityHierarchy OrElse m.Super Is Nothing Then Return ""
            Dim root = m.Root
            Dim disc = root.AllFields(root.DiscriminatorIndex)
            Dim values As New List(Of String)
            For Each d In {m}.Concat(m.Descendants())
                values.Add(Param(d.DiscriminatorValue, Nothing))
            Next
            Return ColumnIn(o, disc.DeclaringEntityName, disc.Name) & " IN (" & String.Join(", ", values) & ")"
        End Function

        ''' <summary>Joins the entities of a relation collection in order.</summary>
        Public Sub AddRelations(relations As IRelationCollection)
            If relations Is Nothing Then Return
            For Each r As IEntityRelation In relations
                Dim pkName = r.GetPKEntityFieldCore(0).ContainingObjectName, fkName = r.GetFKEntityFieldCore(0).ContainingObjectName
                Dim startName = If(r.StartEntityIsPkSide, pkName, fkName), endName = If(r.StartEntityIsPkSide, fkName, pkName)
                Dim sAlias = If(r.AliasStartEntity, ""), eAlias = If(r.AliasEndEntity, "")
                If Occs.Count = 0 Then AddOcc(Registry.Find(startName), sAlias, Nothing, Nothing, Nothing)
                Dim so = FindOcc(startName, sAlias), eo = FindOcc(endName, eAlias)
                If so IsNot Nothing AndAlso eo IsNot Nothing Then Continue For
                If so Is Nothing AndAlso eo Is Nothing Then Throw New ORMException("Relation to " & endName & " does not connect to the query.")
                Dim existing = If(so, eo), newIsPk = If(so Is Nothing, r.StartEntityIsPkSide, Not r.StartEntityIsPkSide)
                Dim newName = If(so Is Nothing, startName, endName), newAlias = If(so Is Nothing, sAlias, eAlias)
                Dim kind = If(relations.ObeyWeakRelations, "LEFT JOIN", "INNER JOIN")
                Dim relation = r
                Dim newField0 = DirectCast(If(newIsPk, r.GetPKEntityFieldCore(0), r.GetFKEntityFieldCore(0)), EntityField2)
                AddOcc(Registry.Find(newName), newAlias, kind, newField0.Info.DeclaringEntityName,
                    Function(no)
                        Dim parts As New List(Of String)
                        For i As Integer = 0 To relation.AmountFields - 1
                            Dim pk = relation.GetPKEntityFieldCore(i), fk = relation.GetFKEntityFieldCore(i)
                            parts.Add(ColumnIn(If(newIsPk, no, existing), pk) & " = " & ColumnIn(If(newIsPk, existing, no), fk))
                        Next
                        Return String.Join(" AND ", parts)
                    End Function)
            Next
        End Sub

        Public Function WhereSql() As String
            Dim parts = WhereParts.Where(Function(w) w <> "").ToList()
            Return If(parts.Count = 0, "", " WHERE " & String.Join(" AND ", parts.Select(Function(w) "(" & w & ")")))
        End Function
        ''' <summary>cols IN (keys): one IN list for a single column, OR-ed equalities otherwise.</summary>
        Public Function KeyIn(cols As List(Of String), pinfos As List(Of IFieldPersistenceInfo), keys As List(Of Object())) As String
            If cols.Count = 1 Then
                Return cols(0) & " IN (" & String.Join(", ", keys.Select(Function(k) Param(k(0), pinfos(0)))) & ")"
            End If
            Return String.Join(" OR ", keys.Select(Function(k) "(" & String.Join(" AND ", cols.Select(Function(c, i) c & " = " & Param(k(i), pinfos(i)))) & ")"))
        End Function
    End Class
#End Region

    Public Interface IRetrievalQuery
        ReadOnly Property Command As IDbCommand
    End Interface
    ''' <summary>Compares entities by reference (a save visits each object once).</summary>
    Friend Class RefComparer
        Implements IEqualityComparer(Of EntityBase2)
        Public Overloads Function Equals(x As EntityBase2, y As EntityBase2) As Boolean Implements IEqualityComparer(Of EntityBase2).Equals
            Return x Is y
        End Function
        Public Overloads Function GetHashCode(obj As EntityBase2) As Integer Implements IEqualityComparer(Of EntityBase2).GetHashCode
            Return Runtime.CompilerServices.RuntimeHelpers.GetHashCode(obj)
        End Function
    End Class

    Friend Class RetrievalQuery
        Implements IRetrievalQuery
        Public Sub New(cmd As IDbCommand)
            Command = cmd
        End Sub
        Public ReadOnly Property Command As IDbCommand Implements IRetrievalQuery.Command
    End Class

    ''' <summary>Database-specific bits of the SQL; the Firebird and SQL Server engines derive from it.</summary>
    Public MustInherit Class DynamicQueryEngineBase
        Friend Overridable Function TopClause(maxItems As Integer) As String
            Return "FIRST " & maxItems & " "
        End Function
    End Class

    Public Interface IComPlusAdapterContext
    End Interface
    Public MustInherit Class ComPlusAdapterContextBase
        Implements IComPlusAdapterContext
        Protected Sub SetAdapter(adapter As DataAccessAdapterBase)
        End Sub
        Protected MustOverride Function CreateDatabaseConnection(connectionString As String) As IDbConnection
    End Class

    Public NotInheritable Class ConfigFileHelper
        ''' <summary>The named connection string or appSettings value; empty when the config has none.</summary>
        Public Shared Function ReadConnectionStringFromConfig(keyName As String) As String
            Dim cs = ConfigurationManager.ConnectionStrings(keyName)
            If cs IsNot Nothing Then Return cs.ConnectionString
            Return If(ConfigurationManager.AppSettings(keyName), String.Empty)
        End Function
    End Class

    ''' <summary>Fetches, saves and deletes entities on the connection the derived adapter creates.</summary>
    Partial Public MustInherit Class DataAccessAdapterBase
        Implements IDisposable

        Private ReadOnly _persistence As IPersistenceInfoProvider
        Private _conn As IDbConnection
        Private _tx As IDbTransaction

        Protected Sub New(persistenceInfoProvider As IPersistenceInfoProvider)
            _persistence = persistenceInfoProvider
        End Sub
        ''' <summary>
        ''' The COM+ context host is ignored in this stub, so the adapter always works on its own
        ''' connection and its own transactions. In the library, an adapter built with a COM+
        ''' context takes part in that context's transaction instead.
        ''' </summary>
        Protected Sub New(comPlusContextHost As IComPlusAdapterContext, persistenceInfoProvider As IPersistenceInfoProvider)
            Me.New(persistenceInfoProvider)
        End Sub

#Region "Connection and transaction"
        Public Property ConnectionString As String
        Public Property KeepConnectionOpen As Boolean
        Public Property CommandTimeOut As Integer = 30
        Public Property TransactionIsolationLevel As IsolationLevel = IsolationLevel.ReadCommitted
        Public Property TransactionName As String = ""
        Public ReadOnly Property IsTransactionInProgress As Boolean
            Get
                Return _tx IsNot Nothing
            End Get
        End Property
        Protected ReadOnly Property PhysicalTransaction As IDbTransaction
            Get
                Return _tx
            End Get
        End Property
        Protected MustOverride Function CreateNewPhysicalConnection(connectionString As String) As IDbConnection
        Protected MustOverride Function CreateNewPhysicalTransaction() As IDbTransaction
        Protected MustOverride Function CreateNewPhysicalDataAdapter() As DbDataAdapter
        Protected MustOverride Function CreateDynamicQueryEngine() As DynamicQueryEngineBase
        Public Function GetActiveConnection() As IDbConnection
            If _conn Is Nothing Then _conn = CreateNewPhysicalConnection(ConnectionString)
            Return _conn
        End Function
        Public Sub OpenConnection()
            Dim c = GetActiveConnection()
            If c.State <> ConnectionState.Open Then c.Open()
        End Sub
        Public Sub CloseConnection()
            If _tx IsNot Nothing OrElse _conn Is Nothing Then Return
            _conn.Dispose()
            _conn = Nothing
        End Sub
        Public Sub StartTransaction(isolationLevelToUse As IsolationLevel, name As String)
            If _tx IsNot Nothing Then Throw New InvalidOperationException("A transaction is already in progress.")
            TransactionIsolationLevel = isolationLevelToUse
            TransactionName = If(String.IsNullOrEmpty(name), "ADAPTERTX", name)
            OpenConnection()
            _tx = CreateNewPhysicalTransaction()
        End Sub
        Public Sub Commit()
            _tx.Commit()
            EndTransaction()
        End Sub
        Public Sub Rollback()
            If _tx Is Nothing Then Return
            Try
                _tx.Rollback()
            Finally
                EndTransaction()
            End Try
        End Sub
        Private Sub EndTransaction()
            _tx.Dispose()
            _tx = Nothing
            If Not KeepConnectionOpen Then CloseConnection()
        End Sub
        Private Sub Done()
            If Not KeepConnectionOpen AndAlso _tx Is Nothing Then CloseConnection()
        End Sub
        Public Sub Dispose() Implements IDisposable.Dispose
            Rollback()
            CloseConnection()
        End Sub
        ''' <summary>Runs work inside the running transaction or, when none runs, a transaction of its own.</summary>
        Private Function InTransaction(Of T)(work As Func(Of T)) As T
            If _tx IsNot Nothing Then Return work()
            StartTransaction(TransactionIsolationLevel, "")
            Try
                Dim r = work()
                Commit()
                Return r
            Catch
                Rollback()
                Throw
            End Try
        End Function
        Private Function NewCommand() As IDbCommand
            OpenConnection()
            Dim cmd = _conn.CreateCommand()
            cmd.Transaction = _tx
            cmd.CommandTimeout = CommandTimeOut
            Return cmd
        End Function
        Private Function Execute(cmd As IDbCommand) As Integer
            Try
                Return cmd.ExecuteNonQuery()
            Finally
                cmd.Dispose()
            End Try
        End Function
        Public Overridable Function FetchDataReader(queryToExecute As IRetrievalQuery, readerBehavior As CommandBehavior) As IDataReader
            Return queryToExecute.Command.ExecuteReader(readerBehavior)
        End Function
        Private Function ReadRows(cmd As IDbCommand) As List(Of Object())
            Dim rows As New List(Of Object())
            Try
                Using r = FetchDataReader(New RetrievalQuery(cmd), CommandBehavior.Default)
                    While r.Read()
                        Dim v(r.FieldCount - 1) As Object
                        r.GetValues(v)
                        rows.Add(v)
                    End While
                End Using
            Finally
                cmd.Dispose()
            End Try
            Return rows
        End Function
#End Region

#Region "Persistence info"
        Public Function GetFieldPersistenceInfo(field As IEntityField2) As IFieldPersistenceInfo
            If field Is Nothing Then Return Nothing
            Return _persistence.GetFieldPersistenceInfo(DirectCast(field, EntityField2).Info.DeclaringEntityName, field.Name)
        End Function
        Protected Overridable Sub InsertPersistenceInfoObjects(expression As IPredicateExpression)
        End Sub
        Protected Overridable Sub InsertPersistenceInfoObjects(relations As IRelationCollection)
        End Sub
        Protected Overridable Sub InsertPersistenceInfoObjects(sortClauses As ISortExpression)
        End Sub
        Protected Overridable Sub InsertPersistenceInfoObjects(groupByClause As IGroupByCollection)
        End Sub
        Protected Overridable Sub OnInsertPersistenceObjects(toProcess As IPredicate)
        End Sub
        Private Shared Function MetaOf(e As IEntity2) As EntityMeta
            Dim m = Registry.Find(e.LLBLGenProEntityName)
            If m Is Nothing Then Throw New ORMException("Unknown entity " & e.LLBLGenProEntityName)
            Return m
        End Function
        Private Shared Function TableOwners(m As EntityMeta) As List(Of EntityMeta)
            Return m.Chain().Where(Function(e) QueryBuilder.TableOwner(e) Is e).ToList()
        End Function
        ''' <summary>Value as stored in the entity: converter applied, CHAR padding trimmed, field type.</summary>
        Private Shared Function ToFieldValue(v As Object, p As FieldPersistenceInfo, t As Type) As Object
            If v Is Nothing OrElse TypeOf v Is DBNull Then Return Nothing
            If p IsNot Nothing AndAlso p.TypeConverterToUse IsNot Nothing Then v = p.TypeConverterToUse.ConvertFrom(v)
            If p IsNot Nothing AndAlso p.IsFixedChar AndAlso TypeOf v Is String Then v = DirectCast(v, String).TrimEnd()
            If t IsNot Nothing Then
                t = If(Nullable.GetUnderlyingType(t), t)
                If Not t.IsInstanceOfType(v) AndAlso TypeOf v Is IConvertible AndAlso GetType(IConvertible).IsAssignableFrom(t) Then v = Convert.ChangeType(v, t, CultureInfo.InvariantCulture)
            End If
            Return v
        End Function
#End Region

#Region "Fetching entities"
        ''' <summary>Fetches entities of one type (and its subtypes). keyCols/keys restrict and report extra key columns.</summary>
        Private Function FetchEntities(m As EntityMeta, factory As IEntityFactory2, bucket As IRelationPredicateBucket, relations As IRelationCollection, filter As IPredicateExpression, maxItems As Integer, keyFields As List(Of IEntityFieldCore), keys As List(Of Object()), ByRef rowKeys As List(Of Object())) As List(Of EntityBase2)
            If bucket IsNot Nothing Then
                relations = bucket.Relations
                filter = bucket.PredicateExpression
            End If
            InsertPersistenceInfoObjects(filter)
            Dim cmd = NewCommand()
            Dim q As New QueryBuilder(cmd)
            If relations IsNot Nothing AndAlso relations.Count > 0 Then q.AddRelations(relations)
            Dim target = q.Occs.Find(Function(o) o.Meta Is m AndAlso o.Alias = "")
            If target Is Nothing Then target = q.Occs.Find(Function(o) o.Alias = "" AndAlso (o.Meta.IsA(m.Name) OrElse m.IsA(o.Meta.Name)))
            If target Is Nothing Then target = q.AddOcc(m, "", If(q.Occs.Count = 0, Nothing, "INNER JOIN"), Nothing, Function(o) "1 = 1")
            If filter IsNot Nothing Then q.WhereParts.Add(DirectCast(filter, Predicate).ToSql(q))
            Dim keyCols As New List(Of String)
            If keyFields IsNot Nothing Then
                For Each kf In keyFields
                    keyCols.Add(q.Column(kf))
                Next
                q.WhereParts.Add(q.KeyIn(keyCols, keyFields.Select(Function(f) q.PersistenceOf(f)).ToList(), keys))
            End If
            ' select list: the entity's fields, its subtypes' own fields, then the key columns
            Dim selFields As New List(Of FieldInfo)(m.AllFields)
            For Each d In m.Descendants()
                selFields.AddRange(d.OwnFields)
            Next
            Dim cols = selFields.Select(Function(f) q.ColumnIn(target, f.DeclaringEntityName, f.Name)).Concat(keyCols).ToList()
            Dim joined = relations IsNot Nothing AndAlso relations.Count > 0
            cmd.CommandText = "SELECT " & If(maxItems > 0 AndAlso Not joined, CreateDynamicQueryEngine().TopClause(maxItems), "") & String.Join(", ", cols) & " FROM " & q.FromSql.ToString() & q.WhereSql()
            Dim rows = ReadRows(cmd)
            Dim index As New Dictionary(Of String, Integer)
            For i As Integer = 0 To selFields.Count - 1
                index(selFields(i).DeclaringEntityName & "." & selFields(i).Name) = i
            Next
            Dim result As New List(Of EntityBase2)
            Dim seen As New Dictionary(Of String, EntityBase2)
            rowKeys = New List(Of Object())
            For Each row In rows
                Dim e = Materialize(row, index, m, factory)
                Dim pk = PkKey(e)
                Dim known As EntityBase2 = Nothing
                If seen.TryGetValue(pk, known) Then
                    e = known
                Else
                    If maxItems > 0 AndAlso result.Count >= maxItems Then Continue For
                    seen.Add(pk, e)
                    result.Add(e)
                End If
                If keyCols.Count > 0 Then
                    Dim k(keyCols.Count - 1) As Object
                    For i As Integer = 0 To keyCols.Count - 1
                        k(i) = ToFieldValue(row(selFields.Count + i), q.PersistenceOf(keyFields(i)), Nothing)
                    Next
                    rowKeys.Add(New Object() {e, k})
                End If
            Next
            Done()
            Return result
        End Function
        Private Shared Function PkKey(e As IEntity2) As String
            Dim m = Registry.Find(e.LLBLGenProEntityName)
            Dim pk = m.Root.OwnPk()
            Return String.Join(ChrW(1), pk.Select(Function(f) Convert.ToString(e.Fields(f.Name).CurrentValue, CultureInfo.InvariantCulture)))
        End Function
        ''' <summary>Builds the entity of the subtype the row belongs to.</summary>
        Private Shared Function Materialize(row As Object(), index As Dictionary(Of String, Integer), m As EntityMeta, factory As IEntityFactory2) As EntityBase2
            Dim actual = m
            If m.HierarchyType = InheritanceHierarchyType.TargetPerEntity Then
                Dim changed = True
                While changed
                    changed = False
                    For Each s In actual.SubTypes
                        Dim pk = s.OwnPk()
                        If QueryBuilder.TableOwner(s) Is s AndAlso pk.Count > 0 AndAlso Not TypeOf row(index(s.Name & "." & pk(0).Name)) Is DBNull Then
                            actual = s : changed = True : Exit For
                        End If
                    Next
                End While
            ElseIf m.HierarchyType = InheritanceHierarchyType.TargetPerEntityHierarchy Then
                Dim root = m.Root, disc = root.AllFields(root.DiscriminatorIndex)
                Dim v = Convert.ToString(row(index(disc.DeclaringEntityName & "." & disc.Name)), CultureInfo.InvariantCulture).Trim()
                For Each d In {m}.Concat(m.Descendants())
                    If Convert.ToString(d.DiscriminatorValue, CultureInfo.InvariantCulture) = v Then actual = d : Exit For
                Next
            End If
            Dim f = If(actual.Factory, factory)
            If f Is Nothing OrElse (actual IsNot m AndAlso actual.Factory Is Nothing) Then f = factory
            Dim fields = f.CreateFields()
            For i As Integer = 0 To fields.Count - 1
                Dim fi = DirectCast(fields(i), EntityField2).Info
                Dim k = fi.DeclaringEntityName & "." & fi.Name
                If Not index.ContainsKey(k) Then Continue For
                Dim v = ToFieldValue(row(index(k)), QueryBuilder.Persistence(fi.DeclaringEntityName, fi.Name), fi.DataType)
                fields(i).CurrentValue = v
                fields(i).DbValue = v
                fields(i).IsChanged = False
            Next
            fields.State = EntityState.Fetched
            fields.IsDirty = False
            Dim e = DirectCast(f.Create(fields), EntityBase2)
            e.IsNew = False
            e.Fields.IsDirty = False
            Return e
        End Function
        Private Shared Function MetaOfFactory(factory As IEntityFactory2) As EntityMeta
            Dim m = Registry.Find(factory.ForEntityName)
            If m Is Nothing Then Throw New ORMException("Unknown entity " & factory.ForEntityName)
            Return m
        End Function

        Public Sub FetchEntityCollection(collectionToFill As IEntityCollection2, filterBucket As IRelationPredicateBucket)
            FetchEntityCollection(collectionToFill, filterBucket, 0, Nothing, Nothing)
        End Sub
        Public Sub FetchEntityCollection(collectionToFill As IEntityCollection2, filterBucket As IRelationPredicateBucket, prefetchPath As IPrefetchPath2)
            FetchEntityCollection(collectionToFill, filterBucket, 0, Nothing, prefetchPath)
        End Sub
        Public Sub FetchEntityCollection(collectionToFill As IEntityCollection2, filterBucket As IRelationPredicateBucket, maxNumberOfItemsToReturn As Integer, sortClauses As ISortExpression)
            FetchEntityCollection(collectionToFill, filterBucket, maxNumberOfItemsToReturn, sortClauses, Nothing)
        End Sub
        ''' <summary>Adds the matching entities (of the collection's type and its subtypes) to the collection.</summary>
        Public Sub FetchEntityCollection(collectionToFill As IEntityCollection2, filterBucket As IRelationPredicateBucket, maxNumberOfItemsToReturn As Integer, sortClauses As ISortExpression, prefetchPath As IPrefetchPath2)
            Dim factory = collectionToFill.EntityFactoryToUse
            Dim rk As List(Of Object()) = Nothing
            Dim list = FetchEntities(MetaOfFactory(factory), factory, filterBucket, Nothing, Nothing, maxNumberOfItemsToReturn, Nothing, Nothing, rk)
            For Each e In list
                collectionToFill.Add(e)
            Next
            FetchPrefetchPath(list, prefetchPath)
        End Sub
        ''' <summary>The first matching entity, or a new empty one from the factory when none matches.</summary>
        Public Function FetchNewEntity(entityFactoryToUse As IEntityFactory2, filterBucket As IRelationPredicateBucket) As IEntity2
            Dim rk As List(Of Object()) = Nothing
            Dim list = FetchEntities(MetaOfFactory(entityFactoryToUse), entityFactoryToUse, filterBucket, Nothing, Nothing, 1, Nothing, Nothing, rk)
            If list.Count = 0 Then Return entityFactoryToUse.Create()
            Return list(0)
        End Function
        Public Function FetchEntity(entityToFetch As IEntity2) As Boolean
            Return FetchEntity(entityToFetch, Nothing)
        End Function
        ''' <summary>Reads the row with the entity's primary key into it. False when there is none.</summary>
        Public Function FetchEntity(entityToFetch As IEntity2, prefetchPath As IPrefetchPath2) As Boolean
            Dim e = DirectCast(entityToFetch, EntityBase2)
            Dim m = MetaOf(e)
            Dim filter As New PredicateExpression()
            Dim pk = PkFieldsWithValue(e)
            If pk Is Nothing Then Return False
            For Each f In pk
                filter.Add(New FieldCompareValuePredicate(DirectCast(f, IEntityField2), Nothing, ComparisonOperator.Equal, f.CurrentValue))
            Next
            Dim rk As List(Of Object()) = Nothing
            Dim list = FetchEntities(m, e.Factory(), Nothing, Nothing, filter, 1, Nothing, Nothing, rk)
            If list.Count = 0 Then Return False
            For i As Integer = 0 To e.Fields.Count - 1
                Dim src = list(0).Fields(e.Fields(i).Name)
                If src Is Nothing Then Continue For
                e.Fields(i).CurrentValue = src.CurrentValue
            Next
            e.Fields.AcceptChanges()
            e.Fields.State = EntityState.Fetched
            e.IsNew = False
            FetchPrefetchPath(New List(Of EntityBase2) From {e}, prefetchPath)
            Return True
        End Function
        ''' <summary>Primary key fields of the first table in the entity's chain whose key is filled in (Nothing when none is).</summary>
        Private Shared Function PkFieldsWithValue(e As IEntity2) As List(Of IEntityFieldCore)
            For Each o In TableOwners(MetaOf(e))
                Dim l = o.OwnPk().Select(Function(f) DirectCast(e.Fields(f.Name), IEntityFieldCore)).ToList()
                If l.Count > 0 AndAlso l.All(Function(f) Not f.IsNull) Then Return l
            Next
            Return Nothing
        End Function

        ''' <summary>Fetches each path element's related entities for all root entities at once and links them.</summary>
        Private Sub FetchPrefetchPath(roots As List(Of EntityBase2), path As IPrefetchPath2)
            If path Is Nothing OrElse roots.Count = 0 Then Return
            For Each el As IPrefetchPathElement2 In path
                Dim factory = el.RetrievalCollection.EntityFactoryToUse
                Dim dm = MetaOfFactory(factory)
                Dim r = el.Relation
                Dim rootFields As List(Of IEntityFieldCore), keyFields As List(Of IEntityFieldCore), relations As IRelationCollection = el.FilterRelations
                If el.TypeOfRelation = RelationType.ManyToMany Then
                    Dim first = el.FilterRelations(0)
                    Dim startIsPk = first.StartEntityIsPkSide
                    rootFields = Enumerable.Range(0, first.AmountFields).Select(Function(i) If(startIsPk, first.GetPKEntityFieldCore(i), first.GetFKEntityFieldCore(i))).ToList()
                    keyFields = rootFields.Select(Function(f)
                                                      Dim c = f.Clone()
                                                      c.ObjectAlias = first.AliasStartEntity
                                                      Return c
                                                  End Function).ToList()
                Else
                    Dim rootIsPk = r.StartEntityIsPkSide
                    rootFields = Enumerable.Range(0, r.AmountFields).Select(Function(i) If(rootIsPk, r.GetPKEntityFieldCore(i), r.GetFKEntityFieldCore(i))).ToList()
                    keyFields = Enumerable.Range(0, r.AmountFields).Select(Function(i) If(rootIsPk, r.GetFKEntityFieldCore(i), r.GetPKEntityFieldCore(i))).ToList()
                End If
                Dim byKey As New Dictionary(Of String, List(Of EntityBase2))
                For Each root In roots
                    Dim vals = rootFields.Select(Function(f) root.Fields(f.Name).CurrentValue).ToArray()
                    If vals.Any(Function(v) v Is Nothing) Then Continue For
                    Dim k = String.Join(ChrW(1), vals.Select(Function(v) Convert.ToString(v, CultureInfo.InvariantCulture)))
                    If Not byKey.ContainsKey(k) Then byKey(k) = New List(Of EntityBase2)
                    byKey(k).Add(root)
                Next
                Dim fetched As New List(Of EntityBase2)
                Dim keys = byKey.Values.Select(Function(l) rootFields.Select(Function(f) l(0).Fields(f.Name).CurrentValue).ToArray()).ToList()
                For b As Integer = 0 To keys.Count - 1 Step 200
                    Dim rk As List(Of Object()) = Nothing
                    Dim list = FetchEntities(dm, factory, Nothing, relations, el.Filter, 0, keyFields, keys.Skip(b).Take(200).ToList(), rk)
                    For Each pair In rk
                        Dim child = DirectCast(pair(0), EntityBase2)
                        Dim k = String.Join(ChrW(1), DirectCast(pair(1), Object()).Select(Function(v) Convert.ToString(v, CultureInfo.InvariantCulture)))
                        Dim owners As List(Of EntityBase2) = Nothing
                        If byKey.TryGetValue(k, owners) Then
                            For Each root In owners
                                root.SetRelatedEntityProperty(el.PropertyName, child)
                            Next
                        End If
                    Next
                    fetched.AddRange(list)
                Next
                FetchPrefetchPath(fetched, el.SubPath)
            Next
        End Sub
#End Region

#Region "Typed lists"
        Public Function FetchTypedList(fieldCollectionToFetch As IEntityFields2, dataTableToFill As DataTable, filterBucket As IRelationPredicateBucket) As Boolean
            Return FetchTypedList(fieldCollectionToFetch, dataTableToFill, filterBucket, 0, True)
        End Function
        Public Function FetchTypedList(fieldCollectionToFetch As IEntityFields2, dataTableToFill As DataTable, filterBucket As IRelationPredicateBucket, allowDuplicates As Boolean) As Boolean
            Return FetchTypedList(fieldCollectionToFetch, dataTableToFill, filterBucket, 0, allowDuplicates)
        End Function
        Public Function FetchTypedList(fieldCollectionToFetch As IEntityFields2, dataTableToFill As DataTable, filterBucket As IRelationPredicateBucket, maxNumberOfItemsToReturn As Integer, allowDuplicates As Boolean) As Boolean
            Return FetchTypedList(fieldCollectionToFetch, dataTableToFill, filterBucket, maxNumberOfItemsToReturn, Nothing, allowDuplicates)
        End Function
        ''' <summary>Fills the table with one row per result row, columns in field order.</summary>
        Public Function FetchTypedList(fieldCollectionToFetch As IEntityFields2, dataTableToFill As DataTable, filterBucket As IRelationPredicateBucket, maxNumberOfItemsToReturn As Integer, sortClauses As ISortExpression, allowDuplicates As Boolean) As Boolean
            If filterBucket Is Nothing Then filterBucket = New RelationPredicateBucket()
            InsertPersistenceInfoObjects(filterBucket.PredicateExpression)
            Dim cmd = NewCommand()
            Dim q As New QueryBuilder(cmd)
            q.AddRelations(filterBucket.Relations)
            If q.Occs.Count = 0 Then q.AddOcc(Registry.Find(fieldCollectionToFetch(0).ContainingObjectName), "", Nothing, Nothing, Nothing)
            q.WhereParts.Add(DirectCast(filterBucket.PredicateExpression, Predicate).ToSql(q))
            Dim cols As New List(Of String), pinfos As New List(Of IFieldPersistenceInfo), distinct = Not allowDuplicates
            For i As Integer = 0 To fieldCollectionToFetch.Count - 1
                Dim f = fieldCollectionToFetch(i)
                Dim p = DirectCast(q.PersistenceOf(f), FieldPersistenceInfo)
                If p.IsBlob Then distinct = False
                pinfos.Add(p)
                cols.Add(q.Column(f))
            Next
            cmd.CommandText = "SELECT " & If(maxNumberOfItemsToReturn > 0, CreateDynamicQueryEngine().TopClause(maxNumberOfItemsToReturn), "") & If(distinct, "DISTINCT ", "") & String.Join(", ", cols) & " FROM " & q.FromSql.ToString() & q.WhereSql()
            Dim rows = ReadRows(cmd)
            dataTableToFill.BeginLoadData()
            For Each row In rows
                Dim values(row.Length - 1) As Object
                For i As Integer = 0 To row.Length - 1
                    Dim t = If(i < dataTableToFill.Columns.Count, dataTableToFill.Columns(i).DataType, Nothing)
                    values(i) = If(ToFieldValue(row(i), DirectCast(pinfos(i), FieldPersistenceInfo), t), DBNull.Value)
                Next
                dataTableToFill.LoadDataRow(values, True)
            Next
            dataTableToFill.EndLoadData()
            Done()
            Return True
        End Function
#End Region

#Region "Saving and deleting"
        Public Function SaveEntity(entityToSave As IEntity2) As Boolean
            Return SaveEntity(entityToSave, False, True)
        End Function
        Public Function SaveEntity(entityToSave As IEntity2, refetchAfterSave As Boolean) As Boolean
            Return SaveEntity(entityToSave, refetchAfterSave, True)
        End Function
        ''' <summary>Saves the entity; with recurse, first the entities it refers to, then the ones referring to it.</summary>
        Public Function SaveEntity(entityToSave As IEntity2, refetchAfterSave As Boolean, recurse As Boolean) As Boolean
            Dim r = InTransaction(Function()
                                      If recurse Then
                                          SaveGraph(DirectCast(entityToSave, EntityBase2), refetchAfterSave, New HashSet(Of EntityBase2)(New RefComparer()))
                                      Else
                                          SaveOne(DirectCast(entityToSave, EntityBase2), refetchAfterSave)
                                      End If
                                      Return True
                                  End Function)
            Done()
            Return r
        End Function
        Public Function SaveEntityCollection(collectionToSave As IEntityCollection2, refetchSavedEntitiesAfterSave As Boolean, recurse As Boolean) As Integer
            Dim n = InTransaction(Function()
                                      Dim count = 0
                                      Dim seen As New HashSet(Of EntityBase2)(New RefComparer())
                                      For Each e As EntityBase2 In collectionToSave
                                          If e.IsDirty Then count += 1
                                          If recurse Then SaveGraph(e, refetchSavedEntitiesAfterSave, seen) Else SaveOne(e, refetchSavedEntitiesAfterSave)
                                      Next
                                      Return count
                                  End Function)
            Done()
            Return n
        End Function
        Private Sub SaveGraph(e As EntityBase2, refetch As Boolean, seen As HashSet(Of EntityBase2))
            If e Is Nothing OrElse Not seen.Add(e) Then Return
            For Each d In e.GetDependentRelatedEntities()
                SaveGraph(DirectCast(d, EntityBase2), refetch, seen)
            Next
            SaveOne(e, refetch)
            For Each d In e.GetDependingRelatedEntities()
                SaveGraph(DirectCast(d, EntityBase2), refetch, seen)
            Next
            For Each c In e.GetMemberEntityCollections()
                If c Is Nothing OrElse c.IsReadOnly Then Continue For
                For Each x As EntityBase2 In c.Cast(Of EntityBase2)().ToList()
                    SaveGraph(x, refetch, seen)
                Next
            Next
        End Sub
        ''' <summary>INSERT (every table of the hierarchy, subtype keys copied from the root) or UPDATE of changed fields.</summary>
        Private Sub SaveOne(e As EntityBase2, refetch As Boolean)
            If Not e.IsDirty Then Return
            Dim m = MetaOf(e)
            Dim owners = TableOwners(m)
            If e.IsNew Then
                Dim rootPk = owners(0).OwnPk()
                For Each o In owners.Skip(1)
                    Dim pk = o.OwnPk()
                    For i As Integer = 0 To Math.Min(pk.Count, rootPk.Count) - 1
                        Dim f = e.Fields(pk(i).Name)
                        If f.IsNull Then f.CurrentValue = e.Fields(rootPk(i).Name).CurrentValue : f.IsChanged = True
                    Next
                Next
                For Each o In owners
                    Dim cmd = NewCommand()
                    Dim q As New QueryBuilder(cmd)
                    Dim names As New List(Of String), vals As New List(Of String)
                    For Each f In FieldsOfTable(e, o)
                        If f.IsNull Then Continue For
                        Dim p = QueryBuilder.Persistence(DirectCast(f, EntityField2).Info.DeclaringEntityName, f.Name)
                        names.Add(QueryBuilder.Q(p.SourceColumnName))
                        vals.Add(q.Param(f.CurrentValue, p))
                    Next
                    ' No generated values are read back after this INSERT, so identity or sequence
                    ' keys stay unset on the entity unless refetch is requested. The library
                    ' writes those values back into the entity's fields after an insert.
                    cmd.CommandText = "INSERT INTO " & QueryBuilder.Q(o.Table) & " (" & String.Join(", ", names) & ") VALUES (" & String.Join(", ", vals) & ")"
                    Execute(cmd)
                Next
            Else
                For Each o In owners
                    Dim changed = FieldsOfTable(e, o).Where(Function(f) EntityBase2.FieldChanged(DirectCast(f, IEntityField2))).ToList()
                    If changed.Count = 0 Then Continue For
                    Dim cmd = NewCommand()
                    Dim q As New QueryBuilder(cmd)
                    Dim sets = changed.Select(Function(f)
                                                  Dim p = QueryBuilder.Persistence(DirectCast(f, EntityField2).Info.DeclaringEntityName, f.Name)
                                                  Return QueryBuilder.Q(p.SourceColumnName) & " = " & q.Param(f.CurrentValue, p)
                                              End Function).ToList()
                    cmd.CommandText = "UPDATE " & QueryBuilder.Q(o.Table) & " SET " & String.Join(", ", sets) & " WHERE " & PkWhere(e, o, q)
                    Execute(cmd)
                Next
            End If
            e.Fields.AcceptChanges()
            e.Fields.State = EntityState.Fetched
            e.IsNew = False
            e.RaiseAfterSave()
            If refetch Then FetchEntity(e)
        End Sub
        Private Shared Function FieldsOfTable(e As IEntity2, owner As EntityMeta) As List(Of IEntityFieldCore)
            Dim l As New List(Of IEntityFieldCore)
            For Each f As IEntityFieldCore In e.Fields
                If QueryBuilder.TableOwner(Registry.Find(DirectCast(f, EntityField2).Info.DeclaringEntityName)) Is owner Then l.Add(f)
            Next
            Return l
        End Function
        Private Shared Function PkWhere(e As IEntity2, owner As EntityMeta, q As QueryBuilder) As String
            Return String.Join(" AND ", owner.OwnPk().Select(Function(pf)
                                                                 Dim f = e.Fields(pf.Name)
                                                                 Dim p = QueryBuilder.Persistence(owner.Name, pf.Name)
                                                                 Return QueryBuilder.Q(p.SourceColumnName) & " = " & q.Param(If(f.DbValue, f.CurrentValue), p)
                                                             End Function))
        End Function
        ''' <summary>Deletes the entity's rows, subtype tables first.</summary>
        Public Function DeleteEntity(entityToDelete As IEntity2) As Boolean
            Dim r = InTransaction(Function() DeleteOne(entityToDelete))
            Done()
            Return r
        End Function
        Private Function DeleteOne(e As IEntity2) As Boolean
            If e.IsNew Then Return True
            Dim n = 0
            Dim owners = TableOwners(MetaOf(e))
            owners.Reverse()
            For Each o In owners
                Dim cmd = NewCommand()
                Dim q As New QueryBuilder(cmd)
                cmd.CommandText = "DELETE FROM " & QueryBuilder.Q(o.Table) & " WHERE " & PkWhere(e, o, q)
                n += Execute(cmd)
            Next
            e.Fields.State = EntityState.Deleted
            Return n > 0
        End Function
        Public Function DeleteEntityCollection(collectionToDelete As IEntityCollection2) As Integer
            Dim n = InTransaction(Function()
                                      Dim c = 0
                                      For Each e As IEntity2 In collectionToDelete.Cast(Of IEntity2)().ToList()
                                          If DeleteOne(e) Then c += 1
                                      Next
                                      Return c
                                  End Function)
            Done()
            Return n
        End Function
        Friend Sub CommitUnitOfWork(deletes As List(Of IEntity2), saves As List(Of Object()), autoCommit As Boolean)
            Dim own = _tx Is Nothing
            If own Then StartTransaction(TransactionIsolationLevel, "UnitOfWork")
            Try
                ' Deletes run before any saves here. The library's unit of work by default runs
                ' inserts and updates first and deletes last.
                For Each d In deletes
                    DeleteOne(d)
                Next
                Dim seen As New HashSet(Of EntityBase2)(New RefComparer())
                For Each s In saves
                    Dim e = DirectCast(s(0), EntityBase2)
                    If CBool(s(2)) Then SaveGraph(e, CBool(s(1)), seen) Else SaveOne(e, CBool(s(1)))
                Next
                If own AndAlso autoCommit Then Commit()
            Catch
                If own Then Rollback()
                Throw
            End Try
            Done()
        End Sub
#End Region
    End Class

    ''' <summary>Collects saves and deletes and runs them in one transaction (deletes first, in the order added).</summary>
    <Serializable()>
    Public Class UnitOfWork2
        Private ReadOnly _deletes As New List(Of IEntity2)
        Private ReadOnly _saves As New List(Of Object())
        Public Sub New()
        End Sub
        Public Sub AddForSave(entityToSave As IEntity2)
            AddForSave(entityToSave, Nothing, False, True)
        End Sub
        Public Sub AddForSave(entityToSave As IEntity2, refetch As Boolean)
            AddForSave(entityToSave, Nothing, refetch, True)
        End Sub
        Public Sub AddForSave(entityToSave As IEntity2, restriction As IPredicateExpression, refetch As Boolean)
            AddForSave(entityToSave, restriction, refetch, True)
        End Sub
        ''' <summary>
        ''' The restriction predicate is dropped in this stub, so an UPDATE filters only on the
        ''' primary key. The library adds the restriction to the UPDATE's WHERE clause.
        ''' </summary>
        Public Sub AddForSave(entityToSave As IEntity2, restriction As IPredicateExpression, refetch As Boolean, recurse As Boolean)
            If entityToSave Is Nothing OrElse _saves.Exists(Function(s) s(0) Is entityToSave) Then Return
            _saves.Add(New Object() {entityToSave, refetch, recurse})
        End Sub
        Public Sub AddForDelete(entityToDelete As IEntity2)
            If entityToDelete IsNot Nothing AndAlso Not _deletes.Contains(entityToDelete) Then _deletes.Add(entityToDelete)
        End Sub
        Public Sub AddCollectionForDelete(collectionToDelete As IEntityCollection2)
            If collectionToDelete Is Nothing Then Return
            For Each e As IEntity2 In collectionToDelete
                AddForDelete(e)
            Next
        End Sub
        Public Function Commit(adapterToUse As DataAccessAdapterBase) As Integer
            Return Commit(adapterToUse, True)
        End Function
        Public Function Commit(adapterToUse As DataAccessAdapterBase, autoCommit As Boolean) As Integer
            Dim n = _deletes.Count + _saves.Count
            adapterToUse.CommitUnitOfWork(_deletes, _saves, autoCommit)
            Reset()
            Return n
        End Function
        Public Sub Reset()
            _deletes.Clear()
            _saves.Clear()
        End Sub
    End Class

    Public Interface ITypedList2
        Function GetFieldsInfo() As IEntityFields2
        Function GetRelationInfo() As IRelationPredicateBucket
    End Interface
    Public Interface ITypedListLgp2
        Inherits ITypedList2
    End Interface

    ''' <summary>Base of the generated typed lists: a DataTable filled by FetchTypedList.</summary>
    <Serializable()>
    Public MustInherit Class TypedListBase2
        Inherits DataTable
        Protected Sub New(tableName As String)
            MyBase.New(tableName)
        End Sub
        Protected Sub New(info As Runtime.Serialization.SerializationInfo, context As Runtime.Serialization.StreamingContext)
            MyBase.New(info, context)
        End Sub
        Public Property ObeyWeakRelations As Boolean
        Public Overridable ReadOnly Property Count As Integer
            Get
                Return Rows.Count
            End Get
        End Property
        Protected MustOverride Sub InitClass(obeyWeakRelations As Boolean)
        Protected Overridable Sub OnRelationSetBuilt(relations As IRelationCollection)
        End Sub
        Protected Overridable Sub OnResultsetBuilt(fields As IEntityFields2)
        End Sub
        Protected Overridable Sub OnInitialized()
        End Sub
    End Class
End Namespace
