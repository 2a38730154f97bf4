' Stand-in for the LLBLGen Pro runtime (SD.LLBLGen.Pro.ORMSupportClasses): entity collections that
' grids bind to (IBindingList / ITypedList), their views and the projection of a view into a DataTable.
' Written from how this program calls them.
Imports System.ComponentModel
Imports System.Runtime.Serialization

Namespace SD.LLBLGen.Pro.ORMSupportClasses

    Public Interface IEntityCollection2
        Inherits IBindingList, ITypedList
        Overloads Function Add(entityToAdd As IEntity2) As Integer
        Overloads Sub Remove(entityToRemove As IEntity2)
        Overloads Function Contains(entityToFind As IEntity2) As Boolean
        Overloads Function IndexOf(entityToFind As IEntity2) As Integer
        Property EntityFactoryToUse As IEntityFactory2
        Property RemovedEntitiesTracker As IEntityCollection2
        ReadOnly Property DirtyEntities As IList
        Shadows Property IsReadOnly As Boolean
        ReadOnly Property DefaultView As IEntityView2
    End Interface

    ''' <summary>A list of entities. When it belongs to an entity (SetContainingEntityInfo), adding an entity
    ''' ties it to that owner and removing unties it; removed entities go to RemovedEntitiesTracker.</summary>
    <Serializable()>
    Public MustInherit Class CollectionCore(Of T)
        Public MustOverride Function Add(item As T) As Integer
        ''' <summary>Marks a collection not saved with its owner (m:n collections).</summary>
        Public Property IsReadOnly As Boolean
    End Class

    <Serializable()>
    Public MustInherit Class EntityCollectionBase2(Of TEntity As {EntityBase2, IEntity2})
        Inherits CollectionCore(Of TEntity)
        Implements IList(Of TEntity), IEntityCollection2, ISerializable

        Private ReadOnly _items As New List(Of TEntity)
        Private _factory As IEntityFactory2
        Private _owner As EntityBase2
        Private _ownerField As String

        Public Event ListChanged As ListChangedEventHandler Implements IBindingList.ListChanged

        Protected Sub New(entityFactoryToUse As IEntityFactory2)
            _factory = entityFactoryToUse
        End Sub
        Protected Sub New(initialContents As IList(Of TEntity))
            If initialContents IsNot Nothing Then _items.AddRange(initialContents)
        End Sub
        Protected Sub New(info As SerializationInfo, context As StreamingContext)
            _items.AddRange(DirectCast(info.GetValue("_items", GetType(TEntity())), TEntity()))
        End Sub
        ''' <summary>
        ''' Only the entity list is written and read back in this stub, so after deserialization the
        ''' factory, owner, removed-entities tracker and the Allow and ReadOnly flags return to
        ''' their defaults, whereas the library's entity collections also carry their entity factory
        ''' and settings across serialization.
        ''' </summary>
        Public Overridable Sub GetObjectData(info As SerializationInfo, context As StreamingContext) Implements ISerializable.GetObjectData
            info.AddValue("_items", _items.ToArray())
        End Sub

#Region "Settings"
        ''' <summary>The factory given, or else the one of the collection's entity class.</summary>
        Public Property EntityFactoryToUse As IEntityFactory2 Implements IEntityCollection2.EntityFactoryToUse
            Get
                If _factory Is Nothing Then _factory = EntityFactoryCache2.ForEntityType(GetType(TEntity))
                Return _factory
            End Get
            Set(value As IEntityFactory2)
                _factory = value
            End Set
        End Property
        Public Property RemovedEntitiesTracker As IEntityCollection2 Implements IEntityCollection2.RemovedEntitiesTracker
        Private Property IsReadOnlyOfCollection As Boolean Implements IEntityCollection2.IsReadOnly
            Get
                Return IsReadOnly
            End Get
            Set(value As Boolean)
                IsReadOnly = value
            End Set
        End Property
        Public Property ActiveContext As Context
        Public Property DoNotPerformAddIfPresent As Boolean = True
        Public Property AllowNew As Boolean = True
        ''' <summary>Designer settings kept only so the forms' designer code runs.</summary>
        Public Property Capacity As Integer
        Public Property ConcurrencyPredicateFactoryToUse As IConcurrencyPredicateFactory
        Public Property AllowEdit As Boolean = True
        Public Property AllowRemove As Boolean = True
        Public Sub SetContainingEntityInfo(containingEntity As IEntity2, fieldNameOnContainingEntity As String)
            _owner = DirectCast(containingEntity, EntityBase2)
            _ownerField = fieldNameOnContainingEntity
        End Sub
        ''' <summary>The entities that are new or changed.</summary>
        Public ReadOnly Property DirtyEntities As List(Of TEntity)
            Get
                Return _items.FindAll(Function(e) e.IsDirty)
            End Get
        End Property
        Private ReadOnly Property DirtyEntitiesList As IList Implements IEntityCollection2.DirtyEntities
            Get
                Return DirtyEntities
            End Get
        End Property
        Private ReadOnly Property DefaultViewOfBase As IEntityView2 Implements IEntityCollection2.DefaultView
            Get
                ' Each read builds a new view over the live list in this stub, whereas the library
                ' keeps one default view per collection and returns that same instance each time.
                Return New EntityView2(Of EntityBase2)(_items.Cast(Of EntityBase2)())
            End Get
        End Property
