Imports System
Imports System.ComponentModel
Imports System.Runtime.Serialization
Imports System.Xml.Serialization
Imports SD.LLBLGen.Pro.ORMSupportClasses
Imports AlneLio.RealEstate.Data.FactoryClasses
Imports AlneLio.RealEstate.Data.RelationClasses
Imports AlneLio.RealEstate.Data.HelperClasses

Namespace EntityClasses
	''' <summary>
	''' Entity class which represents the entity 'Activation'.
	''' </summary>
	<Serializable()> _
	Public Class ActivationEntity
		Inherits CommonEntityBase
	
#Region "Class Member Declarations"
		''' <summary>
		''' Shared across all instances and filled once by SetupCustomPropertyHashtables.
		''' </summary>
		Private Shared _customProperties As Dictionary(Of String, String)
		Private Shared _fieldsCustomProperties As Dictionary(Of String, Dictionary(Of String, String))

#End Region

		''' <summary> Static CTor for setting up custom property hashtables. Is executed before the first instance of this entity class or derived classes is constructed. </summary>
		Shared Sub New()
			' The shared constructor runs before any instance is built, so both custom property
			' dictionaries exist before CustomPropertiesOfType or FieldsCustomPropertiesOfType can
			' be read.
			SetupCustomPropertyHashtables()
		End Sub

		''' <summary> CTor</summary>
		Public Sub New()
			MyBase.New("ActivationEntity")

			InitClassEmpty(Nothing, CreateFields())
		End Sub

		''' <summary> CTor</summary>
		''' <param name="fields">Fields object to set as the fields for this entity.</param>
		Public Sub New(ByVal fields As IEntityFields2)
			MyBase.New("ActivationEntity")

			SetName("ActivationEntity")
			InitClassEmpty(Nothing, fields)
		End Sub

		''' <summary> CTor</summary>
		''' <param name="validator">The custom validator object for this ActivationEntity</param>
		Public Sub New(ByVal validator As IValidator)
			MyBase.New("ActivationEntity")

			InitClassEmpty(validator, CreateFields())
		End Sub

		''' <summary> CTor</summary>
		''' <param name="moduleName">PK value for Activation which data should be fetched into this Activation object</param>
		Public Sub New(ByVal moduleName As System.String)
			MyBase.New("ActivationEntity")

			InitClassEmpty(Nothing, CreateFields())
			' The key is set only after InitClassEmpty has created the fields, since SetValue
			' needs them; nothing here reads the database, and the entity stays marked as new.
			Me.ModuleName = moduleName
		End Sub

		''' <summary> CTor</summary>
		''' <param name="moduleName">PK value for Activation which data should be fetched into this Activation object</param>
		''' <param name="validator">The custom validator object for this ActivationEntity</param>
		Public Sub New(ByVal moduleName As System.String, ByVal validator As IValidator)
			MyBase.New("ActivationEntity")

			InitClassEmpty(validator, CreateFields())
			' Same order as the single-argument constructor: fields and validator first, then the
			' key.
			Me.ModuleName = moduleName
		End Sub

		''' <summary> Protected CTor for deserialization</summary>
		<EditorBrowsable(EditorBrowsableState.Never)> _
		Protected Sub New(ByVal info As SerializationInfo, ByVal context As StreamingContext)
			MyBase.New(info, context)
			' Fast serialization skips the field-info fixup; every other optimization mode needs
			' the field metadata re-attached to the restored fields before the entity is used.
			If SerializationHelper.Optimization <> SerializationOptimization.Fast Then
				FixupDeserialization(FieldInfoProviderSingleton.GetInstance())
			End If
			
			
		End Sub
		
