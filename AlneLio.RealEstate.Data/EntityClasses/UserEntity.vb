Imports System.ComponentModel
Imports System.Runtime.Serialization
Imports System.Xml.Serialization
Imports SD.LLBLGen.Pro.ORMSupportClasses
Imports AlneLio.RealEstate.Data.HelperClasses
Imports AlneLio.RealEstate.Data.FactoryClasses
Imports AlneLio.RealEstate.Data.RelationClasses

Namespace EntityClasses
	''' <summary>
	''' Entity class which represents the entity 'User'.<br/><br/>
	''' </summary>
	<Serializable()> _
	Public Class UserEntity
		Inherits CommonEntityBase

#Region "Class Member Declarations"
		Private WithEvents _emailaccount As EntityCollection(Of EmailaccountEntity)
		Private WithEvents _layout As EntityCollection(Of LayoutEntity)
		Private WithEvents _userpermission As EntityCollection(Of UserpermissionEntity)
		Private Shared _customProperties As Dictionary(Of String, String)
		Private Shared _fieldsCustomProperties As Dictionary(Of String, Dictionary(Of String, String))
#End Region

#Region "Class Constants"
		''' <summary>All names of fields mapped onto a relation. Usable for in-memory filtering</summary>
		Public NotInheritable Class MemberNames
			''' <summary>Member name Emailaccount</summary>
			Public Shared ReadOnly Emailaccount As String = "Emailaccount"
			''' <summary>Member name Layout</summary>
			Public Shared ReadOnly Layout As String = "Layout"
			''' <summary>Member name Userpermission</summary>
			Public Shared ReadOnly Userpermission As String = "Userpermission"

			''' <summary>
			''' Private so the class is used only for its shared name constants.
			''' </summary>
			Private Sub New()
			End Sub
		End Class
