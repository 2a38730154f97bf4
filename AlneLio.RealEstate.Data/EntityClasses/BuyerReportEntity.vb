Option Strict Off
Option Explicit On

Imports AlneLio.RealEstate.Data.FactoryClasses
Imports AlneLio.RealEstate.Data.HelperClasses
Imports AlneLio.RealEstate.Data.RelationClasses
Imports SD.LLBLGen.Pro.ORMSupportClasses
Imports System.Collections.Generic
Imports System.ComponentModel
Imports System.Runtime.Serialization
Imports System.Xml.Serialization


Namespace EntityClasses
	' __LLBLGENPRO_USER_CODE_REGION_START AdditionalNamespaces
	' __LLBLGENPRO_USER_CODE_REGION_END
	
	''' <summary>Entity class which represents the entity 'BuyerReport'.<br/><br/></summary>
	<Serializable()> _
	Public Class BuyerReportEntity
		Inherits ReportEntity
		
		' __LLBLGENPRO_USER_CODE_REGION_START PrivateMembers
		' __LLBLGENPRO_USER_CODE_REGION_END
		Private Shared _customProperties As Dictionary(Of String, String)
		Private Shared _fieldsCustomProperties As Dictionary(Of String, Dictionary(Of String, String))



		''' <summary> Initializes the class members</summary>
		Shared Sub New()
			' This runs once, before the first use of the class, so CustomProperties and
			' FieldsCustomProperties are never Nothing. Both start empty.
			SetupCustomPropertyHashtables()
		End Sub


		''' <summary> Initializes a new instance of the <see cref="BuyerReportEntity"/> class.</summary>
		Public Sub New()
			MyBase.New()
			' This name must match the "BuyerReportEntity" key used in the inheritance lookups
			' below. A renamed entity that changes only one of them would break type filters and
			' subtype checks.
			Me.SetName("BuyerReportEntity")

			' __LLBLGENPRO_USER_CODE_REGION_START DefaultConstructor
			' __LLBLGENPRO_USER_CODE_REGION_END
		End Sub


		''' <summary> Initializes a new instance of the <see cref="BuyerReportEntity"/> class</summary>
		''' <param name="fields">Fields object to set as the fields for this entity.</param>
		Public Sub New(ByVal fields As IEntityFields2)
			MyBase.New(fields)
			Me.SetName("BuyerReportEntity")

			' __LLBLGENPRO_USER_CODE_REGION_START CustomParamFieldsCtorCode
			' __LLBLGENPRO_USER_CODE_REGION_END
		End Sub


		''' <summary> Initializes a new instance of the <see cref="BuyerReportEntity"/> class</summary>
		''' <param name="validator">The validator object for this BuyerReportEntity</param>
		Public Sub New(ByVal validator As IValidator)
			MyBase.New(validator)
			Me.SetName("BuyerReportEntity")

			' __LLBLGENPRO_USER_CODE_REGION_START DeserializationConstructor
			' __LLBLGENPRO_USER_CODE_REGION_END

		End Sub


		''' <summary> Initializes a new instance of the <see cref="BuyerReportEntity"/> class</summary>
		''' <param name="reportid">PK value for BuyerReport which data should be fetched into this BuyerReport object</param>
		Public Sub New(ByVal reportid As System.String)
			MyBase.New(reportid)
			Me.SetName("BuyerReportEntity")

			' __LLBLGENPRO_USER_CODE_REGION_START CustomParamsPKCtorCode
			' __LLBLGENPRO_USER_CODE_REGION_END
		End Sub


		''' <summary> Initializes a new instance of the <see cref="BuyerReportEntity"/> class</summary>
		''' <param name="reportid">PK value for BuyerReport which data should be fetched into this BuyerReport object</param>
		''' <param name="validator">The custom validator object for this BuyerReportEntity</param>
		Public Sub New(ByVal reportid As System.String, ByVal validator As IValidator)
			MyBase.New(reportid, validator)
			Me.SetName("BuyerReportEntity")

			' __LLBLGENPRO_USER_CODE_REGION_START PkCtorCode
			' __LLBLGENPRO_USER_CODE_REGION_END
		End Sub

		''' <summary> Initializes a new instance of the <see cref="BuyerReportEntity"/> class</summary>
		''' <remarks>Used for deserialization purposes</remarks>
		''' <param name="info">The <see cref="SerializationInfo"/> instance to use for deserialization</param>
		''' <param name="context">The <see cref="StreamingContext"/> instance to use for deserialization</param>
		<EditorBrowsable(EditorBrowsableState.Never)> _
		Protected Sub New(ByVal info As SerializationInfo, ByVal context As StreamingContext)
			MyBase.New(info, context)
			' This must use the same optimization test as GetObjectData. Otherwise data written by
			' one side would not match what this side expects. Under the Fast setting the fixup is
			' skipped.
			If SerializationHelper.Optimization <> SerializationOptimization.Fast Then
				Me.FixupDeserialization(FieldInfoProviderSingleton.GetInstance())
			End If

			' __LLBLGENPRO_USER_CODE_REGION_START DeserializationConstructor
			' __LLBLGENPRO_USER_CODE_REGION_END
		End Sub

