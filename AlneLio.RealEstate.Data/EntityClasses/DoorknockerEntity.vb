Imports System
Imports System.Collections
Imports System.Collections.Generic
Imports System.ComponentModel
Imports System.Diagnostics
Imports System.Xml.Serialization
Imports System.Runtime.Serialization

Imports SD.LLBLGen.Pro.ORMSupportClasses

Imports AlneLio.RealEstate.Data.FactoryClasses
Imports AlneLio.RealEstate.Data.HelperClasses
Imports AlneLio.RealEstate.Data.RelationClasses


Namespace EntityClasses
	<Serializable()> _
	Public Class DoorknockerEntity
		Inherits ContactEntity

#Region "Class Member Declarations"
		Private WithEvents _doorknockerschedule As EntityCollection(Of DoorknockerscheduleEntity)
		Private WithEvents _propertyleadCollectionViaDoorknockerschedule As EntityCollection(Of PropertyleadEntity)
		Private Shared _customProperties As Dictionary(Of String, String)
		Private Shared _fieldsCustomProperties As Dictionary(Of String, Dictionary(Of String, String))
#End Region

		''' -----------------------------------------------------------------------------
		''' <summary>
		''' CLASS CONSTRUCTOR used to setup the customProperties and fieldsCustomProperties HASHTABLES.
		''' </summary>
		''' -----------------------------------------------------------------------------
		Shared Sub New()
			SetupCustomPropertyHashtables()
		End Sub
		
		''' -----------------------------------------------------------------------------
		''' <summary>
		''' INSTANCE CONSTRUCTOR
		''' </summary>
		''' -----------------------------------------------------------------------------
		Public Sub New()
			' Every constructor sets the same name after the base constructor has run.
			Me.SetName("DoorknockerEntity")
		End Sub

		''' -----------------------------------------------------------------------------
		''' <summary>
		''' INSTANCE CONSTRUCTOR
		''' </summary>
		''' <param name="fields">Fields object. Will be assigned to the fields object of this entity</param>
		''' -----------------------------------------------------------------------------
		Public Sub New(ByVal fields As IEntityFields2)
			MyBase.New(fields)
			Me.SetName("DoorknockerEntity")
		End Sub

		''' -----------------------------------------------------------------------------
		''' <summary>
		''' INSTANCE CONSTRUCTOR
		''' </summary>
		''' <param name="validator">Validator object. Will be assigned to the validator object of this Entity</param>
		''' -----------------------------------------------------------------------------
		Public Sub New(ByVal validator As IValidator)
			MyBase.New(validator)
			Me.SetName("DoorknockerEntity")
		End Sub

		''' -----------------------------------------------------------------------------
		''' <summary>
		''' INSTANCE CONSTRUCTOR
		''' </summary>
		''' <param name="doorknockerid">PK value for Doorknocker which data should be fetched into this Doorknocker object</param>
		''' -----------------------------------------------------------------------------
		Public Sub New(ByVal doorknockerid As System.String)
			MyBase.New(doorknockerid)
			Me.SetName("DoorknockerEntity")
		End Sub

		''' -----------------------------------------------------------------------------
		''' <summary>
		''' INSTANCE CONSTRUCTOR
		''' </summary>
		''' <param name="doorknockerid">PK value for Doorknocker which data should be fetched into this Doorknocker object</param>
		''' <param name="validator">Validator object. Will be assigned to the validator object of this Entity</param>
		''' -----------------------------------------------------------------------------
		Public Sub New(ByVal doorknockerid As System.String, ByVal validator As IValidator)
			MyBase.New(doorknockerid, validator)
			Me.SetName("DoorknockerEntity")
		End Sub

		''' -----------------------------------------------------------------------------
		''' <summary>
		''' CLASS CONSTRUCTOR used for serialization support of this class 
		''' </summary>
		''' -----------------------------------------------------------------------------
		<EditorBrowsable(EditorBrowsableState.Never)> _
		Protected Sub New(ByVal info As SerializationInfo, ByVal context As StreamingContext)
			MyBase.New(info, context)
			' In fast serialization mode no collection keys are read here, and GetObjectData
			' writes them only outside that mode. Both methods must test the same condition or
			' deserialization will look for keys that were never written.
			If SerializationHelper.Optimization = SerializationOptimization.Fast Then
				Return
			End If
			' These keys must match the names written in GetObjectData. A Nothing value here
			' leaves the field empty, and the property getter later creates a fresh collection on
			' first access.
			Me._doorknockerschedule = CType(info.GetValue("_doorknockerschedule", GetType(EntityCollection(Of DoorknockerscheduleEntity))), EntityCollection(Of DoorknockerscheduleEntity))
			Me._propertyleadCollectionViaDoorknockerschedule = CType(info.GetValue("_propertyleadCollectionViaDoorknockerschedule", GetType(EntityCollection(Of PropertyleadEntity))), EntityCollection(Of PropertyleadEntity))
			Me.FixupDeserialization(FieldInfoProviderSingleton.GetInstance())
		End Sub

