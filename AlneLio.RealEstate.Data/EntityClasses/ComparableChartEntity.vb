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
	''' Entity class which represents the entity 'ComparableChartEntity'.<br/><br/>
	''' 
	''' </summary>
	<Serializable()> _
	Public Class ComparableChartEntity
		Inherits ChartEntity

#Region "Class Member Declarations"
		''' <summary>
		''' These are separate from ChartEntity's shared dictionaries of the same names.
		''' </summary>
		Private Shared _customProperties As Dictionary(Of String, String)
		Private Shared _fieldsCustomProperties As Dictionary(Of String, Dictionary(Of String, String))
#End Region


		''' <summary> Static CTor for setting up custom property hashtables. Is executed before the first instance creation </summary>
		Shared Sub New()
			Call ComparableChartEntity.SetupCustomPropertyHashtables()
		End Sub


		''' <summary> Initializes a new instance of the <see cref="ComparableChartEntity"/> class.</summary>
		Public Sub New()
			' MyBase.New calls the overridden CreateFields and InitClassEmpty, so this type's
			' fields and the "5" marker are in place before SetName runs.
			MyBase.New()
			' The base constructor sets the name "ChartEntity", so the name has to be set again
			' after MyBase.New returns.
			Me.SetName("ComparableChartEntity")
		End Sub

		''' <summary> Initializes a new instance of the <see cref="ComparableChartEntity"/> class.</summary>
		''' <param name="fields">Fields object.</param>
		Public Sub New(ByVal fields As IEntityFields2)
			MyBase.New(fields)
			Me.SetName("ComparableChartEntity")
		End Sub
		''' <summary> Initializes a new instance of the <see cref="ComparableChartEntity"/> class.</summary>
		''' <param name="validator">Validator which will be used during the validation of the entity</param>
		Public Sub New(ByVal validator As IValidator)
			MyBase.New(validator)
			Me.SetName("ComparableChartEntity")
		End Sub
		''' <summary> Initializes a new instance of the <see cref="ComparableChartEntity"/> class.</summary>
		Public Sub New(ByVal chartid As System.String)
			MyBase.New(chartid)
			' By this point the passed chartid has already replaced the generated Guid; only the
			' name is reset here.
			Me.SetName("ComparableChartEntity")

		End Sub

		''' <summary> Initializes a new instance of the <see cref="ComparableChartEntity"/> class.</summary>
		Public Sub New(ByVal chartid As System.String, ByVal validator As IValidator)
			MyBase.New(chartid, validator)
			Me.SetName("ComparableChartEntity")

		End Sub

		''' <summary> Initializes a new instance of the <see cref="ComparableChartEntity"/> class.</summary>
		''' <param name="info">The info.</param>
		''' <param name="context">The context.</param>
		<EditorBrowsable(EditorBrowsableState.Never)> _
		Protected Sub New(ByVal info As SerializationInfo, ByVal context As StreamingContext)
			' MyBase.New runs ChartEntity's deserialization constructor, which applies the same
			' fixup, so outside Fast mode the fixup runs in both constructors.
			MyBase.New(info, context)

			If SerializationHelper.Optimization <> SerializationOptimization.Fast Then
				Call MyBase.FixupDeserialization(FieldInfoProviderSingleton.GetInstance())
			End If
		End Sub

		''' <summary> Performs the desync setup for a FK field change</summary>
		''' <param name="fieldIndex">Index of the field.</param>
		Protected Overloads Overrides Sub PerformDesyncSetupFKFieldChange(ByVal fieldIndex As Integer)
			Dim fieldIndexEnum As ComparableChartFieldIndex = CType(fieldIndex, ComparableChartFieldIndex)
			MyBase.PerformDesyncSetupFKFieldChange(fieldIndex)
		End Sub

		''' <summary> Sets the related entity property to the entity specified. If the mappings define a one to one, the entity passed will be related
		''' 1:1 with this instance, and will be unrelated from any other entity (if any) related to this instance.</summary>
		''' <param name="propertyName">Name of the property which represents the related entity. </param>
		''' <param name="entity"> entity to set as related entity to this entity</param>
		<EditorBrowsable(EditorBrowsableState.Never)> _
		Public Overrides Sub SetRelatedEntityProperty(ByVal propertyName As String, ByVal entity As IEntity2)
			' Nothing is mapped on this subtype, so every name is passed on to ChartEntity.
			Select Case propertyName
				Case Else
					MyBase.SetRelatedEntityProperty(propertyName, entity)
			End Select
		End Sub

		''' <summary> Checks the one way relations.</summary>
		''' <param name="propertyName">Name of the property.</param>
		<EditorBrowsable(EditorBrowsableState.Never)> _
		Protected Overrides Function CheckOneWayRelations(ByVal propertyName As String) As Boolean
			Dim numberOfOneWayRelations As Integer = 0
			Select Case propertyName
				Case Nothing
					' As in the base, Nothing also matches an empty string, the count stays 0, and
					' the base decides.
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
			Select Case fieldName
				Case Else
					MyBase.SetRelatedEntity(relatedEntity, fieldName)
			End Select
		End Sub

		''' <summary> Unsets the related entity property to the entity specified.</summary>
		''' <param name="relatedEntity">Entity which is related to this entity.</param>
		''' <param name="fieldName">Name of the field which is mapped onto the related entity.</param>
		''' <param name="signalRelatedEntityManyToOne">if set to true the many-to-one related entity, if available will be set to null as well</param>
		<EditorBrowsable(EditorBrowsableState.Never)> _
		Public Overrides Sub UnsetRelatedEntity(ByVal relatedEntity As IEntity2, ByVal fieldName As String, ByVal signalRelatedEntityManyToOne As Boolean)
			Select Case fieldName
				Case Else
					MyBase.UnsetRelatedEntity(relatedEntity, fieldName, signalRelatedEntityManyToOne)
			End Select
		End Sub


		''' <summary> Gets all related data objects, hence all referenced data objects by objects referenced by this Entity. Used by persistence layer.</summary>
		''' <returns>List of all entities referenced by entities referenced by this entity.</returns>
		Public Overrides Function GetDependingRelatedEntities() As List(Of IEntity2)
			Dim toReturn As New List(Of IEntity2)()
			' A new list is built on each call, holding the base's entries.
			toReturn.AddRange(MyBase.GetDependingRelatedEntities())
			Return toReturn
		End Function


		''' <summary> Gets all related data objects, hence all referencing data objects by objects referenced by this Entity.</summary>
		''' <returns>List of all entities referencing this entity, directly or indirectly.</returns>
		Public Overrides Function GetDependentRelatedEntities() As List(Of IEntity2)
			Dim toReturn As New List(Of IEntity2)()
			toReturn.AddRange(MyBase.GetDependentRelatedEntities())
			Return toReturn
		End Function


		''' <summary> Gets the member entity collections.</summary>
		''' <returns></returns>
		Public Overrides Function GetMemberEntityCollections() As List(Of IEntityCollection2)
			Dim toReturn As New List(Of IEntityCollection2)()
			toReturn.AddRange(MyBase.GetMemberEntityCollections())
			Return toReturn
		End Function

		''' <summary>GetInheritanceInfo provides access to details about the inheritance hierarchy this entity is a part of.</summary>
		<EditorBrowsable(EditorBrowsableState.Never)> _
		Public Overrides Function GetInheritanceInfo() As IInheritanceInfo
			Return InheritanceInfoProviderSingleton.GetInstance().GetInheritanceInfo("ComparableChartEntity", False)
		End Function

		''' <summary>Gets a predicate expression which filters on the entity type ComparableChartEntity.</summary>
		Public Shared Shadows Function GetEntityTypeFilter() As IPredicateExpression
			' This is a shared method that Shadows the base one. The filter is chosen by the class
			' named in the call, not by the runtime object.
			Return InheritanceInfoProviderSingleton.GetInstance().GetEntityTypeFilter("ComparableChartEntity", False)
		End Function

		''' <summary>Gets a predicate expression which filters on the entity type ComparableChartEntity, negated if negate is true.</summary>
		Public Shared Shadows Function GetEntityTypeFilter(ByVal negate As Boolean) As IPredicateExpression
			Return InheritanceInfoProviderSingleton.GetInstance().GetEntityTypeFilter("ComparableChartEntity", negate)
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
		Public Overloads Function TestOriginalFieldValueForNull(ByVal fieldIndex As ComparableChartFieldIndex) As Boolean
			' This uses Overloads, not Overrides, so the ChartFieldIndex version from the base
			' stays callable.
			Return DirectCast(MyBase.Fields(CInt(fieldIndex)), IEntityFieldCore).IsNull
		End Function

		''' <summary>Tests original value for null. Is not equal to reading the field with origvalue = true. This routine is equal to <seealso cref="TestOriginalFieldValueForNull"/> </summary>
		''' <param name="fieldIndex">Index of the field to test if that field was explicitly set to null.</param>
		Public Overloads Function TestCurrentFieldValueForNull(ByVal fieldIndex As ComparableChartFieldIndex) As Boolean
			Return MyBase.CheckIfCurrentFieldValueIsNull(CInt(fieldIndex))
		End Function


		''' <summary>Check if current type (entity) is a direct or indirect subtype of the passed typeOfEntity.</summary>
		<EditorBrowsable(EditorBrowsableState.Never)> _
		Public Overrides Function CheckIfIsSubTypeOf(ByVal typeOfEntity As Integer) As Boolean
			' This passes this type's name, so the answer can differ from ChartEntity's for the
			' same typeOfEntity.
			Return InheritanceInfoProviderSingleton.GetInstance().CheckIfIsSubTypeOf("ComparableChartEntity", CType(typeOfEntity, EntityType).ToString())
		End Function


		''' <summary> Returns all relations which this entity has directly and/or indirectly   </summary>
		Public Overrides Function GetAllRelations() As List(Of IEntityRelation)
			Return (New ComparableChartRelations()).GetAllRelations()
		End Function

		''' <summary> Creates a new IEntityFields2 object with the EntityFields object for this entity.</summary>
		''' <returns>Valid IEntityFields2 object.</returns>
		Protected Overrides Function CreateFields() As IEntityFields2
			' The base constructors call this through Overridable dispatch, so every constructor
			' of this class gets these fields.
			Return EntityFieldsFactory.CreateEntityFieldsObject(EntityType.ComparableChartEntity)
		End Function

		''' <summary> Creates a new IEntityFactory2 object which is capable of creating new instances of entities related to this
		''' entity, based on the entity factory registered in the factory cache with field name e.g. "CustomerEntity" for the CustomerEntity
		''' object. This method can be used by related data fetch factories.</summary>
		''' <returns>a new IEntityFactory2 instance or null if not found in cache.</returns>
		Protected Overrides Function CreateEntityFactory() As IEntityFactory2
			Return EntityFactoryCache2.GetEntityFactory(GetType(ComparableChartEntityFactory))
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
		''' <returns>Dictionary with the related data of the base entity.</returns>
		Public Overrides Function GetRelatedData() As Dictionary(Of String, Object)
			' This returns the base's dictionary itself, not a copy.
			Dim toReturn As Dictionary(Of String, Object) = MyBase.GetRelatedData()
			Return toReturn
		End Function

		''' <summary> Adds the internals to the context passed. This method is used to avoid double fetching. For example,
		''' when an action already did fetch the related data, this method is used to prime the context object with the found
		''' data so the prefetch logic is able to find the data in the context object.</summary>
		Protected Overrides Sub AddInternalsToContext()
			MyBase.AddInternalsToContext()
		End Sub


		''' <summary>Initializes the class members</summary>
		Protected Overrides Sub InitClassMembers()
			' This keeps the base order: dependency injection first, then
			' OnInitClassMembersComplete.
			MyBase.InitClassMembers()

		End Sub


		''' <summary>Sets up the custom property hashtables.</summary>
		Private Shared Sub SetupCustomPropertyHashtables()
			' These dictionaries are left empty. FieldsCustomPropertiesOfType on a
			' ComparableChartEntity finds no entry for Chartid or any other field, unlike on
			' ChartEntity.
			_customProperties = New Dictionary(Of String, String)()
			_fieldsCustomProperties = New Dictionary(Of String, Dictionary(Of String, String))()

		End Sub

		''' <summary> Initializes this Entity with the Empty values for all fields. Only PK fields are initialized with non empty values. 
		''' Required for set of new fields.</summary>
		''' <param name="fields">The IEntityFields2 implementation to use as the fields for this Entity</param>
		''' <param name="validator">The validator object for this ComparableChartEntity</param>
		Protected Overrides Sub InitClassEmpty(ByVal validator As IValidator, ByVal fields As IEntityFields2)
			' The base does everything else first: it generates the Guid, sets the creation time,
			' and calls OnInitialized, which still sees "0" in the marker.
			MyBase.InitClassEmpty(validator, fields)
			If fields.State = EntityState.New Then
				' This runs after MyBase.InitClassEmpty has written "0", so "5" replaces it.
				' Reversing the two steps would leave "0" in the field. Fetched fields are not
				' New, so their stored marker is kept.
				DirectCast(Me.Fields(8), IEntityFieldCore).ForcedCurrentValueWrite("5")
			End If
		End Sub


		''' <summary> The relationships this entity has with other entities. </summary>
		Public Shared Shadows ReadOnly Property Relations() As ComparableChartRelations
			Get
				' This Shadows the base property, so ChartEntity.Relations still returns
				' ChartRelations.
				Return New ComparableChartRelations()
			End Get
		End Property

#Region "Custom Property Hashtable Setup"
		''' <summary> The custom properties for this entity type.</summary>
		Public Shared Shadows ReadOnly Property CustomProperties() As Dictionary(Of String, String)
			Get
				Return _customProperties
			End Get
		End Property

		''' <summary> The custom properties for the type of this entity instance.</summary>
		<Browsable(False)> _
		<XmlIgnore()> _
		Public Overrides ReadOnly Property CustomPropertiesOfType() As Dictionary(Of String, String)
			Get
				Return ComparableChartEntity.CustomProperties
			End Get
		End Property

		''' <summary> The custom properties for the fields of this entity type. The returned Dictionary contains per fieldname a hashtable of name-value pairs.
		''' Please check the LLBLGen Pro designer for which extended properties are added by default.</summary>
		Public Shared Shadows ReadOnly Property FieldsCustomProperties() As Dictionary(Of String, Dictionary(Of String, String))
			Get
				' This Shadows the base property. Code naming ChartEntity still reads
				' ChartEntity's filled dictionary, and only code naming this class gets this empty
				' one.
				Return _fieldsCustomProperties
			End Get
		End Property

		''' <summary> The custom properties for the fields of the type of this entity instance. The returned Dictionary contains per fieldname a hashtable of name-value pairs.
		''' Please check the LLBLGen Pro designer for which extended properties are added by default.</summary>
		<Browsable(False)> _
		<XmlIgnore()> _
		Public Overrides ReadOnly Property FieldsCustomPropertiesOfType() As Dictionary(Of String, Dictionary(Of String, String))
			Get
				' For an instance, this override decides which dictionary is returned, even
				' through a ChartEntity reference.
				Return ComparableChartEntity.FieldsCustomProperties
			End Get
		End Property

#End Region

		''' <summary>Gets the InheritanceHierarchyType value Of the current instance. Type/subtype info is present in the TypeSourceFields and TypeSourceValues collection
		''' of the EntityInheritanceInfo object of the entity.</summary>
		<Browsable(False)> _
		<XmlIgnore()> _
		Protected Overrides ReadOnly Property LLBLGenProIsInHierarchyOfType() As InheritanceHierarchyType
			Get
				Return InheritanceHierarchyType.TargetPerEntityHierarchy
			End Get
		End Property

		<XmlIgnore()> _
		<Browsable(False)> _
		Protected Overrides ReadOnly Property LLBLGenProIsSubType() As Boolean
			Get
				' This marks the type as a subtype in the same single hierarchy. Rows are told
				' apart from plain charts by the marker "5".
				Return True
			End Get
		End Property


		<XmlIgnore()> _
		<Browsable(False)> _
		Public Overrides ReadOnly Property LLBLGenProEntityTypeValue() As Integer
			Get
				' This differs from ChartEntity's value of 14, so each type in the hierarchy
				' reports its own value.
				Return 15
			End Get
		End Property




#Region "Included Code"

#End Region


		''' <summary>Models the Member Names of this Entity.</summary>
		Public NotInheritable Shadows Class MemberNames
			''' <summary>
			''' This Shadows the base MemberNames, and no instances of it can be created.
			''' </summary>
			Private Sub New()
				' No Instances
			End Sub
		End Class

	End Class

End Namespace
