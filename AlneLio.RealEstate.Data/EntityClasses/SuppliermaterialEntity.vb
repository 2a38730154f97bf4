Imports System
Imports System.Collections
Imports System.Collections.Generic
Imports System.ComponentModel
Imports System.Runtime.Serialization
Imports System.Xml.Serialization


Namespace EntityClasses
	''' <summary>
	''' Serializable so the entity and, outside fast serialization, its related material and
	''' supplier can cross process boundaries.
	''' </summary>
	<Serializable()> _
	Public Class SuppliermaterialEntity
		Inherits CommonEntityBase
		

#Region " Class Member Declarations "
		''' <summary>
		''' WithEvents lets this class handle events of the related entities. These fields are
		''' Nothing until a navigator is set or deserialized.
		''' </summary>
		Private WithEvents _material_ As MaterialEntity
		Private WithEvents _supplier_ As SupplierEntity

		''' <summary>
		''' Shared by every instance. Filled once in SetupCustomPropertyHashtables.
		''' </summary>
		Private Shared _customProperties As Dictionary(Of String, String)
		Private Shared _fieldsCustomProperties As Dictionary(Of String, Dictionary(Of String, String))

#End Region

		''' <summary> Static CTor for setting up custom property hashtables. Is executed before the first instance creation of this entity class or a derived class.</summary>
		Shared Sub New()
			' This runs once, before the first instance of this class or a subclass is created.
			' CustomProperties and FieldsCustomProperties are never Nothing after that.
			SetupCustomPropertyHashtables()
		End Sub
		''' <summary> CTor</summary>
		Public Sub New()
			MyBase.New("SuppliermaterialEntity")

			InitClassEmpty(Nothing, Me.CreateFields())
		End Sub

		''' <summary> CTor</summary>
		''' <param name="fields">Fields object to set as the fields for this entity.</param>
		Public Sub New(ByVal fields As SD.LLBLGen.Pro.ORMSupportClasses.IEntityFields2)
			MyBase.New("SuppliermaterialEntity")
			Me.SetName("SuppliermaterialEntity")
			InitClassEmpty(Nothing, fields)
		End Sub

		''' <summary> CTor</summary>
		''' <param name="validator">The custom validator object for this SuppliermaterialEntity</param>
		Public Sub New(ByVal validator As SD.LLBLGen.Pro.ORMSupportClasses.IValidator)
			MyBase.New("SuppliermaterialEntity")

			InitClassEmpty(validator, Me.CreateFields())
		End Sub

		''' <summary> CTor</summary>
		''' <param name="suppliermaterial">PK value for Suppliermaterial which data should be fetched into this Suppliermaterial object</param>
		Public Sub New(ByVal suppliermaterial As System.String)
			MyBase.New("SuppliermaterialEntity")

			InitClassEmpty(Nothing, Me.CreateFields())
			' This assignment must stay after InitClassEmpty, or the generated GUID would
			' overwrite the supplied key.
			Me.Suppliermaterial = suppliermaterial
		End Sub

		''' <summary> CTor</summary>
		''' <param name="suppliermaterial">PK value for Suppliermaterial which data should be fetched into this Suppliermaterial object</param>
		''' <param name="validator">The custom validator object for this SuppliermaterialEntity</param>
		Public Sub New(ByVal suppliermaterial As System.String, ByVal validator As SD.LLBLGen.Pro.ORMSupportClasses.IValidator)
			MyBase.New("SuppliermaterialEntity")

			InitClassEmpty(validator, Me.CreateFields())
			' Same order rule as the single-key constructor: the key is set after initialization
			' so it replaces the generated GUID.
			Me.Suppliermaterial = suppliermaterial
		End Sub

		''' <summary>Protected CTor for deserialization</summary>
		<EditorBrowsable(EditorBrowsableState.Never)> _
		Protected Sub New(ByVal info As SerializationInfo, ByVal context As StreamingContext)
			MyBase.New(info, context)
			' This check must match the one in GetObjectData. Under fast serialization neither
			' side writes or reads the "_material_" and "_supplier_" entries. If only one side
			' changed, info.GetValue would ask for a key that was never written and
			' deserialization would fail.
			If SD.LLBLGen.Pro.ORMSupportClasses.SerializationHelper.Optimization = SD.LLBLGen.Pro.ORMSupportClasses.SerializationOptimization.Fast Then
				Return
			End If

			' The related entities come back from the stream as whole objects, and each one may be
			' Nothing. The AfterSave handler is attached only when the entity is present, so a
			' later save of the material reaches OnEntityAfterSave.
			_material_ = CType(info.GetValue("_material_", GetType(MaterialEntity)), MaterialEntity)
			If (Not _material_ Is Nothing) Then
				AddHandler _material_.AfterSave, AddressOf OnEntityAfterSave
			End If
			_supplier_ = CType(info.GetValue("_supplier_", GetType(SupplierEntity)), SupplierEntity)
			If (Not _supplier_ Is Nothing) Then
				AddHandler _supplier_.AfterSave, AddressOf OnEntityAfterSave
			End If

			' This runs after both navigators are restored, so the fixup sees the complete related
			' data.
			Me.FixupDeserialization(AlneLio.RealEstate.Data.HelperClasses.FieldInfoProviderSingleton.GetInstance())
		End Sub

		''' <summary>Performs de-setup related action(s) required when the value in a field was updated, and the field is a foreign key field.</summary>
		''' <param name="fieldIndex">Index of the field which was modified</param>
		Protected Overrides Sub PerformDesyncSetupFKFieldChange(ByVal fieldIndex As Integer)
			' Writing a new value into the Supplier or Material foreign key field detaches the
			' cached related object. That object no longer matches the key. resetFKFields is False
			' so the value just written is kept, and the related side is still signalled.
			Select Case CType(fieldIndex, SuppliermaterialFieldIndex)
				Case SuppliermaterialFieldIndex.Supplier
					DesetupSyncSupplier_(True, False)
				Case SuppliermaterialFieldIndex.Material
					DesetupSyncMaterial_(True, False)
				Case Else
					MyBase.PerformDesyncSetupFKFieldChange(fieldIndex)
			End Select
		End Sub

		''' <summary>Sets the related entity property to the entity specified. If the property is a collection, it will add the entity specified to that collection.</summary>
		''' <param name="propertyName">Name of the property.</param>
		''' <param name="entity">Entity to set as an related entity</param>
		<EditorBrowsable(EditorBrowsableState.Never)> _
		Public Overrides Sub SetRelatedEntityProperty(ByVal propertyName As String, ByVal entity As SD.LLBLGen.Pro.ORMSupportClasses.IEntity2)
			' Names other than "Material_" and "Supplier_" are ignored without error.
			Select Case propertyName
				Case "Material_"
					Me.Material_ = CType(entity, MaterialEntity)
				Case "Supplier_"
					Me.Supplier_ = CType(entity, SupplierEntity)
			End Select
		End Sub


		''' <summary>Checks which related entities the field mapping say should be referenced by this entity are actually referenced. Throws for the first related entity mapped on a field which isn't referenced.</summary>
		<EditorBrowsable(EditorBrowsableState.Never)> _
		Protected Overrides Function CheckOneWayRelations(ByVal propertyName As String) As Boolean
			Dim numberOfOneWayRelations As Integer = 0

			Select Case propertyName
				Case Nothing
					Return numberOfOneWayRelations > 0 Or MyBase.CheckOneWayRelations(Nothing)
				Case Else
					Return MyBase.CheckOneWayRelations(propertyName)
			End Select
		End Function

		''' <summary>Sets a related entity property in this entity using a particular field in this entity. If the property is a collection, it will add the entity specified to that collection.</summary>
		''' <param name="relatedEntity">Entity to set as an related entity</param>
		''' <param name="fieldName">Name of the field</param>
		<EditorBrowsable(EditorBrowsableState.Never)> _
		Public Overrides Sub SetRelatedEntity(ByVal relatedEntity As SD.LLBLGen.Pro.ORMSupportClasses.IEntity2, ByVal fieldName As String)
			' Unknown field names fall through and leave the entity unchanged.
			Select Case fieldName
				Case "Material_"
					Me.SetupSyncMaterial_(relatedEntity)
					Me.OnRelatedEntitySet(relatedEntity, fieldName)
				Case "Supplier_"
					Me.SetupSyncSupplier_(relatedEntity)
					Me.OnRelatedEntitySet(relatedEntity, fieldName)
			End Select

		End Sub

		''' <summary>Sets a related entity property in this entity using a particular field in this entity. If the property is a collection, it will remove the entity specified from that collection.</summary>
		''' <param name="relatedEntity">Entity to unset as an related entity</param>
		''' <param name="fieldName">Name of the field</param>
		''' <param name="signalRelatedEntityManyToOne">if set to true it will notify the manytoone side, if applicable.</param>
		<EditorBrowsable(EditorBrowsableState.Never)> _
		Public Overrides Sub UnsetRelatedEntity(ByVal relatedEntity As SD.LLBLGen.Pro.ORMSupportClasses.IEntity2, ByVal fieldName As String, ByVal signalRelatedEntityManyToOne As Boolean)
			Select Case fieldName
				Case "Material_"
					' This call arrives from the related entity, so it is not signalled back
					' (False), which would loop. The foreign key field is cleared (True).
					DesetupSyncMaterial_(False, True)
					Me.OnRelatedEntityUnset(relatedEntity, fieldName)
				Case "Supplier_"
					DesetupSyncSupplier_(False, True)
					Me.OnRelatedEntityUnset(relatedEntity, fieldName)
			End Select

		End Sub

		''' <summary>Gets a list of all entities referenced by this entity using the fields (and therefor relations) mapped onto this entity.</summary>
		Public Overrides Function GetDependingRelatedEntities() As List(Of SD.LLBLGen.Pro.ORMSupportClasses.IEntity2)
			' No entity is referenced through fields mapped onto this entity, so a new empty list
			' is returned on each call.
			Dim toReturn As List(Of SD.LLBLGen.Pro.ORMSupportClasses.IEntity2) = New List(Of SD.LLBLGen.Pro.ORMSupportClasses.IEntity2)()
			Return toReturn
		End Function

		''' <summary>Gets a list of all directly related entities referencing this entity using the relations in this entity.</summary>
		Public Overrides Function GetDependentRelatedEntities() As List(Of SD.LLBLGen.Pro.ORMSupportClasses.IEntity2)
			Dim toReturn As List(Of SD.LLBLGen.Pro.ORMSupportClasses.IEntity2) = New List(Of SD.LLBLGen.Pro.ORMSupportClasses.IEntity2)()

			' Only navigators that are set are returned. With neither set, the result is an empty
			' list.
			If Not _material_ Is Nothing Then
				toReturn.Add(_material_)
			End If
			If Not _supplier_ Is Nothing Then
				toReturn.Add(_supplier_)
			End If

			Return toReturn
		End Function

		''' <summary>Gets a list of all collections member of this IEntity2 instance, which have to be saved / refetched e.g. they're of a hierarchical type</summary>
		Public Overrides Function GetMemberEntityCollections() As List(Of SD.LLBLGen.Pro.ORMSupportClasses.IEntityCollection2)
			' This entity has no member collections, so the list is always empty.
			Dim toReturn As List(Of SD.LLBLGen.Pro.ORMSupportClasses.IEntityCollection2) = New List(Of SD.LLBLGen.Pro.ORMSupportClasses.IEntityCollection2)()

			Return toReturn
		End Function

		''' <summary>Serializes the related entities of this entity, unless fast serialization is used, and then the entity itself.</summary>
		<EditorBrowsable(EditorBrowsableState.Never)> _
		Public Overrides Sub GetObjectData(ByVal info As SerializationInfo, ByVal context As StreamingContext)
			If SD.LLBLGen.Pro.ORMSupportClasses.SerializationHelper.Optimization <> SD.LLBLGen.Pro.ORMSupportClasses.SerializationOptimization.Fast Then
				Dim entityToSerialize As SD.LLBLGen.Pro.ORMSupportClasses.IEntity2 = Nothing
				Dim collectionToSerialize As SD.LLBLGen.Pro.ORMSupportClasses.IEntityCollection2 = Nothing

				entityToSerialize = Nothing
				' An entity marked for deletion writes Nothing for both relations. After a round
				' trip its Material_ and Supplier_ navigators are therefore empty, even if they
				' were set before.
				If Not Me.MarkedForDeletion Then
					entityToSerialize = _material_
				End If

				info.AddValue("_material_", entityToSerialize)
				entityToSerialize = Nothing
				If Not Me.MarkedForDeletion Then
					entityToSerialize = _supplier_
				End If

				info.AddValue("_supplier_", entityToSerialize)
			End If

			MyBase.GetObjectData(info, context)

		End Sub


		''' <summary> Determines whether this entity has a value in the field which is mapped onto the PK field specified for this entity. Used by the DAO classes, but also available
		''' for code which has to work with generics.</summary>
		''' <param name="fieldIndex">Index of the PK field to test for
		''' <br/><br/>Throws:<br/><li><see cref="SD.LLBLGen.Pro.ORMSupportClasses.ORMException">ORMException</see> if the field index specified is out of range.</li></param>
		''' <returns>True if the field has NULL in the database, false otherwise</returns>
		Public Function TestOriginalFieldValueForNull(ByVal fieldIndex As SuppliermaterialFieldIndex) As Boolean
			' This reads the field's IsNull flag, which reflects the value as read from the
			' database, not any value assigned since.
			Return (CType(Fields(CInt(fieldIndex)), SD.LLBLGen.Pro.ORMSupportClasses.IEntityFieldCore)).IsNull
		End Function

		''' <summary> Determines whether this entity has a value in the field which is mapped onto the PK field specified for this entity. Used by the DAO classes, but also available
		''' for code which has to work with generics.</summary>
		''' <param name="fieldIndex">Index of the PK field to test for
		''' <br/><br/>Throws:<br/><li><see cref="SD.LLBLGen.Pro.ORMSupportClasses.ORMException">ORMException</see> if the field index specified is out of range.</li></param>
		''' <returns>True if the field has NULL in the database, false otherwise</returns>
		Public Function TestCurrentFieldValueForNull(ByVal fieldIndex As SuppliermaterialFieldIndex) As Boolean
			' This checks the current, possibly changed, value rather than the fetched one.
			Return CheckIfCurrentFieldValueIsNull(CInt(fieldIndex))
		End Function

		''' <summary> Returns a List with all relations this entity has.</summary>
		''' <returns>List with all relations for this entity, hence its subtypes, cast to IEntityRelation.</returns>
		Public Overrides Function GetAllRelations() As List(Of SD.LLBLGen.Pro.ORMSupportClasses.IEntityRelation)
			Return New RelationClasses.SuppliermaterialRelations().GetAllRelations()
		End Function


		''' <summary>Gets the related entity type needed to filter the relation / navigator Material_</summary>
		Public Overridable Function GetRelationInfoMaterial_() As SD.LLBLGen.Pro.ORMSupportClasses.IRelationPredicateBucket
			Dim toReturn As SD.LLBLGen.Pro.ORMSupportClasses.IRelationPredicateBucket = New SD.LLBLGen.Pro.ORMSupportClasses.RelationPredicateBucket()
			' The filter compares the material key with this entity's Material field as it is now.
			' Changing Material before calling this changes which row the filter matches.
			toReturn.PredicateExpression.Add(New SD.LLBLGen.Pro.ORMSupportClasses.FieldCompareValuePredicate(HelperClasses.MaterialFields.Materialid, Nothing, SD.LLBLGen.Pro.ORMSupportClasses.ComparisonOperator.Equal, Me.Material))
			Return toReturn

		End Function

		''' <summary>Gets the related entity type needed to filter the relation / navigator Supplier_</summary>
		Public Overridable Function GetRelationInfoSupplier_() As SD.LLBLGen.Pro.ORMSupportClasses.IRelationPredicateBucket
			Dim toReturn As SD.LLBLGen.Pro.ORMSupportClasses.IRelationPredicateBucket = New SD.LLBLGen.Pro.ORMSupportClasses.RelationPredicateBucket()
			' The filter matches the supplier key against the current Supplier field value.
			toReturn.PredicateExpression.Add(New SD.LLBLGen.Pro.ORMSupportClasses.FieldCompareValuePredicate(HelperClasses.SupplierFields.Supplierid, Nothing, SD.LLBLGen.Pro.ORMSupportClasses.ComparisonOperator.Equal, Me.Supplier))
			Return toReturn

		End Function

