Imports System.ComponentModel
Imports System.Runtime.Serialization
Imports System.Xml.Serialization
Imports AlneLio.RealEstate.Data.FactoryClasses
Imports AlneLio.RealEstate.Data.HelperClasses
Imports AlneLio.RealEstate.Data.RelationClasses
Imports SD.LLBLGen.Pro.ORMSupportClasses


Namespace EntityClasses
	''' <summary>Entity class which represents the entity 'Materialpicture'.<br/><br/></summary>
	<Serializable()> _
	Public Class MaterialpictureEntity
		Inherits CommonEntityBase

#Region "Private Members"

		' __LLBLGENPRO_USER_CODE_REGION_START PrivateMembers
		' __LLBLGENPRO_USER_CODE_REGION_END
		Private Shared _customProperties As Dictionary(Of String, String)
		Private Shared _fieldsCustomProperties As Dictionary(Of String, Dictionary(of String, String))
		Private WithEvents _material_ As MaterialEntity
#End Region

#Region "Class Constants"
		Public NotInheritable Class MemberNames
			Private Sub New()
			End Sub
			''' <summary>
			''' This string must equal the "Material_" cases in SetRelatedEntityProperty,
			''' SetRelatedEntity, UnsetRelatedEntity, GetRelatedData and the prefetch path.
			''' </summary>
			Public Shared ReadOnly Material_ As String = "Material_"
		End Class
#End Region


#Region "Statics"
		''' <summary>CTor</summary>
		Shared Sub New()
			' Runs once before first use of the type, so the static tables exist before any
			' constructor or property reads them.
			SetupCustomPropertyHashtables()
		End Sub
		''' <summary>Initializes the custom property hashtables for the typed view and typed entity which are used for the transparent access to related entities.</summary>
		Private Shared Sub SetupCustomPropertyHashtables()
			' The type-level table stays empty.
			_customProperties = New Dictionary(Of String, String)()
			_fieldsCustomProperties = New Dictionary(Of String, Dictionary(Of String, String))()
			Dim fieldHashtable As Dictionary(Of String, String) = Nothing
			fieldHashtable = New Dictionary(Of String, String)()
			' Every field name gets its own empty table. The keys must match the property names of
			' the fields.
			_fieldsCustomProperties.Add("Materialpictureid", fieldHashtable)
			fieldHashtable = New Dictionary(Of String, String)()
			_fieldsCustomProperties.Add("Material", fieldHashtable)
			fieldHashtable = New Dictionary(Of String, String)()
			_fieldsCustomProperties.Add("Picture", fieldHashtable)
			fieldHashtable = New Dictionary(Of String, String)()
			_fieldsCustomProperties.Add("Createtimestamp", fieldHashtable)
			fieldHashtable = New Dictionary(Of String, String)()
			_fieldsCustomProperties.Add("Updatetimestamp", fieldHashtable)
			fieldHashtable = New Dictionary(Of String, String)()
			_fieldsCustomProperties.Add("Createuser", fieldHashtable)
			fieldHashtable = New Dictionary(Of String, String)()
			_fieldsCustomProperties.Add("Updateuser", fieldHashtable)
		End Sub
#End Region


#Region "Constructors"
		''' <summary> CTor</summary>
		Public Sub New ()
			MyBase.New("MaterialpictureEntity")
			InitClassEmpty(Nothing, CreateFields())
		End Sub

		''' <summary> CTor</summary>
		Public Sub New(ByVal fields As IEntityFields2)
			MyBase.New("MaterialpictureEntity")
			Me.SetName("MaterialpictureEntity")
			InitClassEmpty(Nothing, fields)
		End Sub
 
		''' <summary> CTor</summary>
		''' <param name="validator">The custom validator object for this MaterialpictureEntity</param>
		Public Sub New(ByVal validator As IValidator)
			MyBase.New("MaterialpictureEntity")
			InitClassEmpty(validator, CreateFields())
		End Sub
		
		''' <summary> CTor</summary>
		Public Sub New(ByVal materialpictureid As System.String)
			MyBase.New("MaterialpictureEntity")
			InitClassEmpty(Nothing, CreateFields())
			' This overwrites the GUID that InitClassEmpty has just assigned, so the caller's key
			' wins.
			Me.Materialpictureid = materialpictureid
		End Sub		

		''' <summary> CTor</summary>
		Public Sub New(ByVal materialpictureid As System.String, ByVal validator As IValidator)
			MyBase.New("MaterialpictureEntity")
			InitClassEmpty(validator, CreateFields())
			Me.Materialpictureid = materialpictureid
		End Sub		
		
		''' <summary>Protected CTor for deserialization</summary>
		''' <remarks>For framework usage.</remarks>
		<EditorBrowsable(EditorBrowsableState.Never)>  _
		Protected Sub New(ByVal info As SerializationInfo, ByVal context As StreamingContext)
			MyBase.New(info, context)
			' This check must match the one in GetObjectData. With Fast optimization the material
			' is neither written nor read, so _material_ stays Nothing after restore.
			If SerializationHelper.Optimization <> SerializationOptimization.Fast Then
				' The key "_material_" must match the name GetObjectData writes with AddValue.
				Me._material_ = CType(info.GetValue("_material_", GetType(MaterialEntity)), MaterialEntity)
				If Not Me._material_ Is Nothing Then
					' The restored material gets its AfterSave handler attached again, but only
					' when a material was actually written.
					AddHandler Me._material_.AfterSave, AddressOf OnEntityAfterSave
				End If
				' Runs only after _material_ is restored, so the fixup sees the related entity.
				Me.FixupDeserialization(FieldInfoProviderSingleton.GetInstance())
				' __LLBLGENPRO_USER_CODE_REGION_START DeserializationConstructor
				' __LLBLGENPRO_USER_CODE_REGION_END
			End If
		End Sub

#End Region


#Region "IsDirty* methods"



#End Region

		''' <summary>Performs a desync setup of the FK fields (if necessary) internally and the related field referring to the PK field of the related entity. This method
		''' is generated within the internal setter method for related fields.</summary>
		Protected Overrides Sub PerformDesyncSetupFKFieldChange(ByVal fieldIndex As Integer)


			Dim fieldIndexEnum As MaterialpictureFieldIndex = CType(fieldIndex,MaterialpictureFieldIndex)
			Select Case fieldIndexEnum
				Case MaterialpictureFieldIndex.Material
					' The FK field was changed directly, so the cached material is dropped and
					' signalled. resetFKFields is False so the new FK value is kept.
					DesetupSyncMaterial_(True, False)
				Case Else
					MyBase.PerformDesyncSetupFKFieldChange(fieldIndex)
			End Select
			' __LLBLGENPRO_USER_CODE_REGION_START PerformDesyncSetupFKFieldChange
			' __LLBLGENPRO_USER_CODE_REGION_END
		End Sub
		


#Region "Related Entity property change handlers"
		''' <summary>Will set entity property 'relatedEntity' of type 'relatedEntityName' to the value of parameter 'entity'. 
		''' Use this method in the SetRelatedEntityProperty() implementations of derived
		''' classes to properly convert the IEntity interface reference to this class' EntityType or the interface type passed to it. 
		''' </summary>
		''' <remarks>This method should be called in the modified SetRelatedEntityProperty() of a derived class. Generated code already
		''' contains calls to this method for every property which is referencing a related entity.</remarks>
		<EditorBrowsable(EditorBrowsableState.Never)> _
		Public Overrides Sub SetRelatedEntityProperty(ByVal propertyName As String, ByVal entity As IEntity2)
			Select Case propertyName
				Case "Material_"
					' CType throws InvalidCastException when entity is not a MaterialEntity.
					' Nothing passes through and unlinks the material.
					Me.Material_ = CType(entity, MaterialEntity)
			End Select
		End Sub

		''' <summary>Checks if the relation mapped by the property with the name specified has its properties satisfied. This method is
		''' used by inheriting classes.</summary>
		''' <param name="propertyName">the property name to check the relation for.</param>
		<EditorBrowsable(EditorBrowsableState.Never)> _
		Protected Overrides Function CheckOneWayRelations(ByVal propertyName As String) As Boolean
			Dim numberOfRelations As Integer = 0
			Select Case propertyName
				Case Nothing
					' numberOfRelations stays 0, so the result always comes from the base class.
					Return ((numberOfRelations > 0) Or MyBase.CheckOneWayRelations(Nothing))
				Case Else
					Return MyBase.CheckOneWayRelations(propertyName)
			End Select
		End Function
		
