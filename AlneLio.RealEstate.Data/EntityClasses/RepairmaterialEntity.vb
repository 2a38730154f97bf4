Imports System.ComponentModel
Imports System.Runtime.Serialization
Imports System.Xml.Serialization
Imports SD.LLBLGen.Pro.ORMSupportClasses
Imports AlneLio.RealEstate.Data.RelationClasses
Imports AlneLio.RealEstate.Data.FactoryClasses
Imports AlneLio.RealEstate.Data.HelperClasses
Imports AlneLio.RealEstate.Data.CollectionClasses
Namespace EntityClasses
	''' <summary>Entity class which represents the entity 'Repairmaterial'.<br/><br/></summary>
	<Serializable()> _
	Public Class RepairmaterialEntity
		Inherits CommonEntityBase

#Region "Class Member Declarations"

        Private WithEvents _material_ As MaterialEntity
        Private WithEvents _repair_ As RepairEntity
        ''' <summary>
        ''' Built once by the shared constructor and shared by every instance, so any change made
        ''' through the properties below affects all RepairmaterialEntity objects.
        ''' </summary>
        Private Shared _customProperties As Dictionary(Of String, String)
        Private Shared _fieldsCustomProperties As Dictionary(Of String, Dictionary(Of String, String))

#End Region

        ''' <summary> Static CTor for setting up custom property hashtables. Is executed before the first instance of this entity class or derived classes is constructed. </summary>
        Shared Sub New()
            ' Runs once per type, before any instance exists, so CustomProperties and
            ' FieldsCustomProperties are never Nothing when read.
            SetupCustomPropertyHashtables()
        End Sub

        ''' <summary> CTor</summary>
		Public Sub New()
            MyBase.New("RepairmaterialEntity")

			InitClassEmpty(nothing, CreateFields())
		End Sub

		''' <summary> CTor</summary>
		''' <remarks>For framework usage.</remarks>
		Public Sub New(fields As IEntityFields2)
			MyBase.New("RepairmaterialEntity")
			SetName("RepairmaterialEntity")
			InitClassEmpty(nothing, fields)
		End Sub

		''' <summary> CTor</summary>
		''' <param name="validator">The validator object for this RepairmaterialEntity</param>
		Public Sub New(validator As IValidator)
			MyBase.New("RepairmaterialEntity")
			InitClassEmpty(validator, CreateFields())
		End Sub

		''' <summary> CTor</summary>
		''' <param name="repair">PK value for Repairmaterial which data should be fetched into this Repairmaterial object</param>
		''' <param name="material">PK value for Repairmaterial which data should be fetched into this Repairmaterial object</param>
		Public Sub New(repair As String , material As String)
			MyBase.New("RepairmaterialEntity")
			InitClassEmpty(nothing, CreateFields())
			' Only assigns the key values. The entity stays new and nothing is read from storage.
			Me.Repair = repair
            Me.Material = material

		End Sub 

		''' <summary> CTor</summary>
		''' <param name="repair">PK value for Repairmaterial which data should be fetched into this Repairmaterial object</param>
		''' <param name="material">PK value for Repairmaterial which data should be fetched into this Repairmaterial object</param>
		''' <param name="validator">The custom validator object for this RepairmaterialEntity</param>
		Public Sub New(repair As String , material As String, validator As IValidator)
			MyBase.New("RepairmaterialEntity")
			InitClassEmpty(validator, CreateFields())
			' Only assigns the key values on a new entity, with the given validator attached.
			Me.Repair = repair
            Me.Material = material

		End Sub 

		''' <summary> Protected CTor for deserialization</summary>
		<EditorBrowsable(EditorBrowsableState.Never)> _
		Protected Sub New(info As SerializationInfo, context As StreamingContext)
			MyBase.New(info, context)
			' The Fast optimization neither reads nor writes the related entities in this class.
			' This check has to match the one in GetObjectData, or the stream and the reader
			' disagree.
			If SerializationHelper.Optimization <> SerializationOptimization.Fast Then
				_material_ = CType(info.GetValue("_material_", GetType(MaterialEntity)), MaterialEntity)
				If Not _material_ is Nothing Then
					' Event handlers are not serialized, so the AfterSave handler is attached
					' again to each restored related entity.
					AddHandler _material_.AfterSave, AddressOf OnEntityAfterSave
				End If
				_repair_ = CType(info.GetValue("_repair_", GetType(RepairEntity)), RepairEntity)
				If Not _repair_ is Nothing Then
					AddHandler _repair_.AfterSave, AddressOf OnEntityAfterSave
				End If
				' Fixup runs only after both related entities are restored, so it sees the
				' complete object.
				MyBase.FixupDeserialization(FieldInfoProviderSingleton.GetInstance())
			End If

		End Sub

#Region "Individual field-index sync (FK).  Any custom code can go in the SyncXY methods which are called"

		''' <summary> Private method which is used by this class to keep the FK fields of this entity in sync with the referenced entity's PK values.</summary>
		Protected Overrides Sub PerformDesyncSetupFKFieldChange(fieldIndex As Integer)
			' When the Repair or Material key field is changed directly, the matching related
			' entity is dropped so the loaded object cannot disagree with the new key. FK fields
			' are not reset here (False) because that would wipe the value just assigned.
			Select Case fieldIndex
				Case CInt(RepairmaterialFieldIndex.Repair)
					DesetupSyncRepair_(true, False)
					Exit Select 
				Case CInt(RepairmaterialFieldIndex.Material)
					DesetupSyncMaterial_(true, False)
					Exit Select 
				Case Else
					' All non-key fields are left to the base class.
					MyBase.PerformDesyncSetupFKFieldChange(fieldIndex)
					Exit Select
			End Select 
		End Sub