#Region " Infrastructure Functionality "

		''' <summary> Creates the fields for this entity. </summary>
		Protected Overridable Function CreateFields() As SD.LLBLGen.Pro.ORMSupportClasses.IEntityFields2
			Return AlneLio.RealEstate.Data.FactoryClasses.EntityFieldsFactory.CreateEntityFieldsObject(EntityType.SuppliermaterialEntity)
		End Function

		''' <summary> Creates a new instance of the factory related to this entity</summary>
		Protected Overrides Function CreateEntityFactory() As SD.LLBLGen.Pro.ORMSupportClasses.IEntityFactory2
			Return SD.LLBLGen.Pro.ORMSupportClasses.EntityFactoryCache2.GetEntityFactory(GetType(AlneLio.RealEstate.Data.FactoryClasses.SuppliermaterialEntityFactory))
		End Function


		''' <summary> Adds the member collections which are member of this entity to the queue specified, so they are saved / updated / refetched  etc. in hierarchy with this entity.</summary>
		Protected Overrides Sub AddToMemberEntityCollectionsQueue(ByVal collectionsQueue As Queue(Of SD.LLBLGen.Pro.ORMSupportClasses.IEntityCollection2))
			MyBase.AddToMemberEntityCollectionsQueue(collectionsQueue)
		End Sub

		''' <summary> Gets the member collections queue from the queue specified, so they are read or saved  etc. in hierarchy with this entity.</summary>
		Protected Overrides Sub GetFromMemberEntityCollectionsQueue(ByVal collectionsQueue As Queue(Of SD.LLBLGen.Pro.ORMSupportClasses.IEntityCollection2))
			MyBase.GetFromMemberEntityCollectionsQueue(collectionsQueue)
		End Sub

		''' <summary> Determines whether this entity instance has populated member collections</summary>
		Protected Overrides Function HasPopulatedMemberEntityCollections() As Boolean
			Return MyBase.HasPopulatedMemberEntityCollections()
		End Function

		''' <summary> Creates the member entity collections queues which are used when the entity is saved / updated etc. and its a hierarchy so member entity collections have to be saved as well</summary>
		''' <param name="collectionsQueue">The collections queue.</param>
		''' <param name="requiredQueue">The required hints queue, which hints whether the collections specified are required or optional.</param>
		Protected Overrides Sub CreateMemberEntityCollectionsQueue(ByVal collectionsQueue As Queue(Of SD.LLBLGen.Pro.ORMSupportClasses.IEntityCollection2), ByVal requiredQueue As Queue(Of Boolean))
			MyBase.CreateMemberEntityCollectionsQueue(collectionsQueue, requiredQueue)

			Dim toAdd As SD.LLBLGen.Pro.ORMSupportClasses.IEntityCollection2 = Nothing
		End Sub

		''' <summary> Creates the type default value provider for this type of entity, used when a new entity is initialized in this entity to proper default
		''' values. Must be overriden if new factory/entity templates are available.</summary>
		''' <returns>TypeDefaultValue provider</returns>
		Protected Overrides Function CreateTypeDefaultValueProvider() As SD.LLBLGen.Pro.ORMSupportClasses.ITypeDefaultValue
			Return New AlneLio.RealEstate.Data.HelperClasses.TypeDefaultValue()
		End Function

		''' <summary> Retrieves the related entities which are related via a relation which is a fork (so 1:1 or m:1, not 1:m).</summary>
		Public Overrides Function GetRelatedData() As Dictionary(Of String, Object)
			Dim toReturn As New Dictionary(Of String, Object)
			' Both keys are always present, even when the navigator is Nothing. Callers must check
			' the value, not just the key.
			toReturn.Add("Material_", _material_)
			toReturn.Add("Supplier_", _supplier_)

			Return toReturn
		End Function

		''' <summary> Sets the internal parameters of the IEntity2 object needed for deep-fetch. </summary>
		Protected Overrides Sub AddInternalsToContext()
			' The context is passed only to related entities that are loaded. Unset navigators are
			' skipped.
			If Not _material_ Is Nothing Then
				_material_.ActiveContext = Me.ActiveContext
			End If

			If Not _supplier_ Is Nothing Then
				_supplier_.ActiveContext = Me.ActiveContext
			End If
		End Sub

		''' <summary> Initializes all class members (not the collection classes) </summary>
		Protected Overridable Sub InitClassMembers()
			_material_ = Nothing
			_supplier_ = Nothing

			PerformDependencyInjection()

			OnInitClassMembersComplete()
		End Sub

		''' <summary> Initializes the custom property dictionaries for the entity type and its fields.</summary>
		Private Shared Sub SetupCustomPropertyHashtables()
			' One empty dictionary per field, built once for all instances by the static
			' constructor. The keys must match the field names exactly. A duplicate key would make
			' Add throw and the type would fail to initialize.
			_customProperties = New Dictionary(Of String, String)()
			_fieldsCustomProperties = New Dictionary(Of String, Dictionary(Of String, String))()
			Dim fieldHashtable As Dictionary(Of String, String) = Nothing
			fieldHashtable = New Dictionary(Of String, String)()
			_fieldsCustomProperties.Add("Suppliermaterial", fieldHashtable)
			fieldHashtable = New Dictionary(Of String, String)()
			_fieldsCustomProperties.Add("Supplier", fieldHashtable)
			fieldHashtable = New Dictionary(Of String, String)()
			_fieldsCustomProperties.Add("Material", fieldHashtable)
			fieldHashtable = New Dictionary(Of String, String)()
			_fieldsCustomProperties.Add("Shippingdescription", fieldHashtable)
			fieldHashtable = New Dictionary(Of String, String)()
			_fieldsCustomProperties.Add("Sku", fieldHashtable)
			fieldHashtable = New Dictionary(Of String, String)()
			_fieldsCustomProperties.Add("Costperunit", fieldHashtable)
			fieldHashtable = New Dictionary(Of String, String)()
			_fieldsCustomProperties.Add("Catalognumber", fieldHashtable)
			fieldHashtable = New Dictionary(Of String, String)()
			_fieldsCustomProperties.Add("Createtimestamp", fieldHashtable)
			fieldHashtable = New Dictionary(Of String, String)()
			_fieldsCustomProperties.Add("Updatetimestamp", fieldHashtable)
			fieldHashtable = New Dictionary(Of String, String)()
			_fieldsCustomProperties.Add("Createuser", fieldHashtable)
			fieldHashtable = New Dictionary(Of String, String)()
			_fieldsCustomProperties.Add("Updateuser", fieldHashtable)
		End Sub

		''' <summary>Desynchronizes the link between this entity and entity referenced by the navigator Material_.</summary>
		Private Sub DesetupSyncMaterial_(signalRelatedEntity As Boolean, resetFKFields As Boolean)
			Me.PerformDesetupSyncRelatedEntity( _
				_material_, _
				New PropertyChangedEventHandler(AddressOf OnMaterial_PropertyChanged), _
				"Material_", _
				Relations.MaterialEntityUsingMaterial, _
				True, _
				signalRelatedEntity, _
				"Suppliermaterial", resetFKFields, New Integer() { CInt(SuppliermaterialFieldIndex.Material) } )
			_material_ = Nothing
		End Sub

		''' <summary>Synchronizes the link between this entity and the passed entity referenced by the navigator Material_</summary>
		Private Sub SetupSyncMaterial_(relatedEntity As SD.LLBLGen.Pro.ORMSupportClasses.IEntity2)
			' The old link is torn down before the new entity is stored. That removes the previous
			' entity's PropertyChanged handler and resets the foreign key, so two entities are
			' never watched at once.
			DesetupSyncMaterial_(True, True)
			_material_ = CType(relatedEntity, MaterialEntity)
			Me.PerformSetupSyncRelatedEntity( _
				_material_, _
				New PropertyChangedEventHandler(AddressOf OnMaterial_PropertyChanged), _
				"Material_", _
				Relations.MaterialEntityUsingMaterial, _
				True, New String() { "MaterialName" } )
		End Sub

		''' <summary>
		''' Only a change to the material's "Name" is forwarded, renamed to "MaterialName", so
		''' bindings on this entity see the change to the exposed property. Other material
		''' properties raise nothing here.
		''' </summary>
		Private Sub OnMaterial_PropertyChanged(sender As Object, e As System.ComponentModel.PropertyChangedEventArgs)
			Select Case e.PropertyName
					Case "Name"
						OnPropertyChanged("MaterialName")
			End Select
		End Sub
		''' <summary>Desynchronizes the link between this entity and entity referenced by the navigator Supplier_.</summary>
		Private Sub DesetupSyncSupplier_(signalRelatedEntity As Boolean, resetFKFields As Boolean)
			Me.PerformDesetupSyncRelatedEntity( _
				_supplier_, _
				New PropertyChangedEventHandler(AddressOf OnSupplier_PropertyChanged), _
				"Supplier_", _
				Relations.SupplierEntityUsingSupplier, _
				True, _
				signalRelatedEntity, _
				"Suppliermaterial", resetFKFields, New Integer() { CInt(SuppliermaterialFieldIndex.Supplier) } )
			_supplier_ = Nothing
		End Sub

		''' <summary>Synchronizes the link between this entity and the passed entity referenced by the navigator Supplier_</summary>
		Private Sub SetupSyncSupplier_(relatedEntity As SD.LLBLGen.Pro.ORMSupportClasses.IEntity2)
			' Same order as SetupSyncMaterial_: the old supplier is detached and its handler
			' removed before the new one is attached.
			DesetupSyncSupplier_(True, True)
			_supplier_ = CType(relatedEntity, SupplierEntity)
			Me.PerformSetupSyncRelatedEntity( _
				_supplier_, _
				New PropertyChangedEventHandler(AddressOf OnSupplier_PropertyChanged), _
				"Supplier_", _
				Relations.SupplierEntityUsingSupplier, _
				True, New String() { "Companyname" } )
		End Sub

		''' <summary>
		''' The supplier field and the exposed property share the name "Companyname", so the event
		''' name is passed through unchanged.
		''' </summary>
		Private Sub OnSupplier_PropertyChanged(sender As Object, e As System.ComponentModel.PropertyChangedEventArgs)
			Select Case e.PropertyName
					Case "Companyname"
						OnPropertyChanged("Companyname")
			End Select
		End Sub


		''' <summary> Initializes the class with empty data, as if it is a new Entity.</summary>
		''' <param name="validator">The validator object for this SuppliermaterialEntity</param>
		Protected Overridable Sub InitClassEmpty(ByVal validator As SD.LLBLGen.Pro.ORMSupportClasses.IValidator, ByVal fields As SD.LLBLGen.Pro.ORMSupportClasses.IEntityFields2)
			' Fields must be assigned before IsNew and InitClassMembers run. The key and timestamp
			' setters below write into this Fields object.
			OnInitializing()
			Me.Fields = fields
			Me.IsNew = True


			Me.Validator = validator
			' The navigators are cleared here, before the key is generated. The key write then
			' cannot touch a stale related entity.
			InitClassMembers()

			' Every new instance gets a fresh GUID string as its primary key. The constructors
			' that take a key assign it only after InitClassEmpty, so the supplied value replaces
			' this GUID. Reversing that order would silently discard the caller's key.
			' Fetched fields keep their stored key and creation time.
			If Me.Fields.State = SD.LLBLGen.Pro.ORMSupportClasses.EntityState.[New] Then
				Me.Suppliermaterial = System.Guid.NewGuid().ToString()
				' DateTime.Now is local time, taken when the object is built, not when it is saved. A
				' constructor that loads existing data should not rely on this value.
				Me.Createtimestamp = System.DateTime.Now
			End If

			OnInitialized()
		End Sub

