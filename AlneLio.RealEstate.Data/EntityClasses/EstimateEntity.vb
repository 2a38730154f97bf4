Imports System.Runtime.Serialization
Imports System.ComponentModel
Imports System.Xml.Serialization
Imports SD.LLBLGen.Pro.ORMSupportClasses
Imports AlneLio.RealEstate.Data.HelperClasses

Namespace EntityClasses
	'''<summary>
	''' Entity class which represents the entity 'Estimate'. <br/><br/>
	''' 
	''' </summary>
	<Serializable()> _
	Public Class EstimateEntity 
		Inherits CommonEntityBase
		#Region "Statics"
		''' <summary>
		''' This is shared by all instances and is filled once by the shared constructor.
		''' </summary>
		Private Shared _customProperties As Dictionary(Of String, String)
		Private Shared _fieldsCustomProperties As Dictionary(Of String, Dictionary(Of String, String))
				
		''' <summary> CTor</summary>
		Shared Sub New()
			' This runs once before any instance or shared member is used, so both dictionaries
			' and every per-field entry exist.
			SetupCustomPropertyHashtables()
		End Sub
		#End Region

		#Region "Class Constants"
		''' <summary>All names of fields mapped onto a relation. Usable for in-memory filtering</summary>
		Public NotInheritable Class MemberNames
			''' <summary>
			''' There are no names because Estimate maps no relations.
			''' </summary>
			Private Sub New()
			End Sub
		End Class
		#End Region
		
		#Region "Static CTor for setting up custom property hashtables."

		#End Region
		
		#Region "Custom Entity code"

		#End Region
				
		#Region "Constructors"
		#Region "Default Constructor"
				
		''' <summary>CTor</summary>
		Public Sub New()
			MyBase.New("EstimateEntity")

			' Fresh fields are in the New state, so this entity gets a new GUID, a Createtimestamp
			' and Discriminator 0.
			InitClassEmpty(Nothing, CreateFields())
		End Sub
		#End Region
		#Region "Constructor for IEntityFields"
		''' <summary>CTor</summary>
		''' <param name="fields">Fields object to set as the fields for this entity.</param>
		Public Sub New(fields As IEntityFields2)
			MyBase.New("EstimateEntity")
			' The base already received the same name, so this call leaves it unchanged.
			SetName("EstimateEntity")
			' If the caller's fields are in the New state, they still get a new id, timestamp and
			' Discriminator 0, which overwrites what they held.
			InitClassEmpty(Nothing, fields)
		End Sub


		#End Region
		
		#Region "Constructor which takes an Validator"
		''' <summary>CTor. Used by derived classes</summary>
		''' <param name="validator"></param>
		Public Sub New(validator As IValidator)
			MyBase.New("EstimateEntity")
			' This is the same as the default constructor, except that the given validator is
			' stored.
			InitClassEmpty(validator, CreateFields())
		End Sub
		#End Region

		#Region "Constructor which takes values for all fields"
		''' <summary>CTor</summary>
		''' <param name="estimateid">PK value for Estimate which data should be fetched into this Estimate object</param>
		Public Sub New(estimateid As String)
			MyBase.New("EstimateEntity")

			InitClassEmpty(Nothing, CreateFields())
			' InitClassEmpty has already given the new entity a fresh GUID. This assignment
			' replaces it with the given id, so it must come after that call. Createtimestamp
			' keeps the construction time, and IsNew stays True.
			Me.Estimateid = estimateid
		End Sub

		''' <summary>CTor</summary>
		''' <param name="estimateid">PK value for Estimate which data should be fetched into this Estimate object</param>
		''' <param name="validator">The custom validator object for this EstimateEntity</param>
		Public Sub New(estimateid As String, validator As IValidator)
			MyBase.New("EstimateEntity")

			InitClassEmpty(validator, CreateFields())
			' As in the single-argument constructor, the given id must overwrite the generated
			' GUID after InitClassEmpty.
			Me.Estimateid = estimateid
		End Sub

		#End Region
		
		#Region "Deserialization constructor"
		''' <summary>For deserialization purposes</summary>
		<EditorBrowsable(EditorBrowsableState.Never)> _
		 Protected Sub New(info As SerializationInfo, context As StreamingContext)
			MyBase.New(info, context)
			' With Fast optimization the fixup is skipped once the base has read the data.
			If SerializationHelper.Optimization = SD.LLBLGen.Pro.ORMSupportClasses.SerializationOptimization.Fast Then Return
			FixupDeserialization(FieldInfoProviderSingleton.GetInstance())
		End Sub
		#End Region
		
		#End Region
		
		#Region "IsDirty handling code for FK field values"

		''' <summary>
		''' Performs the desync setup for a changed foreign key field.
		''' </summary>
		''' <param name="fieldIndex">Index of the field which is causing this sync. References a field in the Fields collection.</param>
		Protected Overrides Sub PerformDesyncSetupFKFieldChange(fieldIndex As Integer)
			Dim field As EstimateFieldIndex = CType(fieldIndex,EstimateFieldIndex)
			' All foreign key handling is left to the base.
			MyBase.PerformDesyncSetupFKFieldChange(fieldIndex)	
		End Sub
		#End Region
			

		#Region "Related Entity attribute code"

		''' <summary>
		''' Sets the related entity property to the entity specified. For Many-to-One relations, it also will modify the foreign key field in this entity, otherwise the reverse foreign key field in the related entity. 
		''' </summary>
		''' <param name="propertyName">Name of the  property or navigator to set the related entity to</param>
		''' <param name="entity">Entity to set as an related entity</param>
		<EditorBrowsable(EditorBrowsableState.Never)> _
		Public Overrides Sub SetRelatedEntityProperty(propertyName As String, entity As IEntity2)
			Select Case propertyName

				' No Case matches and the base is not called, so any property name is ignored.
				' Estimate has no related entities.
				Case Else
			End Select
		End Sub
		''' <summary>
		''' Checks if a related entity property has to be set for the set property name. For Many-to-One relationships this returns false.
		''' </summary>
		''' <param name="propertyName">Name of the property or navigator</param>
		''' <returns>true if it has to be set, false otherwise</returns>
		<EditorBrowsable(EditorBrowsableState.Never)> _
		Protected Overrides Function CheckOneWayRelations(propertyName As String) As Boolean
			Dim numberOfOneWayRelations As Integer = 0
			Select Case propertyName
				Case Nothing
					Return ((numberOfOneWayRelations > 0) Or MyBase.CheckOneWayRelations(Nothing))
				Case else
					Return MyBase.CheckOneWayRelations(propertyName)
			End Select
		End Function

		''' <summary>
		''' Sets the related entity property to NULL, specified by the propertyname. For Many-to-One relations, it will set the foreign key field to NULL, otherwise the reverse foreign key field in the related entity will be set to NULL.
		''' </summary>
		''' <param name="relatedEntity">Entity to unset as a related entity</param>
		''' <param name="fieldName">Name of the related entity field to unset the relation for, can be String.Empty</param>
		<EditorBrowsable(EditorBrowsableState.Never)> _
		 Public Overrides Sub SetRelatedEntity(relatedEntity As IEntity2, fieldName As String)
			Select Case fieldName

				' Every field name is ignored and the base is not called.
				Case Else
			End Select
		End Sub

		''' <summary>
		''' Unsets the related entity property/Navigator to NULL, specified by the propertyName. For Many-to-One relations, it will set the foreign key field to NULL, otherwise the reverse foreign key field in the related entity will be set to NULL.
		''' </summary>
		''' <param name="relatedEntity">Entity to set as a related entity</param>
		''' <param name="fieldName">Name of the related entity field to unset the relation for, can be String.Empty</param>
		''' <param name="signalRelatedEntityManyToOne">If set to true, it will call the related entity's Many-to-One unset logic for this entity.</param>
		<EditorBrowsable(EditorBrowsableState.Never)> _
		Public Overrides Sub UnsetRelatedEntity(relatedEntity As IEntity2, fieldName As String, signalRelatedEntityManyToOne As Boolean)
			Select Case fieldName

				' Every field name is ignored, whatever signalRelatedEntityManyToOne is.
				Case Else
			End Select
		End Sub

		''' <summary>
		''' Gets a List of all entity references stored as field name - related entity pairs. For every entry, the entity returned is related to this entity and can be considered
		''' a parent of this entity (it is the principal in the relation with this entity as the foreign key side). Mainly used for recursive operations on entities.
		''' </summary>
		''' <returns>List with entity references.</returns>
		Public Overrides Function GetDependingRelatedEntities() As List(Of IEntity2)
			Dim toReturn As new List(Of IEntity2)()


			' This is always a new, empty list, and the base is not consulted.
			return toReturn
		End Function
		''' <summary>
		''' Gets a List of all entity collections stored as field name - related entitycollection pairs. For every entry, the collection returned contains entities which are
		''' related to this entity which are depending on this entity. Mainly used for recursive operations on entities.
		''' </summary>
		''' <returns>List with related entity collections</returns>
		Public Overrides Function GetDependentRelatedEntities() As List(Of IEntity2)
			Dim toReturn As new List(Of IEntity2)()

			' This is always a new, empty list.
			return toReturn
		End Function
		''' <summary>
		''' Gets a List of all member entity collections stored in member variables.
		''' </summary>
		''' <returns>List with member entity collections</returns>
		Public Overrides Function GetMemberEntityCollections() As List(Of IEntityCollection2)
			Dim toReturn As new List(Of IEntityCollection2)()

			' This is always empty, since Estimate holds no member collections.
			return toReturn
		End Function
		#End Region

		#Region "Inheritance Info Provider"
		''' <summary>
		''' Implements the GetInheritanceInfo method. This method will return the inheritance info object stored inside an internal collection inside the provider
		''' singleton. If the type hierarchy is not yet present inside the singleton, it will be added there before returning the info object. 
		''' </summary>
		''' <returns>2-way hashtable which contains the hierarchy represented by names and integers, readonly.</returns>
		<EditorBrowsable(EditorBrowsableState.Never)> _
		Public Overrides Function GetInheritanceInfo() As IInheritanceInfo
			Return InheritanceInfoProviderSingleton.GetInstance().GetInheritanceInfo("EstimateEntity", false)
		End Function

		''' <summary>
		''' Retrieves the entity type filter for this entity, in the inheritance hierarchy this entity is in (or, after refactoring, will be in). 
		''' If no hierarchy is present for this entity, it returns Nothing. </summary>
		''' <returns>an IPredicateExpression if this entity has a inheritance filter set, Nothing otherwise</returns>
		Public Shared Function GetEntityTypeFilter() As IPredicateExpression
			Return InheritanceInfoProviderSingleton.GetInstance().GetEntityTypeFilter("EstimateEntity", false)
		End Function

		''' <summary>
		''' Retrieves the entity type filter for this entity, in the inheritance hierarchy this entity is in (or, after refactoring, will be in). 
		''' If no hierarchy is present for this entity, it returns Nothing. </summary>
		''' <param name="negate">When set to true, the predicate returned will be negated (NOT in FALSE)</param>
		''' <returns>an IPredicateExpression if this entity has a inheritance filter set, Nothing otherwise</returns>
		Public Shared Function GetEntityTypeFilter(negate As Boolean) As IPredicateExpression
			Return InheritanceInfoProviderSingleton.GetInstance().GetEntityTypeFilter("EstimateEntity", negate)
		End Function
		#End Region
	
		#Region "Serialization Code"
		''' <summary>Populates the SerializationInfo with the data of this object.</summary>
		''' <param name="info">The SerializationInfo object.</param>
		''' <param name="context">The StreamingContext object.</param>
		Public Overrides Sub GetObjectData(info As SerializationInfo, context As StreamingContext)
			If SerializationHelper.Optimization <> SD.LLBLGen.Pro.ORMSupportClasses.SerializationOptimization.Fast Then
				Dim memberEntity As IEntity2
				Dim memberEntityCollection As IEntityCollection2 = Nothing
				memberEntity = Nothing
			End If
			' The base serializes the data whatever the optimization mode is.
			MyBase.GetObjectData(info, context)
		End Sub
		#End Region

		#Region "Field and type helpers"
		''' <summary>Returns true if the original value for the field with the fieldIndex passed in, read from the persistent storage was NULL, false otherwise.</summary>
		''' <param name="fieldIndex">Index of the field to test if that field was NULL in the persistent storage</param>
		''' <returns>true if the field with the passed in index was NULL in the persistent storage, false otherwise</returns>
		Public Function TestOriginalFieldValueForNull(fieldIndex As EstimateFieldIndex) As Boolean
			' This is the stored value's null flag, not the current value's.
			Return MyBase.Fields(CInt(fieldIndex)).IsNull
		End Function
		
		''' <summary>Returns true if the current value for the field with the fieldIndex passed in represents null/not defined, false otherwise.</summary>
		''' <param name="fieldIndex">Index of the field to test if its currentvalue is null/undefined</param>
		''' <returns>true if the field's value isn't defined yet, false otherwise</returns>
		Public Function TestCurrentFieldValueForNull(fieldIndex As EstimateFieldIndex) As Boolean
			Return MyBase.CheckIfCurrentFieldValueIsNull(CInt(fieldIndex))
		End Function

		''' <summary>Determines whether this entity is a subType of the entity represented by the passed in enum value.</summary>
		''' <param name="typeOfEntity">Type of entity.</param>
		''' <returns>true if the passed in type is a supertype of this entity, otherwise false</returns>
		<EditorBrowsable(EditorBrowsableState.Never)> _
		Public Overrides Function CheckIfIsSubTypeOf(typeOfEntity As Integer) As Boolean
			' Integers with no EntityType member become their digits and match no member name.
			Return InheritanceInfoProviderSingleton.GetInstance().CheckIfIsSubTypeOf("EstimateEntity", CType(typeOfEntity, EntityType).ToString())
		End Function

		''' <summary>Gets all relations of this entity.</summary>
		''' <returns>List with all relations of this entity</returns>
		Public Overrides Function GetAllRelations() As List(Of IEntityRelation)
			Return New AlneLio.RealEstate.Data.RelationClasses.EstimateRelations().GetAllRelations()
		End Function

		''' <summary>Creates the fields object for this entity.</summary>
		Protected Overridable Function CreateFields() As IEntityFields2
			' This is Overridable, the root of CreateFields, and the constructors call it. An
			' override in a derived class therefore runs before that class's constructor body and
			' must not depend on anything that body sets.
			Return AlneLio.RealEstate.Data.FactoryClasses.EntityFieldsFactory.CreateEntityFieldsObject(EntityType.EstimateEntity)
		End Function

		''' <summary>Creates a new instance of the factory related to this entity</summary>
		Protected Overrides Function CreateEntityFactory() As IEntityFactory2
			Return EntityFactoryCache2.GetEntityFactory(GetType(AlneLio.RealEstate.Data.FactoryClasses.EstimateEntityFactory))
		End Function

		''' <summary>Adds the member collections to the collections queue (base first)</summary>
		''' <param name="collectionsQueue">The collections queue.</param>
		Protected Overrides Sub AddToMemberEntityCollectionsQueue(collectionsQueue As Queue(Of IEntityCollection2))
			MyBase.AddToMemberEntityCollectionsQueue(collectionsQueue)
		End Sub

		''' <summary>Gets the member collections queue from the queue (base first)</summary>
		''' <param name="collectionsQueue">The collections queue.</param>
		Protected Overrides Sub GetFromMemberEntityCollectionsQueue(collectionsQueue As Queue(Of IEntityCollection2))
			MyBase.GetFromMemberEntityCollectionsQueue(collectionsQueue)
		End Sub

		''' <summary>Determines whether the entity has populated member collections</summary>
		''' <returns>true if the entity has populated member collections.</returns>
		Protected Overrides Function HasPopulatedMemberEntityCollections() As Boolean
			Return MyBase.HasPopulatedMemberEntityCollections()
		End Function

		''' <summary>Creates the member entity collections queue.</summary>
		''' <param name="collectionsQueue">The collections queue.</param>
		''' <param name="requiredQueue">The required queue.</param>
		Protected Overrides Sub CreateMemberEntityCollectionsQueue(collectionsQueue As Queue(Of IEntityCollection2), requiredQueue As Queue(Of Boolean))
			MyBase.CreateMemberEntityCollectionsQueue(collectionsQueue, requiredQueue)
			Dim toAdd As IEntityCollection2 = Nothing
		End Sub

		''' <summary>Creates the ITypeDefaultValue instance used to provide default values for value types which aren't of type nullable(of T)</summary>
		Protected Overrides Function CreateTypeDefaultValueProvider() As ITypeDefaultValue
			' This supplies defaults for value-type fields that are not Nullable(Of T).
			Return New TypeDefaultValue()
		End Function

		''' <summary>Gets all related data objects, stored by name.</summary>
		''' <returns>Dictionary with per name the related referenced data element</returns>
		Public Overrides Function GetRelatedData() As Dictionary(Of String, Object)
			' This is always a new, empty dictionary; the base's related data is not included.
			Dim toReturn As New Dictionary(Of String, Object)()
			Return toReturn
		End Function

		''' <summary>Adds the internals to the active context.</summary>
		Protected Overrides Sub AddInternalsToContext()
		End Sub

		''' <summary>Initializes the class members</summary>
		Protected Overridable Sub InitClassMembers()
			' Dependency injection runs first so that the completion hook sees injected members.
			' This is called from InitClassEmpty after Fields, IsNew and Validator are set.
			PerformDependencyInjection()
			OnInitClassMembersComplete()
		End Sub
		#End Region

		#Region "Custom Property Hashtable Setup"
		''' <summary>Sets up the custom property hashtables. Called from the static constructor.</summary>
		Private Shared Sub SetupCustomPropertyHashtables()
			_customProperties = new Dictionary(Of String, String)()
			_fieldsCustomProperties = new Dictionary(Of String, Dictionary(Of String, String))()
			Dim fieldHashtable As Dictionary(Of String, String) = Nothing
			fieldHashtable = new Dictionary(Of String, String)()
			' Dictionary.Add throws on a duplicate key. Inside the shared constructor that makes
			' the whole type fail to initialize, so each field name may appear only once. The ten
			' keys match the ten properties with field indexes 0 to 9.
			_fieldsCustomProperties.Add("Estimateid", fieldHashtable)
			fieldHashtable = new Dictionary(Of String, String)()
			_fieldsCustomProperties.Add("Updatetimestamp", fieldHashtable)
			fieldHashtable = new Dictionary(Of String, String)()
			_fieldsCustomProperties.Add("Createtimestamp", fieldHashtable)
			fieldHashtable = new Dictionary(Of String, String)()
			_fieldsCustomProperties.Add("Updateuser", fieldHashtable)
			fieldHashtable = new Dictionary(Of String, String)()
			_fieldsCustomProperties.Add("Createuser", fieldHashtable)
			fieldHashtable = new Dictionary(Of String, String)()
			_fieldsCustomProperties.Add("Estimatename", fieldHashtable)
			fieldHashtable = new Dictionary(Of String, String)()
			_fieldsCustomProperties.Add("Action", fieldHashtable)
			fieldHashtable = new Dictionary(Of String, String)()
			_fieldsCustomProperties.Add("Estimatetype", fieldHashtable)
			fieldHashtable = new Dictionary(Of String, String)()
			_fieldsCustomProperties.Add("Amount", fieldHashtable)
			fieldHashtable = new Dictionary(Of String, String)()
			_fieldsCustomProperties.Add("Discriminator", fieldHashtable)
		End Sub
		#End Region

		#Region "Initialization"
		''' <summary>Initializes the class with empty data, as if it is a new Entity.</summary>
		''' <param name="validator">The validator object for this EstimateEntity</param>
		''' <param name="fields">Fields of this entity</param>
		Protected Overridable Sub InitClassEmpty(validator As IValidator, fields As IEntityFields2)
			' Order matters here. Fields must be assigned before InitClassMembers and the default
			' writes read them. IsNew is set True even when fetched fields are passed in.
			OnInitializing()
			MyBase.Fields = fields
			MyBase.IsNew = True
			MyBase.Validator = validator
			InitClassMembers()
			' Passing Nothing for fields fails here with a NullReferenceException, after Fields
			' has already been set to Nothing.
			If fields.State = EntityState.[New] Then
				' For new fields only, the Discriminator (field 9) is forced to 0; fetched fields
				' keep their stored value.
				MyBase.Fields(9).ForcedCurrentValueWrite(0)
			End If
			If Me.Fields.State = EntityState.[New] Then
				' This is only set when State is New. It is a 36-character GUID string, 32 hex
				' digits and four hyphens, for example "3f2504e0-4f89-11d3-9a0c-0305e82c3301".
				Me.Estimateid = Guid.NewGuid().ToString()
				' DateTime.Now is local time, not UTC. Updatetimestamp, Updateuser and Createuser
				' are not set here and keep their defaults.
				Me.Createtimestamp = DateTime.Now
			End If
			OnInitialized()
		End Sub
		#End Region

		#Region "Class Property Declarations"
		''' <summary>
		''' The relations object holding all relations of this entity with other entity classes.
		''' </summary>
		Public Shared ReadOnly Property Relations() As AlneLio.RealEstate.Data.RelationClasses.EstimateRelations
			Get
				' A new relations object is built on every access.
				Return New AlneLio.RealEstate.Data.RelationClasses.EstimateRelations()
			End Get
		End Property

		''' <summary>Returns the hashtable with custom properties for this entity. The returned Hashtable is the static one, across all instances of this class</summary>
		Public Shared ReadOnly Property CustomProperties() As Dictionary(Of String, String)
			Get
				' One dictionary is shared by every EstimateEntity, so a change is seen by all
				' instances.
				Return _customProperties
			End Get
		End Property

		''' <summary>Returns the hashtable with custom properties for this entity type.</summary>
		<Browsable(False)> _
		<XmlIgnore()> _
		Public Overrides ReadOnly Property CustomPropertiesOfType() As Dictionary(Of String, String)
			Get
				Return CustomProperties
			End Get
		End Property

		''' <summary>Returns the hashtable with the field custom properties for this entity. The returned Hashtable is the static one, across all instances of this class</summary>
		Public Shared ReadOnly Property FieldsCustomProperties() As Dictionary(Of String, Dictionary(Of String, String))
			Get
				Return _fieldsCustomProperties
			End Get
		End Property

		''' <summary>Returns the hashtable with the field custom properties for this entity type.</summary>
		<XmlIgnore()> _
		<Browsable(False)> _
		Public Overrides ReadOnly Property FieldsCustomPropertiesOfType() As Dictionary(Of String, Dictionary(Of String, String))
			Get
				Return FieldsCustomProperties
			End Get
		End Property

		''' <summary>The Estimateid property of the Entity Estimate</summary>
		Public Overridable Property Estimateid() As String
			Get
				' Index 0 must be the position of Estimateid in the fields from CreateFields. The
				' other properties use 1 to 9 in the order the names are registered in
				' SetupCustomPropertyHashtables.
				Return CStr(GetValue(0, True))
			End Get
			Set(value As String)
				SetValue(0, value)
			End Set
		End Property

		''' <summary>The Updatetimestamp property of the Entity Estimate</summary>
		Public Overridable Property Updatetimestamp() As DateTime
			Get
				Return CDate(GetValue(1, True))
			End Get
			Set(value As DateTime)
				SetValue(1, value)
			End Set
		End Property

		''' <summary>The Createtimestamp property of the Entity Estimate</summary>
		Public Overridable Property Createtimestamp() As DateTime
			Get
				Return CDate(GetValue(2, True))
			End Get
			Set(value As DateTime)
				SetValue(2, value)
			End Set
		End Property

		''' <summary>The Updateuser property of the Entity Estimate</summary>
		Public Overridable Property Updateuser() As String
			Get
				Return CStr(GetValue(3, True))
			End Get
			Set(value As String)
				SetValue(3, value)
			End Set
		End Property

		''' <summary>The Createuser property of the Entity Estimate</summary>
		Public Overridable Property Createuser() As String
			Get
				Return CStr(GetValue(4, True))
			End Get
			Set(value As String)
				SetValue(4, value)
			End Set
		End Property

		''' <summary>The Estimatename property of the Entity Estimate</summary>
		Public Overridable Property Estimatename() As String
			Get
				Return CStr(GetValue(5, True))
			End Get
			Set(value As String)
				SetValue(5, value)
			End Set
		End Property

		''' <summary>The Action property of the Entity Estimate</summary>
		Public Overridable Property Action() As String
			Get
				Return CStr(GetValue(6, True))
			End Get
			Set(value As String)
				SetValue(6, value)
			End Set
		End Property

		''' <summary>The Estimatetype property of the Entity Estimate</summary>
		Public Overridable Property Estimatetype() As String
			Get
				Return CStr(GetValue(7, True))
			End Get
			Set(value As String)
				SetValue(7, value)
			End Set
		End Property

		''' <summary>The Amount property of the Entity Estimate</summary>
		Public Overridable Property Amount() As Decimal
			Get
				Return CDec(GetValue(8, True))
			End Get
			Set(value As Decimal)
				SetValue(8, value)
			End Set
		End Property

		''' <summary>The Discriminator property of the Entity Estimate</summary>
		Public Overridable Property Discriminator() As Integer
			Get
				' Index 9 is the field that InitClassEmpty forces to 0 for new entities.
				Return CInt(GetValue(9, True))
			End Get
			Set(value As Integer)
				SetValue(9, value)
			End Set
		End Property

		''' <summary>Gets the type of the hierarchy this entity is in.</summary>
		<XmlIgnore()> _
		<Browsable(False)> _
		Protected Overrides ReadOnly Property LLBLGenProIsInHierarchyOfType() As InheritanceHierarchyType
			Get
				Return InheritanceHierarchyType.TargetPerEntityHierarchy
			End Get
		End Property

		''' <summary>Gets whether this entity is a subtype</summary>
		<XmlIgnore()> _
		<Browsable(False)> _
		Protected Overrides ReadOnly Property LLBLGenProIsSubType() As Boolean
			Get
				' False, because this class derives from CommonEntityBase and is the root of its
				' hierarchy.
				Return False
			End Get
		End Property

		''' <summary>Returns the EntityType enum value for this entity.</summary>
		<Browsable(False)> _
		<XmlIgnore()> _
		Public Overrides ReadOnly Property LLBLGenProEntityTypeValue() As Integer
			Get
				' This must equal the EntityType member for this entity and differ from 27 on
				' EnvelopeEntity.
				Return 28
			End Get
		End Property
		#End Region


		#Region "Included Code"

		#End Region



		#Region "Class Code"

		#End Region

End Class
End Namespace
