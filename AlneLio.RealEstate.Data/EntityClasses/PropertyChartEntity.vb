Option Strict Off
Option Explicit On

Imports System.ComponentModel
Imports System.Xml.Serialization
Imports SD.LLBLGen.Pro.ORMSupportClasses
Imports AlneLio.RealEstate.Data.HelperClasses
Imports AlneLio.RealEstate.Data.FactoryClasses
Imports AlneLio.RealEstate.Data.RelationClasses

Namespace EntityClasses
	''' <summary>Entity class which represents the entity 'PropertyChart'.<br/><br/></summary>
	<Serializable()> _
	Public Class PropertyChartEntity
		Inherits ChartEntity
		Private Shared _customProperties As Dictionary(Of String, String)
		Private Shared _fieldsCustomProperties As Dictionary(Of String, Dictionary(Of String, String))

		''' <summary>Static CTor for setting up custom property hashtables.</summary>
		Shared Sub New()
			' Runs once before first use of the type, so the custom property accessors never
			' return Nothing.
			SetupCustomPropertyHashtables()
		End Sub
		''' <summary>CTor. Inits the entity and sets the name of this entity to PropertyChartEntity</summary>
		Public Sub New()
			MyBase.New()
			' Each constructor sets the name after the base constructor, so the entity reports
			' this subtype's name rather than the base's.
			Me.SetName("PropertyChartEntity")
		End Sub

		''' <summary>CTor</summary>
		''' <param name="fields">Fields object to set in this entity.</param>
		Public Sub New(ByVal fields As IEntityFields2)
			MyBase.New(fields)
			Me.SetName("PropertyChartEntity")
		End Sub

		''' <summary>CTor</summary>
		''' <param name="validator">The custom validator object for this PropertyChartEntity</param>
		Public Sub New(ByVal validator As IValidator)
			MyBase.New(validator)
			Me.SetName("PropertyChartEntity")
		End Sub

		''' <summary>CTor. Inits the entity with the primary key value specified and attempts to fetch the entity from the persistent storage.<br/><br/>If the entity can't be found, IsNew will return TRUE, otherwise FALSE.</summary>
		''' <param name="chartid">PK value for PropertyChart which data should be fetched into this PropertyChart object</param>
		Public Sub New(ByVal chartid As String)
			' The base constructor attempts the fetch by key. If no row is found, IsNew stays
			' true.
			MyBase.New(chartid)
			Me.SetName("PropertyChartEntity")
		End Sub

		''' <summary>CTor. Inits the entity with the primary key value specified and attempts to fetch the entity, using the validator specified, from the persistent storage.<br/><br/>If the entity can't be found, IsNew will return TRUE, otherwise FALSE.</summary>
		''' <param name="chartid">PK value for PropertyChart which data should be fetched into this PropertyChart object</param>
		''' <param name="validator">The custom validator object for this PropertyChartEntity</param>
		Public Sub New(ByVal chartid As String, ByVal validator As IValidator)
			MyBase.New(chartid, validator)
			Me.SetName("PropertyChartEntity")
		End Sub


