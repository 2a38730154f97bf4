Imports System.ComponentModel
Imports System.Runtime.Serialization
Imports System.Xml.Serialization
Imports SD.LLBLGen.Pro.ORMSupportClasses

Namespace EntityClasses
	''' <summary>
	''' Entity class which represents the entity 'LenderReport'.<br/><br/>
	''' </summary>
	<Serializable()> _
	Public Class LenderReportEntity
		Inherits ReportEntity


#Region "Class Member Declarations"
#End Region


#Region "Statics"

		''' <summary>
		''' Static CTor for setting up custom property hashtables. Is executed before the first instance of this entity class is used.
		''' </summary>
		Shared Sub New()
			' Runs once, before any instance is created or any shared property is read. This
			' guarantees the custom property dictionaries exist.
			SetupCustomPropertyHashtables()
		End Sub
		
		''' <summary> CTor</summary>
		Public Sub New()
			MyBase.New()
			
			' The name is set after the base constructor has run. It is the same string used as
			' the key for the inheritance lookups below, so the two must stay identical.
			SetName("LenderReportEntity")

			' __LLBLGENPRO_USER_CODE_REGION_START LenderReportConstructor
			' __LLBLGENPRO_USER_CODE_REGION_END
		End Sub

		''' <summary> CTor</summary>
		''' <param name="fields">Fields object to set as the fields for this entity.</param>
		Public Sub New(ByVal fields As IEntityFields2)
			MyBase.New(fields)
			
			' Same name as the parameterless constructor; all constructors must agree on it.
			SetName("LenderReportEntity")

			' __LLBLGENPRO_USER_CODE_REGION_START LenderReportConstructor
			' __LLBLGENPRO_USER_CODE_REGION_END
		End Sub

		''' <summary> CTor</summary>
		''' <param name="validator">The custom validator object for this LenderReportEntity</param>
		Public Sub New(ByVal validator As IValidator)
			MyBase.New(validator)
			
			SetName("LenderReportEntity")

			' __LLBLGENPRO_USER_CODE_REGION_START LenderReportConstructor
			' __LLBLGENPRO_USER_CODE_REGION_END
		End Sub
		
		''' <summary> CTor</summary>
		Public Sub New(ByVal reportid As System.String)
			' The reportid is handed to the base as the primary key value; this type adds no key
			' fields of its own.
			MyBase.New(reportid)

			SetName("LenderReportEntity")

			' __LLBLGENPRO_USER_CODE_REGION_START LenderReportConstructor
			' __LLBLGENPRO_USER_CODE_REGION_END
		End Sub

		''' <summary> CTor</summary>
		Public Sub New(ByVal reportid As System.String, ByVal validator As IValidator)
			MyBase.New(reportid, validator)
			
			SetName("LenderReportEntity")

			' __LLBLGENPRO_USER_CODE_REGION_START LenderReportConstructor
			' __LLBLGENPRO_USER_CODE_REGION_END
		End Sub
		''' <summary>Protected constructor, for (de)serialization</summary>
		<EditorBrowsable(EditorBrowsableState.Never)> _
		Protected Sub New(ByVal info As SerializationInfo, ByVal context As StreamingContext)
						
			MyBase.New(info, context)

			' The fixup runs only when the serializer is not in Fast mode. In Fast mode, the state
			' restored by the base constructor is kept as is.
			If SerializationHelper.Optimization <> SerializationOptimization.Fast Then
				MyBase.FixupDeserialization(Data.HelperClasses.FieldInfoProviderSingleton.GetInstance())
			End If

			' __LLBLGENPRO_USER_CODE_REGION_START DeserializationConstructor
			' __LLBLGENPRO_USER_CODE_REGION_END

		End Sub

#End Region

#Region "IEntity2 properties"

#End Region

#Region "Custom Entity code"
		
		
		' __LLBLGENPRO_USER_CODE_REGION_START CustomEntityCode
		' __LLBLGENPRO_USER_CODE_REGION_END

#End Region


#Region "Class Property Declarations / Accessors"

#End Region

#Region "Class Property Declarations which are not related to fields in the database"