#Region "Custom ORMSerializer/Deserializer code"

		''' <summary>Performs desync setup when a FK field is changed. The performer is responsible for making the changes to the entity which is referenced with a FK. </summary>
		''' <param name="fieldIndex">Index of the field which value is going to change. This will be the FIELD INDEX SPECIFIED BY THE CALLING ENTITY, not the related entity.</param>
		Protected Overrides Sub PerformDesyncSetupFKFieldChange(ByVal fieldIndex As Integer)
			Dim typedIndex As ActivationFieldIndex = CType(fieldIndex, ActivationFieldIndex)
			MyBase.PerformDesyncSetupFKFieldChange(fieldIndex)

		End Sub

		''' <summary> Sets the related entity property to the entity specified. If the property is a collection, it will add the entity specified to that collection.</summary>
		''' <param name="propertyName">Name of the property.</param>
		''' <param name="entity">Entity to set as an related entity</param>
		<EditorBrowsable(EditorBrowsableState.Never)> _
		Public Overrides Sub SetRelatedEntityProperty(ByVal propertyName As String, ByVal entity As IEntity2)
			' No relations are mapped, so every property name falls to Case Else and nothing is
			' set.
			Select Case propertyName
				Case Else
			End Select
		End Sub

		''' <summary>Checks if the relation mapped by the property with the name specified is a one way / single sided relation.</summary>
		''' <param name="propertyName">Name of the property which is mapped onto the relation to check</param>
		''' <returns>true if the relation is a one way / single sided relation, false otherwise</returns>
		<EditorBrowsable(EditorBrowsableState.Never)> _
		Protected Overrides Function CheckOneWayRelations(ByVal propertyName As String) As Boolean
			Dim numberOfOneWayRelations As Integer = 0
			Select Case propertyName
				Case Nothing
					' With no property name the question is whether any one-way relation exists;
					' this entity's count is zero, so the base class decides.
					Return numberOfOneWayRelations > 0 Or MyBase.CheckOneWayRelations(Nothing)
				Case Else
					' A named property has no mapping here, so the answer comes from the base
					' class.
					Return MyBase.CheckOneWayRelations(propertyName)
			End Select
		End Function

		''' <summary> Sets the internal parameter related to the fieldname passed to the instance relatedEntity. </summary>
		''' <param name="relatedEntity">Instance to set as the related entity of type entityType</param>
		''' <param name="fieldName">Name of field mapped onto the relation which resolves in the instance relatedEntity</param>
		<EditorBrowsable(EditorBrowsableState.Never)> _
		Public Overrides Sub SetRelatedEntity(ByVal relatedEntity As IEntity2, ByVal fieldName As String)
			' No relation fields exist; every name is ignored.
			Select Case fieldName
				Case Else
			End Select
		End Sub

		''' <summary> Unsets the internal parameter related to the fieldname passed to the instance relatedEntity. Reverses the actions taken by SetRelatedEntity() </summary>
		''' <param name="relatedEntity">Instance to unset as the related entity of type entityType</param>
		''' <param name="fieldName">Name of field mapped onto the relation which resolves in the instance relatedEntity</param>
		''' <param name="signalRelatedEntityManyToOne">if set to true it will notify the manytoone side, if applicable.</param>
		<EditorBrowsable(EditorBrowsableState.Never)> _
		Public Overrides Sub UnsetRelatedEntity(ByVal relatedEntity As IEntity2, ByVal fieldName As String, ByVal signalRelatedEntityManyToOne As Boolean)
			' No relation fields exist; every name is ignored.
			Select Case fieldName
				Case Else
			End Select
		End Sub

		''' <summary> Gets a collection of related entities referenced by this entity which depend on this entity (this entity is the PK side of their FK fields).</summary>
		''' <returns>Collection with 0 or more IEntity2 objects, referenced by this entity</returns>
		Public Overrides Function GetDependingRelatedEntities() As List(Of IEntity2)
			' A new empty list on each call, so callers can add to it without affecting this
			' entity.
			Dim toReturn As New List(Of IEntity2)()
			Return toReturn
		End Function

		''' <summary> Gets a collection of related entities referenced by this entity which this entity depends on (this entity is the FK side of their PK fields).</summary>
		''' <returns>Collection with 0 or more IEntity2 objects, referenced by this entity</returns>
		Public Overrides Function GetDependentRelatedEntities() As List(Of IEntity2)
			' A new empty list on each call, so callers can add to it without affecting this
			' entity.
			Dim toReturn As New List(Of IEntity2)()
			Return toReturn
		End Function

		''' <summary>Gets a list of all entity collections stored as member variables in this entity.</summary>
		''' <returns>Collection with 0 or more IEntityCollection2 objects, referenced by this entity</returns>
		Public Overrides Function GetMemberEntityCollections() As List(Of IEntityCollection2)
			' This entity holds no member collections; the list is always empty.
			Dim toReturn As New List(Of IEntityCollection2)()
			Return toReturn
		End Function

		''' <summary>ISerializable member. Does custom serialization so event handlers do not get serialized.</summary>
		''' <param name="info">The serialization info.</param>
		''' <param name="context">The streaming context.</param>
		Public Overrides Sub GetObjectData(ByVal info As SerializationInfo, ByVal context As StreamingContext)
			If SerializationHelper.Optimization <> SerializationOptimization.Fast Then
				Dim collectionValue As IEntityCollection2 = Nothing
				Dim entityValue As IEntity2 = Nothing
			End If
			' The base class writes the fields and state in every optimization mode.
			MyBase.GetObjectData(info, context)
		End Sub