#Region "Serialization (de-) initialization"
		''' <summary>Protected CTor for deserialization</summary>
		''' <param name="info">Runtime serialization info object</param>
		''' <param name="context">serialization context</param>
		<EditorBrowsable(EditorBrowsableState.Never)> _
		Protected Sub New(ByVal info As System.Runtime.Serialization.SerializationInfo, ByVal context As System.Runtime.Serialization.StreamingContext)
			MyBase.New(info, context)
			' With Fast serialization optimisation the fixup is skipped. In every other mode,
			' field info from the shared provider is reattached after the base has restored its
			' state.
			If (SerializationHelper.Optimization <> SD.LLBLGen.Pro.ORMSupportClasses.SerializationOptimization.Fast) Then
				MyBase.FixupDeserialization(FieldInfoProviderSingleton.GetInstance())
			End If
		End Sub
#End Region

		''' <summary>Performs the desync setup when an FK field has been changed.</summary>
		''' <param name="fieldIndex">The fieldindex.</param>
		Protected Overrides Sub PerformDesyncSetupFKFieldChange(ByVal fieldIndex As Integer)
			' This type declares no relations of its own, so every index falls through to the
			' base. A relation added later needs its own Case above Case Else.
			Select Case CType(fieldIndex, PropertyChartFieldIndex)
				Case Else
					MyBase.PerformDesyncSetupFKFieldChange(fieldIndex)
			End Select
		End Sub

		''' <summary>Sets the related entity property to the entity specified.</summary>
		''' <param name="propertyName">Name of the property.</param>
		''' <param name="entity">Entity to set as an related entity</param>
		<EditorBrowsable(EditorBrowsableState.Never)> _
		Public Overrides Sub SetRelatedEntityProperty(ByVal propertyName As String, ByVal entity As IEntity2)
			' As no relation properties are declared here, every name is handled by the base
			' class.
			Select Case propertyName
				Case Else
					MyBase.SetRelatedEntityProperty(propertyName, entity)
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
					' A Nothing name asks whether any one-way relation exists at all. This type
					' adds none, so its count stays 0 and the answer comes from the base alone.
					Return ((numberOfOneWayRelations > 0) Or MyBase.CheckOneWayRelations(Nothing))
				Case Else
					Return MyBase.CheckOneWayRelations(propertyName)
			End Select
		End Function

		''' <summary>Sets the internal parameter related to the fieldname passed to the instance relatedEntity.</summary>
		''' <param name="relatedEntity">Instance to set as the related entity of type entityType</param>
		''' <param name="fieldName">Name of field mapped onto the relation which resolves in the instance relatedEntity</param>
		<EditorBrowsable(EditorBrowsableState.Never)> _
		Public Overrides Sub SetRelatedEntity(ByVal relatedEntity As IEntity2, ByVal fieldName As String)
			' Every field name goes to the base. A new relation field needs a Case placed before
			' Case Else.
			Select Case fieldName
				Case Else
					MyBase.SetRelatedEntity(relatedEntity, fieldName)
			End Select
		End Sub

		''' <summary>Unsets the internal parameter related to the fieldname passed to the instance relatedEntity.</summary>
		''' <param name="relatedEntity">Instance to unset as the related entity of type entityType</param>
		''' <param name="fieldName">Name of field mapped onto the relation which resolves in the instance relatedEntity</param>
		''' <param name="signalRelatedEntityManyToOne">if set to true it will notify the manytoone side, if applicable.</param>
		<EditorBrowsable(EditorBrowsableState.Never)> _
		Public Overrides Sub UnsetRelatedEntity(ByVal relatedEntity As IEntity2, ByVal fieldName As String, ByVal signalRelatedEntityManyToOne As Boolean)
			' Unsetting is also delegated entirely to the base. The signal flag is passed through
			' unchanged.
			Select Case fieldName
				Case Else
					MyBase.UnsetRelatedEntity(relatedEntity, fieldName, signalRelatedEntityManyToOne)
			End Select
		End Sub

		''' <summary>Gets a collection of related entities referenced by this entity which depend on this entity.</summary>
		Public Overrides Function GetDependingRelatedEntities() As List(Of IEntity2)
			Dim toReturn As New List(Of IEntity2)()
			' The base result is copied into a list owned by this call, so callers can modify the
			' returned list without touching the base's list.
			toReturn.AddRange(MyBase.GetDependingRelatedEntities())
			Return toReturn
		End Function

		''' <summary>Gets a collection of related entities referenced by this entity which this entity depends on.</summary>
		Public Overrides Function GetDependentRelatedEntities() As List(Of IEntity2)
			Dim toReturn As New List(Of IEntity2)()
			toReturn.AddRange(MyBase.GetDependentRelatedEntities())
			Return toReturn
		End Function

		''' <summary>Gets a list of all entity collections stored as member variables in this entity.</summary>
		Public Overrides Function GetMemberEntityCollections() As List(Of IEntityCollection2)
			Dim toReturn As New List(Of IEntityCollection2)()
			toReturn.AddRange(MyBase.GetMemberEntityCollections())
			Return toReturn
		End Function

		''' <summary>Gets the inheritance info for this entity.</summary>
		<EditorBrowsable(EditorBrowsableState.Never)> _
		Public Overrides Function GetInheritanceInfo() As IInheritanceInfo
			Return InheritanceInfoProviderSingleton.GetInstance().GetInheritanceInfo("PropertyChartEntity", False)
		End Function

		''' <summary>Gets a predicateexpression which filters on this entity</summary>
		Public Shared Function GetEntityTypeFilter() As IPredicateExpression
			' The name string must match the one registered with the inheritance provider and
			' passed to SetName. Renaming the class without changing all of these breaks type
			' filtering.
			Return InheritanceInfoProviderSingleton.GetInstance().GetEntityTypeFilter("PropertyChartEntity", False)
		End Function

		''' <summary>Gets a predicateexpression which filters on this entity</summary>
		''' <param name="negate">Flag to produce a NOT filter, (true), or a normal filter (false).</param>
		Public Shared Function GetEntityTypeFilter(ByVal negate As Boolean) As IPredicateExpression
			Return InheritanceInfoProviderSingleton.GetInstance().GetEntityTypeFilter("PropertyChartEntity", negate)
		End Function

		''' <summary>ISerializable member. Does custom serialization so event handlers do not get serialized.</summary>
		''' <param name="info">Serialization info object</param>
		''' <param name="context">serialization context</param>
		Public Overrides Sub GetObjectData(ByVal info As System.Runtime.Serialization.SerializationInfo, ByVal context As System.Runtime.Serialization.StreamingContext)
			MyBase.GetObjectData(info, context)
		End Sub

		''' <summary>Returns true if the original value for the field with the fieldIndex passed in, read from the persistent storage was NULL, false otherwise.</summary>
		''' <param name="fieldIndex">Index of the field to test if that field was NULL in the persistent storage</param>
		''' <returns>true if the field with the passed in index was NULL in the persistent storage, false otherwise</returns>
		Public Function TestOriginalFieldValueForNull(ByVal fieldIndex As PropertyChartFieldIndex) As Boolean
			' This reads the stored field's IsNull, which reflects the value read from storage. A
			' value assigned since the fetch does not change the result;
			' TestCurrentFieldValueForNull covers that.
			Return MyBase.Fields(CInt(fieldIndex)).IsNull
		End Function

		''' <summary>Returns true if the current value for the field with the fieldIndex passed in represents null/not defined, false otherwise.</summary>
		''' <param name="fieldIndex">Index of the field to test if its currentvalue is null/undefined</param>
		''' <returns>true if the field's value isn't defined yet, false otherwise</returns>
		Public Function TestCurrentFieldValueForNull(ByVal fieldIndex As PropertyChartFieldIndex) As Boolean
			Return MyBase.CheckIfCurrentFieldValueIsNull(CInt(fieldIndex))
		End Function

		''' <summary>Determines whether this entity is a subType of the entity represented by the passed in enum value.</summary>
		''' <param name="typeOfEntity">Type of entity.</param>
		''' <returns>true if the passed in type is a supertype of this entity, otherwise false</returns>
		<EditorBrowsable(EditorBrowsableState.Never)> _
		Public Overrides Function CheckIfIsSubTypeOf(ByVal typeOfEntity As Integer) As Boolean
			' The integer is cast to EntityType and its name is compared. A value with no matching
			' enum member yields its numeric text instead of a type name.
			Return InheritanceInfoProviderSingleton.GetInstance().CheckIfIsSubTypeOf("PropertyChartEntity", CType(typeOfEntity, EntityType).ToString())
		End Function

		''' <summary>Gets all relations of the PropertyChartEntity</summary>
		Public Overrides Function GetAllRelations() As List(Of IEntityRelation)
			' A new relations object is built on every call; nothing is cached here.
			Return New PropertyChartRelations().GetAllRelations()
		End Function

		''' <summary>Creates the fields for this entity</summary>
		Protected Overrides Function CreateFields() As IEntityFields2
			' The fields set is built from this subtype's entry, which includes the inherited
			' chart fields.
			Return EntityFieldsFactory.CreateEntityFieldsObject(EntityType.PropertyChartEntity)
		End Function

		''' <summary>Creates the entity factory for this type.</summary>
		Protected Overrides Function CreateEntityFactory() As IEntityFactory2
			' The factory comes from a per-type cache rather than being constructed for each
			' entity.
			Return EntityFactoryCache2.GetEntityFactory(GetType(PropertyChartEntityFactory))
		End Function

		''' <summary>Adds the member collections to the collections queue (base first)</summary>
		''' <param name="collectionsQueue">The collections queue.</param>
		Protected Overrides Sub AddToMemberEntityCollectionsQueue(ByVal collectionsQueue As Queue(Of IEntityCollection2))
			' The base adds first, and GetFromMemberEntityCollectionsQueue must take them out in
			' the same order. Any collections added here later have to follow the base's in both
			' methods.
			MyBase.AddToMemberEntityCollectionsQueue(collectionsQueue)
		End Sub

		''' <summary>Gets the member collections queue from the queue (base first)</summary>
		''' <param name="collectionsQueue">The collections queue.</param>
		Protected Overrides Sub GetFromMemberEntityCollectionsQueue(ByVal collectionsQueue As Queue(Of IEntityCollection2))
			' Must read in the same order AddToMemberEntityCollectionsQueue wrote, base first.
			MyBase.GetFromMemberEntityCollectionsQueue(collectionsQueue)
		End Sub

		''' <summary>Determines whether the entity has populated member collections</summary>
		Protected Overrides Function HasPopulatedMemberEntityCollections() As Boolean
			Return MyBase.HasPopulatedMemberEntityCollections()
		End Function

		''' <summary>Creates the member entity collections queue.</summary>
		''' <param name="collectionsQueue">The collections queue.</param>
		''' <param name="requiredQueue">The required queue.</param>
		Protected Overrides Sub CreateMemberEntityCollectionsQueue(ByVal collectionsQueue As Queue(Of IEntityCollection2), ByVal requiredQueue As Queue(Of Boolean))
			MyBase.CreateMemberEntityCollectionsQueue(collectionsQueue, requiredQueue)
		End Sub

		''' <summary>Creates a new instance of the type default value provider</summary>
		Protected Overrides Function CreateTypeDefaultValueProvider() As ITypeDefaultValue
			' A new provider is created on every call.
			Return New TypeDefaultValue()
		End Function

		''' <summary>Gets all related data objects, stored by name.</summary>
		Public Overrides Function GetRelatedData() As Dictionary(Of String, Object)
			' No related data is added at this level, so the base dictionary is returned as is.
			Dim toReturn As Dictionary(Of String, Object) = MyBase.GetRelatedData()
			Return toReturn
		End Function

		''' <summary>Adds the internals to the active context.</summary>
		Protected Overrides Sub AddInternalsToContext()
			MyBase.AddInternalsToContext()
		End Sub

		''' <summary>Initializes the class members</summary>
		Protected Overrides Sub InitClassMembers()
			MyBase.InitClassMembers()
		End Sub

		''' <summary>Initializes the hashtables for the entity type and entity field custom properties.</summary>
		Private Shared Sub SetupCustomPropertyHashtables()
			' Both dictionaries start empty and are shared by every instance of this type.
			_customProperties = New Dictionary(Of String, String)()
			_fieldsCustomProperties = New Dictionary(Of String, Dictionary(Of String, String))()
		End Sub

		''' <summary>Initializes the class with empty data, as if it is a new Entity.</summary>
		Protected Overrides Sub InitClassEmpty(ByVal validator As IValidator, ByVal fields As IEntityFields2)
			MyBase.InitClassEmpty(validator, fields)

			' Set Default Values
			If (fields.State = SD.LLBLGen.Pro.ORMSupportClasses.EntityState.New) Then
				' Writes field index 8 by position, so this index must move if the field order
				' changes. It runs only for entities in the New state, so fetched entities keep
				' their stored value. Base initialisation runs first so this default is not
				' overwritten.
				Me.Fields(8).ForcedCurrentValueWrite("1")

			End If
		End Sub

#Region "Related Entity get property code"


		''' <summary>Returns a new PropertyChartRelations object, to use to get related data.</summary>
		Public Shared ReadOnly Property Relations() As Data.RelationClasses.PropertyChartRelations
			Get
				' Returns a fresh instance on each access.
				Return New Data.RelationClasses.PropertyChartRelations()
			End Get
		End Property