#Region "Custom entity code"
		
		''' <summary>
		''' INTERNAL USE ONLY - only for our own use, prevent leakage
		''' </summary>
		Protected Overrides Sub PerformDesyncSetupFKFieldChange(ByVal fieldIndex As Integer)
			Dim typedIndex As DoorknockerFieldIndex = CType(fieldIndex, DoorknockerFieldIndex)

			MyBase.PerformDesyncSetupFKFieldChange(fieldIndex)
		End Sub

		''' <summary>
		''' INTERNAL only used for prefetch path fetches. 
		''' </summary>
		<EditorBrowsable(EditorBrowsableState.Never)> _
		Public Overrides Sub SetRelatedEntityProperty(ByVal propertyName As String, ByVal entity As IEntity2)
			Select Case propertyName
				Case "Doorknockerschedule"
					' Adding through the property creates the collection on first use. It also
					' registers this entity as its containing entity.
					CType(Me.Doorknockerschedule, EntityCollection(Of DoorknockerscheduleEntity)).Add(CType(entity, DoorknockerscheduleEntity))
				Case "PropertyleadCollectionViaDoorknockerschedule"
					' This collection is read-only everywhere else. Within this class only this
					' branch lifts the flag, for a single Add, and then sets it back.
					Me.PropertyleadCollectionViaDoorknockerschedule.IsReadOnly = False
					Me.PropertyleadCollectionViaDoorknockerschedule.Add(CType(entity, PropertyleadEntity))
					Me.PropertyleadCollectionViaDoorknockerschedule.IsReadOnly = True
				Case Else
					MyBase.SetRelatedEntityProperty(propertyName, entity)
			End Select
		End Sub

		''' <summary>
		''' INTERNAL only used for prefetch path fetches
		''' </summary>
		<EditorBrowsable(EditorBrowsableState.Never)> _
		Protected Overrides Function CheckOneWayRelations(ByVal propertyName As String) As Boolean
			Dim oneWayRelations As Integer = 0
			If propertyName = Nothing Then
				' oneWayRelations never leaves 0, so the result always equals the base class
				' answer. The base check still runs because Or does not short-circuit.
				Return oneWayRelations > 0 Or MyBase.CheckOneWayRelations(Nothing)
			Else
				Return MyBase.CheckOneWayRelations(propertyName)
			End If
		End Function

		''' <summary>
		''' INTERNAL only used for prefetch path fetches
		''' </summary>
		<EditorBrowsable(EditorBrowsableState.Never)> _
		Public Overrides Sub SetRelatedEntity(ByVal relatedEntity As IEntity2, ByVal fieldName As String)
			Select Case fieldName
				Case "Doorknockerschedule"
					' Only the schedule relation can be set directly. The property-lead collection
					' is reached through schedules, so that name falls through to the base class.
					Me.Doorknockerschedule.Add(DirectCast(relatedEntity, DoorknockerscheduleEntity))
					Me.OnRelatedEntitySet(relatedEntity, fieldName)
				Case Else
					MyBase.SetRelatedEntity(relatedEntity, fieldName)
			End Select
		End Sub

		''' <summary>
		''' INTERNAL only used for prefetch path fetches
		''' </summary>
		<EditorBrowsable(EditorBrowsableState.Never)> _
		Public Overrides Sub UnsetRelatedEntity(ByVal relatedEntity As IEntity2, ByVal fieldName As String, ByVal signalRelatedEntityManyToOne As Boolean)
			Select Case fieldName
				Case "Doorknockerschedule"
					' The removal runs before OnRelatedEntityUnset, so handlers see the collection
					' without the entity.
					MyBase.PerformRelatedEntityRemoval(Me.Doorknockerschedule, relatedEntity, signalRelatedEntityManyToOne)
					Me.OnRelatedEntityUnset(relatedEntity, fieldName)
				Case Else
					MyBase.UnsetRelatedEntity(relatedEntity, fieldName, signalRelatedEntityManyToOne)
			End Select
		End Sub

		''' <summary>	
		''' Gets all related data objects, hooked up using a relation. Only one level deep elements which are directly 
		''' related are returned. Recursive related elements are not returned. 
		''' </summary>
		''' <returns></returns>
		Public Overrides Function GetDependingRelatedEntities() As System.Collections.Generic.List(Of IEntity2)
			Dim toReturn As New List(Of IEntity2)()
			' This type adds no related entities of its own, so only the base class entries are
			' returned. A new list is built on every call.
			toReturn.AddRange(MyBase.GetDependingRelatedEntities())
			Return toReturn
		End Function

		''' <summary>	
		''' Gets all related data objects, hooked up using a relation. Only one level deep elements which are directly 
		''' related are returned. Recursive related elements are not returned.
		''' </summary>
		''' <returns></returns>
		Public Overrides Function GetDependentRelatedEntities() As System.Collections.Generic.List(Of IEntity2)
			Dim toReturn As New List(Of IEntity2)()
			toReturn.AddRange(MyBase.GetDependentRelatedEntities())
			Return toReturn
		End Function

		''' <summary>
		''' Returns all related member entity collections, so collections of entities which are directly 
		''' related as a single collection
		''' </summary>
		''' <returns></returns>
		Public Overrides Function GetMemberEntityCollections() As System.Collections.Generic.List(Of IEntityCollection2)
			Dim toReturn As New List(Of IEntityCollection2)()
			' Reading the property creates the schedule collection if needed, so this entry is
			' never Nothing. The read-only property-lead collection is not listed.
			toReturn.Add(Me.Doorknockerschedule)
			toReturn.AddRange(MyBase.GetMemberEntityCollections())
			Return toReturn
		End Function

		''' <summary>
		''' INTERNAL USE ONLY
		''' </summary>
		<EditorBrowsable(EditorBrowsableState.Never)> _
		Public Overrides Function GetInheritanceInfo() As IInheritanceInfo
			Return InheritanceInfoProviderSingleton.GetInstance().GetInheritanceInfo("DoorknockerEntity", False)
		End Function

		''' <summary>
		''' INTERNAL. Used by DataAccessAdapter to create filters for concrete classes in a Type Hierarchy, when retrieving
		''' hierarchical types. 
		''' </summary>
		''' <returns>IPredicateExpression instance ready to use or Nothing if no filter is required.</returns>
		Public Shared Function GetEntityTypeFilter() As IPredicateExpression
			Return InheritanceInfoProviderSingleton.GetInstance().GetEntityTypeFilter("DoorknockerEntity", False)
		End Function

		''' <summary>
		''' INTERNAL. Used by DataAccessAdapter to create filters for concrete classes in a Type Hierarchy, when retrieving
		''' hierarchical types. 
		''' </summary>
		''' <param name="negate">When set to true, it will return a filter which excludes the current type</param>
		''' <returns>IPredicateExpression instance ready to use or Nothing if no filter is required.</returns>
		Public Shared Function GetEntityTypeFilter(ByVal negate As Boolean) As IPredicateExpression
			Return InheritanceInfoProviderSingleton.GetInstance().GetEntityTypeFilter("DoorknockerEntity", negate)
		End Function

		''' <summary>
		''' Populates the serialization information for this class 
		''' </summary>
		''' <param name="info">Serialization Information</param>
		''' <param name="context">Streaming Context</param>
		Public Overrides Sub GetObjectData(ByVal info As SerializationInfo, ByVal context As StreamingContext)
			If SerializationHelper.Optimization <> SerializationOptimization.Fast Then
				Dim toSerialize As IEntity2
				Dim collectionToSerialize As IEntityCollection2 = Nothing

				toSerialize = Nothing

				collectionToSerialize = Nothing
				' A collection is written only when it exists, holds at least one entity and this
				' entity is not marked for deletion. Otherwise Nothing is stored, so the key is
				' always present for the deserialization constructor.
				If Not Me._doorknockerschedule Is Nothing AndAlso Me._doorknockerschedule.Count > 0 AndAlso Not Me.MarkedForDeletion Then
					collectionToSerialize = Me._doorknockerschedule
				End If
				info.AddValue("_doorknockerschedule", collectionToSerialize)

				collectionToSerialize = Nothing
				If Not Me._propertyleadCollectionViaDoorknockerschedule Is Nothing AndAlso Me._propertyleadCollectionViaDoorknockerschedule.Count > 0 AndAlso Not Me.MarkedForDeletion Then
					collectionToSerialize = Me._propertyleadCollectionViaDoorknockerschedule
				End If
				info.AddValue("_propertyleadCollectionViaDoorknockerschedule", collectionToSerialize)
			End If

			' The base class data is written in every mode, including fast mode where this class
			' writes nothing.
			MyBase.GetObjectData(info, context)
		End Sub

		''' <summary>Determines whether the original field with the field index specified is null or has a null value assigned. It does look at the type of the field, and will return the appropriate value to check for. Should only be used for testing if a field is null, not to retrieve the original value of the field, use the Fields indexer.</summary>
		''' <param name="fieldIndex">Index of the field.</param>
		''' <returns>true if original field value is null, false otherwise</returns>
		Public Function TestOriginalFieldValueForNull(ByVal fieldIndex As DoorknockerFieldIndex) As Boolean
			Return Me.Fields(CInt(fieldIndex)).IsNull
		End Function

		''' <summary>Determines whether the field with the field index specified is null or has a null value assigned. It does look at the type of the field, and will return the appropriate value to check for. Should only be used for testing if a field is null, not to retrieve the value of the field, use the Fields indexer.</summary>
		''' <param name="fieldIndex">Index of the field.</param>
		''' <returns>true if field value is null, false otherwise</returns>
		Public Function TestCurrentFieldValueForNull(ByVal fieldIndex As DoorknockerFieldIndex) As Boolean
			Return Me.CheckIfCurrentFieldValueIsNull(CInt(fieldIndex))
		End Function

		''' <summary>
		''' INTERNAL USE ONLY
		''' </summary>
		<EditorBrowsable(EditorBrowsableState.Never)> _
		Public Overrides Function CheckIfIsSubTypeOf(ByVal typeOfEntity As Integer) As Boolean
			' Converts the integer to its EntityType name for the lookup. A value outside the enum
			' turns into its digits instead of a name.
			Return InheritanceInfoProviderSingleton.GetInstance().CheckIfIsSubTypeOf("DoorknockerEntity", CType(typeOfEntity, EntityType).ToString())
		End Function

		''' <summary>
		''' INTERNAL method, used by code auditing and save action queue logic. Executes the list of relations the 
		''' given entity has with this entity, as a FK holder. 
		''' </summary>
		''' <returns></returns>
		Public Overrides Function GetAllRelations() As System.Collections.Generic.List(Of IEntityRelation)
			Return (New DoorknockerRelations()).GetAllRelations()
		End Function

#Region "Custom entity code with Custom relations"

		''' <summary>
		''' Creates the relation info required by a prefetch path element for fetching related entities to be used as a 
		''' case / switch in a prefetch path where a collection of entity types is expected. Default implementation returns 
		''' an empty bucket. However, this method should be overridden by deriving classes to define the relatinfo 
		''' to be followed at runtime.
		''' </summary>
		''' <returns></returns>
		Public Overridable Function GetRelationInfoDoorknockerschedule() As IRelationPredicateBucket
			Dim toReturn As IRelationPredicateBucket = New RelationPredicateBucket()
			' Matches schedules whose Doorknocker field equals this entity's Doorknockerid.
			toReturn.PredicateExpression.Add(New FieldCompareValuePredicate(DoorknockerscheduleFields.Doorknocker, Nothing, ComparisonOperator.Equal, Me.Doorknockerid))

			Return toReturn
		End Function

		''' <summary>
		''' Creates the relation info required by a prefetch path element for fetching related entities to be used as a 
		''' case / switch in a prefetch path where a collection of entity types is expected. Default implementation returns 
		''' an empty bucket. However, this method should be overridden by deriving classes to define the relatinfo 
		''' to be followed at runtime.
		''' </summary>
		''' <returns></returns>
		Public Overridable Function GetRelationInfoPropertyleadCollectionViaDoorknockerschedule() As IRelationPredicateBucket
			Dim toReturn As IRelationPredicateBucket = New RelationPredicateBucket()

			' The alias strings chain the two joins. "__DoorknockerEntity__" joins to schedules
			' aliased "Doorknockerschedule_", and that alias joins on to property leads, which
			' have no alias. Both Add calls must use the same middle alias.
			toReturn.Relations.Add(DoorknockerEntity.Relations.DoorknockerscheduleEntityUsingDoorknocker, "__DoorknockerEntity__", "Doorknockerschedule_", JoinHint.None)
			toReturn.Relations.Add(DoorknockerscheduleEntity.Relations.PropertyleadEntityUsingProperty, "Doorknockerschedule_", String.Empty, JoinHint.None)

			' The filter targets the doorknocker side of the join, so only leads reached through
			' this entity's schedules are returned.
			toReturn.PredicateExpression.Add(New FieldCompareValuePredicate(DoorknockerFields.Doorknockerid, Nothing, ComparisonOperator.Equal, Me.Doorknockerid, "__DoorknockerEntity__"))

			Return toReturn
		End Function

#End Region

		''' <summary>
		''' Creates entity fields object for this entity. Used in constructor to setup this entity in a polymorphic scenario.
		''' </summary>
		Protected Overrides Function CreateFields() As IEntityFields2
			' Builds the field set for EntityType.DoorknockerEntity, which keeps the three fields
			' Doorknockerid, Repid and Password.
			Return EntityFieldsFactory.CreateEntityFieldsObject(EntityType.DoorknockerEntity)
		End Function

		''' <summary>
		''' Creates a new instance of the factory related to this entity
		''' </summary>
		Protected Overrides Function CreateEntityFactory() As IEntityFactory2
			Return EntityFactoryCache2.GetEntityFactory(GetType(DoorknockerEntityFactory))
		End Function

		''' <summary>
		''' Adds the member collections to the collections queue (base first)
		''' </summary>
		Protected Overrides Sub AddToMemberEntityCollectionsQueue(ByVal collectionsQueue As Queue(Of IEntityCollection2))
			MyBase.AddToMemberEntityCollectionsQueue(collectionsQueue)
			' The enqueue order here must mirror GetFromMemberEntityCollectionsQueue and
			' CreateMemberEntityCollectionsQueue. A Nothing member is still enqueued so every slot
			' keeps its position.
			collectionsQueue.Enqueue(Me._doorknockerschedule)
			collectionsQueue.Enqueue(Me._propertyleadCollectionViaDoorknockerschedule)
		End Sub

		''' <summary>
		''' Gets the member collections queue from the queue (base first)
		''' </summary>
		Protected Overrides Sub GetFromMemberEntityCollectionsQueue(ByVal collectionsQueue As Queue(Of IEntityCollection2))
			MyBase.GetFromMemberEntityCollectionsQueue(collectionsQueue)
			' Dequeues in exactly the order AddToMemberEntityCollectionsQueue enqueued: the base
			' members first, then schedules, then property leads. Swapping either side hands a
			' collection to the wrong field and the CType throws.
			Me._doorknockerschedule = CType(collectionsQueue.Dequeue(), EntityCollection(Of DoorknockerscheduleEntity))
			Me._propertyleadCollectionViaDoorknockerschedule = CType(collectionsQueue.Dequeue(), EntityCollection(Of PropertyleadEntity))
		End Sub

		''' <summary>
		''' Determines whether the entity has populated member collections
		''' </summary>
		Protected Overrides Function HasPopulatedMemberEntityCollections() As Boolean
			' A collection counts as populated as soon as it exists, even when empty. Reading
			' either property creates it, so a single read makes this True.
			If Not Me._doorknockerschedule Is Nothing Then
				Return True
			End If
			If Not Me._propertyleadCollectionViaDoorknockerschedule Is Nothing Then
				Return True
			End If
			Return MyBase.HasPopulatedMemberEntityCollections()
		End Function

		''' <summary>
		''' Creates the member collections queue
		''' </summary>
		Protected Overrides Sub CreateMemberEntityCollectionsQueue(ByVal collectionsQueue As Queue(Of IEntityCollection2), ByVal requiredQueue As Queue(Of Boolean))
			MyBase.CreateMemberEntityCollectionsQueue(collectionsQueue, requiredQueue)
			Dim toAdd As IEntityCollection2 = Nothing
			' requiredQueue holds one Boolean per collection in the same order as the collections
			' queue, base entries first. A False still enqueues Nothing so the following slots
			' stay aligned.
			If requiredQueue.Dequeue() Then
				toAdd = New EntityCollection(Of DoorknockerscheduleEntity)(EntityFactoryCache2.GetEntityFactory(GetType(DoorknockerscheduleEntityFactory)))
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

		''' <summary>
		''' Creates the ITypeDefaultValue instance used to provide default values for value types which aren't of type nullable(of T)
		''' </summary>
		Protected Overrides Function CreateTypeDefaultValueProvider() As ITypeDefaultValue
			Return New TypeDefaultValue()
		End Function

		''' <summary>
		''' Gets all related data objects, stored by name. The name is the field name mapped onto the relation for that particular data element. 
		''' </summary>
		Public Overrides Function GetRelatedData() As Dictionary(Of String, Object)
			Dim toReturn As Dictionary(Of String, Object) = MyBase.GetRelatedData()
			' Dictionary.Add throws on a duplicate key, so these names must not clash with any the
			' base class has already added. Either value is Nothing when that collection was never
			' created.
			toReturn.Add("Doorknockerschedule", Me._doorknockerschedule)
			toReturn.Add("PropertyleadCollectionViaDoorknockerschedule", Me._propertyleadCollectionViaDoorknockerschedule)
			Return toReturn
		End Function

		''' <summary>
		''' Adds the internals to the active context.
		''' </summary>
		Protected Overrides Sub AddInternalsToContext()
			If Not Me._doorknockerschedule Is Nothing Then
				' Collections that were never created are skipped. One created later does not
				' receive the context here.
				Me._doorknockerschedule.ActiveContext = MyBase.ActiveContext
			End If
			If Not Me._propertyleadCollectionViaDoorknockerschedule Is Nothing Then
				Me._propertyleadCollectionViaDoorknockerschedule.ActiveContext = MyBase.ActiveContext
			End If
			MyBase.AddInternalsToContext()
		End Sub

		''' <summary>
		''' Initializes the class members
		''' </summary>
		Protected Overrides Sub InitClassMembers()
			MyBase.InitClassMembers()
			' Both collections start as Nothing, and their property getters create them on first
			' access.
			Me._doorknockerschedule = Nothing
			Me._propertyleadCollectionViaDoorknockerschedule = Nothing
		End Sub

#End Region

#Region "Custom Property Hashtable Setup"
		''' <summary>
		''' Initializes the hashtables for the entity type and entity field custom properties. 
		''' </summary>
		Private Shared Sub SetupCustomPropertyHashtables()
			' Runs once, from the shared constructor. The type-level dictionary stays empty, and
			' each of the three field names gets its own empty dictionary.
			_customProperties = New Dictionary(Of String, String)()
			_fieldsCustomProperties = New Dictionary(Of String, Dictionary(Of String, String))()
			
			Dim fieldHashtable As Dictionary(Of String, String) = Nothing
			
			fieldHashtable = New Dictionary(Of String, String)()
			_fieldsCustomProperties.Add("Doorknockerid", fieldHashtable)
			fieldHashtable = New Dictionary(Of String, String)()
			_fieldsCustomProperties.Add("Repid", fieldHashtable)
			fieldHashtable = New Dictionary(Of String, String)()
			_fieldsCustomProperties.Add("Password", fieldHashtable)
		End Sub