#End Region

#Region "Set relation related data"
		''' <summary>Sets the related data for the given related entity by its name and a reference to the is related property. 
		''' It sets both sides of the relation. This method is called from the property setter of the IsRelated property.</summary>
		''' <param name="relatedEntity">Entity to set releated data to</param>
		''' <param name="fieldName">Name of related entity</param>
		<EditorBrowsable(EditorBrowsableState.Never)> _
		Public Overrides Sub SetRelatedEntity(ByVal relatedEntity As IEntity2, ByVal fieldName As String)
			Select Case fieldName
				Case "Material_"
					' Sync is set up before OnRelatedEntitySet, so handlers see _material_ already
					' assigned.
					SetupSyncMaterial_(relatedEntity)
					OnRelatedEntitySet(relatedEntity, fieldName)
			End Select
		End Sub

		''' <summary>Unsets the related data for the given related entity by its name and a reference to the is related property. 
		''' It unsets both sides of the relation. This method is called from the property setter of the IsRelated property.</summary> 
		''' <param name="relatedEntity">Entity which has to be unset</param>
		''' <param name="fieldName">Name of related entity</param>
		''' <param name="signalRelatedEntityManyToOne">If set to true it will signal to deleted entity in a 1:1 or m:1 relation if it exists.</param>
		<EditorBrowsable(EditorBrowsableState.Never)> _
		Public Overrides Sub UnsetRelatedEntity(ByVal relatedEntity As IEntity2, ByVal fieldName As String, ByVal signalRelatedEntityManyToOne As Boolean)
			Select Case fieldName
				Case "Material_"
					' signalRelatedEntity is False, so the related entity is not called back. The
					' Material FK field is reset.
					DesetupSyncMaterial_(False, True)
					OnRelatedEntityUnset(relatedEntity, fieldName)
			End Select
		End Sub

		''' <summary>Gets a list of all directly depending, related entities (or depending related entities of those related entities, etc.)</summary>
		''' <returns>IEntity2 instances</returns>
		Public Overrides Function GetDependingRelatedEntities() As List(Of IEntity2)
			' Nothing depends on a picture record, so this list is always empty.
			Dim toReturn As New List(Of IEntity2)()

			Return toReturn
		End Function

		''' <summary>Gets a list of all directly depended on, related entities (or depended on related entities of those related entities, etc.)</summary>
		''' <returns>IEntity2 instances</returns>
		Public Overrides Function GetDependentRelatedEntities() As List(Of IEntity2)
			Dim toReturn As New List(Of IEntity2)()
			' The material is the only entity this record depends on. When no material is loaded,
			' the list is empty.
			If Not Me._material_ Is Nothing Then
				toReturn.Add(Me._material_)
			End If

			Return toReturn
		End Function

		''' <summary>Returns a list of all member entity collections, including those in the entity hierarchy. </summary>
		''' <returns>A list of EntityCollections with member entity collection, including those in the entity hierarchy of this entity. </returns>
		Public Overrides Function GetMemberEntityCollections() As List(Of IEntityCollection2)
			Dim toReturn As New List(Of IEntityCollection2)()
			Return toReturn
		End Function
#End Region

#Region "Custom Property Hashtable Setup"
#End Region

#Region "Serialization"
		''' <summary>Serializes this entity using the standard .NET serialization routines.</summary>
		Public Overrides Sub GetObjectData(ByVal info As SerializationInfo, ByVal context As StreamingContext)
			If SerializationHelper.Optimization <> SerializationOptimization.Fast Then
				Dim materialToSerialize as IEntity2 = Nothing
				materialToSerialize = Nothing
				' A record marked for deletion writes Nothing for its material, so a restored copy
				' of such a record has no linked material.
				If Not Me.MarkedForDeletion Then
					materialToSerialize = Me._material_
				End If
				info.AddValue("_material_", materialToSerialize)

			End If
			MyBase.GetObjectData(info, context)
		End Sub

