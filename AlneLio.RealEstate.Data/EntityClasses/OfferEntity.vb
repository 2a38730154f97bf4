Imports System
Imports System.Collections.Generic
Imports System.Collections.ObjectModel
Imports System.ComponentModel
Imports System.Runtime.Serialization
Imports System.Xml.Serialization
Imports SD.LLBLGen.Pro.ORMSupportClasses
Imports SD.LLBLGen.Pro.DQE.Firebird
Imports AlneLio.RealEstate.Data.HelperClasses
Imports AlneLio.RealEstate.Data.RelationClasses
Imports AlneLio.RealEstate.Data.FactoryClasses
Imports AlneLio.RealEstate.Data.CollectionClasses

Namespace EntityClasses
	''' <summary>Entity class which represents the entity 'Offer'.<br/><br/>
	''' </summary>
	<Serializable()> _
	Public Class OfferEntity
		Inherits CommonEntityBase
		
#Region "Class Member Declarations"
		Private Shared _customProperties As Dictionary(Of String, String)
		Private Shared _fieldsCustomProperties As Dictionary(Of String, Dictionary(Of String, String))
#End Region
	
		''' <summary> Static constructor which will set the custom properties and field custom properties.</summary>
		Shared Sub New()
			SetupCustomPropertyHashtables()
		End Sub 
		''' <summary>Creates a new OfferEntity object.</summary> 
		Public Sub New()
			
			' The name given to the base class must match the one used for inheritance lookups
			' below.
			MyBase.New("OfferEntity")
			InitClassEmpty(Nothing, CreateFields())
		End Sub

		''' <summary>Creates a new OfferEntity object</summary>
		''' <param name="fields">Fields object to set as the fields for this entity</param>
		Public Sub New(ByVal fields As IEntityFields2)
			MyBase.New("OfferEntity")
			' Only this constructor also calls SetName. Whether the key, timestamp and
			' discriminator get set depends on the state of the fields passed in.
			Me.SetName("OfferEntity")
			InitClassEmpty(Nothing, fields)

		End Sub
		
		''' <summary>Creates a new OfferEntity object</summary>
		''' <param name="validator">The custom validator object for this OfferEntity</param>
		Public Sub New(validator As IValidator)
			MyBase.New("OfferEntity")
			InitClassEmpty(validator, CreateFields())
		End Sub

		''' <summary>Creates a new OfferEntity object with the given primary key value</summary>
		Public Sub New(purchaseofferid As String)
			MyBase.New("OfferEntity")
			InitClassEmpty(Nothing, CreateFields())
			' This assignment must come after InitClassEmpty, which has already put a fresh GUID
			' in Purchaseofferid. Setting the key here replaces that GUID with the caller's value.
			Me.Purchaseofferid = purchaseofferid
		End Sub
		
		''' <summary>Creates a new OfferEntity object with the given primary key value</summary>
		Public Sub New(purchaseofferid As String, validator As IValidator)
			MyBase.New("OfferEntity")
			InitClassEmpty(validator, CreateFields())
			Me.Purchaseofferid = purchaseofferid			
		End Sub

		''' <summary> Protected Sub New to support deserialization of this entity</summary>
		''' <param name="info">Serialization info object.</param>
		''' <param name="context">Serialization context.</param>
		<EditorBrowsable(System.ComponentModel.EditorBrowsableState.Never)> _
		Protected Sub New(info as SerializationInfo, context as StreamingContext)
			MyBase.New(info, context)
	
			' With Fast optimization the base class restores the entity itself, so the fix-up is
			' done only for the other modes.
			if(SerializationHelper.Optimization <> SerializationOptimization.Fast) then
				Me.FixupDeserialization(FieldInfoProviderSingleton.GetInstance())
			end if
		end sub

		''' <summary>Performs the desync setup when a FK field value is changed and the referenced entity is already loaded in memory.</summary>
		''' <param name="fieldIndex">FieldIndex of the field which has been changed</param>
		Protected Overrides Sub PerformDesyncSetupFKFieldChange(fieldIndex As Integer)

			Dim activeFieldIndex As OfferFieldIndex = CType(fieldIndex, OfferFieldIndex)
			' This entity has no FK fields needing desync work, so everything is left to the base
			' class.
			MyBase.PerformDesyncSetupFKFieldChange(fieldIndex)
		End Sub
	
		''' <summary>Method which will set a property on a related entity in this object. It will search through the Fields to find a field which maps on the 
		''' passed in property name. Will set it as a related entity so the loaded related entities collection will be updated as well.</summary>
		''' <param name="propertyName">Name of the navigator to set the related entity into (if field found)</param>
		''' <param name="entity">Entity to set as a related entity</param>
		<EditorBrowsable(System.ComponentModel.EditorBrowsableState.Never)> _
		Public Overrides Sub SetRelatedEntityProperty(propertyName As String, entity As IEntity2)
			' This entity has no navigators, so every name falls through and nothing is set. An
			' unknown name is ignored rather than raising an error.
			Select Case propertyName
				Case Else
			End Select
		End Sub
	
		''' <summary>Overriden version so the code can be customized. It enables the code to check whether a set related entity action will result in a loop of related entities which are already
		''' serialized. A one way relation to a parent entity will result in true when the parent entity is being serialized, otherwise it will call the base HasSerializationLoop call. 
		''' Is called by CheckCyclicRelations(), which is called when an entity is added to the collection. </summary>
		''' <param name="propertyName">Name of the navigator to set the related entity into (if field found)</param>
		''' <returns>true if adding the related entity will result in a loop otherwise false</returns>
		<EditorBrowsable(System.ComponentModel.EditorBrowsableState.Never)> _
		Protected Overrides Function CheckOneWayRelations(ByVal propertyName as String) As Boolean
			Dim numberOfOneWayRelations As Integer = 0
			Select Case propertyName
				Case Nothing 
					' With zero one-way relations, the Nothing case gives exactly the base result.
					Return(numberOfOneWayRelations > 0) Or MyBase.CheckOneWayRelations(Nothing)
				Case Else
					' Any named navigator is left to the base check, since this entity declares
					' none of its own.
					Return MyBase.CheckOneWayRelations(propertyName)
			End Select
		End Function

		''' <summary>Method which sets the passed in related entity in the related field with name fieldName. This entity has no one-on-one related entities, so nothing is set.</summary>
		''' <param name="relatedEntity">Entity to set as a related entity</param>
		''' <param name="fieldName">Name of the field in which to set the related entity</param>
		<EditorBrowsable(System.ComponentModel.EditorBrowsableState.Never)> _
		Public Overrides Sub SetRelatedEntity(relatedEntity As IEntity2, fieldName as String)
			' There are no one-to-one or many-to-one fields, so any field name is silently
			' ignored.
			Select Case fieldName
				Case Else
			End Select
		End Sub

		''' <summary>Method which unsets the related entity based on the entity type and the passed in key value. This entity has no related entities, so nothing is unset.</summary>
		''' <param name="relatedEntity">Entity to unset as a related entity</param>
		''' <param name="fieldName">The field name of the foreign key in this entity it represents</param>
		''' <param name="signalRelatedEntityManyToOne">When true, will inform the related entity collection on the other side (if it's loaded) that it has to remove it.</param>
		<EditorBrowsable(System.ComponentModel.EditorBrowsableState.Never)> _
		Public Overrides Sub UnsetRelatedEntity(relatedEntity As IEntity2, fieldName as String, signalRelatedEntityManyToOne As Boolean)
			' Nothing is unset for any field name. signalRelatedEntityManyToOne has no effect
			' here.
			Select Case fieldName
				Case Else
			End Select
		End Sub

		''' <summary>Gets the dependent related entities, entities of which this entity is dependent on for a save action. These entities are the FK target entities which have to be saved before this entity can be saved.</summary>
		''' <returns>Collection with 0 or more IEntity2 objects, referenced by this entity</returns>
		Public Overrides Function GetDependingRelatedEntities() As List(Of IEntity2)
			' The list is empty because there are no FK target entities to save first. A new list
			' is built on each call, so callers may change it.
			Dim toReturn As New List(Of IEntity2)()
			Return toReturn
		End Function

		''' <summary>Gets the dependent related entities, entities which are dependent on this entity for a save action. These entities have a FK relation with this entity as the PK side, so they should be saved after this entity is saved.</summary>
		''' <returns>Collection with 0 or more IEntity2 objects, which reference this entity</returns>
		Public Overrides Function GetDependentRelatedEntities() As List(Of IEntity2)
			' The list is empty because no related entity waits on this one to be saved.
			Dim toReturn As New List(Of IEntity2)()
			Return toReturn
		End Function

		''' <summary> Gets a collection of all entity objects that are directly related to this entity in 2 directions or more or a related field (being related on / related to). 
		''' These are also all dependent related entities. This set is used to handle delete cascades which don't cascade in the database</summary>
		''' <returns>Collection of IEntity2 to check when an entity is deleted.</returns>
		Public Overrides Function GetMemberEntityCollections() As List(Of IEntityCollection2)			
			' The list is empty, so a delete has no member collections to cascade through in
			' memory.
			Dim toReturn As New List(Of IEntityCollection2)()					
			Return toReturn
		End Function
		
		''' <summary> Gets the inheritance info provider instance of the project this entity instance is located in. </summary>
		''' <returns>Inheritance info provider instance of the project this entity instance is located in.</returns>
		<EditorBrowsable(System.ComponentModel.EditorBrowsableState.Never)> _
		Public Overrides Function GetInheritanceInfo() As IInheritanceInfo
			' The name passed must match the entity name registered with the inheritance provider.
			' False asks for the info of this type itself.
			Return InheritanceInfoProviderSingleton.GetInstance().GetInheritanceInfo("OfferEntity", false)
		End Function

		''' <summary> Gets the type of the Entity as it is used for the inheritance (so also the subtype entity types). </summary>
		''' <remarks>Only usable if the entity is in an inheritance hierarchy, otherwise it will throw a NotSupportedException.</remarks>
		Public Shared Function GetEntityTypeFilter() As IPredicateExpression
			' This yields the filter on the discriminator for OfferEntity rows and any subtypes.
			' Use the negate overload to exclude them instead.
			Return InheritanceInfoProviderSingleton.GetInstance().GetEntityTypeFilter("OfferEntity", false)
		End Function
		
		''' <summary> Gets the type of the Entity as it is used for the inheritance.</summary>
		''' <param name="negate">Flag to produce a NOT filter, (true), or a normal filter (false).</param>
		''' <remarks>Only usable if the entity is in an inheritance hierarchy, otherwise it will throw a NotSupportedException.</remarks>
		Public Shared Function GetEntityTypeFilter(negate As Boolean) As IPredicateExpression
			Return InheritanceInfoProviderSingleton.GetInstance().GetEntityTypeFilter("OfferEntity", negate)
		End Function		

		''' <summary>ISerializable member. Does custom serialization so event handlers do not get serialized.</summary>
		''' <param name="info">Serialization info object.</param>
		''' <param name="context">Serialization context.</param>
		Public Overrides Sub GetObjectData(info As SerializationInfo, context As StreamingContext)
			' This entity has no related collections or entities to write, so neither mode adds
			' anything to the stream.
			If SerializationHelper.Optimization <> SerializationOptimization.Fast Then
				Dim relatedEntityCollection As IEntityCollection2 = Nothing
				Dim relatedEntity As IEntity2 = Nothing
			End If
			' The base call does the serialization work. Under Fast optimization, nothing beyond
			' the base call happens here.
			MyBase.GetObjectData(info, context)
		End Sub

		''' <summary>Returns true if the original value for the field with the fieldIndex passed in, read from the persistent storage was NULL, false otherwise.</summary>
		''' <param name="fieldIndex">Index of the field to test if that field was NULL in the persistent storage</param>
		''' <returns>true if the field with the passed in index was NULL in the persistent storage, false otherwise</returns>
		Public Function TestOriginalFieldValueForNull(fieldIndex As OfferFieldIndex) As Boolean
			' IsNull reports the value as read from the database. It can stay True after the
			' current value has been set in memory, which is what TestCurrentFieldValueForNull
			' checks instead.
			Return DirectCast(Me.Fields(CInt(fieldIndex)), IEntityFieldCore).IsNull
		End Function

		''' <summary>Returns true if the current value for the field with the fieldIndex passed in represents null/not defined, false otherwise.</summary>
		''' <param name="fieldIndex">Index of the field to test if its currentvalue is null/undefined</param>
		''' <returns>true if the field's value isn't defined yet, false otherwise</returns>
		Public Function TestCurrentFieldValueForNull(fieldIndex As OfferFieldIndex) As Boolean
			Return MyBase.CheckIfCurrentFieldValueIsNull(CInt(fieldIndex))
		End Function

		''' <summary>Determines whether this entity is a subType of the entity represented by the passed in enum value.</summary>
		''' <param name="typeOfEntity">Type of entity.</param>
		''' <returns>true if the passed in type is a supertype of this entity, otherwise false</returns>
		<EditorBrowsable(System.ComponentModel.EditorBrowsableState.Never)> _
		Public Overrides Function CheckIfIsSubTypeOf(typeOfEntity As Integer) As Boolean
			' The integer is cast to EntityType and turned into its name. A value outside the enum
			' becomes a numeric string, which will not match any registered entity name.
			Return InheritanceInfoProviderSingleton.GetInstance().CheckIfIsSubTypeOf("OfferEntity", CType(typeOfEntity, AlneLio.RealEstate.Data.EntityType).ToString())
		End Function

		''' <summary>Gets a list of all the EntityRelation objects the type of this instance has.</summary>
		''' <returns>A list of all the EntityRelation objects the type of this instance has.</returns>
		Public Overrides Function GetAllRelations() As List(Of IEntityRelation)
			' The relations are rebuilt on each call from a new OfferRelations.
			Return New OfferRelations().GetAllRelations()
		End Function

		''' <summary> Creates the entity fields object for this type.</summary>
		''' <remarks>Used in continuation of the ctor(s) of this class.</remarks>
		Protected Overridable Function CreateFields() As IEntityFields2
			' This Overridable method is called from the constructors. A subclass override runs
			' before that subclass's own constructor body, so it must not rely on the subclass's
			' fields.
			Return EntityFieldsFactory.CreateEntityFieldsObject(AlneLio.RealEstate.Data.EntityType.OfferEntity)
		End Function	

		''' <summary>Creates the factory to produce entity objects instances if necessary (for lazy loads in related entity objects). Declared in LLBLGenProEntityBase as abstract</summary>
		''' <returns>Factory singleton</returns>
		Protected Overrides Function CreateEntityFactory() As IEntityFactory2
			' The factory comes from a shared cache, so repeated calls do not create new
			' factories.
			Return EntityFactoryCache2.GetEntityFactory(GetType(OfferEntityFactory))
		End Function
		
		''' <summary> A small proxy to be used when an entity isn't part of any related entity collection. It will clear the related entity collections in this entity instance directly.</summary>
		''' <param name="collectionsQueue">Queue to add the EntityCollection belonging to this entity</param>
		Protected Overrides Sub AddToMemberEntityCollectionsQueue(ByVal collectionsQueue as Queue(Of IEntityCollection2))

			' The only work done is in the base class, since there are no collections of this
			' entity's own to queue.
			MyBase.AddToMemberEntityCollectionsQueue(collectionsQueue)
		End Sub
		
		''' <summary> A small proxy to be used when an entity isn't part of any related entity collection. It will retrieve the member entity collections which are to be cleared and add it to the passed in queue</summary>
		''' <param name="collectionsQueue">Queue to retrieve the EntityCollections belonging to this entity from</param>
		Protected Overrides Sub GetFromMemberEntityCollectionsQueue(ByVal collectionsQueue as Queue(Of IEntityCollection2))

			MyBase.GetFromMemberEntityCollectionsQueue(collectionsQueue)
		End Sub

		''' <summary>Determines whether the entity has a populated collection</summary>
		''' <returns>true if the entity has at least 1 populated entity collection, false otherwise</returns>
		Protected Overrides Function HasPopulatedMemberEntityCollections() As Boolean

			' With no member collections here, the answer depends only on the base class.
			Return MyBase.HasPopulatedMemberEntityCollections()
		End Function
		
		''' <summary> Creates a queue of member entity collections which are to be searched for a parent object</summary>
		''' <param name="collectionsQueue">Queue to add the EntityCollection belonging to this entity</param>
		''' <param name="requiredQueue">Queue to add the RelationType which indicates whether the entity collection which was added to the other queue is required or just a optional member collection. </param>
		Protected Overrides Sub CreateMemberEntityCollectionsQueue(ByVal collectionsQueue as Queue(Of IEntityCollection2), ByVal requiredQueue as Queue(Of Boolean))
			' This entity adds no member collections of its own, so both queues are filled by the
			' base class alone.
			MyBase.CreateMemberEntityCollectionsQueue(collectionsQueue, requiredQueue)
			Dim toAdd As IEntityCollection2 = Nothing
		End Sub

		''' <summary>Creates an instance of the class used for retrieving a default value for a particular field.</summary>   
		''' <returns>An instance of a type that implements the ITypeDefaultValue inteface.</returns> 
		''' <remarks>Override this method to specify a customized type.</remarks>
		Protected Overrides Function CreateTypeDefaultValueProvider() As ITypeDefaultValue
			' This provider supplies the defaults that getters return for null fields, so
			' replacing it changes what every value-typed getter yields on NULL.
			Return New AlneLio.RealEstate.Data.HelperClasses.TypeDefaultValue()
		End Function


		''' <summary>Gets all related data objects through the loaded related entity collections, reachable from this entity by traversing 0 or more relations. The graph is cycle-safe.</summary>
		''' <returns>Dictionary with per Type (key of the dictionary) a reference to a collection which contains the related entities of that type. If the collection is empty, or not loaded, the type isn't present in the return hashmap.</returns>
		Public Overrides Function GetRelatedData() As Dictionary(Of String, Object)

			' The dictionary is always empty because this entity has no related collections to
			' traverse.
			Dim toReturn As New Dictionary(Of String, Object)()
			Return toReturn
		End Function

		''' <summary> Adds the internal objects to context, used by the Add() with context methods</summary>
		Protected Overrides Sub AddInternalsToContext()
		End Sub

		''' <summary> Initializes the class members</summary>
		Protected Overridable Sub InitClassMembers()
			' Injection runs before OnInitClassMembersComplete, so that hook can rely on the
			' injected members being present.
			PerformDependencyInjection()
		
			OnInitClassMembersComplete()
		End Sub

		''' <summary>Initializes the hashtables for the entity type and entity field custom properties. </summary>
		Private Shared Sub SetupCustomPropertyHashtables()
			' This runs once per application domain from the static constructor. All instances
			' share these dictionaries, so a change made through CustomProperties or
			' FieldsCustomProperties is seen by every OfferEntity.
			_customProperties = New Dictionary(Of String, String)()
			_fieldsCustomProperties = New Dictionary(Of String, Dictionary(Of String, String))()

			Dim fieldHashtable As Dictionary(Of String, String) = Nothing
			fieldHashtable = New Dictionary(Of String, String)()
			' Each mapped field gets its own empty dictionary, keyed by property name. The names
			' must match the properties exactly, and a repeated name would make Add throw inside
			' the static constructor.
			_fieldsCustomProperties.Add("Purchaseofferid", fieldHashtable)
			fieldHashtable = New Dictionary(Of String, String)()
			_fieldsCustomProperties.Add("Submissiondate", fieldHashtable)
			fieldHashtable = New Dictionary(Of String, String)()
			_fieldsCustomProperties.Add("Offeramount", fieldHashtable)
			fieldHashtable = New Dictionary(Of String, String)()
			_fieldsCustomProperties.Add("Counterofferamount", fieldHashtable)
			fieldHashtable = New Dictionary(Of String, String)()
			_fieldsCustomProperties.Add("Counterofferdate", fieldHashtable)
			fieldHashtable = New Dictionary(Of String, String)()
			_fieldsCustomProperties.Add("Description", fieldHashtable)
			fieldHashtable = New Dictionary(Of String, String)()
			_fieldsCustomProperties.Add("Propertyvalue", fieldHashtable)
			fieldHashtable = New Dictionary(Of String, String)()
			_fieldsCustomProperties.Add("Offertype", fieldHashtable)
			fieldHashtable = New Dictionary(Of String, String)()
			_fieldsCustomProperties.Add("Cashamount", fieldHashtable)
			fieldHashtable = New Dictionary(Of String, String)()
			_fieldsCustomProperties.Add("Monthlypayment", fieldHashtable)
			fieldHashtable = New Dictionary(Of String, String)()
			_fieldsCustomProperties.Add("Interestrate", fieldHashtable)
			fieldHashtable = New Dictionary(Of String, String)()
			_fieldsCustomProperties.Add("Paymentschedule", fieldHashtable)
			fieldHashtable = New Dictionary(Of String, String)()
			_fieldsCustomProperties.Add("Countercashamount", fieldHashtable)
			fieldHashtable = New Dictionary(Of String, String)()
			_fieldsCustomProperties.Add("Countermonthlypayment", fieldHashtable)
			fieldHashtable = New Dictionary(Of String, String)()
			_fieldsCustomProperties.Add("Counterinterestrate", fieldHashtable)
			fieldHashtable = New Dictionary(Of String, String)()
			_fieldsCustomProperties.Add("Counterpaymentschedule", fieldHashtable)
			fieldHashtable = New Dictionary(Of String, String)()
			_fieldsCustomProperties.Add("Updatetimestamp", fieldHashtable)
			fieldHashtable = New Dictionary(Of String, String)()
			_fieldsCustomProperties.Add("Createtimestamp", fieldHashtable)
			fieldHashtable = New Dictionary(Of String, String)()
			_fieldsCustomProperties.Add("Updateuser", fieldHashtable)
			fieldHashtable = New Dictionary(Of String, String)()
			_fieldsCustomProperties.Add("Createuser", fieldHashtable)
			fieldHashtable = New Dictionary(Of String, String)()
			_fieldsCustomProperties.Add("Downpayment", fieldHashtable)
			fieldHashtable = New Dictionary(Of String, String)()
			_fieldsCustomProperties.Add("Rentcredit", fieldHashtable)
			fieldHashtable = New Dictionary(Of String, String)()
			_fieldsCustomProperties.Add("Counterrentcredit", fieldHashtable)
			fieldHashtable = New Dictionary(Of String, String)()
			_fieldsCustomProperties.Add("Discriminator", fieldHashtable)
		End Sub

		''' <summary>Initializes the class with empty data, as if it is a new Entity.</summary>
		''' <param name="validator">The validator object for this OfferEntity</param>
		''' <param name="fields">Fields of this entity</param>
		Protected Overridable Sub InitClassEmpty(validator As IValidator, fields As IEntityFields2)
			' OnInitializing runs before Fields is assigned, so a hook there cannot read field
			' values. OnInitialized runs last and does see the key, creation time and
			' discriminator.
			OnInitializing()
			' Fields must be assigned before anything below, because every property setter and
			' Fields(23) act on this object. IsNew is set to True even when the supplied fields
			' came from elsewhere.
			Me.Fields = fields
			Me.IsNew = True
			Me.Validator = validator

			InitClassMembers()

			' A Nothing fields object, which only the IEntityFields2 constructor can pass in,
			' fails here with a NullReferenceException.
			if(fields.State = SD.LLBLGen.Pro.ORMSupportClasses.EntityState.New) then
				' Field 23 is Discriminator. In this single-table hierarchy it marks each row's
				' type, so every new entity starts at 0. The value is written straight into the
				' field rather than through the Discriminator setter, and the index must stay in
				' step with the Discriminator property.
				DirectCast(Fields(23), IEntityFieldCore).ForcedCurrentValueWrite(CType(0,Integer))
			end if

			If Fields.State = SD.LLBLGen.Pro.ORMSupportClasses.EntityState.New Then
				' Only entities whose fields are in the New state get a key and creation time. An
				' entity built from a fields object in another state keeps its own values.
				' Purchaseofferid is a GUID string, for example 36 characters with hyphens.
				Purchaseofferid = System.Guid.NewGuid().ToString()
				' DateTime.Now is local machine time, not UTC. Updatetimestamp is not set here and
				' stays undefined until someone assigns it.
				Createtimestamp = System.DateTime.Now
			End If

			OnInitialized()
		End Sub

		''' <summary>Returns a new OfferRelations object which contains the relations this entity has.</summary> 
		Public Shared ReadOnly Property Relations() As OfferRelations
			Get
				' A new OfferRelations is returned on every call rather than a cached one.
				Return New OfferRelations()
			End Get
		End Property
	
		''' <summary>Custom Properties hashtable containing per mapped database fieldname (key), custom property (value). Type of property got by matched .NET field name.</summary>
		''' <remarks>Used for quick lookup of a particular custom property. Will be setup once for static usage.</remarks> 
		Public Shared ReadOnly Property CustomProperties() As Dictionary(Of String, String)
			Get
				Return _customProperties
			End Get
		End Property
		
		''' <summary>Custom Properties hashtable containing per mapped database fieldname (key), custom property (value). Type of property got by matched .NET field name.</summary>
		''' <remarks>Used for quick lookup of a particular custom property. Will be setup once for static usage.</remarks> 
		<Browsable(False), XmlIgnore()> _
		Public Overrides ReadOnly Property CustomPropertiesOfType() As Dictionary(Of String, String)
			Get
				' This returns the shared static dictionary, not a copy. It is empty, because
				' SetupCustomPropertyHashtables adds no type-level entries.
				Return OfferEntity.CustomProperties
			End Get
		End Property
		
		''' <summary>Fields custom properties hashtable containing per per property name (key) a hashtable containing per custom property name, the custom property value</summary> 
		Public Shared ReadOnly Property FieldsCustomProperties() As Dictionary(Of String, Dictionary(Of String, String))
			Get
				Return _fieldsCustomProperties
			End Get
		End Property
		
		''' <summary>Fields custom properties hashtable containing per per property name (key) a hashtable containing per custom property name, the custom property value</summary> 
		<Browsable(false), XmlIgnore()> _
		Public Overrides ReadOnly Property FieldsCustomPropertiesOfType() As Dictionary(Of String, Dictionary(Of String, String))
			Get
				' This returns the shared static dictionary, not a copy, so changes made through
				' it affect all instances.
				Return OfferEntity.FieldsCustomProperties
			End Get
		End Property
		
		''' <summary>The Purchaseofferid property of the Entity Offer<br/><br/></summary>
		Public Overridable Property Purchaseofferid() As String
			Get
				' Every getter and setter index from 0 to 23 must match the field order of the
				' object built by CreateFields. A shifted index silently reads or writes the wrong
				' column.
				Return CType(GetValue(0, True), String)
			End Get
			Set(value As String)
				SetValue(0, value)
			End Set
		End Property
		

		''' <summary>The Submissiondate property of the Entity Offer<br/><br/></summary>
		Public Overridable Property Submissiondate() As DateTime
			Get
				Return CType(GetValue(1, True), DateTime)
			End Get
			Set(value As DateTime)
				SetValue(1, value)
			End Set
		End Property
		

		''' <summary>The Offeramount property of the Entity Offer<br/><br/></summary>
		Public Overridable Property Offeramount() As Decimal
			Get
				Return CType(GetValue(2, True), Decimal)
			End Get
			Set(value As Decimal)
				SetValue(2, value)
			End Set
		End Property
		

		''' <summary>The Counterofferamount property of the Entity Offer<br/><br/></summary>
		Public Overridable Property Counterofferamount() As Decimal
			Get
				Return CType(GetValue(3, True), Decimal)
			End Get
			Set(value As Decimal)
				SetValue(3, value)
			End Set
		End Property
		

		''' <summary>The Counterofferdate property of the Entity Offer<br/><br/></summary>
		Public Overridable Property Counterofferdate() As DateTime
			Get
				Return CType(GetValue(4, True), DateTime)
			End Get
			Set(value As DateTime)
				SetValue(4, value)
			End Set
		End Property
		

		''' <summary>The Description property of the Entity Offer<br/><br/></summary>
		Public Overridable Property Description() As String
			Get
				Return CType(GetValue(5, True), String)
			End Get
			Set(value As String)
				SetValue(5, value)
			End Set
		End Property
		

		''' <summary>The Propertyvalue property of the Entity Offer<br/><br/></summary>
		Public Overridable Property Propertyvalue() As Decimal
			Get
				Return CType(GetValue(6, True), Decimal)
			End Get
			Set(value As Decimal)
				SetValue(6, value)
			End Set
		End Property
		

		''' <summary>The Offertype property of the Entity Offer<br/><br/></summary>
		Public Overridable Property Offertype() As String
			Get
				Return CType(GetValue(7, True), String)
			End Get
			Set(value As String)
				SetValue(7, value)
			End Set
		End Property
		

		''' <summary>The Cashamount property of the Entity Offer<br/><br/></summary>
		Public Overridable Property Cashamount() As Decimal
			Get
				Return CType(GetValue(8, True), Decimal)
			End Get
			Set(value As Decimal)
				SetValue(8, value)
			End Set
		End Property
		

		''' <summary>The Monthlypayment property of the Entity Offer<br/><br/></summary>
		Public Overridable Property Monthlypayment() As Decimal
			Get
				Return CType(GetValue(9, True), Decimal)
			End Get
			Set(value As Decimal)
				SetValue(9, value)
			End Set
		End Property
		

		''' <summary>The Interestrate property of the Entity Offer<br/><br/></summary>
		Public Overridable Property Interestrate() As Decimal
			Get
				Return CType(GetValue(10, True), Decimal)
			End Get
			Set(value As Decimal)
				SetValue(10, value)
			End Set
		End Property
		

		''' <summary>The Paymentschedule property of the Entity Offer<br/><br/></summary>
		Public Overridable Property Paymentschedule() As String
			Get
				Return CType(GetValue(11, True), String)
			End Get
			Set(value As String)
				SetValue(11, value)
			End Set
		End Property
		

		''' <summary>The Countercashamount property of the Entity Offer<br/><br/></summary>
		Public Overridable Property Countercashamount() As Decimal
			Get
				Return CType(GetValue(12, True), Decimal)
			End Get
			Set(value As Decimal)
				SetValue(12, value)
			End Set
		End Property
		

		''' <summary>The Countermonthlypayment property of the Entity Offer<br/><br/></summary>
		Public Overridable Property Countermonthlypayment() As Decimal
			Get
				Return CType(GetValue(13, True), Decimal)
			End Get
			Set(value As Decimal)
				SetValue(13, value)
			End Set
		End Property
		

		''' <summary>The Counterinterestrate property of the Entity Offer<br/><br/></summary>
		Public Overridable Property Counterinterestrate() As Decimal
			Get
				Return CType(GetValue(14, True), Decimal)
			End Get
			Set(value As Decimal)
				SetValue(14, value)
			End Set
		End Property
		

		''' <summary>The Counterpaymentschedule property of the Entity Offer<br/><br/></summary>
		Public Overridable Property Counterpaymentschedule() As String
			Get
				Return CType(GetValue(15, True), String)
			End Get
			Set(value As String)
				SetValue(15, value)
			End Set
		End Property
		

		''' <summary>The Updatetimestamp property of the Entity Offer<br/><br/></summary>
		Public Overridable Property Updatetimestamp() As DateTime
			Get
				Return CType(GetValue(16, True), DateTime)
			End Get
			Set(value As DateTime)
				SetValue(16, value)
			End Set
		End Property
		

		''' <summary>The Createtimestamp property of the Entity Offer<br/><br/></summary>
		Public Overridable Property Createtimestamp() As DateTime
			Get
				Return CType(GetValue(17, True), DateTime)
			End Get
			Set(value As DateTime)
				SetValue(17, value)
			End Set
		End Property
		

		''' <summary>The Updateuser property of the Entity Offer<br/><br/></summary>
		Public Overridable Property Updateuser() As String
			Get
				Return CType(GetValue(18, True), String)
			End Get
			Set(value As String)
				SetValue(18, value)
			End Set
		End Property
		

		''' <summary>The Createuser property of the Entity Offer<br/><br/></summary>
		Public Overridable Property Createuser() As String
			Get
				Return CType(GetValue(19, True), String)
			End Get
			Set(value As String)
				SetValue(19, value)
			End Set
		End Property
		

		''' <summary>The Downpayment property of the Entity Offer<br/><br/></summary>
		Public Overridable Property Downpayment() As Decimal
			Get
				Return CType(GetValue(20, True), Decimal)
			End Get
			Set(value As Decimal)
				SetValue(20, value)
			End Set
		End Property
		

		''' <summary>The Rentcredit property of the Entity Offer<br/><br/></summary>
		Public Overridable Property Rentcredit() As Decimal
			Get
				Return CType(GetValue(21, True), Decimal)
			End Get
			Set(value As Decimal)
				SetValue(21, value)
			End Set
		End Property
		

		''' <summary>The Counterrentcredit property of the Entity Offer<br/><br/></summary>
		Public Overridable Property Counterrentcredit() As Decimal
			Get
				Return CType(GetValue(22, True), Decimal)
			End Get
			Set(value As Decimal)
				SetValue(22, value)
			End Set
		End Property
		

		''' <summary>The Discriminator property of the Entity Offer<br/><br/></summary>
		Public Overridable Property Discriminator() As Integer
			Get
				Return CType(GetValue(23, True), Integer)
			End Get
			Set(value As Integer)
				SetValue(23, value)
			End Set
		End Property
		

	
	
		''' <summary> Represents the type hierarchy this object belongs to.</summary>
		<Browsable(False), XmlIgnore()> _
		Protected Overrides ReadOnly Property LLBLGenProIsInHierarchyOfType() As InheritanceHierarchyType
			Get
				' All types in this hierarchy share one table, and Discriminator tells the rows
				' apart.
				Return SD.LLBLGen.Pro.ORMSupportClasses.InheritanceHierarchyType.TargetPerEntityHierarchy
			End Get
		End Property

		''' <summary> Gets whether this entity type is a subtype in its hierarchy.</summary>
		<Browsable(False), XmlIgnore()> _
		Protected Overrides ReadOnly Property LLBLGenProIsSubType() As Boolean
			Get
				' OfferEntity is the root of its hierarchy, which is why new instances get
				' discriminator 0.
				Return False
			End Get
		End Property
	
		<Browsable(False), XmlIgnore()> _
		Public Overrides ReadOnly Property LLBLGenProEntityTypeValue() as Integer
			Get
				return 51
			End Get
		End Property

		''' <summary>Holds the names of the members of this entity.</summary>
		Public NotInheritable Class MemberNames
			''' <summary>
			''' The private constructor keeps this holder from being created.
			''' </summary>
			Private Sub New()
			End Sub
		End Class
		
	End Class
End Namespace
