Option Strict Off
Option Explicit On

Imports System
Imports System.Collections.Generic
Imports System.ComponentModel
Imports System.Xml.Serialization
Imports AlneLio.RealEstate.Data.FactoryClasses
Imports AlneLio.RealEstate.Data.HelperClasses
Imports AlneLio.RealEstate.Data.RelationClasses
Imports SD.LLBLGen.Pro.ORMSupportClasses

Namespace EntityClasses
	''' <summary>Entity class which represents the entity 'OwnerFinanceBuyerScript'.<br/><br/></summary>
	<Serializable(),	_
	System.Diagnostics.CodeAnalysis.SuppressMessage("Microsoft.Naming", "CA1726")> _
	Public Class OwnerFinanceBuyerScriptEntity
		Inherits ScriptEntity

#Region "Class Member Declarations"
		''' <summary>
		''' Shared, so one dictionary serves every instance of this type. CustomPropertiesOfType
		''' returns this object itself, so changes through any instance are visible to all.
		''' </summary>
		Private Shared _customProperties As Dictionary(Of String, String)
		''' <summary>
		''' The outer key selects an inner string-to-string dictionary. It is created once per type,
		''' like the one above.
		''' </summary>
		Private Shared _fieldsCustomProperties As Dictionary(Of String, Dictionary(Of String, String))
#End Region

		''' <summary>CCtor</summary>
		Shared Sub New()
			' The shared constructor runs before any shared member is first touched, so the custom
			' property getters never return Nothing.
			SetupCustomPropertyHashtables()
		End Sub

		''' <summary>Default constructor.</summary>
		Public Sub New()
			MyBase.New()
			' Set after the base constructor so this subtype's name replaces any name given there.
			' Each constructor below repeats this order.
			Me.SetName("OwnerFinanceBuyerScriptEntity")

			' __LLBLGENPRO_USER_CODE_REGION_START DefaultConstructor
			' __LLBLGENPRO_USER_CODE_REGION_END
		End Sub

		''' <summary>Constructor to create a new entity using an existing instance of <see cref="EntityFields"/></summary>
		Public Sub New(ByVal fields As IEntityFields2)
			MyBase.New(fields)
			Me.SetName("OwnerFinanceBuyerScriptEntity")

			' __LLBLGENPRO_USER_CODE_REGION_START FieldsBasedConstructor
			' __LLBLGENPRO_USER_CODE_REGION_END
		End Sub

		''' <summary>Constructor for validator injection (used for unit testing)</summary>
		Public Sub New(ByVal validator As IValidator)
			MyBase.New(validator)
			Me.SetName("OwnerFinanceBuyerScriptEntity")

			' __LLBLGENPRO_USER_CODE_REGION_START ValidatorInjectionBasedConstructor
			' __LLBLGENPRO_USER_CODE_REGION_END
		End Sub

		''' <summary>Constructor which will load an existing entity from the persistent storage</summary>
		Public Sub New(ByVal scriptid As System.String)
			MyBase.New(scriptid)
			Me.SetName("OwnerFinanceBuyerScriptEntity")

			' __LLBLGENPRO_USER_CODE_REGION_START PKBasedCtor
			' __LLBLGENPRO_USER_CODE_REGION_END
		End Sub

		''' <summary>Constructor for validator injection (used for unit testing) which will load an existing entity from the persistent storage</summary>
		Public Sub New(ByVal scriptid As System.String, ByVal validator As IValidator)
			MyBase.New(scriptid, validator)
			Me.SetName("OwnerFinanceBuyerScriptEntity")

			' __LLBLGENPRO_USER_CODE_REGION_START PKBasedCtorWithValidatorInjection
			' __LLBLGENPRO_USER_CODE_REGION_END
		End Sub

		''' <summary>Protected constructor, only used for de-serialization</summary>
		<EditorBrowsable(EditorBrowsableState.Never)> _
		Protected Sub New(ByVal info As System.Runtime.Serialization.SerializationInfo, ByVal context As System.Runtime.Serialization.StreamingContext)
			MyBase.New(info, context)
			If SerializationHelper.Optimization <> SerializationOptimization.Fast Then
				' This is skipped when the serialization optimization is Fast, leaving the object
				' as the base constructor built it.
				Me.FixupDeserialization(FieldInfoProviderSingleton.GetInstance())
			End If

			' __LLBLGENPRO_USER_CODE_REGION_START DeserializationConstructor
			' __LLBLGENPRO_USER_CODE_REGION_END
		End Sub

		''' <summary>Performs the desync setup when a FK field value is set.</summary>
		''' <param name="fieldIndex">Index of the field which value was set and which triggered the sync</param>
		Protected Overrides Sub PerformDesyncSetupFKFieldChange(ByVal fieldIndex As Integer)
			' CType does not validate the value, so an index outside
			' OwnerFinanceBuyerScriptFieldIndex is still passed on unchanged.
			Dim actualFieldEnumValue As OwnerFinanceBuyerScriptFieldIndex = CType(fieldIndex, OwnerFinanceBuyerScriptFieldIndex)
			Select Case actualFieldEnumValue

				' No foreign-key field is handled here. Every index goes to the base.
				Case Else
					MyBase.PerformDesyncSetupFKFieldChange(fieldIndex)
			End Select
		End Sub

		''' <summary>Method which will set the value of the property with the name specified for the Property which has to be of type EntityBase</summary>
		<EditorBrowsable(EditorBrowsableState.Never)> _
		Public Overrides Sub SetRelatedEntityProperty(ByVal propertyName As String, ByVal entity As IEntity2)
			Select Case propertyName

				' No related-entity property is declared at this level. Every name, known or not,
				' goes to the base.
				Case Else
					MyBase.SetRelatedEntityProperty(propertyName, entity)
			End Select
		End Sub

		''' <summary>Checks whether the named related entity is a one way relationship to the friends to which this entity is related</summary><returns>True if it's a one-way relationship, false otherwise</returns>
		<System.Diagnostics.CodeAnalysis.SuppressMessage("Microsoft.Usage", "CA2214:DoNotCallOverridableMethodsInConstructors"), EditorBrowsable(EditorBrowsableState.Never)> _
		Protected Overrides Function CheckOneWayRelations(ByVal propertyName As String) As Boolean
			' Always zero, so for Nothing the result equals the base's answer.
			Dim numberOfOneWayRelations As Integer = 0
			Select Case propertyName
				Case Nothing
					' Or evaluates both sides, so the base is always called.
					Return numberOfOneWayRelations > 0 Or MyBase.CheckOneWayRelations(Nothing)
				Case Else
					Return MyBase.CheckOneWayRelations(propertyName)
			End Select
		End Function

		''' <summary>Method which will set an IEntity2 reference to this object using a property name (of a property in this entity).</summary>
		''' <param name="relatedEntity">Entity to set as a regular related entity</param>
		''' <param name="fieldName">Name of the property to set it on</param>
		<EditorBrowsable(EditorBrowsableState.Never)> _
		Public Overrides Sub SetRelatedEntity(ByVal relatedEntity As IEntity2, ByVal fieldName As String)
			Select Case fieldName

				Case Else
					MyBase.SetRelatedEntity(relatedEntity, fieldName)
			End Select
		End Sub
		''' <summary>Method which will remove an IEntity2 reference to this object using a property name (of a property in this entity).</summary>
		''' <param name="relatedEntity">Entity to remove as a regular related entity</param>
		''' <param name="fieldName">Name of the property to remove it from</param>
		''' <param name="signalRelatedEntityManyToOne">Not Used in TargetPerEntity mode.</param>
		<EditorBrowsable(EditorBrowsableState.Never)> _
		Public Overrides Sub UnsetRelatedEntity(ByVal relatedEntity As IEntity2, ByVal fieldName As String, ByVal signalRelatedEntityManyToOne As Boolean)
			Select Case fieldName

				Case Else
					MyBase.UnsetRelatedEntity(relatedEntity, fieldName, signalRelatedEntityManyToOne)
			End Select
		End Sub
		''' <summary>Gets a list of all entities this entity directly or indirectly depends on, breadth first in hierarchy.</summary>
		''' <remarks>Used for efficient unisolation of entities.</remarks>
		Public Overrides Function GetDependingRelatedEntities() As List(Of IEntity2)
			' A new list is built on every call. Changing it does not affect the base's entities.
			Dim toReturn As New List(Of IEntity2)()
			toReturn.AddRange(MyBase.GetDependingRelatedEntities())


			Return toReturn
		End Function

		''' <summary>Gets a list of all entities which directly or indirectly depends on this entity, breadth first in hierarchy.</summary>
		''' <remarks>Used for efficient unisolation of entities.</remarks>
		Public Overrides Function GetDependentRelatedEntities() As List(Of IEntity2)
			Dim toReturn As New List(Of IEntity2)()
			toReturn.AddRange(MyBase.GetDependentRelatedEntities())

			Return toReturn
		End Function

		'''<summary>Gets a list of all the member variables holding collections of dependent entities</summary>
		Public Overrides Function GetMemberEntityCollections() As List(Of IEntityCollection2)
			Dim toReturn As New List(Of IEntityCollection2)()
			toReturn.AddRange(MyBase.GetMemberEntityCollections())


			Return toReturn
		End Function

		''' <summary>Returns the SD.LLBLGen.Pro.ORMSupportClasses.InheritanceInfo object instance which holds type inheritance information for entities in the inheritance
		''' hierarchy this entity instance is part of.</summary>
		<EditorBrowsable(EditorBrowsableState.Never)> _
		Public Overrides Function GetInheritanceInfo() As IInheritanceInfo
			' Lookups are keyed by this literal name. It must stay identical to the SetName
			' argument and to the strings used in the filters and subtype check.
			Return InheritanceInfoProviderSingleton.GetInstance().GetInheritanceInfo("OwnerFinanceBuyerScriptEntity", false)
		End Function

		''' <summary>Returns the SD.LLBLGen.Pro.ORMSupportClasses.IPredicateExpression which filters on the type of the current entity, including all type of entities which inherit from 
		''' the current entity</summary>
		Public Shared Function GetEntityTypeFilter() As IPredicateExpression
			' This overload passes False for negate.
			Return InheritanceInfoProviderSingleton.GetInstance().GetEntityTypeFilter("OwnerFinanceBuyerScriptEntity", false)
		End Function

		''' <summary>Returns the SD.LLBLGen.Pro.ORMSupportClasses.IPredicateExpression which filters on the type of the current entity, including all type of entities which inherit from 
		''' the current entity. Will include the type filter in the predicate. Pass false to negate the type filter.</summary>
		Public Shared Function GetEntityTypeFilter(ByVal negate As Boolean) As IPredicateExpression
			' negate is handed to the provider as given.
			Return InheritanceInfoProviderSingleton.GetInstance().GetEntityTypeFilter("OwnerFinanceBuyerScriptEntity", negate)
		End Function

		''' <summary>Populates the SerializationInfo with the data needed to serialize this entity.</summary>
		Public Overrides Sub GetObjectData(ByVal info As System.Runtime.Serialization.SerializationInfo, ByVal context As System.Runtime.Serialization.StreamingContext)
			If SerializationHelper.Optimization <> SerializationOptimization.Fast Then
				Dim relation As IEntityRelation
				Dim collection As IEntityCollection2 = Nothing
				Dim entity As IEntity2 = Nothing
			End If
			' No state is added at this level, so the base writes everything.
			MyBase.GetObjectData(info, context)
		End Sub

		''' <summary>Determines whether the originally loaded value of the field specified is equal to its DB value ('null value').</summary>
		Public Function TestOriginalFieldValueForNull(ByVal fieldIndex As OwnerFinanceBuyerScriptFieldIndex) As Boolean
			' The enum value is cast to a positional index, so OwnerFinanceBuyerScriptFieldIndex
			' must match the field order produced by CreateFields.
			Return Me.Fields(CInt(fieldIndex)).IsNull
		End Function

		''' <summary>Determines whether the current value of the field specified is equal to the DB null value ('null value').</summary>
		Public Function TestCurrentFieldValueForNull(ByVal fieldIndex As OwnerFinanceBuyerScriptFieldIndex) As Boolean
			Return Me.CheckIfCurrentFieldValueIsNull(CInt(fieldIndex))
		End Function


		''' <summary>Method which returns true if the Entity type (Hierarchy wise) of the instance passed in the entityFactoryToUseForEntityType is in the hierarchy of the Entity type of the current Entity instance.
		''' So if the current Entity type is 'CAR' and the passed in entityFactoryToUseForEntityType is 'VEHICLE' (CAR inherits from VEHICLE), this function would return TRUE.
		''' Implementation detail: it checks the the FullClassname of the entityFactoryToUseForEntityType to find out if the type names match. It also uses the current instance's InheritanceInfoProviderInstance property to get to the
		''' complete inheritance hierarchy.</summary>
		<EditorBrowsable(EditorBrowsableState.Never)> _
		Public Overrides Function CheckIfIsSubTypeOf(ByVal typeOfEntity As Integer) As Boolean
			' For an integer with no EntityType member, ToString gives digits such as "999"
			' instead of a name, and that text is what gets compared.
			Return InheritanceInfoProviderSingleton.GetInstance().CheckIfIsSubTypeOf("OwnerFinanceBuyerScriptEntity", CType(typeOfEntity, EntityType).ToString())
		End Function

		''' <summary> Returns a set of IEntityRelation objects which specify all the many-to-one relationship the type of this Entity instance has with other Entity types.
		''' The set is returned in the form of a literate RelationCollection object, and includes the relations of all super-types</summary>
		''' <remarks> It specifies how these other Entity types relate to the Entity type of the current Entity instance.</remarks>
		Public Overrides Function GetAllRelations() As List(Of IEntityRelation)
			' A new relations object is created per call.
			Return New OwnerFinanceBuyerScriptRelations().GetAllRelations
		End Function
		
		''' <summary>Creates the fields of this entity</summary>
		Protected Overrides Function CreateFields() As IEntityFields2
			' The order of fields created here defines the positional indexes, including the one
			' written in InitClassEmpty.
			Return EntityFieldsFactory.CreateEntityFieldsObject(EntityType.OwnerFinanceBuyerScriptEntity)
		End Function
		
		''' <summary>Creates a new instance of the factory related to this entity</summary>
		Protected Overrides Function CreateEntityFactory() As IEntityFactory2
			' The factory is taken from the cache keyed by factory type.
			Return EntityFactoryCache2.GetEntityFactory(GetType(OwnerFinanceBuyerScriptEntityFactory))
		End Function
		

		''' <summary>Adds the member collections which are associated with the subtype of this entity to the Queue specified</summary>
		Protected Overrides Sub AddToMemberEntityCollectionsQueue(ByVal collectionsQueue As Queue(Of IEntityCollection2))
			' Only base collections are queued. Since a Queue is first-in first-out, any later
			' additions must follow this call and be read in the same order.
			MyBase.AddToMemberEntityCollectionsQueue(collectionsQueue)

		End Sub

		''' <summary>Gets from the queue the member collections which are associated with this type and which are the same for its subtypes. To be used by the subtypes.</summary>
		Protected Overrides Sub GetFromMemberEntityCollectionsQueue(ByVal collectionsQueue As Queue(Of IEntityCollection2))
			MyBase.GetFromMemberEntityCollectionsQueue(collectionsQueue)

		End Sub

		''' <summary>Determines whether this entity type has populated members (FK-Related entities). To be used by the subtypes.</summary>
		Protected Overrides Function HasPopulatedMemberEntityCollections() As Boolean
			Return MyBase.HasPopulatedMemberEntityCollections()

		End Function

		''' <summary>Creates the member collection queue which are associated with this type and which are the same for its subtypes. To be used by the subtypes.</summary>
		Protected Overrides Sub CreateMemberEntityCollectionsQueue(ByVal collectionsQueue As Queue(Of IEntityCollection2), ByVal requiredQueue As Queue(Of Boolean))
			MyBase.CreateMemberEntityCollectionsQueue(collectionsQueue, requiredQueue)
			Dim toAdd As IEntityCollection2 = Nothing
		End Sub


		''' <summary>Creates a new instance of the TypeDefaultValue class.</summary>
		Protected Overrides Function CreateTypeDefaultValueProvider() As ITypeDefaultValue
			' A new provider is returned on every call.
			Return New HelperClasses.TypeDefaultValue()
		End Function

		''' <summary>
		''' The base's dictionary is returned with nothing added.
		''' </summary>
		Public Overrides Function GetRelatedData() As Dictionary(Of String, Object)
			Dim toReturn As Dictionary(Of String, Object) = MyBase.GetRelatedData()
			Return toReturn
		End Function
		

		''' <summary>Adds all the internals of this entity to the Context passed in</summary>
		Protected Overrides Sub AddInternalsToContext()
			MyBase.AddInternalsToContext()
		End Sub

		''' <summary>Initializes the class members</summary>
		Protected Overrides Sub InitClassMembers()
			MyBase.InitClassMembers()
		End Sub

