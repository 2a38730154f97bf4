Imports System.Xml.Serialization
Imports System.Runtime.Serialization
Imports System.ComponentModel

Imports SD.LLBLGen.Pro.ORMSupportClasses
Imports AlneLio.RealEstate.Data.HelperClasses
Imports AlneLio.RealEstate.Data.FactoryClasses
Imports AlneLio.RealEstate.Data.RelationClasses

Namespace EntityClasses
'''<summary>
''' Entity class which represents the entity 'Buyeroffer'.<br/><br/>
''' </summary>
<Serializable()>
Public Class BuyerofferEntity
	Inherits OfferEntity

#Region "Class Member Declarations"
	Private WithEvents _contact_ As ContactEntity
	Private WithEvents _propertylead_ As PropertyleadEntity

	''' <summary>
	''' Shared by all instances and filled once by the shared constructor. Any change made through
	''' these dictionaries is seen by every Buyeroffer.
	''' </summary>
	Private Shared _customProperties As Dictionary(Of String, String)
	Private Shared _fieldsCustomProperties As Dictionary(Of String, Dictionary(Of String, String))
#End Region

	''' <summary>Static CTor for setting up custom property hashtables. Is executed before the first instance of this entity class or derived classes is used.</summary>
	Shared Sub New()
		SetupCustomPropertyHashtables()
	End Sub

	''' <summary>CTor</summary>
	Public Sub New()
		' Every constructor calls a different base constructor, so each one must set the name
		' itself.
		Me.SetName("BuyerofferEntity")
	End Sub

	''' <summary>CTor</summary>
	''' <param name="fields">Fields object to set as the fields for this entity.</param>
	Public Sub New(ByVal fields As IEntityFields2)
		MyBase.New(fields)
		Me.SetName("BuyerofferEntity")
	End Sub

	''' <summary>CTor</summary>
	''' <param name="validator">The custom validator object for this BuyerofferEntity</param>
	Public Sub New(ByVal validator As IValidator)
		MyBase.New(validator)
		Me.SetName("BuyerofferEntity")
	End Sub

	''' <summary>CTor</summary>
	''' <param name="purchaseofferid">PK value for Buyeroffer which data should be fetched into this Buyeroffer object</param>
	Public Sub New(ByVal purchaseofferid As System.String)
		MyBase.New(purchaseofferid)
		Me.SetName("BuyerofferEntity")
	End Sub

	''' <summary>CTor</summary>
	''' <param name="purchaseofferid">PK value for Buyeroffer which data should be fetched into this Buyeroffer object</param>
	''' <param name="validator">The custom validator object for this BuyerofferEntity</param>
	Public Sub New(ByVal purchaseofferid As System.String, ByVal validator As IValidator)
		MyBase.New(purchaseofferid, validator)
		Me.SetName("BuyerofferEntity")
	End Sub

	''' <summary>CTor for deserialization</summary>
	''' <param name="info"></param>
	''' <param name="context"></param>
	<EditorBrowsableAttribute(EditorBrowsableState.Never)> _
	Protected Sub New(ByVal info As SerializationInfo, ByVal context As StreamingContext)
		MyBase.New(info, context)
		' Related entities are read back only when the serializer is not in Fast mode. This must
		' match the same test in GetObjectData, or the stream will lack the "_contact_" and
		' "_propertylead_" entries this reads.
		If SerializationHelper.Optimization <> SerializationOptimization.Fast Then
			_contact_ = CType(info.GetValue("_contact_", GetType(ContactEntity)), ContactEntity)
			If Not _contact_ Is Nothing Then
				' The entity came from the stream rather than through the navigator setter, so the
				' AfterSave handler is attached here. A Nothing value, such as one written for an
				' entity marked for deletion, gets no handler.
				AddHandler _contact_.AfterSave, AddressOf OnEntityAfterSave
			End If
			_propertylead_ = CType(info.GetValue("_propertylead_", GetType(PropertyleadEntity)), PropertyleadEntity)
			If Not _propertylead_ Is Nothing Then
				AddHandler _propertylead_.AfterSave, AddressOf OnEntityAfterSave
			End If
			' Runs only after both related entities are restored, so the fixup sees the complete
			' graph.
			MyBase.FixupDeserialization(FieldInfoProviderSingleton.GetInstance())
		End If

		' __LLBLGENPRO_USER_CODE_REGION_START DeserializationConstructor
		' __LLBLGENPRO_USER_CODE_REGION_END 
	End Sub

#Region "Overrides of EntityBase"

	''' <summary>Performs the desync setup when a FK field has been changed. This method will desynchronize 1:1 relations, FK fields and update the related entity's PK
	''' fields to keep the relation in sync.</summary>
	Protected Overrides Sub PerformDesyncSetupFKFieldChange(ByVal fieldIndex As Integer)
		' A direct change to an FK field detaches the cached related entity so it no longer
		' disagrees with the new key. resetFKFields is False so the value just written is kept,
		' and signalRelatedEntity is True so the old related entity drops its back reference.
		Select Case CType(fieldIndex, BuyerofferFieldIndex)
			Case BuyerofferFieldIndex.Propertylead
				Me.DesetupSyncPropertylead_(True, False)
			Case BuyerofferFieldIndex.Contact
				Me.DesetupSyncContact_(True, False)
			Case Else
				MyBase.PerformDesyncSetupFKFieldChange(fieldIndex)
		End Select
	End Sub

	''' <summary>
	''' Sets a single property (identified by it's name) to the value as the passed in related entity
	''' </summary>
	''' <param name="propertyName">Name of the property to set. </param>
	''' <param name="entity">Entity to assign to this property. </param>
	<EditorBrowsableAttribute(EditorBrowsableState.Never)> _
	Public Overrides Sub SetRelatedEntityProperty(ByVal propertyName As String, ByVal entity As IEntity2)
		Select Case propertyName
			Case "Contact_"
				Me.Contact_ = CType(entity, ContactEntity)
			Case "Propertylead_"
				Me.Propertylead_ = CType(entity, PropertyleadEntity)
			Case Else
				MyBase.SetRelatedEntityProperty(propertyName, entity)
		End Select
	End Sub

	''' <summary>Checks one way relations, can be used for checking dependencies in recursive save routines.</summary>
	''' <param name="propertyName">Name of the property which one way relations should be checked by this method. If string.Empty or nothing then all 'parent' relations are checked.</param>
	''' <returns>True if another entity has to be saved before this entity, otherwise false.</returns>
	<EditorBrowsableAttribute(EditorBrowsableState.Never)> _
	Protected Overrides Function CheckOneWayRelations(ByVal propertyName As String) As Boolean
		Dim numberOfOneWayRelations As Integer = 0
		Select Case propertyName
			Case Nothing
				' This type adds no one-way relations of its own, so the answer for every property
				' name comes from the base.
				Return numberOfOneWayRelations > 0 Or MyBase.CheckOneWayRelations(Nothing)
			Case Else
				Return MyBase.CheckOneWayRelations(propertyName)
		End Select
	End Function

	''' <summary>Sets the related entity property to the entity specified. If the property name specified is invalid, it will throw</summary>
	''' <remarks>Only 1:1 or N:1 relationships are considered.</remarks>
	''' <param name="relatedEntity">The entity to set as an related entity</param>
	''' <param name="fieldName">Name of the field mapped onto the related entity to set.</param>
	<EditorBrowsableAttribute(EditorBrowsableState.Never)> _
	Public Overrides Sub SetRelatedEntity(ByVal relatedEntity As IEntity2, ByVal fieldName As String)
		' Unknown names go to the base. Only Contact_ and Propertylead_ are handled at this level.
		Select Case fieldName
			Case "Contact_"
				Me.SetupSyncContact_(relatedEntity)
				OnRelatedEntitySet(relatedEntity, fieldName)
			Case "Propertylead_"
				Me.SetupSyncPropertylead_(relatedEntity)
				OnRelatedEntitySet(relatedEntity, fieldName)
			Case Else
				MyBase.SetRelatedEntity(relatedEntity, fieldName)
		End Select
	End Sub

	''' <summary>Unsets the related entity property to the entity specified. If the property name specified is invalid, it will throw</summary>
	''' <param name="relatedEntity">The entity to unset as an related entity</param>
	''' <param name="fieldName">Name of the field mapped onto the related entity to unset.</param>
	''' <param name="signalRelatedEntityManyToOne">Boolean flag which can be used in 1:1 relations to suppress back reference synchronization. If the called code already performs 
	''' synchronization this flag can be set to false to avoid that this method does it as well. Not used in projections.</param>
	''' <remarks>Only 1:1 or N:1 relationships are considered.</remarks>
	<EditorBrowsableAttribute(EditorBrowsableState.Never)> _
	Public Overrides Sub UnsetRelatedEntity(ByVal relatedEntity As IEntity2, ByVal fieldName As String, ByVal signalRelatedEntityManyToOne As Boolean)
		Select Case fieldName
			Case "Contact_"
				' The related entity is the caller here, so it is not signalled back (False), but
				' the FK field is cleared (True) so the key no longer points at the removed
				' entity.
				Me.DesetupSyncContact_(False, True)
				OnRelatedEntityUnset(relatedEntity, fieldName)
			Case "Propertylead_"
				Me.DesetupSyncPropertylead_(False, True)
				OnRelatedEntityUnset(relatedEntity, fieldName)
			Case Else
				MyBase.UnsetRelatedEntity(relatedEntity, fieldName, signalRelatedEntityManyToOne)
		End Select
	End Sub

	''' <summary>Gets a list of all entities related to this entity through their foreign keys which are part of this entity, making those entities depend on this entity. This means
	''' the entities collected in referencingEntitiesToCheckForDelete during recursive delete and these entities have to be saved before this entity can be saved.</summary>
	'''<remarks>If there are multiple FKs from this entity to an entity, this entity is depending on, then that entity occurs multiple times in the returned collection</remarks>
	Public Overrides Function GetDependingRelatedEntities() As List(Of IEntity2)
		Dim toReturn As List(Of IEntity2) = New List(Of IEntity2)()
		toReturn.AddRange(MyBase.GetDependingRelatedEntities())

		Return toReturn
	End Function

	''' <summary>Gets a list of all entities directly related to this entity through their foreign keys which are part of those entities, making this entity depend on those entities.
	''' This means this entity should be saved before those entities can be saved.</summary>
	'''<remarks>If there are multiple FKs from another entity to this entity's related entity, then this entity related entity occurs multiple times in the returned collection</remarks>
	Public Overrides Function GetDependentRelatedEntities() As List(Of IEntity2)
		Dim toReturn As List(Of IEntity2) = New List(Of IEntity2)()
		' Contact and property lead must be saved before this offer, because their keys feed this
		' entity's Contact and Propertylead FK fields. Unset navigators add nothing.
		If Not _contact_ Is Nothing Then
			toReturn.Add(_contact_)
		End If
		If Not _propertylead_ Is Nothing Then
			toReturn.Add(_propertylead_)
		End If
		toReturn.AddRange(MyBase.GetDependentRelatedEntities())

		Return toReturn
	End Function

	''' <summary> Gets a sublist of EntityCollections (properties) held within this instance that have a 1:n or m:n relation to this instance.</summary>
	''' <returns>A list with populated EntityCollections (properties) that are related to this instance</returns>
	Public Overrides Function GetMemberEntityCollections() As List(Of IEntityCollection2)
		Dim toReturn As List(Of IEntityCollection2) = New List(Of IEntityCollection2)()
		toReturn.AddRange(MyBase.GetMemberEntityCollections())

		Return toReturn
	End Function

	''' <summary>Gets an array, specific for the current entity type, with all the relation meta-data, used by prefetch path logic.</summary>
	''' <returns>The inheritance info providers collection</returns>
	<EditorBrowsableAttribute(EditorBrowsableState.Never)> _
	Public Overrides Function GetInheritanceInfo() As IInheritanceInfo
		Return InheritanceInfoProviderSingleton.GetInstance().GetInheritanceInfo("BuyerofferEntity", False)
	End Function

	''' <summary>
	''' The filter restricts rows of the inheritance hierarchy to this type. The overload with
	''' negate = True selects every other type instead.
	''' </summary>
	Public Shared Function GetEntityTypeFilter() As IPredicateExpression
		Return InheritanceInfoProviderSingleton.GetInstance().GetEntityTypeFilter("BuyerofferEntity", False)
	End Function

	Public Shared Function GetEntityTypeFilter(ByVal negate As Boolean) As IPredicateExpression
		Return InheritanceInfoProviderSingleton.GetInstance().GetEntityTypeFilter("BuyerofferEntity", negate)
	End Function

	''' <summary>Retrieves the relationinfo specified with parameters inside the object array collection value and stores these in this instance. 
	''' The info array is stored inside this entity object when serialized.</summary>
	''' <param name="info">A SerializationInfo instance ready to be serialized. Will contain this entity's data and relationship data</param>
	''' <param name="context">The StreamingContext instance to use during serialization.</param>
	Public Overrides Sub GetObjectData(ByVal info As System.Runtime.Serialization.SerializationInfo, ByVal context As System.Runtime.Serialization.StreamingContext)
		If SerializationHelper.Optimization <> SerializationOptimization.Fast Then
			Dim toReturn As IEntity2
			Dim collectionToReturn As IEntityCollection2 = Nothing
			toReturn = Nothing
			toReturn = Nothing
			' An entity marked for deletion serializes Nothing for its related entities, so the
			' related graph is not carried along with it.
			If Not Me.MarkedForDeletion Then
				toReturn = _contact_
			End If
			' The key names must stay identical to those read in the deserialization constructor.
			info.AddValue("_contact_", toReturn)
			toReturn = Nothing
			If Not Me.MarkedForDeletion Then
				toReturn = _propertylead_
			End If
			info.AddValue("_propertylead_", toReturn)
		End If

		' __LLBLGENPRO_USER_CODE_REGION_START GetObjectInfo
		' __LLBLGENPRO_USER_CODE_REGION_END 
		MyBase.GetObjectData(info, context)
	End Sub

	''' <summary>Tests original value of the field with the name passed in for null. Throws if fieldname is not a valid fieldname</summary>
	''' <param name="fieldIndex">Name of the field to test the original value of for null</param>
	Public Function TestOriginalFieldValueForNull(ByVal fieldIndex As BuyerofferFieldIndex) As Boolean
		Return CType(Fields(CInt(fieldIndex)), IEntityFieldCore).IsNull
	End Function

	''' <summary>Tests current value of the field with the name passed in for null. Throws if fieldname is not a valid fieldname</summary>
	''' <param name="fieldIndex">Name of the field to test the original value of for null</param>
	Public Function TestCurrentFieldValueForNull(ByVal fieldIndex As BuyerofferFieldIndex) As Boolean
		Return CheckIfCurrentFieldValueIsNull(CInt(fieldIndex))
	End Function

	<EditorBrowsableAttribute(EditorBrowsableState.Never)> _
	Public Overrides Function CheckIfIsSubTypeOf(ByVal typeOfEntity As Integer) As Boolean
		' An integer that is not a defined EntityType value converts to its numeric text, which
		' will not match any entity name.
		Return InheritanceInfoProviderSingleton.GetInstance().CheckIfIsSubTypeOf("BuyerofferEntity", CType(typeOfEntity, EntityType).ToString())
	End Function

	Public Overrides Function GetAllRelations() As List(Of IEntityRelation)
		Return (New RelationClasses.BuyerofferRelations()).GetAllRelations()
	End Function

#End Region

	''' <summary> Gets a relation info bucket which resembles the information to construct the SELF JOIN relation between this entity and the Contact entity. 
	''' It does so using field instances and no string manipulation.</summary>
	''' <returns>An IRelationPredicateBucket instance.</returns>
	Public Overridable Function GetRelationInfoContact_() As IRelationPredicateBucket
		Dim selfJoinRelationBucket As IRelationPredicateBucket = New RelationPredicateBucket()
		' The filter compares Contactid with the current Contact FK value, so it reflects the key
		' field, not the Contact_ navigator.
		selfJoinRelationBucket.PredicateExpression.Add(New FieldCompareValuePredicate(ContactFields.Contactid, Nothing, ComparisonOperator.Equal, Me.Contact))
		Return selfJoinRelationBucket
	End Function

	''' <summary> Gets a relation info bucket which resembles the information to construct the SELF JOIN relation between this entity and the Propertylead entity. 
	''' It does so using field instances and no string manipulation.</summary>
	''' <returns>An IRelationPredicateBucket instance.</returns>
	Public Overridable Function GetRelationInfoPropertylead_() As IRelationPredicateBucket
		Dim selfJoinRelationBucket As IRelationPredicateBucket = New RelationPredicateBucket()
		' Same pattern as for Contact: the lead is matched on Propertyleadid equal to this
		' entity's Propertylead FK value.
		selfJoinRelationBucket.PredicateExpression.Add(New FieldCompareValuePredicate(PropertyleadFields.Propertyleadid, Nothing, ComparisonOperator.Equal, Me.Propertylead))
		Return selfJoinRelationBucket
	End Function

	''' <summary> Creates a new EntityFields object inline, so Inline() calls can do a set on the new object.</summary>
	''' <returns>New EntityFields object for this Entity Type.</returns>
	Protected Overrides Function CreateFields() As IEntityFields2
		Return EntityFieldsFactory.CreateEntityFieldsObject(EntityType.BuyerofferEntity)
	End Function

	''' <summary> Gets a new EntityFactory instance specific for the Entity of this EntityInstance (= BuyerofferEntityFactory instance). Mainly used for deserialization purposes</summary>
	''' <returns>New EntityFactory instance specific for the Entity of this EntityInstance (= BuyerofferEntityFactory instance)</returns>
	Protected Overrides Function CreateEntityFactory() As IEntityFactory2
		Return EntityFactoryCache2.GetEntityFactory(GetType(FactoryClasses.BuyerofferEntityFactory))
	End Function

    ''' <summary> Adds the Entity to the Queue of EntityCollections to fetch next for prefetch path.</summary>
    ''' <param name="collectionsQueue">The queue data structure to add the referenced entity to</param>
	Protected Overrides Sub AddToMemberEntityCollectionsQueue(ByVal collectionsQueue As Queue(Of IEntityCollection2))
		MyBase.AddToMemberEntityCollectionsQueue(collectionsQueue)
	End Sub

    ''' <summary> Gets the Entity from the Queue of EntityCollections to fetch next for prefetch path. This method is called when no more paths are available to prefetch, 
    ''' and subsequently fetching levels are processed. If no more EntityCollections are available, Nothing is returned. </summary>
    ''' <param name="collectionsQueue">The queue data structure to populate and process</param>
	Protected Overrides Sub GetFromMemberEntityCollectionsQueue(ByVal collectionsQueue As Queue(Of IEntityCollection2))
		MyBase.GetFromMemberEntityCollectionsQueue(collectionsQueue)
	End Sub

    ''' <summary>Determines whether this entity has populated collections which are defined in the code-generation template as 
    ''' collections which could reference huge amounts of related entities</summary>
    ''' <returns>True if there are member collections which are defined as to-many collections which could reference a large set of entities</returns>
    Protected Overrides Function HasPopulatedMemberEntityCollections() As Boolean
        Return MyBase.HasPopulatedMemberEntityCollections()
    End Function

    ''' <summary>Creates the collectionsQueue and requiredQueue needed for member collection population based on their properties set on the entity.</summary>
    ''' <param name="collectionsQueue">The queue data structure to populate and process.</param>
    ''' <param name="requiredQueue">The queue data structure to populate and process with bools for each collection in the collectionsQueue to indicate if a collection
    ''' is required or optional for prefetch. </param>
    ''' <remarks>Note: it is very important that this method and the enqueuing logic inside follows the same method as in the collections queue processing logic
    ''' in the FetchPersistenceHelper.CollectNextLevelCollectionsInQueue and related methods. </remarks>
	Protected Overrides Sub CreateMemberEntityCollectionsQueue(ByVal collectionsQueue As Queue(Of IEntityCollection2), ByVal requiredQueue As Queue(Of Boolean))
		MyBase.CreateMemberEntityCollectionsQueue(collectionsQueue, requiredQueue)
		Dim toAdd As IEntityCollection2 = Nothing
	End Sub

	''' <summary> Creates a new instance of the ITypeDefaultValue implementation used by this Entity type.</summary>
	''' <returns></returns>
	Protected Overrides Function CreateTypeDefaultValueProvider() As ITypeDefaultValue
		Return New TypeDefaultValue()
	End Function

	''' <summary> Creates a new instance of the RelatedEntitiesOfEntity collcetion used by this Entity type.</summary>
	''' <returns>Complete filled dictionary with all releated entities to this entity</returns>
	Public Overrides Function GetRelatedData() As Dictionary(Of String, Object)
		Dim toReturn As Dictionary(Of String, Object) = MyBase.GetRelatedData()

		' Dictionary.Add throws on a duplicate key, so the base's related data must not already
		' contain "Contact_" or "Propertylead_".
		toReturn.Add("Contact_", _contact_)
		toReturn.Add("Propertylead_", _propertylead_)
		Return toReturn
	End Function

	''' <summary>Adds the internals to the active context.</summary>
	Protected Overrides Sub AddInternalsToContext()
		If Not _contact_ Is Nothing Then
			' Related entities join the same context before the base adds its own internals, so
			' the whole graph shares one context.
			_contact_.ActiveContext = Me.ActiveContext
		End If
		If Not _propertylead_ Is Nothing Then
			_propertylead_.ActiveContext = Me.ActiveContext
		End If
		MyBase.AddInternalsToContext()
	End Sub

    ''' <summary> Initializes the member members of this entity class and its derived.</summary>
    ''' <remarks>Used internally.</remarks>
    Protected Overrides Sub InitClassMembers()
		MyBase.InitClassMembers()
		' Both references are cleared after the base initializer, so a reinitialized entity
		' carries no stale related entity.
		_contact_ = Nothing
		_propertylead_ = Nothing
	End Sub

	''' <summary>Setups the custom property hashtables.</summary>
	Private Shared Sub SetupCustomPropertyHashtables()
		_customProperties = New Dictionary(Of String, String)()
		_fieldsCustomProperties = New Dictionary(Of String, Dictionary(Of String, String))()
		Dim fieldHashtable As Dictionary(Of String, String) = Nothing
		fieldHashtable = New Dictionary(Of String, String)()
		' The keys mirror the FK property names Propertylead and Contact. Each starts with an
		' empty dictionary, and all of this is filled once by the shared constructor for every
		' instance.
		_fieldsCustomProperties.Add("Propertylead", fieldHashtable)
		fieldHashtable = New Dictionary(Of String, String)()
		_fieldsCustomProperties.Add("Contact", fieldHashtable)
	End Sub

	''' <summary>Desets the _contact_ and performs any additional cleanup logic.</summary>
	''' <param name="signalRelatedEntity">if set to true the reference to this entity is removed from the related entity</param>
	''' <param name="resetFKFields">if set to true it will also reset the FK fields pointing to the related entity</param>
	Private Sub DesetupSyncContact_(ByVal signalRelatedEntity As Boolean, ByVal resetFKFields As Boolean)
		' The same handler target is passed so it can be unhooked from the old contact.
		' "Buyeroffer" is this side's name on the contact, and the index array lists the FK fields
		' to reset when resetFKFields is True.
		Me.PerformDesetupSyncRelatedEntity(_contact_, New PropertyChangedEventHandler(AddressOf OnContact_PropertyChanged), "Contact_", Relations.ContactEntityUsingContact, True, signalRelatedEntity, "Buyeroffer", resetFKFields, New Integer() { CInt(BuyerofferFieldIndex.Contact)} )
		' The field is cleared only after the base call, which still needs the old instance to
		' unhook it.
		_contact_ = Nothing
	End Sub

	''' <summary>setups the sync logic for member _contact_</summary>
	''' <param name="relatedEntity">Instance to set as the related entity of type entityType</param>
	Private Sub SetupSyncContact_(ByVal relatedEntity As IEntity2)
		' The old contact is detached first, both signalling it and resetting the FK. Assigning
		' the new one before this would leave the old contact still notifying this entity and
		' still holding its back reference.
		DesetupSyncContact_(True, True)
		_contact_ = CType(relatedEntity, ContactEntity)
		' "Name" is listed so a change of the contact's Name is relayed through
		' OnContact_PropertyChanged as a change of this entity's Name.
		Me.PerformSetupSyncRelatedEntity( _contact_, New PropertyChangedEventHandler( AddressOf OnContact_PropertyChanged ), "Contact_", Relations.ContactEntityUsingContact, True, New String() { "Name" } )
	End Sub

	''' <summary>Handles property change notifications which are notifying this entity that a property changed on a referenced entity of type ContactEntity (the old PropertyChanged is still intact, so the entity might not be the active entity anymore)</summary>
	''' <param name="sender"></param>
	''' <param name="e"></param>
	Private Sub OnContact_PropertyChanged( sender As Object, e As System.ComponentModel.PropertyChangedEventArgs )
		Select Case e.PropertyName
			Case "Name"
				' Name is exposed on this entity through Contact_, so listeners bound to this
				' entity must hear about it too.
				OnPropertyChanged("Name")
			Case Else
				' Do nothing
		End Select

	End Sub
	''' <summary>Desets the _propertylead_ and performs any additional cleanup logic.</summary>
	''' <param name="signalRelatedEntity">if set to true the reference to this entity is removed from the related entity</param>
	''' <param name="resetFKFields">if set to true it will also reset the FK fields pointing to the related entity</param>
	Private Sub DesetupSyncPropertylead_(ByVal signalRelatedEntity As Boolean, ByVal resetFKFields As Boolean)
		' Same pattern as DesetupSyncContact_, with the Propertylead FK field as the only field to
		' reset.
		Me.PerformDesetupSyncRelatedEntity(_propertylead_, New PropertyChangedEventHandler(AddressOf OnPropertylead_PropertyChanged), "Propertylead_", Relations.PropertyleadEntityUsingPropertylead, True, signalRelatedEntity, "Buyeroffer", resetFKFields, New Integer() { CInt(BuyerofferFieldIndex.Propertylead)} )
		_propertylead_ = Nothing
	End Sub

	''' <summary>setups the sync logic for member _propertylead_</summary>
	''' <param name="relatedEntity">Instance to set as the related entity of type entityType</param>
	Private Sub SetupSyncPropertylead_(ByVal relatedEntity As IEntity2)
		' Detach before assigning, for the same reasons as in SetupSyncContact_.
		DesetupSyncPropertylead_(True, True)
		_propertylead_ = CType(relatedEntity, PropertyleadEntity)
		' The empty name list means no property of the lead is mirrored on this entity, which
		' matches the handler ignoring every change.
		Me.PerformSetupSyncRelatedEntity( _propertylead_, New PropertyChangedEventHandler( AddressOf OnPropertylead_PropertyChanged ), "Propertylead_", Relations.PropertyleadEntityUsingPropertylead, True, New String() { } )
	End Sub

	''' <summary>Handles property change notifications which are notifying this entity that a property changed on a referenced entity of type PropertyleadEntity (the old PropertyChanged is still intact, so the entity might not be the active entity anymore)</summary>
	''' <param name="sender"></param>
	''' <param name="e"></param>
	Private Sub OnPropertylead_PropertyChanged( sender As Object, e As System.ComponentModel.PropertyChangedEventArgs )
		Select Case e.PropertyName
			Case Else
				' Do nothing
		End Select

	End Sub
    ''' <summary> Initializes the class members, this entity validator ( Validator )
    ''' Initializes the class with empty data, as if it is a new Entity.</summary>
    ''' <param name="validator">The validator object for this BuyerofferEntity</param>
    ''' <param name="fields">Fields of this entity</param>
	Protected Overrides Sub InitClassEmpty(ByVal validator As IValidator, ByVal fields As IEntityFields2)
		MyBase.InitClassEmpty(validator, fields)
		' Only new entities get this forced value. Entities built from fetched fields keep the
		' stored one. It runs after the base initializer so that call cannot overwrite it. The
		' index 23 is positional, so it depends on the field order produced for this entity type.
		If fields.State = EntityState.New Then
			CType(Me.Fields(23), IEntityFieldCore).ForcedCurrentValueWrite(2)
		End If
	End Sub

	''' <summary> Gets the relations object holding all relations of this entity with other entity classes.</summary>
	''' <returns>Relations collection with all relations of this entity to other entity classes.</returns>
	Public Shared ReadOnly Property Relations() As RelationClasses.BuyerofferRelations
		Get
			' Each access builds a new relations object. Callers get no shared instance.
			Return New RelationClasses.BuyerofferRelations()
		End Get
	End Property

	''' <summary>Returns the custom properties hashtable.</summary>
	Public Shared ReadOnly Property CustomProperties() As Dictionary(Of String, String)
	Get
		Return _customProperties
	End Get
	End Property

	''' <summary>Override of the default GetSingleRelated prefetch path element generator, to support self joins</summary>
	Public Shared ReadOnly Property PrefetchPathContact_() As IPrefetchPathElement2
		Get
			' A new empty collection is created on every access, so each prefetch path gets its
			' own element. The relation is registered as one-to-one.
			Return New PrefetchPathElement2(New HelperClasses.EntityCollection(EntityFactoryCache2.GetEntityFactory(GetType(FactoryClasses.ContactEntityFactory))), Relations.ContactEntityUsingContact, CInt(AlneLio.RealEstate.Data.EntityType.BuyerofferEntity), CInt(AlneLio.RealEstate.Data.EntityType.ContactEntity), 0, Nothing, Nothing, Nothing, Nothing, "Contact_", RelationType.OneToOne)
		End Get
	End Property

	''' <summary>Override of the default GetSingleRelated prefetch path element generator, to support self joins</summary>
	Public Shared ReadOnly Property PrefetchPathPropertylead_() As IPrefetchPathElement2
		Get
			' Same construction as PrefetchPathContact_, for the lead. A fresh collection is
			' created on every access.
			Return New PrefetchPathElement2(New HelperClasses.EntityCollection(EntityFactoryCache2.GetEntityFactory(GetType(FactoryClasses.PropertyleadEntityFactory))), Relations.PropertyleadEntityUsingPropertylead, CInt(AlneLio.RealEstate.Data.EntityType.BuyerofferEntity), CInt(AlneLio.RealEstate.Data.EntityType.PropertyleadEntity), 0, Nothing, Nothing, Nothing, Nothing, "Propertylead_", RelationType.OneToOne)
		End Get
	End Property

	''' <summary>Returns the custom properties hashtable.</summary>
	<System.ComponentModel.Browsable(False)> _
    <XmlIgnore()> _
    Public Overrides ReadOnly Property CustomPropertiesOfType() As Dictionary(Of String, String)
        Get
            Return BuyerofferEntity.CustomProperties
        End Get
    End Property

	''' <summary>Returns the custom fields hashtable, which are form specific field types</summary>
	Public Shared ReadOnly Property FieldsCustomProperties() As Dictionary(Of String, Dictionary(Of String, String))
	Get
		Return _fieldsCustomProperties
	End Get
	End Property

	''' <summary>Returns the custom fields hashtable, which are form specific field types</summary>
	<XmlIgnore()> _
	<System.ComponentModel.Browsable(False)> _
	Public Overrides ReadOnly Property FieldsCustomPropertiesOfType() As Dictionary(Of String, Dictionary(Of String, String))
		Get
			Return BuyerofferEntity.FieldsCustomProperties
		End Get
	End Property


	''' <summary>The Propertylead property of the Entity Buyeroffer<br/><br/></summary>
	''' <remarks>Mapped on  table field: "PURCHASEOFFER.PROPERTYLEADID". Kind of table: Table</remarks>
	Public Overridable Property Propertylead() As String
		Get
			Return CStr(MyBase.GetValue((CInt(BuyerofferFieldIndex.Propertylead)), True))
		End Get
		Set(ByVal value As String)
			MyBase.SetValue(CInt(BuyerofferFieldIndex.Propertylead), value)
		End Set
	End Property

	''' <summary>The Contact property of the Entity Buyeroffer<br/><br/></summary>
	''' <remarks>Mapped on  table field: "PURCHASEOFFER.CONTACTID". Kind of table: Table</remarks>
	Public Overridable Property Contact() As String
		Get
			Return CStr(MyBase.GetValue((CInt(BuyerofferFieldIndex.Contact)), True))
		End Get
		Set(ByVal value As String)
			MyBase.SetValue(CInt(BuyerofferFieldIndex.Contact), value)
		End Set
	End Property

	''' <summary>Represents the navigator which is mapped onto the 1:1 related entity ContactEntity which is related to this entity through the relation 'Buyeroffer_Contact'</summary>
	<Browsable(False)> _
	Public Overridable Property Contact_() As ContactEntity
		Get
			Return _contact_
		End Get
		Set(ByVal value As ContactEntity)
			' Outside deserialization the related entity is asked to link or unlink this offer
			' under the name "Buyeroffer", so both sides are updated together. During
			' deserialization the sync is set up locally without calling into the other entity.
			If Me.IsDeserializing = False Then
				If value Is Nothing Then
					' Setting Nothing when no contact is set does nothing.
					If Not _contact_ Is Nothing Then
						_contact_.UnsetRelatedEntity(Me, "Buyeroffer")
					End If
				Else
					CType(value, IEntity2).SetRelatedEntity(Me, "Buyeroffer")
				End If
			Else
				' In this branch a Nothing value still passes through SetupSyncContact_, which
				' detaches first and then stores Nothing.
				SetupSyncContact_(value)
			End If
		End Set
	End Property
	''' <summary>Represents the navigator which is mapped onto the 1:1 related entity PropertyleadEntity which is related to this entity through the relation 'Buyeroffer_Propertylead'</summary>
	<Browsable(False)> _
	Public Overridable Property Propertylead_() As PropertyleadEntity
		Get
			Return _propertylead_
		End Get
		Set(ByVal value As PropertyleadEntity)
			' Same rules as Contact_: link through the related entity normally, and sync locally
			' while deserializing.
			If Me.IsDeserializing = False Then
				If value Is Nothing Then
					If Not _propertylead_ Is Nothing Then
						_propertylead_.UnsetRelatedEntity(Me, "Buyeroffer")
					End If
				Else
					CType(value, IEntity2).SetRelatedEntity(Me, "Buyeroffer")
				End If
			Else
				SetupSyncPropertylead_(value)
			End If
		End Set
	End Property


	''' <summary>
	''' The Name property of the Entity Buyeroffer<br/><br/>
	'''</summary>
	Public Overridable Property Name() As String
    Get
      Dim entity As ContactEntity = Me.Contact_
      ' With no contact loaded, this returns the type default for String instead of throwing.
      Return If(entity IsNot Nothing, entity.Name, CType(TypeDefaultValue.GetDefaultValue(GetType(String)), String))
    End Get
	Set(ByVal value As String)
			Dim entity As ContactEntity = Me.Contact_
			' With no contact loaded, the assigned name is discarded. Nothing is stored on this
			' entity itself.
			If entity IsNot Nothing Then
				entity.Name = value
			End If
		End Set
  End Property

	''' <summary>Returns the type of hierarchy this entity is in. </summary>
    <Browsable(False)> _
    <XmlIgnore()> _
    Protected Overrides ReadOnly Property LLBLGenProIsInHierarchyOfType() As InheritanceHierarchyType
		Get
			' __LLBLGENPRO_USER_CODE_REGION_START GetInheritanceHierarchyType
			' __LLBLGENPRO_USER_CODE_REGION_END 
			Return InheritanceHierarchyType.TargetPerEntityHierarchy
		End Get
	End Property

    ''' <summary>Returns true if this entity is a subtype in a hierarchy, false otherwise </summary>
	<Browsable(False)> _
    <XmlIgnore()> _
    Protected Overrides ReadOnly Property LLBLGenProIsSubType() As Boolean
		Get
			' __LLBLGENPRO_USER_CODE_REGION_START GetIsSubType
			' __LLBLGENPRO_USER_CODE_REGION_END 
			Return True
		End Get
	End Property

	''' <summary>Returns the value of the entity's Type field. If the entity is not in a hierarchy without a type field, a t least a concrete type is returned</summary>
	<Browsable(False)> _
    <XmlIgnore()> _
    Public Overrides ReadOnly Property LLBLGenProEntityTypeValue() As Integer
		Get
			' __LLBLGENPRO_USER_CODE_REGION_START GetTypeValue
			' __LLBLGENPRO_USER_CODE_REGION_END 
			Return 11
		End Get
	End Property

	''' <summary>Specialized class holding all names of navigator properties of related entities which can only be a single related entity.</summary>
	Public NotInheritable Class MemberNames
	    ''' <summary>Member name Contact_</summary> 
		Public Shared ReadOnly Contact_ As String = "Contact_"
	    ''' <summary>Member name Propertylead_</summary> 
		Public Shared ReadOnly Propertylead_ As String = "Propertylead_"
		''' <summary>
		''' The private constructor blocks instances, so the class only holds the shared name
		''' constants.
		''' </summary>
		Private Sub New()
			' No instances are allowed
		End Sub
	End Class
End Class
End Namespace
