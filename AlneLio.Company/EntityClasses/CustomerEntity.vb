' Maps one customer row to an LLBLGen Pro adapter-style entity. The row is looked up by Email, and
' it owns a one-to-many collection of ModuleEntity rows joined on that same Email field. The
' shared helpers each open their own DataAccessAdapter from a caller-supplied connection string.
' They either fetch customers with their modules prefetched in the same call, or save or delete
' the current instance. Every constructor funnels through InitClassEmpty and then
' InitClassMembers. The serialization and queue overrides must write and read the _module
' collection in matching order and under matching keys.
Imports System.Xml.Serialization
Imports System.ComponentModel
Imports System.Runtime.Serialization
Imports SD.LLBLGen.Pro.ORMSupportClasses
Imports AlneLio.Company.HelperClasses
Imports AlneLio.Company.FactoryClasses
Imports AlneLio.Company.RelationClasses
Imports AlneLio.Company.DatabaseSpecific

Namespace EntityClasses
    ''' <summary>
    ''' Serializable so that binary serialization goes through GetObjectData and the protected
    ''' SerializationInfo constructor below, which carry the Module collection along with the field
    ''' values.
    ''' </summary>
    <Serializable()> _
    Public Class CustomerEntity
        Inherits CommonEntityBase

        ''' <summary>
        ''' Backing store for the Module property; it stays Nothing until the property is read, a
        ''' prefetch fills it, or deserialization or the member-collection queue restores it.
        ''' </summary>
        Private WithEvents _module As EntityCollection(Of ModuleEntity)
        ''' <summary>
        ''' Shared by all instances and built once by the shared constructor; _customProperties is
        ''' left empty, while _fieldsCustomProperties gets one empty dictionary per field name.
        ''' </summary>
        Private Shared _customProperties As Dictionary(Of String, String)
        Private Shared _fieldsCustomProperties As Dictionary(Of String, Dictionary(Of String, String))

#Region "Save"

        ''' <summary>
        ''' Saves this instance and refetches it afterwards, so values the database assigns are read
        ''' back into the fields; an empty or Nothing connection string makes the call return
        ''' silently without saving.
        ''' </summary>
        Public Sub Save(ConnectionString As String)
            If ConnectionString = "" Then
                Return
            End If
            Using adapter As New DataAccessAdapter
                adapter.ConnectionString = ConnectionString
                adapter.SaveEntity(Me, True)
                ' Closing here is redundant with the Using block's dispose but releases the
                ' connection before the adapter object goes away.
                adapter.CloseConnection()
            End Using
        End Sub
#End Region

#Region "Delete Entity"
        ''' <summary>
        ''' Deletes the row matching this instance's primary key; the same silent return applies
        ''' when the connection string is empty or Nothing.
        ''' </summary>
        Public Sub DeleteEntity(ConnectionString As String)
            If ConnectionString = "" Then
                Return
            End If
            Using adapter As New DataAccessAdapter
                adapter.ConnectionString = ConnectionString
                adapter.DeleteEntity(Me)
                adapter.CloseConnection()
            End Using
        End Sub
#End Region