#End Region

		''' <summary>Determines if the given fieldIndex points to an original value which is null.</summary>
		''' <param name="fieldIndex">Index of the field in this entity.</param>
		''' <returns>A boolean.</returns>
		Public Function TestOriginalFieldValueForNull(ByVal fieldIndex As MaterialpictureFieldIndex) As Boolean
			' This reads IsNull on the stored field, as opposed to the base check used for the
			' current value below.
			Return Me.Fields(CInt(fieldIndex)).IsNull
		End Function
		''' <summary>Determines if the given fieldIndex points to a current value which is null.</summary>
		''' <param name="fieldIndex">Index of the field in this entity.</param>
		''' <returns>A boolean.</returns>
		Public Function TestCurrentFieldValueForNull(ByVal fieldIndex As MaterialpictureFieldIndex) As Boolean
			Return MyBase.CheckIfCurrentFieldValueIsNull(CInt(fieldIndex))
		End Function
		''' <summary>Returns a list of all entity relations for the entity, including those in the entity hierarchy. </summary>
		''' <returns>A list of IEntityRelation objects with all relations for the entity. </returns>
		Public  Overrides Function GetAllRelations() As List(Of IEntityRelation)
			' A new relations object is built on every call.
			Return (New MaterialpictureRelations).GetAllRelations()
		End Function
 
		''' <summary>Retrieves the related entity of type 'MaterialEntity', using a relation of type 'n:1' into the property isRelatedProperty</summary>
		''' <remarks>This method is used by the property getters in order to initialized and Get the related entity.</remarks>
		Public overridable Function GetRelationInfoMaterial_() As IRelationPredicateBucket
			Dim toReturn As IRelationPredicateBucket = New RelationPredicateBucket()


			' This filter matches Materialid to this record's Material FK value. Example: Material
			' "M1" selects the material whose Materialid is "M1".
			toReturn.PredicateExpression.Add(New FieldCompareValuePredicate(MaterialFields.Materialid, Nothing, ComparisonOperator.Equal, Me.Material))
			return toReturn
		End Function
	
		''' <summary>Creates the fields collection of this type. </summary>
		''' <returns>The field collection of this type. </returns>
		Protected Overridable Function CreateFields() As IEntityFields2
			' The fields come from the factory for EntityType.MaterialpictureEntity, so the
			' parameterless constructors always start with a full field set.
			Return EntityFieldsFactory.CreateEntityFieldsObject(EntityType.MaterialpictureEntity)
		End Function

		''' <summary>Creates an entity factory for this type of entity</summary>
		Protected Overrides Function CreateEntityFactory() As IEntityFactory2
			' The factory comes from a shared cache instead of being built per entity.
			Return EntityFactoryCache2.GetEntityFactory(GetType(MaterialpictureEntityFactory))
		End Function
		''' <summary> Gets the member entity collections sub-queue. This enables the base class to process the queue in the correct order using the BRLQueue dependency checking.</summary>
		''' <param name="collectionsQueue">The collection queue.</param>
		Protected Overrides Sub AddToMemberEntityCollectionsQueue(ByVal collectionsQueue As Queue(Of IEntityCollection2))

			MyBase.AddToMemberEntityCollectionsQueue(collectionsQueue)
		End Sub
		''' <summary> Gets the member entity collections sub-queue. This enables the base class to process the queue in the correct order using the BRLQueue dependency checking.</summary>
		''' <param name="collectionsQueue">The collection queue.</param>
		Protected Overrides Sub GetFromMemberEntityCollectionsQueue(ByVal collectionsQueue As Queue(Of IEntityCollection2))

			MyBase.GetFromMemberEntityCollectionsQueue(collectionsQueue)
		End Sub
		''' <summary> Returns true if there are entity collections for this entity type filled with entities.</summary>
		''' <returns>boolean</returns>
		Protected Overrides Function HasPopulatedMemberEntityCollections() As Boolean
			Return MyBase.HasPopulatedMemberEntityCollections()
		End Function
		''' <summary> Creates the entity collections queue for the member entity collection fields. Is used to refetch a graph.</summary>
		''' <param name="collectionsQueue">The queue to add the created entity collections to.</param>
		Protected Overrides Sub CreateMemberEntityCollectionsQueue(ByVal collectionsQueue As Queue(Of IEntityCollection2), ByVal requiredQueue As Queue(of Boolean))
			MyBase.CreateMemberEntityCollectionsQueue(collectionsQueue, requiredQueue)

		End Sub
		''' <summary>
		''' Creates the type default value provider.
		''' </summary>
		''' <returns>The provider.</returns>
		Protected Overrides Function CreateTypeDefaultValueProvider() As ITypeDefaultValue
			Return New TypeDefaultValue()
		End Function
		''' <summary>
		''' Gets the related data contained in the object for databinding purposes.
		''' </summary>
		''' <returns>Related entity fields.</returns>
		Public Overrides Function GetRelatedData() as Dictionary(Of String, Object)
			Dim toReturn as Dictionary(Of String, Object) = New Dictionary(Of String, Object)()
			' The key is added even when no material is loaded, with a value of Nothing.
			toReturn.Add("Material_", Me._material_)
			Return toReturn
		End Function
		''' <summary> Adds it self and its internal entities to the passed in context</summary>
		Protected Overrides Sub AddInternalsToContext()
			' With no material loaded there is nothing to attach to the context.
			If Me._material_ Is Nothing Then
			Else
				' The material joins the same context as this record.
				Me._material_.ActiveContext = MyBase.ActiveContext
			End If

		End Sub