#Region "Included code"

#End Region

#End Region

#Region "Class Property Declarations"
		''' <summary>Convenience property for less verbose entity framework usage.</summary>
		Public Shared ReadOnly Property Relations() As RelationClasses.ActivationRelations
			Get
				' A new relations object is built on every access.
				Return New RelationClasses.ActivationRelations()
			End Get
		End Property

		''' <summary>Static property used to retrieve and supply values in CustomProperty name string constants.</summary>
		Public Shared ReadOnly Property CustomProperties() As Dictionary(Of String, String)
			Get
				' Returns the shared dictionary itself, so a change made through it is seen by
				' every ActivationEntity.
				Return _customProperties
			End Get
		End Property

		''' <summary>Instance property used to retrieve custom properties supplied within the framework at the entity level.</summary>
		<Browsable(False)> _
		<XmlIgnore()> _
		Public Overrides ReadOnly Property CustomPropertiesOfType() As Dictionary(Of String, String)
			Get
				Return ActivationEntity.CustomProperties
			End Get
		End Property

		''' <summary>Property used to retrieve custom properties supplied within the framework at the field level.</summary>
		Public Shared ReadOnly Property FieldsCustomProperties() As Dictionary(Of String, Dictionary(Of String, String))
			Get
				Return _fieldsCustomProperties
			End Get
		End Property

		''' <summary>Instance property used to retrieve custom properties supplied within the framework at the field level.</summary>
		<Browsable(False)> _
		<XmlIgnore()> _
		Public Overrides ReadOnly Property FieldsCustomPropertiesOfType() As Dictionary(Of String, Dictionary(Of String, String))
			Get
				Return ActivationEntity.FieldsCustomProperties
			End Get
		End Property

		''' <summary>  The ModuleName property of the Entity Activation</summary>
		Public Overridable Property ModuleName() As System.String
			Get
				' Values are read from the fields object, which is the only store for them; there
				' is no backing member.
				Return CType(GetValue(ActivationFieldIndex.ModuleName, True), System.String)
			End Get
			Set
				' Writes go through SetValue so the fields object holds the value and its change
				' state.
				SetValue(ActivationFieldIndex.ModuleName, Value)
			End Set
		End Property

		''' <summary>  The ActivationDate property of the Entity Activation</summary>
		Public Overridable Property ActivationDate() As System.DateTime
			Get
				Return CType(GetValue(ActivationFieldIndex.ActivationDate, True), System.DateTime)
			End Get
			Set
				SetValue(ActivationFieldIndex.ActivationDate, Value)
			End Set
		End Property

		''' <summary>  The ActivationModule property of the Entity Activation</summary>
		Public Overridable Property ActivationModule() As Byte()
			Get
				' The same byte array pattern is used for all four encoded activation values.
				Return CType(GetValue(ActivationFieldIndex.ActivationModule, True), Byte())
			End Get
			Set
				SetValue(ActivationFieldIndex.ActivationModule, Value)
			End Set
		End Property

		''' <summary>  The ActivationType property of the Entity Activation</summary>
		Public Overridable Property ActivationType() As Byte()
			Get
				Return CType(GetValue(ActivationFieldIndex.ActivationType, True), Byte())
			End Get
			Set
				SetValue(ActivationFieldIndex.ActivationType, Value)
			End Set
		End Property

		''' <summary>  The ActivationTrialPeriod property of the Entity Activation</summary>
		Public Overridable Property ActivationTrialPeriod() As Byte()
			Get
				Return CType(GetValue(ActivationFieldIndex.ActivationTrialPeriod, True), Byte())
			End Get
			Set
				SetValue(ActivationFieldIndex.ActivationTrialPeriod, Value)
			End Set
		End Property

		''' <summary>  The ActivationEmail property of the Entity Activation</summary>
		Public Overridable Property ActivationEmail() As Byte()
			Get
				Return CType(GetValue(ActivationFieldIndex.ActivationEmail, True), Byte())
			End Get
			Set
				SetValue(ActivationFieldIndex.ActivationEmail, Value)
			End Set
		End Property

		<System.ComponentModel.Browsable(False), XmlIgnore()> _
		Protected Overrides ReadOnly Property LLBLGenProIsInHierarchyOfType As InheritanceHierarchyType
			Get
				' The entity is not part of an inheritance hierarchy.
				Return InheritanceHierarchyType.None
			End Get
		End Property

		<System.ComponentModel.Browsable(False), XmlIgnore()> _
		Protected Overrides ReadOnly Property LLBLGenProIsSubType As Boolean
			Get
				' Not a subtype, because there is no hierarchy.
				Return False
			End Get
		End Property
		
		<XmlIgnore(), Browsable(False)> _
		Public Overrides ReadOnly Property LLBLGenProEntityTypeValue As Integer
			Get
				' This value must match the EntityType used in CreateFields and by the factory, or
				' the fields and the type would not correspond.
				Return CInt(EntityType.ActivationEntity)
			End Get
		End Property



#End Region

#Region "Custom Methods and Properties, code is preserved"

		

#Region "Included code"
		''' <param name="fieldIndex">The field to test the value for.</param>
		''' <returns>True if field value is NULL, false otherwise</returns>
		Public Function TestOriginalFieldValueForNull(ByVal fieldIndex As ActivationFieldIndex) As Boolean
			' Checks the null flag held on the field object, which reflects the value as loaded
			' rather than any later change.
			Return Fields(fieldIndex).IsNull
		End Function


		''' <param name="fieldIndex">The field to test the value for.</param>
		''' <returns>True if field value is NULL, false otherwise</returns>
		Public Function TestCurrentFieldValueForNull(ByVal fieldIndex As ActivationFieldIndex) As Boolean
			' Checks the current value, which can differ from the original after a SetValue.
			Return MyBase.CheckIfCurrentFieldValueIsNull(fieldIndex)
		End Function


#End Region

#End Region

		''' <summary>Gets all relations of the ActivationEntity as a list of IEntityRelation objects.</summary>
		''' <returns>a list of IEntityRelation objects</returns>
		Public Overrides Function GetAllRelations() As List(Of IEntityRelation)
			' A new relations object is built per call.
			Return New RelationClasses.ActivationRelations().GetAllRelations()
		End Function

		''' <summary>Creates a new instance of all the fields of this entity.</summary>
		''' <returns>Fields object for this entity</returns>
		Protected Overridable Function CreateFields() As IEntityFields2
			' Each call builds a new fields object, so two entities never share field storage.
			Return EntityFieldsFactory.CreateEntityFieldsObject(EntityType.ActivationEntity)
		End Function

		''' <summary>Creates the entity factory for this type.</summary>
		Protected Overrides Function CreateEntityFactory() As IEntityFactory2
			' The factory comes from a cache, so all instances use the same factory object.
			Return EntityFactoryCache2.GetEntityFactory(GetType(ActivationEntityFactory))
		End Function

		''' <summary>Adds the member collections to the collections queue (base first)</summary>
		''' <param name="collectionsQueue">The collections queue.</param>
		Protected Overrides Sub AddToMemberEntityCollectionsQueue(ByVal collectionsQueue As Queue(Of IEntityCollection2))
			' No member collections here; only the base class contributes.
			MyBase.AddToMemberEntityCollectionsQueue(collectionsQueue)
		End Sub

		''' <summary>Gets the member collections queue from the queue (base first)</summary>
		''' <param name="collectionsQueue">The collections queue.</param>
		Protected Overrides Sub GetFromMemberEntityCollectionsQueue(ByVal collectionsQueue As Queue(Of IEntityCollection2))
			' Reads back only what the base class queued, in the same order it was added.
			MyBase.GetFromMemberEntityCollectionsQueue(collectionsQueue)
		End Sub

		''' <summary>Determines whether the entity has populated member collections</summary>
		''' <returns>true if the entity has populated member collections.</returns>
		Protected Overrides Function HasPopulatedMemberEntityCollections() As Boolean
			' With no member collections, the answer depends only on the base class.
			Return MyBase.HasPopulatedMemberEntityCollections()
		End Function

		''' <summary>Creates the member entity collections queue.</summary>
		''' <param name="collectionsQueue">The collections queue.</param>
		''' <param name="requiredQueue">The required queue.</param>
		Protected Overrides Sub CreateMemberEntityCollectionsQueue(ByVal collectionsQueue As Queue(Of IEntityCollection2), ByVal requiredQueue As Queue(Of Boolean))
			' Only base collections are queued; this entity adds none.
			MyBase.CreateMemberEntityCollectionsQueue(collectionsQueue, requiredQueue)
			Dim toAdd As IEntityCollection2 = Nothing
		End Sub

		''' <summary>Creates a new instance of the type default value provider.</summary>
		Protected Overrides Function CreateTypeDefaultValueProvider() As ITypeDefaultValue
			' Supplies the default values used for this entity's field types.
			Return New TypeDefaultValue()
		End Function

		''' <summary>Gets all related data objects, stored by name. The name is the field name mapped onto the relation for that particular data element.</summary>
		''' <returns>Dictionary with per name the related referenced data element, which can be an entity collection or an entity or null</returns>
		Public Overrides Function GetRelatedData() As Dictionary(Of String, Object)
			' No related data exists, so the dictionary is always empty.
			Dim toReturn As New Dictionary(Of String, Object)()
			Return toReturn
		End Function

		''' <summary>Adds the internals to the active context.</summary>
		Protected Overrides Sub AddInternalsToContext()
		End Sub

		''' <summary>Initializes the class members</summary>
		Protected Overridable Sub InitClassMembers()
			' Injection runs before the completion hook, so OnInitClassMembersComplete can rely on
			' injected members.
			PerformDependencyInjection()
			OnInitClassMembersComplete()
		End Sub

