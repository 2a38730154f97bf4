Imports System
Imports System.Collections.Generic
Imports System.ComponentModel
Imports System.Xml.Serialization
Imports AlneLio.RealEstate.Data.FactoryClasses
Imports AlneLio.RealEstate.Data.HelperClasses
Imports AlneLio.RealEstate.Data.RelationClasses
Imports SD.LLBLGen.Pro.ORMSupportClasses
Imports System.Runtime.Serialization

Namespace EntityClasses
	''' <summary>
	''' Entity class which represents the entity 'Propertytrustee'.<br/><br/>
	''' </summary>
	<Serializable()> _
	Public Class PropertytrusteeEntity
		Inherits CommonEntityBase

#Region "Class Member Declarations"
		Private WithEvents _propertylead As PropertyleadEntity
		Private WithEvents _trustee_ As TrusteeEntity
		Private Shared _customProperties As Dictionary(Of String, String)
		Private Shared _fieldsCustomProperties As Dictionary(Of String, Dictionary(Of String, String))
#End Region

		''' <summary> Static CTor for setting up custom property hashtables. Is executed before the first instance of this entity class or derived classes are constructed. </summary>
		Shared Sub New()
			SetupCustomPropertyHashtables()
		End Sub

		''' <summary> CTor</summary>
		Public Sub New()
			MyBase.New("PropertytrusteeEntity")

			InitClassEmpty(Nothing, CreateFields())
		End Sub

		''' <summary> CTor</summary>
		''' <remarks>For framework usage.</remarks>
		Public Sub New(ByVal fields As IEntityFields2)
			MyBase.New("PropertytrusteeEntity")
			Me.SetName("PropertytrusteeEntity")

			InitClassEmpty(Nothing, fields)
		End Sub

		''' <summary> CTor</summary>
		''' <param name="validator">The custom validator object for this PropertytrusteeEntity</param>
		Public Sub New(ByVal validator As IValidator)
			MyBase.New("PropertytrusteeEntity")

			InitClassEmpty(validator, CreateFields())
		End Sub

		''' <summary> CTor</summary>
		''' <param name="trustee">PK value for Propertytrustee which data should be fetched into this Propertytrustee object</param>
		''' <param name="propertyid">PK value for Propertytrustee which data should be fetched into this Propertytrustee object</param>
		Public Sub New(ByVal trustee As System.String, ByVal propertyid As System.String)
			MyBase.New("PropertytrusteeEntity")

			InitClassEmpty(Nothing, CreateFields())
			' This only assigns the two key fields. No fetch happens here, and the instance stays
			' IsNew, as set by InitClassEmpty.
			Me.Trustee = trustee
			Me.Propertyid = propertyid
		End Sub

		''' <summary> CTor</summary>
		''' <param name="trustee">PK value for Propertytrustee which data should be fetched into this Propertytrustee object</param>
		''' <param name="propertyid">PK value for Propertytrustee which data should be fetched into this Propertytrustee object</param>
		''' <param name="validator">The custom validator object for this PropertytrusteeEntity</param>
		Public Sub New(ByVal trustee As System.String, ByVal propertyid As System.String, ByVal validator As IValidator)
			MyBase.New("PropertytrusteeEntity")

			InitClassEmpty(validator, CreateFields())
			Me.Trustee = trustee
			Me.Propertyid = propertyid
		End Sub

		''' <summary>Protected CTor for deserialization</summary>
		<EditorBrowsable(EditorBrowsableState.Never)> _
		Protected Sub New(ByVal info As SerializationInfo, ByVal context As StreamingContext)
			MyBase.New(info, context)

			' Related entities are read back only when the serializer is not in Fast mode, the
			' same condition under which GetObjectData writes them. The key names "_propertylead"
			' and "_trustee_" must match the ones GetObjectData uses.
			If(SerializationHelper.Optimization <> SerializationOptimization.Fast) Then
				_propertylead = CType(info.GetValue("_propertylead", GetType(PropertyleadEntity)), PropertyleadEntity)
				If Not (_propertylead Is Nothing) Then
					' The AfterSave subscription is not part of the serialized state, so it is
					' attached again here. Without it, saves of the restored lead would not reach
					' OnEntityAfterSave on this instance.
					AddHandler _propertylead.AfterSave, AddressOf OnEntityAfterSave
				End If
				_trustee_ = CType(info.GetValue("_trustee_", GetType(TrusteeEntity)), TrusteeEntity)
				If Not (_trustee_ Is Nothing) Then
					AddHandler _trustee_.AfterSave, AddressOf OnEntityAfterSave
				End If

				' This runs only after both related references are restored, so the fixup works on
				' a complete instance.
				Me.FixupDeserialization(FieldInfoProviderSingleton.GetInstance())
			End If
		End Sub

		''' <summary>Performs the desync setup when a FK field has been set. It will remove the entity which is related through the FK it represents from its current related entity (if any), so a new related entity can be set.</summary>
		''' <param name="fieldIndex">Index of the field which represents the FK.</param>
		Protected Overrides Sub PerformDesyncSetupFKFieldChange(ByVal fieldIndex As Integer)
			' The Trustee field is the foreign key behind the Trustee_ reference, and Propertyid
			' is the key behind Propertylead. Changing either field detaches the related entity it
			' no longer points to.
			Select Case CType(fieldIndex, PropertytrusteeFieldIndex)
				Case PropertytrusteeFieldIndex.Trustee
					' The FK fields are not reset here (False), because the field being changed is
					' that FK. Resetting it would wipe out the value just set.
					DesetupSyncTrustee_(True, False)
				Case PropertytrusteeFieldIndex.Propertyid
					DesetupSyncPropertylead(True, False)
				Case Else
					MyBase.PerformDesyncSetupFKFieldChange(fieldIndex)
			End Select
		End Sub

#Region "Private Entity Property Setters, for prefetch and related entity fetching support"
		''' <summary>Sets a related entity property directly, which means it is not added to a related entity collection.</summary>
		''' <param name="propertyName">Name of the property.</param>
		''' <param name="entity">Entity to set.</param>
		<EditorBrowsable(EditorBrowsableState.Never)> _
		Public Overrides Sub SetRelatedEntityProperty(ByVal propertyName As System.String, ByVal entity As IEntity2)
			' The names must equal the strings in MemberNames. Any other name is ignored without
			' an error.
			Select Case propertyName
				Case "Propertylead"
					Me.Propertylead = CType(entity, PropertyleadEntity)
				Case "Trustee_"
					Me.Trustee_ = CType(entity, TrusteeEntity)
			End Select
		End Sub

		''' <summary>Checks if the related entity state allows for fetching</summary>
		''' <param name="propertyName">Name of the property.</param>
		<EditorBrowsable(EditorBrowsableState.Never)> _
		Protected Overrides Function CheckOneWayRelations(ByVal propertyName As System.String) As Boolean
			Dim numExistingMembers As Integer = 0

			Select Case propertyName
				Case Nothing
					' This entity declares no one-way relations of its own, so the answer comes
					' from the base.
					Return numExistingMembers > 0 Or MyBase.CheckOneWayRelations(Nothing)
				Case Else
					Return MyBase.CheckOneWayRelations(propertyName)
			End Select
		End Function

		''' <summary>Sets a related entity property directly, which means it is not added to a related entity collection, it will be set as the entity to be used for the given foreignkey field.</summary>
		''' <param name="relatedEntity">Instance to set as the related entity</param>
		''' <param name="fieldName">Name of the field which represents the relation.</param>
		<EditorBrowsable(EditorBrowsableState.Never)> _
		Public Overrides Sub SetRelatedEntity(ByVal relatedEntity As IEntity2, ByVal fieldName As String)
			Select Case fieldName
				Case "Propertylead"
					' The reference is synced before OnRelatedEntitySet runs, so listeners see the
					' new entity already in place.
					SetupSyncPropertylead(relatedEntity)
					OnRelatedEntitySet(relatedEntity, fieldName)
				Case "Trustee_"
					SetupSyncTrustee_(relatedEntity)
					OnRelatedEntitySet(relatedEntity, fieldName)
			End Select
		End Sub

		''' <summary>Unsets a related entity directly, which means it is not removed from a related entity collection. It will unset any foreign key field value which is pointing to the related entity.</summary>
		''' <param name="relatedEntity">The related entity to unset.</param>
		''' <param name="fieldName">Name of the field which represents the relation.</param>
		''' <param name="signalRelatedEntityManyToOne">If set to true, it will call the related entity's UnsetRelatedEntity for the inverse relation, otherwise, it won't.</param>
		<EditorBrowsable(EditorBrowsableState.Never)> _
		Public Overrides Sub UnsetRelatedEntity(ByVal relatedEntity As IEntity2, ByVal fieldName As String, ByVal signalRelatedEntityManyToOne As Boolean)
			Select Case fieldName
				Case "Propertylead"
					' The related entity is not signalled (False) because it is the caller that
					' started the unset; signalling back would recurse into it. Propertyid is
					' reset (True), so the row no longer points to the removed lead.
					DesetupSyncPropertylead(False, True)
					OnRelatedEntityUnset(relatedEntity, fieldName)
				Case "Trustee_"
					DesetupSyncTrustee_(False, True)
					OnRelatedEntityUnset(relatedEntity, fieldName)
			End Select
		End Sub

#End Region

		''' <summary>Collects the entities which are depending on the instance of this Entity, i.e. entities of which the instance of this Entity is a dependent entity.</summary>
		''' <returns>A List(Of IEntity2), containing the entities depending on the instance of this Entity.</returns>
		Public Overrides Function GetDependingRelatedEntities() As List(Of IEntity2)
			' Nothing depends on this entity, so the list is always empty.
			Dim toReturn As New List(Of IEntity2)()

			Return toReturn
		End Function

		''' <summary>Collects the entities which this instance is depending on, i.e. entities of which the instance of this Entity is a dependee entity.</summary>
		''' <returns>A List(Of IEntity2), containing the entities depending on the instance of this Entity.</returns>
		Public Overrides Function GetDependentRelatedEntities() As List(Of IEntity2)
			Dim toReturn As New List(Of IEntity2)()

			' Both related entities are ones this row's foreign keys point to. Each is added only
			' when it is set, so the list holds between 0 and 2 entries.
			If Not _propertylead Is Nothing Then
				toReturn.Add(_propertylead)
			End If
			If Not _trustee_ Is Nothing Then
				toReturn.Add(_trustee_)
			End If

			Return toReturn
		End Function

		''' <summary>Collects the member entity collections which can be used to FK delete the entities related to this Entity.</summary>
		''' <returns>A List(Of IEntityCollection2)</returns>
		Public Overrides Function GetMemberEntityCollections() As List(Of IEntityCollection2)
			Dim toReturn As New List(Of IEntityCollection2)()

			Return toReturn
		End Function

		''' <summary> Gets the object data for serialization.</summary>
		Public Overrides Sub GetObjectData(ByVal info As SerializationInfo, ByVal context As StreamingContext)
			If(SerializationHelper.Optimization <> SerializationOptimization.Fast) Then
				Dim entityCollectionsThatNeedSerialization As IEntityCollection2 = Nothing
				Dim entitiesThatNeedSerialization As IEntity2 = Nothing

				' Set properties of related entity information for serialization
				entitiesThatNeedSerialization = Nothing
				entitiesThatNeedSerialization = Nothing
				' An entity marked for deletion serializes Nothing for both related entities. Its
				' deserialized copy therefore comes back with no related references.
				If Not Me.MarkedForDeletion Then
					entitiesThatNeedSerialization = _propertylead
				End If
				info.AddValue("_propertylead", entitiesThatNeedSerialization)
				entitiesThatNeedSerialization = Nothing
				If Not Me.MarkedForDeletion Then
					entitiesThatNeedSerialization = _trustee_
				End If
				info.AddValue("_trustee_", entitiesThatNeedSerialization)
			End If

			' The base data is written in both Fast and normal mode.
			MyBase.GetObjectData(info, context)
		End Sub

		''' <summary>Tests original field value for default value.</summary>
		''' <param name="fieldIndex">Fieldindex.</param>
		''' <returns>true if succeeded</returns>
		Public Function TestOriginalFieldValueForNull(ByVal fieldIndex As PropertytrusteeFieldIndex) As Boolean
			' This reads the field's IsNull flag, while the current-value test goes through
			' CheckIfCurrentFieldValueIsNull.
			Return Fields(CInt(fieldIndex)).IsNull
		End Function

		''' <summary>Tests current field value for default value.</summary>
		''' <param name="fieldIndex">Fieldindex.</param>
		''' <returns>true if succeeded</returns>
		Public Function TestCurrentFieldValueForNull(ByVal fieldIndex As PropertytrusteeFieldIndex) As Boolean
			Return CheckIfCurrentFieldValueIsNull(CInt(fieldIndex))
		End Function

		''' <summary>Gets a list of all the EntityRelation objects the type of this instance has.</summary>
		''' <returns>A list of all the EntityRelation objects the type of this instance has. Hierarchy relations are excluded.</returns>
		Public Overrides Function GetAllRelations() As List(Of IEntityRelation)
			Return New PropertytrusteeRelations().GetAllRelations()
		End Function

		''' <summary> Creates a new IRelationPredicateBucket object which contains the predicate expression and relation collection to fetch the related entity of type 'Propertylead' </summary>
		Public Overridable Function GetRelationInfoPropertylead() As IRelationPredicateBucket
			Dim toReturn As IRelationPredicateBucket = New RelationPredicateBucket()

			' The lead is located by matching its Propertyleadid to this row's Propertyid.
			toReturn.PredicateExpression.Add(New FieldCompareValuePredicate(PropertyleadFields.Propertyleadid, Nothing, ComparisonOperator.Equal, Me.Propertyid))

			Return toReturn
		End Function

		''' <summary> Creates a new IRelationPredicateBucket object which contains the predicate expression and relation collection to fetch the related entity of type 'Trustee_' </summary>
		Public Overridable Function GetRelationInfoTrustee_() As IRelationPredicateBucket
			Dim toReturn As IRelationPredicateBucket = New RelationPredicateBucket()

			' The trustee is located by matching its Propertytrusteeid to this row's Trustee
			' field.
			toReturn.PredicateExpression.Add(New FieldCompareValuePredicate(TrusteeFields.Propertytrusteeid, Nothing, ComparisonOperator.Equal, Me.Trustee))

			Return toReturn
		End Function

		Protected Overridable Function CreateFields() As IEntityFields2
			Return EntityFieldsFactory.CreateEntityFieldsObject(AlneLio.RealEstate.Data.EntityType.PropertytrusteeEntity)
		End Function

		Protected Overrides Function CreateEntityFactory() As IEntityFactory2
			Return CType(EntityFactoryCache2.GetEntityFactory(GetType(AlneLio.RealEstate.Data.FactoryClasses.PropertytrusteeEntityFactory)), IEntityFactory2)
		End Function

		''' <summary> Adds the member collections to the collectionsQueue, so they will participate in the transaction. </summary>
		Protected Overrides Sub AddToMemberEntityCollectionsQueue(ByVal collectionsQueue As Queue(Of IEntityCollection2))
			MyBase.AddToMemberEntityCollectionsQueue(collectionsQueue)

		End Sub

		''' <summary>Gets the instance based on the entityCollectionTypeToFetch value. If it's not found, throws an exception. </summary>
		Protected Overrides Sub GetFromMemberEntityCollectionsQueue(ByVal collectionsQueue As Queue(Of IEntityCollection2))
			MyBase.GetFromMemberEntityCollectionsQueue(collectionsQueue)
		End Sub

		''' <summary>Determines whether the entityCollectionTypeToFetch is present in the queue.</summary>
		Protected Overrides Function HasPopulatedMemberEntityCollections() As Boolean
			Return MyBase.HasPopulatedMemberEntityCollections()
		End Function

		''' <summary> Adds the member collections which have to be created through a queue, for recursive fetches, to the collectionQueue and requiredQueue parameters</summary>
		Protected Overrides Sub CreateMemberEntityCollectionsQueue(ByVal collectionsQueue As Queue(Of IEntityCollection2), ByVal requiredQueue As Queue(Of Boolean))
			' No member collections exist here, so nothing is added after the base entries.
			MyBase.CreateMemberEntityCollectionsQueue(collectionsQueue, requiredQueue)
			Dim toAdd As IEntityCollection2 = Nothing

		End Sub

		''' <summary> Creates the Type Default value provider for this entity</summary>
		''' <returns>ITypeDefaultValue implementing object</returns>
		Protected Overrides Function CreateTypeDefaultValueProvider() As ITypeDefaultValue
			Return New TypeDefaultValue()
		End Function

		''' <summary> Gets a list of related data of this entity</summary>
		''' <returns>Dictionary(Of String, object), with as key the name of the member holding the related data and as value the reference to this related data. If no related data is set, it returns en empty list.</returns>
		Public Overrides Function GetRelatedData() As Dictionary(Of String, Object)
			Dim toReturn As New Dictionary(Of String, Object)()
			' Both keys are always added, with Nothing as the value when no related entity is set.
			' The dictionary therefore always holds exactly two entries.
			toReturn.Add("Propertylead", _propertylead)
			toReturn.Add("Trustee_", _trustee_)
			Return toReturn
		End Function

		''' <summary> Adds internal relations to this entity holding a related entity into context, so recursive saves don't try to save the same entity twice. </summary>
		Protected Overrides Sub AddInternalsToContext()
			' Only related entities that are set join this entity's context. This lets a recursive
			' save recognise an entity it has already saved.
			If _propertylead IsNot Nothing Then
				_propertylead.ActiveContext = MyBase.ActiveContext
			End If
			If _trustee_ IsNot Nothing Then
				_trustee_.ActiveContext = MyBase.ActiveContext
			End If
		End Sub

#Region "Custom Entity code"

#End Region

#Region "Included code"

#End Region

		''' <summary> Initializes the class members</summary>
		Protected Overridable Sub InitClassMembers()
			' The references are cleared before dependency injection runs and before the
			' completion hook is called. Code in those steps therefore sees no related entities.
			_propertylead = Nothing
			_trustee_ = Nothing
			PerformDependencyInjection()
			OnInitClassMembersComplete()
		End Sub

		''' <summary> Sets up the custom property hashtables.</summary>
		Private Shared Sub SetupCustomPropertyHashtables()
			' This runs once per type from the shared constructor. The dictionaries are shared by
			' every instance and are exposed through CustomPropertiesOfType and
			' FieldsCustomPropertiesOfType.
			_customProperties = new Dictionary(Of String, String)()
			_fieldsCustomProperties = new Dictionary(Of String, Dictionary(Of String, String))()

			Dim fieldHashtable As Dictionary(Of String, String) = Nothing
			fieldHashtable = new Dictionary(Of String, String)()
			' Keys are field names and must match the property names. Dictionary.Add throws on a
			' duplicate key, which would make the type fail to initialise.
			_fieldsCustomProperties.Add("Trustee", fieldHashtable)
			fieldHashtable = new Dictionary(Of String, String)()
			_fieldsCustomProperties.Add("Propertyid", fieldHashtable)
			fieldHashtable = new Dictionary(Of String, String)()
			_fieldsCustomProperties.Add("Trustname", fieldHashtable)
			fieldHashtable = new Dictionary(Of String, String)()
			_fieldsCustomProperties.Add("Createtimestamp", fieldHashtable)
			fieldHashtable = new Dictionary(Of String, String)()
			_fieldsCustomProperties.Add("Updatetimestamp", fieldHashtable)
			fieldHashtable = new Dictionary(Of String, String)()
			_fieldsCustomProperties.Add("Updateuser", fieldHashtable)
			fieldHashtable = new Dictionary(Of String, String)()
			_fieldsCustomProperties.Add("Createuser", fieldHashtable)

		End Sub

		''' <summary> Removes the sync logic for member _propertylead</summary>
		Private Sub DesetupSyncPropertylead(ByVal signalRelatedEntity As Boolean, ByVal resetFKFields As Boolean)
			' The old reference is still needed here to detach its change handler. The field is
			' cleared only after this call.
			Me.PerformDesetupSyncRelatedEntity( _propertylead, new PropertyChangedEventHandler( AddressOf OnPropertyleadPropertyChanged ), "Propertylead", PropertytrusteeEntity.Relations.PropertyleadEntityUsingPropertyid, True, signalRelatedEntity, "Propertytrustee", resetFKFields, new Integer() { CInt(PropertytrusteeFieldIndex.Propertyid) } )
			_propertylead = Nothing
		End Sub

		''' <summary> Sets the related entity property to the entity passed in, so it's part of the graph</summary>
		''' <param name="relatedEntity">entity to set the related entity property to. If null, the related entity is disjointed from the graph.</param>
		Private Sub SetupSyncPropertylead(ByVal relatedEntity As IEntity2)
			' The previous lead is detached and its FK field reset before the new one is stored.
			' Passing Nothing therefore leaves the relation removed with Propertyid reset.
			DesetupSyncPropertylead(True, True)
			_propertylead = CType(relatedEntity, PropertyleadEntity)
			Me.PerformSetupSyncRelatedEntity( _propertylead, new PropertyChangedEventHandler( AddressOf OnPropertyleadPropertyChanged ), "Propertylead", PropertytrusteeEntity.Relations.PropertyleadEntityUsingPropertyid, True, New string() { } )
		End Sub

		''' <summary>Handles property changed events on related entities. It will set the fields corresponding to the reference properties on this entity</summary>
		''' <param name="sender">The object which raised the event.</param>
		''' <param name="e">PropertyChangedEventArgs instance containing the event data.</param>
		Private Sub OnPropertyleadPropertyChanged(ByVal sender As Object, ByVal e As System.ComponentModel.PropertyChangedEventArgs)
			' No property of the lead is mirrored into this entity, so every change event falls
			' through and is ignored.
			Select Case e.PropertyName
				Case Else
					' unhandled event/property, do nothing
			End Select
		End Sub

		''' <summary> Removes the sync logic for member _trustee_</summary>
		Private Sub DesetupSyncTrustee_(ByVal signalRelatedEntity As Boolean, ByVal resetFKFields As Boolean)
			' The FK reset touches only the Trustee field, which is the key behind Trustee_.
			Me.PerformDesetupSyncRelatedEntity( _trustee_, new PropertyChangedEventHandler( AddressOf OnTrustee_PropertyChanged ), "Trustee_", PropertytrusteeEntity.Relations.TrusteeEntityUsingTrustee, True, signalRelatedEntity, "Propertytrustee", resetFKFields, new Integer() { CInt(PropertytrusteeFieldIndex.Trustee) } )
			_trustee_ = Nothing
		End Sub

		''' <summary> Sets the related entity property to the entity passed in, so it's part of the graph</summary>
		''' <param name="relatedEntity">entity to set the related entity property to. If null, the related entity is disjointed from the graph.</param>
		Private Sub SetupSyncTrustee_(ByVal relatedEntity As IEntity2)
			' The previous trustee is detached and the Trustee field reset before the new one is
			' stored. Passing Nothing leaves the relation removed.
			DesetupSyncTrustee_(True, True)
			_trustee_ = CType(relatedEntity, TrusteeEntity)
			Me.PerformSetupSyncRelatedEntity( _trustee_, new PropertyChangedEventHandler( AddressOf OnTrustee_PropertyChanged ), "Trustee_", PropertytrusteeEntity.Relations.TrusteeEntityUsingTrustee, True, New string() { } )
		End Sub

		''' <summary>Handles property changed events on related entities. It will set the fields corresponding to the reference properties on this entity</summary>
		''' <param name="sender">The object which raised the event.</param>
		''' <param name="e">PropertyChangedEventArgs instance containing the event data.</param>
		Private Sub OnTrustee_PropertyChanged(ByVal sender As Object, ByVal e As System.ComponentModel.PropertyChangedEventArgs)
			' No property of the trustee is mirrored into this entity, so every change event falls
			' through and is ignored.
			Select Case e.PropertyName
				Case Else
					' unhandled event/property, do nothing
			End Select
		End Sub

		''' <summary> Initializes the class with empty data, as if it is a new Entity.</summary>
		''' <param name="validator">The validator object for this PropertytrusteeEntity</param>
		''' <param name="fields">Fields of this entity</param>
		Protected Overridable Sub InitClassEmpty(ByVal validator As IValidator, ByVal fields As IEntityFields2)
			OnInitializing()
			' Fields must be in place before IsNew is set and before any property setter runs.
			Me.Fields = fields
			Me.IsNew = True

			Me.Validator = validator

			' Members are initialised before Createtimestamp is assigned, so the assignment goes
			' through a fully set-up instance.
			InitClassMembers()

			' Now() is local machine time, not UTC. Only fields in the New state are stamped;
			' fields handed in another state (a fetched row) keep their stored value.
			If Me.Fields.State = EntityState.New Then
				Createtimestamp = Now()
			End If

			' OnInitialized runs last, after the creation timestamp is set.
			OnInitialized()
		End Sub

		''' <summary> The relations object holding all relations of this entity with other entity classes.</summary>
		Public Shared ReadOnly Property Relations() As RelationClasses.PropertytrusteeRelations
			Get
				' Each call returns a new relations object.
				Return New RelationClasses.PropertytrusteeRelations()
			End Get
		End Property

		''' <summary> The custom properties for this entity type.</summary>
		Public Shared ReadOnly Property CustomProperties() As Dictionary(Of String, String)
			Get
				Return _customProperties
			End Get
		End Property

		''' <summary> Returns a PrefetchPathElement2 object, which represents an element in a tree of elements to indicate which elements have to be prefetched in a fetch action of this entity. </summary>
		Public Shared ReadOnly Property PrefetchPathPropertylead() As IPrefetchPathElement2
			Get
				' Each call builds a new path element with a new empty collection. Callers can
				' therefore change the element without affecting other prefetch paths. The element
				' fetches leads many-to-one via Propertyid.
				Return New PrefetchPathElement2(New EntityCollection(EntityFactoryCache2.GetEntityFactory(GetType(PropertyleadEntityFactory))), PropertytrusteeEntity.Relations.PropertyleadEntityUsingPropertyid, CType(AlneLio.RealEstate.Data.EntityType.PropertytrusteeEntity, Integer), CType(AlneLio.RealEstate.Data.EntityType.PropertyleadEntity, Integer), 0, Nothing, Nothing, Nothing, Nothing, "Propertylead", SD.LLBLGen.Pro.ORMSupportClasses.RelationType.ManyToOne)
			End Get
		End Property

		''' <summary> Returns a PrefetchPathElement2 object, which represents an element in a tree of elements to indicate which elements have to be prefetched in a fetch action of this entity. </summary>
		Public Shared ReadOnly Property PrefetchPathTrustee_() As IPrefetchPathElement2
			Get
				' Each call builds a new path element with a new empty collection. The element
				' fetches trustees many-to-one via the Trustee field.
				Return New PrefetchPathElement2(New EntityCollection(EntityFactoryCache2.GetEntityFactory(GetType(TrusteeEntityFactory))), PropertytrusteeEntity.Relations.TrusteeEntityUsingTrustee, CType(AlneLio.RealEstate.Data.EntityType.PropertytrusteeEntity, Integer), CType(AlneLio.RealEstate.Data.EntityType.TrusteeEntity, Integer), 0, Nothing, Nothing, Nothing, Nothing, "Trustee_", SD.LLBLGen.Pro.ORMSupportClasses.RelationType.ManyToOne)
			End Get
		End Property

		''' <summary> The custom properties for this entity instance.</summary>
		<Browsable(False), XmlIgnore()> _
		Public Overrides ReadOnly Property CustomPropertiesOfType() As Dictionary(Of String, String)
			Get
				' The instance-level view returns the same shared dictionary, not a copy.
				Return PropertytrusteeEntity.CustomProperties
			End Get
		End Property

		''' <summary> The custom properties for the type of this entity instance.</summary>
		Public Shared ReadOnly Property FieldsCustomProperties() As Dictionary(Of String, Dictionary(Of String, String))
			Get
				Return _fieldsCustomProperties
			End Get
		End Property

		''' <summary> The custom properties for the fields of this entity instance.</summary>
		<XmlIgnore(), Browsable(False)> _
		Public Overrides ReadOnly Property FieldsCustomPropertiesOfType() As Dictionary(Of String, Dictionary(Of String, String))
			Get
				Return PropertytrusteeEntity.FieldsCustomProperties
			End Get
		End Property

		''' <summary> The Trustee property of the Entity Propertytrustee<br/><br/></summary>
		''' <remarks>Mapped on  table field: "PROPERTYTRUSTEE"."TRUSTEE".<br/>Table field type characteristics (type, precision, scale, length): VarChar, 32767, 0, 8.<br/>Table field behaviors (is nullable, is PK, is identity): false, true, false</remarks>
		Public Overridable Property Trustee() As System.String
			Get
				Return CType(GetValue(PropertytrusteeFieldIndex.Trustee, True), System.String)
			End Get
			Set(ByVal value As System.String)
				' Trustee is part of the primary key and is limited to 8 characters in the mapped
				' column.
				SetValue(PropertytrusteeFieldIndex.Trustee, value)
			End Set
		End Property

		''' <summary> The Propertyid property of the Entity Propertytrustee<br/><br/></summary>
		''' <remarks>Mapped on  table field: "PROPERTYTRUSTEE"."PROPERTYID".<br/>Table field type characteristics (type, precision, scale, length): VarChar, 32767, 0, 50.<br/>Table field behaviors (is nullable, is PK, is identity): false, true, false</remarks>
		Public Overridable Property Propertyid() As System.String
			Get
				Return CType(GetValue(PropertytrusteeFieldIndex.Propertyid, True), System.String)
			End Get
			Set(ByVal value As System.String)
				' Propertyid is part of the primary key and is limited to 50 characters in the
				' mapped column.
				SetValue(PropertytrusteeFieldIndex.Propertyid, value)
			End Set
		End Property

		''' <summary> The Trustname property of the Entity Propertytrustee<br/><br/></summary>
		''' <remarks>Mapped on  table field: "PROPERTYTRUSTEE"."TRUSTNAME".<br/>Table field type characteristics (type, precision, scale, length): VarChar, 32767, 0, 500.<br/>Table field behaviors (is nullable, is PK, is identity): true, false, false</remarks>
		Public Overridable Property Trustname() As System.String
			Get
				Return CType(GetValue(PropertytrusteeFieldIndex.Trustname, True), System.String)
			End Get
			Set(ByVal value As System.String)
				SetValue(PropertytrusteeFieldIndex.Trustname, value)
			End Set
		End Property

		''' <summary> The Createtimestamp property of the Entity Propertytrustee<br/><br/></summary>
		''' <remarks>Mapped on  table field: "PROPERTYTRUSTEE"."CREATETIMESTAMP".<br/>Table field type characteristics (type, precision, scale, length): Timestamp, 32767, 8, 0.<br/>Table field behaviors (is nullable, is PK, is identity): true, false, false</remarks>
		Public Overridable Property Createtimestamp() As System.DateTime
			Get
				' The getter casts the stored value to DateTime.
				Return CType(GetValue(PropertytrusteeFieldIndex.Createtimestamp, True), System.DateTime)
			End Get
			Set(ByVal value As System.DateTime)
				SetValue(PropertytrusteeFieldIndex.Createtimestamp, value)
			End Set
		End Property

		''' <summary> The Updatetimestamp property of the Entity Propertytrustee<br/><br/></summary>
		''' <remarks>Mapped on  table field: "PROPERTYTRUSTEE"."UPDATETIMESTAMP".<br/>Table field type characteristics (type, precision, scale, length): Timestamp, 32767, 8, 0.<br/>Table field behaviors (is nullable, is PK, is identity): true, false, false</remarks>
		Public Overridable Property Updatetimestamp() As System.DateTime
			Get
				Return CType(GetValue(PropertytrusteeFieldIndex.Updatetimestamp, True), System.DateTime)
			End Get
			Set(ByVal value As System.DateTime)
				SetValue(PropertytrusteeFieldIndex.Updatetimestamp, value)
			End Set
		End Property

		''' <summary> The Updateuser property of the Entity Propertytrustee<br/><br/></summary>
		''' <remarks>Mapped on  table field: "PROPERTYTRUSTEE"."UPDATEUSER".<br/>Table field type characteristics (type, precision, scale, length): VarChar, 32767, 0, 50.<br/>Table field behaviors (is nullable, is PK, is identity): true, false, false</remarks>
		Public Overridable Property Updateuser() As System.String
			Get
				Return CType(GetValue(PropertytrusteeFieldIndex.Updateuser, True), System.String)
			End Get
			Set(ByVal value As System.String)
				SetValue(PropertytrusteeFieldIndex.Updateuser, value)
			End Set
		End Property

		''' <summary> The Createuser property of the Entity Propertytrustee<br/><br/></summary>
		''' <remarks>Mapped on  table field: "PROPERTYTRUSTEE"."CREATEUSER".<br/>Table field type characteristics (type, precision, scale, length): VarChar, 32767, 0, 50.<br/>Table field behaviors (is nullable, is PK, is identity): true, false, false</remarks>
		Public Overridable Property Createuser() As System.String
			Get
				Return CType(GetValue(PropertytrusteeFieldIndex.Createuser, True), System.String)
			End Get
			Set(ByVal value As System.String)
				SetValue(PropertytrusteeFieldIndex.Createuser, value)
			End Set
		End Property

		''' <summary> Gets/sets related entity of type 'PropertyleadEntity' which has a to-one relation to the current entity. </summary>
		<Browsable(False)> _
		Public Overridable Property Propertylead() As PropertyleadEntity
			Get
				Return _propertylead
			End Get
			Set(ByVal value As PropertyleadEntity)
				' During deserialization the reference is wired locally through
				' SetupSyncPropertylead. In all other cases the change is routed through the
				' lead's own SetRelatedEntity or UnsetRelatedEntity under the name
				' "Propertytrustee", so both sides of the relation change together.
				If Me.IsDeserializing Then
					SetupSyncPropertylead(value)
				Else
					If value Is Nothing Then
						' Setting Nothing when no lead is set does nothing.
						If Not _propertylead Is Nothing Then
							_propertylead.UnsetRelatedEntity(Me, "Propertytrustee")
						End If
					Else
						value.SetRelatedEntity(Me, "Propertytrustee")
					End If
				End If
			End Set
		End Property

		''' <summary> Gets/sets related entity of type 'TrusteeEntity' which has a to-one relation to the current entity. </summary>
		<Browsable(False)> _
		Public Overridable Property Trustee_() As TrusteeEntity
			Get
				Return _trustee_
			End Get
			Set(ByVal value As TrusteeEntity)
				' During deserialization the reference is wired locally through SetupSyncTrustee_.
				' In all other cases the change is routed through the trustee under the name
				' "Propertytrustee", so both sides of the relation change together.
				If Me.IsDeserializing Then
					SetupSyncTrustee_(value)
				Else
					If value Is Nothing Then
						' Setting Nothing when no trustee is set does nothing.
						If Not _trustee_ Is Nothing Then
							_trustee_.UnsetRelatedEntity(Me, "Propertytrustee")
						End If
					Else
						value.SetRelatedEntity(Me, "Propertytrustee")
					End If
				End If
			End Set
		End Property

		''' <summary>Gets the InheritanceHierarchyType for this instance. It will always return a predefined value.</summary>
		<Browsable(False), XmlIgnore()> _
		Protected Overrides ReadOnly Property LLBLGenProIsInHierarchyOfType() As InheritanceHierarchyType
			Get
				' The entity is not part of an inheritance hierarchy, so the type code below is
				' always that of PropertytrusteeEntity.
				Return InheritanceHierarchyType.None
			End Get
		End Property

		''' <summary>Gets the current instance is a subtype or not. It will always return a predefined value.</summary>
		<XmlIgnore(), Browsable(False)> _
		Protected Overrides ReadOnly Property LLBLGenProIsSubType() As Boolean
			Get
				Return False
			End Get
		End Property

		''' <summary>Gets the actually used entity type code for this instance. If the instance isn't part of a hierarchy, it will return the value of LLBLGenProEntityTypeValue. </summary>
		<Browsable(False), XmlIgnore()> _
		Public Overrides ReadOnly Property LLBLGenProEntityTypeValue() As Integer
			Get
				Return CType(AlneLio.RealEstate.Data.EntityType.PropertytrusteeEntity, Integer)
			End Get
		End Property

#Region "Custom Entity Properties code"

#End Region

#Region "Included Entity Properties code"

#End Region

		''' <summary>
		''' These strings must match the names used in SetRelatedEntityProperty, SetRelatedEntity,
		''' UnsetRelatedEntity, GetRelatedData and the prefetch paths. Renaming one without the
		''' others breaks relation wiring silently.
		''' </summary>
		Public NotInheritable Class MemberNames
			Public Shared ReadOnly Propertylead As String = "Propertylead"
			Public Shared ReadOnly Trustee_ As String = "Trustee_"
			''' <summary>
			''' The private constructor prevents instances, because only the shared fields are used.
			''' </summary>
			Private Sub New()
			End Sub
		End Class
	End Class
End Namespace