#Region "Custom Static Methods"
        ''' <summary>
        ''' Returns Nothing, not an empty collection, when the connection string is empty, so
        ''' callers must check for Nothing before iterating.
        ''' </summary>
        Public Shared Function GetAll(ConnectionString As String) As EntityCollection(Of CustomerEntity)
            If ConnectionString = "" Then
                Return Nothing
            End If
            Dim customer As New EntityCollection(Of CustomerEntity)
            ' The path is rooted at CustomerEntity, so the adapter runs a second query to fill
            ' each fetched customer's Module collection instead of leaving it empty.
            Dim prefetch As IPrefetchPath2 = New PrefetchPath2(EntityType.CustomerEntity)
            prefetch.Add(CustomerEntity.PrefetchPathModule)

            Using adapter As New DataAccessAdapter
                adapter.ConnectionString = ConnectionString
                ' A Nothing filter fetches every customer row.
                adapter.FetchEntityCollection(customer, Nothing, prefetch)
                adapter.CloseConnection()
            End Using
            Return customer
        End Function

        ''' <summary>
        ''' Returns only customers joined to at least one Module row whose ModuleName equals
        ''' modulename exactly. The prefetch path carries no filter, so each returned customer's
        ''' Module collection still holds all of its modules, not just the matching ones.
        ''' </summary>
        Public Shared Function GetAll(ConnectionString As String, modulename As String) As EntityCollection(Of CustomerEntity)
            Dim preds As New PredicateExpression
            Dim filter As IRelationPredicateBucket = New RelationPredicateBucket(preds)
            Dim customer As New EntityCollection(Of CustomerEntity)
            Dim prefetch As IPrefetchPath2 = New PrefetchPath2(EntityType.CustomerEntity)
            prefetch.Add(CustomerEntity.PrefetchPathModule)

            ' The Customer-to-Module relation must be in the bucket so that the predicate on a
            ' ModuleFields column can be applied while the query selects Customer rows.
            filter.Relations.Add(CustomerEntity.Relations.ModuleEntityUsingEmail)
            preds.Add(New FieldCompareValuePredicate(ModuleFields.ModuleName, Nothing, ComparisonOperator.Equal, modulename))

            Using adapter As New DataAccessAdapter
                adapter.ConnectionString = ConnectionString
                adapter.FetchEntityCollection(customer, filter, prefetch)
                adapter.CloseConnection()
            End Using
            Return customer
        End Function

        ''' <summary>
        ''' Builds an entity with only Email set and fetches by that key. The Boolean result of
        ''' FetchEntity is discarded, so a missing customer still comes back as a non-Nothing
        ''' entity; CustomerExist is the call that reports whether the row was found. Both arguments
        ''' are tested with Or, so an empty value in either one returns Nothing.
        ''' </summary>
        Public Shared Function GetCustomer(CustomerEmail As String, ConnectionString As String) As CustomerEntity
            If CustomerEmail = "" Or ConnectionString = "" Then
                Return Nothing
            End If
            Dim customer As New CustomerEntity(CustomerEmail)
            Dim prefetch As IPrefetchPath2 = New PrefetchPath2(EntityType.CustomerEntity)
            prefetch.Add(CustomerEntity.PrefetchPathModule)

            Using adapter As New DataAccessAdapter
                adapter.ConnectionString = ConnectionString
                adapter.FetchEntity(customer, prefetch)
                adapter.CloseConnection()
            End Using
            Return customer
        End Function

        ''' <summary>
        ''' Returns the Boolean from FetchEntity, which is False when no row has this Email. The
        ''' Module prefetch still runs on a hit even though only the Boolean leaves this method.
        ''' Empty arguments give False without touching the database.
        ''' </summary>
        Public Shared Function CustomerExist(CustomerEmail As String, ConnectionString As String) As Boolean
            If CustomerEmail = "" Or ConnectionString = "" Then
                Return False
            End If
            Dim customer As New CustomerEntity(CustomerEmail)
            Dim ret As Boolean
            Dim prefetch As IPrefetchPath2 = New PrefetchPath2(EntityType.CustomerEntity)
            prefetch.Add(CustomerEntity.PrefetchPathModule)

            Using adapter As New DataAccessAdapter
                adapter.ConnectionString = ConnectionString
                ret = adapter.FetchEntity(customer, prefetch)
            End Using
            ' Assigning to the function name sets the return value; the Using block has already
            ' disposed the adapter by this point.
            CustomerExist = ret
        End Function