#End Region

		''' <summary>CustomProperties of this entity</summary>
		Public Shared ReadOnly Property CustomProperties() As Dictionary(Of String, String)
			Get
				' The same shared dictionary is returned on every call, so a change made through
				' it is seen by all instances.
				Return _customProperties
			End Get
		End Property

		''' <summary>CustomProperties of this entity</summary>
		<XmlIgnore()> _
		<Browsable(False)> _
		Public Overrides ReadOnly Property CustomPropertiesOfType() As Dictionary(Of String, String)
			Get
				' The instance accessor returns the shared per-type dictionary rather than
				' per-entity data.
				Return PropertyChartEntity.CustomProperties
			End Get
		End Property

		''' <summary>Fields' custom properties of this entity</summary>
		Public Shared ReadOnly Property FieldsCustomProperties() As Dictionary(Of String, Dictionary(Of String, String))
			Get
				Return _fieldsCustomProperties
			End Get
		End Property

		''' <summary>Fields' custom properties of this entity</summary>
		<XmlIgnore()> _
		<Browsable(False)> _
		Public Overrides ReadOnly Property FieldsCustomPropertiesOfType() As Dictionary(Of String, Dictionary(Of String, String))
			Get
				Return PropertyChartEntity.FieldsCustomProperties
			End Get
		End Property