#Region "Overridden Methods"

		''' <summary> Performs the desync setup when an FK field has been changed.</summary>
		''' <param name="fieldIndex">The fieldindex.</param>
		Protected Overrides Sub PerformDesyncSetupFKFieldChange(ByVal fieldIndex As Integer)
			Dim typedFieldIndex As BuyerReportFieldIndex = CType(fieldIndex, BuyerReportFieldIndex)
			MyBase.PerformDesyncSetupFKFieldChange(fieldIndex)
		End Sub

		''' <summary>
		''' Sets the related entity property on the property name specified. Used by prefetch path logic.
		''' </summary>
		''' <param name="propertyName">Name of the property.</param>
		''' <param name="entity">entity to set as an related entity</param>
		''' <remarks>Don't use this method unless you know what you're doing. Modifications can make the object unusable in the framework.</remarks>
		<EditorBrowsable(EditorBrowsableState.Never)> _
		Public Overrides Sub SetRelatedEntityProperty(ByVal propertyName As System.String, ByVal entity As IEntity2)
			' Every property name falls through to the base, since this subtype adds no related
			' entities.
			Select Case propertyName
				
				Case Else
					MyBase.SetRelatedEntityProperty(propertyName, entity)
			End Select
		End Sub
		
		''' <summary>
		''' Checks if there are any remaining 1:1 related non-prefetched entities which should be saved before this entity is saved. 
		''' </summary>
		''' <param name="propertyName">String with name of property for which the entities should be retrieved. Can also be string.Empty to retrieve all dependent entities</param>		
		''' <returns>True if there are unsaved entities, otherwise false</returns>
		<EditorBrowsable(EditorBrowsableState.Never)> _
		Protected Overrides Function CheckOneWayRelations(propertyName As String) As Boolean
			Dim numberOfOneWayRelations As Integer = 0
			Select Case propertyName
				' VB compares strings so that Nothing and String.Empty are equal, so this case
				' matches both. That is how an empty name asks for all dependent entities.
				Case Nothing
					' This class adds no one-way relations of its own, so the answer for all
					' relations comes from the base.
					Return numberOfOneWayRelations > 0 Or MyBase.CheckOneWayRelations(Nothing)
					
				Case Else
					Return MyBase.CheckOneWayRelations(propertyName)
			End Select
		End Function
		
		''' <summary>
		''' Sets the related entity to the entity passed if applicable. Used by prefetch path logic.
		''' </summary>
		''' <param name="relatedEntity">Entity to set as a related entity</param>
		''' <param name="fieldName">Name of the field to set the related entity to.</param>	
		<EditorBrowsable(EditorBrowsableState.Never)> _
		Public Overrides Sub SetRelatedEntity(ByVal relatedEntity As IEntity2, ByVal fieldName As String)
			' Every field name is handled by the base.
			Select Case fieldName				
				Case Else
					MyBase.SetRelatedEntity(relatedEntity, fieldName)
			End Select
		End Sub
		''' <summary>
		''' Unsets the related entity from the property name passed. 
		''' </summary>
		''' <param name="relatedEntity">related entity to unset</param>
		''' <param name="fieldName">Name of the field which holds onto the related entity</param>
		''' <param name="signalRelatedEntityManyToOne">If the field name is pointing to a m:1 relation or sub type relation, set to true</param>
		<EditorBrowsable(EditorBrowsableState.Never)> _
		Public Overrides Sub UnsetRelatedEntity(ByVal relatedEntity As IEntity2, ByVal fieldName As String, ByVal signalRelatedEntityManyToOne As Boolean)
			' Every field name is handled by the base, with the many-to-one flag passed on
			' unchanged.
			Select Case fieldName				
				Case Else
					MyBase.UnsetRelatedEntity(relatedEntity, fieldName, signalRelatedEntityManyToOne)
			End Select
		End Sub

		''' <summary>
		''' Gets a list of all entities link to this entity through relations where this entity is the depending entity, so entities
		''' this entity has depending relations with.
		''' </summary>
		Public Overrides Function GetDependingRelatedEntities() As List(Of IEntity2)
			Dim toReturn As New List(Of IEntity2)()
			' The base entities are copied into a new list, so a caller can add or remove items
			' without changing the base's list.
			toReturn.AddRange(MyBase.GetDependingRelatedEntities())
			Return toReturn
		End Function

		''' <summary>
		''' Gets a list of all entities link to this entity through relations where this entity is the depended on entity, so entities
		''' with depending relations on this entity.
		''' </summary>
		Public Overrides Function GetDependentRelatedEntities() As List(Of IEntity2)
			Dim toReturn As New List(Of IEntity2)()
			' A new list again, so callers may modify it freely.
			toReturn.AddRange(MyBase.GetDependentRelatedEntities())
			Return toReturn
		End Function

		''' <summary>
		''' Gets a list of all entity collections stored as member variables in this entity.
		''' </summary>
		Public Overrides Function GetMemberEntityCollections() As List(Of IEntityCollection2)
			Dim toReturn As New List(Of IEntityCollection2)()
			' The same copy as above; this entity holds no collections of its own.
			toReturn.AddRange(MyBase.GetMemberEntityCollections())
			Return toReturn
		End Function

		''' <summary> Gets the inheritance info provider instance of the project this entity instance is located in.</summary>
		''' <returns>Inheritance info provider instance of the project this entity instance is located in</returns>
		<EditorBrowsable(EditorBrowsableState.Never)> _
		Public Overrides Function GetInheritanceInfo() As IInheritanceInfo
			Return InheritanceInfoProviderSingleton.GetInstance().GetInheritanceInfo("BuyerReportEntity", False)
		End Function

		''' <summary>Returns a new IPredicateExpression which filters on this entity</summary>
		Public Shared Function GetEntityTypeFilter() As IPredicateExpression
			' The same as calling the overload below with negate set to False.
			Return InheritanceInfoProviderSingleton.GetInstance().GetEntityTypeFilter("BuyerReportEntity", False)
		End Function
		
		''' <summary>Returns a new IPredicateExpression which filters on this entity</summary>
		''' <param name="negate">Flag to produce a NOT filter, (true), or a normal filter (false).</param>
		Public Shared Function GetEntityTypeFilter(ByVal negate As Boolean) As IPredicateExpression
			' Negate True gives a filter that excludes this type, for selecting every other report
			' subtype.
			Return InheritanceInfoProviderSingleton.GetInstance().GetEntityTypeFilter("BuyerReportEntity", negate)
		End Function

		''' <summary>ISerializable member. Does custom serialization so event handlers do not get serialized.</summary>
		''' <param name="info">The <see cref="SerializationInfo"/> to populate with data.</param>
		''' <param name="context">The destination for this serialization.</param>
		Public Overrides Sub GetObjectData(ByVal info As SerializationInfo, ByVal context As StreamingContext)
			' The same optimization test as the deserialization constructor; the two sides must
			' stay in step.
			If SerializationHelper.Optimization <> SerializationOptimization.Fast Then
				Dim entityCollection As IEntityCollection2 = Nothing
				Dim relatedEntity As IEntity2 = Nothing
			End If
			MyBase.GetObjectData(info, context)
		End Sub

		''' <summary>Returns true if the original value for the field with the fieldIndex passed in, read from the persistent storage was NULL, False otherwise.</summary>
		''' <param name="fieldIndex">FieldIndex of field to test if its currentvalue is null/undefined</param>
		''' <returns>true if the field with the passed in index was NULL in the persistent storage, false otherwise</returns>
		Public Function TestOriginalFieldValueForNull(ByVal fieldIndex As BuyerReportFieldIndex) As Boolean
			' This reads the value as fetched from the database, so it stays true even after the
			' current value has been set.
			Return DirectCast(MyBase.Fields(CInt(fieldIndex)), IEntityFieldCore).IsNull
		End Function

		''' <summary>Returns true if the current value for the field with the fieldIndex passed in represents null/not defined, False otherwise.</summary>
		''' <param name="fieldIndex">FieldIndex of field to test if its currentvalue is null/undefined</param>
		''' <returns>true if the field's value isn't defined yet, false otherwise</returns>
		Public Function TestCurrentFieldValueForNull(ByVal fieldIndex As BuyerReportFieldIndex) As Boolean
			' Unlike the test above, this reflects the in-memory value, including changes not yet
			' saved.
			Return MyBase.CheckIfCurrentFieldValueIsNull(CInt(fieldIndex))
		End Function

		''' <summary>Determines whether this entity is a subType of the entity represented by the passed in enum value, which represents a value in the EntityType enum</summary>
		''' <param name="typeOfEntity">Type of entity.</param>
		''' <returns>true if the passed in type is a supertype of this entity, otherwise false</returns>
		<EditorBrowsable(EditorBrowsableState.Never)> _
		Public Overrides Function CheckIfIsSubTypeOf(ByVal typeOfEntity As Integer) As Boolean
			' The integer is converted to an EntityType name. A value that is not a defined member
			' gives its digits as text rather than a name, so it cannot match a type in the
			' hierarchy.
			Return InheritanceInfoProviderSingleton.GetInstance().CheckIfIsSubTypeOf("BuyerReportEntity", CType(typeOfEntity, EntityType).ToString())
		End Function

		''' <summary>Gets all relations of this entity with other entity classes.</summary>
		''' <returns>A list of all relations of this entity</returns>
		Public Overrides Function GetAllRelations() As List(Of IEntityRelation)
			' A new relations object on every call.
			Return New BuyerReportRelations().GetAllRelations()
		End Function

		''' <summary>
		''' Creates new entity fields object for this entity
		''' </summary>
		''' <returns>A ready to use new entity fields object for this entity</returns>
		Protected Overrides Function CreateFields() As IEntityFields2
			' The fields object holds the full subtype field set, including the inherited report
			' fields such as the one written in InitClassEmpty.
			Return EntityFieldsFactory.CreateEntityFieldsObject(EntityType.BuyerReportEntity)
		End Function

		''' <summary>
		''' Creates new <see cref="EntityFactory" /> instance holding the persistence specific elements to create
		''' entity objects of the correct type (this entity's type or subtype(s))
		''' </summary>
		''' <returns>A new <see cref="EntityFactory" /> instance to create new entity objects for this entity type or its subtype(s).</returns>
		''' <remarks>
		''' Only implemented so the designer can create instances of an abstract class, otherwise not used at runtime (runtime used instances
		''' are obtained through the <see cref="EntityFactoryCache2" /> class)</remarks>
		Protected Overrides Function CreateEntityFactory() As IEntityFactory2
			' The factory comes from the cache, so repeated calls return the shared instance
			' rather than a new one.
			Return EntityFactoryCache2.GetEntityFactory(GetType(BuyerReportEntityFactory))
		End Function

		''' <summary> Creates from the current queue of in memory member entity collections, the entity collection based on their type and returns it.</summary>
		''' <param name="collectionsQueue">The collections queue.</param>
		Protected Overrides Sub AddToMemberEntityCollectionsQueue(ByVal collectionsQueue As Queue(Of IEntityCollection2))
			' Any collection added later must be queued after this base call.
			' GetFromMemberEntityCollectionsQueue must then take it off after its own base call,
			' so both sides read the queue in the same order.
			MyBase.AddToMemberEntityCollectionsQueue(collectionsQueue)
		End Sub

		''' <summary> Gets from the current thread's queue of fetched entity collections the matching member entity collection, and sets the collection member variable.</summary>
		''' <param name="collectionsQueue">The collections queue.</param>
		Protected Overrides Sub GetFromMemberEntityCollectionsQueue(ByVal collectionsQueue As Queue(Of IEntityCollection2))
			' Must dequeue in the same order AddToMemberEntityCollectionsQueue enqueued, base
			' first.
			MyBase.GetFromMemberEntityCollectionsQueue(collectionsQueue)
		End Sub

		''' <summary> Checks if any populated children member entity collections are present in this entity, and if so, returns true.</summary>
		''' <returns>True if this entity has populated children member entity collections </returns>
		Protected Overrides Function HasPopulatedMemberEntityCollections() As Boolean
			Return MyBase.HasPopulatedMemberEntityCollections()
		End Function

		''' <summary> Creates member entity collections for this entity and adds them to the passed in Queue</summary>
		''' <param name="collectionsQueue">On return, will contain the member entity collections of the requested member entity collection type</param>
		''' <param name="requiredQueue">On return, will contain boolean flags to indicate whether the entity collection in collectionsQueue has to be obtained from the graph using GraphHelper</param>
		Protected Overrides Sub CreateMemberEntityCollectionsQueue(ByVal collectionsQueue As Queue(Of IEntityCollection2), ByVal requiredQueue As Queue(Of Boolean))
			' The base fills both queues first. Anything added here must keep collectionsQueue and
			' requiredQueue the same length, one flag per collection.
			MyBase.CreateMemberEntityCollectionsQueue(collectionsQueue, requiredQueue)
			Dim entityCollection As IEntityCollection2 = Nothing

		End Sub

		''' <summary>
		''' Creates a new instance of the ITypeDefaultValue type used for getting know type specific default values
		''' </summary>
		''' <returns></returns>
		Protected Overrides Function CreateTypeDefaultValueProvider() As ITypeDefaultValue
			' A new default-value provider is made per call.
			Return New TypeDefaultValue()
		End Function

		Public Overrides Function GetRelatedData() As Dictionary(Of String, Object)
			Dim toReturn As Dictionary(Of String, Object) = MyBase.GetRelatedData()
			Return toReturn
		End Function

		''' <summary>Adds the internals to the active context.</summary>
		Protected Overrides Sub AddInternalsToContext()
			MyBase.AddInternalsToContext()
		End Sub

		''' <summary>Initializes member variables needing initialization before anything else is initialized.</summary>
		Protected Overrides Sub InitClassMembers()
			MyBase.InitClassMembers()
		End Sub
#End Region

		''' <summary>Initializes the hashtables for the entity type and entity field custom properties. </summary>
		Private Shared Sub SetupCustomPropertyHashtables()
			_customProperties = New Dictionary(Of String, String)()
			_fieldsCustomProperties = New Dictionary(Of String, Dictionary(Of String, String))()
		End Sub

		''' <summary>Initializes the class with empty data, as if it is a new Entity.</summary>
		''' <param name="validator">The validator object for this BuyerReportEntity</param>
		''' <param name="fields">Fields of this entity</param>
		Protected Overrides Sub InitClassEmpty(ByVal validator As IValidator, ByVal fields As IEntityFields2)
			MyBase.InitClassEmpty(validator, fields)

			' Fetched and deserialized entities are not in the New state, so their stored type
			' code is never overwritten here.
			If fields.State = EntityState.New Then
				' Report subtypes share one table in a target-per-entity-hierarchy, so a new row
				' needs its type code written into field 8. That is how it is read back as a
				' BuyerReportEntity. Only new entities get it; fetched ones keep the code already
				' stored.
				DirectCast(MyBase.Fields(8), IEntityFieldCore).ForcedCurrentValueWrite("4")
			End If

			' __LLBLGENPRO_USER_CODE_REGION_START InitClassEmpty
			' __LLBLGENPRO_USER_CODE_REGION_END
		End Sub

		#Region "Included code"

		#End Region
		' __LLBLGENPRO_USER_CODE_REGION_START CustomEntityCode
		' __LLBLGENPRO_USER_CODE_REGION_END
		''' <summary>The relations object holding all relations of this entity with other entity classes.</summary>
		Public Shared ReadOnly Property Relations() As BuyerReportRelations
			Get
				' Each read builds a new BuyerReportRelations, so callers get no shared state from
				' this property.
				Return New BuyerReportRelations()
			End Get
		End Property


		''' <summary>Gets the custom properties hashtable of this entity instance.</summary>
		Public Shared ReadOnly Property CustomProperties() As Dictionary(Of String, String)
			Get
				' One dictionary is shared by every instance. A change made through one entity is
				' seen by all, and Dictionary does not guard against concurrent writes.
				Return _customProperties
			End Get
		End Property

		''' <summary>Gets the custom properties hashtable for a particular fieldname</summary>
		<Browsable(False), XmlIgnore()> _
		Public Overrides ReadOnly Property CustomPropertiesOfType() As Dictionary(Of String, String)
			Get 
				' An instance-level view of the shared dictionary, not a copy.
				Return CustomProperties
			End Get
		End Property

		''' <summary>Gets the custom properties hashtable, per field, of this entity instance.</summary>
		Public Shared ReadOnly Property FieldsCustomProperties() As Dictionary(Of String, Dictionary(Of String, String))
			Get
				' The same shared, mutable instance for all entities, keyed by field name.
				Return _fieldsCustomProperties
			End Get
		End Property

		''' <summary>Gets the custom properties hashtable, per field, of this entity instance.</summary>
		<Browsable(False), XmlIgnore()> _
		Public Overrides ReadOnly Property FieldsCustomPropertiesOfType() As Dictionary(Of String, Dictionary(Of String, String))
			Get 
				Return FieldsCustomProperties
			End Get
		End Property
		
		''' <summary>Returns the inheritance hierarchy type this entity instance represents</summary>
		<Browsable(False), XmlIgnore()> _
		Protected Overrides ReadOnly Property LLBLGenProIsInHierarchyOfType() As InheritanceHierarchyType
			Get
				' All subtypes of the report are stored in one table and told apart by the type
				' code set in InitClassEmpty.
				Return InheritanceHierarchyType.TargetPerEntityHierarchy
			End Get
		End Property

		''' <summary>Returns if the current instance is a subtype</summary>
		<Browsable(False), XmlIgnore()> _
		Protected Overrides ReadOnly Property LLBLGenProIsSubType() As Boolean
			Get
				' Always true, as this entity inherits from ReportEntity.
				Return True
			End Get
		End Property

		''' <summary>Returns the type of this entity as an integer. Has to be used when more instances of the same type can be in the same inheritancehierarchy,
		''' and a distinction between those instances is required, for example in comparisons.</summary>
		<Browsable(False), XmlIgnore()> _
		Public Overrides ReadOnly Property LLBLGenProEntityTypeValue() As Integer
			Get
				' This value is the same for every instance of this class, whatever its field
				' values or state.
				Return 12
			End Get
		End Property

		#Region "Custom Property Hashtables Setup"
		#End Region


		Public NotInheritable Class MemberNames
			''' <summary>
			''' The private constructor keeps this name holder from being instantiated.
			''' </summary>
			Private Sub New()
			End Sub
		
		End Class
	End Class
End Namespace
