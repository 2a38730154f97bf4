' Stand-in for the LLBLGen Pro runtime (SD.LLBLGen.Pro.ORMSupportClasses): predicates, predicate
' expressions, relations, relation/predicate buckets, sort expressions and prefetch paths.
' Written from how this program calls them; each predicate renders itself as SQL for the adapter.
Imports System.Text

Namespace SD.LLBLGen.Pro.ORMSupportClasses

#Region "Predicates"
    Public Interface IPredicate
        ReadOnly Property InstanceType As Integer
    End Interface

    <Serializable()>
    Public MustInherit Class Predicate
        Implements IPredicate
        Public Property Negate As Boolean
        Public MustOverride ReadOnly Property InstanceType As Integer Implements IPredicate.InstanceType
        Friend MustOverride Function ToSql(q As QueryBuilder) As String
        Friend Function Wrap(sql As String) As String
            Return If(Negate AndAlso sql <> "", "NOT (" & sql & ")", sql)
        End Function
    End Class

    Public Interface IPredicateExpressionElement
        ReadOnly Property Type As PredicateExpressionElementType
        ReadOnly Property Contents As Object
    End Interface

    <Serializable()>
    Public Class PredicateExpressionElement
        Implements IPredicateExpressionElement
        Public Sub New(type As PredicateExpressionElementType, contents As Object)
            Me.Type = type
            Me.Contents = contents
        End Sub
        Public ReadOnly Property Type As PredicateExpressionElementType Implements IPredicateExpressionElement.Type
        Public ReadOnly Property Contents As Object Implements IPredicateExpressionElement.Contents
    End Class

    Public Interface IPredicateExpression
        Inherits IPredicate
        ReadOnly Property Count As Integer
        Default ReadOnly Property Item(index As Integer) As IPredicateExpressionElement
        Function Add(predicateToAdd As IPredicate) As IPredicateExpression
        Function AddWithOr(predicateToAdd As IPredicate) As IPredicateExpression
    End Interface

    ''' <summary>Predicates joined by AND / OR, nestable.</summary>
    <Serializable()>
    Public Class PredicateExpression
        Inherits Predicate
        Implements IPredicateExpression
        Private ReadOnly _elements As New List(Of IPredicateExpressionElement)

        Public Sub New()
        End Sub
        Public Sub New(predicateToAdd As IPredicate)
            Add(predicateToAdd)
        End Sub
        Public Overrides ReadOnly Property InstanceType As Integer
            Get
                Return PredicateType.PredicateExpression
            End Get
        End Property
        Public ReadOnly Property Count As Integer Implements IPredicateExpression.Count
            Get
                Return _elements.Count
            End Get
        End Property
        Default Public ReadOnly Property Item(index As Integer) As IPredicateExpressionElement Implements IPredicateExpression.Item
            Get
                Return _elements(index)
            End Get
        End Property
        Public Function Add(predicateToAdd As IPredicate) As IPredicateExpression Implements IPredicateExpression.Add
            Return AddWith(predicateToAdd, PredicateExpressionOperator.And)
        End Function
        Public Function AddWithOr(predicateToAdd As IPredicate) As IPredicateExpression Implements IPredicateExpression.AddWithOr
            Return AddWith(predicateToAdd, PredicateExpressionOperator.Or)
        End Function
        Private Function AddWith(p As IPredicate, op As PredicateExpressionOperator) As IPredicateExpression
            If p Is Nothing Then Return Me
            If _elements.Count > 0 Then _elements.Add(New PredicateExpressionElement(PredicateExpressionElementType.Operator, op))
            _elements.Add(New PredicateExpressionElement(PredicateExpressionElementType.Predicate, p))
            Return Me
        End Function
        Friend Overrides Function ToSql(q As QueryBuilder) As String
            Dim sb As New StringBuilder()
            Dim pendingOp As String = Nothing
            For Each el In _elements
                If el.Type = PredicateExpressionElementType.Operator Then
                    pendingOp = If(CType(el.Contents, PredicateExpressionOperator) = PredicateExpressionOperator.Or, " OR ", " AND ")
                Else
                    Dim s = DirectCast(el.Contents, Predicate).ToSql(q)
                    If s = "" Then Continue For
                    If sb.Length > 0 Then sb.Append(If(pendingOp, " AND "))
                    sb.Append("(").Append(s).Append(")")
                End If
            Next
            Return Wrap(sb.ToString())
        End Function
    End Class

    ''' <summary>Base of the predicates on one field.</summary>
    <Serializable()>
    Public MustInherit Class FieldPredicate
        Inherits Predicate
        Public Property FieldCore As IEntityFieldCore
        Public Property PersistenceInfo As IFieldPersistenceInfo
        Protected Sub New(field As IEntityFieldCore, persistenceInfo As IFieldPersistenceInfo)
            FieldCore = field
            Me.PersistenceInfo = persistenceInfo
        End Sub
    End Class

    <Serializable()>
    Public Class FieldCompareValuePredicate
        Inherits FieldPredicate
        Public Property [Operator] As ComparisonOperator
        Public Property Value As Object
        Public Sub New(field As IEntityField2, persistenceInfo As IFieldPersistenceInfo, comparisonOperator As ComparisonOperator, value As Object)
            MyBase.New(field, persistenceInfo)
            [Operator] = comparisonOperator
            Me.Value = value
        End Sub
        Public Sub New(field As IEntityField2, persistenceInfo As IFieldPersistenceInfo, comparisonOperator As ComparisonOperator, value As Object, objectAlias As String)
            Me.New(DirectCast(field.Clone(), IEntityField2), persistenceInfo, comparisonOperator, value)
            FieldCore.ObjectAlias = If(objectAlias, "")
        End Sub
        Public Overrides ReadOnly Property InstanceType As Integer
            Get
                Return PredicateType.FieldCompareValuePredicate
            End Get
        End Property
        Friend Overrides Function ToSql(q As QueryBuilder) As String
            Dim col = q.Column(FieldCore)
            If Value Is Nothing OrElse TypeOf Value Is DBNull Then
                If [Operator] = ComparisonOperator.Equal Then Return Wrap(col & " IS NULL")
                If [Operator] = ComparisonOperator.NotEqual Then Return Wrap(col & " IS NOT NULL")
            End If
            Dim ops = {"=", "<>", ">=", "<="}
            Return Wrap(col & " " & ops(CInt([Operator])) & " " & q.Param(Value, q.PersistenceOf(FieldCore)))
        End Function
    End Class

    <Serializable()>
    Public Class FieldLikePredicate
        Inherits FieldPredicate
        Public Property Pattern As String
        Public Sub New(field As IEntityField2, pattern As String)
            Me.New(field, Nothing, pattern)
        End Sub
        Public Sub New(field As IEntityField2, persistenceInfo As IFieldPersistenceInfo, pattern As String)
            MyBase.New(field, persistenceInfo)
            Me.Pattern = pattern
        End Sub
        Public Overrides ReadOnly Property InstanceType As Integer
            Get
                Return PredicateType.FieldLikePredicate
            End Get
        End Property
        Friend Overrides Function ToSql(q As QueryBuilder) As String
            Return Wrap(q.Column(FieldCore) & " LIKE " & q.Param(Pattern, Nothing))
        End Function
    End Class

    ''' <summary>
    ''' No constructor takes a field here, and rendering throws through its base class, whereas
    ''' LLBLGen's FieldCompareNullPredicate is built on a field and renders as an IS NULL test.
    ''' </summary>
    <Serializable()>
    Public Class FieldCompareNullPredicate
        Inherits UnusedFieldPredicate
        Public Overrides ReadOnly Property InstanceType As Integer
            Get
                Return PredicateType.FieldCompareNullPredicate
            End Get
        End Property
    End Class

    ''' <summary>Predicate kinds the adapters name but this program never builds.</summary>
    <Serializable()>
    Public MustInherit Class UnusedFieldPredicate
        Inherits FieldPredicate
        Protected Sub New()
            MyBase.New(Nothing, Nothing)
        End Sub
        Friend Overrides Function ToSql(q As QueryBuilder) As String
            ' Every predicate kind built on this base throws here when rendered, so putting a
            ' null, range, between, set, expression or full-text predicate into a filter makes the
            ' query fail; the LLBLGen runtime renders each of these kinds as SQL.
            Throw New NotSupportedException(Me.GetType().Name)
        End Function
    End Class
    <Serializable()>
    Public Class FieldBetweenPredicate
        Inherits UnusedFieldPredicate
        Public Property BeginIsField As Boolean
        Public Property EndIsField As Boolean
        Public Property FieldBeginCore As IEntityFieldCore
        Public Property FieldEndCore As IEntityFieldCore
        Public Property PersistenceInfoBegin As IFieldPersistenceInfo
        Public Property PersistenceInfoEnd As IFieldPersistenceInfo
        Public Overrides ReadOnly Property InstanceType As Integer
            Get
                Return PredicateType.FieldBetweenPredicate
            End Get
        End Property
    End Class
    <Serializable()>
    Public Class FieldCompareRangePredicate
        Inherits UnusedFieldPredicate
        Public Overrides ReadOnly Property InstanceType As Integer
            Get
                Return PredicateType.FieldCompareRangePredicate
            End Get
        End Property
    End Class
    <Serializable()>
    Public Class FieldCompareExpressionPredicate
        Inherits UnusedFieldPredicate
        Public Property ExpressionToCompareWith As IPredicateExpression
        Public Overrides ReadOnly Property InstanceType As Integer
            Get
                Return PredicateType.FieldCompareExpressionPredicate
            End Get
        End Property
    End Class
    <Serializable()>
    Public Class FieldFullTextSearchPredicate
        Inherits UnusedFieldPredicate
        Public Property TargetIsFieldList As Boolean
        Public Property FieldsList As ArrayList
        Public Property PersistenceInfosFieldsList As ArrayList
        Public Overrides ReadOnly Property InstanceType As Integer
            Get
                Return PredicateType.FieldFullTextSearchPredicate
            End Get
        End Property
    End Class
    <Serializable()>
    Public Class FieldCompareSetPredicate
        Inherits UnusedFieldPredicate
        Public Property SetFieldCore As IEntityFieldCore
        Public Property PersistenceInfoField As IFieldPersistenceInfo
        Public Property PersistenceInfoSetField As IFieldPersistenceInfo
        Public Property SetFilterAsPredicateExpression As IPredicateExpression
        Public Property SetRelations As IRelationCollection
        Public Property SetSorter As ISortExpression
        Public Property GroupByClause As IGroupByCollection
        Public Overrides ReadOnly Property InstanceType As Integer
            Get
                Return PredicateType.FieldCompareSetPredicate
            End Get
        End Property
    End Class

    Public Interface ISortExpression
    End Interface
    Public Interface IGroupByCollection
    End Interface
#End Region

#Region "Relations"
    Public Interface IEntityRelation
        ReadOnly Property TypeOfRelation As RelationType
        ReadOnly Property StartEntityIsPkSide As Boolean
        ReadOnly Property AmountFields As Integer
        Property InheritanceInfoPkSideEntity As IInheritanceInfo
        Property InheritanceInfoFkSideEntity As IInheritanceInfo
        Property AliasStartEntity As String
        Property AliasEndEntity As String
        Sub AddEntityFieldPair(primaryKeyField As IEntityField2, foreignKeyField As IEntityField2)
        Function GetPKEntityFieldCore(index As Integer) As IEntityFieldCore
        Function GetFKEntityFieldCore(index As Integer) As IEntityFieldCore
        Sub SetAliases(aliasStartEntity As String, aliasEndEntity As String)
        Function Clone() As IEntityRelation
    End Interface

    ''' <summary>A relation between two entities through pairs of primary key / foreign key fields.</summary>
    <Serializable()>
    Public Class EntityRelation
        Implements IEntityRelation
        Private _pk As New List(Of IEntityField2), _fk As New List(Of IEntityField2)

        Public Sub New(typeOfRelation As RelationType, startEntityIsPkSide As Boolean)
            Me.New(typeOfRelation, "", startEntityIsPkSide)
        End Sub
        ''' <summary>
        ''' mappedFieldName is dropped in this stub, while LLBLGen's EntityRelation keeps it as its
        ''' MappedFieldName.
        ''' </summary>
        Public Sub New(typeOfRelation As RelationType, mappedFieldName As String, startEntityIsPkSide As Boolean)
            Me.TypeOfRelation = typeOfRelation
            Me.StartEntityIsPkSide = startEntityIsPkSide
        End Sub
        Public Property TypeOfRelation As RelationType Implements IEntityRelation.TypeOfRelation
        Public Property StartEntityIsPkSide As Boolean Implements IEntityRelation.StartEntityIsPkSide
        Public ReadOnly Property AmountFields As Integer Implements IEntityRelation.AmountFields
            Get
                Return _pk.Count
            End Get
        End Property
        Public Property InheritanceInfoPkSideEntity As IInheritanceInfo Implements IEntityRelation.InheritanceInfoPkSideEntity
        Public Property InheritanceInfoFkSideEntity As IInheritanceInfo Implements IEntityRelation.InheritanceInfoFkSideEntity
        Public Property AliasStartEntity As String = "" Implements IEntityRelation.AliasStartEntity
        Public Property AliasEndEntity As String = "" Implements IEntityRelation.AliasEndEntity
        Public Sub AddEntityFieldPair(primaryKeyField As IEntityField2, foreignKeyField As IEntityField2) Implements IEntityRelation.AddEntityFieldPair
            _pk.Add(primaryKeyField)
            _fk.Add(foreignKeyField)
        End Sub
        Public Function GetPKEntityFieldCore(index As Integer) As IEntityFieldCore Implements IEntityRelation.GetPKEntityFieldCore
            Return _pk(index)
        End Function
        Public Function GetFKEntityFieldCore(index As Integer) As IEntityFieldCore Implements IEntityRelation.GetFKEntityFieldCore
            Return _fk(index)
        End Function
        Public Sub SetAliases(aliasStartEntity As String, aliasEndEntity As String) Implements IEntityRelation.SetAliases
            Me.AliasStartEntity = If(aliasStartEntity, "")
            Me.AliasEndEntity = If(aliasEndEntity, "")
        End Sub
        Public Function Clone() As IEntityRelation Implements IEntityRelation.Clone
            Return DirectCast(MemberwiseClone(), EntityRelation)
        End Function
    End Class

    Public Interface IRelationCollection
        Inherits IEnumerable
        ReadOnly Property Count As Integer
        Default ReadOnly Property Item(index As Integer) As IEntityRelation
        Property ObeyWeakRelations As Boolean
        Function Add(relationToAdd As IEntityRelation) As Integer
        Function Add(relationToAdd As IEntityRelation, hint As JoinHint) As Integer
        Function Add(relationToAdd As IEntityRelation, aliasStartEntity As String, hint As JoinHint) As Integer
        Function Add(relationToAdd As IEntityRelation, aliasStartEntity As String, aliasEndEntity As String, hint As JoinHint) As Integer
    End Interface

    <Serializable()>
    Public Class RelationCollection
        Implements IRelationCollection
        Private ReadOnly _list As New List(Of IEntityRelation)
        Public Sub New()
        End Sub
        Public ReadOnly Property Count As Integer Implements IRelationCollection.Count
            Get
                Return _list.Count
            End Get
        End Property
        Default Public ReadOnly Property Item(index As Integer) As IEntityRelation Implements IRelationCollection.Item
            Get
                Return _list(index)
            End Get
        End Property
        ''' <summary>When set, joins go LEFT so rows without related rows stay in the result.</summary>
        Public Property ObeyWeakRelations As Boolean Implements IRelationCollection.ObeyWeakRelations
        Public Function Add(relationToAdd As IEntityRelation) As Integer Implements IRelationCollection.Add
            Return Add(relationToAdd, relationToAdd.AliasStartEntity, relationToAdd.AliasEndEntity, JoinHint.None)
        End Function
        Public Function Add(relationToAdd As IEntityRelation, hint As JoinHint) As Integer Implements IRelationCollection.Add
            Return Add(relationToAdd, relationToAdd.AliasStartEntity, relationToAdd.AliasEndEntity, hint)
        End Function
        Public Function Add(relationToAdd As IEntityRelation, aliasStartEntity As String, hint As JoinHint) As Integer Implements IRelationCollection.Add
            Return Add(relationToAdd, aliasStartEntity, relationToAdd.AliasEndEntity, hint)
        End Function
        ''' <summary>
        ''' The join hint is dropped by every Add overload in this stub, so a hint never changes a
        ''' join; in LLBLGen the hint is kept with the added relation and decides the kind of join
        ''' used for it.
        ''' </summary>
        Public Function Add(relationToAdd As IEntityRelation, aliasStartEntity As String, aliasEndEntity As String, hint As JoinHint) As Integer Implements IRelationCollection.Add
            Dim r = relationToAdd.Clone()
            r.SetAliases(aliasStartEntity, aliasEndEntity)
            _list.Add(r)
            Return _list.Count - 1
        End Function
        Public Function GetEnumerator() As IEnumerator Implements IEnumerable.GetEnumerator
            Return _list.GetEnumerator()
        End Function
    End Class

    Public Interface IRelationPredicateBucket
        ReadOnly Property Relations As IRelationCollection
        ReadOnly Property PredicateExpression As IPredicateExpression
    End Interface

    <Serializable()>
    Public Class RelationPredicateBucket
        Implements IRelationPredicateBucket
        Private ReadOnly _relations As New RelationCollection()
        Private ReadOnly _filter As IPredicateExpression
        Public Sub New()
            _filter = New PredicateExpression()
        End Sub
        ''' <summary>A predicate expression passed in becomes the bucket's own filter, so later additions count.</summary>
        Public Sub New(filter As IPredicate)
            _filter = TryCast(filter, IPredicateExpression)
            If _filter Is Nothing Then _filter = New PredicateExpression(filter)
        End Sub
        Public ReadOnly Property Relations As IRelationCollection Implements IRelationPredicateBucket.Relations
            Get
                Return _relations
            End Get
        End Property
        Public ReadOnly Property PredicateExpression As IPredicateExpression Implements IRelationPredicateBucket.PredicateExpression
            Get
                Return _filter
            End Get
        End Property
    End Class
#End Region

#Region "Prefetch paths"
    Public Interface IPrefetchPath2
        Inherits IEnumerable
        Default ReadOnly Property Item(index As Integer) As IPrefetchPathElement2
        Function Add(elementToAdd As IPrefetchPathElement2) As IPrefetchPathElement2
    End Interface

    <Serializable()>
    Public Class PrefetchPath2
        Implements IPrefetchPath2
        Private ReadOnly _list As New List(Of IPrefetchPathElement2)
        ''' <summary>
        ''' entityType is ignored in this stub, while LLBLGen's PrefetchPath2 keeps it as its
        ''' EntityType.
        ''' </summary>
        Public Sub New(entityType As Integer)
        End Sub
        Default Public ReadOnly Property Item(index As Integer) As IPrefetchPathElement2 Implements IPrefetchPath2.Item
            Get
                Return _list(index)
            End Get
        End Property
        Public Function Add(elementToAdd As IPrefetchPathElement2) As IPrefetchPathElement2 Implements IPrefetchPath2.Add
            _list.Add(elementToAdd)
            Return elementToAdd
        End Function
        Public Function GetEnumerator() As IEnumerator Implements IEnumerable.GetEnumerator
            Return _list.GetEnumerator()
        End Function
    End Class

    Public Interface IPrefetchPathElement2
        ReadOnly Property RetrievalCollection As IEntityCollection2
        ReadOnly Property Relation As IEntityRelation
        ReadOnly Property PropertyName As String
        ReadOnly Property TypeOfRelation As RelationType
        Property SubPath As IPrefetchPath2
        Property Filter As IPredicateExpression
        Property FilterRelations As IRelationCollection
    End Interface

    ''' <summary>One related set to fetch along with the root entities.</summary>
    <Serializable()>
    Public Class PrefetchPathElement2
        Implements IPrefetchPathElement2
        ''' <summary>
        ''' The entity types, maximum item count, sorter and entity factory are dropped in this
        ''' stub, while LLBLGen's PrefetchPathElement2 keeps each of them, for example as Sorter and
        ''' MaxAmountOfItemsToReturn, and uses them when it fetches.
        ''' </summary>
        Public Sub New(retrievalCollection As IEntityCollection2, relation As IEntityRelation, entityType As Integer, toFetchEntityType As Integer, maxAmountOfItemsToReturn As Integer, sorter As ISortExpression, filter As IPredicateExpression, filterRelations As IRelationCollection, entityFactoryToUse As IEntityFactory2, propertyName As String, typeOfRelation As RelationType)
            Me.RetrievalCollection = retrievalCollection
            Me.Relation = relation
            Me.Filter = filter
            Me.FilterRelations = filterRelations
            Me.PropertyName = propertyName
            Me.TypeOfRelation = typeOfRelation
            SubPath = New PrefetchPath2(toFetchEntityType)
        End Sub
        Public ReadOnly Property RetrievalCollection As IEntityCollection2 Implements IPrefetchPathElement2.RetrievalCollection
        Public ReadOnly Property Relation As IEntityRelation Implements IPrefetchPathElement2.Relation
        Public ReadOnly Property PropertyName As String Implements IPrefetchPathElement2.PropertyName
        Public ReadOnly Property TypeOfRelation As RelationType Implements IPrefetchPathElement2.TypeOfRelation
        Public Property SubPath As IPrefetchPath2 Implements IPrefetchPathElement2.SubPath
        Public Property Filter As IPredicateExpression Implements IPrefetchPathElement2.Filter
        Public Property FilterRelations As IRelationCollection Implements IPrefetchPathElement2.FilterRelations
    End Class
#End Region
End Namespace