#Region "Custom Property Hashtable Setup"
		''' <summary>Initializes the hashtables for the entity type and entity field custom properties. </summary>
		Private Shared Sub SetupCustomPropertyHashtables()
			' Both start empty, so no custom properties exist for this type or its fields.
			_customProperties = New Dictionary(Of String, String)()
			_fieldsCustomProperties = New Dictionary(Of String, Dictionary(Of String, String))()

		End Sub

#End Region

		''' <summary>Initializes the class with empty data, as if it is a new Entity.</summary>
		''' <param name="validator">The validator object for this OwnerFinanceBuyerScriptEntity</param>
		''' <param name="fields">Fields of this entity</param>
		Protected Overrides Sub InitClassEmpty(ByVal validator As IValidator, ByVal fields As IEntityFields2)
			MyBase.InitClassEmpty(validator, fields)
			' Only new entities receive the discriminator. Loaded rows keep the value stored in
			' the shared table.
			If (fields.State = EntityState.New) Then
					' Index 7 is positional and must track the field order from CreateFields. The
					' value is written as an integer, whereas the offer template subtype writes
					' its discriminator as a string.
					Me.Fields.Item(7).ForcedCurrentValueWrite(6)
			End If

			' __LLBLGENPRO_USER_CODE_REGION_START InitClassEmpty
			' __LLBLGENPRO_USER_CODE_REGION_END
		End Sub