#End Region


#Region "Custom Methods and Properties"
		Public Shared ReadOnly Property Relations() As RelationClasses.SuppliermaterialRelations
			Get
				' A new relations object is built on every access. Callers that use it repeatedly
				' can keep their own reference.
				Return New RelationClasses.SuppliermaterialRelations()
			End Get
		End Property
		Public Shared ReadOnly Property CustomProperties() As Dictionary(Of String, String)
			Get
				Return _customProperties
			End Get
		End Property
		Public Shared ReadOnly Property PrefetchPathMaterial_() As SD.LLBLGen.Pro.ORMSupportClasses.IPrefetchPathElement2
			Get
				' The relation and the navigator name "Material_" must stay in step with the
				' Material_ property and with SetRelatedEntityProperty.
				Return New SD.LLBLGen.Pro.ORMSupportClasses.PrefetchPathElement2(New HelperClasses.EntityCollection(SD.LLBLGen.Pro.ORMSupportClasses.EntityFactoryCache2.GetEntityFactory(GetType(AlneLio.RealEstate.Data.FactoryClasses.MaterialEntityFactory))),  _
					Relations.MaterialEntityUsingMaterial, 90, 47, 0, Nothing, Nothing, Nothing, Nothing, "Material_", SD.LLBLGen.Pro.ORMSupportClasses.RelationType.ManyToOne)
			End Get
		End Property
		Public Shared ReadOnly Property PrefetchPathSupplier_() As SD.LLBLGen.Pro.ORMSupportClasses.IPrefetchPathElement2
			Get
				' The navigator name "Supplier_" must match the Supplier_ property and the names
				' handled in SetRelatedEntity.
				Return New SD.LLBLGen.Pro.ORMSupportClasses.PrefetchPathElement2(New HelperClasses.EntityCollection(SD.LLBLGen.Pro.ORMSupportClasses.EntityFactoryCache2.GetEntityFactory(GetType(AlneLio.RealEstate.Data.FactoryClasses.SupplierEntityFactory))),  _
					Relations.SupplierEntityUsingSupplier, 90, 89, 0, Nothing, Nothing, Nothing, Nothing, "Supplier_", SD.LLBLGen.Pro.ORMSupportClasses.RelationType.ManyToOne)
			End Get
		End Property
		<System.Xml.Serialization.XmlIgnore()> _
		<System.ComponentModel.Browsable(False)> _
		Public Overrides ReadOnly Property CustomPropertiesOfType() As Dictionary(Of String, String)
			Get
				' The instance property returns the shared dictionary, so changes made through one
				' instance are visible to all.
				Return CustomProperties
			End Get
		End Property
		Public Shared ReadOnly Property FieldsCustomProperties() As Dictionary(Of String, Dictionary(Of String, String))
			Get
				return _fieldsCustomProperties
			End Get
		End Property
		<System.Xml.Serialization.XmlIgnore()> _
		<System.ComponentModel.Browsable(False)> _
		Public Overrides ReadOnly Property FieldsCustomPropertiesOfType() As Dictionary(Of String, Dictionary(Of String, String))
			Get
				Return FieldsCustomProperties
			End Get
		End Property