#Region "Custom Entity code"

		' __LLBLGENPRO_USER_CODE_REGION_START CustomEntityCode
		' __LLBLGENPRO_USER_CODE_REGION_END

#End Region


#Region "Dependency Injection"
		''' <summary> 
		''' Initializes the class members
		''' </summary>
		Protected Overridable Sub InitClassMembers()
			' The material link is cleared before dependency injection runs.
			Me._material_ = Nothing
			' __LLBLGENPRO_USER_CODE_REGION_START InitClassMembers
			Me.PerformDependencyInjection()
			' __LLBLGENPRO_USER_CODE_REGION_END
			OnInitClassMembersComplete()
		End Sub
		
#End Region

		''' <summary> Removes the sync logic for member _material_</summary>
		''' <param name="signalRelatedEntity">If set to true, it will call the related entity's UnsetRelatedEntity method</param>
		''' <param name="resetFKFields">if set to true it will also reset the FK fields pointing to the related entity</param>
		Private Sub DesetupSyncMaterial_(ByVal signalRelatedEntity As Boolean, ByVal resetFKFields As Boolean)
			' The index array limits the FK reset to the Material field. The name
			' "Materialpicture" is the one the material side uses for this relation.
			MyBase.PerformDesetupSyncRelatedEntity(Me._material_, AddressOf OnMaterial_PropertyChanged, "Material_", MaterialpictureEntity.Relations.MaterialEntityUsingMaterial, True, signalRelatedEntity, "Materialpicture", resetFKFields, New Integer() {CInt(MaterialpictureFieldIndex.Material)})
			' The reference is cleared after the base call, which still needs the old instance to
			' detach from.
			Me._material_ = Nothing
		End Sub

		''' <summary> setups the sync logic for member _material_</summary>
		''' <param name="relatedEntity">Instance to set as the related entity of type entityType</param>
		Private Sub SetupSyncMaterial_(ByVal relatedEntity As IEntity2)
			' Any previous material is unhooked first, with its FK field reset and the old entity
			' signalled, so no stale handler or link survives.
			DesetupSyncMaterial_(True, True)
			Me._material_ = CType(relatedEntity, MaterialEntity)
			' PerformSetupSyncRelatedEntity receives an empty field-name array.
			' OnMaterial_PropertyChanged handles no names either, so property changes on the
			' material trigger nothing here.
			MyBase.PerformSetupSyncRelatedEntity(Me._material_, AddressOf OnMaterial_PropertyChanged, "Material_", MaterialpictureEntity.Relations.MaterialEntityUsingMaterial, True, New String() {})
		End Sub

		''' <summary>Handles property change events of properties in a related entity.</summary>
		''' <param name="sender"></param>
		''' <param name="e"></param>
		Private Sub OnMaterial_PropertyChanged(ByVal sender As Object, ByVal e As PropertyChangedEventArgs)
			Select Case e.PropertyName
				Case Else
			End Select
		End Sub


		''' <summary> 
		''' Initializes the class with empty data, as if it is a new Entity.
		''' </summary>
		''' <param name="fields">Fields object to set as the fields for this entity.</param>
		Protected Overridable Sub InitClassEmpty(ByVal validator As IValidator, ByVal fields As IEntityFields2)
			
			' Fields must be assigned before InitClassMembers and the user-code block below, which
			' reads Fields.State and writes field values.
			Me.OnInitializing()
			Me.Fields = fields
			' IsNew is set on every path through this method, including a fields object passed in
			' that is not in the New state.
			Me.IsNew = True
			Me.Validator = validator
			InitClassMembers()

			' __LLBLGENPRO_USER_CODE_REGION_START InitClassEmpty
			If Me.Fields.State = EntityState.New Then
		
				' A new record gets a fresh GUID string as its key. The check on Fields.State
				' skips this for a fields object passed in that is not in the New state.
				Me.Materialpictureid = System.Guid.NewGuid.ToString
		
				' Local time from DateTime.Now, not UTC. It is set once, only for new records, and
				' is not refreshed on later changes.
				Me.Createtimestamp = DateTime.Now
		
			End If
			' __LLBLGENPRO_USER_CODE_REGION_END	
			OnInitialized()

		End Sub

		''' <summary>The relations object holding all relations of this entity with other entity classes.</summary>
		Public Shared ReadOnly Property Relations as MaterialpictureRelations
			Get
				' A new instance is built on every access, so callers share no state through it.
				Return New MaterialpictureRelations()
			End Get
		End Property

		''' <summary>The custom properties for this entity type.</summary>
		Public Shared ReadOnly Property CustomProperties as Dictionary(Of String, String)
			Get
				Return _customProperties
			End Get
		End Property

		''' <summary> Represents the navigator which is mapped onto the association between the Material and the Materialpicture entity.</summary>
		Public Shared ReadOnly Property PrefetchPathMaterial_() as IPrefetchPathElement2
			Get
				' A many-to-one path that fills Material_ from a MaterialEntity collection.
				Return New PrefetchPathElement2(New EntityCollection(EntityFactoryCache2.GetEntityFactory(GetType(MaterialEntityFactory))), MaterialpictureEntity.Relations.MaterialEntityUsingMaterial, CInt(EntityType.MaterialpictureEntity), CInt(EntityType.MaterialEntity), 0, Nothing, Nothing, Nothing, Nothing, "Material_", RelationType.ManyToOne)
			End Get
		End Property

		''' <summary>The custom properties for this entity type.</summary>
		<Browsable(False), XmlIgnoreAttribute()>  _
		Public Overrides ReadOnly Property CustomPropertiesOfType() As Dictionary(Of String, String)
			Get
				Return CustomProperties
			End Get
		End Property

		''' <summary>The custom properties for the fields of this entity type.</summary>
		Public Shared ReadOnly Property FieldsCustomProperties() As Dictionary(Of String, Dictionary(Of String, String))
			Get
				Return _fieldsCustomProperties
			End Get
		End Property

		''' <summary>The custom properties for the fields of the type of this entity instance.</summary>
		<Browsable(False), XmlIgnoreAttribute()>  _
		Public Overrides ReadOnly Property FieldsCustomPropertiesOfType() As Dictionary(Of String, Dictionary(Of String, String))
			Get
				Return FieldsCustomProperties
			End Get
		End Property

#Region "Custom Entity Properties"
		''' <summary> The Materialpictureid property of the Entity Materialpicture<br/><br/></summary>
		Public Overridable Property Materialpictureid() As System.String
			Get
				Return CType(Me.GetValue(MaterialpictureFieldIndex.Materialpictureid, True), System.String)
			End Get
			Set
				Me.SetValue(MaterialpictureFieldIndex.Materialpictureid, Value)
			End Set
		End Property
		''' <summary> The Material property of the Entity Materialpicture<br/><br/></summary>
		Public Overridable Property Material() As System.String
			Get
				Return CType(Me.GetValue(MaterialpictureFieldIndex.Material, True), System.String)
			End Get
			Set
				Me.SetValue(MaterialpictureFieldIndex.Material, Value)
			End Set
		End Property
		''' <summary> The Picture property of the Entity Materialpicture<br/><br/></summary>
		Public Overridable Property Picture() As System.Byte()
			Get
				Return CType(Me.GetValue(MaterialpictureFieldIndex.Picture, True), System.Byte())
			End Get
			Set
				Me.SetValue(MaterialpictureFieldIndex.Picture, Value)
			End Set
		End Property
		''' <summary> The Createtimestamp property of the Entity Materialpicture<br/><br/></summary>
		Public Overridable Property Createtimestamp() As System.DateTime
			Get
				Return CType(Me.GetValue(MaterialpictureFieldIndex.Createtimestamp, True), System.DateTime)
			End Get
			Set
				Me.SetValue(MaterialpictureFieldIndex.Createtimestamp, Value)
			End Set
		End Property
		''' <summary> The Updatetimestamp property of the Entity Materialpicture<br/><br/></summary>
		Public Overridable Property Updatetimestamp() As System.DateTime
			Get
				Return CType(Me.GetValue(MaterialpictureFieldIndex.Updatetimestamp, True), System.DateTime)
			End Get
			Set
				Me.SetValue(MaterialpictureFieldIndex.Updatetimestamp, Value)
			End Set
		End Property
		''' <summary> The Createuser property of the Entity Materialpicture<br/><br/></summary>
		Public Overridable Property Createuser() As System.String
			Get
				Return CType(Me.GetValue(MaterialpictureFieldIndex.Createuser, True), System.String)
			End Get
			Set
				Me.SetValue(MaterialpictureFieldIndex.Createuser, Value)
			End Set
		End Property
		''' <summary> The Updateuser property of the Entity Materialpicture<br/><br/></summary>
		Public Overridable Property Updateuser() As System.String
			Get
				Return CType(Me.GetValue(MaterialpictureFieldIndex.Updateuser, True), System.String)
			End Get
			Set
				Me.SetValue(MaterialpictureFieldIndex.Updateuser, Value)
			End Set
		End Property

		''' <summary> The Material entity of the Entity Materialpicture</summary>
		<Browsable(False)>  _
		Public Overridable Property Material_() As MaterialEntity
			Get
				return Me._material_
			End Get
			Set
				' While deserializing, the link is wired here directly. Otherwise the change goes
				' through the MaterialEntity under the name "Materialpicture", so both sides are
				' updated.
				If Me.IsDeserializing
					Me.SetupSyncMaterial_(value)
				Else
					' Setting Nothing when no material is linked does nothing.
					If value Is Nothing
						If Not Me._material_ Is Nothing
							Me._material_.UnsetRelatedEntity(Me, "Materialpicture")
						End If
					Else
						value.SetRelatedEntity(Me, "Materialpicture")
					End If
				End If
			End Set
		End Property

#End Region

#Region "Included code"

		' __LLBLGENPRO_USER_CODE_REGION_START CustomEntityCode

		' __LLBLGENPRO_USER_CODE_REGION_END
#End Region

#Region "IsInHierarchyOfType methods"

		''' <summary>Method to check whether this entity is in the type hierarchy of the type inheritanceHierarchyType, a quick lookup of the correct inheritance depth for the current hierarchy.</summary>
		<XmlIgnore(), Browsable(False)>  _
		Protected Overrides Readonly Property LLBLGenProIsInHierarchyOfType() As InheritanceHierarchyType
			Get
				' This entity is not part of an inheritance hierarchy.
				Return InheritanceHierarchyType.None
			End Get
		End Property

		''' <summary>Checks whether this entity is a subtype in a type hierarchy.</summary>
		<XmlIgnore(), Browsable(False)>  _
		Protected Overrides Readonly Property LLBLGenProIsSubType() As System.Boolean
			Get
				Return False
			End Get
		End Property

#End Region


		''' <summary>Gets the type of the entity</summary>		
		<Browsable(False), XmlIgnore()> _
		Public Overrides ReadOnly Property LLBLGenProEntityTypeValue() As Integer
			Get
				' Must match the EntityType value used in CreateFields and PrefetchPathMaterial_.
				Return CInt(AlneLio.RealEstate.Data.EntityType.MaterialpictureEntity)
			End Get
		End Property

#Region "Included Code"

' __LLBLGENPRO_USER_CODE_REGION_START MiscCode

' __LLBLGENPRO_USER_CODE_REGION_END
#End Region

	End Class
End Namespace
