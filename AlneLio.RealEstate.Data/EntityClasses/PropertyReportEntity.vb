Imports System.ComponentModel
Imports System.Runtime.Serialization
Imports System.Xml.Serialization
Imports SD.LLBLGen.Pro.ORMSupportClasses
Imports AlneLio.RealEstate.Data.EntityType
Imports AlneLio.RealEstate.Data.FactoryClasses
Imports AlneLio.RealEstate.Data.HelperClasses
Imports AlneLio.RealEstate.Data.RelationClasses

Namespace EntityClasses
	''' <summary>Entity class which represents the entity 'PropertyReport'.<br/><br/></summary>
	<Serializable()> _
	Public Class PropertyReportEntity
		Inherits ReportEntity

#Region "Class Member Declarations"
		Private Shared _customProperties As Dictionary(Of System.String, System.String)
		Private Shared _fieldsCustomProperties As Dictionary(Of System.String, Dictionary(Of System.String, System.String))
#End Region

		''' <summary> Static CTor for setting up custom property hashtables. Is executed before the first instance of this entity class or derived classes is constructed. </summary>
		Shared Sub New()
			' Runs once per AppDomain, before the first instance of this class or a subclass is
			' built. The dictionaries it creates are shared by all instances.
			SetupCustomPropertyHashtables()
		End Sub
		''' <summary> CTor</summary>
		Public Sub New()
			MyBase.New()
			' The name is set after the base constructor has run, so it replaces any name set
			' during base construction. The same applies to every constructor below.
			SetName("PropertyReportEntity")
		End Sub

		''' <summary> CTor</summary>
		''' <param name="fields">Fields object to set as the fields for this entity.</param>
		Public Sub New(ByVal fields As IEntityFields2)
			MyBase.New(fields)
			SetName("PropertyReportEntity")
		End Sub

		''' <summary> CTor</summary>
		''' <param name="validator">The custom validator object for this PropertyReportEntity</param>
		Public Sub New(ByVal validator As IValidator)
			MyBase.New(validator)
			SetName("PropertyReportEntity")
		End Sub

		''' <summary> CTor for prefetch path based fetches. </summary>
		''' <param name="reportid">PK value for PropertyReport which data should be fetched into this PropertyReport object</param>
		Public Sub New(ByVal reportid As System.String)
			MyBase.New(reportid)
			SetName("PropertyReportEntity")
		End Sub

		''' <summary> CTor for prefetch path based fetches. </summary>
		''' <param name="reportid">PK value for PropertyReport which data should be fetched into this PropertyReport object</param>
		''' <param name="validator">The validator object for this PropertyReportEntity</param>
		Public Sub New(ByVal reportid As System.String, ByVal validator As IValidator)
			MyBase.New(reportid, validator)
			SetName("PropertyReportEntity")
		End Sub
		
		<EditorBrowsable(EditorBrowsableState.Never)> _
		Protected Sub New(ByVal info As SerializationInfo, ByVal context As StreamingContext)
			MyBase.New(info, context)

			' Fast serialization skips the field info fixup. In every other mode it runs after the
			' base constructor has restored the field data, which it needs in place.
			If SerializationHelper.Optimization <> SerializationOptimization.Fast Then
				MyBase.FixupDeserialization(FieldInfoProviderSingleton.GetInstance())
			End If
		End Sub

