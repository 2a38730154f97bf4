Option Strict Off
Option Explicit On


Imports System
Imports System.Collections
Imports System.Collections.Generic
Imports System.ComponentModel
Imports System.Xml
Imports System.Xml.XPath
Imports System.Xml.Serialization
Imports System.Runtime.Serialization
Imports SD.LLBLGen.Pro.ORMSupportClasses
Imports AlneLio.RealEstate.Data.FactoryClasses
Imports AlneLio.RealEstate.Data.HelperClasses
Imports AlneLio.RealEstate.Data.EntityClasses
Imports AlneLio.RealEstate.Data.RelationClasses
Namespace EntityClasses
	''' <summary>Entity class which represents the entity 'PrivateLenderScript'.<br/><br/></summary>
	<Serializable()> _
	Public Class PrivateLenderScriptEntity
		Inherits ScriptEntity 
		
		#Region "Class Member Declarations"
		#End Region

		#Region "Statics"
		#Region "Custom Property Hashtables for Type based Custom Properties"
		Private Shared _customProperties As Dictionary(Of String, String)
		Private Shared _fieldsCustomProperties As Dictionary(Of String, Dictionary(Of String, String))

		#End Region

		''' <summary>CTor</summary>
		Shared Sub New()
			' Runs once before the first use of the type, so the dictionaries exist before any
			' instance reads them.
			SetupCustomPropertyHashtables()
		End Sub

		''' <summary> Initializes the custom property hashtables for the typed view and typed entity</summary>
		Private Shared Sub SetupCustomPropertyHashtables()
				' Both dictionaries start empty and are shared by every instance; a change made
				' through one instance is seen by all.
				_customProperties = New Dictionary(Of String, String)()
				_fieldsCustomProperties = New Dictionary(Of String, Dictionary(Of String, String))()
		End Sub

		#End Region
		
		''' <summary>Initializes a new instance of the <see cref="PrivateLenderScriptEntity"/> class.</summary>
		Public Sub New()
			' Every constructor sets the same entity name after the base has run, so the name the
			' base sets is replaced.
			Me.SetName("PrivateLenderScriptEntity")
		End Sub

		''' <summary>Initializes a new instance of the <see cref="PrivateLenderScriptEntity" /> class.</summary>
		''' <param name="fields">Fields object to set in the new object</param>
		Public Sub New(ByVal fields As IEntityFields2)
			' The passed fields go straight to the base; the field 7 default is applied only when
			' those fields are in the New state.
			MyBase.New(fields)
			Me.SetName("PrivateLenderScriptEntity")
		End Sub

		''' <summary> CTor</summary>
		''' <param name="validator">The validator object for this PrivateLenderScriptEntity</param>
		Public Sub New(ByVal validator As IValidator)
			MyBase.New(validator)
			Me.SetName("PrivateLenderScriptEntity")
		End Sub

		''' <summary>Initializes a new instance of the <see cref="PrivateLenderScriptEntity"/> class.</summary>
		''' <param name="scriptid">PK value for PrivateLenderScript which data should be fetched into this PrivateLenderScript object</param>
		Public Sub New(ByVal scriptid As System.String)
			MyBase.New(scriptid)
			Me.SetName("PrivateLenderScriptEntity")
		End Sub

		''' <summary>Initializes a new instance of the <see cref="PrivateLenderScriptEntity"/> class.</summary>
		''' <param name="scriptid">PK value for PrivateLenderScript which data should be fetched into this PrivateLenderScript object</param>
		''' <param name="validator">The custom validator object for this PrivateLenderScriptEntity</param>
		Public Sub New(ByVal scriptid As System.String, ByVal validator As IValidator )
			MyBase.New(scriptid, validator)
			Me.SetName("PrivateLenderScriptEntity")
		End Sub

		''' <summary> Private CTor for deserialization</summary>
		<EditorBrowsable(EditorBrowsableState.Never)> _
		Protected Sub New(ByVal info As SerializationInfo, ByVal context As StreamingContext)
			MyBase.New(info,	context)

			' With the fast serialization mode the fixup is skipped; in every other mode the
			' fields must be re-linked to the field info provider after the base has read them
			' back.
			If SerializationHelper.Optimization <>  SerializationOptimization.Fast Then
				FixupDeserialization(FieldInfoProviderSingleton.GetInstance())
			End If
		End Sub


		Protected Overrides Sub PerformDesyncSetupFKFieldChange(ByVal fieldIndex As Integer)
			Dim fieldIndexEnum as PrivateLenderScriptFieldIndex = CType(fieldIndex, PrivateLenderScriptFieldIndex)
			MyBase.PerformDesyncSetupFKFieldChange(fieldIndex)
		End Sub
		
		''' <summary>Sets the related entity property to the entity specified. For PrivateLenderScriptEntity, this property can be set to the parent type of this type, ScriptEntity. </summary>
		''' <param name="propertyName">Name of the property to set the related entity to</param>
		''' <param name="entity">Entity to set as the related entity of this entity</param>
		<EditorBrowsable(EditorBrowsableState.Never)> _
		Public Overrides Sub SetRelatedEntityProperty(ByVal propertyName As String, ByVal entity As IEntity2)
			' Every related property belongs to ScriptEntity, so all names, including unknown
			' ones, go to the base.
			Select Case propertyName
				Case Else
					MyBase.SetRelatedEntityProperty(propertyName, entity)
			End Select
		End Sub

		''' <summary>Checks the related entity properties one way (FK fields point into PK fields of related entity).</summary>
		<EditorBrowsable(EditorBrowsableState.Never)> _
		Protected Overrides Function CheckOneWayRelations(ByVal propertyName as String) As Boolean
			Dim relationsToCheck As Integer = 0
			Select Case propertyName
				Case Nothing
					' This type declares no relations of its own, so relationsToCheck stays 0 and
					' the result for Nothing comes only from ScriptEntity.
					return (relationsToCheck > 0) Or MyBase.CheckOneWayRelations(Nothing)
				Case Else
					Return MyBase.CheckOneWayRelations(propertyName)
			End Select
		End Function

		''' <summary>Sets the related entity property to the entity specified. For PrivateLenderScriptEntity, this property can be set to the parent type of this type, ScriptEntity.</summary>
		''' <param name="relatedEntity">Entity to set as the related entity of this entity</param>
		''' <param name="fieldName">Name of the field mapped onto the property above</param>
		<EditorBrowsable(EditorBrowsableState.Never)> _
		Public Overrides Sub SetRelatedEntity(ByVal relatedEntity As IEntity2, ByVal fieldName As String)
			Select Case fieldName
				Case Else
					MyBase.SetRelatedEntity(relatedEntity, fieldName)
			End Select
		End Sub

		''' <summary>Unsets the related entity of the property specified. If that property isn't set to a single entity, it will silently fail.</summary>
		''' <param name="fieldName">Name of the property to unset the relation for</param>
		<EditorBrowsable(EditorBrowsableState.Never)> _
		Public Overrides Sub UnsetRelatedEntity(ByVal relatedEntity As IEntity2, ByVal fieldName As String, ByVal signalRelatedEntityManyToOne As Boolean)
			Select Case fieldName
				Case Else
					MyBase.UnsetRelatedEntity(relatedEntity, fieldName, signalRelatedEntityManyToOne)
			End Select
		End Sub

		''' <summary>
		''' Collects all related entities available for this object which this FK field in this entity references to. Overriden for EntityClass inheritance hierarchies.
		''' </summary>
		Public Overrides Function GetDependingRelatedEntities() As List(Of IEntity2)
			' A fresh list is returned each time, so a caller can add to or remove from it without
			' touching the base's list.
			Dim toReturn As New List(Of IEntity2)()
			toReturn.AddRange(MyBase.GetDependingRelatedEntities())
			Return toReturn
		End Function

		''' <summary>
		''' Collects all related entities available for this object which reference to this entity's PK field. Overriden for EntityClass inheritance hierarchies.
		''' </summary>
		Public Overrides Function GetDependentRelatedEntities() As List(Of IEntity2)
			Dim toReturn As New List(Of IEntity2)()
			toReturn.AddRange(MyBase.GetDependentRelatedEntities())
			Return toReturn
		End Function

		''' <summary>Gets a list of all member entity collections, stored in member variables.</summary>
		Public Overrides Function GetMemberEntityCollections() As List(Of IEntityCollection2)
			Dim toReturn As New List(Of IEntityCollection2)()
			toReturn.AddRange(MyBase.GetMemberEntityCollections())
			Return toReturn
		End Function

		''' <summary>Gets the inheritance info provider instance of the project this entity instance is located in.</summary>
		<EditorBrowsable(EditorBrowsableState.Never)> _
		Public Overrides Function GetInheritanceInfo() As IInheritanceInfo
			' The "PrivateLenderScriptEntity" literal here and in the other inheritance lookups
			' must stay identical to the name set in the constructors.
			Return InheritanceInfoProviderSingleton.GetInstance().GetInheritanceInfo("PrivateLenderScriptEntity", False)
		End Function

		''' <summary>Gets the entity type filter predicate expression, when inheritance hierarchies are involved. If not involved, it returns Nothing</summary>
		Public Shared Function GetEntityTypeFilter() As IPredicateExpression
			' The filter restricts a fetch to rows of this subtype within the hierarchy, so other
			' script kinds in the same table are left out.
			Return InheritanceInfoProviderSingleton.GetInstance().GetEntityTypeFilter("PrivateLenderScriptEntity", False)
		End Function

		''' <summary>Gets the entity type filter predicate expression, when inheritance hierarchies are involved. If not involved, it returns Nothing</summary>
		''' <param name="negate">When set to true, the filter is negated, and the filter is in the form 'NOT EntityType IN (x, y, z)', otherwise the filter is in the form 'EntityType IN (x, y, z)'</param>
		Public Shared Function GetEntityTypeFilter(byVal negate As Boolean) As IPredicateExpression
			' Passing True gives the opposite set, the rows that are not of these types.
			Return InheritanceInfoProviderSingleton.GetInstance().GetEntityTypeFilter("PrivateLenderScriptEntity", negate)
		End Function

		''' <summary>Populates the SerializationInfo with the data of this entity.</summary>
		Public Overrides Sub GetObjectData(ByVal info As SerializationInfo, ByVal context As StreamingContext)
			If Not SerializationHelper.Optimization = SerializationOptimization.Fast Then
				Dim dummy1 as IEntityCollection2 = Nothing
				Dim dummy2 as IEntity2 = Nothing
			End If
			MyBase.GetObjectData(info, context)
		End Sub


		''' <summary>Tests original field value for null</summary>
		Public Function TestOriginalFieldValueForNull(ByVal fieldIndex As PrivateLenderScriptFieldIndex) As Boolean
			' This reads the null flag of the field object. The next method asks the entity about
			' the current value, and after a value is set the two can differ.
			Return Me.Fields(fieldIndex).IsNull
		End Function

		''' <summary>Tests current field value for null</summary>
		Public Function TestCurrentFieldValueForNull(ByVal fieldIndex As PrivateLenderScriptFieldIndex) As Boolean
			Return Me.CheckIfCurrentFieldValueIsNull(fieldIndex)
		End Function


		''' <summary>Checks whether this entity is a subtype of the entity type specified.</summary>
		<EditorBrowsable(EditorBrowsableState.Never)> _
		Public Overloads Overrides Function CheckIfIsSubTypeOf(ByVal typeOfEntity As Integer) As Boolean 
			' The integer is cast to EntityType and compared by name. A value outside EntityType
			' turns into digits rather than a type name.
			Return InheritanceInfoProviderSingleton.GetInstance().CheckIfIsSubTypeOf("PrivateLenderScriptEntity", CType(typeOfEntity, EntityType).ToString())
		End Function
		
		#Region "Custom Persistence Code"

		#End Region

		#Region "Custom Methods"

		#End Region

		#Region "Included Code"

		#End Region


		#Region "Custom Event Hooks"
		#End Region

		#Region "Custom Attributes"
		#End Region
		
		#Region "Related Entity base overrides"
		''' <summary>Gets a list of all relations this entity has.</summary>
		Public Overrides Function GetAllRelations() As List(Of IEntityRelation)
			' Each call builds a new relations object and a new list; two results are never the
			' same instance.
			Dim toReturn As List(Of IEntityRelation) = new PrivateLenderScriptRelations().GetAllRelations()
			Return toReturn
		End Function

		#End Region

		#Region "Class Property Declarations"
		''' <summary>Creates new fields object for this entity.</summary>
		Protected Overrides Function CreateFields() As IEntityFields2
			' The field set comes from the factory for this entity type, so it holds the inherited
			' script fields as well.
			Return EntityFieldsFactory.CreateEntityFieldsObject(Data.EntityType.PrivateLenderScriptEntity)
		End Function

		''' <summary>Creates a new entity factory instance for this entity.</summary>
		Protected Overrides Function CreateEntityFactory() As IEntityFactory2
			' The factory is taken from the shared cache by type rather than created here.
			return EntityFactoryCache2.GetEntityFactory(GetType(PrivateLenderScriptEntityFactory))
		End Function

		''' <summary>
		''' These queue overrides only pass through to the base. Adding to and taking from the queue
		''' must happen in the same order because a Queue is first-in, first-out.
		''' </summary>
		Protected Overrides Sub AddToMemberEntityCollectionsQueue(ByVal collectionsQueue As Queue(Of IEntityCollection2))	
			MyBase.AddToMemberEntityCollectionsQueue(collectionsQueue)
		End Sub


		Protected Overrides Sub GetFromMemberEntityCollectionsQueue(ByVal collectionsQueue As Queue(Of IEntityCollection2))	
			MyBase.GetFromMemberEntityCollectionsQueue(collectionsQueue)
		End Sub
		
		Protected Overrides Function HasPopulatedMemberEntityCollections() As Boolean
			return MyBase.HasPopulatedMemberEntityCollections()
		End Function
		
		Protected Overrides Sub CreateMemberEntityCollectionsQueue(ByVal collectionsQueue As Queue(Of IEntityCollection2), ByVal requiredQueue As Queue(Of Boolean))
			MyBase.CreateMemberEntityCollectionsQueue(collectionsQueue, requiredQueue)
			Dim dummyToCreateMemberEntityCollectionsNeededInDeserializer as IEntityCollection2 = Nothing
		End Sub
		
		''' <summary>Creates a new instance of the ITypeDefaultValueProvider implementation used by this entity class</summary>
		Protected Overrides Function CreateTypeDefaultValueProvider() As ITypeDefaultValue
			' A new default value provider is created on each call.
			Return new Data.HelperClasses.TypeDefaultValue()
		End Function
		''' <summary>Get related data from related entities. This method doesn't fetch data, it only returns data from related entities already in memory. Available for inheriting subclasses.</summary>
		Public Overrides Function GetRelatedData() As Dictionary(Of String, Object)
			Dim toReturn As Dictionary(Of String, Object) = MyBase.GetRelatedData()
			Return toReturn
		End Function
		#End Region
		
		#Region "Custom Entity code"

		''' <summary>Adds the internals to custom list which are not serialized by default.</summary>
		Protected Overrides Sub AddInternalsToContext()
			' no internals to add
			MyBase.AddInternalsToContext()
		End Sub

		''' <summary>Initializes the class members</summary>
		Protected Overrides Sub InitClassMembers()
			MyBase.InitClassMembers()
		End Sub

		''' <summary>Initializes the class with empty data, as if it is a new Entity.</summary>
		''' <param name="validator">The validator object for this PrivateLenderScriptEntity</param>
		Protected Overrides Sub InitClassEmpty(ByVal validator As IValidator, ByVal fields As IEntityFields2)
			MyBase.InitClassEmpty(validator, fields)
			' Only a brand-new field set gets field 7 forced to 4; fields that were fetched or
			' passed in with another state keep their stored value. The write comes after the base
			' initialization, so it wins over anything the base sets there.
			If fields.State = EntityState.New Then
				' Initialize fields which have a default.
				Me.Fields(7).ForcedCurrentValueWrite(4)
			End If
		End Sub



		#End Region

		#Region "Custom Metadata"

		#End Region

        #Region "Relations"
		''' <summary>Returns the relations object of this entity type.</summary>
		Public Shared ReadOnly Property Relations() As PrivateLenderScriptRelations
			Get
				' A new object is returned on every get, so comparing two results by reference is
				' always False.
				Return New PrivateLenderScriptRelations()
			End Get
		End Property

        #End Region
        
		#Region "Custom Filters (Obsolete - use Linq)"
		#End Region

		#Region "Custom Sorters"
		#End Region

		#Region "Table-valued Function Mapping Information"
		#End Region
		
			
			#Region "Custom Property Hashtable Setup"
			''' <summary>Dictionary with the custom properties of ALL entity types, long of type name, short of custom property name</summary>
			Public Shared ReadOnly Property CustomProperties() As Dictionary(Of String, string)
				Get
					Return _customProperties
				End Get
			End Property
			
			''' <summary>Dictionary with per Type (key) the custom properties (value) in it, long of type name, short of custom property name</summary>
			<System.Xml.Serialization.XmlIgnore()> _
			<Browsable(false)> _
			Public Overrides ReadOnly Property CustomPropertiesOfType() As Dictionary(Of String, string)
				Get
					' The instance property hands out the shared dictionary, not a copy.
					Return CustomProperties
				End Get
			End Property

			''' <summary>Dictionary with the custom properties of all fields of ALL entity types, long of type name, short of custom property name</summary>
			Public Shared ReadOnly Property FieldsCustomProperties() As Dictionary(Of String, Dictionary(Of string, string))
				Get
					Return _fieldsCustomProperties
				End Get
			End Property
			
			''' <summary>Dictionary with per Type (key) the custom properties for the fields (value) in it, long of type name, short of custom property name</summary>
			<Browsable(false), XmlIgnoreAttribute()> _
			Public Overrides ReadOnly Property FieldsCustomPropertiesOfType() As Dictionary(Of String, Dictionary(Of string, string))
				Get
					' The instance property hands out the shared per-field dictionary, not a copy.
					Return FieldsCustomProperties
				End Get
			End Property
			#End Region
			
		#Region "LLBLGen Pro ORM code"
		''' <summary>Specifies the way how the inheritance is represented in a model for this type and its descendents</summary>
		<Browsable(false), XmlIgnore()> _
		Protected Overrides ReadOnly Property LLBLGenProIsInHierarchyOfType() As InheritanceHierarchyType
			Get
				' Target-per-entity-hierarchy means this type and its parent share one table, and
				' the entity type value tells the rows apart.
				Return InheritanceHierarchyType.TargetPerEntityHierarchy
			End Get
		End Property

		<Browsable(false), XmlIgnore()> _
		Protected Overrides ReadOnly Property LLBLGenProIsSubType() As Boolean
			Get
				Return true
			End Get
		End Property

		''' <summary>The value of the entity type as defined in the inheritance mapping model defined in the project.</summary>
		<Browsable(false), XmlIgnore()> _
		Public Overrides ReadOnly Property LLBLGenProEntityTypeValue() As Integer
			Get
				' This value marks rows and instances as this subtype; it must match the
				' inheritance mapping for the hierarchy.
				Return EntityType.PrivateLenderScriptEntity
			End Get
		End Property

		''' <summary>Models the constant string value for field name 'Document', which can be used instead of a string, which is not refactor-safe.</summary>
		Public NotInheritable Class MemberNames
			''' <summary>Field name 'Document' of the related entity.</summary>
			Public Shared ReadOnly Document As String = "Document"
			''' <summary>CTor, made private to prevent accidental instantiation. </summary>
			Private Sub New()
			End Sub
		End Class
		#End Region
	End Class
End Namespace
