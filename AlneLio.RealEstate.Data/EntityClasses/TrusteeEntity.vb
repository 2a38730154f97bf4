Imports System.Xml.Serialization
Imports System.Runtime.Serialization
Imports System.ComponentModel
Imports SD.LLBLGen.Pro.ORMSupportClasses
Imports AlneLio.RealEstate.Data.FactoryClasses
Imports AlneLio.RealEstate.Data.RelationClasses
Imports AlneLio.RealEstate.Data.HelperClasses

Namespace EntityClasses
	''' <summary>
	''' Entity class which represents the entity 'Trustee'.<br/><br/>
	''' </summary>
	<Serializable()> _
	Public Class TrusteeEntity
		Inherits ContactEntity

		Private WithEvents _propertytrustee As EntityCollection(Of PropertytrusteeEntity)
		Private WithEvents _propertyleadCollectionViaPropertytrustee As EntityCollection(Of PropertyleadEntity)

		Private Shared _customProperties As Dictionary(Of String, String)
		Private Shared _fieldsCustomProperties As Dictionary(Of String, Dictionary(Of String, String))

		''' <summary>
		''' Runs once per type before any instance exists, so the shared dictionaries are never
		''' Nothing when read.
		''' </summary>
		Shared Sub New()
			SetupCustomPropertyHashtables()
		End Sub

		''' <summary>
		''' CTor
		''' </summary>
		Public Sub New()
			' Every constructor sets the same name, "TrusteeEntity", which is also the name the
			' inheritance lookups below pass in.
			Me.SetName("TrusteeEntity")
		End Sub

		''' <summary>
		''' CTor
		''' </summary>
		''' <param name="fields">Fields object to set as the fields for this entity.</param>
		Public Sub New(ByVal fields As IEntityFields2)
			MyBase.New(fields)
			Me.SetName("TrusteeEntity")
		End Sub

		''' <summary>
		''' CTor
		''' </summary>
		''' <param name="validator">The IValidator instance which has to be used for validation of this object.</param>
		Public Sub New(ByVal validator As IValidator)
			MyBase.New(validator)
			Me.SetName("TrusteeEntity")
		End Sub

		''' <summary>
		''' CTor. Will fetch the entity with the specified primary key(s)
		''' </summary>
		''' <param name="propertytrusteeid">PK value for Trustee which data should be fetched into this Trustee object</param>
		Public Sub New(ByVal propertytrusteeid As System.String)
			' The key goes to ContactEntity's constructor, which loads the row for this id.
			MyBase.New(propertytrusteeid)
			Me.SetName("TrusteeEntity")
		End Sub

		''' <summary>
		''' CTor. Will fetch the entity with the specified primary key(s)
		''' </summary>
		''' <param name="propertytrusteeid">PK value for Trustee which data should be fetched into this Trustee object</param>
		''' <param name="validator">The IValidator instance which has to be used for validation of this object.</param>
		Public Sub New(ByVal propertytrusteeid As System.String, ByVal validator As IValidator)
			MyBase.New(propertytrusteeid, validator)
			Me.SetName("TrusteeEntity")
		End Sub

		''' <summary>
		''' Protected CTor for deserialization
		''' </summary>
		''' <param name="info"></param>
		''' <param name="context"></param>
		<EditorBrowsable(EditorBrowsableState.Never)> _
		Protected Sub New(ByVal info As SerializationInfo, ByVal context As StreamingContext)
			MyBase.New(info, context)
			' Fast optimization skips these members in both directions, so this check must stay
			' the same as the one in GetObjectData.
			If (SerializationHelper.Optimization <> SerializationOptimization.Fast) Then
				' These keys must match the names GetObjectData writes. The value may be Nothing,
				' because GetObjectData writes Nothing for an empty collection or a deleted
				' entity. The later lazy getters then build a fresh collection.
				Me._propertytrustee = CType(info.GetValue("_propertytrustee", GetType(EntityCollection(Of PropertytrusteeEntity))), EntityCollection(Of PropertytrusteeEntity))
				Me._propertyleadCollectionViaPropertytrustee = CType(info.GetValue("_propertyleadCollectionViaPropertytrustee", GetType(EntityCollection(Of PropertyleadEntity))), EntityCollection(Of PropertyleadEntity))
				Me.FixupDeserialization(FieldInfoProviderSingleton.GetInstance())
			End If
		End Sub


		''' <summary>Performs the desync setup when a member of a FK field definition is changed, and that FK field is defined in this entity.</summary>
		''' <param name="fieldIndex">Index of the field which value was updated.</param>
		Protected Overrides Sub PerformDesyncSetupFKFieldChange(ByVal fieldIndex As Integer)
			Dim fieldIndexEnum As TrusteeFieldIndex = CType(fieldIndex, TrusteeFieldIndex)
			MyBase.PerformDesyncSetupFKFieldChange(fieldIndex)
		End Sub

		''' <summary> Sets the related entity property to the passed entity. In general this method will not persist a change to a property directly set, as it is directly
		''' assigned, not through a fetch. Relation properties which are directly assigned (and not through a fetch) aren't persisted on a call to Save(), so
		''' don't rely on Save() to persist these changes.</summary>
		<EditorBrowsable(EditorBrowsableState.Never)> _
		Public Overrides Sub SetRelatedEntityProperty(propertyName As String, entity As IEntity2)
			Select Case propertyName
				Case "Propertytrustee"
					Me.Propertytrustee.Add(CType(entity, PropertytrusteeEntity))
				Case "PropertyleadCollectionViaPropertytrustee"
					' The m:n collection is kept read-only. It is opened only for this one Add and
					' then locked again, so only this path can fill it.
					Me.PropertyleadCollectionViaPropertytrustee.IsReadOnly = False
					Me.PropertyleadCollectionViaPropertytrustee.Add(CType(entity, PropertyleadEntity))
					Me.PropertyleadCollectionViaPropertytrustee.IsReadOnly = True
				Case Else
					MyBase.SetRelatedEntityProperty(propertyName, entity)
			End Select
		End Sub

		''' <summary> Checks dependencies which are enforced but which do not belong to FK(s) in the entity fields, and if so,
		''' returns true, otherwise false.</summary>
		<EditorBrowsable(EditorBrowsableState.Never)> _
		Protected Overrides Function CheckOneWayRelations(propertyName As String) As Boolean
			Dim numberOfDependencies As Integer = 0
			Select propertyName
				Case Nothing
					' Trustee has no one-way relations, so the count stays 0 and the result is
					' whatever the base reports.
					Return (numberOfDependencies > 0) Or MyBase.CheckOneWayRelations(Nothing) 'Call in base, assume always called by CheckDependencies()
				Case Else
					Return MyBase.CheckOneWayRelations(propertyName)
			End Select
		End Function

		''' <summary> Will set the related Entity property identified by the fieldName parameter to the entity passed in. Going to set
		''' a relation property. Will automatically determine cardinality itself. Will also not persist any change to the instance passed in with a call
		''' to Save. Calling this method is the same as calling the related property in code. It will also work for m:1 and 1:1 relations.</summary>
		<EditorBrowsable(EditorBrowsableState.Never)> _
		Public Overrides Sub SetRelatedEntity(ByVal relatedEntity As IEntity2, ByVal fieldName As String)
			Select Case fieldName
				Case "Propertytrustee"
					Me.Propertytrustee.Add(CType(relatedEntity, PropertytrusteeEntity))
					' Only the 1:n collection can be set here. A lead cannot be set directly and
					' goes to the base, which handles Contact's relations.
					OnRelatedEntitySet(relatedEntity, fieldName)
				Case Else
					MyBase.SetRelatedEntity(relatedEntity, fieldName)
			End Select
		End Sub

		''' <summary> Will unset the related Entity property identified by the fieldName parameter. No replacement is set, and the contribution of
		''' this entity to the referenced entity is removed. Calling this method is the same as calling the related property in code to unset it.
		''' It will also work for m:1 and 1:1 relations. This call won't cascade the unset.</summary>
		<EditorBrowsable(EditorBrowsableState.Never)> _
		Public Overrides Sub UnsetRelatedEntity(ByVal relatedEntity As IEntity2, ByVal fieldName As String, ByVal signalRelatedEntityManyToOne As Boolean)
			Select Case fieldName
				Case "Propertytrustee"
					' Removes from the Propertytrustee collection. The signal flag is passed on
					' unchanged and this call does not cascade.
					MyBase.PerformRelatedEntityRemoval(Me.Propertytrustee, relatedEntity, signalRelatedEntityManyToOne)
					OnRelatedEntityUnset(relatedEntity, fieldName)
				Case Else
					MyBase.UnsetRelatedEntity(relatedEntity, fieldName, signalRelatedEntityManyToOne)
			End Select
		End Sub

		''' <summary> Returns a List with IEntity2 instances which are depending on this entity instance, therefore if this entity instance
		''' is saved with a recursive save, these referenced entities will be saved and the FK value in this entity which represents their 
		''' relation with this entity is updated. For example: an OrderEntity instance has to be saved first, before the OrderDetailEntity items
		''' which are related to this Order item can be saved.</summary>
		Public Overrides Function GetDependingRelatedEntities() As List(Of IEntity2)
			' Trustee adds no depending entities of its own, so the result equals the base list.
			Dim toReturn As New List(Of IEntity2)()

			toReturn.AddRange(MyBase.GetDependingRelatedEntities())

			Return toReturn
		End Function

		''' <summary> Returns a List with IEntity2 instances which are depending on this entity instance, therefore these instances have to be saved
		''' prior to saving the current entity instance. For example: an OrderEntity instance depends on a CustomerEntity instance which has to be saved
		''' first before the Order can be saved. </summary>
		Public Overrides Function GetDependentRelatedEntities() As List(Of IEntity2)
			' Trustee adds no dependent entities of its own, so the result equals the base list.
			Dim toReturn As New List(Of IEntity2)()

			toReturn.AddRange(MyBase.GetDependentRelatedEntities())

			Return toReturn
		End Function

		''' <summary> Returns a List with IEntityCollection2 instances which are related to this entity instance as an EntityCollection. These EntityCollection
		''' instances are seen as 1:n related entity collections. Some of these collections can contain entity instance which should be saved first
		''' before this entity instance can be saved. An example is a Order entity with OrderDetail entities. OrderDetail entities can only be saved
		''' if the Order entity itself is saved, as they need the PK of the Order available. </summary>
		Public Overrides Function GetMemberEntityCollections() As List(Of IEntityCollection2)
			Dim toReturn As New List(Of IEntityCollection2)()

			' Only the 1:n collection is listed. The read-only m:n collection is not returned
			' here.
			toReturn.Add(Me.Propertytrustee)
			toReturn.AddRange(MyBase.GetMemberEntityCollections())

			Return toReturn
		End Function

		''' <summary> Determines whether the inheritance chain of this entity consists of the full chain or type or that it contains some abstract types,
		''' which results in certain parts of the type hierarchy not being included. Used by inheritance persistence logic.</summary>
		<EditorBrowsable(EditorBrowsableState.Never)> _
		Public Overrides Function GetInheritanceInfo() As IInheritanceInfo
			' False means the lookup uses the name as given, the same as the filter methods below.
			Return InheritanceInfoProviderSingleton.GetInstance().GetInheritanceInfo("TrusteeEntity", False)
		End Function

		''' <summary> Gets the filter to select all subtypes in inheritance chain represented by this type </summary>
		Public Shared Function GetEntityTypeFilter() As IPredicateExpression
			Return InheritanceInfoProviderSingleton.GetInstance().GetEntityTypeFilter("TrusteeEntity", False)
		End Function

		''' <summary> Gets the filter to select all subtypes in inheritance chain represented by this type </summary>
		''' <param name="negate">Flag, when true, negates the returned filter, so the chain will indicate all subtypes except types in the actual chain.</param>
		Public Shared Function GetEntityTypeFilter(ByVal negate As Boolean) As IPredicateExpression
			' When negate is True, the filter selects every type except the types in this chain.
			Return InheritanceInfoProviderSingleton.GetInstance().GetEntityTypeFilter("TrusteeEntity", negate)
		End Function

		''' <summary>Adds the member collections of this entity to the serialization data.</summary>
		''' <param name="info"></param>
		''' <param name="context"></param>
		Public Overrides Sub GetObjectData(ByVal info As SerializationInfo, ByVal context As StreamingContext)
			If (SerializationHelper.Optimization <> SerializationOptimization.Fast) Then
				Dim toSerialize As IEntity2 = Nothing
				Dim collectionToSerialize As IEntityCollection2 = Nothing
				toSerialize = Nothing
				collectionToSerialize = Nothing
				' A collection is written only if it exists, has items and the entity is not
				' marked for deletion. Otherwise Nothing is stored under the same key, so the key
				' is always present for the deserializing constructor.
				If ((Not Me._propertytrustee Is Nothing) AndAlso (Me._propertytrustee.Count > 0) AndAlso (Not Me.MarkedForDeletion)) Then
					collectionToSerialize = Me._propertytrustee
				End If
				info.AddValue("_propertytrustee", collectionToSerialize)
				collectionToSerialize = Nothing
				If ((Not Me._propertyleadCollectionViaPropertytrustee Is Nothing) AndAlso (Me._propertyleadCollectionViaPropertytrustee.Count > 0) AndAlso (Not Me.MarkedForDeletion)) Then
					collectionToSerialize = Me._propertyleadCollectionViaPropertytrustee
				End If
				info.AddValue("_propertyleadCollectionViaPropertytrustee", collectionToSerialize)
			End If

			' The base writes its own state after this type's members, so both layers share one
			' SerializationInfo.
			MyBase.GetObjectData(info, context)

		End Sub


		''' <summary> Helper method for testing if original field value is null</summary>
		Public Function TestOriginalFieldValueForNull(ByVal fieldIndex As TrusteeFieldIndex) As Boolean
			' Reads the stored field's null flag. TestCurrentFieldValueForNull asks the entity for
			' its current value instead.
			Return Me.Fields(CInt(fieldIndex)).IsNull
		End Function

		''' <summary> Helper method for testing if current field value is null </summary>
		Public Function TestCurrentFieldValueForNull(ByVal fieldIndex As TrusteeFieldIndex) As Boolean
			Return Me.CheckIfCurrentFieldValueIsNull(CInt(fieldIndex))
		End Function


		''' <summary> Checks if the passed in EntityType enum value represents a type which is in the same inheritance hierarchy as this type.
		''' Type of entity is represented by the enum values. Every Enum value defined represents a certain type in the inheritance tree.
		''' It returns true if the Entity type represented by the 'entityTypeValueToCheck' parameter is in the inheritance hierarchy of this type instance or of this type. </summary>
		<EditorBrowsable(EditorBrowsableState.Never)> _
		Public Overrides Function CheckIfIsSubTypeOf(ByVal typeOfEntity As Integer) As Boolean
			' An integer with no EntityType member becomes its digits as text, not a type name.
			Return (InheritanceInfoProviderSingleton.GetInstance().CheckIfIsSubTypeOf("TrusteeEntity", CType(typeOfEntity, EntityType).ToString()))
		End Function



		''' <summary> Returns a list of all possible relations for this entity.</summary>
		Public Overrides Function GetAllRelations() As List(Of IEntityRelation)
			Return (New TrusteeRelations()).GetAllRelations()
		End Function

		''' <summary> Returns a RelationPredicateBucket object which contains the necessary information to fetch the related entities
		''' of type 'PropertytrusteeEntity' of this entity.</summary>
		Public Overridable Function GetRelationInfoPropertytrustee() As IRelationPredicateBucket
			Dim bucket As IRelationPredicateBucket = New RelationPredicateBucket()
			' Matches Propertytrustee rows whose Trustee field equals this trustee's
			' Propertytrusteeid.
			bucket.PredicateExpression.Add(New FieldCompareValuePredicate(PropertytrusteeFields.Trustee, Nothing, ComparisonOperator.Equal, Me.Propertytrusteeid))
			Return bucket
		End Function

		''' <summary> Returns a RelationPredicateBucket object which contains the necessary information to fetch the related entities
		''' of type 'PropertyleadEntity' of this entity in an m:n relation via 'Propertytrustee'.</summary>
		Public Overridable Function GetRelationInfoPropertyleadCollectionViaPropertytrustee() As IRelationPredicateBucket
			Dim bucket As IRelationPredicateBucket = New RelationPredicateBucket()
			' The alias "Propertytrustee_" must be the same in both joins. That way the second
			' join starts from the intermediate Propertytrustee rows. The lead side has no alias.
			bucket.Relations.Add(Relations.PropertytrusteeEntityUsingTrustee, "__TrusteeEntity__", "Propertytrustee_", JoinHint.None)
			bucket.Relations.Add(PropertytrusteeEntity.Relations.PropertyleadEntityUsingPropertyid, "Propertytrustee_", String.Empty, JoinHint.None)
			bucket.PredicateExpression.Add(New FieldCompareValuePredicate(TrusteeFields.Propertytrusteeid, Nothing, ComparisonOperator.Equal, Me.Propertytrusteeid))
			Return bucket
		End Function


		''' <summary>Creates a new IEntityFields2 object.</summary>
		Protected Overrides Function CreateFields() As IEntityFields2
			' Field layout comes from the TrusteeEntity enum member, the same value
			' LLBLGenProEntityTypeValue returns.
			Return EntityFieldsFactory.CreateEntityFieldsObject(EntityType.TrusteeEntity)
		End Function

		''' <summary>Creates a new IEntityFactory2 object </summary>
		Protected Overrides Function CreateEntityFactory() As IEntityFactory2
			Return EntityFactoryCache2.GetEntityFactory(GetType(TrusteeEntityFactory))
		End Function

		''' <summary> Adds the member collections of this entity to the Queue passed in.</summary>
		Protected Overrides Sub AddToMemberEntityCollectionsQueue(ByVal collectionsQueue As Queue(Of IEntityCollection2))
			' The order is base first, then Propertytrustee, then the lead collection.
			' GetFromMemberEntityCollectionsQueue and CreateMemberEntityCollectionsQueue must use
			' this same order, or the dequeued collections are cast to the wrong element type.
			MyBase.AddToMemberEntityCollectionsQueue(collectionsQueue)
			collectionsQueue.Enqueue(Me._propertytrustee)
			collectionsQueue.Enqueue(Me._propertyleadCollectionViaPropertytrustee)
		End Sub
		''' <summary>Gets the member entity collections queue.</summary>
		Protected Overrides Sub GetFromMemberEntityCollectionsQueue(ByVal collectionsQueue As Queue(Of IEntityCollection2))
			' Dequeues in exactly the order AddToMemberEntityCollectionsQueue enqueued.
			MyBase.GetFromMemberEntityCollectionsQueue(collectionsQueue)
			Me._propertytrustee = CType(collectionsQueue.Dequeue(), EntityCollection(Of PropertytrusteeEntity))
			Me._propertyleadCollectionViaPropertytrustee = CType(collectionsQueue.Dequeue(), EntityCollection(Of PropertyleadEntity))

		End Sub


		''' <summary>Determines whether there are members in this object which should be persisted.</summary>
		''' <returns>true if the object has to persist other objects, false otherwise</returns>
		Protected Overrides Function HasPopulatedMemberEntityCollections() As Boolean
			' A collection counts as populated once it exists, even if it is empty. Reading the
			' Propertytrustee or PropertyleadCollectionViaPropertytrustee property creates it, so
			' that read alone makes this return True.
			If (Not Me._propertytrustee Is Nothing) Then
				Return True
			End If
			If (Not Me._propertyleadCollectionViaPropertytrustee Is Nothing) Then
				Return True
			End If

			Return MyBase.HasPopulatedMemberEntityCollections()
		End Function

		''' <summary>Creates the member collections queue and the required queue.</summary>
		''' <param name="collectionsQueue">Collections queue to fill</param>
		''' <param name="requiredQueue">Required queue, to fill</param>
		Protected Overrides Sub CreateMemberEntityCollectionsQueue(ByVal collectionsQueue As Queue(Of IEntityCollection2), ByVal requiredQueue As Queue(Of Boolean))
			MyBase.CreateMemberEntityCollectionsQueue(collectionsQueue, requiredQueue)

			Dim collectionToAdd As IEntityCollection2 = Nothing
			' The first flag left after the base call is for Propertytrustee and the second is for
			' the lead collection. A False flag enqueues Nothing, so the queue positions stay
			' aligned.
			If (requiredQueue.Dequeue()) Then
				collectionToAdd = New EntityCollection(Of PropertytrusteeEntity)(EntityFactoryCache2.GetEntityFactory(GetType(PropertytrusteeEntityFactory)))
			Else
				collectionToAdd = Nothing
			End If
			collectionsQueue.Enqueue(collectionToAdd)
			If (requiredQueue.Dequeue()) Then
				collectionToAdd = New EntityCollection(Of PropertyleadEntity)(EntityFactoryCache2.GetEntityFactory(GetType(PropertyleadEntityFactory)))
			Else
				collectionToAdd = Nothing
			End If
			collectionsQueue.Enqueue(collectionToAdd)
		End Sub

		''' <summary> Creates an instance implementing ITypeDefaultValue for this type. Default implementation returns an instance of 
		''' TypeDefaultValue, for direct usage of this entity. Implement in derived class if different values are required
		''' for different types in the inheritance chain.</summary>
		''' <returns>Instance of ITypeDefaultValue</returns>
		Protected Overrides Function CreateTypeDefaultValueProvider() As ITypeDefaultValue
			Return New TypeDefaultValue()
		End Function

		''' <summary>Gets all related data objects, prefetched as collections, related to this entity. It does not return data which is 
		''' obtained through other associated data objects. E.g., it returns the collection of OrderDetailEntity objects related to this 
		''' entity in an m:n relation between Order and Product, but not the product entities related to the OrderDetail entities.
		''' Only for testing purposes.</summary>
		''' <returns>A list of IEntityCollection objects, each containing the related entities identified with the name returned in the list with the name.</returns>
		Public Overrides Function GetRelatedData() As Dictionary(Of String, Object)
			Dim toReturn As Dictionary(Of String, Object) = MyBase.GetRelatedData()
			' Dictionary.Add throws if the base dictionary already holds this key. The stored
			' value is Nothing for a collection that was never created.
			toReturn.Add("Propertytrustee", Me._propertytrustee)
			toReturn.Add("PropertyleadCollectionViaPropertytrustee", Me._propertyleadCollectionViaPropertytrustee)
			Return toReturn
		End Function

		''' <summary> Adds the internals to the active context. This is used to when an entity is fetched and has to be added to a context.</summary>
		Protected Overrides Sub AddInternalsToContext()
			' Collections that were never created are skipped. Only existing ones get this
			' entity's context before the base call.
			If (Not Me._propertytrustee Is Nothing) Then
				Me._propertytrustee.ActiveContext = Me.ActiveContext
			End If
			If (Not Me._propertyleadCollectionViaPropertytrustee Is Nothing) Then
				Me._propertyleadCollectionViaPropertytrustee.ActiveContext = Me.ActiveContext
			End If

			MyBase.AddInternalsToContext()
		End Sub

		''' <summary>Initializes all internals to their default values.</summary>
		Protected Overrides Sub InitClassMembers()
			MyBase.InitClassMembers()

			' Resetting to Nothing is enough, because the public getters recreate the collections
			' on first access.
			Me._propertytrustee = Nothing
			Me._propertyleadCollectionViaPropertytrustee = Nothing

		End Sub

		''' <summary>
		''' Each field gets its own empty dictionary, keyed by field name. No type-level custom
		''' properties are added, so CustomProperties stays empty.
		''' </summary>
		Private Shared Sub SetupCustomPropertyHashtables()
			_customProperties = New Dictionary(Of System.String, System.String)()
			_fieldsCustomProperties = New Dictionary(Of String, Dictionary(Of String, String))()

			Dim fieldHashtable As Dictionary(Of System.String, System.String) = Nothing
			fieldHashtable = New Dictionary(Of System.String, System.String)()
			_fieldsCustomProperties.Add("Propertytrusteeid", fieldHashtable)
			fieldHashtable = New Dictionary(Of System.String, System.String)()
			_fieldsCustomProperties.Add("Companyname", fieldHashtable)

		End Sub

		''' <summary> Initializes the class with empty data, as if it is a new Entity. Required entities which don't exist are no longer created
		''' as they conflict in 99% of the cases with data already in the database.</summary>
		Protected Overrides Sub InitClassEmpty(ByVal validator As IValidator, ByVal fields As IEntityFields2)
			' Only the base setup runs. No required related entities are created for a new
			' trustee.
			MyBase.InitClassEmpty(validator, fields)


		End Sub