#End Region

#Region "List"
        Default Public Property Item(index As Integer) As TEntity Implements IList(Of TEntity).Item
            Get
                Return _items(index)
            End Get
            Set(value As TEntity)
                RemoveAt(index)
                Insert(index, value)
            End Set
        End Property
        ''' <summary>The entities as a plain list, in collection order.</summary>
        Public ReadOnly Property Items As IList(Of TEntity)
            Get
                Return _items.AsReadOnly()
            End Get
        End Property
        Public ReadOnly Property Count As Integer Implements ICollection(Of TEntity).Count, ICollection.Count
            Get
                Return _items.Count
            End Get
        End Property
        Public Overrides Function Add(entityToAdd As TEntity) As Integer
            If entityToAdd Is Nothing Then Return -1
            Dim i = _items.IndexOf(entityToAdd)
            If i >= 0 AndAlso DoNotPerformAddIfPresent Then Return i
            Insert(_items.Count, entityToAdd)
            Return _items.IndexOf(entityToAdd)
        End Function
        Public Sub Insert(index As Integer, entityToAdd As TEntity) Implements IList(Of TEntity).Insert
            If _items.Contains(entityToAdd) Then Return
            If _owner IsNot Nothing Then entityToAdd.SetRelatedEntity(_owner, _ownerField)
            If _items.Contains(entityToAdd) Then Return
            index = Math.Min(index, _items.Count)
            _items.Insert(index, entityToAdd)
            AddHandler entityToAdd.PropertyChanged, AddressOf OnEntityChanged
            RaiseEvent ListChanged(Me, New ListChangedEventArgs(ListChangedType.ItemAdded, index))
        End Sub
        Public Function Remove(entityToRemove As TEntity) As Boolean Implements ICollection(Of TEntity).Remove
            Dim i = _items.IndexOf(entityToRemove)
            If i < 0 Then Return False
            RemoveAt(i)
            Return True
        End Function
        Public Sub RemoveAt(index As Integer) Implements IList(Of TEntity).RemoveAt, IList.RemoveAt
            Dim e = _items(index)
            _items.RemoveAt(index)
            RemoveHandler e.PropertyChanged, AddressOf OnEntityChanged
            If RemovedEntitiesTracker IsNot Nothing AndAlso Not e.IsNew Then RemovedEntitiesTracker.Add(e)
            If _owner IsNot Nothing Then e.UnsetRelatedEntity(_owner, _ownerField, False)
            RaiseEvent ListChanged(Me, New ListChangedEventArgs(ListChangedType.ItemDeleted, index))
        End Sub
        ''' <summary>Empties the list; unlike Remove, nothing goes to the tracker and the entities keep their owner.</summary>
        Public Sub Clear() Implements ICollection(Of TEntity).Clear, IList.Clear
            For Each e In _items
                RemoveHandler e.PropertyChanged, AddressOf OnEntityChanged
            Next
            _items.Clear()
            RaiseEvent ListChanged(Me, New ListChangedEventArgs(ListChangedType.Reset, -1))
        End Sub
        Public Function Contains(entityToFind As TEntity) As Boolean Implements ICollection(Of TEntity).Contains
            Return _items.Contains(entityToFind)
        End Function
        Public Function IndexOf(entityToFind As TEntity) As Integer Implements IList(Of TEntity).IndexOf
            Return _items.IndexOf(entityToFind)
        End Function
        Public Sub CopyTo(array() As TEntity, arrayIndex As Integer) Implements ICollection(Of TEntity).CopyTo
            _items.CopyTo(array, arrayIndex)
        End Sub
        Public Function GetEnumerator() As IEnumerator(Of TEntity) Implements IEnumerable(Of TEntity).GetEnumerator
            Return _items.ToList().GetEnumerator()
        End Function
        Private Sub OnEntityChanged(sender As Object, e As PropertyChangedEventArgs)
            Dim i = _items.IndexOf(DirectCast(sender, TEntity))
            If i >= 0 Then RaiseEvent ListChanged(Me, New ListChangedEventArgs(ListChangedType.ItemChanged, i))
        End Sub
        Private Sub AddOfT(item As TEntity) Implements ICollection(Of TEntity).Add
            Add(item)
        End Sub
        Private ReadOnly Property IsReadOnlyOfT As Boolean Implements ICollection(Of TEntity).IsReadOnly, IList.IsReadOnly
            Get
                Return False
            End Get
        End Property
        Private Function GetEnumeratorUntyped() As IEnumerator Implements IEnumerable.GetEnumerator
            Return GetEnumerator()
        End Function