#End Region

		''' <summary>
		'''  Static CTor for setting up custom property hashtables.
		''' </summary>
		Shared Sub New()
			SetupCustomPropertyHashtables()
		End Sub

		''' <summary> CTor</summary>
		Public Sub New()
			MyBase.New("UserEntity")
			InitClassEmpty(Nothing, CreateFields())
		End Sub

		''' <summary> CTor</summary>
		''' <param name="fields">Fields object to set the entity to</param>
		Public Sub New(ByVal fields As IEntityFields2)
			MyBase.New("UserEntity")
			' This is the only constructor that calls SetName after the base constructor.
			SetName("UserEntity")
			InitClassEmpty(Nothing, fields)
		End Sub

		''' <summary> CTor</summary>
		''' <param name="validator">The custom validator object for this UserEntity</param>
		Public Sub New(ByVal validator As IValidator)
			MyBase.New("UserEntity")
			InitClassEmpty(validator, CreateFields())
		End Sub

		''' <summary> CTor</summary>
		''' <param name="userid">PK value for User which data should be fetched into this User object</param>
		Public Sub New(ByVal userid As String)
			MyBase.New("UserEntity")
			InitClassEmpty(Nothing, CreateFields())
			' Only assigns the key; nothing is loaded here and the entity stays marked as new
			' until it is fetched.
			Me.Userid = userid
		End Sub

		''' <summary> CTor</summary>
		''' <param name="userid">PK value for User which data should be fetched into this User object</param>
		''' <param name="validator">The custom validator object for this UserEntity</param>
		Public Sub New(ByVal userid As String, ByVal validator As IValidator)
			MyBase.New("UserEntity")
			InitClassEmpty(validator, CreateFields())
			Me.Userid = userid
		End Sub

		''' <summary>Protected CTor for deserialization</summary>
		<EditorBrowsable(EditorBrowsableState.Never)> _
		Protected Sub New(ByVal info As SerializationInfo, ByVal context As StreamingContext)
			MyBase.New(info, context)
			' Must mirror GetObjectData: the same three keys, read only when not in Fast mode, or
			' GetValue fails on a missing key.
			If SerializationHelper.Optimization <> SerializationOptimization.Fast Then
				_emailaccount = CType(info.GetValue("_emailaccount", GetType(EntityCollection(Of EmailaccountEntity))), EntityCollection(Of EmailaccountEntity))
				_layout = CType(info.GetValue("_layout", GetType(EntityCollection(Of LayoutEntity))), EntityCollection(Of LayoutEntity))
				_userpermission = CType(info.GetValue("_userpermission", GetType(EntityCollection(Of UserpermissionEntity))), EntityCollection(Of UserpermissionEntity))
				' Runs after all three collections are restored, so the fixup sees the complete
				' object graph.
				MyBase.FixupDeserialization(FieldInfoProviderSingleton.GetInstance())
			End If
		End Sub

		''' <summary>Performs the desync setup when an FK field has been changed.</summary>
		''' <param name="fieldIndex">the fieldindex.</param>
		Protected Overrides Sub PerformDesyncSetupFKFieldChange(ByVal fieldIndex As Integer)
			Dim fieldIndexEnum As UserFieldIndex = CType(fieldIndex, UserFieldIndex)
			' No index gets special handling: every field change is handed to the base class.
			Select Case fieldIndexEnum
				Case Else
					MyBase.PerformDesyncSetupFKFieldChange(fieldIndex)
			End Select
		End Sub

		<EditorBrowsable(EditorBrowsableState.Never)> _
		Public Overrides Sub SetRelatedEntityProperty(ByVal propertyName As String, ByVal entity As IEntity2)
			Select Case propertyName
				Case "Emailaccount"
					' Unlike SetRelatedEntity, this adds without raising OnRelatedEntitySet; an
					' unknown name is ignored and a wrong entity type throws InvalidCastException.
					Me.Emailaccount.Add(CType(entity, EmailaccountEntity))
				Case "Layout"
					Me.Layout.Add(CType(entity, LayoutEntity))
				Case "Userpermission"
					Me.Userpermission.Add(CType(entity, UserpermissionEntity))
			End Select
		End Sub

		<EditorBrowsable(EditorBrowsableState.Never)> _
		Protected Overrides Function CheckOneWayRelations(ByVal propertyName As String) As Boolean
			Dim numberOfOneWayRelations As Integer = 0
			Select Case propertyName
				Case Nothing
					Return ((numberOfOneWayRelations > 0) Or MyBase.CheckOneWayRelations(Nothing))
				Case Else
					Return MyBase.CheckOneWayRelations(propertyName)
			End Select
		End Function

		<EditorBrowsable(EditorBrowsableState.Never)> _
		Public Overrides Sub SetRelatedEntity(ByVal relatedEntity As IEntity2, ByVal fieldName As String)
			' Names not listed here are silently ignored; each match adds to the collection and
			' then raises OnRelatedEntitySet.
			Select Case fieldName
				Case "Emailaccount"
					Me.Emailaccount.Add(CType(relatedEntity, EmailaccountEntity))
					OnRelatedEntitySet(relatedEntity, fieldName)
				Case "Layout"
					Me.Layout.Add(CType(relatedEntity, LayoutEntity))
					OnRelatedEntitySet(relatedEntity, fieldName)
				Case "Userpermission"
					Me.Userpermission.Add(CType(relatedEntity, UserpermissionEntity))
					OnRelatedEntitySet(relatedEntity, fieldName)
			End Select
		End Sub

		<EditorBrowsable(EditorBrowsableState.Never)> _
		Public Overrides Sub UnsetRelatedEntity(ByVal relatedEntity As IEntity2, ByVal fieldName As String, ByVal signalRelatedEntityManyToOne As Boolean)
			Select Case fieldName
				Case "Emailaccount"
					' Reading the property creates an empty collection if none exists yet, so
					' removal from an unloaded collection is a no-op rather than a null error.
					MyBase.PerformRelatedEntityRemoval(Me.Emailaccount, relatedEntity, signalRelatedEntityManyToOne)
					OnRelatedEntityUnset(relatedEntity, fieldName)
				Case "Layout"
					MyBase.PerformRelatedEntityRemoval(Me.Layout, relatedEntity, signalRelatedEntityManyToOne)
					OnRelatedEntityUnset(relatedEntity, fieldName)
				Case "Userpermission"
					MyBase.PerformRelatedEntityRemoval(Me.Userpermission, relatedEntity, signalRelatedEntityManyToOne)
					OnRelatedEntityUnset(relatedEntity, fieldName)
			End Select
		End Sub

		Public Overrides Function GetDependingRelatedEntities() As List(Of IEntity2)
			' Always empty: this entity references no entity it depends on; its related data lives
			' only in the three collections.
			Dim toReturn As New List(Of IEntity2)()
			Return toReturn
		End Function

		Public Overrides Function GetDependentRelatedEntities() As List(Of IEntity2)
			' Always empty: dependents are reached through the member collections rather than
			' listed here.
			Dim toReturn As New List(Of IEntity2)()
			Return toReturn
		End Function

		Public Overrides Function GetMemberEntityCollections() As List(Of IEntityCollection2)
			Dim toReturn As New List(Of IEntityCollection2)()
			' Reads through the properties, so all three collections are instantiated;
			' GetRelatedData reads the fields and can return Nothing values instead.
			toReturn.Add(Me.Emailaccount)
			toReturn.Add(Me.Layout)
			toReturn.Add(Me.Userpermission)
			Return toReturn
		End Function

		''' <summary>ISerializable member. Does custom serialization so event handlers do not get serialized.</summary>
		Public Overrides Sub GetObjectData(ByVal info As SerializationInfo, ByVal context As StreamingContext)
			If SerializationHelper.Optimization <> SerializationOptimization.Fast Then
				Dim collectionToAdd As IEntityCollection2 = Nothing
				collectionToAdd = Nothing
				' A collection is written only when it holds items and the entity is not marked
				' for deletion; otherwise Nothing is stored under the key, so an empty or deleted
				' user's children never travel with it.
				If (Not _emailaccount Is Nothing) AndAlso (_emailaccount.Count > 0) AndAlso Not Me.MarkedForDeletion Then
					collectionToAdd = _emailaccount
				End If
				info.AddValue("_emailaccount", collectionToAdd)
				collectionToAdd = Nothing
				If (Not _layout Is Nothing) AndAlso (_layout.Count > 0) AndAlso Not Me.MarkedForDeletion Then
					collectionToAdd = _layout
				End If
				info.AddValue("_layout", collectionToAdd)
				collectionToAdd = Nothing
				If (Not _userpermission Is Nothing) AndAlso (_userpermission.Count > 0) AndAlso Not Me.MarkedForDeletion Then
					collectionToAdd = _userpermission
				End If
				info.AddValue("_userpermission", collectionToAdd)
			End If
			' The collections are added before the base data; in Fast optimization mode none of
			' the three keys is written here, and the deserializing constructor likewise skips
			' reading them.
			MyBase.GetObjectData(info, context)
		End Sub

		''' <summary>Returns true if the original value for the field with the fieldIndex passed in, read from the persistent storage was NULL, False otherwise.</summary>
		Public Function TestOriginalFieldValueForNull(ByVal fieldIndex As UserFieldIndex) As Boolean
			' Reports the value as read from storage, so it can differ from
			' TestCurrentFieldValueForNull after the field has been changed in memory.
			Return MyBase.Fields(CInt(fieldIndex)).IsNull
		End Function

		''' <summary>Returns true if the current value for the field with the fieldIndex passed in represents null/not defined, False otherwise.</summary>
		Public Function TestCurrentFieldValueForNull(ByVal fieldIndex As UserFieldIndex) As Boolean
			Return MyBase.CheckIfCurrentFieldValueIsNull(CInt(fieldIndex))
		End Function

		''' <summary>Gets all relations of the UserEntity.</summary>
		Public Overrides Function GetAllRelations() As List(Of IEntityRelation)
			Return New UserRelations().GetAllRelations()
		End Function

		''' <summary>Creates a new IRelationPredicateBucket object which contains the predicate expression and relation collection to fetch the related entities of type 'Emailaccount'.</summary>
		Public Overridable Function GetRelationInfoEmailaccount() As IRelationPredicateBucket
			Dim bucket As IRelationPredicateBucket = New RelationPredicateBucket()
			' Filters the child table's User field on this entity's Userid, so the key must be set
			' before the bucket is built.
			bucket.PredicateExpression.Add(New FieldCompareValuePredicate(EmailaccountFields.User, Nothing, ComparisonOperator.Equal, Me.Userid))
			Return bucket
		End Function

		''' <summary>Creates a new IRelationPredicateBucket object which contains the predicate expression and relation collection to fetch the related entities of type 'Layout'.</summary>
		Public Overridable Function GetRelationInfoLayout() As IRelationPredicateBucket
			Dim bucket As IRelationPredicateBucket = New RelationPredicateBucket()
			bucket.PredicateExpression.Add(New FieldCompareValuePredicate(LayoutFields.User, Nothing, ComparisonOperator.Equal, Me.Userid))
			Return bucket
		End Function

		''' <summary>Creates a new IRelationPredicateBucket object which contains the predicate expression and relation collection to fetch the related entities of type 'Userpermission'.</summary>
		Public Overridable Function GetRelationInfoUserpermission() As IRelationPredicateBucket
			Dim bucket As IRelationPredicateBucket = New RelationPredicateBucket()
			bucket.PredicateExpression.Add(New FieldCompareValuePredicate(UserpermissionFields.User, Nothing, ComparisonOperator.Equal, Me.Userid))
			Return bucket
		End Function

		''' <summary>Creates entity fields object for this entity.</summary>
		Protected Overridable Function CreateFields() As IEntityFields2
			' Produces the field set in the index order the properties rely on.
			Return EntityFieldsFactory.CreateEntityFieldsObject(EntityType.UserEntity)
		End Function

		''' <summary>Creates a new instance of the factory related to this entity.</summary>
		Protected Overrides Function CreateEntityFactory() As IEntityFactory2
			' Taken from the shared factory cache rather than created for each call.
			Return EntityFactoryCache2.GetEntityFactory(GetType(UserEntityFactory))
		End Function

		''' <summary>Adds the member collections to the collections queue (base first).</summary>
		Protected Overrides Sub AddToMemberEntityCollectionsQueue(ByVal collectionsQueue As Queue(Of IEntityCollection2))
			MyBase.AddToMemberEntityCollectionsQueue(collectionsQueue)
			' The enqueue order (base first, then email accounts, layouts, permissions) must match
			' GetFromMemberEntityCollectionsQueue and CreateMemberEntityCollectionsQueue; a
			' mismatch casts the wrong collection or throws InvalidCastException.
			collectionsQueue.Enqueue(_emailaccount)
			collectionsQueue.Enqueue(_layout)
			collectionsQueue.Enqueue(_userpermission)
		End Sub

		''' <summary>Gets the member collections queue from the queue (base first).</summary>
		Protected Overrides Sub GetFromMemberEntityCollectionsQueue(ByVal collectionsQueue As Queue(Of IEntityCollection2))
			MyBase.GetFromMemberEntityCollectionsQueue(collectionsQueue)
			' Dequeues in the exact order AddToMemberEntityCollectionsQueue enqueued; a slot may
			' hold Nothing.
			_emailaccount = CType(collectionsQueue.Dequeue(), EntityCollection(Of EmailaccountEntity))
			_layout = CType(collectionsQueue.Dequeue(), EntityCollection(Of LayoutEntity))
			_userpermission = CType(collectionsQueue.Dequeue(), EntityCollection(Of UserpermissionEntity))
		End Sub

		''' <summary>Determines whether the entity has populated member collections.</summary>
		Protected Overrides Function HasPopulatedMemberEntityCollections() As Boolean
			' True as soon as any collection has been created, even an empty one.
			If Not _emailaccount Is Nothing Then
				Return True
			End If
			If Not _layout Is Nothing Then
				Return True
			End If
			If Not _userpermission Is Nothing Then
				Return True
			End If
			Return MyBase.HasPopulatedMemberEntityCollections()
		End Function

		''' <summary>Creates the member collections queue.</summary>
		Protected Overrides Sub CreateMemberEntityCollectionsQueue(ByVal collectionsQueue As Queue(Of IEntityCollection2), ByVal requiredQueue As Queue(Of Boolean))
			MyBase.CreateMemberEntityCollectionsQueue(collectionsQueue, requiredQueue)
			Dim toAdd As IEntityCollection2 = Nothing
			' One flag per collection, read in the same order as the other queue methods; when a
			' flag is False, Nothing is queued so that later slots keep their positions.
			If requiredQueue.Dequeue() Then
				toAdd = New EntityCollection(Of EmailaccountEntity)(EntityFactoryCache2.GetEntityFactory(GetType(EmailaccountEntityFactory)))
			Else
				toAdd = Nothing
			End If
			collectionsQueue.Enqueue(toAdd)
			If requiredQueue.Dequeue() Then
				toAdd = New EntityCollection(Of LayoutEntity)(EntityFactoryCache2.GetEntityFactory(GetType(LayoutEntityFactory)))
			Else
				toAdd = Nothing
			End If
			collectionsQueue.Enqueue(toAdd)
			If requiredQueue.Dequeue() Then
				toAdd = New EntityCollection(Of UserpermissionEntity)(EntityFactoryCache2.GetEntityFactory(GetType(UserpermissionEntityFactory)))
			Else
				toAdd = Nothing
			End If
			collectionsQueue.Enqueue(toAdd)
		End Sub

		''' <summary>Creates the ITypeDefaultValue instance used to provide default values for value types which aren't of type nullable(of T)</summary>
		Protected Overrides Function CreateTypeDefaultValueProvider() As ITypeDefaultValue
			Return New TypeDefaultValue()
		End Function

		''' <summary>Gets the related data of this entity, fetched in a prefetch path.</summary>
		''' <returns>A Dictionary with per navigator as the key the related entity or entity collection fetched.</returns>
		Public Overrides Function GetRelatedData() As Dictionary(Of String, Object)
			Dim toReturn As New Dictionary(Of String, Object)
			' Values are the raw fields: a collection never accessed or prefetched appears here as
			' Nothing.
			toReturn.Add("Emailaccount", _emailaccount)
			toReturn.Add("Layout", _layout)
			toReturn.Add("Userpermission", _userpermission)
			Return toReturn
		End Function

		''' <summary>Adds the internals to the active context.</summary>
		Protected Overrides Sub AddInternalsToContext()
			' Only collections that exist now get the context; one created later by its property
			' getter is not set here.
			If Not _emailaccount Is Nothing Then
				_emailaccount.ActiveContext = MyBase.ActiveContext
			End If
			If Not _layout Is Nothing Then
				_layout.ActiveContext = MyBase.ActiveContext
			End If
			If Not _userpermission Is Nothing Then
				_userpermission.ActiveContext = MyBase.ActiveContext
			End If
		End Sub

		''' <summary>Initializes the class members</summary>
		Protected Overridable Sub InitClassMembers()
			_emailaccount = Nothing
			_layout = Nothing
			_userpermission = Nothing

			PerformDependencyInjection()

			OnInitClassMembersComplete()
		End Sub

		''' <summary>Initializes the hashtables for the entity type and entity field custom properties.</summary>
		Private Shared Sub SetupCustomPropertyHashtables()
			' Runs once per AppDomain from the static constructor; every instance then shares
			' these dictionaries, so a change made through one entity is seen by all.
			_customProperties = New Dictionary(Of String, String)()
			_fieldsCustomProperties = New Dictionary(Of String, Dictionary(Of String, String))()

			Dim fieldHashtable As Dictionary(Of String, String) = Nothing
			fieldHashtable = New Dictionary(Of String, String)()
			' Each field gets its own empty dictionary; the keys must match the property names,
			' and a duplicate key makes Add throw during type initialization.
			_fieldsCustomProperties.Add("Userid", fieldHashtable)
			fieldHashtable = New Dictionary(Of String, String)()
			_fieldsCustomProperties.Add("Password", fieldHashtable)
			fieldHashtable = New Dictionary(Of String, String)()
			_fieldsCustomProperties.Add("Companyname", fieldHashtable)
			fieldHashtable = New Dictionary(Of String, String)()
			_fieldsCustomProperties.Add("Website", fieldHashtable)
			fieldHashtable = New Dictionary(Of String, String)()
			_fieldsCustomProperties.Add("Updatetimestamp", fieldHashtable)
			fieldHashtable = New Dictionary(Of String, String)()
			_fieldsCustomProperties.Add("Createtimestamp", fieldHashtable)
			fieldHashtable = New Dictionary(Of String, String)()
			_fieldsCustomProperties.Add("Address", fieldHashtable)
			fieldHashtable = New Dictionary(Of String, String)()
			_fieldsCustomProperties.Add("City", fieldHashtable)
			fieldHashtable = New Dictionary(Of String, String)()
			_fieldsCustomProperties.Add("State", fieldHashtable)
			fieldHashtable = New Dictionary(Of String, String)()
			_fieldsCustomProperties.Add("Zip", fieldHashtable)
			fieldHashtable = New Dictionary(Of String, String)()
			_fieldsCustomProperties.Add("Phone", fieldHashtable)
			fieldHashtable = New Dictionary(Of String, String)()
			_fieldsCustomProperties.Add("Mobile", fieldHashtable)
			fieldHashtable = New Dictionary(Of String, String)()
			_fieldsCustomProperties.Add("Fax", fieldHashtable)
			fieldHashtable = New Dictionary(Of String, String)()
			_fieldsCustomProperties.Add("Email", fieldHashtable)
			fieldHashtable = New Dictionary(Of String, String)()
			_fieldsCustomProperties.Add("Name", fieldHashtable)
			fieldHashtable = New Dictionary(Of String, String)()
			_fieldsCustomProperties.Add("Firstname", fieldHashtable)
			fieldHashtable = New Dictionary(Of String, String)()
			_fieldsCustomProperties.Add("Lastname", fieldHashtable)
			fieldHashtable = New Dictionary(Of String, String)()
			_fieldsCustomProperties.Add("Skin", fieldHashtable)
		End Sub

		''' <summary>Initializes the class with empty data, as if it is a new Entity.</summary>
		''' <param name="validator">The validator object for this UserEntity</param>
		''' <param name="fields">Fields of this entity</param>
		Protected Overridable Sub InitClassEmpty(ByVal validator As IValidator, ByVal fields As IEntityFields2)
			OnInitializing()
			' Fields must be assigned before InitClassMembers and before the Createtimestamp
			' check, which reads Me.Fields.State.
			MyBase.Fields = fields
			MyBase.IsNew = True
			MyBase.Validator = validator
			InitClassMembers()

			' Only a fresh field set stamps Createtimestamp, using local time; an existing fields
			' object passed to the fields constructor keeps its stored value, even though IsNew is
			' set to True above.
			If Me.Fields.State = EntityState.New Then
				Me.Createtimestamp = DateTime.Now
			End If

			OnInitialized()
		End Sub