#End Region
		
#Region "Entity Relation static construct for PrefetchPaths"

		''' <summary>
		''' Initializes the class with empty data, as if it is a new Entity.
		''' </summary>
		Protected Overrides Sub InitClassEmpty(ByVal validator As IValidator, ByVal fields As IEntityFields2)
			MyBase.InitClassEmpty(validator, fields)
		End Sub

		<System.Diagnostics.CodeAnalysis.SuppressMessage("Microsoft.Performance", "CA1811:AvoidUncalledPrivateCode")> _
		Public Shared ReadOnly Property Relations() As AlneLio.RealEstate.Data.RelationClasses.DoorknockerRelations
			Get
				' A new relations object is returned on every access.
				Return New AlneLio.RealEstate.Data.RelationClasses.DoorknockerRelations()
			End Get
		End Property

		<System.Diagnostics.CodeAnalysis.SuppressMessage("Microsoft.Performance", "CA1811:AvoidUncalledPrivateCode")> _
		Public Shared ReadOnly Property CustomProperties() As Dictionary(Of String, String)
			Get
				Return _customProperties
			End Get
		End Property


		<System.Diagnostics.CodeAnalysis.SuppressMessage("Microsoft.Performance", "CA1811:AvoidUncalledPrivateCode")> _
		Public Shared ReadOnly Property PrefetchPathDoorknockerschedule() As IPrefetchPathElement2
			Get
				' The first number, 23, equals LLBLGenProEntityTypeValue. A new collection is
				' built on every access, so separate prefetch paths never share one.
				Return New PrefetchPathElement2(New EntityCollection(Of DoorknockerscheduleEntity)(EntityFactoryCache2.GetEntityFactory(GetType(DoorknockerscheduleEntityFactory))), Relations.DoorknockerscheduleEntityUsingDoorknocker, CInt(AlneLio.RealEstate.Data.EntityType.DoorknockerEntity), CInt(AlneLio.RealEstate.Data.EntityType.DoorknockerscheduleEntity), 0, Nothing, Nothing, Nothing, Nothing, "Doorknockerschedule", SD.LLBLGen.Pro.ORMSupportClasses.RelationType.OneToMany)
			End Get
		End Property

		<System.Diagnostics.CodeAnalysis.SuppressMessage("Microsoft.Performance", "CA1811:AvoidUncalledPrivateCode")> _
		Public Shared ReadOnly Property PrefetchPathPropertyleadCollectionViaDoorknockerschedule() As IPrefetchPathElement2
			Get
				Dim relationToUse As IEntityRelation = Nothing
				Dim relationMember As IRelationCollection = New RelationCollection()
				
				relationToUse = Relations.DoorknockerscheduleEntityUsingDoorknocker
				' relationToUse carries the aliases used when the prefetch element follows the
				' relation. relationMember gets its own entries with the same alias chain as
				' GetRelationInfoPropertyleadCollectionViaDoorknockerschedule.
				relationToUse.SetAliases(String.Empty, "Doorknockerschedule_")
				relationMember.Add(Relations.DoorknockerscheduleEntityUsingDoorknocker, "__DoorknockerEntity__", "Doorknockerschedule_", JoinHint.None)
				relationMember.Add(DoorknockerscheduleEntity.Relations.PropertyleadEntityUsingProperty, "Doorknockerschedule_", String.Empty, JoinHint.None)
				' The first number, 23, is this entity's LLBLGenProEntityTypeValue. The path is
				' ManyToMany because leads are reached through the schedule join.
				Return New PrefetchPathElement2(New EntityCollection(Of PropertyleadEntity)(EntityFactoryCache2.GetEntityFactory(GetType(PropertyleadEntityFactory))), relationToUse, CInt(AlneLio.RealEstate.Data.EntityType.DoorknockerEntity), CInt(AlneLio.RealEstate.Data.EntityType.PropertyleadEntity), 0, Nothing, Nothing, relationMember, Nothing, "PropertyleadCollectionViaDoorknockerschedule", SD.LLBLGen.Pro.ORMSupportClasses.RelationType.ManyToMany)
			End Get
		End Property

#End Region

		<System.Xml.Serialization.XmlIgnore()>  _
		<System.ComponentModel.Browsable(False)>  _
		Public Overrides ReadOnly Property CustomPropertiesOfType() As Dictionary(Of String, String)
			Get
				Return CustomProperties
			End Get
		End Property

		<System.Diagnostics.CodeAnalysis.SuppressMessage("Microsoft.Performance", "CA1811:AvoidUncalledPrivateCode")> _
		Public Shared ReadOnly Property FieldsCustomProperties() As Dictionary(Of String, Dictionary(Of String, String))
			Get
				Return _fieldsCustomProperties
			End Get
		End Property

		<System.ComponentModel.Browsable(False)>  _
		<System.Xml.Serialization.XmlIgnore()>  _
		Public Overrides ReadOnly Property FieldsCustomPropertiesOfType() As Dictionary(Of String, Dictionary(Of String, String))
			Get
				Return FieldsCustomProperties
			End Get
		End Property

#Region "Class Property Declarations"
		Public Overridable Property Doorknockerid() As System.String
			Get
				Return CType(Me.GetValue(CInt(DoorknockerFieldIndex.Doorknockerid), True), System.String)
			End Get
			Set(ByVal value As System.String)
				Me.SetValue(CInt(DoorknockerFieldIndex.Doorknockerid), value)
			End Set
		End Property

		Public Overridable Property Repid() As System.String
			Get
				Return CType(Me.GetValue(CInt(DoorknockerFieldIndex.Repid), True), System.String)
			End Get
			Set(ByVal value As System.String)
				Me.SetValue(CInt(DoorknockerFieldIndex.Repid), value)
			End Set
		End Property

		Public Overridable Property Password() As System.String
			Get
				Return CType(Me.GetValue(CInt(DoorknockerFieldIndex.Password), True), System.String)
			End Get
			Set(ByVal value As System.String)
				Me.SetValue(CInt(DoorknockerFieldIndex.Password), value)
			End Set
		End Property
	
		<TypeContainedAttribute(GetType(DoorknockerscheduleEntity))>  _
		Public Overridable ReadOnly Property Doorknockerschedule() As EntityCollection(Of DoorknockerscheduleEntity)
			Get
				' Created lazily and registered with this entity as its container under the member
				' name "Doorknocker_".
				If Me._doorknockerschedule Is Nothing Then
					Me._doorknockerschedule = New EntityCollection(Of DoorknockerscheduleEntity)(EntityFactoryCache2.GetEntityFactory(GetType(DoorknockerscheduleEntityFactory)))
					Me._doorknockerschedule.SetContainingEntityInfo(Me, "Doorknocker_")
				End If
				Return Me._doorknockerschedule
			End Get
		End Property

		<TypeContainedAttribute(GetType(PropertyleadEntity))>  _
		Public Overridable ReadOnly Property PropertyleadCollectionViaDoorknockerschedule() As EntityCollection(Of PropertyleadEntity)
			Get
				If Me._propertyleadCollectionViaDoorknockerschedule Is Nothing Then
					Me._propertyleadCollectionViaDoorknockerschedule = New EntityCollection(Of PropertyleadEntity)(EntityFactoryCache2.GetEntityFactory(GetType(PropertyleadEntityFactory)))
					' Created read-only. Within this class entries are added only through
					' SetRelatedEntityProperty during prefetch fetches.
					Me._propertyleadCollectionViaDoorknockerschedule.IsReadOnly = True
				End If
				Return Me._propertyleadCollectionViaDoorknockerschedule
			End Get
		End Property

		''' <summary>
		''' Gets the type of the hierarchy this entity is in.
		''' </summary>
		<System.ComponentModel.Browsable(False)>  _
		<System.Xml.Serialization.XmlIgnore()>  _
		Protected Overrides ReadOnly Property LLBLGenProIsInHierarchyOfType() As InheritanceHierarchyType
			Get
				Return InheritanceHierarchyType.TargetPerEntity
			End Get
		End Property

		''' <summary>
		''' Gets a value indicating whether this entity is a subtype
		''' </summary>
		<System.Xml.Serialization.XmlIgnore()>  _
		<System.ComponentModel.Browsable(False)>  _
		Protected Overrides ReadOnly Property LLBLGenProIsSubType() As Boolean
			Get
				' This type sits below ContactEntity in a target-per-entity hierarchy.
				Return True
			End Get
		End Property

		''' <summary>
		''' Returns the EntityType value for this entity.
		''' </summary>
		<System.ComponentModel.Browsable(False)>  _
		<System.Xml.Serialization.XmlIgnore()>  _
		Public Overrides ReadOnly Property LLBLGenProEntityTypeValue() As Integer
			Get
				' This same value, 23, is passed as the first number to both prefetch path
				' elements.
				Return 23
			End Get
		End Property