#Region "Included Code"

#End Region

		''' <summary>Gets an instance of the Relations class which has methods to get the RelationInfo objects for the relations this type of entity has</summary>
		Public Shared ReadOnly Property Relations() as OwnerFinanceBuyerScriptRelations
			Get
				' A new instance is returned per access, so nothing is shared between callers.
				return new OwnerFinanceBuyerScriptRelations()
			End Get
		End Property

		''' <summary>Gets the custom properties hashtable (string/string) for this entity.</summary>
		Public Shared ReadOnly Property CustomProperties() as Dictionary(Of String, String)
			Get
				' This returns the shared dictionary itself, not a copy.
				return _customProperties
			End Get
		End Property
		<Browsable(false), XmlIgnoreAttribute()> _
		Public Overrides ReadOnly Property CustomPropertiesOfType() as Dictionary(Of String, String)
			Get
				return CustomProperties
			End Get
		End Property

		''' <summary>Gets the Fields custom properties hashtable (string/string/string) for this entity.</summary>
		Public Shared ReadOnly Property FieldsCustomProperties() as Dictionary(Of String, Dictionary(Of String, String))
			Get
				return _fieldsCustomProperties
			End Get
		End Property
		<Browsable(false), XmlIgnoreAttribute()> _
		Public Overrides ReadOnly Property FieldsCustomPropertiesOfType() as Dictionary(Of String, Dictionary(Of String, String))
			Get
				return FieldsCustomProperties
			End Get
		End Property

		''' <summary>Returns the type of inheritance hierarchy the instance is in</summary>
		<Browsable(false), XmlIgnoreAttribute()> _
		Protected Overrides ReadOnly Property LLBLGenProIsInHierarchyOfType As InheritanceHierarchyType
			Get
				' Subtypes of this hierarchy share one table and are told apart only by the
				' discriminator set in InitClassEmpty.
				return InheritanceHierarchyType.TargetPerEntityHierarchy
			End Get
		End Property

		''' <summary>Returns True if the LLBLGenProIsSubType flag of the derived class is set to true.</summary>
		<Browsable(false), XmlIgnoreAttribute()> _
		Protected Overrides ReadOnly Property LLBLGenProIsSubType As Boolean
			Get
				return true
			End Get
		End Property

		''' <summary>Returns the value of the EntityType field. This is used to bridge a naming conflict.</summary>
		<Browsable(false), XmlIgnoreAttribute()> _
		Public Overrides ReadOnly Property LLBLGenProEntityTypeValue As Integer
			Get
				' the constant is the underlying value of the EntityType enum element
				Return 53
			End Get
		End Property
		
		''' <summary>Member names</summary>
		Public NotInheritable Class MemberNames
			
			''' <summary>Member name Document</summary>
			Public Shared ReadOnly Document As String = "Document"

			''' <summary>
			''' Private, so MemberNames cannot be instantiated and only holds its shared strings.
			''' </summary>
			Private Sub New()

			End Sub
		End Class
	End Class
End Namespace