#Region "Class Property Declarations"
		''' <summary> The relations object holding all relations of this entity with other entity classes.</summary>
		Public Shared ReadOnly Property Relations() As UserRelations
			Get
				' A new relations object is built on every access.
				Return New UserRelations()
			End Get
		End Property

		''' <summary> The custom properties for this entity type.</summary>
		Public Shared ReadOnly Property CustomProperties() As Dictionary(Of String, String)
			Get
				Return _customProperties
			End Get
		End Property

		''' <summary> Creates a new PrefetchPathElement2 object which contains all the information to prefetch the related entities of type 'Emailaccount'.</summary>
		Public Shared ReadOnly Property PrefetchPathEmailaccount() As IPrefetchPathElement2
			Get
				' 94 must equal LLBLGenProEntityTypeValue; the relation must be the one-to-many
				' from this user to its email accounts, keyed by the same "Emailaccount" name used
				' in SetRelatedEntity.
				Return New PrefetchPathElement2(New EntityCollection(Of EmailaccountEntity)(EntityFactoryCache2.GetEntityFactory(GetType(EmailaccountEntityFactory))), UserEntity.Relations.EmailaccountEntityUsingUser, CInt(AlneLio.RealEstate.Data.EntityType.UserEntity), CInt(AlneLio.RealEstate.Data.EntityType.EmailaccountEntity), 0, Nothing, Nothing, Nothing, Nothing, "Emailaccount", RelationType.OneToMany)
			End Get
		End Property

		''' <summary> Creates a new PrefetchPathElement2 object which contains all the information to prefetch the related entities of type 'Layout'.</summary>
		Public Shared ReadOnly Property PrefetchPathLayout() As IPrefetchPathElement2
			Get
				Return New PrefetchPathElement2(New EntityCollection(Of LayoutEntity)(EntityFactoryCache2.GetEntityFactory(GetType(LayoutEntityFactory))), UserEntity.Relations.LayoutEntityUsingUser, CInt(AlneLio.RealEstate.Data.EntityType.UserEntity), CInt(AlneLio.RealEstate.Data.EntityType.LayoutEntity), 0, Nothing, Nothing, Nothing, Nothing, "Layout", RelationType.OneToMany)
			End Get
		End Property

		''' <summary> Creates a new PrefetchPathElement2 object which contains all the information to prefetch the related entities of type 'Userpermission'.</summary>
		Public Shared ReadOnly Property PrefetchPathUserpermission() As IPrefetchPathElement2
			Get
				Return New PrefetchPathElement2(New EntityCollection(Of UserpermissionEntity)(EntityFactoryCache2.GetEntityFactory(GetType(UserpermissionEntityFactory))), UserEntity.Relations.UserpermissionEntityUsingUser, CInt(AlneLio.RealEstate.Data.EntityType.UserEntity), CInt(AlneLio.RealEstate.Data.EntityType.UserpermissionEntity), 0, Nothing, Nothing, Nothing, Nothing, "Userpermission", RelationType.OneToMany)
			End Get
		End Property

		''' <summary> The custom properties for the type of this entity instance.</summary>
		<Browsable(False), XmlIgnore()> _
		Public Overrides ReadOnly Property CustomPropertiesOfType() As Dictionary(Of String, String)
			Get
				' Returns the shared dictionary, not a copy.
				Return UserEntity.CustomProperties
			End Get
		End Property

		''' <summary> The custom properties for the fields of this entity type.</summary>
		Public Shared ReadOnly Property FieldsCustomProperties() As Dictionary(Of String, Dictionary(Of String, String))
			Get
				Return _fieldsCustomProperties
			End Get
		End Property

		''' <summary> The custom properties for the fields of the type of this entity instance.</summary>
		<Browsable(False), XmlIgnore()> _
		Public Overrides ReadOnly Property FieldsCustomPropertiesOfType() As Dictionary(Of String, Dictionary(Of String, String))
			Get
				Return UserEntity.FieldsCustomProperties
			End Get
		End Property

		''' <summary> The Userid property of the Entity User</summary>
		Public Overridable Property Userid() As String
			Get
				' Field index 0; each property's index must match its position in the fields
				' object built by CreateFields.
				Return CType(GetValue(0, True), String)
			End Get
			Set(ByVal value As String)
				SetValue(0, value)
			End Set
		End Property

		''' <summary> The Password property of the Entity User</summary>
		Public Overridable Property Password() As String
			Get
				Return CType(GetValue(1, True), String)
			End Get
			Set(ByVal value As String)
				SetValue(1, value)
			End Set
		End Property

		''' <summary> The Companyname property of the Entity User</summary>
		Public Overridable Property Companyname() As String
			Get
				Return CType(GetValue(2, True), String)
			End Get
			Set(ByVal value As String)
				SetValue(2, value)
			End Set
		End Property

		''' <summary> The Website property of the Entity User</summary>
		Public Overridable Property Website() As String
			Get
				Return CType(GetValue(3, True), String)
			End Get
			Set(ByVal value As String)
				SetValue(3, value)
			End Set
		End Property

		''' <summary> The Updatetimestamp property of the Entity User</summary>
		Public Overridable Property Updatetimestamp() As DateTime
			Get
				' Declared as a non-nullable DateTime, so a NULL column value comes back as the
				' default from the provider returned by CreateTypeDefaultValueProvider rather than
				' as Nothing.
				Return CType(GetValue(4, True), DateTime)
			End Get
			Set(ByVal value As DateTime)
				SetValue(4, value)
			End Set
		End Property

		''' <summary> The Createtimestamp property of the Entity User</summary>
		Public Overridable Property Createtimestamp() As DateTime
			Get
				' Set automatically on new entities in InitClassEmpty; like Updatetimestamp, NULL
				' reads back as the type default.
				Return CType(GetValue(5, True), DateTime)
			End Get
			Set(ByVal value As DateTime)
				SetValue(5, value)
			End Set
		End Property

		''' <summary> The Address property of the Entity User</summary>
		Public Overridable Property Address() As String
			Get
				Return CType(GetValue(6, True), String)
			End Get
			Set(ByVal value As String)
				SetValue(6, value)
			End Set
		End Property

		''' <summary> The City property of the Entity User</summary>
		Public Overridable Property City() As String
			Get
				Return CType(GetValue(7, True), String)
			End Get
			Set(ByVal value As String)
				SetValue(7, value)
			End Set
		End Property

		''' <summary> The State property of the Entity User</summary>
		Public Overridable Property State() As String
			Get
				Return CType(GetValue(8, True), String)
			End Get
			Set(ByVal value As String)
				SetValue(8, value)
			End Set
		End Property

		''' <summary> The Zip property of the Entity User</summary>
		Public Overridable Property Zip() As String
			Get
				Return CType(GetValue(9, True), String)
			End Get
			Set(ByVal value As String)
				SetValue(9, value)
			End Set
		End Property

		''' <summary> The Phone property of the Entity User</summary>
		Public Overridable Property Phone() As String
			Get
				Return CType(GetValue(10, True), String)
			End Get
			Set(ByVal value As String)
				SetValue(10, value)
			End Set
		End Property

		''' <summary> The Mobile property of the Entity User</summary>
		Public Overridable Property Mobile() As String
			Get
				Return CType(GetValue(11, True), String)
			End Get
			Set(ByVal value As String)
				SetValue(11, value)
			End Set
		End Property

		''' <summary> The Fax property of the Entity User</summary>
		Public Overridable Property Fax() As String
			Get
				Return CType(GetValue(12, True), String)
			End Get
			Set(ByVal value As String)
				SetValue(12, value)
			End Set
		End Property

		''' <summary> The Email property of the Entity User</summary>
		Public Overridable Property Email() As String
			Get
				Return CType(GetValue(13, True), String)
			End Get
			Set(ByVal value As String)
				SetValue(13, value)
			End Set
		End Property

		''' <summary> The Name property of the Entity User</summary>
		Public Overridable Property Name() As String
			Get
				Return CType(GetValue(14, True), String)
			End Get
			Set(ByVal value As String)
				SetValue(14, value)
			End Set
		End Property

		''' <summary> The Firstname property of the Entity User</summary>
		Public Overridable Property Firstname() As String
			Get
				Return CType(GetValue(15, True), String)
			End Get
			Set(ByVal value As String)
				SetValue(15, value)
			End Set
		End Property

		''' <summary> The Lastname property of the Entity User</summary>
		Public Overridable Property Lastname() As String
			Get
				Return CType(GetValue(16, True), String)
			End Get
			Set(ByVal value As String)
				SetValue(16, value)
			End Set
		End Property

		''' <summary> The Skin property of the Entity User</summary>
		Public Overridable Property Skin() As String
			Get
				Return CType(GetValue(17, True), String)
			End Get
			Set(ByVal value As String)
				SetValue(17, value)
			End Set
		End Property

		''' <summary> Gets the EntityCollection with the related entities of type 'EmailaccountEntity' which are related to this entity via a relation of type '1:n'.</summary>
		<TypeContainedAttribute(GetType(EmailaccountEntity))> _
		Public Overridable ReadOnly Property Emailaccount() As EntityCollection(Of EmailaccountEntity)
			Get
				' Created lazily on first access and tied to this entity through "User_", so
				' merely reading the property allocates an empty collection.
				If _emailaccount Is Nothing Then
					_emailaccount = New EntityCollection(Of EmailaccountEntity)(EntityFactoryCache2.GetEntityFactory(GetType(EmailaccountEntityFactory)))
					_emailaccount.SetContainingEntityInfo(Me, "User_")
				End If
				Return _emailaccount
			End Get
		End Property

		''' <summary> Gets the EntityCollection with the related entities of type 'LayoutEntity' which are related to this entity via a relation of type '1:n'.</summary>
		<TypeContainedAttribute(GetType(LayoutEntity))> _
		Public Overridable ReadOnly Property Layout() As EntityCollection(Of LayoutEntity)
			Get
				If _layout Is Nothing Then
					_layout = New EntityCollection(Of LayoutEntity)(EntityFactoryCache2.GetEntityFactory(GetType(LayoutEntityFactory)))
					_layout.SetContainingEntityInfo(Me, "User_")
				End If
				Return _layout
			End Get
		End Property

		''' <summary> Gets the EntityCollection with the related entities of type 'UserpermissionEntity' which are related to this entity via a relation of type '1:n'.</summary>
		<TypeContainedAttribute(GetType(UserpermissionEntity))> _
		Public Overridable ReadOnly Property Userpermission() As EntityCollection(Of UserpermissionEntity)
			Get
				If _userpermission Is Nothing Then
					_userpermission = New EntityCollection(Of UserpermissionEntity)(EntityFactoryCache2.GetEntityFactory(GetType(UserpermissionEntityFactory)))
					_userpermission.SetContainingEntityInfo(Me, "User_")
				End If
				Return _userpermission
			End Get
		End Property

		''' <summary> Gets the type of the hierarchy this entity is in.</summary>
		<XmlIgnore(), Browsable(False)> _
		Protected Overrides ReadOnly Property LLBLGenProIsInHierarchyOfType() As InheritanceHierarchyType
			Get
				Return InheritanceHierarchyType.None
			End Get
		End Property

		''' <summary> Gets or sets a value indicating whether this entity is a subtype</summary>
		<Browsable(False), XmlIgnore()> _
		Protected Overrides ReadOnly Property LLBLGenProIsSubType() As Boolean
			Get
				Return False
			End Get
		End Property

		''' <summary>Returns the EntityType enum value for this entity.</summary>
		<Browsable(False), XmlIgnore()> _
		Public Overrides ReadOnly Property LLBLGenProEntityTypeValue() As Integer
			Get
				' Must stay in step with the 94 passed as the source type in the three prefetch
				' paths.
				Return 94
			End Get
		End Property
#End Region
	End Class
End Namespace
