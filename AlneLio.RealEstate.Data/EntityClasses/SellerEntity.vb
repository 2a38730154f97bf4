Imports System.Runtime.Serialization
Imports System.ComponentModel

Imports AlneLio.RealEstate.Data.FactoryClasses
Imports AlneLio.RealEstate.Data.HelperClasses
Imports AlneLio.RealEstate.Data.RelationClasses


Imports SD.LLBLGen.Pro.ORMSupportClasses


Namespace EntityClasses
	''' <summary>Entity class which represents the entity 'Seller'.<br/><br/></summary>
	<Serializable()> _
	Public Class SellerEntity
		Inherits ContactEntity


		Private WithEvents _propertyowner As EntityCollection(Of PropertyownerEntity)
		Private WithEvents _propertyleadCollectionViaPropertyowner As EntityCollection(Of PropertyleadEntity)

		Private Shared _customProperties As Dictionary(Of String, String)
		Private Shared _fieldsCustomProperties As Dictionary(Of String, Dictionary(Of String, String))

		''' <summary>Static CTor for setting up custom property hashtables. Is executed before the first instance creation of this entity class or a derived entity class</summary>
		Shared Sub New()
			' This runs once per AppDomain, before any instance or derived instance is created, so
			' the shared dictionaries are never Nothing when read.
			SetupCustomPropertyHashtables()
		End Sub

		''' <summary>CTor</summary>
		Public Sub New()
			MyBase.New()
			' The name is set after the base constructor runs, so it replaces any name set during
			' base construction.
			Me.SetName("SellerEntity")
		End Sub

		''' <summary>CTor</summary>
		''' <param name="fields">Fields object to set as the fields for this entity.</param>
		Public Sub New(ByVal fields As IEntityFields2)
			MyBase.New(fields)
			Me.SetName("SellerEntity")
		End Sub

		''' <summary>CTor</summary>
		''' <param name="validator">The custom validator object for this SellerEntity</param>
		Public Sub New(ByVal validator As IValidator)
			MyBase.New(validator)
			Me.SetName("SellerEntity")
		End Sub
		
		''' <summary>CTor</summary>
		''' <param name="sellerid">PK value for Seller which data should be fetched into this Seller object</param>
		Public Sub New(ByVal sellerid As System.String)
			MyBase.New(sellerid)
			Me.SetName("SellerEntity")
		End Sub

		''' <summary>CTor</summary>
		''' <param name="sellerid">PK value for Seller which data should be fetched into this Seller object</param>
		''' <param name="validator">The custom validator object for this SellerEntity</param>
		Public Sub New(ByVal sellerid As System.String, ByVal validator As IValidator)
			MyBase.New(sellerid, validator)
			Me.SetName("SellerEntity")
		End Sub
			
		''' <summary>Protected CTor for deserialization</summary>
		<ComponentModel.EditorBrowsable(ComponentModel.EditorBrowsableState.Never)> _
		Protected Sub New(ByVal info As SerializationInfo, ByVal context As StreamingContext)
			MyBase.New(info, context)

			' Under Fast serialization the collections are not read here. They come back through
			' GetFromMemberEntityCollectionsQueue instead. The key names read below must match the
			' keys written in GetObjectData exactly.
			If SerializationHelper.Optimization <> SerializationOptimization.Fast Then
				_propertyowner = CType(info.GetValue("_propertyowner", GetType(EntityCollection(Of PropertyownerEntity))), EntityCollection(Of PropertyownerEntity))
				_propertyleadCollectionViaPropertyowner = CType(info.GetValue("_propertyleadCollectionViaPropertyowner", GetType(EntityCollection(Of PropertyleadEntity))), EntityCollection(Of PropertyleadEntity))
				' This runs only after both collections are assigned, so the fixup sees the
				' restored graph.
				Me.FixupDeserialization(FieldInfoProviderSingleton.GetInstance())
			End If
		End Sub


		''' <summary>Overrides EntityBase2.PerformDesyncSetupFKFieldChange, the Sync method used when an FK field is set.</summary>
		''' <param name="fieldIndex">the field index into the field which is changed.</param>
		Protected Overrides Sub PerformDesyncSetupFKFieldChange(fieldIndex As Integer)
			Dim fieldToSet As SellerFieldIndex = CType(fieldIndex, SellerFieldIndex)

			MyBase.PerformDesyncSetupFKFieldChange(fieldIndex)
		End Sub


		''' <summary>Sets the related entity property to the entity specified. Used by prefetch path logic.</summary>
		''' <param name="propertyName">Name of the property.</param>
		''' <param name="entity">Entity to set as an related entity</param>
		<ComponentModel.EditorBrowsable(ComponentModel.EditorBrowsableState.Never)>
		Public Overrides Sub SetRelatedEntityProperty(propertyName As String, entity As IEntity2)
			Select Case propertyName
				' This string must equal the name passed to PrefetchPathElement2 in
				' PrefetchPathPropertyowner. Otherwise the fetched entities fall through to the
				' base class.
				Case "Propertyowner"
					Me.Propertyowner.Add(DirectCast(entity, PropertyownerEntity))
				' This must match the name given in
				' PrefetchPathPropertyleadCollectionViaPropertyowner.
				Case "PropertyleadCollectionViaPropertyowner"
					' This collection is read-only from the moment it is created. Prefetch lifts
					' the flag only for the Add and then sets it back, so callers still cannot add
					' to it.
					Me.PropertyleadCollectionViaPropertyowner.IsReadOnly = False
					Me.PropertyleadCollectionViaPropertyowner.Add(DirectCast(entity, PropertyleadEntity))
					Me.PropertyleadCollectionViaPropertyowner.IsReadOnly = True
				Case Else
					MyBase.SetRelatedEntityProperty(propertyName, entity)
			End Select
		End Sub

		''' <summary>Checks the one way relations of this entity for the property specified.</summary>
		''' <param name="propertyName">the name of the property under which the entity is available to determine which direction to walk</param>
		''' <returns>true if the related field is out of sync with the entity fetched into the property with the name specified, otherwise false</returns>
		<ComponentModel.EditorBrowsable(ComponentModel.EditorBrowsableState.Never)>
		Protected Overrides Function CheckOneWayRelations(propertyName As String) As Boolean
			Dim numberOfOneWayRelations As Integer = 0

			Select Case propertyName
				Case Nothing
					' Seller has no one-way relations of its own, so the count stays zero and the
					' answer comes from the base class.
					Return (numberOfOneWayRelations > 0) Or MyBase.CheckOneWayRelations(Nothing)
				Case Else
					Return MyBase.CheckOneWayRelations(propertyName)
			End Select
		End Function

		''' <summary>Sets the related entity property to the entity specified.</summary>
		''' <param name="relatedEntity">entity to set as a related entity</param>
		''' <param name="fieldName">Name of field which is mapped onto a foreign key in the resultset which isn't the pk of the entity its mapped on. Is converted</param>
		<ComponentModel.EditorBrowsable(ComponentModel.EditorBrowsableState.Never)>
		Public Overrides Sub SetRelatedEntity(relatedEntity As IEntity2, fieldName As String)
			Select Case fieldName
				Case "Propertyowner"
					' The owner is added to the collection before listeners are notified, so
					' handlers see it already in the collection.
					Me.Propertyowner.Add(DirectCast(relatedEntity, PropertyownerEntity))
					OnRelatedEntitySet(relatedEntity, fieldName)
				Case Else
					MyBase.SetRelatedEntity(relatedEntity, fieldName)
			End Select
		End Sub

		''' <summary>Unsets the related entity of the specified name.</summary>
		''' <param name="relatedEntity">Related entity to unset</param>
		''' <param name="fieldName">Name of the property to unset, which defines the relation to unset. Is converted</param>
		''' <param name="signalRelatedEntityManyToOne">if set to true it will notify the manytoone side, if applicable.</param>
		<ComponentModel.EditorBrowsable(ComponentModel.EditorBrowsableState.Never)>
		Public Overrides Sub UnsetRelatedEntity(relatedEntity As IEntity2, fieldName As String, signalRelatedEntityManyToOne As Boolean)
			Select Case fieldName
				Case "Propertyowner"
					' Removes the entity from the Propertyowner collection. When
					' signalRelatedEntityManyToOne is True, the owner side is told as well.
					MyBase.PerformRelatedEntityRemoval(DirectCast(Me.Propertyowner, IEntityCollection2), relatedEntity, signalRelatedEntityManyToOne)
					' Listeners are notified after the removal, so handlers see the owner already
					' gone.
					OnRelatedEntityUnset(relatedEntity, fieldName)
				Case Else
					MyBase.UnsetRelatedEntity(relatedEntity, fieldName, signalRelatedEntityManyToOne)
			End Select
		End Sub

		Public Overrides Function GetDependingRelatedEntities() As System.Collections.Generic.List(Of IEntity2)
			' Seller adds no dependencies of its own, so the list holds only the base entities.
			Dim toReturn As New System.Collections.Generic.List(Of IEntity2)()
			toReturn.AddRange(MyBase.GetDependingRelatedEntities())

			Return toReturn
		End Function

		Public Overrides Function GetDependentRelatedEntities() As System.Collections.Generic.List(Of IEntity2)
			Dim toReturn As New System.Collections.Generic.List(Of IEntity2)()
			toReturn.AddRange(MyBase.GetDependentRelatedEntities())

			Return toReturn
		End Function

		''' <summary>Method which will construct a list of directly related entity collections, related with a 1:n relation to an instance of this entity.</summary>
		''' <returns>List with references to the n-side collections in a 1:m relation with the current entity type</returns>
		Public Overrides Function GetMemberEntityCollections() As List(Of IEntityCollection2)
			Dim toReturn As New List(Of IEntityCollection2)()
			' Only Propertyowner is listed. The read-only via-Propertyowner collection is not a
			' direct 1:n member.
			toReturn.Add(Me.Propertyowner)
			toReturn.AddRange(MyBase.GetMemberEntityCollections())
			Return toReturn
		End Function

		''' <summary> Gets the InheritanceInfoProvider object which holds the inheritance information for this entity.</summary>
		<ComponentModel.EditorBrowsable(ComponentModel.EditorBrowsableState.Never)>
		Public Overrides Function GetInheritanceInfo() As IInheritanceInfo
			Return InheritanceInfoProviderSingleton.GetInstance().GetInheritanceInfo("SellerEntity", False)
		End Function

		Public Shared Function GetEntityTypeFilter() As IPredicateExpression
			' This filters a fetch of the Contact hierarchy down to Seller rows only.
			Return InheritanceInfoProviderSingleton.GetInstance().GetEntityTypeFilter("SellerEntity", False)
		End Function
		''' <summary>
		''' When negate is True the filter is inverted, matching rows that are not SellerEntity.
		''' </summary>
		Public Shared Function GetEntityTypeFilter(negate As Boolean) As IPredicateExpression
			Return InheritanceInfoProviderSingleton.GetInstance().GetEntityTypeFilter("SellerEntity", negate)
		End Function
		''' <summary> Implementation of ISerializable. Adds the object's data to a serialization info object</summary>
		Public Overrides Sub GetObjectData(info As SerializationInfo, context As StreamingContext)
			If SerializationHelper.Optimization <> SerializationOptimization.Fast Then
				Dim keyValue As IEntity2 = Nothing

				Dim toSerialize As IEntityCollection2 = Nothing
				' Empty collections, Nothing, and entities marked for deletion all serialize as
				' Nothing. After deserialization the field is then Nothing and is rebuilt empty on
				' first property access.
				If (Not _propertyowner Is Nothing AndAlso _propertyowner.Count > 0 AndAlso Not Me.MarkedForDeletion) Then
					toSerialize = _propertyowner
				End If
				info.AddValue("_propertyowner", toSerialize)
				toSerialize = Nothing
				If (Not _propertyleadCollectionViaPropertyowner Is Nothing AndAlso _propertyleadCollectionViaPropertyowner.Count > 0 AndAlso Not Me.MarkedForDeletion) Then
					toSerialize = _propertyleadCollectionViaPropertyowner
				End If
				info.AddValue("_propertyleadCollectionViaPropertyowner", toSerialize)

			End If
			' The base data is written in both modes, after this class's own keys.
			MyBase.GetObjectData(info, context)
		End Sub


		''' <summary>Checks if the original field of the field type is NULL.</summary>
		''' <param name="fieldIndex">Index of the Field to check. Must be a value of the enum type SellerFieldIndex</param>
		''' <returns>True if the field value in the database is NULL, false otherwise</returns>
		Public Function TestOriginalFieldValueForNull(fieldIndex As SellerFieldIndex) As Boolean
			' This reads the field as fetched from the database, not any value set since.
			Return Me.Fields(fieldIndex).IsNull
		End Function

		''' <summary>Checks if the current field of the field type is NULL.</summary>
		''' <param name="fieldIndex">Index of the Field to check. Must be a value of the enum type SellerFieldIndex</param>
		''' <returns>True if the current field value is NULL, false otherwise</returns>
		Public Function TestCurrentFieldValueForNull(fieldIndex As SellerFieldIndex) As Boolean
			' Unlike TestOriginalFieldValueForNull, this reflects values set after the fetch.
			Return CheckIfCurrentFieldValueIsNull(fieldIndex)
		End Function

		''' <summary> Check for subtype</summary>
		<ComponentModel.EditorBrowsable(ComponentModel.EditorBrowsableState.Never)>
		Public Overrides Function CheckIfIsSubTypeOf(typeOfEntity As Integer) As Boolean
			' The integer is cast to EntityType and its name is compared. A value not defined in
			' EntityType turns into a digit string, which names no entity.
			Return InheritanceInfoProviderSingleton.GetInstance().CheckIfIsSubTypeOf("SellerEntity", CType(typeOfEntity, EntityType).ToString())
		End Function

		''' <summary> Gets a list with all IEntityRelation instances which relate this Entity Type to another Entity Type.</summary>
		''' <returns>A list object with the Entity Type's relations, as specified in the Elements/Relations sections in the Llblgenpro project</returns>
		Public Overrides Function GetAllRelations() As List(Of IEntityRelation)
			Return (New SellerRelations()).GetAllRelations()
		End Function


		''' <summary>Retrieves the related entities of type 'PropertyownerEntity' which are related to this entity via a relation of type '1:n'.</summary>
		''' <returns>IRelationPredicateBucket instance which can be used to specify relations between PropertyownerEntity and SellerEntity, to be used in related element retrieval</returns>
		Public Overridable Function GetRelationInfoPropertyowner() As IRelationPredicateBucket 
			Dim toReturn As IRelationPredicateBucket = New RelationPredicateBucket()

			' Selects owner rows whose Seller field equals this entity's Sellerid.
			toReturn.PredicateExpression.Add(New FieldCompareValuePredicate(PropertyownerFields.Seller, Nothing, ComparisonOperator.Equal, Me.Sellerid))

			Return toReturn
		End Function

		''' <summary>Retrieves the related entities of type 'PropertyleadEntity' which are related to this entity by traversing the graph from this type (via zero or more other entities).</summary>
		''' <returns>IRelationPredicateBucket instance which can be used to specify relations between PropertyleadEntity and SellerEntity, to be used in related element retrieval</returns>
		Public Overridable Function GetRelationInfoPropertyleadCollectionViaPropertyowner() As IRelationPredicateBucket 
			Dim toReturn As IRelationPredicateBucket = New RelationPredicateBucket()

			' The aliases chain the two joins. "Propertyowner_" must be the end alias of the first
			' relation and the start alias of the second.
			toReturn.Relations.Add(SellerEntity.Relations.PropertyownerEntityUsingSeller, "__SellerEntity__", "Propertyowner_", JoinHint.None)
			toReturn.Relations.Add(PropertyownerEntity.Relations.PropertyleadEntityUsingPropertyid, "Propertyowner_", String.Empty, JoinHint.None)

			toReturn.PredicateExpression.Add(New FieldCompareValuePredicate(SellerFields.Sellerid, Nothing, ComparisonOperator.Equal, Me.Sellerid))

			Return toReturn
		End Function


		''' <summary>Creates a new IEntityFields2 object which contains the EntityFieldInfo objects for this entity</summary>
		''' <remarks>Must be called for a newly created IEntityFields2 collection. First call in CTor.</remarks>
		Protected Overrides Function CreateFields() As IEntityFields2
			' Builds the field set for SellerEntity, which includes the inherited Contact fields,
			' so indices start after them.
			Return EntityFieldsFactory.CreateEntityFieldsObject(EntityType.SellerEntity)
		End Function

		''' <summary> Creates a new IEntityFactory2 object which holds all meta information for creating entity objects</summary>
		Protected Overrides Function CreateEntityFactory() As IEntityFactory2
			Return EntityFactoryCache2.GetEntityFactory(GetType(SellerEntityFactory))
		End Function


		''' <summary> Adds the member entity collections to the collections queue.</summary>
		Protected Overrides Sub AddToMemberEntityCollectionsQueue(collectionsQueue As Queue(Of IEntityCollection2))
			MyBase.AddToMemberEntityCollectionsQueue(collectionsQueue)
			' The base collections go first and these two always follow, even when Nothing, so the
			' queue keeps one slot per collection for the dequeue side.
			collectionsQueue.Enqueue(_propertyowner)
			collectionsQueue.Enqueue(_propertyleadCollectionViaPropertyowner)
		End Sub

		''' <summary> Gets the member entity collections from the queue during de-serialization.</summary>
		Protected Overrides Sub GetFromMemberEntityCollectionsQueue(collectionsQueue As Queue(Of IEntityCollection2))
			MyBase.GetFromMemberEntityCollectionsQueue(collectionsQueue)
			' Dequeue order must match the enqueue order in AddToMemberEntityCollectionsQueue and
			' CreateMemberEntityCollectionsQueue: base first, then Propertyowner, then the
			' via-Propertyowner lead collection. A mismatch throws an InvalidCastException or
			' hands a collection to the wrong field.
			_propertyowner = DirectCast(collectionsQueue.Dequeue(), EntityCollection(Of PropertyownerEntity))
			_propertyleadCollectionViaPropertyowner = DirectCast(collectionsQueue.Dequeue(), EntityCollection(Of PropertyleadEntity))
		End Sub

		''' <summary> Determines whether the entity has populated member collections which have to be serialized in a Memberentitycollections part.</summary>
		Protected Overrides Function HasPopulatedMemberEntityCollections() As Boolean
			' Any non-Nothing collection counts as populated, even when it has zero items.
			If _propertyowner IsNot Nothing Then
				Return True
			End If
			If _propertyleadCollectionViaPropertyowner IsNot Nothing Then
				Return True
			End If
			return  MyBase.HasPopulatedMemberEntityCollections()
		End Function

		''' <summary> Creates the member entity collections queue for construct bodies and clone bodies</summary>
		Protected Overrides Sub CreateMemberEntityCollectionsQueue(collectionsQueue As Queue(Of IEntityCollection2), requiredQueue As Queue(Of Boolean))
			MyBase.CreateMemberEntityCollectionsQueue(collectionsQueue, requiredQueue)
			Dim toAdd As IEntityCollection2 = Nothing
			' Each Dequeue consumes one flag per collection, in the same order as the enqueues. A
			' False flag enqueues Nothing, so the slot count stays the same.
			If requiredQueue.Dequeue() Then
				toAdd = New EntityCollection(Of PropertyownerEntity)(EntityFactoryCache2.GetEntityFactory(GetType(PropertyownerEntityFactory)))
			Else
				toAdd = Nothing
			End If
			collectionsQueue.Enqueue(toAdd)
			If requiredQueue.Dequeue() Then
				toAdd = New EntityCollection(Of PropertyleadEntity)(EntityFactoryCache2.GetEntityFactory(GetType(PropertyleadEntityFactory)))
			Else
				toAdd = Nothing
			End If
			collectionsQueue.Enqueue(toAdd)
		End Sub

		''' <summary> Creates the ITypeDefaultValue object to use for this type, called from CreateEntityFactory.</summary>
		''' <returns>Instance of a class which implements ITypeDefaultValue, returning default values for .NET types</returns>
		Protected Overrides Function CreateTypeDefaultValueProvider() As ITypeDefaultValue
			Return New TypeDefaultValue()
		End Function
				
		''' <summary>Gets a dictionary of PublicPropertyName -> related entity collection already fetched for this entity.</summary>
		''' <returns>Dictionary of related entity collections.</returns>
		Public Overrides Function GetRelatedData() As Dictionary(Of String, Object)
			Dim toReturn As Dictionary(Of String, Object) = MyBase.GetRelatedData()
			' Add throws if the base has already used either key, so these names must stay unique
			' within the hierarchy.
			toReturn.Add("Propertyowner", _propertyowner)
			toReturn.Add("PropertyleadCollectionViaPropertyowner", _propertyleadCollectionViaPropertyowner)
			Return toReturn
		End Function


		''' <summary> Adds internal member entity collections to the active context </summary>
		Protected Overrides Sub AddInternalsToContext()
			If _propertyowner IsNot Nothing Then
				' Both collections share the entity's context. Nothing collections are skipped,
				' since they are created later on demand.
				_propertyowner.ActiveContext = Me.ActiveContext
			End If
			If _propertyleadCollectionViaPropertyowner IsNot Nothing Then
				_propertyleadCollectionViaPropertyowner.ActiveContext = Me.ActiveContext
			End If
			MyBase.AddInternalsToContext()
		End Sub

		''' <summary> Initializes all collection members to Nothing. Only to be used inside the constructors.</summary>
		Protected Overrides Sub InitClassMembers()
			MyBase.InitClassMembers()
			' Collections stay Nothing until first accessed. The property getters create them
			' lazily.
			_propertyowner = Nothing
			_propertyleadCollectionViaPropertyowner = Nothing
		End Sub

		''' <summary>Setups the custom property hashtables.</summary>
		Private Shared Sub SetupCustomPropertyHashtables()
			_customProperties = new Dictionary(Of String, String)()
			_fieldsCustomProperties = new Dictionary(Of String, Dictionary(Of String, String))()
			Dim fieldHashtable As Dictionary(Of String, String) = Nothing
			fieldHashtable = new Dictionary(Of String, String)()
			' Every field needs an entry keyed by its property name, even when empty.
			' Dictionary.Add throws if a name is added twice.
			_fieldsCustomProperties.Add("Sellerid", fieldHashtable)
			fieldHashtable = new Dictionary(Of String, String)()
			_fieldsCustomProperties.Add("Leadtype", fieldHashtable)
			fieldHashtable = new Dictionary(Of String, String)()
			_fieldsCustomProperties.Add("Status", fieldHashtable)
			fieldHashtable = new Dictionary(Of String, String)()
			_fieldsCustomProperties.Add("Sellingreason", fieldHashtable)
			fieldHashtable = new Dictionary(Of String, String)()
			_fieldsCustomProperties.Add("Calldate", fieldHashtable)
			fieldHashtable = new Dictionary(Of String, String)()
			_fieldsCustomProperties.Add("Sellby", fieldHashtable)
			fieldHashtable = new Dictionary(Of String, String)()
			_fieldsCustomProperties.Add("Module", fieldHashtable)
		End Sub
		
		''' <summary>Initializes the class with empty data, as if it was a new Entity.</summary>
		''' <param name="validator">The validator object which will be associated with this entity.</param>
		''' <param name="fields">Fields of this entity</param>
		Protected Overrides Sub InitClassEmpty(validator As IValidator, fields As IEntityFields2)
			MyBase.InitClassEmpty(validator, fields)

		End Sub


#Region "Custom Entity code"

#End Region

		#Region "Included code"

		#End Region

		#Region "Class Property Declarations"
		''' <summary>Returns a new, empty, relation object which can be used in the SellerEntity relations.</summary>
		Public Shared ReadOnly Property Relations() As SellerRelations
			Get
				' A new object is returned on each call, so one caller's alias changes cannot leak
				' into another's relations.
				Return New SellerRelations()
			End Get
		End Property

		''' <summary>Gets a collection of custom properties declared in the entity, next to the fields specified in the database.</summary>
		Public Shared ReadOnly Property CustomProperties() As Dictionary(Of String, String)
			Get
				Return _customProperties
			End Get
		End Property
		
		''' <summary>Returns prefetch path elements which can be used for fetching the related entity of type 'PropertyownerEntity' which are related to this entity via a relation of type '1:n'</summary>
		Public Shared ReadOnly Property PrefetchPathPropertyowner() As IPrefetchPathElement2
			Get
				' The collection passed here is only a template that prefetch fills. It is not
				' this instance's Propertyowner collection.
				Return New PrefetchPathElement2(New EntityCollection(Of PropertyownerEntity)(EntityFactoryCache2.GetEntityFactory(GetType(PropertyownerEntityFactory))),
					CType(SellerEntity.Relations.PropertyownerEntityUsingSeller, IEntityRelation), CInt(AlneLio.RealEstate.Data.EntityType.SellerEntity), CInt(AlneLio.RealEstate.Data.EntityType.PropertyownerEntity), 0, Nothing, Nothing, Nothing, Nothing,
					"Propertyowner", RelationType.OneToMany)
			End Get
		End Property
		''' <summary>Returns prefetch path elements which can be used for fetching the related entity of type 'PropertyleadEntity' which are related to this entity by traversing the graph from this type (via zero or more other entities)</summary>
		Public Shared ReadOnly Property PrefetchPathPropertyleadCollectionViaPropertyowner() As IPrefetchPathElement2
			Get

				Dim toReturn As New RelationCollection()
				Dim relation as IEntityRelation = SellerEntity.Relations.PropertyownerEntityUsingSeller
				' Relations returns a new SellerRelations object on every call, so these aliases
				' apply only to this local relation object.
				relation.SetAliases(string.Empty,"Propertyowner_")
				' Same two-step join as GetRelationInfoPropertyleadCollectionViaPropertyowner, so
				' the prefetch and the direct fetch traverse the same path.
				toReturn.Add(SellerEntity.Relations.PropertyownerEntityUsingSeller, "__SellerEntity__", "Propertyowner_", JoinHint.None)
				toReturn.Add(PropertyownerEntity.Relations.PropertyleadEntityUsingPropertyid, "Propertyowner_", String.Empty, JoinHint.None)

				' Declared as ManyToMany because the leads are reached through Propertyowner
				' rather than by a direct foreign key.
				Return New PrefetchPathElement2(New EntityCollection(Of PropertyleadEntity)(EntityFactoryCache2.GetEntityFactory(GetType(PropertyleadEntityFactory))), 
					CType(relation, IEntityRelation), CInt(AlneLio.RealEstate.Data.EntityType.SellerEntity), CInt(AlneLio.RealEstate.Data.EntityType.PropertyleadEntity), 0, Nothing, Nothing, toReturn, Nothing, 
                    "PropertyleadCollectionViaPropertyowner", RelationType.ManyToMany) 

			End Get
		End Property


		''' <summary>Gets a collection of custom properties declared in the entity, next to the fields specified in the database., specific for this type of entity</summary>
		<System.Xml.Serialization.XmlIgnore()> _
		<Browsable(False)> _
		Public Overrides ReadOnly Property CustomPropertiesOfType() As Dictionary(Of String, String)
			Get
				Return SellerEntity.CustomProperties
			End Get
		End Property

		Public Shared ReadOnly Property FieldsCustomProperties() As Dictionary(Of String, Dictionary(Of String, String))
			Get
				Return _fieldsCustomProperties
			End Get
		End Property

		''' <summary>Gets a collection of custom properties declared in the entity, next to the fields specified in the database., specific for this type of entity</summary>
		<System.Xml.Serialization.XmlIgnore()> _
		<Browsable(False)> _
		Public Overrides ReadOnly Property FieldsCustomPropertiesOfType() As Dictionary(Of String, Dictionary(Of String, String))
			Get
				Return SellerEntity.FieldsCustomProperties
			End Get 
		End Property

		''' <summary>The Sellerid property of the Entity Seller<br/><br/></summary>
		Public Overridable Property Sellerid() As System.String
			Get
				' Indices 20 to 26 are this type's fields. They must match the SellerFieldIndex
				' order and the keys in SetupCustomPropertyHashtables.
				Return CType(GetValue(20, True), System.String)
			End Get
			Set(ByVal value As System.String)
				SetValue(20, value)
			End Set
		End Property
		''' <summary>The Leadtype property of the Entity Seller<br/><br/></summary>
		Public Overridable Property Leadtype() As System.String
			Get
				Return CType(GetValue(21, True), System.String)
			End Get
			Set(ByVal value As System.String)
				SetValue(21, value)
			End Set
		End Property
		''' <summary>The Status property of the Entity Seller<br/><br/></summary>
		Public Overridable Property Status() As System.String
			Get
				Return CType(GetValue(22, True), System.String)
			End Get
			Set(ByVal value As System.String)
				SetValue(22, value)
			End Set
		End Property
		''' <summary>The Sellingreason property of the Entity Seller<br/><br/></summary>
		Public Overridable Property Sellingreason() As System.String
			Get
				Return CType(GetValue(23, True), System.String)
			End Get
			Set(ByVal value As System.String)
				SetValue(23, value)
			End Set
		End Property
		''' <summary>The Calldate property of the Entity Seller<br/><br/></summary>
		Public Overridable Property Calldate() As System.DateTime
			Get
				' If the stored value is Nothing, CType to DateTime yields DateTime.MinValue
				' rather than failing. Use TestCurrentFieldValueForNull to tell a real date from a
				' null.
				Return CType(GetValue(24, True), System.DateTime)
			End Get
			Set(ByVal value As System.DateTime)
				SetValue(24, value)
			End Set
		End Property
		''' <summary>The Sellby property of the Entity Seller<br/><br/></summary>
		Public Overridable Property Sellby() As System.String
			Get
				Return CType(GetValue(25, True), System.String)
			End Get
			Set(ByVal value As System.String)
				SetValue(25, value)
			End Set
		End Property
		''' <summary>The Module property of the Entity Seller<br/><br/></summary>
		Public Overridable Property [Module]() As System.String
			Get
				Return CType(GetValue(26, True), System.String)
			End Get
			Set(ByVal value As System.String)
				SetValue(26, value)
			End Set
		End Property
		''' <summary>Gets the EntityCollection with the related entities of type 'PropertyownerEntity' which are related to this entity via a relation of type '1:n'.</summary>
		<SD.LLBLGen.Pro.ORMSupportClasses.TypeContainedAttribute(GetType(PropertyownerEntity))> _
		Public Overridable ReadOnly Property Propertyowner() As EntityCollection(Of PropertyownerEntity)
			Get
				If _propertyowner Is Nothing Then
					_propertyowner = New EntityCollection(Of PropertyownerEntity)(EntityFactoryCache2.GetEntityFactory(GetType(PropertyownerEntityFactory)))
					' Registers this entity as the container under the name "Seller_". Entities
					' added to the collection are then tied back to this seller rather than only
					' stored in the list.
					_propertyowner.SetContainingEntityInfo(Me, "Seller_")
				End If
				Return _propertyowner
			End Get
		End Property

		''' <summary>Gets the EntityCollection with the related entities of type 'PropertyleadEntity' which are related to this entity by traversing the graph from this type (via zero or more other entities).</summary>
		<SD.LLBLGen.Pro.ORMSupportClasses.TypeContainedAttribute(GetType(PropertyleadEntity))> _
		Public Overridable ReadOnly Property PropertyleadCollectionViaPropertyowner() As EntityCollection(Of PropertyleadEntity)
			Get
				If _propertyleadCollectionViaPropertyowner Is Nothing Then
					_propertyleadCollectionViaPropertyowner = New EntityCollection(Of PropertyleadEntity)(EntityFactoryCache2.GetEntityFactory(GetType(PropertyleadEntityFactory)))
					' It is read-only because its contents come from a join through Propertyowner.
					' Only the prefetch path in SetRelatedEntityProperty adds to it.
					_propertyleadCollectionViaPropertyowner.IsReadOnly = True
				End If
				Return _propertyleadCollectionViaPropertyowner
			End Get
		End Property

		<System.Xml.Serialization.XmlIgnore()>
		<Browsable(False)>
		protected overrides ReadOnly Property LLBLGenProIsInHierarchyOfType() As InheritanceHierarchyType
			Get
				' Target-per-entity: the fields of a Seller are stored across the Contact and
				' Seller tables and joined on fetch.
				Return InheritanceHierarchyType.TargetPerEntity
			End Get
		End Property 

		<Browsable(False)> _
		<System.Xml.Serialization.XmlIgnore()> _
		Protected Overrides ReadOnly Property LLBLGenProIsSubType() As Boolean
			Get
				' Seller always derives from ContactEntity, so this is constant True.
				Return True
			End Get
		End Property

		<Browsable(False)> _
		<System.Xml.Serialization.XmlIgnore()> _
		Public Overrides ReadOnly Property LLBLGenProEntityTypeValue() As Integer
			Get
				' This value is what CheckIfIsSubTypeOf and type filters compare against for this
				' entity.
				Return CInt(AlneLio.RealEstate.Data.EntityType.SellerEntity)
			End Get
		End Property
		#End Region

		''' <summary>Included for convenience: the MemberNames class, which holds for every public entity property a string with the name equal to the property's name. Specific for this entity type</summary>
		Public NotInheritable Class MemberNames
			''' <summary>Member name Marketing_</summary>
			Public Shared ReadOnly Marketing_ As String = "Marketing_"
			''' <summary>Member name Buyeroffer</summary>
			Public Shared ReadOnly Buyeroffer As String = "Buyeroffer"
			''' <summary>Member name Calllog</summary>
			Public Shared ReadOnly Calllog As String = "Calllog"
			''' <summary>Member name Contactlocations</summary>
			Public Shared ReadOnly Contactlocations As String = "Contactlocations"
			''' <summary>Member name Contactreminder</summary>
			Public Shared ReadOnly Contactreminder As String = "Contactreminder"
			''' <summary>Member name Employment</summary>
			Public Shared ReadOnly Employment As String = "Employment"
			''' <summary>Member name File</summary>
			Public Shared ReadOnly File As String = "File"
			''' <summary>Member name Letterrecipient</summary>
			Public Shared ReadOnly Letterrecipient As String = "Letterrecipient"
			''' <summary>Member name Note</summary>
			Public Shared ReadOnly Note As String = "Note"
			''' <summary>Member name Propertyowner</summary>
			Public Shared ReadOnly Propertyowner As String = "Propertyowner"
			''' <summary>Member name Repairbid</summary>
			Public Shared ReadOnly Repairbid As String = "Repairbid"
			''' <summary>Member name Residence</summary>
			Public Shared ReadOnly Residence As String = "Residence"
			''' <summary>Member name AreaCollectionViaContactlocations</summary>
			Public Shared ReadOnly AreaCollectionViaContactlocations As String = "AreaCollectionViaContactlocations"
			''' <summary>Member name LetterscheduleCollectionViaLetterrecipient</summary>
			Public Shared ReadOnly LetterscheduleCollectionViaLetterrecipient As String = "LetterscheduleCollectionViaLetterrecipient"
			''' <summary>Member name PropertyleadCollectionViaPropertyowner</summary>
			Public Shared ReadOnly PropertyleadCollectionViaPropertyowner As String = "PropertyleadCollectionViaPropertyowner"
			''' <summary>Member name PropertyleadCollectionViaBuyeroffer</summary>
			Public Shared ReadOnly PropertyleadCollectionViaBuyeroffer As String = "PropertyleadCollectionViaBuyeroffer"
			''' <summary>Member name ReminderCollectionViaContactreminder</summary>
			Public Shared ReadOnly ReminderCollectionViaContactreminder As String = "ReminderCollectionViaContactreminder"
			''' <summary>Member name RepairCollectionViaRepairbid</summary>
			Public Shared ReadOnly RepairCollectionViaRepairbid As String = "RepairCollectionViaRepairbid"

			''' <summary>
			''' Private, so the class is only a holder for shared name strings.
			''' </summary>
			Private Sub New()
				'no instances
			End Sub
		End Class
	End Class
End Namespace