#End Region

#Region "Untyped access"
        Private Function AddEntity(entityToAdd As IEntity2) As Integer Implements IEntityCollection2.Add
            Return Add(DirectCast(entityToAdd, TEntity))
        End Function
        Private Sub RemoveEntity(entityToRemove As IEntity2) Implements IEntityCollection2.Remove
            Remove(TryCast(entityToRemove, TEntity))
        End Sub
        Private Function ContainsEntity(entityToFind As IEntity2) As Boolean Implements IEntityCollection2.Contains
            Return _items.Contains(TryCast(entityToFind, TEntity))
        End Function
        Private Function IndexOfEntity(entityToFind As IEntity2) As Integer Implements IEntityCollection2.IndexOf
            Return _items.IndexOf(TryCast(entityToFind, TEntity))
        End Function
        Private Property ListItem(index As Integer) As Object Implements IList.Item
            Get
                Return _items(index)
            End Get
            Set(value As Object)
                Item(index) = DirectCast(value, TEntity)
            End Set
        End Property
        Private Function ListAdd(value As Object) As Integer Implements IList.Add
            Return Add(DirectCast(value, TEntity))
        End Function
        Private Function ListContains(value As Object) As Boolean Implements IList.Contains
            Return _items.Contains(TryCast(value, TEntity))
        End Function
        Private Function ListIndexOf(value As Object) As Integer Implements IList.IndexOf
            Return _items.IndexOf(TryCast(value, TEntity))
        End Function
        Private Sub ListInsert(index As Integer, value As Object) Implements IList.Insert
            Insert(index, DirectCast(value, TEntity))
        End Sub
        Private Sub ListRemove(value As Object) Implements IList.Remove
            Remove(TryCast(value, TEntity))
        End Sub
        Private ReadOnly Property IsFixedSize As Boolean Implements IList.IsFixedSize
            Get
                Return False
            End Get
        End Property
        Private Sub ListCopyTo(array As Array, index As Integer) Implements ICollection.CopyTo
            DirectCast(_items, ICollection).CopyTo(array, index)
        End Sub
        Private ReadOnly Property SyncRoot As Object Implements ICollection.SyncRoot
            Get
                Return _items
            End Get
        End Property
        Private ReadOnly Property IsSynchronized As Boolean Implements ICollection.IsSynchronized
            Get
                Return False
            End Get
        End Property
#End Region