#End Region

        ''' <summary>
        ''' Runs once per AppDomain, before the first instance or shared member is used, so the
        ''' custom-property dictionaries exist before any property getter returns them.
        ''' </summary>
        Shared Sub New()
            SetupCustomPropertyHashtables()
        End Sub

        ''' <summary>
        ''' Creates a fresh field set from the factory and marks the entity as new.
        ''' </summary>
        Public Sub New()
            MyBase.New("CustomerEntity")
            InitClassEmpty(Nothing, CreateFields())
        End Sub

        ''' <summary>
        ''' Uses the caller's field set as-is, for example one produced by a factory during a fetch,
        ''' instead of creating one.
        ''' </summary>
        Public Sub New(fields As IEntityFields2)
            MyBase.New("CustomerEntity")
            SetName("CustomerEntity")
            InitClassEmpty(Nothing, fields)
        End Sub

        ''' <summary>
        ''' Same as the parameterless form, but attaches a validator before InitClassMembers runs.
        ''' </summary>
        Public Sub New(validator As IValidator)
            MyBase.New("CustomerEntity")
            InitClassEmpty(validator, CreateFields())
        End Sub

        ''' <summary>
        ''' Email is assigned only after InitClassEmpty has installed the fields, because SetValue
        ''' writes into that field set; GetCustomer and CustomerExist rely on this to set the lookup
        ''' key before fetching.
        ''' </summary>
        Public Sub New(email As String)
            MyBase.New("CustomerEntity")
            InitClassEmpty(Nothing, CreateFields())
            Me.Email = email
        End Sub

        Public Sub New(email As String, validator As IValidator)
            MyBase.New("CustomerEntity")
            InitClassEmpty(validator, CreateFields())
            Me.Email = email
        End Sub

        ''' <summary>
        ''' Reads "_module" only when GetObjectData also wrote it, that is when serialization
        ''' optimization is not Fast; the key name must stay identical in both methods. The value
        ''' read may be Nothing, in which case the Module property recreates the collection on first
        ''' access.
        ''' </summary>
        <EditorBrowsable(EditorBrowsableState.Never)> _
        Protected Sub New(info As SerializationInfo, context As StreamingContext)
            MyBase.New(info, context)
            If SerializationHelper.Optimization <> SerializationOptimization.Fast Then
                _module = CType(info.GetValue("_module", GetType(EntityCollection(Of ModuleEntity))), EntityCollection(Of ModuleEntity))
                MyBase.FixupDeserialization(FieldInfoProviderSingleton.GetInstance())
            End If
        End Sub

        Protected Overrides Sub PerformDesyncSetupFKFieldChange(fieldIndex As Integer)
            Dim toCheck As CustomerFieldIndex = CType(fieldIndex, CustomerFieldIndex)
            MyBase.PerformDesyncSetupFKFieldChange(fieldIndex)
        End Sub

        ''' <summary>
        ''' Only the name "Module" is recognised, and any other name is ignored without error;
        ''' reading Me.Module creates the collection if it was still Nothing.
        ''' </summary>
        <EditorBrowsable(EditorBrowsableState.Never)> _
        Public Overrides Sub SetRelatedEntityProperty(propertyName As String, entity As IEntity2)
            Select Case propertyName
                Case "Module"
                    Me.Module.Add(CType(entity, ModuleEntity))
            End Select
        End Sub

        <EditorBrowsable(EditorBrowsableState.Never)> _
        Protected Overrides Function CheckOneWayRelations(propertyName As String) As Boolean
            Dim numberOfOneWayRelations As Integer = 0
            Select Case propertyName
                Case Nothing
                    Return (numberOfOneWayRelations > 0) Or MyBase.CheckOneWayRelations(Nothing)
                Case Else
                    Return MyBase.CheckOneWayRelations(propertyName)
            End Select
        End Function

        <EditorBrowsable(EditorBrowsableState.Never)> _
        Public Overrides Sub SetRelatedEntity(relatedEntity As IEntity2, fieldName As String)
            Select Case fieldName
                Case "Module"
                    Me.Module.Add(CType(relatedEntity, ModuleEntity))
                    OnRelatedEntitySet(relatedEntity, fieldName)
            End Select
        End Sub

        <EditorBrowsable(EditorBrowsableState.Never)> _
        Public Overrides Sub UnsetRelatedEntity(relatedEntity As IEntity2, fieldName As String, signalRelatedEntityManyToOne As Boolean)
            Select Case fieldName
                Case "Module"
                    MyBase.PerformRelatedEntityRemoval(Me.Module, relatedEntity, signalRelatedEntityManyToOne)
                    OnRelatedEntityUnset(relatedEntity, fieldName)
            End Select
        End Sub

        ''' <summary>
        ''' Both lists are empty because the only relation this entity carries is the one-to-many
        ''' Module collection, which is reported separately.
        ''' </summary>
        Public Overrides Function GetDependingRelatedEntities() As List(Of IEntity2)
            Dim toReturn As New List(Of IEntity2)()
            Return toReturn
        End Function

        Public Overrides Function GetDependentRelatedEntities() As List(Of IEntity2)
            Dim toReturn As New List(Of IEntity2)()
            Return toReturn
        End Function

        ''' <summary>
        ''' Goes through the Module property, so the returned list always holds exactly one
        ''' non-Nothing collection, creating it if needed.
        ''' </summary>
        Public Overrides Function GetMemberEntityCollections() As List(Of IEntityCollection2)
            Dim toReturn As New List(Of IEntityCollection2)()
            toReturn.Add(Me.Module)
            Return toReturn
        End Function

        ''' <summary>
        ''' The collection is written only when it exists, holds at least one module, and the entity
        ''' is not marked for deletion. For example, a customer with three modules serializes the
        ''' collection, while one with zero modules writes Nothing under "_module".
        ''' </summary>
        Public Overrides Sub GetObjectData(info As SerializationInfo, context As StreamingContext)
            If SerializationHelper.Optimization <> SerializationOptimization.Fast Then
                Dim relatedEntity As IEntity2
                Dim collectionToAdd As IEntityCollection2 = Nothing
                relatedEntity = Nothing
                collectionToAdd = Nothing
                If (Not _module Is Nothing) AndAlso (_module.Count > 0) AndAlso Not Me.MarkedForDeletion Then
                    collectionToAdd = _module
                End If
                info.AddValue("_module", collectionToAdd)
            End If
            MyBase.GetObjectData(info, context)
        End Sub

        ''' <summary>
        ''' Checks the IsNull flag of the stored field object, whereas TestCurrentFieldValueForNull
        ''' asks the base class about the current value.
        ''' </summary>
        Public Function TestOriginalFieldValueForNull(fieldIndex As CustomerFieldIndex) As Boolean
            Return MyBase.Fields(CInt(fieldIndex)).IsNull
        End Function

        Public Function TestCurrentFieldValueForNull(fieldIndex As CustomerFieldIndex) As Boolean
            Return MyBase.CheckIfCurrentFieldValueIsNull(CInt(fieldIndex))
        End Function

        Public Overrides Function GetAllRelations() As List(Of IEntityRelation)
            ' Builds a new CustomerRelations object on every call.
            Return New CustomerRelations().GetAllRelations()
        End Function

        ''' <summary>
        ''' Produces a filter for Module rows whose Email equals this customer's Email at call time,
        ''' which can be used to fetch the modules separately from a prefetch.
        ''' </summary>
        Public Overridable Function GetRelationInfoModule() As IRelationPredicateBucket
            Dim bucket As IRelationPredicateBucket = New RelationPredicateBucket()
            bucket.PredicateExpression.Add(New FieldCompareValuePredicate(ModuleFields.Email, Nothing, ComparisonOperator.Equal, Me.Email))
            Return bucket
        End Function

        Protected Overridable Function CreateFields() As IEntityFields2
            Return EntityFieldsFactory.CreateEntityFieldsObject(EntityType.CustomerEntity)
        End Function

        Protected Overrides Function CreateEntityFactory() As IEntityFactory2
            Return EntityFactoryCache2.GetEntityFactory(GetType(CustomerEntityFactory))
        End Function

        ''' <summary>
        ''' The base class enqueues its collections first and _module goes last, possibly as
        ''' Nothing; GetFromMemberEntityCollectionsQueue must dequeue in exactly this order or the
        ''' collections would be assigned to the wrong members.
        ''' </summary>
        Protected Overrides Sub AddToMemberEntityCollectionsQueue(collectionsQueue As Queue(Of IEntityCollection2))
            MyBase.AddToMemberEntityCollectionsQueue(collectionsQueue)
            collectionsQueue.Enqueue(_module)
        End Sub

        Protected Overrides Sub GetFromMemberEntityCollectionsQueue(collectionsQueue As Queue(Of IEntityCollection2))
            MyBase.GetFromMemberEntityCollectionsQueue(collectionsQueue)
            _module = CType(collectionsQueue.Dequeue(), EntityCollection(Of ModuleEntity))
        End Sub

        ''' <summary>
        ''' Reports True as soon as the collection object exists, even if it holds no modules.
        ''' </summary>
        Protected Overrides Function HasPopulatedMemberEntityCollections() As Boolean
            If Not _module Is Nothing Then
                Return True
            End If
            Return MyBase.HasPopulatedMemberEntityCollections()
        End Function

        ''' <summary>
        ''' Consumes one flag from requiredQueue after the base class has taken its own. It enqueues
        ''' either a new empty Module collection or Nothing, keeping the queue positions aligned
        ''' with AddToMemberEntityCollectionsQueue.
        ''' </summary>
        Protected Overrides Sub CreateMemberEntityCollectionsQueue(collectionsQueue As Queue(Of IEntityCollection2), requiredQueue As Queue(Of Boolean))
            MyBase.CreateMemberEntityCollectionsQueue(collectionsQueue, requiredQueue)
            Dim toAdd As IEntityCollection2 = Nothing
            If requiredQueue.Dequeue() Then
                toAdd = New EntityCollection(Of ModuleEntity)(EntityFactoryCache2.GetEntityFactory(GetType(ModuleEntityFactory)))
            Else
                toAdd = Nothing
            End If
            collectionsQueue.Enqueue(toAdd)
        End Sub

        Protected Overrides Function CreateTypeDefaultValueProvider() As ITypeDefaultValue
            Return New TypeDefaultValue()
        End Function

        ''' <summary>
        ''' Reads the field directly, not through the property, so the "Module" entry may be Nothing
        ''' if the collection was never created.
        ''' </summary>
        Public Overrides Function GetRelatedData() As Dictionary(Of String, Object)
            Dim toReturn As New Dictionary(Of String, Object)()
            toReturn.Add("Module", _module)
            Return toReturn
        End Function

        ''' <summary>
        ''' Only an already-created collection is given the current context; nothing is created
        ''' here.
        ''' </summary>
        Protected Overrides Sub AddInternalsToContext()
            If Not _module Is Nothing Then
                _module.ActiveContext = MyBase.ActiveContext
            End If
        End Sub

        ''' <summary>
        ''' Resets the collection to Nothing before the dependency-injection and completion hooks
        ''' run, so those hooks see an entity without loaded modules.
        ''' </summary>
        Protected Overridable Sub InitClassMembers()
            _module = Nothing
            PerformDependencyInjection()
            OnInitClassMembersComplete()
        End Sub

        ''' <summary>
        ''' Registers an empty dictionary for each of the twelve field names, matching the field
        ''' properties Name through Ftppassword; Add would throw on a duplicate name, so each name
        ''' appears once.
        ''' </summary>
        Private Shared Sub SetupCustomPropertyHashtables()
            _customProperties = New Dictionary(Of String, String)()
            _fieldsCustomProperties = New Dictionary(Of String, Dictionary(Of String, String))()
            Dim fieldHashtable As Dictionary(Of String, String) = Nothing
            fieldHashtable = New Dictionary(Of String, String)()
            _fieldsCustomProperties.Add("Name", fieldHashtable)
            fieldHashtable = New Dictionary(Of String, String)()
            _fieldsCustomProperties.Add("Address", fieldHashtable)
            fieldHashtable = New Dictionary(Of String, String)()
            _fieldsCustomProperties.Add("City", fieldHashtable)
            fieldHashtable = New Dictionary(Of String, String)()
            _fieldsCustomProperties.Add("Zip", fieldHashtable)
            fieldHashtable = New Dictionary(Of String, String)()
            _fieldsCustomProperties.Add("State", fieldHashtable)
            fieldHashtable = New Dictionary(Of String, String)()
            _fieldsCustomProperties.Add("County", fieldHashtable)
            fieldHashtable = New Dictionary(Of String, String)()
            _fieldsCustomProperties.Add("Country", fieldHashtable)
            fieldHashtable = New Dictionary(Of String, String)()
            _fieldsCustomProperties.Add("Email", fieldHashtable)
            fieldHashtable = New Dictionary(Of String, String)()
            _fieldsCustomProperties.Add("Password", fieldHashtable)
            fieldHashtable = New Dictionary(Of String, String)()
            _fieldsCustomProperties.Add("CreatedDate", fieldHashtable)
            fieldHashtable = New Dictionary(Of String, String)()
            _fieldsCustomProperties.Add("Ftp", fieldHashtable)
            fieldHashtable = New Dictionary(Of String, String)()
            _fieldsCustomProperties.Add("Ftppassword", fieldHashtable)
        End Sub

        ''' <summary>
        ''' The order matters: the fields must be installed before IsNew and the validator are set,
        ''' and InitClassMembers runs before OnInitialized so the completion hook sees the reset
        ''' collection.
        ''' </summary>
        Protected Overridable Sub InitClassEmpty(validator As IValidator, fields As IEntityFields2)
            OnInitializing()
            MyBase.Fields = fields
            MyBase.IsNew = True
            MyBase.Validator = validator
            InitClassMembers()
            OnInitialized()
        End Sub

        ''' <summary>
        ''' Returns a new CustomerRelations object on each access, so the relation objects it yields
        ''' are not shared between callers.
        ''' </summary>
        Public Shared ReadOnly Property Relations() As CustomerRelations
            Get
                Return New CustomerRelations()
            End Get
        End Property

        Public Shared ReadOnly Property CustomProperties() As Dictionary(Of String, String)
            Get
                Return _customProperties
            End Get
        End Property

        ''' <summary>
        ''' Each access builds a new one-to-many prefetch element over the Email relation with its
        ''' own empty Module collection. The element is named "Module", which is the name
        ''' SetRelatedEntityProperty matches when fetched modules are attached to their customer.
        ''' </summary>
        Public Shared ReadOnly Property PrefetchPathModule() As IPrefetchPathElement2
            Get
                Return New PrefetchPathElement2(New EntityCollection(Of ModuleEntity)(EntityFactoryCache2.GetEntityFactory(GetType(ModuleEntityFactory))), Relations.ModuleEntityUsingEmail, CInt(EntityType.CustomerEntity), CInt(EntityType.ModuleEntity), 0, Nothing, Nothing, Nothing, Nothing, "Module", RelationType.OneToMany)
            End Get
        End Property

        <Browsable(False), XmlIgnore()> _
        Public Overrides ReadOnly Property CustomPropertiesOfType() As Dictionary(Of String, String)
            Get
                Return CustomProperties
            End Get
        End Property

        Public Shared ReadOnly Property FieldsCustomProperties() As Dictionary(Of String, Dictionary(Of String, String))
            Get
                Return _fieldsCustomProperties
            End Get
        End Property

        <XmlIgnore(), Browsable(False)> _
        Public Overrides ReadOnly Property FieldsCustomPropertiesOfType() As Dictionary(Of String, Dictionary(Of String, String))
            Get
                Return FieldsCustomProperties
            End Get
        End Property

        ''' <summary>
        ''' Each field property reads and writes by a fixed index, Name being 0 and Ftppassword 11;
        ''' these indexes must line up with the field order produced by EntityFieldsFactory for
        ''' CustomerEntity.
        ''' </summary>
        Public Overridable Property Name() As String
            Get
                Return CStr(GetValue(0, True))
            End Get
            Set(value As String)
                SetValue(0, value)
            End Set
        End Property

        Public Overridable Property Address() As String
            Get
                Return CStr(GetValue(1, True))
            End Get
            Set(value As String)
                SetValue(1, value)
            End Set
        End Property

        Public Overridable Property City() As String
            Get
                Return CStr(GetValue(2, True))
            End Get
            Set(value As String)
                SetValue(2, value)
            End Set
        End Property

        Public Overridable Property Zip() As String
            Get
                Return CStr(GetValue(3, True))
            End Get
            Set(value As String)
                SetValue(3, value)
            End Set
        End Property

        Public Overridable Property State() As String
            Get
                Return CStr(GetValue(4, True))
            End Get
            Set(value As String)
                SetValue(4, value)
            End Set
        End Property

        Public Overridable Property County() As String
            Get
                Return CStr(GetValue(5, True))
            End Get
            Set(value As String)
                SetValue(5, value)
            End Set
        End Property

        Public Overridable Property Country() As String
            Get
                Return CStr(GetValue(6, True))
            End Get
            Set(value As String)
                SetValue(6, value)
            End Set
        End Property

        ''' <summary>
        ''' Email is both the value the shared lookups fetch by and the value matched against
        ''' ModuleFields.Email in GetRelationInfoModule and the prefetch relation.
        ''' </summary>
        Public Overridable Property Email() As String
            Get
                Return CStr(GetValue(7, True))
            End Get
            Set(value As String)
                SetValue(7, value)
            End Set
        End Property

        Public Overridable Property Password() As String
            Get
                Return CStr(GetValue(8, True))
            End Get
            Set(value As String)
                SetValue(8, value)
            End Set
        End Property

        ''' <summary>
        ''' The only non-string field; its value is converted with CDate rather than CStr.
        ''' </summary>
        Public Overridable Property CreatedDate() As DateTime
            Get
                Return CDate(GetValue(9, True))
            End Get
            Set(value As DateTime)
                SetValue(9, value)
            End Set
        End Property

        Public Overridable Property Ftp() As String
            Get
                Return CStr(GetValue(10, True))
            End Get
            Set(value As String)
                SetValue(10, value)
            End Set
        End Property

        Public Overridable Property Ftppassword() As String
            Get
                Return CStr(GetValue(11, True))
            End Get
            Set(value As String)
                SetValue(11, value)
            End Set
        End Property

        ''' <summary>
        ''' Created lazily and then kept. SetContainingEntityInfo links the collection to this
        ''' entity under the name "Customer", so modules added later are associated with this
        ''' customer.
        ''' </summary>
        <TypeContained(GetType(ModuleEntity))> _
        Public Overridable ReadOnly Property [Module]() As EntityCollection(Of ModuleEntity)
            Get
                If _module Is Nothing Then
                    _module = New EntityCollection(Of ModuleEntity)(EntityFactoryCache2.GetEntityFactory(GetType(ModuleEntityFactory)))
                    _module.SetContainingEntityInfo(Me, "Customer")
                End If
                Return _module
            End Get
        End Property

        ''' <summary>
        ''' The entity takes part in no inheritance hierarchy, which is consistent with
        ''' LLBLGenProIsSubType returning False.
        ''' </summary>
        <XmlIgnore(), Browsable(False)> _
        Protected Overrides ReadOnly Property LLBLGenProIsInHierarchyOfType() As InheritanceHierarchyType
            Get
                Return InheritanceHierarchyType.None
            End Get
        End Property

        <XmlIgnore(), Browsable(False)> _
        Protected Overrides ReadOnly Property LLBLGenProIsSubType() As Boolean
            Get
                Return False
            End Get
        End Property

        ''' <summary>
        ''' The integer value of EntityType.CustomerEntity, the same value used when building the
        ''' prefetch paths above.
        ''' </summary>
        <Browsable(False), XmlIgnore()> _
        Public Overrides ReadOnly Property LLBLGenProEntityTypeValue() As Integer
            Get
                Return CInt(EntityType.CustomerEntity)
            End Get
        End Property

        ''' <summary>
        ''' Holds the related-member name as a constant string, matching the "Module" cases above;
        ''' the private constructor prevents instances of this holder class.
        ''' </summary>
        Public NotInheritable Class MemberNames
            Public Shared ReadOnly [Module] As String = "Module"

            Private Sub New()
            End Sub
        End Class

    End Class
End Namespace
