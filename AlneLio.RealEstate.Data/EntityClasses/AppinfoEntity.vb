Imports System.Runtime.Serialization
Imports System.Xml.Serialization
Imports SD.LLBLGen.Pro.ORMSupportClasses

Imports AlneLio.RealEstate.Data.FactoryClasses
Imports AlneLio.RealEstate.Data.HelperClasses
Imports AlneLio.RealEstate.Data.RelationClasses

Namespace EntityClasses
	''' <summary>Entity class which represents the entity 'Appinfo'.<br/><br/></summary>
	<Serializable()> _
	Public Class AppinfoEntity
		Inherits CommonEntityBase

		''' <summary>
		''' Shared by every AppinfoEntity. The shared constructor fills it once, and it is handed
		''' out by reference, so a change made through any instance is seen by all of them.
		''' </summary>
		Private Shared _customProperties As Dictionary(Of String, String)
		Private Shared _fieldsCustomProperties As Dictionary(Of String, Dictionary(Of String, String))

#Region "Class Property Declarations"
		Public Shared ReadOnly Property Relations() As AppinfoRelations
			Get
				' A new relations object is built on every read, so hoist it out of loops that use
				' it repeatedly.
				Return New AppinfoRelations()
			End Get
		End Property

		''' <summary>The custom properties for this entity type.</summary>
		Public Shared ReadOnly Property CustomProperties() As Dictionary(Of String, String)
			Get
				Return _customProperties
			End Get
		End Property

		''' <summary>The custom properties for this entity type.</summary>
		<System.ComponentModel.Browsable(False), XmlIgnoreAttribute()> _
		Public Overrides ReadOnly Property CustomPropertiesOfType() As Dictionary(Of String, String)
			Get
				' Returns the same shared dictionary as CustomProperties, so the instance view and
				' the type view can never differ.
				Return AppinfoEntity.CustomProperties
			End Get
		End Property

		''' <summary>The custom properties for the type of this entity instance.</summary>
		Public Shared ReadOnly Property FieldsCustomProperties() As Dictionary(Of String, Dictionary(Of String, String))
			Get
				Return _fieldsCustomProperties
			End Get
		End Property

		''' <summary>The custom properties for the type of this entity instance.</summary>
		<System.ComponentModel.Browsable(False), XmlIgnoreAttribute()> _
		Public Overrides ReadOnly Property FieldsCustomPropertiesOfType() As Dictionary(Of String, Dictionary(Of String, String))
			Get
				Return AppinfoEntity.FieldsCustomProperties
			End Get
		End Property

		''' <summary>The PropertyName property of the Entity Appinfo<br/><br/></summary>
		Public Overridable Property PropertyName() As String
			Get
				Return CType(GetValue(AppinfoFieldIndex.PropertyName, True), String)
			End Get
			Set
				SetValue(AppinfoFieldIndex.PropertyName, Value)
			End Set
		End Property

		''' <summary>The Value property of the Entity Appinfo<br/><br/></summary>
		Public Overridable Property Value() As String
			Get
				Return CType(GetValue(AppinfoFieldIndex.Value, True), String)
			End Get
			Set
				SetValue(AppinfoFieldIndex.Value, Value)
			End Set
		End Property


		<XmlIgnore(), System.ComponentModel.Browsable(False)> _
		Protected Overrides ReadOnly Property LLBLGenProIsInHierarchyOfType() As InheritanceHierarchyType
			Get
				' Appinfo belongs to no inheritance hierarchy. It therefore reports itself as not
				' a subtype and overrides no type-filter or subtype-check members.
				Return InheritanceHierarchyType.None
			End Get
		End Property

		<XmlIgnore(), System.ComponentModel.Browsable(False)> _
		Protected Overrides ReadOnly Property LLBLGenProIsSubType() As Boolean
			Get
				Return False
			End Get
		End Property
		<XmlIgnore(), System.ComponentModel.Browsable(False)> _
		Public Overrides ReadOnly Property LLBLGenProEntityTypeValue() As Integer
			Get
				Return 2
			End Get
		End Property

		Public NotInheritable Class MemberNames
			Private Sub New()
				' no code
			End Sub
		End Class
#End Region

		''' <summary>
		''' Runs once before the type is first used, so the custom property dictionaries exist
		''' before any instance or shared property can reach them.
		''' </summary>
		Shared Sub New()
			SetupCustomPropertyHashtables()
		End Sub

		''' <summary> CTor</summary>
		Public Sub New()
			' Starts with no validator and freshly created fields. InitClassEmpty marks the entity
			' as new.
			MyBase.New("AppinfoEntity")
			InitClassEmpty(Nothing, CreateFields())
		End Sub

		''' <summary>Private CTor for deserialization</summary>
		<System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Never)> _
		Protected Sub New(ByVal info As SerializationInfo, ByVal context As StreamingContext)
			MyBase.New(info, context)
			' Fixup runs only outside Fast serialization. GetObjectData tests the same condition,
			' so writing and reading agree on the format.
			If SerializationHelper.Optimization <> SD.LLBLGen.Pro.ORMSupportClasses.SerializationOptimization.Fast Then
				MyBase.FixupDeserialization(FieldInfoProviderSingleton.GetInstance())
			End If
		End Sub

		''' <summary>Initializes a new instance of the <see cref="AppinfoEntity"/> class using the given fields.</summary>
		Public Sub New(ByVal fields As IEntityFields2)
			MyBase.New("AppinfoEntity")
			SetName("AppinfoEntity")
			' The caller's fields are used as given. InitClassEmpty still marks the entity as new,
			' whatever state those fields carry.
			InitClassEmpty(Nothing, fields)
		End Sub

		''' <summary>Initializes a new instance of the <see cref="AppinfoEntity"/> class using the given validator</summary>
		Public Sub New(ByVal validator As IValidator)
			MyBase.New("AppinfoEntity")
			InitClassEmpty(validator, CreateFields())
		End Sub
		''' <summary> CTor</summary>
		Public Sub New(ByVal propertyNameValue As String)
			MyBase.New("AppinfoEntity")
			InitClassEmpty(Nothing, CreateFields())
			' The key is assigned after InitClassEmpty because SetValue works on the Fields that
			' call installs. The entity stays marked as new, so a save treats it as a new row.
			Me.PropertyName = propertyNameValue
		End Sub

		''' <summary> CTor</summary>
		Public Sub New(ByVal propertyNameValue As String, ByVal validator As IValidator)
			MyBase.New("AppinfoEntity")
			InitClassEmpty(validator, CreateFields())
			Me.PropertyName = propertyNameValue
		End Sub


		''' <summary> Will perform an update of the fields in this FK field index, which point with FK to fields in the PK field index. Does necessary setup between entities</summary>
		''' <remarks>With this method, a part of the framework can make sure that when the PK side (this entity) is saved, the related fields are going to be updated in
		''' the related entities</remarks>
		Protected Overrides Sub PerformDesyncSetupFKFieldChange(ByVal fieldIndex As Integer)
			Dim FieldIndexValue As AppinfoFieldIndex = CType(fieldIndex, AppinfoFieldIndex)
			' Appinfo has no foreign keys of its own, so every field change goes straight to the
			' base.
			MyBase.PerformDesyncSetupFKFieldChange(fieldIndex)
		End Sub


		<System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Never)> _
		Public Overrides Sub SetRelatedEntityProperty(ByVal propertyName As String, ByVal entity As IEntity2)
			' With no relations, every property name falls through and the entity is left
			' unchanged.
			Select Case propertyName
				Case Else
			End Select
		End Sub

		<System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Never)> _
		Protected Overrides Function CheckOneWayRelations(ByVal propertyName As String) As Boolean
			Dim numberOfOneWayRelations As Integer = 0
			Select Case propertyName
				Case Nothing
					' numberOfOneWayRelations stays 0, so the result is always the base's answer.
					Return (numberOfOneWayRelations > 0) Or MyBase.CheckOneWayRelations(Nothing)
				Case Else
					Return MyBase.CheckOneWayRelations(propertyName)
			End Select
		End Function

		<System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Never)> _
		Public Overrides Sub SetRelatedEntity(ByVal relatedEntity As IEntity2, ByVal fieldName As String)
			' Every field name is ignored because Appinfo has no related entities to link.
			Select Case fieldName
				Case Else
			End Select
		End Sub

		<System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Never)> _
		Public Overrides Sub UnsetRelatedEntity(ByVal relatedEntity As IEntity2, ByVal fieldName As String, ByVal signalRelatedEntityManyToOne As Boolean)
			Select Case fieldName
				Case Else
			End Select
		End Sub

		''' <summary>Gets a list of all entities this one depends on (represented by a field which has its FK fields on a different entity (so the entity it depends on)).</summary>
		''' <returns>a Queue with IEntity2 instances</returns>
		Public Overrides Function GetDependingRelatedEntities() As System.Collections.Generic.List(Of SD.LLBLGen.Pro.ORMSupportClasses.IEntity2)
			' There are no related entities, so this list and the next two come back empty. Each
			' call returns a new list, which the caller may modify.
			Dim toReturn As New List(Of SD.LLBLGen.Pro.ORMSupportClasses.IEntity2)()

			Return toReturn
		End Function
		''' <summary>Gets a list of all entities this one is depending on (represented by a field which has its FK fields on a different entity (so the one it depends on)) 
		''' and the related entities of all entities currently in the graph. This list is used to save with so we avoid that FK values which are read to save first, are out of sync because related entities
		''' have to save first.<br/></summary>
		''' <returns>a Queue with IEntity2 instances</returns>
		Public Overrides Function GetDependentRelatedEntities() As System.Collections.Generic.List(Of SD.LLBLGen.Pro.ORMSupportClasses.IEntity2)
			Dim toReturn As New List(Of SD.LLBLGen.Pro.ORMSupportClasses.IEntity2)()

			Return toReturn
		End Function
		''' <summary>Gets a list of all entity collections stored as member variables in this entity. </summary>
		''' <returns>a Queue with IEntityCollection2 instances</returns>
		Public Overrides Function GetMemberEntityCollections() As List(Of IEntityCollection2)
			Dim toReturn As New List(Of IEntityCollection2)()

			Return toReturn
		End Function

		Public Overrides Sub GetObjectData(ByVal info As SerializationInfo, ByVal context As StreamingContext)
			' Outside Fast mode Appinfo writes no extra values, which matches the deserializing
			' constructor reading none.
			If SerializationHelper.Optimization <> SD.LLBLGen.Pro.ORMSupportClasses.SerializationOptimization.Fast Then
				Dim collectionToSerialize As IEntityCollection2 = Nothing
				Dim entityToSerialize As IEntity2 = Nothing
			End If
			MyBase.GetObjectData(info, context)
		End Sub


		''' <summary>Returns true if the original value for the field specified through fieldIndex is null, false otherwise.</summary>
		''' <param name="fieldIndex">Index of the field to test if that field's original value is null</param>
		Public Function TestOriginalFieldValueForNull(ByVal fieldIndex As AppinfoFieldIndex) As Boolean
			Return Fields(fieldIndex).IsNull
		End Function

		''' <summary>Returns true if the current value for the field specified through fieldIndex is null, false otherwise</summary>
		''' <param name="fieldIndex">Index of the field to test if that field's current value is null</param>
		Public Function TestCurrentFieldValueForNull(ByVal fieldIndex As AppinfoFieldIndex) As Boolean
			Return Me.CheckIfCurrentFieldValueIsNull(fieldIndex)
		End Function

		''' <summary>Gets all relations of the AppinfoEntity as a list with IEntityRelation objects.</summary>
		Public Overrides Function GetAllRelations() As List(Of SD.LLBLGen.Pro.ORMSupportClasses.IEntityRelation)
			Return New AppinfoRelations().GetAllRelations()
		End Function


		''' <summary>Creates a new IEntityFields object which is meant to be used for this type of Entity.</summary>
		''' <returns>A new IEntityFields object, typed for this Entity Type</returns>
		Protected Overridable Function CreateFields() As IEntityFields2
			' The fields are built for EntityType.AppinfoEntity, and PropertyName and Value index
			' into that layout.
			Return EntityFieldsFactory.CreateEntityFieldsObject(EntityType.AppinfoEntity)
		End Function

		''' <summary>Creates a new, empty related entity of Type <paramref name="entityFactoryToUse"></paramref></summary>
		Protected Overrides Function CreateEntityFactory() As IEntityFactory2
			Return EntityFactoryCache2.GetEntityFactory(GetType(AppinfoEntityFactory))
		End Function
		''' <summary> Adds the member entity collections queue with their Add() method, so they're ready to be saved.
		''' This method is automatically called by LLBLGen Pro runtime library code. </summary>
		''' <param name="collectionsQueue">The collections queue.</param>
		''' <remarks>new one can be calculated. This method is automatically called by LLBLGen pro runtime library.</remarks>
		Protected Overrides Sub AddToMemberEntityCollectionsQueue(ByVal collectionsQueue As System.Collections.Generic.Queue(Of SD.LLBLGen.Pro.ORMSupportClasses.IEntityCollection2))
			MyBase.AddToMemberEntityCollectionsQueue(collectionsQueue)
		End Sub
		''' <summary> Gets the member entity collections queue and calls their model classes's Get method, passing the correct filter/sort/relations. This
		''' method is automatically called by the LLBLGen Pro runtime library.</summary>
		''' <param name="collectionsQueue">The collections queue.</param>
		Protected Overrides Sub GetFromMemberEntityCollectionsQueue(ByVal collectionsQueue As System.Collections.Generic.Queue(Of SD.LLBLGen.Pro.ORMSupportClasses.IEntityCollection2))
			MyBase.GetFromMemberEntityCollectionsQueue(collectionsQueue)
		End Sub

		''' <summary> Determines whether there are any member collections with items in them </summary>
		''' <returns>true if this Entity has any member collections with items in them</returns>
		Protected Overrides Function HasPopulatedMemberEntityCollections() As Boolean
			Return MyBase.HasPopulatedMemberEntityCollections()
		End Function

		''' <summary> Fills the member entity collections queue. Only the collections which have to be fetched too because related data is asked for through prefetch paths.
		''' (collections which are actual populated because of earlier fetches or because they're set by the user aren't added, as they don't have to be fetched again)
		''' These should subsequently be fetched by the caller.</summary>
		''' <param name="collectionsQueue">The collections queue.</param>
		''' <param name="requiredQueue">Bitarray which indicates whether the corresponding entity collection in the MemberCollectionsQueue should be required (true) or 
		''' optional (false)</param>
		''' <remarks>if a certain collection doesn't have to be fetched (already populated), it's emitted from the queue. This method is automatically called by LLBLGen Pro runtime library.</remarks>
		Protected Overrides Sub CreateMemberEntityCollectionsQueue(ByVal collectionsQueue As System.Collections.Generic.Queue(Of SD.LLBLGen.Pro.ORMSupportClasses.IEntityCollection2), ByVal requiredQueue As System.Collections.Generic.Queue(Of Boolean))
			MyBase.CreateMemberEntityCollectionsQueue(collectionsQueue, requiredQueue)
			Dim toAdd As IEntityCollection2 = Nothing
		End Sub

		''' <summary> Creates a new ITypeDefaultValue instance and couples it to this entity.</summary>
		''' <returns>The new ITypeDefaultValue instance.</returns>
		Protected Overrides Function CreateTypeDefaultValueProvider() As ITypeDefaultValue
			Return New TypeDefaultValue()
		End Function

		''' <summary>Creates a new instance of the related data direct dictionary or returns the current one</summary>
		''' <returns>Dictionary with related entities accepted by this entity type.</returns>
		Public Overloads Overrides Function GetRelatedData() As Dictionary(Of String, Object)
			' Each call returns a new, empty dictionary, because Appinfo holds no related data.
			Dim toReturn As New Dictionary(Of String, Object)()

			Return toReturn
		End Function

		''' <summary>Adds the internal privates to the context. Is a recursive routine.</summary>
		Protected Overrides Sub AddInternalsToContext()
		End Sub

		''' <summary>
		''' Called from InitClassEmpty after Fields, IsNew and Validator are set. Injected members
		''' and the completion hook therefore see an initialized entity.
		''' </summary>
		Protected Overridable Sub InitClassMembers()
			PerformDependencyInjection()

			OnInitClassMembersComplete()
		End Sub

		''' <summary>
		''' One empty dictionary per field, keyed by the field name exactly as the properties spell
		''' it. A name missing here has no entry in FieldsCustomProperties, and indexing by it
		''' throws KeyNotFoundException.
		''' </summary>
		Private Shared Sub SetupCustomPropertyHashtables()
			_customProperties = New Dictionary(Of String, String)()
			_fieldsCustomProperties = New Dictionary(Of String, Dictionary(Of String, String))()
			Dim fieldHashtable As Dictionary(Of String, String) = Nothing

			fieldHashtable = New Dictionary(Of String, String)()
			_fieldsCustomProperties.Add("PropertyName", fieldHashtable)
			fieldHashtable = New Dictionary(Of String, String)()
			_fieldsCustomProperties.Add("Value", fieldHashtable)
		End Sub

		''' <summary>Initializes the class with empty data, as if it is a new Entity.</summary>
		''' <param name="validatorToUse">The validator object for this AppinfoEntity</param>
		''' <param name="fieldsToUse">Fields of this entity</param>
		Protected Overridable Sub InitClassEmpty(ByVal validatorToUse As IValidator, ByVal fieldsToUse As IEntityFields2)
			' Order matters. The fields must be in place before IsNew is set and before
			' InitClassMembers runs, because members initialized there may read field values.
			OnInitializing()

			Me.Fields = fieldsToUse
			Me.IsNew = True
			Me.Validator = validatorToUse

			' InitClassMembers is overridable. A subclass's override runs here, after the fields
			' and validator are assigned and before OnInitialized.
			InitClassMembers()

			OnInitialized()
		End Sub

	End Class
End Namespace