#Region "Custom Methods"

		''' <summary>
		''' Returns a new TrusteeRelations on every access.
		''' </summary>
		Public Shared Shadows ReadOnly Property Relations() As TrusteeRelations
			Get
				Return New TrusteeRelations()
			End Get
		End Property

		''' <summary> CustomProperties of this entity</summary>
		Public Shared Shadows ReadOnly Property CustomProperties() As Dictionary(Of String, String)
			Get
				Return _customProperties
			End Get
		End Property

		''' <summary> Get related entities of type 'PropertytrusteeEntity'</summary>
		Public Shared ReadOnly Property PrefetchPathPropertytrustee() As IPrefetchPathElement2
			Get
				' "Propertytrustee" is the same name SetRelatedEntityProperty switches on. This is
				' a plain 1:n path with no extra relations.
				Return New PrefetchPathElement2(New EntityCollection(Of PropertytrusteeEntity)(EntityFactoryCache2.GetEntityFactory(GetType(PropertytrusteeEntityFactory))), Relations.PropertytrusteeEntityUsingTrustee, CInt(AlneLio.RealEstate.Data.EntityType.TrusteeEntity), CInt(AlneLio.RealEstate.Data.EntityType.PropertytrusteeEntity), 0, Nothing, Nothing, Nothing, Nothing, "Propertytrustee", SD.LLBLGen.Pro.ORMSupportClasses.RelationType.OneToMany)
			End Get
		End Property

		''' <summary> Get related entities of type 'PropertyleadEntity' via 'Propertytrustee'</summary>
		Public Shared ReadOnly Property PrefetchPathPropertyleadCollectionViaPropertytrustee() As IPrefetchPathElement2
			Get
				Dim relationCollection as IRelationCollection = new RelationCollection() 
				' Relations builds a new TrusteeRelations on each access, so the aliases set here
				' apply to this relation object. "Propertytrustee_" matches the alias used in the
				' relation collection below.
				Dim relation as IEntityRelation = Relations.PropertytrusteeEntityUsingTrustee
				relation.SetAliases(string.Empty,"Propertytrustee_")
				relationCollection.Add(Relations.PropertytrusteeEntityUsingTrustee, "__TrusteeEntity__", "Propertytrustee_", JoinHint.None)
				relationCollection.Add(PropertytrusteeEntity.Relations.PropertyleadEntityUsingPropertyid, "Propertytrustee_", String.Empty, JoinHint.None)
				' The relation collection carries the two-step join to the leads.
				' "PropertyleadCollectionViaPropertytrustee" is the same name
				' SetRelatedEntityProperty switches on.
				Return New PrefetchPathElement2(New EntityCollection(Of PropertyleadEntity)(EntityFactoryCache2.GetEntityFactory(GetType(PropertyleadEntityFactory))), relation, CInt(AlneLio.RealEstate.Data.EntityType.TrusteeEntity), CInt(AlneLio.RealEstate.Data.EntityType.PropertyleadEntity), 0, Nothing, Nothing, relationCollection, Nothing, "PropertyleadCollectionViaPropertytrustee", SD.LLBLGen.Pro.ORMSupportClasses.RelationType.ManyToMany)
			End Get
		End Property