#Region "Custom Property Hashtable Setup"
		''' <summary> Initializes the hashtables for the entity type and entity field custom properties. </summary>
		Private Shared Sub SetupCustomPropertyHashtables()
			' Both dictionaries start empty and nothing in this class fills them, so the custom
			' property lookups return empty dictionaries, not Nothing.
			_customProperties = New Dictionary(Of System.String, System.String)()
			_fieldsCustomProperties = New Dictionary(Of System.String, Dictionary(Of System.String, System.String))()
		End Sub
#End Region
		

		''' <summary> Performs the desync setup when a FK field has been set.</summary>
		Protected Overrides Sub PerformDesyncSetupFKFieldChange(ByVal fieldIndex As Integer)
			Dim fieldIndexEnum As PropertyReportFieldIndex = CType(fieldIndex, PropertyReportFieldIndex)
			MyBase.PerformDesyncSetupFKFieldChange(fieldIndex)
		End Sub

		''' <summary> Sets the related entity property on this entity. Used by prefetch path logic.</summary>
		''' <param name="propertyName">Name of the property.</param>
		''' <param name="entity">Entity to set</param>
		<EditorBrowsable(EditorBrowsableState.Never)> _
		Public Overrides Sub SetRelatedEntityProperty(ByVal propertyName As String, ByVal entity As IEntity2)
			Select Case propertyName
				Case Else
					' Every property name is handled by the base class, because this subtype
					' declares no related entity properties of its own.
					MyBase.SetRelatedEntityProperty(propertyName, entity)
			End Select
		End Sub

		''' <summary> Checks one-way-manytoone relations for deletes. </summary>
		<EditorBrowsable(EditorBrowsableState.Never)> _
		Protected Overrides Function CheckOneWayRelations(ByVal propertyName As String) As Boolean
			Dim numberOfOneWayRelations As Integer = 0
			Select Case propertyName
				Case Nothing
					' This subtype adds no one-way relations, so the counter stays 0 and a Nothing
					' name gets the base result unchanged.
					Return numberOfOneWayRelations > 0 Or MyBase.CheckOneWayRelations(Nothing)
				Case Else
					Return MyBase.CheckOneWayRelations(propertyName)
			End Select
		End Function

		''' <summary>Sets a related entity to a property or collection property referenced by its member name. 
		''' Will also set the FK fields in this entity and in the related entity to match the relation.</summary>
		''' <param name="relatedEntity">Entity to be related to this entity</param>
		''' <param name="fieldName">Name of the member property.</param>
		<EditorBrowsable(EditorBrowsableState.Never)> _
		Public Overrides Sub SetRelatedEntity(ByVal relatedEntity As IEntity2, ByVal fieldName As String)
			Select Case fieldName
				Case Else
					' Every field name goes to the base class, which sets the FK fields for the
					' relations it declares.
					MyBase.SetRelatedEntity(relatedEntity, fieldName)
			End Select
		End Sub

		''' <summary> Unsets a related entity object based on its name, and the field in this entity referencing to it. </summary>
		''' <param name="relatedEntity">Entity to be unrelated to this entity</param>
		''' <param name="fieldName">Name of the field which refers to the related entity.</param>
		''' <param name="signalRelatedEntityManyToOne">When true, the related many-to-one property of related entity is set to null as well, if it is set.</param>
		<EditorBrowsable(EditorBrowsableState.Never)> _
		Public Overrides Sub UnsetRelatedEntity(ByVal relatedEntity As IEntity2, ByVal fieldName As String, ByVal signalRelatedEntityManyToOne As Boolean)
			Select Case fieldName
				Case Else
					' Every field name goes to the base class. signalRelatedEntityManyToOne is
					' passed on unchanged.
					MyBase.UnsetRelatedEntity(relatedEntity, fieldName, signalRelatedEntityManyToOne)
			End Select
		End Sub

		''' <summary> Gets all related data objects, catalogued by their relation name. 
		''' Only related data objects that are directly related to this entity are retrieved, 
		''' thus graphs with entity instances other than directly related entities are not returned by this method. </summary>
		''' <returns>Dictionary with per relation name the related entity objects or collections, or an empty dictionary if no relations are available.</returns>
		Public Overrides Function GetRelatedData() As Dictionary(Of String, Object)
			' The dictionary from the base class is returned as is, because this subtype adds no
			' relations.
			Dim toReturn As Dictionary(Of String, Object) = MyBase.GetRelatedData()

			Return toReturn
		End Function

		''' <summary> Gets a list of all entities related to the current entity through a many-to-one relation,
		''' which are required by this entity (because of a FK in this entity) to be present in the database (FK is non-nullable).
		''' Entities are fetched through their relations with this entity, so any entity in the graph that is related through these
		''' relations to this entity is included. </summary>
		''' <returns>collection with all entities to save before this entity can be saved.</returns>
		Public Overrides Function GetDependingRelatedEntities() As List(Of IEntity2)
			Dim toReturn As New List(Of IEntity2)()
			' A new list is built so the caller can change the result without touching the base
			' class's state. This subtype adds no entities of its own.
			toReturn.AddRange(MyBase.GetDependingRelatedEntities())
			Return toReturn
		End Function

		''' <summary> Gets a list of all entities related to the current entity through a 1:1 or m:1 relation,
		''' which are dependent on this entity (because of a FK in the dependent entity) to be present in the database 
		''' (FK is in the dependent entity and is non-nullable). Entities are fetched through their relations with this entity,
		''' so any entity in the graph that is related through these	relations to this entity is included.</summary>
		''' <returns>collection with all entities this entity depends on.</returns>
		Public Overrides Function GetDependentRelatedEntities() As List(Of IEntity2)
			Dim toReturn As New List(Of IEntity2)()
			' Only the base class's dependent entities are returned, because this subtype declares
			' no relations of its own.
			toReturn.AddRange(MyBase.GetDependentRelatedEntities())
			Return toReturn
		End Function

		''' <summary> Gets a list of all entity collections stored as member variables in this entity. </summary>
		''' <returns>collection with all the related entity collections stored in a member variable in this entity</returns>
		Public Overrides Function GetMemberEntityCollections() As List(Of IEntityCollection2)
			Dim toReturn As New List(Of IEntityCollection2)()
			' Only the base class's collections are returned, because this subtype holds no
			' collection members of its own.
			toReturn.AddRange(MyBase.GetMemberEntityCollections())
			Return toReturn
		End Function

		''' <summary> Gets the InheritanceInfoProvider object with all the inheritance information for this entity. </summary>
		''' <returns>Inheritance information provider for this entity instance or Nothing if the entity instance doesn't participate in an inheritance structure.</returns>
		<EditorBrowsable(EditorBrowsableState.Never)> _
		Public Overrides Function GetInheritanceInfo() As IInheritanceInfo
			' The name passed here must match the name given to SetName and to the other
			' inheritance lookups in this class. False asks for the normal, not negated,
			' information.
			Return InheritanceInfoProviderSingleton.GetInstance().GetInheritanceInfo("PropertyReportEntity", False)
		End Function

		''' <summary> Creates a new IPredicateExpression which can be used to create expressions based on the IsOfType() operator on the inheritance hierarchy of this entity.</summary>
		''' <returns>IPredicateExpression with the IsOfType filter for this entity</returns>
		Public Shared Function GetEntityTypeFilter() As IPredicateExpression
			' Filters rows whose discriminator marks them as PropertyReportEntity or a subtype of
			' it.
			Return InheritanceInfoProviderSingleton.GetInstance().GetEntityTypeFilter("PropertyReportEntity", False)
		End Function

		''' <summary> Creates a new IPredicateExpression which can be used to create expressions based on the IsOfType() operator on the inheritance hierarchy of this entity.</summary>
		''' <param name="negate">Flag to produce a NOT IsOftype() filter, instead of a IsOfType() filter</param>
		''' <returns>IPredicateExpression with the NOT IsOfType filter if negate is true, otherwise with the IsOfType filter</returns>
		Public Shared Function GetEntityTypeFilter(ByVal negate As Boolean) As IPredicateExpression
			' With negate True the filter selects every row in the hierarchy that is not of this
			' type.
			Return InheritanceInfoProviderSingleton.GetInstance().GetEntityTypeFilter("PropertyReportEntity", negate)
		End Function
		
		
		''' <summary> Writes the data of this entity for the .NET serialize command.</summary>
		''' <param name="info">Serialization information to fill</param>
		''' <param name="context">Context information</param>
		Public Overrides Sub GetObjectData(ByVal info As SerializationInfo, ByVal context As StreamingContext)
			If SerializationHelper.Optimization <> SerializationOptimization.Fast Then
				Dim collection As IEntityCollection2 = Nothing
				Dim relatedEntity As IEntity2 = Nothing
			End If

			' The base class writes all the entity data, because this subtype holds no related
			' members of its own.
			MyBase.GetObjectData(info, context)
		End Sub

		''' <summary>Checks on a new value in a field, if it is not null, that it equals the original value (which also must be not null)</summary>
		''' <param name="fieldIndex">Index of the field to test.</param>
		''' <returns>True if the setting of the value is allowed, false otherwise.</returns>
		Public Function TestOriginalFieldValueForNull(ByVal fieldIndex As PropertyReportFieldIndex) As Boolean
			Return Fields(fieldIndex).IsNull
		End Function

		''' <summary>Checks on a new value in a field, if it is not null, that it matches to the original value if the original was also not Null</summary>
		''' <param name="fieldIndex">Index of the field to test.</param>
		''' <returns>True if the setting of the value is allowed, false otherwise.</returns>
		Public Function TestCurrentFieldValueForNull(ByVal fieldIndex As PropertyReportFieldIndex) As Boolean
			' The decision comes from the framework's null check on the current value of the given
			' field.
			Return CheckIfCurrentFieldValueIsNull(fieldIndex)
		End Function

		''' <summary> Implementation of the routine which determines if this entity instance is of type typeOfEntity or a subtype of this type.</summary>
		''' <param name="typeOfEntity">Type of entity to test</param>
		''' <returns>true if this object is of type or inherits from type typeOfEntity, false otherwise</returns>
		<EditorBrowsable(EditorBrowsableState.Never)> _
		Public Overrides Function CheckIfIsSubTypeOf(ByVal typeOfEntity As Integer) As Boolean
			' The integer is turned into its EntityType member name because the inheritance
			' provider compares types by name. A value not defined in EntityType becomes its
			' digits and matches no entity name.
			Return InheritanceInfoProviderSingleton.GetInstance().CheckIfIsSubTypeOf("PropertyReportEntity", CType(typeOfEntity, EntityType).ToString())
		End Function

		
		''' <summary> Gets the relations of the corresponding entity (and its subtypes) as well as the relations of subtypes to this entity </summary>
		''' <returns> List with the relations for this entity and its subtypes (List(Of IEntityRelation))</returns>
		Public Overrides Function GetAllRelations() As List(Of IEntityRelation)
			' A new relations object is built on each call, and its list covers the relations of
			' this entity and its subtypes.
			Return (New PropertyReportRelations()).GetAllRelations()
		End Function
		
		''' <summary> Creates the fields collection for this entity </summary>
		Protected Overrides Function CreateFields() As IEntityFields2
			' The fields are created for the PropertyReportEntity type, so they include the
			' inherited report fields that the discriminator index counts.
			Return EntityFieldsFactory.CreateEntityFieldsObject(EntityType.PropertyReportEntity)
		End Function

		''' <summary> Creates the factory used to produce new entity objects.</summary>
		''' <remarks>Used by the cloneentity to create a new empty instance of the proper type.</remarks>
		Protected Overrides Function CreateEntityFactory() As IEntityFactory2
			' Clones get their new empty instance from this factory, so a clone is a
			' PropertyReportEntity and not a ReportEntity.
			Return EntityFactoryCache2.GetEntityFactory(GetType(PropertyReportEntityFactory))
		End Function
		
		''' <summary> Gets the related custom created arraylists of the type of the corresponding entity (and its subtypes) as well as the relations of subtypes to this entity 
		''' and stores/appends them to the collectionsqueue arraylist</summary>
		''' <param name="collectionsQueue">ArrayList to store the collections in</param>
		Protected Overrides Sub AddToMemberEntityCollectionsQueue(ByVal collectionsQueue As Queue(Of IEntityCollection2))
			' This must add collections in the same order as GetFromMemberEntityCollectionsQueue
			' takes them, because the queue is matched by position.
			MyBase.AddToMemberEntityCollectionsQueue(collectionsQueue)
		End Sub
		
		''' <summary> Gets the arraylists of the corresponding related entity collections and stores them in the ArrayList held and returned in 
		''' by the corresponding entity (and its subtypes) as well as the relations of subtypes to this entity </summary>
		''' <param name="collectionsQueue">ArrayList to store the collections in</param>
		Protected Overrides Sub GetFromMemberEntityCollectionsQueue(ByVal collectionsQueue As Queue(Of IEntityCollection2))
			' Takes collections in the order AddToMemberEntityCollectionsQueue added them. A
			' mismatch would assign a collection to the wrong member.
			MyBase.GetFromMemberEntityCollectionsQueue(collectionsQueue)
		End Sub
		
		''' <summary>Checks whether this entity has any populated entity collection members.</summary>
		''' <remarks>Used in DataAccessAdapter.EntityExistsInDatabase and DataAccessAdapter.Refetch to get all related entities.</remarks>
		''' <returns>True if at least one entity collection member is populated, false otherwise.</returns>
		Protected Overrides Function HasPopulatedMemberEntityCollections() As Boolean
			Return MyBase.HasPopulatedMemberEntityCollections()
		End Function
		
		''' <summary>Creates in an empty ArrayList per member related entity collection member variable for all
		''' of those ArrayLists and returns a list with the arraylists created, and a list with information about which member
		''' variable the arraylists have to be assigned back. (true means to assign back). The lists are created with
		''' exactly matching sizes and indexes.</summary>
		''' <param name="collectionsQueue">List to add newly created arraylists to</param>
		''' <param name="requiredQueue">List to add info about arraylist to, to indicate if the list has to be assigned back to the member variable</param>
		Protected Overrides Sub CreateMemberEntityCollectionsQueue(ByVal collectionsQueue As Queue(Of IEntityCollection2), ByVal requiredQueue As Queue(Of Boolean))
			' The queue is filled only by the base class, so any later collection must be added
			' here in the same order as the other queue overrides.
			MyBase.CreateMemberEntityCollectionsQueue(collectionsQueue, requiredQueue)
			Dim toAdd As IEntityCollection2 = Nothing
		End Sub
		
		''' <summary> Creates a new instance of the TypeDefaultValue type. </summary>
		Protected Overrides Function CreateTypeDefaultValueProvider() As ITypeDefaultValue
			' A new provider is returned on each call, so no state is shared between entities
			' through it.
			Return new TypeDefaultValue()
		End Function

		''' <summary> Adds the internal lists of this entity to the IConcurrencyPredicateFactory queue.</summary>
		Protected Overrides Sub AddInternalsToContext()
			MyBase.AddInternalsToContext()
		End Sub
		
		''' <summary> Initializes all class members.</summary>
		Protected Overrides Sub InitClassMembers()
			MyBase.InitClassMembers()
		End Sub
		
		''' <summary>Initializes the class with empty data, as if it is a new Entity.</summary>
		''' <param name="validator">The Validator object for this entity.</param>
		''' <param name="fields">Fields object</param>
		Protected Overrides Sub InitClassEmpty(ByVal validator As IValidator, ByVal fields As IEntityFields2)
			MyBase.InitClassEmpty(validator, fields)
			If fields.State=EntityState.New Then
				' Only fields in the New state get the discriminator, so an entity built around
				' fetched fields keeps the value read from the shared report table. The write goes
				' to the field at position 8, so reordering the report fields would move the
				' discriminator to another column. It must run after the base initialization,
				' which creates and fills the fields first.
				MyBase.Fields(8).ForcedCurrentValueWrite("2")
			End If

		End Sub

		''' <Summary> The relations object holding all relations for this entity </Summary>
		Public Shared ReadOnly Property Relations() As PropertyReportRelations
			Get
				' Each read returns a new instance, so two reads never give the same object.
				Return New PropertyReportRelations()
			End Get
		End Property
	
		''' <summary> Hashtable containing custom Property Names (key) and their Type (value). 
		''' This Hashtable is used by Dataset designer code to inject custom properties with the correct type, which
		''' allow Linq access to these custom properties.</summary>
		Public Shared ReadOnly Property CustomProperties() As Dictionary(Of System.String, System.String)
			Get
				' The shared dictionary is returned itself, not a copy, so a change made through
				' it is seen by every instance.
				Return _customProperties
			End Get
		End Property

		''' <summary> The custom properties for the type of this entity instance.</summary>
		<Browsable(False), XmlIgnore()> _
		Public Overrides ReadOnly Property CustomPropertiesOfType() As Dictionary(Of System.String, System.String)
			Get
				Return CustomProperties
			End Get
		End Property

		''' <summary> Hashtable containing per fieldindex which has a custom property, another Hashtable which contains the custom properties
		''' for that field. Used by Dataset designer code to inject custom properties with the correct type, which allows Linq access to these custom properties.</summary>
		Public Shared ReadOnly Property FieldsCustomProperties() As Dictionary(Of System.String,Dictionary(Of System.String, System.String))
			Get
				Return _fieldsCustomProperties
			End Get
		End Property

		''' <summary> The custom properties for the fields of the type of this entity instance.</summary>
		<Browsable(False), XmlIgnore()> _
		Public Overrides ReadOnly Property FieldsCustomPropertiesOfType() As Dictionary(Of System.String, Dictionary(Of System.String, System.String))
			Get
				Return FieldsCustomProperties
			End Get
		End Property

		''' <summary> Gets the type of the hierarchy this entity is in. </summary>
		<Browsable(False), XmlIgnore()> _
		Protected Overrides ReadOnly Property LLBLGenProIsInHierarchyOfType() As InheritanceHierarchyType
			Get
				' All report subtypes live in one table, and rows are told apart only by the
				' discriminator written in InitClassEmpty.
				Return InheritanceHierarchyType.TargetPerEntityHierarchy
			End Get
		End Property
		
		''' <summary> Returns true if this entity is a subtype, false otherwise</summary>
		<Browsable(False), XmlIgnore()> _
		Protected Overrides ReadOnly Property LLBLGenProIsSubType() As Boolean
			Get
				Return True
			End Get
		End Property
		
		''' <summary> Returns the Enum of the type of the entity</summary>
		<Browsable(False), XmlIgnore()> _
		Public Overrides ReadOnly Property LLBLGenProEntityTypeValue() As Integer
			Get
				Return 65
			End Get
		End Property

		''' <summary> Names of the members of this entity.</summary>
		Public NotInheritable Class MemberNames
			''' <summary>
			''' The private constructor prevents instances, so the class serves only as a holder for
			''' member names.
			''' </summary>
			Private Sub New()
			End Sub
		End Class

	End Class
End Namespace