#End Region

		''' <summary>Performs the desync setup when a FK field value is changed. The related entity (if any) is dereferenced (set to null) and optionally the entity is set as dirty (when not new)</summary>
		Protected Overrides Sub PerformDesyncSetupFKFieldChange(ByVal fieldIndex As Integer)
			Dim fieldIndexAsEnum As LenderReportFieldIndex = CType(fieldIndex, LenderReportFieldIndex)

			MyBase.PerformDesyncSetupFKFieldChange(fieldIndex)
		End Sub


		<EditorBrowsable(EditorBrowsableState.Never)> _
		Public Overrides Sub SetRelatedEntityProperty(ByVal propertyName As String, ByVal entity As IEntity2)
			Dim propertyNameToSet As String = propertyName

			MyBase.SetRelatedEntityProperty(propertyName, entity)
		End Sub

		<EditorBrowsable(EditorBrowsableState.Never)> _
		Protected Overrides Function CheckOneWayRelations(ByVal propertyName As String) As Boolean
			Dim relationsCountExpected As Integer = 0
			Dim propertyNameToSet As String = propertyName

			Select Case propertyNameToSet
				Case Nothing
					' relationsCountExpected is 0, so for a Nothing name the result is decided
					' entirely by the base class.
					Return relationsCountExpected > 0 Or MyBase.CheckOneWayRelations(Nothing)
			End Select
			Return MyBase.CheckOneWayRelations(propertyName)
		End Function


		<EditorBrowsable(EditorBrowsableState.Never)> _
		Public Overrides Sub SetRelatedEntity(ByVal relatedEntity As IEntity2, ByVal fieldName As String)
			Dim fieldNameToSet As String = fieldName
			MyBase.SetRelatedEntity(relatedEntity, fieldName)
		End Sub

		<EditorBrowsable(EditorBrowsableState.Never)> _
		Public Overrides Sub UnsetRelatedEntity(ByVal relatedEntity As IEntity2, ByVal fieldName As String, ByVal signalRelatedEntityManyToOne As Boolean)
			Dim fieldNameToSet As String = fieldName
			MyBase.UnsetRelatedEntity(relatedEntity, fieldName, signalRelatedEntityManyToOne)
		End Sub


		''' <summary> Gets all related data objects, hooked up using a relation. Recursive routine.</summary>
		Public Overrides Function GetDependingRelatedEntities() As List(Of IEntity2)
			Dim toReturn As New List(Of IEntity2)()
			' A fresh list is built, so callers can modify the result without touching the list
			' the base returned. Base entities always come first.
			toReturn.AddRange(MyBase.GetDependingRelatedEntities())

			' __LLBLGENPRO_USER_CODE_REGION_START GetDependingRelatedEntities
			' __LLBLGENPRO_USER_CODE_REGION_END
			Return toReturn

		End Function

		''' <summary> Gets all related data objects, hooked up using a relation. Recursive routine.</summary>
		Public Overrides Function GetDependentRelatedEntities() As List(Of IEntity2)
			Dim toReturn As New List(Of IEntity2)()
			' A fresh list is built; base entries come first, and entries added in the user region
			' follow them.
			toReturn.AddRange(MyBase.GetDependentRelatedEntities())

			' __LLBLGENPRO_USER_CODE_REGION_START GetDependentRelatedEntities
			' __LLBLGENPRO_USER_CODE_REGION_END
			Return toReturn

		End Function

		''' <summary> Gets all related data objects, hooked up using a relation. Recursive routine</summary>
		Public Overrides Function GetMemberEntityCollections() As List(Of IEntityCollection2)
			Dim toReturn As New List(Of IEntityCollection2)()
			' A fresh list is built; base collections come first.
			toReturn.AddRange(MyBase.GetMemberEntityCollections())

			' __LLBLGENPRO_USER_CODE_REGION_START GetMemberEntityCollections
			' __LLBLGENPRO_USER_CODE_REGION_END
			Return toReturn

		End Function

		''' <summary>Gets the InheritanceInfoProvider object with the information about the inheritance hierarchies this entity is in.</summary>
		<EditorBrowsable(EditorBrowsableState.Never)> _
		Public Overrides Function GetInheritanceInfo() As IInheritanceInfo
			' Looks up the hierarchy data by entity name, so renaming the entity without updating
			' this string breaks the lookup.
			Return Data.HelperClasses.InheritanceInfoProviderSingleton.GetInstance().GetInheritanceInfo("LenderReportEntity", False)
		End Function

		''' <summary>Returns the full typefilter necessary for retrieving only instances of this type.</summary>
		Public Shared Function GetEntityTypeFilter() As IPredicateExpression
			' Passes False for negate, so the filter selects instances of this type rather than
			' excluding them.
			Return Data.HelperClasses.InheritanceInfoProviderSingleton.GetInstance().GetEntityTypeFilter("LenderReportEntity", False)
		End Function

		''' <summary>Returns the full typefilter necessary for retrieving only instances of this type.</summary>
		Public Shared Function GetEntityTypeFilter(ByVal negate As Boolean) As IPredicateExpression
			' With negate True, the filter matches rows that are not of this type.
			Return Data.HelperClasses.InheritanceInfoProviderSingleton.GetInstance().GetEntityTypeFilter("LenderReportEntity", negate)
		End Function
		#Region "Custom Field Mapping Support"
		#End Region
		#Region "GetObjectData/Serialization"
		''' <summary> Populates the SerializationInfo with the data of this class so it can be serialized.</summary>
		''' <param name="info">The <see cref="T:System.Runtime.Serialization.SerializationInfo" /> to populate with data.</param>
		''' <param name="context">The destination (see <see cref="T:System.Runtime.Serialization.StreamingContext" />) for this serialization.</param>
		Public Overrides Sub GetObjectData(ByVal info As SerializationInfo, ByVal context As StreamingContext)
		
			If SerializationHelper.Optimization <> SerializationOptimization.Fast Then
				Dim relatedEntity As IEntity2
				Dim relatedCollection As IEntityCollection2 = Nothing
				relatedEntity = Nothing
			End If
			' __LLBLGENPRO_USER_CODE_REGION_START GetObjectData
			' __LLBLGENPRO_USER_CODE_REGION_END
			MyBase.GetObjectData(info, context)

		End Sub

		#End Region
		''' <summary>
		''' Will return true if the original value of the field with the fieldIndex value passed in is null.
		''' </summary>
		''' <param name="fieldIndex"></param>
		''' <returns>true if field value is NULL, false otherwise</returns>
		Public Function TestOriginalFieldValueForNull(ByVal fieldIndex As LenderReportFieldIndex) As Boolean
			Return Me.Fields(CInt(fieldIndex)).IsNull
		End Function

		''' <summary>
		''' Will return true if the current value of the field with the fieldIndex value passed in is null.
		''' </summary>
		''' <param name="fieldIndex"></param>
		''' <returns>true if field value is NULL, false otherwise.</returns>
		Public Function TestCurrentFieldValueForNull(ByVal fieldIndex As LenderReportFieldIndex) As Boolean
			Return Me.CheckIfCurrentFieldValueIsNull(CInt(fieldIndex))
		End Function

		''' <summary>Returns if the current instance is a (subtype of) the passed entity type.</summary>
		<EditorBrowsable(EditorBrowsableState.Never)> _
		Public Overrides Function CheckIfIsSubTypeOf(ByVal typeOfEntity As Integer) As Boolean
			' The integer is cast to EntityType and its member name is used for the lookup. The
			' enum names must therefore match the names registered with the inheritance provider.
			Return Data.HelperClasses.InheritanceInfoProviderSingleton.GetInstance().CheckIfIsSubTypeOf("LenderReportEntity", CType(typeOfEntity, EntityType).ToString())

		End Function

		''' <summary>
		''' Returns all the relations this type has as a list of IEntityRelation objects.
		''' </summary>
		''' <returns>List(Of IEntityRelation) with all the relations of this type.</returns>
		Public Overrides Function GetAllRelations() As List(Of IEntityRelation)
			' A new relations object is created on every call; nothing is cached here.
			Return New Data.RelationClasses.LenderReportRelations().GetAllRelations()

		End Function

		''' <summary>
		''' Creates the Fields collection of the type of this DataEntity and returns it.
		''' </summary>
		''' <returns>A just constructed and initialized FieldsCollection type.</returns>
		Protected Overrides Function CreateFields() As IEntityFields2
			' The fields collection must be created for the LenderReportEntity type. Using another
			' EntityType would give the entity the wrong field set.
			Return Data.FactoryClasses.EntityFieldsFactory.CreateEntityFieldsObject(Data.EntityType.LenderReportEntity)

		End Function

		''' <summary>
		''' Creates a new EntityFactory instance which matches with this type of Entity
		''' </summary>
		Protected Overrides Function CreateEntityFactory() As IEntityFactory2
			' The factory comes from a cache keyed by type, so repeated calls share one factory
			' instance.
			Return EntityFactoryCache2.GetEntityFactory(GetType(Data.FactoryClasses.LenderReportEntityFactory))

		End Function

		#Region "Class Property Declarations"
		#End Region


		#Region "Custom Methods and Properties"
		''' <summary>
		''' Fills the queue with all the member collections (listed per member entity for which this entity is the parent in a PARENT-CHILD relation)
		''' which have to be saved prior to this entity.
		''' </summary>
		''' <param name="collectionsQueue">Queue to put the collections in which have to be saved before this entity</param>
		Protected Overrides Sub AddToMemberEntityCollectionsQueue(ByVal collectionsQueue As Queue(Of IEntityCollection2))
			' The base queue entries are added first, so its collections are saved before any
			' added here.
			MyBase.AddToMemberEntityCollectionsQueue(collectionsQueue)

			' __LLBLGENPRO_USER_CODE_REGION_START AddToMemberEntityCollectionsQueue
			' __LLBLGENPRO_USER_CODE_REGION_END
		End Sub

		''' <summary>
		''' Gets all the required collections (listed per member entity for which this entity is the parent in a PARENT-CHILD relation) which will be pulled to
		''' fetch related entities from this entity.
		''' </summary>
		''' <param name="collectionsQueue">Queue to put the collections in which will be used to fetch the related entities of this entity.</param>
		Protected Overrides Sub GetFromMemberEntityCollectionsQueue(ByVal collectionsQueue As Queue(Of IEntityCollection2))
			' The base entries are read first, so collections added here must come after them in
			' the same order they were queued.
			MyBase.GetFromMemberEntityCollectionsQueue(collectionsQueue)

			' __LLBLGENPRO_USER_CODE_REGION_START GetFromMemberEntityCollectionsQueue
			' __LLBLGENPRO_USER_CODE_REGION_END
		End Sub

		''' <summary>
		''' Checks whether the passed in member entity collection is populated.
		''' </summary>
		''' <returns>true if populated, false otherwise.</returns>
		Protected Overrides Function HasPopulatedMemberEntityCollections() As Boolean

			' __LLBLGENPRO_USER_CODE_REGION_START HasPopulatedMemberEntityCollections
			' __LLBLGENPRO_USER_CODE_REGION_END

			Return MyBase.HasPopulatedMemberEntityCollections()
		End Function

		''' <summary> Creates a list with entity collections which can be used to refetch already fetched collections if an entity is refetched</summary>
		Protected Overrides Sub CreateMemberEntityCollectionsQueue(ByVal collectionsQueue As Queue(Of IEntityCollection2), ByVal requiredQueue As Queue(Of Boolean))
			' The base fills both queues first. Any collection added here must also get a matching
			' entry in requiredQueue to keep the two queues aligned.
			MyBase.CreateMemberEntityCollectionsQueue(collectionsQueue, requiredQueue)

			' __LLBLGENPRO_USER_CODE_REGION_START CreateMemberEntityCollectionsQueue
			Dim toAdd As IEntityCollection2 = Nothing
			' __LLBLGENPRO_USER_CODE_REGION_END

		End Sub

		''' <summary>
		''' Creates an ITypeDefaultValue object which is specific for the type represented by this entity instance
		''' </summary>
		''' <returns>ITypeDefaultValue, specific implementation for the type represented by this entity instance</returns>
		Protected Overrides Function CreateTypeDefaultValueProvider() As ITypeDefaultValue
			' A new provider is created on each call.
			Return New HelperClasses.TypeDefaultValue()
		End Function

#Region "Included Code"

#End Region
		''' <summary>Called from the framework when data from related entities is required to fully construct the tree </summary>
		Public Overrides Function GetRelatedData() As Dictionary(Of String, Object)

			' The base dictionary is extended in place and returned, not copied.
			Dim toReturn As Dictionary(Of String, Object) = MyBase.GetRelatedData()

			' __LLBLGENPRO_USER_CODE_REGION_START GetRelatedData
			' __LLBLGENPRO_USER_CODE_REGION_END

			Return toReturn
		End Function


		''' <summary>
		''' Initializes the internal objects of type EntityRelation and IRelationPredicateBucket and adds them to the internal collections.
		''' </summary>
		Protected Overrides Sub AddInternalsToContext()
			MyBase.AddInternalsToContext()

		End Sub


		''' <summary> Initializes the class member variables.</summary>
		Protected Overrides Sub InitClassMembers()
			MyBase.InitClassMembers()

		End Sub

		''' <summary>
		''' Initializes the hashtables for the entity type and entity field custom properties.
		''' </summary>
		Private Shared Sub SetupCustomPropertyHashtables()
			' Both dictionaries start empty, so the shared properties return an empty dictionary
			' rather than Nothing. Every instance of this type sees the same dictionary objects.
			_customProperties = New Dictionary(Of String, String)()
			_fieldsCustomProperties = New Dictionary(Of String, Dictionary(Of String, String))()

		End Sub

		''' <summary> Initializes the class with empty data, as if it is a new Entity.</summary>
		''' <param name="fields">Fields object to set as the fields for this entity.</param>
		''' <param name="validator">Validator object to set as the validator for this entity.</param>
		Protected Overrides Sub InitClassEmpty(ByVal validator As IValidator, ByVal fields As IEntityFields2)
			' The base sets up validator and fields before the New-state check below reads
			' fields.State.
			MyBase.InitClassEmpty(validator, fields)

			' __LLBLGENPRO_USER_CODE_REGION_START InitClassEmpty
			If fields.State = EntityState.New Then
				' Runs only for entities in the New state, so fetched rows keep their stored
				' value. It is written after the base initialisation has set the fields up. Index
				' 8 is a position in the fields collection, so it must change if the field order
				' changes.
				MyBase.Fields(8).ForcedCurrentValueWrite("5")
			End If
			' __LLBLGENPRO_USER_CODE_REGION_END

		End Sub
		
		#Region "Component Property Declarations"

		''' <summary>
		''' Retrieves the Relation collection that represents a relationship between this entity and the associated entities using the relations
		''' defined on this entity.
		''' </summary>
		Public Shared ReadOnly Property Relations() As RelationClasses.LenderReportRelations
			Get
				' A new instance is returned on each access, so holding a reference gives no
				' shared state.
				Return New RelationClasses.LenderReportRelations()
			End Get
		End Property
		#End Region


		''' <summary>
		''' custom properties defined on entity level. Hashtable key is the name of the custom property, value is the value. 
		''' </summary>
		Public Shared ReadOnly Property CustomProperties As Dictionary(Of String, String)
			Get
				return _customProperties
			End Get
		End Property

		''' <summary>
		''' custom properties defined on entity level. Hashtable key is the name of the custom property, value is the value. 
		''' </summary>
		<Browsable(False), _
		 XmlIgnore()> _
		Public Overrides ReadOnly Property CustomPropertiesOfType As Dictionary(Of String, String)
			Get
				' Returns the shared dictionary itself, not a copy, so changes made through any
				' instance are seen by all.
				return LenderReportEntity.CustomProperties
			End Get
		End Property

		''' <summary>
		''' Custom properties defined on field level. Hashtable keynames are the names of the fields defined in this entity. Value contains another hashtable
		''' where each key is the name of the custom property, value is the value. 
		''' </summary>
		Public Shared ReadOnly Property FieldsCustomProperties As Dictionary(Of String, Dictionary(Of String, String))
			Get
				return _fieldsCustomProperties
			End Get
		End Property

		''' <summary>
		''' Custom properties defined on field level. Hashtable keynames are the names of the fields defined in this entity. Value contains another hashtable
		''' where each key is the name of the custom property, value is the value. 
		''' </summary>
		<Browsable(False), _
		 XmlIgnore()> _
		Public Overrides ReadOnly Property FieldsCustomPropertiesOfType As Dictionary(Of String, Dictionary(Of String, String))
			Get
				' Returns the shared dictionary itself, not a copy, so changes made through any
				' instance are seen by all.
				return LenderReportEntity.FieldsCustomProperties
			End Get
		End Property



		Private  Shared _customProperties As Dictionary(Of String, String)
		Private  Shared _fieldsCustomProperties As Dictionary(Of String, Dictionary(Of String, String))
		''' <summary>
		''' Represents the types of fields in the LenderReport entity.
		''' </summary>
		Public NotInheritable Class MemberNames

			''' <summary>
			''' The private constructor prevents instances; the class is only a holder for names.
			''' </summary>
			Private Sub New()
				' utility class, no public CTOR
			End Sub
			
		End Class

		<Browsable(False), _
		 XmlIgnore()> _
		Protected Overrides ReadOnly Property LLBLGenProIsInHierarchyOfType() As InheritanceHierarchyType
			Get
				' In a TargetPerEntityHierarchy, every type in the hierarchy shares one table.
				' Rows are told apart by a discriminator value, not by a separate table per
				' subtype.
				Return InheritanceHierarchyType.TargetPerEntityHierarchy
			End Get
		End Property
		<Browsable(False), _
		 XmlIgnore()> _
		Protected Overrides ReadOnly Property LLBLGenProIsSubType() As Boolean
			Get
				' Marks this type as a subtype, so the framework treats it as one branch of the
				' shared reports hierarchy rather than its root.
				Return True
			End Get
		End Property
		<XmlIgnore(), _
		 Browsable(False)> _
		Public Overrides ReadOnly Property LLBLGenProEntityTypeValue() As Integer
			Get
				' This constant identifies this type to the framework within the shared hierarchy.
				' It must stay in step with the EntityType used by CreateFields and
				' CheckIfIsSubTypeOf.
				Return 36
			End Get
		End Property


#End Region

	End Class
End Namespace
