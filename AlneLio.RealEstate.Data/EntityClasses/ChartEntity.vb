Imports System
Imports System.Collections.Generic
Imports System.Xml.Serialization
Imports System.Runtime.Serialization
Imports System.ComponentModel
Imports SD.LLBLGen.Pro.ORMSupportClasses
Imports AlneLio.RealEstate.Data.FactoryClasses
Imports AlneLio.RealEstate.Data.HelperClasses
Imports AlneLio.RealEstate.Data.RelationClasses

Namespace EntityClasses
	''' <summary>
	''' Entity class which represents the entity 'ChartEntity'.<br/><br/>
	''' 
	''' </summary>
	<Serializable()> _
	Public Class ChartEntity
		Inherits CommonEntityBase

#Region "Class Member Declarations"
		Private Shared _customProperties As Dictionary(Of String, String)
		Private Shared _fieldsCustomProperties As Dictionary(Of String, Dictionary(Of String, String))
#End Region


		''' <summary> Static CTor for setting up custom property hashtables. Is executed before the first instance creation </summary>
		Shared Sub New()
			' VB runs this before the first instance is created or a shared member is read, so
			' both dictionaries are already filled in when they are read.
			Call ChartEntity.SetupCustomPropertyHashtables()
		End Sub


		''' <summary> Initializes a new instance of the <see cref="ChartEntity"/> class.</summary>
		Public Sub New()
			MyBase.New("ChartEntity")
			' CreateFields and InitClassEmpty are both Overridable. When a subtype is being
			' constructed, this line already builds the subtype's fields and dispatches to the
			' subtype's InitClassEmpty.
			Call Me.InitClassEmpty(Nothing, Me.CreateFields())
		End Sub

		''' <summary> Initializes a new instance of the <see cref="ChartEntity"/> class.</summary>
		''' <param name="fields">Fields object.</param>
		Public Sub New(ByVal fields As IEntityFields2)
			MyBase.New("ChartEntity")
			Me.SetName("ChartEntity")
			' The fields passed in may come from a fetch. Unless their State is New, no id,
			' creation time or type marker is written, and the values already in them stay.
			Call Me.InitClassEmpty(Nothing, fields)
		End Sub
		''' <summary> Initializes a new instance of the <see cref="ChartEntity"/> class.</summary>
		''' <param name="validator">Validator which will be used during the validation of the entity</param>
		Public Sub New(ByVal validator As IValidator)
			MyBase.New("ChartEntity")
			Call Me.InitClassEmpty(validator, Me.CreateFields())
		End Sub
		''' <summary> Initializes a new instance of the <see cref="ChartEntity"/> class.</summary>
		Public Sub New(ByVal chartid As System.String)
			MyBase.New("ChartEntity")
			Call Me.InitClassEmpty(Nothing, Me.CreateFields())
			' This replaces the Guid generated in InitClassEmpty, so the caller's id is the one
			' kept.
			Me.Chartid = chartid

		End Sub
		''' <summary> Initializes a new instance of the <see cref="ChartEntity"/> class.</summary>
		Public Sub New(ByVal chartid As System.String, ByVal validator As IValidator)
			MyBase.New("ChartEntity")
			Call Me.InitClassEmpty(validator, Me.CreateFields())
			Me.Chartid = chartid

		End Sub

		''' <summary> Initializes a new instance of the <see cref="ChartEntity"/> class.</summary>
		''' <param name="info">The info.</param>
		''' <param name="context">The context.</param>
		<EditorBrowsable(EditorBrowsableState.Never)> _
		Protected Sub New(ByVal info As SerializationInfo, ByVal context As StreamingContext)
			MyBase.New(info, context)

			' With Fast optimization the fixup is skipped. Any other setting rebuilds the field
			' info from FieldInfoProviderSingleton after the base has read the data.
			If SerializationHelper.Optimization <> SerializationOptimization.Fast Then
				Call MyBase.FixupDeserialization(FieldInfoProviderSingleton.GetInstance())
			End If
		End Sub

		''' <summary> Performs the desync setup for a FK field change</summary>
		''' <param name="fieldIndex">Index of the field.</param>
		Protected Overloads Overrides Sub PerformDesyncSetupFKFieldChange(ByVal fieldIndex As Integer)
			Dim fieldIndexEnum As ChartFieldIndex = CType(fieldIndex, ChartFieldIndex)
			MyBase.PerformDesyncSetupFKFieldChange(fieldIndex)
		End Sub

		''' <summary> Sets the related entity property to the entity specified. If the mappings define a one to one, the entity passed will be related
		''' 1:1 with this instance, and will be unrelated from any other entity (if any) related to this instance.</summary>
		''' <param name="propertyName">Name of the property which represents the related entity. </param>
		''' <param name="entity"> entity to set as related entity to this entity</param>
		<EditorBrowsable(EditorBrowsableState.Never)> _
		Public Overrides Sub SetRelatedEntityProperty(ByVal propertyName As String, ByVal entity As IEntity2)
			' No relations are mapped on this entity, so every property name falls through and the
			' call does nothing. The subtype forwards unknown names here.
			Select Case propertyName
			End Select
		End Sub

		''' <summary> Checks the one way relations.</summary>
		''' <param name="propertyName">Name of the property.</param>
		<EditorBrowsable(EditorBrowsableState.Never)> _
		Protected Overrides Function CheckOneWayRelations(ByVal propertyName As String) As Boolean
			Dim numberOfOneWayRelations As Integer = 0
			Select Case propertyName
				' In a VB Select Case on strings, Nothing also matches the empty string, so an
				' empty name reaches the base as Nothing. The count stays 0, so the result is
				' always the base's answer.
				Case Nothing
					Return (numberOfOneWayRelations > 0) Or MyBase.CheckOneWayRelations(Nothing)
			End Select
			Return MyBase.CheckOneWayRelations(propertyName)
		End Function


		''' <summary> Sets the related entity property to the entity specified. If the mappings define a one to one, the entity passed will be related
		''' 1:1 with this instance, and will be unrelated from any other entity (if any) related to this instance.</summary>
		''' <param name="relatedEntity">Entity to set as an related entity</param>
		''' <param name="fieldName">Name of the field mapped onto the foreign key field in the referencing table. Only mandatory if the mapping isn't a PK-&gt;unique FK 1:1 relation, otherwise
		''' optional.</param>
		<EditorBrowsable(EditorBrowsableState.Never)> _
		Public Overrides Sub SetRelatedEntity(ByVal relatedEntity As IEntity2, ByVal fieldName As String)
			' No field name matches, so nothing is set.
			Select Case fieldName
			End Select
		End Sub

		''' <summary> Unsets the related entity property to the entity specified.</summary>
		''' <param name="relatedEntity">Entity which is related to this entity.</param>
		''' <param name="fieldName">Name of the field which is mapped onto the related entity.</param>
		''' <param name="signalRelatedEntityManyToOne">if set to true the many-to-one related entity, if available will be set to null as well</param>
		<EditorBrowsable(EditorBrowsableState.Never)> _
		Public Overrides Sub UnsetRelatedEntity(ByVal relatedEntity As IEntity2, ByVal fieldName As String, ByVal signalRelatedEntityManyToOne As Boolean)
			' No field name matches, so nothing is unset.
			Select Case fieldName
			End Select
		End Sub


		''' <summary> Gets all related data objects, hence all referenced data objects by objects referenced by this Entity. Used by persistence layer.</summary>
		''' <returns>List of all entities referenced by entities referenced by this entity.</returns>
		Public Overrides Function GetDependingRelatedEntities() As List(Of IEntity2)
			' A new empty list is built on each call, so callers may add to it without affecting
			' other callers.
			Dim toReturn As New List(Of IEntity2)()
			Return toReturn
		End Function


		''' <summary> Gets all related data objects, hence all referencing data objects by objects referenced by this Entity.</summary>
		''' <returns>List of all entities referencing this entity, directly or indirectly.</returns>
		Public Overrides Function GetDependentRelatedEntities() As List(Of IEntity2)
			Dim toReturn As New List(Of IEntity2)()
			Return toReturn
		End Function


		''' <summary> Gets the member entity collections.</summary>
		''' <returns></returns>
		Public Overrides Function GetMemberEntityCollections() As List(Of IEntityCollection2)
			Dim toReturn As New List(Of IEntityCollection2)()
			Return toReturn
		End Function

		''' <summary>GetInheritanceInfo provides access to details about the inheritance hierarchy this entity is a part of.</summary>
		<EditorBrowsable(EditorBrowsableState.Never)> _
		Public Overrides Function GetInheritanceInfo() As IInheritanceInfo
			Return InheritanceInfoProviderSingleton.GetInstance().GetInheritanceInfo("ChartEntity", False)
		End Function

		''' <summary>Gets a predicate expression which filters on the entity type ChartEntity.</summary>
		Public Shared Function GetEntityTypeFilter() As IPredicateExpression
			' ComparableChartEntity shadows both overloads with its own type name. Because these
			' are shared methods, the class named in the call decides which filter is built.
			Return InheritanceInfoProviderSingleton.GetInstance().GetEntityTypeFilter("ChartEntity", False)
		End Function

		''' <summary>Gets a predicate expression which filters on the entity type ChartEntity, negated if negate is true.</summary>
		Public Shared Function GetEntityTypeFilter(ByVal negate As Boolean) As IPredicateExpression
			Return InheritanceInfoProviderSingleton.GetInstance().GetEntityTypeFilter("ChartEntity", negate)
		End Function
		''' <summary>GetObjectData serializes this Entity</summary>
		''' <param name="info">Holds the serialized data for the Entity.</param>
		''' <param name="context">The serialization context.</param>
		Public Overrides Sub GetObjectData(ByVal info As SerializationInfo, ByVal context As StreamingContext)
			If SerializationHelper.Optimization <> SerializationOptimization.Fast Then
				Dim __noSetting As IEntityCollection2 = Nothing
				Dim __noSetting2 As IEntity2 = Nothing
			End If

			MyBase.GetObjectData(info, context)
		End Sub


		''' <summary>Tests original value for null. Is not equal to reading the field with origvalue = true. This routine is equal to <seealso cref="TestCurrentFieldValueForNull"/> </summary>
		''' <param name="fieldIndex">Index of the field to test if that field was explicitly set to null.</param>
		Public Function TestOriginalFieldValueForNull(ByVal fieldIndex As ChartFieldIndex) As Boolean
			' This reads the field's own IsNull flag, while TestCurrentFieldValueForNull asks the
			' base class instead.
			Return DirectCast(MyBase.Fields(CInt(fieldIndex)), IEntityFieldCore).IsNull
		End Function

		''' <summary>Tests original value for null. Is not equal to reading the field with origvalue = true. This routine is equal to <seealso cref="TestOriginalFieldValueForNull"/> </summary>
		''' <param name="fieldIndex">Index of the field to test if that field was explicitly set to null.</param>
		Public Function TestCurrentFieldValueForNull(ByVal fieldIndex As ChartFieldIndex) As Boolean
			Return MyBase.CheckIfCurrentFieldValueIsNull(CInt(fieldIndex))
		End Function


		''' <summary>Check if current type (entity) is a direct or indirect subtype of the passed typeOfEntity.</summary>
		<EditorBrowsable(EditorBrowsableState.Never)> _
		Public Overrides Function CheckIfIsSubTypeOf(ByVal typeOfEntity As Integer) As Boolean
			' ToString on an EntityType gives the member name. An integer outside the enum gives
			' its digits instead, and that text is what gets compared.
			Return InheritanceInfoProviderSingleton.GetInstance().CheckIfIsSubTypeOf("ChartEntity", CType(typeOfEntity, EntityType).ToString())
		End Function


		''' <summary> Returns all relations which this entity has directly and/or indirectly   </summary>
		Public Overrides Function GetAllRelations() As List(Of IEntityRelation)
			Return (New ChartRelations()).GetAllRelations()
		End Function

		''' <summary> Creates a new IEntityFields2 object with the EntityFields object for this entity.</summary>
		''' <returns>Valid IEntityFields2 object.</returns>
		Protected Overridable Function CreateFields() As IEntityFields2
			' A subtype overrides this, so the constructors above build the subtype's fields.
			Return EntityFieldsFactory.CreateEntityFieldsObject(EntityType.ChartEntity)
		End Function

		''' <summary> Creates a new IEntityFactory2 object which is capable of creating new instances of entities related to this
		''' entity, based on the entity factory registered in the factory cache with field name e.g. "CustomerEntity" for the CustomerEntity
		''' object. This method can be used by related data fetch factories.</summary>
		''' <returns>a new IEntityFactory2 instance or null if not found in cache.</returns>
		Protected Overrides Function CreateEntityFactory() As IEntityFactory2
			Return EntityFactoryCache2.GetEntityFactory(GetType(ChartEntityFactory))
		End Function


		''' <summary> Adds the internals to the collection passed. Used by the entity collection/factory classes only </summary>
		''' <param name="collectionsQueue">CollectionsQueue to add the internals to of this entity.</param>
		Protected Overrides Sub AddToMemberEntityCollectionsQueue(ByVal collectionsQueue As Queue(Of IEntityCollection2))
			Call MyBase.AddToMemberEntityCollectionsQueue(collectionsQueue)
		End Sub

		''' <summary> Gets internals from the collections queue and places them in the appropriate other collections and subtype fields etc.
		''' of this instance of the hierarchy. Internal use only.</summary>
		Protected Overrides Sub GetFromMemberEntityCollectionsQueue(ByVal collectionsQueue As Queue(Of IEntityCollection2))
			Call MyBase.GetFromMemberEntityCollectionsQueue(collectionsQueue)
		End Sub

		''' <summary>Checks whether this entity has populated member entity collections.</summary>
		Protected Overrides Function HasPopulatedMemberEntityCollections() As Boolean
			Return MyBase.HasPopulatedMemberEntityCollections()
		End Function

		''' <summary>Creates a new instance of an entity collection which can hold other entities of the type passed 
		''' e.g. using typeOfEntity 'OrderEntity' will produce an 'EntityCollection(Of OrderEntity)' instance.</summary>
		''' <param name="collectionsQueue"></param>
		''' <param name="requiredQueue"></param>
		Protected Overrides Sub CreateMemberEntityCollectionsQueue(ByVal collectionsQueue As Queue(Of IEntityCollection2), ByVal requiredQueue As Queue(Of Boolean))
			Call MyBase.CreateMemberEntityCollectionsQueue(collectionsQueue, requiredQueue)

			Dim toAdd As IEntityCollection2 = Nothing
		End Sub

		''' <summary> Creates a new ITypeDefaultValue Instance which will provide the default values for fields having a default value defined in the catalog</summary>
		''' <returns></returns>
		Protected Overrides Function CreateTypeDefaultValueProvider() As ITypeDefaultValue
			Return New TypeDefaultValue()
		End Function

		''' <summary> Gets all related data objects, stored by name. The name is the field name mapped onto the relation for that particular data element.</summary>
		''' <returns>Empty dictionary.</returns>
		Public Overrides Function GetRelatedData() As Dictionary(Of String, Object)
			Dim toReturn As New Dictionary(Of String, Object)()
			Return toReturn
		End Function

		''' <summary> Adds the internals to the context passed. This method is used to avoid double fetching. For example,
		''' when an action already did fetch the related data, this method is used to prime the context object with the found
		''' data so the prefetch logic is able to find the data in the context object.</summary>
		Protected Overrides Sub AddInternalsToContext()
		End Sub
		''' <summary>Initializes the class members</summary>
		Protected Overridable Sub InitClassMembers()
			Call PerformDependencyInjection()

			Call OnInitClassMembersComplete()
		End Sub

		''' <summary>Sets up the custom property hashtables.</summary>
		Private Shared Sub SetupCustomPropertyHashtables()
			' This runs once, from the shared constructor. ComparableChartEntity keeps separate
			' dictionaries of its own and does not see these entries.
			_customProperties = New Dictionary(Of String, String)()
			_fieldsCustomProperties = New Dictionary(Of String, Dictionary(Of String, String))()

			Dim fieldHashtable As Dictionary(Of String, String) = Nothing

			fieldHashtable = New Dictionary(Of String, String)()
			' Keys must match the property names below. Dictionary.Add throws on a repeated key,
			' so each field appears once. Each field gets its own empty dictionary, so filling one
			' does not touch the others.
			_fieldsCustomProperties.Add("Chartid", fieldHashtable)
			fieldHashtable = New Dictionary(Of String, String)()
			_fieldsCustomProperties.Add("Name", fieldHashtable)
			fieldHashtable = New Dictionary(Of String, String)()
			_fieldsCustomProperties.Add("Description", fieldHashtable)
			fieldHashtable = New Dictionary(Of String, String)()
			_fieldsCustomProperties.Add("Charttype", fieldHashtable)
			fieldHashtable = New Dictionary(Of String, String)()
			_fieldsCustomProperties.Add("Createtimestamp", fieldHashtable)
			fieldHashtable = New Dictionary(Of String, String)()
			_fieldsCustomProperties.Add("Updatetimestamp", fieldHashtable)
			fieldHashtable = New Dictionary(Of String, String)()
			_fieldsCustomProperties.Add("Createuser", fieldHashtable)
			fieldHashtable = New Dictionary(Of String, String)()
			_fieldsCustomProperties.Add("Updateuser", fieldHashtable)
			fieldHashtable = New Dictionary(Of String, String)()
			_fieldsCustomProperties.Add("Descriminator", fieldHashtable)
		End Sub
		''' <summary> Initializes this Entity with the Empty values for all fields. Only PK fields are initialized with non empty values. 
		''' Required for set of new fields.</summary>
		''' <param name="fields">The IEntityFields2 implementation to use as the fields for this Entity</param>
		''' <param name="validator">The validator object for this ChartEntity</param>
		Protected Overridable Sub InitClassEmpty(ByVal validator As IValidator, ByVal fields As IEntityFields2)
			Call OnInitializing()

			Me.Fields = fields
			' IsNew is set even when the fields are not new. The checks below go by the fields'
			' State instead of IsNew.
			Me.IsNew = True
			' set default values

			Me.Validator = validator

			' other initialization code
			Call InitClassMembers()
			If fields.State = EntityState.New Then
				' Field 8 is Descriminator, the type marker, and a new ChartEntity gets "0" here.
				' A subtype's override of InitClassEmpty runs this whole method first and then
				' writes its own marker over this one, so this write has to happen before the
				' override's.
				DirectCast(Me.Fields(8), IEntityFieldCore).ForcedCurrentValueWrite("0")
			End If
			If Me.Fields.State = EntityState.New Then
				' This only runs for fields in the New state, so entities built from fetched
				' fields keep their stored id. The default Guid format gives 36 characters: 32 hex
				' digits and 4 hyphens. The constructors that take a chartid overwrite this value
				' afterwards.
				Chartid = Guid.NewGuid().ToString
				' This is local time from DateTime.Now, not UTC. Updatetimestamp, Createuser and
				' Updateuser are not set when a chart is created.
				Createtimestamp = DateTime.Now
			End If
			' When a subtype is being built, OnInitialized runs here, before the subtype's
			' override writes its marker. At this point Descriminator still holds "0" even for a
			' ComparableChartEntity.
			Call OnInitialized()
		End Sub


		''' <summary> The relationships this entity has with other entities. </summary>
		Public Shared ReadOnly Property Relations() As ChartRelations
			Get
				' A new ChartRelations is created on every read.
				Return New ChartRelations()
			End Get
		End Property

#Region "Custom Property Hashtable Setup"
		''' <summary> The custom properties for this entity type.</summary>
		Public Shared ReadOnly Property CustomProperties() As Dictionary(Of String, String)
			Get
				' Every ChartEntity instance shares this one dictionary, so a change made through
				' it shows for all of them.
				Return _customProperties
			End Get
		End Property

		''' <summary> The custom properties for the type of this entity instance.</summary>
		<XmlIgnore()> _
		<Browsable(False)> _
		Public Overrides ReadOnly Property CustomPropertiesOfType() As Dictionary(Of String, String)
			Get
				Return ChartEntity.CustomProperties
			End Get
		End Property

		''' <summary> The custom properties for the fields of this entity type. The returned Dictionary contains per fieldname a hashtable of name-value pairs.
		''' Please check the LLBLGen Pro designer for which extended properties are added by default.</summary>
		Public Shared ReadOnly Property FieldsCustomProperties() As Dictionary(Of String, Dictionary(Of String, String))
			Get
				Return _fieldsCustomProperties
			End Get
		End Property

		''' <summary> The custom properties for the fields of the type of this entity instance. The returned Dictionary contains per fieldname a hashtable of name-value pairs.
		''' Please check the LLBLGen Pro designer for which extended properties are added by default.</summary>
		<XmlIgnore()> _
		<Browsable(False)> _
		Public Overrides ReadOnly Property FieldsCustomPropertiesOfType() As Dictionary(Of String, Dictionary(Of String, String))
			Get
				Return ChartEntity.FieldsCustomProperties
			End Get
		End Property

#End Region

		''' <summary>Represents the field which maps onto database field 'Chart.CHARTID'. </summary>
		Public Overridable Property Chartid() As System.String
			Get
				' Field indices 0 to 8 follow the order of ChartFieldIndex. InitClassEmpty writes
				' index 8 by its number, so the order must not shift.
				Return CType(GetValue(0, True), System.String)
			End Get
			Set
				Call SetValue(0, value)
			End Set
		End Property

		''' <summary>Represents the field which maps onto database field 'Chart.NAME'. </summary>
		Public Overridable Property Name() As System.String
			Get
				Return CType(GetValue(1, True), System.String)
			End Get
			Set
				Call SetValue(1, value)
			End Set
		End Property

		''' <summary>Represents the field which maps onto database field 'Chart.DESCRIPTION'. </summary>
		Public Overridable Property Description() As System.String
			Get
				Return CType(GetValue(2, True), System.String)
			End Get
			Set
				Call SetValue(2, value)
			End Set
		End Property

		''' <summary>Represents the field which maps onto database field 'Chart.CHARTTYPE'. </summary>
		Public Overridable Property Charttype() As System.String
			Get
				Return CType(GetValue(3, True), System.String)
			End Get
			Set
				Call SetValue(3, value)
			End Set
		End Property

		''' <summary>Represents the field which maps onto database field 'Chart.CREATETIMESTAMP'. </summary>
		Public Overridable Property Createtimestamp() As System.DateTime
			Get
				Return CType(GetValue(4, True), System.DateTime)
			End Get
			Set
				Call SetValue(4, value)
			End Set
		End Property

		''' <summary>Represents the field which maps onto database field 'Chart.UPDATETIMESTAMP'. </summary>
		Public Overridable Property Updatetimestamp() As System.DateTime
			Get
				Return CType(GetValue(5, True), System.DateTime)
			End Get
			Set
				Call SetValue(5, value)
			End Set
		End Property

		''' <summary>Represents the field which maps onto database field 'Chart.CREATEUSER'. </summary>
		Public Overridable Property Createuser() As System.String
			Get
				Return CType(GetValue(6, True), System.String)
			End Get
			Set
				Call SetValue(6, value)
			End Set
		End Property

		''' <summary>Represents the field which maps onto database field 'Chart.UPDATEUSER'. </summary>
		Public Overridable Property Updateuser() As System.String
			Get
				Return CType(GetValue(7, True), System.String)
			End Get
			Set
				Call SetValue(7, value)
			End Set
		End Property

		''' <summary>Represents the field which maps onto database field 'Chart.DESCRIMINATOR'. </summary>
		Public Overridable Property Descriminator() As System.String
			Get
				Return CType(GetValue(8, True), System.String)
			End Get
			Set
				Call SetValue(8, value)
			End Set
		End Property

		''' <summary>Gets the InheritanceHierarchyType value Of the current instance. Type/subtype info is present in the TypeSourceFields and TypeSourceValues collection
		''' of the EntityInheritanceInfo object of the entity.</summary>
		<Browsable(False)> _
		<XmlIgnore()> _
		Protected Overrides ReadOnly Property LLBLGenProIsInHierarchyOfType() As InheritanceHierarchyType
			Get
				' Both chart types live in one hierarchy and are told apart by the Descriminator
				' value: "0" for this type and "5" for ComparableChartEntity.
				Return InheritanceHierarchyType.TargetPerEntityHierarchy
			End Get
		End Property

		<Browsable(False)> _
		<XmlIgnore()> _
		Protected Overrides ReadOnly Property LLBLGenProIsSubType() As Boolean
			Get
				' ChartEntity is the root of this hierarchy. ComparableChartEntity returns True
				' here.
				Return False
			End Get
		End Property


		<XmlIgnore()> _
		<Browsable(False)> _
		Public Overrides ReadOnly Property LLBLGenProEntityTypeValue() As Integer
			Get
				Return 14
			End Get
		End Property




#Region "Included Code"

#End Region


		''' <summary>Models the Member Names of this Entity.</summary>
		Public NotInheritable Class MemberNames
			''' <summary>
			''' The private constructor keeps this class from being instantiated.
			''' </summary>
			Private Sub New()
				' No Instances
			End Sub
		End Class

	End Class

	''' <summary>
	''' This is the shared base for both chart entities. It is MustInherit, so it is only ever
	''' created through a subclass.
	''' </summary>
	<Serializable()> _
	Public MustInherit Class CommonEntityBase
		Inherits EntityBase2

		''' <summary> CTor</summary>
		Public Sub New()
			MyBase.New()
		End Sub

		''' <summary> CTor</summary>
		Public Sub New(ByVal name As String)
			MyBase.New(name)
		End Sub

		''' <summary> Initializes a new instance of the <see cref="CommonEntityBase"/> class.</summary>
		''' <param name="info">The serialization info.</param>
		''' <param name="context">The context.</param>
		Protected Sub New(ByVal info As SerializationInfo, ByVal context As StreamingContext)
			MyBase.New(info, context)
		End Sub



	End Class
End Namespace