#Region "Inheritance Hierarchy properties"
		''' <summary>Gets the type of the hierarchy this entity is in.</summary>
		<Browsable(False)> _
		<XmlIgnore()> _
		Protected Overrides ReadOnly Property LLBLGenProIsInHierarchyOfType() As InheritanceHierarchyType
			Get
				' The whole hierarchy maps onto one table, so this subtype adds no table of its
				' own and reads and writes through the chart table.
				Return InheritanceHierarchyType.TargetPerEntityHierarchy
			End Get
		End Property

		''' <summary>Gets whether this entity is a subtype</summary>
		<Browsable(False)> _
		<XmlIgnore()> _
		Protected Overrides ReadOnly Property LLBLGenProIsSubType() As Boolean
			Get
				Return True
			End Get
		End Property

		''' <summary>Returns the EntityType value for this entity.</summary>
		<Browsable(False)> _
		<XmlIgnore()> _
		Public Overrides ReadOnly Property LLBLGenProEntityTypeValue() As Integer
			Get
				Return 57
			End Get
		End Property
#End Region

		''' <summary>Container class with the names of the members of this entity.</summary>
		Public NotInheritable Class MemberNames
			''' <summary>
			''' The private constructor prevents instances. The class is empty because this type
			''' declares no members of its own.
			''' </summary>
			Private Sub New()
			End Sub
		End Class
	End Class
End Namespace
