' Stand-in for the LLBLGen Pro runtime (SD.LLBLGen.Pro.ORMSupportClasses): enums, field objects and the
' metadata providers the generated code fills (FieldInfoProviderBase, PersistenceInfoProviderBase,
' InheritanceInfoProviderBase). Written from how this program calls them.
Imports System.ComponentModel

Namespace SD.LLBLGen.Pro.ORMSupportClasses

    ''' <summary>
    ''' Has no OutOfSync member, unlike the LLBLGen runtime's EntityState, which also has OutOfSync
    ''' for an entity whose fields must be fetched again.
    ''' </summary>
    Public Enum EntityState
        [New]
        Fetched
        Deleted
    End Enum
    ''' <summary>
    ''' Only four operators exist here, whereas the LLBLGen runtime's ComparisonOperator also has
    ''' GreaterThan, LesserThan and None.
    ''' </summary>
    Public Enum ComparisonOperator
        Equal
        NotEqual
        GreaterEqual
        LessEqual
    End Enum
    ''' <summary>
    ''' Only None exists here, unlike the LLBLGen runtime, whose AggregateFunction also offers
    ''' Count, Sum, Avg, Max, Min and further functions.
    ''' </summary>
    Public Enum AggregateFunction
        None
    End Enum
    Public Enum InheritanceHierarchyType
        None
        TargetPerEntity
        TargetPerEntityHierarchy
    End Enum
    ''' <summary>
    ''' Only None exists here, unlike the LLBLGen runtime, whose JoinHint also has Inner, Left,
    ''' Right and Cross.
    ''' </summary>
    Public Enum JoinHint
        None
    End Enum
    Public Enum RelationType
        OneToOne
        OneToMany
        ManyToOne
        ManyToMany
    End Enum
    Public Enum PredicateType
        PredicateExpression
        FieldBetweenPredicate
        FieldCompareNullPredicate
        FieldCompareValuePredicate
        FieldLikePredicate
        FieldCompareRangePredicate
        FieldCompareExpressionPredicate
        FieldFullTextSearchPredicate
        FieldCompareSetPredicate
    End Enum
    Public Enum PredicateExpressionElementType
        Predicate
        [Operator]
    End Enum
    Public Enum PredicateExpressionOperator
        [And]
        [Or]
    End Enum
    Public Enum SerializationOptimization
        None
        Fast
    End Enum
    Public Enum XmlFormatAspect
        Compact
    End Enum

    Public Interface IValidator
    End Interface

    Public Interface ITypeDefaultValue
        Function DefaultValue(defaultValueType As Type) As Object
    End Interface

    ''' <summary>Keeps entities already fetched within one action; held only so the generated code can pass it on.</summary>
    Public Class Context
    End Class

    <AttributeUsage(AttributeTargets.Property)>
    Public Class TypeContainedAttribute
        Inherits Attribute
        Public Sub New(typeContained As Type)
        End Sub
    End Class

    Public NotInheritable Class SerializationHelper
        Public Shared Property Optimization As SerializationOptimization = SerializationOptimization.None
    End Class

    <Serializable()>
    Public Class ORMException
        Inherits ApplicationException
        Public Sub New(message As String)
            MyBase.New(message)
        End Sub
    End Class

#Region "Field metadata"
    Public Interface IFieldInfo
    End Interface

    ''' <summary>Field metadata. ContainingObjectName is the entity the field is read through;
    ''' DeclaringEntityName is the entity (and so the table) that declares it.</summary>
    <Serializable()>
    Public Class FieldInfo
        Implements IFieldInfo
        Public Property ContainingObjectName As String
        Public Property DeclaringEntityName As String
        Public Property Name As String
        Public Property DataType As Type
        Public Property IsPrimaryKey As Boolean
        Public Property IsForeignKey As Boolean
        Public Property FieldIndex As Integer
        Friend Function CopyFor(entityName As String) As FieldInfo
            Dim c As FieldInfo = DirectCast(MemberwiseClone(), FieldInfo)
            c.ContainingObjectName = entityName
            Return c
        End Function
    End Class

    Public Interface IFieldPersistenceInfo
        ReadOnly Property TypeConverterToUse As TypeConverter
        ReadOnly Property ActualDotNetType As Type
    End Interface

    <Serializable()>
    Public Class FieldPersistenceInfo
        Implements IFieldPersistenceInfo
        Public Property SourceColumnName As String
        Public Property TypeConverterToUse As TypeConverter Implements IFieldPersistenceInfo.TypeConverterToUse
        Public Property ActualDotNetType As Type Implements IFieldPersistenceInfo.ActualDotNetType
        ''' <summary>True for CHAR columns, whose values come back padded.</summary>
        Public Property IsFixedChar As Boolean
        Public Property IsBlob As Boolean
    End Class

    ''' <summary>One entity's metadata, gathered from the three generated providers.</summary>
    Friend Class EntityMeta
        Public Name As String
        Public SuperName As String = ""
        Public Factory As IEntityFactory2
        Public RelationFactory As IRelationFactory
        Public HierarchyType As InheritanceHierarchyType = InheritanceHierarchyType.None
        Public DiscriminatorIndex As Integer = -1
        Public DiscriminatorValue As Object
        Public OwnFields As New List(Of FieldInfo)
        Public AllFields As New List(Of FieldInfo)
        Public Table As String
        Public Columns As New Dictionary(Of String, FieldPersistenceInfo)(StringComparer.Ordinal)
        Public SubTypes As New List(Of EntityMeta)
        Public ReadOnly Property Super As EntityMeta
            Get
                Return If(SuperName = "", Nothing, Registry.Find(SuperName))
            End Get
        End Property
        ''' <summary>Root first, this entity last.</summary>
        Public Function Chain() As List(Of EntityMeta)
            Dim l As New List(Of EntityMeta)
            Dim m As EntityMeta = Me
            While m IsNot Nothing
                l.Insert(0, m)
                m = m.Super
            End While
            Return l
        End Function
        Public Function Descendants() As List(Of EntityMeta)
            Dim l As New List(Of EntityMeta)
            For Each s In SubTypes
                l.Add(s)
                l.AddRange(s.Descendants())
            Next
            Return l
        End Function
        Public Function IsA(otherName As String) As Boolean
            Return Chain().Exists(Function(m) m.Name = otherName)
        End Function
        Public ReadOnly Property Root As EntityMeta
            Get
                Return Chain()(0)
            End Get
        End Property
        ''' <summary>Primary key fields declared by this entity itself.</summary>
        Public Function OwnPk() As List(Of FieldInfo)
            Return OwnFields.FindAll(Function(f) f.IsPrimaryKey)
        End Function
    End Class

    Friend NotInheritable Class Registry
        Private Shared ReadOnly _metas As New Dictionary(Of String, EntityMeta)(StringComparer.Ordinal)
        Public Shared Function [Get](name As String) As EntityMeta
            SyncLock _metas
                Dim m As EntityMeta = Nothing
                If Not _metas.TryGetValue(name, m) Then
                    m = New EntityMeta With {.Name = name}
                    _metas.Add(name, m)
                End If
                Return m
            End SyncLock
        End Function
        Public Shared Function All() As List(Of EntityMeta)
            SyncLock _metas
                Return _metas.Values.ToList()
            End SyncLock
        End Function
        Public Shared Function Find(name As String) As EntityMeta
            If name Is Nothing Then Return Nothing
            SyncLock _metas
                Dim m As EntityMeta = Nothing
                _metas.TryGetValue(name, m)
                Return m
            End SyncLock
        End Function
    End Class
#End Region

#Region "Entity fields"
    Public Interface IEntityFieldCore
        ReadOnly Property Name As String
        ReadOnly Property ContainingObjectName As String
        ReadOnly Property DataType As Type
        ReadOnly Property IsPrimaryKey As Boolean
        ReadOnly Property IsForeignKey As Boolean
        Property CurrentValue As Object
        Property DbValue As Object
        Property IsChanged As Boolean
        ReadOnly Property IsNull As Boolean
        Property [Alias] As String
        Property ObjectAlias As String
        Sub ForcedCurrentValueWrite(value As Object)
        Function Clone() As IEntityFieldCore
    End Interface

    Public Interface IEntityField2
        Inherits IEntityFieldCore
    End Interface

    <Serializable()>
    Public Class EntityField2
        Implements IEntityField2
        Private ReadOnly _info As FieldInfo
        Private _alias As String

        Public Sub New(info As IFieldInfo)
            _info = DirectCast(info, FieldInfo)
        End Sub

        Friend ReadOnly Property Info As FieldInfo
            Get
                Return _info
            End Get
        End Property
        Public ReadOnly Property Name As String Implements IEntityFieldCore.Name
            Get
                Return _info.Name
            End Get
        End Property
        Public ReadOnly Property ContainingObjectName As String Implements IEntityFieldCore.ContainingObjectName
            Get
                Return _info.ContainingObjectName
            End Get
        End Property
        Public ReadOnly Property DataType As Type Implements IEntityFieldCore.DataType
            Get
                Return _info.DataType
            End Get
        End Property
        Public ReadOnly Property IsPrimaryKey As Boolean Implements IEntityFieldCore.IsPrimaryKey
            Get
                Return _info.IsPrimaryKey
            End Get
        End Property
        Public ReadOnly Property IsForeignKey As Boolean Implements IEntityFieldCore.IsForeignKey
            Get
                Return _info.IsForeignKey
            End Get
        End Property
        Public Property CurrentValue As Object Implements IEntityFieldCore.CurrentValue
        Public Property DbValue As Object Implements IEntityFieldCore.DbValue
        Public Property IsChanged As Boolean Implements IEntityFieldCore.IsChanged
        Public ReadOnly Property IsNull As Boolean Implements IEntityFieldCore.IsNull
            Get
                Return CurrentValue Is Nothing OrElse TypeOf CurrentValue Is DBNull
            End Get
        End Property
        ''' <summary>Column name in a resultset; defaults to the field name.</summary>
        Public Property [Alias] As String Implements IEntityFieldCore.Alias
            Get
                Return If(String.IsNullOrEmpty(_alias), _info.Name, _alias)
            End Get
            Set(value As String)
                _alias = value
            End Set
        End Property
        Public Property ObjectAlias As String = "" Implements IEntityFieldCore.ObjectAlias

        Public Sub ForcedCurrentValueWrite(value As Object) Implements IEntityFieldCore.ForcedCurrentValueWrite
            CurrentValue = value
            IsChanged = True
        End Sub
        Public Function Clone() As IEntityFieldCore Implements IEntityFieldCore.Clone
            Return DirectCast(MemberwiseClone(), EntityField2)
        End Function


        ''' <summary>
        ''' Only =, &lt;&gt;, &gt;= and &lt;= build comparison predicates in this stub, while the
        ''' LLBLGen runtime also defines &gt; and &lt; on entity fields.
        ''' </summary>
        Public Shared Operator =(field As EntityField2, value As Object) As FieldCompareValuePredicate
            Return New FieldCompareValuePredicate(field, Nothing, ComparisonOperator.Equal, value)
        End Operator
        Public Shared Operator <>(field As EntityField2, value As Object) As FieldCompareValuePredicate
            Return New FieldCompareValuePredicate(field, Nothing, ComparisonOperator.NotEqual, value)
        End Operator
        Public Shared Operator >=(field As EntityField2, value As Object) As FieldCompareValuePredicate
            Return New FieldCompareValuePredicate(field, Nothing, ComparisonOperator.GreaterEqual, value)
        End Operator
        Public Shared Operator <=(field As EntityField2, value As Object) As FieldCompareValuePredicate
            Return New FieldCompareValuePredicate(field, Nothing, ComparisonOperator.LessEqual, value)
        End Operator
        Public Shared Operator Like(field As EntityField2, pattern As String) As FieldLikePredicate
            Return New FieldLikePredicate(field, Nothing, pattern)
        End Operator
    End Class

    Public Interface IEntityFields2
        Inherits IEnumerable
        Default Property Item(index As Integer) As IEntityField2
        Default ReadOnly Property Item(name As String) As IEntityField2
        ReadOnly Property Count As Integer
        Property State As EntityState
        Property IsDirty As Boolean
        ReadOnly Property PrimaryKeyFields As List(Of IEntityField2)
        Sub AcceptChanges()
    End Interface

    <Serializable()>
    Public Class EntityFields2
        Implements IEntityFields2
        Private _fields As IEntityField2()

        Public Sub New(amountFields As Integer, inheritanceInfoProvider As IInheritanceInfoProvider, fieldsPersistenceInfo As IFieldPersistenceInfo())
            ReDim _fields(amountFields - 1)
        End Sub
        Public Sub New(fieldsToUse As IEntityFieldCore(), inheritanceInfoProvider As IInheritanceInfoProvider, fieldsPersistenceInfo As IFieldPersistenceInfo())
            _fields = fieldsToUse.Cast(Of IEntityField2)().ToArray()
        End Sub
        Friend Sub New(infos As List(Of FieldInfo))
            ReDim _fields(infos.Count - 1)
            For i As Integer = 0 To infos.Count - 1
                _fields(i) = New EntityField2(infos(i))
            Next
        End Sub

        Default Public Property Item(index As Integer) As IEntityField2 Implements IEntityFields2.Item
            Get
                Return _fields(index)
            End Get
            Set(value As IEntityField2)
                _fields(index) = value
            End Set
        End Property
        Default Public ReadOnly Property Item(name As String) As IEntityField2 Implements IEntityFields2.Item
            Get
                Return Array.Find(_fields, Function(f) f IsNot Nothing AndAlso String.Equals(f.Name, name, StringComparison.OrdinalIgnoreCase))
            End Get
        End Property
        Public ReadOnly Property Count As Integer Implements IEntityFields2.Count
            Get
                Return _fields.Length
            End Get
        End Property
        Public Property State As EntityState = EntityState.New Implements IEntityFields2.State
        Public Property IsDirty As Boolean Implements IEntityFields2.IsDirty
        Public ReadOnly Property PrimaryKeyFields As List(Of IEntityField2) Implements IEntityFields2.PrimaryKeyFields
            Get
                Return _fields.Where(Function(f) f.IsPrimaryKey).ToList()
            End Get
        End Property
        Public Sub AcceptChanges() Implements IEntityFields2.AcceptChanges
            For Each f In _fields
                f.DbValue = f.CurrentValue
                f.IsChanged = False
            Next
            IsDirty = False
        End Sub
        Public Function GetEnumerator() As IEnumerator Implements IEnumerable.GetEnumerator
            Return _fields.GetEnumerator()
        End Function
        ''' <summary>Places a field in a resultset (typed lists, projections).</summary>
        Public Sub DefineField(fieldToDefine As IEntityField2, indexInResultset As Integer, fieldAlias As String, entityAlias As String, aggregateFunctionToApply As AggregateFunction)
            Dim f As IEntityField2 = DirectCast(fieldToDefine.Clone(), IEntityField2)
            f.Alias = fieldAlias
            f.ObjectAlias = If(entityAlias, "")
            _fields(indexInResultset) = f
        End Sub
    End Class
#End Region

#Region "Providers"
    Public Interface IFieldInfoProvider
        Function GetFieldInfo(entityName As String, fieldIndex As Integer) As IFieldInfo
        Function GetFieldInfo(entityName As String, fieldName As String) As IFieldInfo
        Function GetEntityFields(inheritanceInfoProvider As IInheritanceInfoProvider, entityName As String) As IEntityFields2
        Function GetEntityFieldsArray(entityName As String) As IEntityFieldCore()
    End Interface

    Public MustInherit Class FieldInfoProviderBase
        Implements IFieldInfoProvider
        Private ReadOnly _entities As New List(Of String)

        Protected Sub InitClass(amountOfElements As Integer)
        End Sub
        Protected Sub AddElementFieldInfo(entityName As String, fieldName As String, dataType As Type, isPrimaryKey As Boolean, isForeignKey As Boolean, isReadOnly As Boolean, isNullable As Boolean, fieldIndex As Integer, maxLength As Integer, scale As Integer, precision As Integer)
            Dim m As EntityMeta = Registry.Get(entityName)
            If Not _entities.Contains(entityName) Then _entities.Add(entityName)
            m.OwnFields.Add(New FieldInfo With {.ContainingObjectName = entityName, .DeclaringEntityName = entityName, .Name = fieldName, .DataType = dataType,
                .IsPrimaryKey = isPrimaryKey, .IsForeignKey = isForeignKey, .FieldIndex = fieldIndex})
        End Sub
        ''' <summary>Builds each entity's full field list: the supertypes' fields first, then its own.</summary>
        Protected Sub ConstructElementFieldStructures(inheritanceInfoProvider As IInheritanceInfoProvider)
            For Each m In Registry.All()
                Dim all As New List(Of FieldInfo)
                For Each c In m.Chain()
                    For Each f In c.OwnFields
                        all.Add(f.CopyFor(m.Name))
                    Next
                Next
                all.Sort(Function(a, b) a.FieldIndex.CompareTo(b.FieldIndex))
                m.AllFields = all
            Next
        End Sub
        Public Function GetFieldInfo(entityName As String, fieldIndex As Integer) As IFieldInfo Implements IFieldInfoProvider.GetFieldInfo
            Return Registry.Get(entityName).AllFields(fieldIndex)
        End Function
        Public Function GetFieldInfo(entityName As String, fieldName As String) As IFieldInfo Implements IFieldInfoProvider.GetFieldInfo
            Return Registry.Get(entityName).AllFields.Find(Function(f) f.Name = fieldName)
        End Function
        Public Function GetEntityFields(inheritanceInfoProvider As IInheritanceInfoProvider, entityName As String) As IEntityFields2 Implements IFieldInfoProvider.GetEntityFields
            Return New EntityFields2(Registry.Get(entityName).AllFields)
        End Function
        Public Function GetEntityFieldsArray(entityName As String) As IEntityFieldCore() Implements IFieldInfoProvider.GetEntityFieldsArray
            Return Registry.Get(entityName).AllFields.Select(Function(f) DirectCast(New EntityField2(f), IEntityFieldCore)).ToArray()
        End Function
    End Class

    Public Interface IPersistenceInfoProvider
        Function GetFieldPersistenceInfo(entityName As String, fieldName As String) As IFieldPersistenceInfo
    End Interface

    Public MustInherit Class PersistenceInfoProviderBase
        Implements IPersistenceInfoProvider
        Protected Sub InitClass(amountOfElements As Integer)
        End Sub
        ''' <summary>Catalog and schema are ignored: plain table names are emitted.</summary>
        Protected Sub AddElementMapping(entityName As String, catalogName As String, schemaName As String, elementName As String, amountOfFields As Integer)
            Registry.Get(entityName).Table = elementName
        End Sub
        Protected Sub AddElementFieldMapping(entityName As String, fieldName As String, sourceColumnName As String, isSourceColumnNullable As Boolean, sourceColumnDbType As Integer, sourceColumnMaxLength As Integer, sourceColumnScale As Integer, sourceColumnPrecision As Integer, isIdentityField As Boolean, identityValueSequenceName As String, typeConverterToUse As TypeConverter, actualDotNetType As Type, fieldIndex As Integer)
            Dim m As EntityMeta = Registry.Get(entityName)
            m.Columns(fieldName) = New FieldPersistenceInfo With {.SourceColumnName = sourceColumnName, .TypeConverterToUse = typeConverterToUse,
                .ActualDotNetType = actualDotNetType,
                .IsFixedChar = (sourceColumnDbType = CInt(FirebirdSql.Data.FirebirdClient.FbDbType.Char) AndAlso actualDotNetType Is GetType(String)),
                .IsBlob = (sourceColumnDbType = CInt(FirebirdSql.Data.FirebirdClient.FbDbType.Text) OrElse sourceColumnDbType = CInt(FirebirdSql.Data.FirebirdClient.FbDbType.Binary))}
        End Sub
        Public Function GetFieldPersistenceInfo(entityName As String, fieldName As String) As IFieldPersistenceInfo Implements IPersistenceInfoProvider.GetFieldPersistenceInfo
            Dim m As EntityMeta = Registry.Find(entityName)
            If m Is Nothing Then Return Nothing
            For Each c In m.Chain()
                If c.Columns.ContainsKey(fieldName) Then Return c.Columns(fieldName)
            Next
            Return Nothing
        End Function
    End Class

    Public Interface IRelationFactory
        Function GetAllRelations() As List(Of IEntityRelation)
        Function GetSubTypeRelation(subTypeEntityName As String) As IEntityRelation
        Function GetSuperTypeRelation() As IEntityRelation
    End Interface

    Public Interface IInheritanceInfo
    End Interface

    <Serializable()>
    Public Class InheritanceInfo
        Implements IInheritanceInfo
    End Class

    Public Interface IInheritanceInfoProvider
        Function GetInheritanceInfo(entityName As String, pkSide As Boolean) As IInheritanceInfo
        Function GetHierarchyRelations(entityName As String) As IRelationCollection
        Function GetEntityFactory(entityName As String, fieldValues As Object(), entityFieldStartIndexesPerEntity As Dictionary(Of String, Integer)) As IEntityFactory2
        Function GetEntityTypeFilter(entityName As String, negate As Boolean) As IPredicateExpression
        Function CheckIfIsSubTypeOf(entityName As String, typeOfEntity As String) As Boolean
        Function GetHierarchyFields(entityName As String) As IEntityFieldCore()
    End Interface

    Public MustInherit Class InheritanceInfoProviderBase
        Implements IInheritanceInfoProvider
        Private ReadOnly _entities As New List(Of String)

        ''' <summary>Target-per-entity subtype (or root when superTypeName is empty).</summary>
        Protected Sub AddEntityInfo(entityName As String, superTypeName As String, relationFactory As IRelationFactory, factory As IEntityFactory2, ParamArray pkFieldIndexes As Integer())
            Dim m As EntityMeta = Add(entityName, superTypeName, factory)
            m.RelationFactory = relationFactory
            m.HierarchyType = InheritanceHierarchyType.TargetPerEntity
        End Sub
        ''' <summary>Single-table subtype told apart by a discriminator field.</summary>
        Protected Sub AddEntityInfo(entityName As String, superTypeName As String, factory As IEntityFactory2, discriminatorFieldIndex As Integer, discriminatorValue As Object)
            Dim m As EntityMeta = Add(entityName, superTypeName, factory)
            m.HierarchyType = InheritanceHierarchyType.TargetPerEntityHierarchy
            m.DiscriminatorIndex = discriminatorFieldIndex
            m.DiscriminatorValue = discriminatorValue
        End Sub
        Private Function Add(entityName As String, superTypeName As String, factory As IEntityFactory2) As EntityMeta
            Dim m As EntityMeta = Registry.Get(entityName)
            m.SuperName = If(superTypeName, "")
            m.Factory = factory
            _entities.Add(entityName)
            Return m
        End Function
        Protected Sub BuildHierarchyInfoStore()
            For Each name In _entities
                Dim m = Registry.Get(name)
                If m.SuperName <> "" Then
                    Dim s = Registry.Get(m.SuperName)
                    If Not s.SubTypes.Contains(m) Then s.SubTypes.Add(m)
                End If
            Next
        End Sub
        ''' <summary>
        ''' Gives an empty InheritanceInfo with no hierarchy data for any entity in a hierarchy, and
        ''' ignores pkSide, while the LLBLGen runtime fills the returned object with the entity's
        ''' hierarchy details.
        ''' </summary>
        Public Function GetInheritanceInfo(entityName As String, pkSide As Boolean) As IInheritanceInfo Implements IInheritanceInfoProvider.GetInheritanceInfo
            Dim m = Registry.Find(entityName)
            If m Is Nothing OrElse m.HierarchyType = InheritanceHierarchyType.None Then Return Nothing
            Return New InheritanceInfo()
        End Function
        ''' <summary>
        ''' Always returns an empty collection in this stub, whatever entityName is, whereas the
        ''' LLBLGen runtime returns the relations that join the entity to its supertypes.
        ''' </summary>
        Public Function GetHierarchyRelations(entityName As String) As IRelationCollection Implements IInheritanceInfoProvider.GetHierarchyRelations
            Return New RelationCollection()
        End Function
        ''' <summary>Factory of the subtype the fetched values belong to (Nothing when the type is not in a hierarchy).</summary>
        Public Function GetEntityFactory(entityName As String, fieldValues As Object(), entityFieldStartIndexesPerEntity As Dictionary(Of String, Integer)) As IEntityFactory2 Implements IInheritanceInfoProvider.GetEntityFactory
            Dim m = Registry.Find(entityName)
            If m Is Nothing OrElse m.HierarchyType = InheritanceHierarchyType.None Then Return Nothing
            Return m.Factory
        End Function
        Public Function GetEntityTypeFilter(entityName As String, negate As Boolean) As IPredicateExpression Implements IInheritanceInfoProvider.GetEntityTypeFilter
            Dim m = Registry.Find(entityName)
            Dim p As New PredicateExpression()
            If m Is Nothing OrElse m.HierarchyType <> InheritanceHierarchyType.TargetPerEntityHierarchy Then Return p
            Dim disc As EntityField2 = New EntityField2(m.AllFields(m.DiscriminatorIndex))
            Dim all As New List(Of EntityMeta) From {m}
            all.AddRange(m.Descendants())
            Dim inner As New PredicateExpression()
            For Each d In all
                inner.AddWithOr(New FieldCompareValuePredicate(disc, Nothing, ComparisonOperator.Equal, d.DiscriminatorValue))
            Next
            inner.Negate = negate
            p.Add(inner)
            Return p
        End Function
        Public Function CheckIfIsSubTypeOf(entityName As String, typeOfEntity As String) As Boolean Implements IInheritanceInfoProvider.CheckIfIsSubTypeOf
            Dim m = Registry.Find(entityName)
            Return m IsNot Nothing AndAlso m.Name <> typeOfEntity AndAlso m.IsA(typeOfEntity)
        End Function
        Public MustOverride Function GetEntityFields(entityName As String) As IEntityFieldCore()
        ''' <summary>The entity's fields followed by its subtypes' own fields.</summary>
        Public Function GetHierarchyFields(entityName As String) As IEntityFieldCore() Implements IInheritanceInfoProvider.GetHierarchyFields
            Dim m = Registry.Get(entityName)
            Dim l As New List(Of IEntityFieldCore)
            For Each f In m.AllFields
                l.Add(New EntityField2(f))
            Next
            For Each d In m.Descendants()
                For Each f In d.OwnFields
                    l.Add(New EntityField2(f.CopyFor(d.Name)))
                Next
            Next
            Return l.ToArray()
        End Function
    End Class
#End Region
End Namespace