#End Region	

		''' <summary> Returns a dictionary with key-value pairs of public, non-static custom properties for this object.</summary>
		<XmlIgnore()> _
		<Browsable(False)> _
		Public Overrides ReadOnly Property CustomPropertiesOfType() As Dictionary(Of String, String)
			Get
				Return TrusteeEntity.CustomProperties
			End Get
		End Property

		''' <summary> Returns a dictionary with key-value pairs of custom properties for each field for this entity as the value with the fieldname as the key, if there are any entries. Otherwise
		''' it returns an empty dictionary</summary>
		''' <remarks>Only public, non-static properties are returned</remarks>
		Public Shared ReadOnly Property FieldsCustomProperties() As Dictionary(Of String, Dictionary(Of String, String))
			Get
				Return _fieldsCustomProperties
			End Get
		End Property

		''' <summary> Returns a dictionary with key-value pairs of custom properties for each field for this object, if there are any entries. Otherwise
		''' it returns an empty dictionary</summary>
		''' <remarks>Only public, non-static properties are returned</remarks>
		<XmlIgnore()> _
		<Browsable(False)> _
		Public Overrides ReadOnly Property FieldsCustomPropertiesOfType() As Dictionary(Of String, Dictionary(Of String, String))
			Get
				Return TrusteeEntity.FieldsCustomProperties
			End Get
		End Property

		''' <summary>The Propertytrusteeid property of the Entity Trustee<br/><br/></summary>
		Public Overridable Property Propertytrusteeid As System.String
			Get
				Return CType(Me.GetValue(TrusteeFieldIndex.Propertytrusteeid, True), System.String)
			End Get
			Set
				Me.SetValue(TrusteeFieldIndex.Propertytrusteeid, value)
			End Set
		End Property

		''' <summary>The Companyname property of the Entity Trustee<br/><br/></summary>
		Public Overridable Property Companyname As System.String
			Get
				Return CType(Me.GetValue(TrusteeFieldIndex.Companyname, True), System.String)
			End Get
			Set
				Me.SetValue(TrusteeFieldIndex.Companyname, value)
			End Set
		End Property

		''' <summary> Represents the collection of related entities of type PropertytrusteeEntity using a relation of type '1:n'. </summary>
		<TypeContainedAttribute(GetType(PropertytrusteeEntity))> _
		Public Overridable ReadOnly Property Propertytrustee() As EntityCollection(Of PropertytrusteeEntity)
			Get
				' Created lazily on first read. It registers this entity as its owner under
				' "Trustee_".
				If Me._propertytrustee Is Nothing Then
					Me._propertytrustee = New EntityCollection(Of PropertytrusteeEntity)(EntityFactoryCache2.GetEntityFactory(GetType(PropertytrusteeEntityFactory)))
					Me._propertytrustee.SetContainingEntityInfo(Me, "Trustee_")
				End If
				Return Me._propertytrustee
			End Get
		End Property

		''' <summary> Represents the collection of related entities of type PropertyleadEntity via its containing collection. </summary>
		<TypeContainedAttribute(GetType(PropertyleadEntity))> _
		Public Overridable ReadOnly Property PropertyleadCollectionViaPropertytrustee() As EntityCollection(Of PropertyleadEntity)
			Get
				' Created read-only. SetRelatedEntityProperty lifts the flag only for its own Add.
				If Me._propertyleadCollectionViaPropertytrustee Is Nothing Then
					Me._propertyleadCollectionViaPropertytrustee = New EntityCollection(Of PropertyleadEntity)(EntityFactoryCache2.GetEntityFactory(GetType(PropertyleadEntityFactory)))
					Me._propertyleadCollectionViaPropertytrustee.IsReadOnly = True
				End If
				Return Me._propertyleadCollectionViaPropertytrustee
			End Get
		End Property

		''' <summary> Gets the type of the hierarchy this entity is in. </summary>
		<Browsable(False)> _
		<XmlIgnore()> _
		Protected Overrides ReadOnly Property LLBLGenProIsInHierarchyOfType() As InheritanceHierarchyType
			Get
				' Target-per-entity: trustee data lives in its own table and is joined to the
				' contact row for the same entity.
				Return InheritanceHierarchyType.TargetPerEntity
			End Get
		End Property

		''' <summary> Gets whether this entity is a subtype. </summary>
		<XmlIgnore()> _
		<Browsable(False)> _
		Protected Overrides ReadOnly Property LLBLGenProIsSubType() As Boolean
			Get
				' Always True, because Trustee derives from ContactEntity.
				Return True
			End Get
		End Property

		''' <summary> Returns the EntityType enum value for this entity.</summary>
		<Browsable(False)> _
		<XmlIgnore()> _
		Public Overrides ReadOnly Property LLBLGenProEntityTypeValue() As Integer
			Get
				Return CInt(AlneLio.RealEstate.Data.EntityType.TrusteeEntity)
			End Get
		End Property

		''' <summary> Names of the related members of this entity.</summary>
		Public NotInheritable Class MemberNames
			''' <summary>
			''' Lists Contact's inherited relation names plus this type's two. Each string must
			''' equal the name of the related property.
			''' </summary>
			Public Shared ReadOnly Marketing_ As String = "Marketing_"
			Public Shared ReadOnly Buyeroffer As String = "Buyeroffer"
			Public Shared ReadOnly Calllog As String = "Calllog"
			Public Shared ReadOnly Contactlocations As String = "Contactlocations"
			Public Shared ReadOnly Contactreminder As String = "Contactreminder"
			Public Shared ReadOnly Employment As String = "Employment"
			Public Shared ReadOnly File As String = "File"
			Public Shared ReadOnly Letterrecipient As String = "Letterrecipient"
			Public Shared ReadOnly Note As String = "Note"
			Public Shared ReadOnly Propertytrustee As String = "Propertytrustee"
			Public Shared ReadOnly Repairbid As String = "Repairbid"
			Public Shared ReadOnly Residence As String = "Residence"
			Public Shared ReadOnly AreaCollectionViaContactlocations As String = "AreaCollectionViaContactlocations"
			Public Shared ReadOnly LetterscheduleCollectionViaLetterrecipient As String = "LetterscheduleCollectionViaLetterrecipient"
			Public Shared ReadOnly PropertyleadCollectionViaPropertytrustee As String = "PropertyleadCollectionViaPropertytrustee"
			Public Shared ReadOnly PropertyleadCollectionViaBuyeroffer As String = "PropertyleadCollectionViaBuyeroffer"
			Public Shared ReadOnly ReminderCollectionViaContactreminder As String = "ReminderCollectionViaContactreminder"
			Public Shared ReadOnly RepairCollectionViaRepairbid As String = "RepairCollectionViaRepairbid"

			''' <summary>
			''' Private, so the class only holds constants and is never instantiated.
			''' </summary>
			Private Sub New()
			End Sub
		End Class

	End Class
End Namespace