#Region "Binding"
        ''' <summary>Adds a new entity made by the factory (grid "new row").</summary>
        Public Function AddNew() As Object Implements IBindingList.AddNew
            Dim e = DirectCast(EntityFactoryToUse.Create(), TEntity)
            Add(e)
            Return e
        End Function
        Private ReadOnly Property BindingAllowNew As Boolean Implements IBindingList.AllowNew
            Get
                Return AllowNew AndAlso EntityFactoryToUse IsNot Nothing
            End Get
        End Property
        Private ReadOnly Property BindingAllowEdit As Boolean Implements IBindingList.AllowEdit
            Get
                Return AllowEdit
            End Get
        End Property
        Private ReadOnly Property BindingAllowRemove As Boolean Implements IBindingList.AllowRemove
            Get
                Return AllowRemove
            End Get
        End Property
        Private ReadOnly Property SupportsChangeNotification As Boolean Implements IBindingList.SupportsChangeNotification
            Get
                Return True
            End Get
        End Property
        Private ReadOnly Property SupportsSearching As Boolean Implements IBindingList.SupportsSearching
            Get
                Return False
            End Get
        End Property
        Private ReadOnly Property SupportsSorting As Boolean Implements IBindingList.SupportsSorting
            Get
                Return False
            End Get
        End Property
        Private ReadOnly Property IsSorted As Boolean Implements IBindingList.IsSorted
            Get
                Return False
            End Get
        End Property
        Private ReadOnly Property SortProperty As PropertyDescriptor Implements IBindingList.SortProperty
            Get
                Return Nothing
            End Get
        End Property
        Private ReadOnly Property SortDirection As ListSortDirection Implements IBindingList.SortDirection
            Get
                Return ListSortDirection.Ascending
            End Get
        End Property
        Private Sub AddIndex([property] As PropertyDescriptor) Implements IBindingList.AddIndex
        End Sub
        Private Sub RemoveIndex([property] As PropertyDescriptor) Implements IBindingList.RemoveIndex
        End Sub
        Private Sub ApplySort([property] As PropertyDescriptor, direction As ListSortDirection) Implements IBindingList.ApplySort
            Throw New NotSupportedException()
        End Sub
        Private Sub RemoveSort() Implements IBindingList.RemoveSort
        End Sub
        Private Function Find([property] As PropertyDescriptor, key As Object) As Integer Implements IBindingList.Find
            Return _items.FindIndex(Function(e) Equals([property].GetValue(e), key))
        End Function
        ''' <summary>Columns come from the entity class, so they are known when the collection is empty.</summary>
        Public Function GetItemProperties(listAccessors() As PropertyDescriptor) As PropertyDescriptorCollection Implements ITypedList.GetItemProperties
            Dim t As Type = GetType(TEntity)
            If t.IsAbstract AndAlso EntityFactoryToUse IsNot Nothing Then t = EntityFactoryToUse.Create().GetType()
            Return TypeDescriptor.GetProperties(t, New Attribute() {BrowsableAttribute.Yes})
        End Function
        Public Function GetListName(listAccessors() As PropertyDescriptor) As String Implements ITypedList.GetListName
            Return GetType(TEntity).Name
        End Function
#End Region
    End Class

    ''' <summary>A collection of entities of any type; the factory tells which ones it makes.</summary>
    <Serializable()>
    Public Class EntityCollectionNonGeneric
        Inherits EntityCollectionBase2(Of EntityBase2)
        Public Sub New()
            MyBase.New(CType(Nothing, IEntityFactory2))
        End Sub
        Public Sub New(entityFactoryToUse As IEntityFactory2)
            MyBase.New(entityFactoryToUse)
        End Sub
        Protected Sub New(info As SerializationInfo, context As StreamingContext)
            MyBase.New(info, context)
        End Sub
    End Class

    Public Interface IConcurrencyPredicateFactory
    End Interface

    Public Interface IEntityView2
    End Interface

    Public Interface IEntityPropertyProjector
        ReadOnly Property ProjectedResultName As String
        ReadOnly Property SourceField As IEntityFieldCore
    End Interface

    ''' <summary>Projects one entity field into a DataTable column.</summary>
    Public Class EntityPropertyProjector
        Implements IEntityPropertyProjector
        Public Sub New(sourceField As IEntityFieldCore, projectedResultName As String)
            Me.SourceField = sourceField
            Me.ProjectedResultName = projectedResultName
        End Sub
        Public ReadOnly Property ProjectedResultName As String Implements IEntityPropertyProjector.ProjectedResultName
        Public ReadOnly Property SourceField As IEntityFieldCore Implements IEntityPropertyProjector.SourceField
    End Class

    ''' <summary>A view on a collection's entities.</summary>
    Public Class EntityView2(Of TEntity As {EntityBase2, IEntity2})
        Implements IEntityView2
        Private ReadOnly _source As IEnumerable(Of TEntity)
        Public Sub New(source As IEnumerable(Of TEntity))
            _source = source
        End Sub
        ''' <summary>One row per entity, one column per projector, in list order.</summary>
        Public Sub CreateProjection(propertyProjectors As List(Of IEntityPropertyProjector), projectionDestination As DataTable)
            For Each p In propertyProjectors
                If Not projectionDestination.Columns.Contains(p.ProjectedResultName) Then
                    Dim t = If(p.SourceField.DataType, GetType(Object))
                    projectionDestination.Columns.Add(p.ProjectedResultName, If(Nullable.GetUnderlyingType(t), t))
                End If
            Next
            For Each e In _source
                Dim row = projectionDestination.NewRow()
                For Each p In propertyProjectors
                    Dim f = e.Fields(p.SourceField.Name)
                    row(p.ProjectedResultName) = If(f Is Nothing OrElse f.IsNull, DBNull.Value, f.CurrentValue)
                Next
                projectionDestination.Rows.Add(row)
            Next
        End Sub
    End Class
End Namespace