#End Region

		''' <summary> Private method which implements the external property set for related entities, general version.</summary>
		<EditorBrowsable(EditorBrowsableState.Never)> _
		Public Overrides Sub SetRelatedEntityProperty(propertyName As String, entity As IEntity2)
			Select Case propertyName 
				Case "Material_"
					Material_ = CType(entity, MaterialEntity)
					Exit Select 
				Case "Repair_"
					Repair_ = CType(entity, RepairEntity)
					Exit Select 
				' Unknown property names are ignored without an error.
				Case Else
					Exit Select 
			End Select 
		End Sub

		''' <summary> Private method which implements the check if this entity should check for (clean up) orphans, general version</summary>
		<EditorBrowsable(EditorBrowsableState.Never)> _
		Protected Overrides Function CheckOneWayRelations(propertyName As String) As Boolean
			' This entity has no one-way relations, so the count stays 0. The answer for Nothing
			' comes from the base class alone.
			Dim foreignKeyFieldsToCheck As Integer = 0
			Select Case propertyName 
				Case Nothing
					Return foreignKeyFieldsToCheck > 0 Or MyBase.CheckOneWayRelations(Nothing)
				Case Else
					Return MyBase.CheckOneWayRelations(propertyName)
			End Select 
		End Function

		''' <summary> Sets the internal parameter related to the fieldname passed to the instance relatedEntity. </summary>
		<EditorBrowsable(EditorBrowsableState.Never)> _
		Public Overrides Sub SetRelatedEntity(relatedEntity As IEntity2, fieldName As String)
			Select Case fieldName 
				Case "Material_"
					SetupSyncMaterial_(relatedEntity)
					OnRelatedEntitySet(relatedEntity, fieldName)
					Exit Select 
				Case "Repair_"
					SetupSyncRepair_(relatedEntity)
					OnRelatedEntitySet(relatedEntity, fieldName)
					Exit Select 
				' Unknown field names are ignored without an error.
				Case Else
					Exit Select 
			End Select 
		End Sub

		''' <summary> Unsets the related entity of the property with name fieldName, if the field is not a field used solely in a relation PK->FK. Used by cascade deletes directly in SelfServicing.</summary>
		<EditorBrowsable(EditorBrowsableState.Never)> _
		Public Overrides Sub UnsetRelatedEntity(relatedEntity As IEntity2, fieldName As String, signalRelatedEntityManyToOne As Boolean)
			Select Case fieldName 
				Case "Material_"
					' The related entity is told nothing here (False) and the FK field is reset
					' (True), so after an unset the key no longer points at the removed entity.
					DesetupSyncMaterial_(False, True)
					OnRelatedEntityUnset(relatedEntity, fieldName)
					Exit Select 
				Case "Repair_"
					DesetupSyncRepair_(False, True)
					OnRelatedEntityUnset(relatedEntity, fieldName)
					Exit Select 
				Case Else
					Exit Select 
			End Select 
		End Sub

		''' <summary> Gets an arraylist with all the related entities of this entity of a 1:1 or m:1 relation.</summary>
		Public Overrides Function GetDependingRelatedEntities() As List(Of IEntity2)
			' This entity has no 1:1 or m:1 dependents of its own, so the list is always empty.
			Dim toReturn As New List(Of IEntity2)()
			Return toReturn
		End Function

		''' <summary> Gets an arraylist with all the related entities of this entity of a 1:n relation. Not the same as all the entity collections in this entity, just the ones which are 1:1/m:1 related to this entity.</summary>
		Public Overrides Function GetDependentRelatedEntities() As List(Of IEntity2)
			Dim toReturn As New List(Of IEntity2)()
			' Lists the material and repair this record's keys refer to, and only those currently
			' loaded. With neither loaded the list is empty.
			If Not _material_ Is Nothing Then
				toReturn.Add(_material_)
			End If
			If Not _repair_ Is Nothing Then
				toReturn.Add(_repair_)
			End If
			Return toReturn
		End Function

		''' <summary> Gets a list of all entity collections stored as member variables in this entity.</summary>
		Public Overrides Function GetMemberEntityCollections() As List(Of IEntityCollection2)
			Dim toReturn As New List(Of IEntityCollection2)()
			Return toReturn
		End Function

		''' <summary> ISerializable member. Does custom serialization so event handlers do not get serialized. Serializes private data-members as well. </summary>
		Public Overrides Sub GetObjectData(info As SerializationInfo, context As StreamingContext)
			If SerializationHelper.Optimization <> SerializationOptimization.Fast Then
				Dim toAdd As IEntity2 = Nothing
				' An entity marked for deletion is written with Nothing in place of its related
				' entities, so they are not carried along with it.
				If Not Me.MarkedForDeletion Then
					toAdd = _material_
				End If
				info.AddValue("_material_", toAdd)
				' Reset so that the repair slot below can never receive the material when the
				' entity is marked for deletion.
				toAdd = Nothing
				If Not Me.MarkedForDeletion Then
					toAdd = _repair_
				End If
				info.AddValue("_repair_", toAdd)
			End If
			' The base class writes its own data after this class's entries. That covers the Fast
			' path as well.
			MyBase.GetObjectData(info, context)
		End Sub

		''' <summary> Returns true if the original value for the field with the fieldIndex passed in, read from the persistent storage was NULL, False otherwise.</summary>
		Public Function TestOriginalFieldValueForNull(fieldIndex As RepairmaterialFieldIndex) As Boolean
			Return Me.Fields(CInt(fieldIndex)).IsNull
		End Function

		''' <summary> Returns true if the current value for the field with the fieldIndex passed in represents null/not defined, False otherwise.</summary>
		Public Function TestCurrentFieldValueForNull(fieldIndex As RepairmaterialFieldIndex) As Boolean
			Return MyBase.CheckIfCurrentFieldValueIsNull(CInt(fieldIndex))
		End Function

		''' <summary> Get all relations of this entity. Used by DataAccessAdapter.RefetchEntity</summary>
		Public Overrides Function GetAllRelations() As List(Of IEntityRelation)
			Return (New RepairmaterialRelations()).GetAllRelations()
		End Function


		''' <summary>Returns a new IRelationPredicateBucket object which contains all information to relate the current Entity to a related Entity over the relation 'Repairmaterial_Material'.</summary>
		Public Overridable Function GetRelationInfoMaterial_() As IRelationPredicateBucket
			Dim bucket As IRelationPredicateBucket = New RelationPredicateBucket()
			' The predicate uses the current Material key value, not the _material_ object, so it
			' works even when no material has been loaded.
			bucket.PredicateExpression.Add(New FieldCompareValuePredicate(MaterialFields.Materialid, Nothing,ComparisonOperator.Equal, Material))
			Return bucket
		End Function

		''' <summary>Returns a new IRelationPredicateBucket object which contains all information to relate the current Entity to a related Entity over the relation 'Repairmaterial_Repair'.</summary>
		Public Overridable Function GetRelationInfoRepair_() As IRelationPredicateBucket
			Dim bucket As IRelationPredicateBucket = New RelationPredicateBucket()
			' The predicate uses the current Repair key value, so no loaded RepairEntity is
			' needed.
			bucket.PredicateExpression.Add(New FieldCompareValuePredicate(RepairFields.Repairid, Nothing,ComparisonOperator.Equal, Repair))
			Return bucket
		End Function


		''' <summary>Creates a new IEntityFields2 object with the structure of this entity. Used in the TypedView functionality. Only for framework usage.</summary>
		Protected Overridable Function CreateFields() As IEntityFields2
			Return EntityFieldsFactory.CreateEntityFieldsObject(EntityType.RepairmaterialEntity)
		End Function

		''' <summary>Creates a new IEntityFactory2 object which is singleton per Adapter instance, and is tied to this entity.</summary>
		''' <returns>IEntityFactory2 instance</returns>
		Protected Overrides Function CreateEntityFactory() As IEntityFactory2
			' The factory comes from the shared cache, not a fresh instance per call.
			Return CType(EntityFactoryCache2.GetEntityFactory(GetType(RepairmaterialEntityFactory)), IEntityFactory2)
		End Function

		''' <summary> Adds the member collections to the collections queue (m:1). Used for prefetching paths</summary>
		Protected Overrides Sub AddToMemberEntityCollectionsQueue(collectionsQueue As Queue(Of IEntityCollection2))
			' This entity has no 1:n member collections, so prefetch queue handling is left
			' entirely to the base class.
			MyBase.AddToMemberEntityCollectionsQueue(collectionsQueue)
		End Sub

		''' <summary> Gets the member collections queue from the queues of the entities (1:n). Used for prefetching paths</summary>
		Protected Overrides Sub GetFromMemberEntityCollectionsQueue(collectionsQueue As Queue(Of IEntityCollection2))
			MyBase.GetFromMemberEntityCollectionsQueue(collectionsQueue)
		End Sub

		''' <summary> Returns true if the entity has populated member entity collections</summary>
		Protected Overrides Function HasPopulatedMemberEntityCollections() As Boolean
			Return MyBase.HasPopulatedMemberEntityCollections()
		End Function

		''' <summary> Creates the member entity collections queue if this entity has related entities with a 1:n relation. (used for prefetching paths)</summary>
		Protected Overrides Sub CreateMemberEntityCollectionsQueue(collectionsQueue As Queue(Of IEntityCollection2), requiredQueue As Queue(Of Boolean))
			MyBase.CreateMemberEntityCollectionsQueue(collectionsQueue, requiredQueue)
		End Sub


		''' <summary>Creates a new ITypeDefaultValue instance to use for this entity's TypeDefault value retrieval needs</summary>
		Protected Overrides Function CreateTypeDefaultValueProvider() As ITypeDefaultValue
			Return New TypeDefaultValue()
		End Function

		''' <summary> Gets all related data objects, stored by name.</summary>
		''' <returns>Dictionary with per name the related referenced data element</returns>
		Public Overrides Function GetRelatedData() As Dictionary(Of String, Object)
			Dim toReturn As new Dictionary(Of String, Object)()

			' Both names are always present, with Nothing as the value when no related entity is
			' loaded.
			toReturn.Add("Material_", _material_)
			toReturn.Add("Repair_", _repair_)
			Return toReturn
        End Function

		Protected Overrides Sub AddInternalsToContext()
			If Not _material_ Is Nothing Then
				' Only loaded related entities join this entity's context. Nothing is created for
				' missing ones.
				_material_.ActiveContext = ActiveContext
			End If
			If Not _repair_ Is Nothing Then
				_repair_.ActiveContext = ActiveContext
			End If
		End Sub 


		''' <summary>Initializes the class members</summary>
		Protected Overridable Sub InitClassMembers()
			_material_ = Nothing
			_repair_ = Nothing
			PerformDependencyInjection()

			' Called after dependency injection, so the injected members are already in place.
			OnInitClassMembersComplete()
		End Sub

		''' <summary> Method which sets up all custom property hashtables. Is called in the static CTor.</summary>
        Private Shared Sub SetupCustomPropertyHashtables()
            Dim fieldHashtable As Dictionary(Of String, String)

            ' The entity-level dictionary stays empty. Each field gets its own empty dictionary,
            ' keyed by property name.
            _customProperties = New Dictionary(Of String, String)()
            _fieldsCustomProperties = New Dictionary(Of String, Dictionary(Of String, String))()

            fieldHashtable = Nothing


            fieldHashtable = new Dictionary(Of String, String)()
            _fieldsCustomProperties.Add("Repair", fieldHashtable)

            fieldHashtable = new Dictionary(Of String, String)()
            _fieldsCustomProperties.Add("Material", fieldHashtable)

            fieldHashtable = new Dictionary(Of String, String)()
            _fieldsCustomProperties.Add("Deliverydate", fieldHashtable)

            fieldHashtable = new Dictionary(Of String, String)()
            _fieldsCustomProperties.Add("Materialcost", fieldHashtable)

            fieldHashtable = new Dictionary(Of String, String)()
            _fieldsCustomProperties.Add("Invoicenumber", fieldHashtable)

            fieldHashtable = new Dictionary(Of String, String)()
            _fieldsCustomProperties.Add("Createtimestamp", fieldHashtable)

            fieldHashtable = new Dictionary(Of String, String)()
            _fieldsCustomProperties.Add("Updatetimestamp", fieldHashtable)

            fieldHashtable = new Dictionary(Of String, String)()
            _fieldsCustomProperties.Add("Createuser", fieldHashtable)

            fieldHashtable = new Dictionary(Of String, String)()
            _fieldsCustomProperties.Add("Updateuser", fieldHashtable)

            fieldHashtable = new Dictionary(Of String, String)()
            ' A field added to this entity needs a matching entry here, or lookups by its name in
            ' FieldsCustomProperties will fail.
            _fieldsCustomProperties.Add("Quantity", fieldHashtable)
        End Sub

		''' <summary> Removes the sync logic for member _material_</summary>
		''' <param name="signalRelatedEntity">If set to true, it will call the related entity's UnsetRelatedEntity method</param>
		''' <param name="resetFKFields">if set to true it will also reset the FK fields pointing to the related entity</param>
		Private Sub DesetupSyncMaterial_(signalRelatedEntity As Boolean, resetFKFields As Boolean)
			MyBase.PerformDesetupSyncRelatedEntity(_material_, AddressOf OnMaterial_PropertyChanged, "Material_", Relations.MaterialEntityUsingMaterial, True, signalRelatedEntity, "Repairmaterial", resetFKFields, New Integer() {CInt(RepairmaterialFieldIndex.Material)})
			_material_ = Nothing
		End Sub

		''' <summary> setups the sync logic for member _material_</summary>
		''' <param name="relatedEntity">Instance to set as the related entity of type entityType</param>
		Private Sub SetupSyncMaterial_(relatedEntity As IEntity2)
			' The previous material is unlinked first, with signalling and FK reset, before the
			' new one is stored. Otherwise the old entity would still hold this record.
			DesetupSyncMaterial_(True, True)
			_material_ = CType(relatedEntity, MaterialEntity)
			' MaterialName is passed along because it reads through to the related material's
			' Name.
			MyBase.PerformSetupSyncRelatedEntity(_material_, AddressOf OnMaterial_PropertyChanged, "Material_", Relations.MaterialEntityUsingMaterial, True, New String() {"MaterialName"})
		End Sub

		''' <summary>Handles property change events of properties in a related entity.</summary>
		''' <param name="sender"></param>
		''' <param name="e"></param>
		Private Sub OnMaterial_PropertyChanged(sender As Object, e As PropertyChangedEventArgs)
			Select Case e.PropertyName
				' A Name change on the linked material is raised here as MaterialName, so bindings
				' on this entity that show MaterialName get refreshed.
				Case "Name"
					MyBase.OnPropertyChanged("MaterialName")
					Exit Select
			End Select
		End Sub

		''' <summary> Removes the sync logic for member _repair_</summary>
		''' <param name="signalRelatedEntity">If set to true, it will call the related entity's UnsetRelatedEntity method</param>
		''' <param name="resetFKFields">if set to true it will also reset the FK fields pointing to the related entity</param>
		Private Sub DesetupSyncRepair_(signalRelatedEntity As Boolean, resetFKFields As Boolean)
			MyBase.PerformDesetupSyncRelatedEntity(_repair_, AddressOf OnRepair_PropertyChanged, "Repair_", Relations.RepairEntityUsingRepair, True, signalRelatedEntity, "Repairmaterial", resetFKFields, New Integer() {CInt(RepairmaterialFieldIndex.Repair)})
			_repair_ = Nothing
		End Sub

		''' <summary> setups the sync logic for member _repair_</summary>
		''' <param name="relatedEntity">Instance to set as the related entity of type entityType</param>
		Private Sub SetupSyncRepair_(relatedEntity As IEntity2)
			' The previous repair is unlinked before the new one is stored, the same as for
			' material.
			DesetupSyncRepair_(True, True)
			_repair_ = CType(relatedEntity, RepairEntity)
			MyBase.PerformSetupSyncRelatedEntity(_repair_, AddressOf OnRepair_PropertyChanged, "Repair_", Relations.RepairEntityUsingRepair, True, New String() {})
		End Sub

		''' <summary>Handles property change events of properties in a related entity.</summary>
		''' <param name="sender"></param>
		''' <param name="e"></param>
		Private Sub OnRepair_PropertyChanged(sender As Object, e As PropertyChangedEventArgs)
			Select Case e.PropertyName
				Case Else
					Exit Select
			End Select
		End Sub

		''' <summary> Initializes the class with empty data, as if it is a new Entity.</summary>
		''' <param name="validator">The validator object for this RepairmaterialEntity</param>
		''' <param name="fields">Fields of this entity</param>
		Protected Overridable Sub InitClassEmpty(validator As IValidator, fields As IEntityFields2)
			OnInitializing()
			' Fields must be assigned before InitClassMembers and the state check below, because
			' both read from this entity's fields.
			MyBase.Fields = fields
			MyBase.IsNew = True
			MyBase.Validator = validator
			InitClassMembers()
			If Me.Fields.State = EntityState.New Then
				' Only field sets in the New state get the creation stamp, so fields the framework
				' passes in for a stored record keep their stored Createtimestamp. IsNew was
				' forced to True just above, which is why the check reads Fields.State instead.
				' The stamp is local time from DateTime.Now, not UTC.
				Createtimestamp = DateTime.Now
			End If
			OnInitialized()
		End Sub