#End Region

#Region " Class Property Declarations "

		''' <summary>The Suppliermaterial property of the Entity Suppliermaterial</summary>
		Public Overridable Property Suppliermaterial As String
			Get
				Return CType(Me.GetValue(SuppliermaterialFieldIndex.Suppliermaterial, True), String)
			End Get
			Set(Value As String)
				Me.SetValue(SuppliermaterialFieldIndex.Suppliermaterial, Value)
			End Set
		End Property


		''' <summary>The Supplier property of the Entity Suppliermaterial</summary>
		Public Overridable Property Supplier As String
			Get
				Return CType(Me.GetValue(SuppliermaterialFieldIndex.Supplier, True), String)
			End Get
			Set(Value As String)
				Me.SetValue(SuppliermaterialFieldIndex.Supplier, Value)
			End Set
		End Property


		''' <summary>The Material property of the Entity Suppliermaterial</summary>
		Public Overridable Property Material As String
			Get
				Return CType(Me.GetValue(SuppliermaterialFieldIndex.Material, True), String)
			End Get
			Set(Value As String)
				Me.SetValue(SuppliermaterialFieldIndex.Material, Value)
			End Set
		End Property


		''' <summary>The Shippingdescription property of the Entity Suppliermaterial</summary>
		Public Overridable Property Shippingdescription As String
			Get
				Return CType(Me.GetValue(SuppliermaterialFieldIndex.Shippingdescription, True), String)
			End Get
			Set(Value As String)
				Me.SetValue(SuppliermaterialFieldIndex.Shippingdescription, Value)
			End Set
		End Property


		''' <summary>The Sku property of the Entity Suppliermaterial</summary>
		Public Overridable Property Sku As String
			Get
				Return CType(Me.GetValue(SuppliermaterialFieldIndex.Sku, True), String)
			End Get
			Set(Value As String)
				Me.SetValue(SuppliermaterialFieldIndex.Sku, Value)
			End Set
		End Property


		''' <summary>The Costperunit property of the Entity Suppliermaterial</summary>
		Public Overridable Property Costperunit As Decimal
			Get
				' CType to Decimal needs a value. Use TestCurrentFieldValueForNull before reading
				' if the column may hold NULL.
				Return CType(Me.GetValue(SuppliermaterialFieldIndex.Costperunit, True), Decimal)
			End Get
			Set(Value As Decimal)
				Me.SetValue(SuppliermaterialFieldIndex.Costperunit, Value)
			End Set
		End Property


		''' <summary>The Catalognumber property of the Entity Suppliermaterial</summary>
		Public Overridable Property Catalognumber As String
			Get
				Return CType(Me.GetValue(SuppliermaterialFieldIndex.Catalognumber, True), String)
			End Get
			Set(Value As String)
				Me.SetValue(SuppliermaterialFieldIndex.Catalognumber, Value)
			End Set
		End Property


		''' <summary>The Createtimestamp property of the Entity Suppliermaterial</summary>
		Public Overridable Property Createtimestamp As System.DateTime
			Get
				' Like Costperunit, this cast expects a value. New instances always have one from
				' InitClassEmpty.
				Return CType(Me.GetValue(SuppliermaterialFieldIndex.Createtimestamp, True), System.DateTime)
			End Get
			Set(Value As System.DateTime)
				Me.SetValue(SuppliermaterialFieldIndex.Createtimestamp, Value)
			End Set
		End Property


		''' <summary>The Updatetimestamp property of the Entity Suppliermaterial</summary>
		Public Overridable Property Updatetimestamp As System.DateTime
			Get
				Return CType(Me.GetValue(SuppliermaterialFieldIndex.Updatetimestamp, True), System.DateTime)
			End Get
			Set(Value As System.DateTime)
				Me.SetValue(SuppliermaterialFieldIndex.Updatetimestamp, Value)
			End Set
		End Property


		''' <summary>The Createuser property of the Entity Suppliermaterial</summary>
		Public Overridable Property Createuser As String
			Get
				Return CType(Me.GetValue(SuppliermaterialFieldIndex.Createuser, True), String)
			End Get
			Set(Value As String)
				Me.SetValue(SuppliermaterialFieldIndex.Createuser, Value)
			End Set
		End Property


		''' <summary>The Updateuser property of the Entity Suppliermaterial</summary>
		Public Overridable Property Updateuser As String
			Get
				Return CType(Me.GetValue(SuppliermaterialFieldIndex.Updateuser, True), String)
			End Get
			Set(Value As String)
				Me.SetValue(SuppliermaterialFieldIndex.Updateuser, Value)
			End Set
		End Property

		''' <summary>Represents the navigator to the related entity of type 'MaterialEntity' which is related to this entity via a relation of type 'm:1'.</summary>
		<System.ComponentModel.Browsable(False)> _
		Public Overridable Property Material_() As MaterialEntity
			Get
				Return _material_
			End Get
			Set
				' While deserializing, the link is wired directly. Outside deserialization the
				' change goes to the related entity under the name "Suppliermaterial", so both
				' ends of the m:1 link are updated through that entity.
				If Me.IsDeserializing
					Me.SetupSyncMaterial_(value)
				Else
					' Assigning Nothing when no material is linked does nothing. Assigning Nothing
					' to a linked material asks that material to drop this entity.
					If value Is Nothing Then
						 If Not _material_ Is Nothing Then
							_material_.UnsetRelatedEntity(Me, "Suppliermaterial")
						End If
					Else
						value.SetRelatedEntity(Me, "Suppliermaterial")
					End If
				End If
			End Set
		End Property

		''' <summary>Represents the navigator to the related entity of type 'SupplierEntity' which is related to this entity via a relation of type 'm:1'.</summary>
		<System.ComponentModel.Browsable(False)> _
		Public Overridable Property Supplier_() As SupplierEntity
			Get
				Return _supplier_
			End Get
			Set
				' Same rules as Material_: direct wiring while deserializing, otherwise the
				' supplier entity is told to add or remove this entity.
				If Me.IsDeserializing
					Me.SetupSyncSupplier_(value)
				Else
					If value Is Nothing Then
						 If Not _supplier_ Is Nothing Then
							_supplier_.UnsetRelatedEntity(Me, "Suppliermaterial")
						End If
					Else
						value.SetRelatedEntity(Me, "Suppliermaterial")
					End If
				End If
			End Set
		End Property


		''' <summary>Represents the field 'Name' in the related entity 'Material'. Returns the type's default value when the related entity 'Material_' is not set.</summary>
		Public Overridable Property MaterialName As String
			Get
				Dim _entity As MaterialEntity = Me.Material_
				' With no material linked, the getter returns the type default for String from
				' TypeDefaultValue, not an error.
				Return If (_entity Is Nothing, CType(HelperClasses.TypeDefaultValue.GetDefaultValue(GetType(String)), String), _entity.Name)
			End Get
			Set(Value As String)
				' With no material linked, the value is dropped without error. It is only ever
				' written to the related material, never stored on this entity.
				Dim _entity As MaterialEntity = Me.Material_
				If Not _entity Is Nothing Then
					_entity.Name = Value
				End If
			End Set
		End Property

		''' <summary>Represents the field 'Companyname' in the related entity 'Supplier'. Returns the type's default value when the related entity 'Supplier_' is not set.</summary>
		Public Overridable Property Companyname As String
			Get
				Dim _entity As SupplierEntity = Me.Supplier_
				' With no supplier linked, the getter returns the String type default.
				Return If (_entity Is Nothing, CType(HelperClasses.TypeDefaultValue.GetDefaultValue(GetType(String)), String), _entity.Companyname)
			End Get
			Set(Value As String)
				' With no supplier linked, the assignment is ignored. The value lives only on the
				' supplier entity.
				Dim _entity As SupplierEntity = Me.Supplier_
				If Not _entity Is Nothing Then
					_entity.Companyname = Value
				End If
			End Set
		End Property

		<System.Xml.Serialization.XmlIgnore()> _
		<System.ComponentModel.Browsable(False)> _
		Protected Overrides ReadOnly Property LLBLGenProIsInHierarchyOfType As SD.LLBLGen.Pro.ORMSupportClasses.InheritanceHierarchyType
			Get
				Return SD.LLBLGen.Pro.ORMSupportClasses.InheritanceHierarchyType.None
			End Get
		End Property
		<System.ComponentModel.Browsable(False)> _
		<System.Xml.Serialization.XmlIgnore()> _
		Protected Overrides ReadOnly Property LLBLGenProIsSubType As Boolean
			Get
				Return False
			End Get
		End Property

		<System.ComponentModel.Browsable(False)> _
		<System.Xml.Serialization.XmlIgnore()> _
		Public Overrides ReadOnly Property LLBLGenProEntityTypeValue As Integer
			Get
				Return 90
			End Get
		End Property

#End Region

		''' <summary>Member names class to enable an intellisense experience on field names and member related properties for this entity type.</summary>
		Public NotInheritable Class MemberNames
			''' <summary>
			''' These strings must match the case labels in SetRelatedEntityProperty,
			''' SetRelatedEntity and UnsetRelatedEntity.
			''' </summary>
			Public Shared ReadOnly Material_ As String = "Material_"
			Public Shared ReadOnly Supplier_ As String = "Supplier_"
			''' <summary>
			''' The private constructor keeps this holder of constants from being instantiated.
			''' </summary>
			Private Sub New()
			End Sub
		End Class


	End Class
End Namespace