#End Region

		''' <summary>
		''' MemberNames class declaration, holding the names of the members in this entity which are relevant for O/R mapping and entity fetching or query support. 
		''' </summary>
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
			''' <summary>Member name Doorknockerschedule</summary>
			Public Shared ReadOnly Doorknockerschedule As String = "Doorknockerschedule"
			''' <summary>Member name Employment</summary>
			Public Shared ReadOnly Employment As String = "Employment"
			''' <summary>Member name File</summary>
			Public Shared ReadOnly File As String = "File"
			''' <summary>Member name Letterrecipient</summary>
			Public Shared ReadOnly Letterrecipient As String = "Letterrecipient"
			''' <summary>Member name Note</summary>
			Public Shared ReadOnly Note As String = "Note"
			''' <summary>Member name Repairbid</summary>
			Public Shared ReadOnly Repairbid As String = "Repairbid"
			''' <summary>Member name Residence</summary>
			Public Shared ReadOnly Residence As String = "Residence"
			''' <summary>Member name AreaCollectionViaContactlocations</summary>
			Public Shared ReadOnly AreaCollectionViaContactlocations As String = "AreaCollectionViaContactlocations"
			''' <summary>Member name LetterscheduleCollectionViaLetterrecipient</summary>
			Public Shared ReadOnly LetterscheduleCollectionViaLetterrecipient As String = "LetterscheduleCollectionViaLetterrecipient"
			''' <summary>Member name PropertyleadCollectionViaDoorknockerschedule</summary>
			Public Shared ReadOnly PropertyleadCollectionViaDoorknockerschedule As String = "PropertyleadCollectionViaDoorknockerschedule"
			''' <summary>Member name PropertyleadCollectionViaBuyeroffer</summary>
			Public Shared ReadOnly PropertyleadCollectionViaBuyeroffer As String = "PropertyleadCollectionViaBuyeroffer"
			''' <summary>Member name ReminderCollectionViaContactreminder</summary>
			Public Shared ReadOnly ReminderCollectionViaContactreminder As String = "ReminderCollectionViaContactreminder"
			''' <summary>Member name RepairCollectionViaRepairbid</summary>
			Public Shared ReadOnly RepairCollectionViaRepairbid As String = "RepairCollectionViaRepairbid"

			Private Sub New()
			End Sub
		End Class

	End Class

End Namespace