#Region "Class Property Declarations"
		''' <summary> Gets the ORM related metadata for this entity.</summary>
        Public Shared ReadOnly Property Relations() As RepairmaterialRelations
            Get
                ' A new relations object is built on every call. Callers get their own instance.
                Return New RepairmaterialRelations()
            End Get
        End Property

		''' <summary> The custom properties for this entity type.</summary>
        Public Shared ReadOnly Property CustomProperties() As Dictionary(Of String, String)
            Get
                Return _customProperties
            End Get
        End Property

		''' <summary> Creates a new PrefetchPathElement2 object which contains all the information to prefetch the related entities of type 'Material' for this entity.</summary>
		Public Shared ReadOnly Property PrefetchPathMaterial_() As IPrefetchPathElement2
			Get
				' A new prefetch element is built on every call, so a caller may change it without
				' affecting others.
				Return New PrefetchPathElement2(New EntityCollection(EntityFactoryCache2.GetEntityFactory(GetType(MaterialEntityFactory))), Relations.MaterialEntityUsingMaterial, CInt(EntityType.RepairmaterialEntity), CInt(EntityType.MaterialEntity), 0, Nothing, Nothing, Nothing, Nothing, "Material_", RelationType.ManyToOne)
			End Get
		End Property


		''' <summary> Creates a new PrefetchPathElement2 object which contains all the information to prefetch the related entities of type 'Repair' for this entity.</summary>
		Public Shared ReadOnly Property PrefetchPathRepair_() As IPrefetchPathElement2
			Get
				Return New PrefetchPathElement2(New EntityCollection(EntityFactoryCache2.GetEntityFactory(GetType(RepairEntityFactory))), Relations.RepairEntityUsingRepair, CInt(EntityType.RepairmaterialEntity), CInt(EntityType.RepairEntity), 0, Nothing, Nothing, Nothing, Nothing, "Repair_", RelationType.ManyToOne)
			End Get
		End Property


		''' <summary> The custom properties for this entity type.</summary>
		<Browsable(False), XmlIgnore> _
		Public Overrides ReadOnly Property CustomPropertiesOfType() As Dictionary(Of String, String)
			Get
				Return CustomProperties
			End Get
		End Property

		''' <summary> The hashtable of custom property hashtables per field for this entity</summary>
        Public Shared ReadOnly Property FieldsCustomProperties() As Dictionary(Of String, Dictionary(Of String, String))
			Get
				Return _fieldsCustomProperties
			End Get
		End Property

        ''' <summary> The hashtable of custom properties for the fields of this entity.</summary>
        <Browsable(False), XmlIgnore()> _
        Public Overrides ReadOnly Property FieldsCustomPropertiesOfType() As Dictionary(Of String, Dictionary(Of String, String))
            Get
                Return FieldsCustomProperties
            End Get
        End Property

		''' <summary> The Repair property of the Entity Repairmaterial<br/><br/></summary>
		''' <remarks>Mapped on  table field: "Repairmaterial"."Repair"<br/>Table field type characteristics (type, precision, scale, length): VarChar, 0, 0, 50<br/>Table field behavior characteristics (is nullable, is PK, is identity): false, true, false<br/></remarks>
		Public Overridable Property Repair() As String
			Get
                Return CType(Me.GetValue(CInt(RepairmaterialFieldIndex.Repair), True), String)
			End Get
            Set(value As String)
			    Me.SetValue(CInt(RepairmaterialFieldIndex.Repair), value)
			End Set
		End Property

		''' <summary> The Material property of the Entity Repairmaterial<br/><br/></summary>
		''' <remarks>Mapped on  table field: "Repairmaterial"."Material"<br/>Table field type characteristics (type, precision, scale, length): VarChar, 0, 0, 50<br/>Table field behavior characteristics (is nullable, is PK, is identity): false, true, false<br/></remarks>
		Public Overridable Property Material() As String
			Get
                Return CType(Me.GetValue(CInt(RepairmaterialFieldIndex.Material), True), String)
			End Get
            Set(value As String)
			    Me.SetValue(CInt(RepairmaterialFieldIndex.Material), value)
			End Set
		End Property

		''' <summary> The Deliverydate property of the Entity Repairmaterial<br/><br/></summary>
		''' <remarks>Mapped on  table field: "Repairmaterial"."Deliverydate"<br/>Table field type characteristics (type, precision, scale, length): TimeStamp, 0, 0, 0<br/>Table field behavior characteristics (is nullable, is PK, is identity): false, false, false<br/></remarks>
		Public Overridable Property Deliverydate() As DateTime
			Get
                Return CType(Me.GetValue(CInt(RepairmaterialFieldIndex.Deliverydate), True), DateTime)
			End Get
            Set(value As DateTime)
			    ' The column is not nullable, so a Deliverydate must be set before saving.
			    Me.SetValue(CInt(RepairmaterialFieldIndex.Deliverydate), value)
			End Set
		End Property

		''' <summary> The Materialcost property of the Entity Repairmaterial<br/><br/></summary>
		''' <remarks>Mapped on  table field: "Repairmaterial"."Materialcost"<br/>Table field type characteristics (type, precision, scale, length): VarChar, 0, 0, 50<br/>Table field behavior characteristics (is nullable, is PK, is identity): false, false, false<br/></remarks>
		Public Overridable Property Materialcost() As String
			Get
                Return CType(Me.GetValue(CInt(RepairmaterialFieldIndex.Materialcost), True), String)
			End Get
            Set(value As String)
			    ' The cost is stored as text of up to 50 characters, not as a number.
			    Me.SetValue(CInt(RepairmaterialFieldIndex.Materialcost), value)
			End Set
		End Property

		''' <summary> The Invoicenumber property of the Entity Repairmaterial<br/><br/></summary>
		''' <remarks>Mapped on  table field: "Repairmaterial"."Invoicenumber"<br/>Table field type characteristics (type, precision, scale, length): VarChar, 0, 0, 50<br/>Table field behavior characteristics (is nullable, is PK, is identity): false, false, false<br/></remarks>
		Public Overridable Property Invoicenumber() As String
			Get
                Return CType(Me.GetValue(CInt(RepairmaterialFieldIndex.Invoicenumber), True), String)
			End Get
            Set(value As String)
			    Me.SetValue(CInt(RepairmaterialFieldIndex.Invoicenumber), value)
			End Set
		End Property

		''' <summary> The Createtimestamp property of the Entity Repairmaterial<br/><br/></summary>
		''' <remarks>Mapped on  table field: "Repairmaterial"."Createtimestamp"<br/>Table field type characteristics (type, precision, scale, length): TimeStamp, 0, 0, 0<br/>Table field behavior characteristics (is nullable, is PK, is identity): false, false, false<br/></remarks>
		Public Overridable Property Createtimestamp() As DateTime
			Get
                Return CType(Me.GetValue(CInt(RepairmaterialFieldIndex.Createtimestamp), True), DateTime)
			End Get
            Set(value As DateTime)
			    Me.SetValue(CInt(RepairmaterialFieldIndex.Createtimestamp), value)
			End Set
		End Property

		''' <summary> The Updatetimestamp property of the Entity Repairmaterial<br/><br/></summary>
		''' <remarks>Mapped on  table field: "Repairmaterial"."Updatetimestamp"<br/>Table field type characteristics (type, precision, scale, length): TimeStamp, 0, 0, 0<br/>Table field behavior characteristics (is nullable, is PK, is identity): false, false, false<br/></remarks>
		Public Overridable Property Updatetimestamp() As DateTime
			Get
                Return CType(Me.GetValue(CInt(RepairmaterialFieldIndex.Updatetimestamp), True), DateTime)
			End Get
            Set(value As DateTime)
			    Me.SetValue(CInt(RepairmaterialFieldIndex.Updatetimestamp), value)
			End Set
		End Property

		''' <summary> The Createuser property of the Entity Repairmaterial<br/><br/></summary>
		''' <remarks>Mapped on  table field: "Repairmaterial"."Createuser"<br/>Table field type characteristics (type, precision, scale, length): VarChar, 0, 0, 30<br/>Table field behavior characteristics (is nullable, is PK, is identity): false, false, false<br/></remarks>
		Public Overridable Property Createuser() As String
			Get
                Return CType(Me.GetValue(CInt(RepairmaterialFieldIndex.Createuser), True), String)
			End Get
            Set(value As String)
			    ' The column holds at most 30 characters, fewer than Updateuser's 50.
			    Me.SetValue(CInt(RepairmaterialFieldIndex.Createuser), value)
			End Set
		End Property

		''' <summary> The Updateuser property of the Entity Repairmaterial<br/><br/></summary>
		''' <remarks>Mapped on  table field: "Repairmaterial"."Updateuser"<br/>Table field type characteristics (type, precision, scale, length): VarChar, 0, 0, 50<br/>Table field behavior characteristics (is nullable, is PK, is identity): false, false, false<br/></remarks>
		Public Overridable Property Updateuser() As String
			Get
                Return CType(Me.GetValue(CInt(RepairmaterialFieldIndex.Updateuser), True), String)
			End Get
            Set(value As String)
			    Me.SetValue(CInt(RepairmaterialFieldIndex.Updateuser), value)
			End Set
		End Property

		''' <summary> The Quantity property of the Entity Repairmaterial<br/><br/></summary>
		''' <remarks>Mapped on  table field: "Repairmaterial"."Quantity"<br/>Table field type characteristics (type, precision, scale, length): Numeric, 18, 4, 0<br/>Table field behavior characteristics (is nullable, is PK, is identity): false, false, false<br/></remarks>
		Public Overridable Property Quantity() As Decimal
			Get
                ' Numeric(18,4) keeps four decimals. For example 2.5 is stored as 2.5000, and at
                ' most 14 digits fit before the decimal point.
                Return CType(Me.GetValue(CInt(RepairmaterialFieldIndex.Quantity), True), Decimal)
			End Get
            Set(value As Decimal)
			    Me.SetValue(CInt(RepairmaterialFieldIndex.Quantity), value)
			End Set
		End Property


		''' <summary> Gets / sets related entity of type 'MaterialEntity' which has to be set using a fetch action earlier. If no related entity is set for this property, Nothing is returned.<br/><br/></summary>
		<Browsable(False)> _
		Public Overridable Property Material_() As MaterialEntity
			Get
				Return _material_
			End Get
			Set
				' During deserialization the link is rebuilt locally from the restored object.
				' Otherwise the change is handed to the related entity with "Repairmaterial" as
				' the field name on its side.
				If Me.IsDeserializing
					SetupSyncMaterial_(value)
				Else
					' Setting Nothing when no material is loaded does nothing. The Material key
					' field keeps its value.
					If value Is Nothing
						If Not _material_ Is Nothing Then
							_material_.UnsetRelatedEntity(Me, "Repairmaterial")
						End If
					Else
						value.SetRelatedEntity(Me, "Repairmaterial")
					End If
				End If
			End Set
		End Property
 
		''' <summary> Gets / sets related entity of type 'RepairEntity' which has to be set using a fetch action earlier. If no related entity is set for this property, Nothing is returned.<br/><br/></summary>
		<Browsable(False)> _
		Public Overridable Property Repair_() As RepairEntity
			Get
				Return _repair_
			End Get
			Set
				If Me.IsDeserializing
					SetupSyncRepair_(value)
				Else
					' Setting Nothing when no repair is loaded does nothing. The Repair key field
					' keeps its value.
					If value Is Nothing
						If Not _repair_ Is Nothing Then
							_repair_.UnsetRelatedEntity(Me, "Repairmaterial")
						End If
					Else
						value.SetRelatedEntity(Me, "Repairmaterial")
					End If
				End If
			End Set
		End Property
 
		''' <summary> Gets / sets the related constrained KEY fields Name and MaterialName. </summary>
		Public Overridable Property MaterialName() As String
			Get
                Dim _Entity As MaterialEntity = Me.Material_
				If _Entity is nothing then
					' With no material loaded, the type default for String is returned, not an
					' error.
					return CType(AlneLio.RealEstate.Data.HelperClasses.TypeDefaultValue.GetDefaultValue(GetType(System.String)), System.String)
				else
					return _Entity.Name
				end if
			End Get
			Set
                Dim _Entity As MaterialEntity = Me.Material_
				' With no material loaded, the assignment is silently dropped and nothing is
				' stored on this entity.
				if not _Entity is nothing then
					_Entity.Name = value
				End if
			End Set
		End Property



		''' <summary>Gets the hierarchy type of the instance related to the root of the hierarchy. It will return the enum value which represents the entity type of the root of the hierarchy</summary>
		<XmlIgnore(), Browsable(False)> _
		Protected Overrides ReadOnly Property LLBLGenProIsInHierarchyOfType() As InheritanceHierarchyType
			Get
				Return InheritanceHierarchyType.None
			End Get
		End Property

		''' <summary>Gets whether or not this entity is a subtype in an inheritance structure.</summary>
		<XmlIgnore(), Browsable(False)> _
		Protected Overrides ReadOnly Property LLBLGenProIsSubType() As Boolean
			Get
				Return False
			End Get
		End Property

        ''' <summary>Gets the value of the LLBLGenProEntityTypeValue field. Mainly for persistence framework use, but can be used to compare the type of two entities.</summary>
		<Browsable(False), XmlIgnore()> _
        Public Overrides ReadOnly Property LLBLGenProEntityTypeValue() As Integer
			Get
				Return CInt(EntityType.RepairmaterialEntity)
			End Get
		End Property

#End Region

#Region "RelatedEntity name constants"

		''' <summary> Member names which can be used to specify a related property in a prefetch path.</summary>
		Public NotInheritable Class MemberNames

			''' <summary>Member name Material_.</summary>
            Public Shared ReadOnly Material_ As String = "Material_"

			''' <summary>Member name Repair_.</summary>
            Public Shared ReadOnly Repair_ As String = "Repair_"

			''' <summary>
			''' Private so that MemberNames only serves as a holder of name constants and is never
			''' instantiated.
			''' </summary>
			Private Sub New() 
			End Sub
		End Class
#End Region

	End Class
End Namespace