#Region "Custom Property Hashtable Setup"
		''' <summary> Initializes the hashtables for the entity type and entity field custom properties. </summary>
		Private Shared Sub SetupCustomPropertyHashtables()
			' Both dictionaries are replaced, not cleared; this runs once from the shared
			' constructor.
			_customProperties = New Dictionary(Of String, String)()
			_fieldsCustomProperties = New Dictionary(Of String, Dictionary(Of String, String))()

			Dim fieldHashtable As Dictionary(Of String, String) = Nothing

			' A new dictionary per field keeps each field's custom properties separate; reusing
			' one instance would make all six share entries.
			fieldHashtable = New Dictionary(Of String, String)()
			' Keys are the property names; Add throws on a duplicate key, so each field name may
			' appear only once here.
			_fieldsCustomProperties.Add("ModuleName", fieldHashtable)
			fieldHashtable = New Dictionary(Of String, String)()
			_fieldsCustomProperties.Add("ActivationDate", fieldHashtable)
			fieldHashtable = New Dictionary(Of String, String)()
			_fieldsCustomProperties.Add("ActivationModule", fieldHashtable)
			fieldHashtable = New Dictionary(Of String, String)()
			_fieldsCustomProperties.Add("ActivationType", fieldHashtable)
			fieldHashtable = New Dictionary(Of String, String)()
			_fieldsCustomProperties.Add("ActivationTrialPeriod", fieldHashtable)
			fieldHashtable = New Dictionary(Of String, String)()
			_fieldsCustomProperties.Add("ActivationEmail", fieldHashtable)
		End Sub
#End Region

		''' <summary> Initializes the class with empty data, as if it is a new Entity.</summary>
		''' <param name="validator">The validator object for this ActivationEntity</param>
		''' <param name="fields">Fields of this entity</param>
		Protected Overridable Sub InitClassEmpty(ByVal validator As IValidator, ByVal fields As IEntityFields2)
			' OnInitializing runs before any field or validator is assigned, so overrides of it
			' must not read field values.
			OnInitializing()
			MyBase.Fields = fields
			' Every constructor path goes through here, so a freshly built entity is always
			' flagged new, even when a key has been supplied.
			MyBase.IsNew = True
			MyBase.Validator = validator
			' Member initialization comes after fields and validator are set, so dependency
			' injection and its hook see a complete entity.
			InitClassMembers()
			' OnInitialized is always the last step, after member initialization has finished.
			OnInitialized()
		End Sub

		''' <summary>Class which holds the names of the members of this entity.</summary>
		Public NotInheritable Class MemberNames
			''' <summary>
			''' The private constructor keeps this holder class from being instantiated.
			''' </summary>
			Private Sub New()
			End Sub
		End Class

	End Class
End Namespace
