Imports System
Imports System.ComponentModel
Imports System.Collections
Imports System.Collections.Generic
Imports System.Runtime.Serialization
Imports System.Xml.Serialization

Imports SD.LLBLGen.Pro.ORMSupportClasses
Imports AlneLio.RealEstate.Data.HelperClasses
Imports AlneLio.RealEstate.Data.FactoryClasses
Imports AlneLio.RealEstate.Data.RelationClasses

Namespace EntityClasses
	''' <summary>Entity class which represents the entity 'Doorknockerschedule'.<br/><br/></summary>
	<Serializable()> _
	Public Class DoorknockerscheduleEntity
		Inherits CommonEntityBase

#Region "Class Member Declarations"
		''' <summary>
		''' These are declared WithEvents so handlers can be attached. The deserialization
		''' constructor attaches AfterSave to them.
		''' </summary>
		Private WithEvents _doorknocker_ As DoorknockerEntity
		Private WithEvents _propertylead As PropertyleadEntity
		''' <summary>
		''' These are filled once by the shared constructor and returned directly to callers. They
		''' are shared by every instance.
		''' </summary>
		Private Shared _customProperties As Dictionary(Of String, String)
		Private Shared _fieldsCustomProperties As Dictionary(Of String, Dictionary(Of String, String))
#End Region

#Region "Class Constants"
		''' <summary>MemberNames class for referring member names and related member names</summary>
		Public NotInheritable Class MemberNames
			''' <summary>Member name Doorknocker_</summary>
			Public Shared ReadOnly Doorknocker_ As String = "Doorknocker_"
			''' <summary>Member name Propertylead</summary>
			Public Shared ReadOnly Propertylead As String = "Propertylead"

			''' <summary>
			''' The private constructor keeps MemberNames from being instantiated. It only holds
			''' shared names.
			''' </summary>
			Private Sub New()
			End Sub
		End Class
#End Region 'Class Constants

		''' <summary> Static CTor for setting up custom property hashtables. Is executed before the first instance creation of this entity class or derived classes.</summary>
		Shared Sub New()
			' This runs once per AppDomain, before the first instance or shared member is used.
			' The shared dictionaries are then filled before any read.
			SetupCustomPropertyHashtables()
		End Sub

		''' <summary>CTor</summary>
		Public Sub New()
			MyBase.New("DoorknockerscheduleEntity")

			InitClassEmpty(Nothing, CreateFields())
		End Sub

		''' <summary>CTor</summary>
		''' <param name="fields">Fields object to set as the fields for this entity.</param>
		Public Sub New(ByVal fields As IEntityFields2)
			MyBase.New("DoorknockerscheduleEntity")
			SetName("DoorknockerscheduleEntity")
			InitClassEmpty(Nothing, fields)
		End Sub

		''' <summary>CTor</summary>
		''' <param name="validator">The custom validator object for this DoorknockerscheduleEntity</param>
		Public Sub New(ByVal validator As IValidator)
			MyBase.New("DoorknockerscheduleEntity")

			InitClassEmpty(validator, CreateFields())
		End Sub

		''' <summary>CTor</summary>
		''' <param name="scheduleid">PK value for Doorknockerschedule which data should be fetched into this Doorknockerschedule object</param>
		Public Sub New(ByVal scheduleid As String)
			MyBase.New("DoorknockerscheduleEntity")

			InitClassEmpty(Nothing, CreateFields())
			' This must come after InitClassEmpty, which has already stored a new Guid key. If the
			' order were reversed, the key passed in would be replaced. The shown code only
			' assigns the key and fetches nothing.
			Me.Scheduleid = scheduleid
		End Sub

		''' <summary>CTor</summary>
		''' <param name="scheduleid">PK value for Doorknockerschedule which data should be fetched into this Doorknockerschedule object</param>
		''' <param name="validator">The custom validator object for this DoorknockerscheduleEntity</param>
		Public Sub New(ByVal scheduleid As String, ByVal validator As IValidator)
			MyBase.New("DoorknockerscheduleEntity")

			InitClassEmpty(validator, CreateFields())
			' This must come after InitClassEmpty for the same reason as the single-argument
			' constructor. Otherwise the generated Guid would replace the key passed in.
			Me.Scheduleid = scheduleid
		End Sub

		''' <summary>Private CTor for deserialization</summary>
		<EditorBrowsable(EditorBrowsableState.Never)> _
		Protected Sub New(ByVal info As SerializationInfo, ByVal context As StreamingContext)
			MyBase.New(info, context)
			' In Fast mode no related entity is read back here, because GetObjectData writes none
			' in that mode. Both methods must use the same keys: "_doorknocker_" and
			' "_propertylead".
			If SerializationHelper.Optimization = SerializationOptimization.Fast Then
				Return
			End If
			_doorknocker_ = CType(info.GetValue("_doorknocker_", GetType(DoorknockerEntity)), DoorknockerEntity)
			If Not _doorknocker_ Is Nothing Then
				' Event handlers are not serialized, so the AfterSave subscription is attached
				' again for every related entity restored here.
				AddHandler _doorknocker_.AfterSave, AddressOf OnEntityAfterSave
			End If
			_propertylead = CType(info.GetValue("_propertylead", GetType(PropertyleadEntity)), PropertyleadEntity)
			If Not _propertylead Is Nothing Then
				AddHandler _propertylead.AfterSave, AddressOf OnEntityAfterSave
			End If
			' This runs only after both related members are restored, so the fixup sees the
			' complete graph.
			MyBase.FixupDeserialization(FieldInfoProviderSingleton.GetInstance())
		End Sub


		''' <summary>Performs the desync setup when a FK field is changed. Dispatches the field index 'fieldIndex' to the appropriate desync method.</summary>
		''' <param name="fieldIndex">Index of the field which value is changed.</param>
		''' <remarks>Will set the sync status of members dependent on field's value.</remarks>
		Protected Overrides Sub PerformDesyncSetupFKFieldChange(ByVal fieldIndex As Integer)
			' Indexes 1 and 2 are the foreign-key fields Doorknocker and Property. Changing either
			' one drops the cached related entity and signals it. The FK value itself is not
			' reset, so the newly set value stays.
			Select Case fieldIndex
				Case 1
					' True signals the old Doorknocker entity that it is unset. False keeps the FK
					' field that was just changed.
					DesetupSyncDoorknocker_(True, False)
				Case 2
					DesetupSyncPropertylead(True, False)
				Case Else
					MyBase.PerformDesyncSetupFKFieldChange(fieldIndex)
			End Select
		End Sub


		''' <summary>Sets the related entity property to the entity specified. For use in the related entity property regeneration mechanism.</summary>
		''' <param name="entity">Entity to set as an related entity</param>
		''' <param name="propertyName">Name of the property where the entity should be referenced as</param>
		''' <remarks>Don't use this method directly, but navigate to the related entity using the related entity's property.</remarks>
		<EditorBrowsable(EditorBrowsableState.Never)> _
		Public Overrides Sub SetRelatedEntityProperty(ByVal propertyName As String, ByVal entity As IEntity2)
			' Any other name is ignored without error.
			Select Case propertyName
				Case "Doorknocker_"
					Me.Doorknocker_ = CType(entity, DoorknockerEntity)
				Case "Propertylead"
					Me.Propertylead = CType(entity, PropertyleadEntity)
			End Select
		End Sub

		''' <summary>Checks the one way relations to see whether the passed related entity is a related entity of this entity through a one way relation. If not, a break down is tried so it has the right value.</summary>
		''' <param name="propertyName">Property on which we're trying to break down the relation</param>
		''' <returns>true if setting related entity away from passed relatedEntityProperty succeeded or there was no up set related entity set, false if there was an up related entity and this one couldn't be set to null.</returns>
		<EditorBrowsable(EditorBrowsableState.Never)> _
		Protected Overrides Function CheckOneWayRelations(ByVal propertyName As String) As Boolean
			Dim numberOfOneWayRelations As Integer = 0
			Select Case propertyName
				Case Nothing
					' No one-way relations are declared, so the count stays 0 and the result is
					' whatever the base class returns.
					Return ((numberOfOneWayRelations > 0) Or MyBase.CheckOneWayRelations(CType(Nothing, String)))
				Case Else
					Return MyBase.CheckOneWayRelations(propertyName)
			End Select
		End Function


		''' <summary>Sets up the synchronization logic for member _doorknocker_ changing from relatedEntity.</summary>
		''' <param name="relatedEntity">Related entity, maybe null, to set the member var to.</param>
		<EditorBrowsable(EditorBrowsableState.Never)> _
		Public Overrides Sub SetRelatedEntity(ByVal relatedEntity As IEntity2, ByVal fieldName As String)
			' Any other field name is ignored, and OnRelatedEntitySet is not raised for it.
			Select Case fieldName
				Case "Doorknocker_"
					SetupSyncDoorknocker_(relatedEntity)
					OnRelatedEntitySet(relatedEntity, fieldName)
				Case "Propertylead"
					SetupSyncPropertylead(relatedEntity)
					OnRelatedEntitySet(relatedEntity, fieldName)
				Case Else
			End Select
		End Sub

		''' <summary>Removes the sync logic for member _doorknocker_ changing from relatedEntity.</summary>
		''' <param name="relatedEntity">Related entity, maybe null, to reset the member var to.</param>
		''' <param name="signalRelatedEntityManyToOne">bool which is passed for the related entity's many-to-one fields, forwarded to related entity.DesetupSync()</param>
		<EditorBrowsable(EditorBrowsableState.Never)> _
		Public Overrides Sub UnsetRelatedEntity(ByVal relatedEntity As IEntity2, ByVal fieldName As String, ByVal signalRelatedEntityManyToOne As Boolean)
			Select Case fieldName
				Case "Doorknocker_"
					' The related side started this unset, so it is not signalled back. The
					' Doorknocker FK field is reset.
					DesetupSyncDoorknocker_(False, True)
					OnRelatedEntityUnset(relatedEntity, fieldName)
				Case "Propertylead"
					DesetupSyncPropertylead(False, True)
					OnRelatedEntityUnset(relatedEntity, fieldName)
				Case Else
			End Select
		End Sub

		''' <summary>Gets a list of all entities of an depending relation set which are depending on this entity. In general, all entities of the type Doorknockerschedule will be returned</summary>
		''' <returns>List with entities of an depending relation</returns>
		Public Overrides Function GetDependingRelatedEntities() As List(Of IEntity2)
			' No entity depends on a schedule, so this list is always empty.
			Dim toReturn As List(Of IEntity2) = New List(Of IEntity2)()
			Return toReturn
		End Function

		''' <summary>Gets a list of all entities of an dependent relation set which this entity is depending on. In general, all entities of the type Doorknocker, Propertylead will be returned</summary>
		''' <returns>List with entities of an dependent relation</returns>
		Public Overrides Function GetDependentRelatedEntities() As List(Of IEntity2)
			' Only related entities that are actually loaded are returned. An unset relation adds
			' nothing, so the list holds 0 to 2 items.
			Dim toReturn As List(Of IEntity2) = New List(Of IEntity2)()
			If Not _doorknocker_ Is Nothing Then
				toReturn.Add(_doorknocker_)
			End If
			If Not _propertylead Is Nothing Then
				toReturn.Add(_propertylead)
			End If

			Return toReturn
		End Function

		''' <summary>Gets a list of all entity collections stored as member variables in this entity. In general these are the related collections, but if there's a relation 1:1 then it's the related entity.</summary>
		''' <returns>List with iEntityCollection2 objects, which are entity collections stored as member variables.</returns>
		Public Overrides Function GetMemberEntityCollections() As List(Of IEntityCollection2)
			' This entity holds no entity collections, so this list is always empty.
			Dim toReturn As List(Of IEntityCollection2) = New List(Of IEntityCollection2)()

			Return toReturn
		End Function

		''' <summary>ISerializable member. Does custom serialization so event handlers do not get serialized.</summary>
		''' <param name="info">The info.</param>
		''' <param name="context">The context.</param>
		Public Overrides Sub GetObjectData(ByVal info As SerializationInfo, ByVal context As StreamingContext)
			If SerializationHelper.Optimization <> SerializationOptimization.Fast Then
				Dim relatedEntityValue As IEntity2 = Nothing
				relatedEntityValue = Nothing
				' An entity marked for deletion is serialized with Nothing in place of its related
				' entities. After deserialization it therefore has no Doorknocker_ or
				' Propertylead.
				If Not MarkedForDeletion Then
					relatedEntityValue = _doorknocker_
				End If
				info.AddValue("_doorknocker_", relatedEntityValue)
				relatedEntityValue = Nothing
				If Not MarkedForDeletion Then
					relatedEntityValue = _propertylead
				End If
				info.AddValue("_propertylead", relatedEntityValue)
			End If
			MyBase.GetObjectData(info, context)
		End Sub

		''' <summary>Returns true if the original value for the field with the fieldIndex passed in, read from the persistent storage was NULL, False otherwise.</summary>
		''' <param name="fieldIndex">Index of the field to test if that field was NULL in the persistent storage</param>
		''' <returns>true if the field with the passed in index was NULL in the persistent storage, False otherwise</returns>
		Public Function TestOriginalFieldValueForNull(ByVal fieldIndex As DoorknockerscheduleFieldIndex) As Boolean
			' This reads IsNull on the stored field, which reflects the value loaded from storage
			' rather than the current one.
			Return MyBase.Fields(CInt(fieldIndex)).IsNull
		End Function

		''' <summary>Returns true if the current value for the field with the fieldIndex passed in represents null/not defined, False otherwise.</summary>
		''' <param name="fieldIndex">Index of the field to test if its currentvalue is null/undefined</param>
		''' <returns>true if the field's value isn't defined yet, False otherwise</returns>
		Public Function TestCurrentFieldValueForNull(ByVal fieldIndex As DoorknockerscheduleFieldIndex) As Boolean
			' This asks the base class about the current value, which can be undefined on a new
			' entity even when the stored original was not NULL.
			Return MyBase.CheckIfCurrentFieldValueIsNull(CInt(fieldIndex))
		End Function

		''' <summary>Gets all relations of the DoorknockerscheduleEntity.</summary>
		''' <returns>A list of all relations</returns>
		Public Overrides Function GetAllRelations() As List(Of IEntityRelation)
			Return New DoorknockerscheduleRelations().GetAllRelations()
		End Function

		''' <summary>Returns a new IRelationPredicateBucket object which contains the filter to fetch the related entity of type 'Doorknocker' to this entity.</summary>
		''' <returns></returns>
		Public Overridable Function GetRelationInfoDoorknocker_() As IRelationPredicateBucket
			Dim bucket As IRelationPredicateBucket = New RelationPredicateBucket()
			' The filter compares the related key Doorknockerid with this entity's Doorknocker FK
			' value. If that FK is not set, Nothing is the value compared.
			bucket.PredicateExpression.Add(New FieldCompareValuePredicate(DoorknockerFields.Doorknockerid, Nothing, ComparisonOperator.Equal, Me.Doorknocker))
			Return bucket
		End Function

		''' <summary>Returns a new IRelationPredicateBucket object which contains the filter to fetch the related entity of type 'Propertylead' to this entity.</summary>
		''' <returns></returns>
		Public Overridable Function GetRelationInfoPropertylead() As IRelationPredicateBucket
			Dim bucket As IRelationPredicateBucket = New RelationPredicateBucket()
			' The FK for the lead is the field named Property, not Propertylead. Propertyleadid is
			' compared against that value.
			bucket.PredicateExpression.Add(New FieldCompareValuePredicate(PropertyleadFields.Propertyleadid, Nothing, ComparisonOperator.Equal, Me.[Property]))
			Return bucket
		End Function

		''' <summary>Creates entity fields object for this entity. Used in constructor to setup this entity in a polymorphic scenario.</summary>
		Protected Overridable Function CreateFields() As IEntityFields2
			Return EntityFieldsFactory.CreateEntityFieldsObject(EntityType.DoorknockerscheduleEntity)
		End Function

		''' <summary>Creates a new instance of the factory related to this entity</summary>
		Protected Overrides Function CreateEntityFactory() As IEntityFactory2
			Return EntityFactoryCache2.GetEntityFactory(GetType(DoorknockerscheduleEntityFactory))
		End Function

		''' <summary>Adds the member collections to the collections queue (base first)</summary>
		''' <param name="collectionsQueue">The collections queue.</param>
		Protected Overrides Sub AddToMemberEntityCollectionsQueue(ByVal collectionsQueue As Queue(Of IEntityCollection2))
			' There are no member collections of its own, so only the base class adds to the
			' queue.
			MyBase.AddToMemberEntityCollectionsQueue(collectionsQueue)
		End Sub

		''' <summary>Gets the member collections queue from the queue (base first)</summary>
		''' <param name="collectionsQueue">The collections queue.</param>
		Protected Overrides Sub GetFromMemberEntityCollectionsQueue(ByVal collectionsQueue As Queue(Of IEntityCollection2))
			MyBase.GetFromMemberEntityCollectionsQueue(collectionsQueue)
		End Sub

		''' <summary>Determines whether the entity has populated member collections</summary>
		''' <returns>true if the entity has populated member collections.</returns>
		Protected Overrides Function HasPopulatedMemberEntityCollections() As Boolean
			Return MyBase.HasPopulatedMemberEntityCollections()
		End Function

		''' <summary>Creates the member entity collections queue.</summary>
		''' <param name="collectionsQueue">The collections queue.</param>
		''' <param name="requiredQueue">The required queue.</param>
		Protected Overrides Sub CreateMemberEntityCollectionsQueue(ByVal collectionsQueue As Queue(Of IEntityCollection2), ByVal requiredQueue As Queue(Of Boolean))
			MyBase.CreateMemberEntityCollectionsQueue(collectionsQueue, requiredQueue)
		End Sub

		''' <summary>Creates the ITypeDefaultValue instance used to provide default values for value types which aren't of type nullable(of T)</summary>
		''' <returns></returns>
		Protected Overrides Function CreateTypeDefaultValueProvider() As ITypeDefaultValue
			' This supplies the defaults returned for non-nullable value fields, such as Status,
			' Label and the dates, when they are read while unset.
			Return New TypeDefaultValue()
		End Function

		''' <summary>Gets all related data objects, stored by name. The name is the field name mapped onto the relation for that particular data element.</summary>
		''' <returns>Dictionary with per name the related referenced data element, which can be an entity collection or an entity or null</returns>
		Public Overrides Function GetRelatedData() As Dictionary(Of String, Object)
			Dim toReturn As New Dictionary(Of String, Object)()
			' Both keys are always present, even when their value is Nothing. They match the names
			' SetRelatedEntityProperty and SetRelatedEntity accept.
			toReturn.Add("Doorknocker_", _doorknocker_)
			toReturn.Add("Propertylead", _propertylead)
			Return toReturn
		End Function

		''' <summary>Adds the internals to the active context.</summary>
		Protected Overrides Sub AddInternalsToContext()
			' Related entities that are loaded are moved into this entity's context, so they are
			' tracked together. Unloaded ones are skipped.
			If Not _doorknocker_ Is Nothing Then
				_doorknocker_.ActiveContext = MyBase.ActiveContext
			End If
			If Not _propertylead Is Nothing Then
				_propertylead.ActiveContext = MyBase.ActiveContext
			End If
		End Sub

		''' <summary>Initializes the class members</summary>
		Protected Overridable Sub InitClassMembers()
			' Both related members start empty before dependency injection runs. This way injected
			' code never sees a stale reference.
			_doorknocker_ = Nothing
			_propertylead = Nothing
			PerformDependencyInjection()
			OnInitClassMembersComplete()
		End Sub

		''' <summary>Initializes the hashtables for the entity type and entity field custom properties.</summary>
		Private Shared Sub SetupCustomPropertyHashtables()
			' Each field gets its own empty dictionary, so a lookup by any field name in the list
			' succeeds. The keys must match the property names exactly, or that lookup throws
			' KeyNotFoundException.
			_customProperties = New Dictionary(Of String, String)()
			_fieldsCustomProperties = New Dictionary(Of String, Dictionary(Of String, String))()

			Dim fieldHashtable As Dictionary(Of String, String) = Nothing
			fieldHashtable = New Dictionary(Of String, String)()
			_fieldsCustomProperties.Add("Scheduleid", fieldHashtable)
			fieldHashtable = New Dictionary(Of String, String)()
			_fieldsCustomProperties.Add("Doorknocker", fieldHashtable)
			fieldHashtable = New Dictionary(Of String, String)()
			_fieldsCustomProperties.Add("Property", fieldHashtable)
			fieldHashtable = New Dictionary(Of String, String)()
			_fieldsCustomProperties.Add("Subject", fieldHashtable)
			fieldHashtable = New Dictionary(Of String, String)()
			_fieldsCustomProperties.Add("Scheduledate", fieldHashtable)
			fieldHashtable = New Dictionary(Of String, String)()
			_fieldsCustomProperties.Add("Updatetimestamp", fieldHashtable)
			fieldHashtable = New Dictionary(Of String, String)()
			_fieldsCustomProperties.Add("Createtimestamp", fieldHashtable)
			fieldHashtable = New Dictionary(Of String, String)()
			_fieldsCustomProperties.Add("Createuser", fieldHashtable)
			fieldHashtable = New Dictionary(Of String, String)()
			_fieldsCustomProperties.Add("Updateuser", fieldHashtable)
			fieldHashtable = New Dictionary(Of String, String)()
			_fieldsCustomProperties.Add("Status", fieldHashtable)
			fieldHashtable = New Dictionary(Of String, String)()
			_fieldsCustomProperties.Add("Label", fieldHashtable)
		End Sub

		''' <summary>Removes the sync logic for member _doorknocker_</summary>
		''' <param name="signalRelatedEntity">If set to true, it will call the related entity's UnsetRelatedEntity method</param>
		''' <param name="resetFKFields">if set to true it will also reset the FK fields pointing to the related entity</param>
		Private Sub DesetupSyncDoorknocker_(ByVal signalRelatedEntity As Boolean, ByVal resetFKFields As Boolean)
			' The base call still needs the current reference to unsubscribe and signal it. The
			' member is cleared only after that call.
			MyBase.PerformDesetupSyncRelatedEntity(_doorknocker_, AddressOf OnDoorknocker_PropertyChanged, "Doorknocker_", DoorknockerscheduleEntity.Relations.DoorknockerEntityUsingDoorknocker, True, signalRelatedEntity, "Doorknockerschedule", resetFKFields, New Integer() {CInt(DoorknockerscheduleFieldIndex.Doorknocker)})
			_doorknocker_ = Nothing
		End Sub

		''' <summary>Sets up the sync logic for member _doorknocker_</summary>
		''' <param name="relatedEntity">Instance to set as the related entity of type entityType</param>
		Private Sub SetupSyncDoorknocker_(ByVal relatedEntity As IEntity2)
			' The previous Doorknocker is released first, with its FK reset and the entity
			' signalled. Only then is the new one stored and subscribed, so two entities are never
			' synced at once.
			DesetupSyncDoorknocker_(True, True)
			_doorknocker_ = CType(relatedEntity, DoorknockerEntity)
			MyBase.PerformSetupSyncRelatedEntity(_doorknocker_, AddressOf OnDoorknocker_PropertyChanged, "Doorknocker_", DoorknockerscheduleEntity.Relations.DoorknockerEntityUsingDoorknocker, True, New String() {})
		End Sub

		''' <summary>Handles property change events of properties in a related entity.</summary>
		''' <param name="sender"></param>
		''' <param name="e"></param>
		Private Sub OnDoorknocker_PropertyChanged(ByVal sender As Object, ByVal e As PropertyChangedEventArgs)
			' No property change in the Doorknocker entity needs handling here. The handler exists
			' so sync setup has a target.
			Select Case e.PropertyName
				Case Else
			End Select
		End Sub

		''' <summary>Removes the sync logic for member _propertylead</summary>
		''' <param name="signalRelatedEntity">If set to true, it will call the related entity's UnsetRelatedEntity method</param>
		''' <param name="resetFKFields">if set to true it will also reset the FK fields pointing to the related entity</param>
		Private Sub DesetupSyncPropertylead(ByVal signalRelatedEntity As Boolean, ByVal resetFKFields As Boolean)
			' Field index Property is the FK that is reset when resetFKFields is True.
			MyBase.PerformDesetupSyncRelatedEntity(_propertylead, AddressOf OnPropertyleadPropertyChanged, "Propertylead", DoorknockerscheduleEntity.Relations.PropertyleadEntityUsingProperty, True, signalRelatedEntity, "Doorknockerschedule", resetFKFields, New Integer() {CInt(DoorknockerscheduleFieldIndex.[Property])})
			_propertylead = Nothing
		End Sub

		''' <summary>Sets up the sync logic for member _propertylead</summary>
		''' <param name="relatedEntity">Instance to set as the related entity of type entityType</param>
		Private Sub SetupSyncPropertylead(ByVal relatedEntity As IEntity2)
			' The previous Propertylead is released before the new one is stored and subscribed.
			' This ordering matches SetupSyncDoorknocker_.
			DesetupSyncPropertylead(True, True)
			_propertylead = CType(relatedEntity, PropertyleadEntity)
			MyBase.PerformSetupSyncRelatedEntity(_propertylead, AddressOf OnPropertyleadPropertyChanged, "Propertylead", DoorknockerscheduleEntity.Relations.PropertyleadEntityUsingProperty, True, New String() {})
		End Sub

		''' <summary>Handles property change events of properties in a related entity.</summary>
		''' <param name="sender"></param>
		''' <param name="e"></param>
		Private Sub OnPropertyleadPropertyChanged(ByVal sender As Object, ByVal e As PropertyChangedEventArgs)
			' No property change in the Propertylead entity needs handling here.
			Select Case e.PropertyName
				Case Else
			End Select
		End Sub

		''' <summary>Initializes the class with empty data, as if it is a new Entity. Required for Dependency Injection.</summary>
		''' <param name="validator">The validator object for this DoorknockerscheduleEntity</param>
		''' <param name="fields">Fields of this entity</param>
		Protected Overridable Sub InitClassEmpty(ByVal validator As IValidator, ByVal fields As IEntityFields2)
			' OnInitializing runs before any field exists. OnInitialized runs after the defaults
			' below are set.
			OnInitializing()
			' Fields must be assigned before InitClassMembers and before the State check below.
			MyBase.Fields = fields
			MyBase.IsNew = True

			MyBase.Validator = validator
			InitClassMembers()

			' The defaults below are applied only while the fields are in the New state. Fields
			' passed in that are already in another state keep their own key and dates.
			If Me.Fields.State = EntityState.[New] Then
				' DateTime.Now is local machine time, not UTC. Scheduledate gets the same clock
				' reading basis.
				Createtimestamp = DateTime.Now
				' Each new entity gets a generated key in the Guid's default 36-character form: 32
				' hex digits in groups of 8-4-4-4-12, joined by hyphens. The constructors that
				' take a scheduleid overwrite this value afterwards.
				Scheduleid = System.Guid.NewGuid().ToString()
				Scheduledate = DateTime.Now
			End If

			OnInitialized()
		End Sub

#Region "Class Property Declarations"
		''' <summary> Creates new DoorknockerscheduleRelations object.</summary>
		''' <returns>The relations object</returns>
		Public Shared ReadOnly Property Relations() As DoorknockerscheduleRelations
			Get
				' A new relations object is built on every call. Callers that use it repeatedly
				' may keep their own reference.
				Return New DoorknockerscheduleRelations()
			End Get
		End Property

		''' <summary> The custom properties for this entity type.</summary>
		''' <remarks>The data returned from this property should be considered read-only: it is not thread safe to alter this data at runtime.</remarks>
		Public Shared ReadOnly Property CustomProperties() As Dictionary(Of String, String)
			Get
				Return _customProperties
			End Get
		End Property

		''' <summary> This property returns an empty prefetchelement object, so it can be used to add custom relations.</summary>
		''' <summary>Returns a new IPrefetchPathElement2 object which contains an instance of a IRelationPredicateBucket object which is set up to add predicates to the  filter which filters this join. This way you can influence the filter on the target of this prefetch path element. </summary>
		''' <returns> </returns>
		Public Shared ReadOnly Property PrefetchPathDoorknocker_() As IPrefetchPathElement2
			Get
				' The 24 here is the same value LLBLGenProEntityTypeValue returns. The element
				' fetches at most one Doorknocker per schedule, as a many-to-one relation.
				Return New PrefetchPathElement2( _
						New HelperClasses.EntityCollection(EntityFactoryCache2.GetEntityFactory(GetType(DoorknockerEntityFactory))), _
						DoorknockerscheduleEntity.Relations.DoorknockerEntityUsingDoorknocker, 24, 23, 0, Nothing, Nothing, Nothing, Nothing, "Doorknocker_", SD.LLBLGen.Pro.ORMSupportClasses.RelationType.ManyToOne)
			End Get
		End Property

		''' <summary> This property returns an empty prefetchelement object, so it can be used to add custom relations.</summary>
		''' <summary>Returns a new IPrefetchPathElement2 object which contains an instance of a IRelationPredicateBucket object which is set up to add predicates to the  filter which filters this join. This way you can influence the filter on the target of this prefetch path element. </summary>
		''' <returns> </returns>
		Public Shared ReadOnly Property PrefetchPathPropertylead() As IPrefetchPathElement2
			Get
				' The 24 is the value LLBLGenProEntityTypeValue returns. The element fetches the
				' lead through the Property FK, as a many-to-one relation.
				Return New PrefetchPathElement2( _
						New HelperClasses.EntityCollection(EntityFactoryCache2.GetEntityFactory(GetType(PropertyleadEntityFactory))), _
						DoorknockerscheduleEntity.Relations.PropertyleadEntityUsingProperty, 24, 60, 0, Nothing, Nothing, Nothing, Nothing, "Propertylead", SD.LLBLGen.Pro.ORMSupportClasses.RelationType.ManyToOne)
			End Get
		End Property

		''' <summary> CustomProperties of this entity</summary>
		<Browsable(False), XmlIgnore()> _
		Public Overrides ReadOnly Property CustomPropertiesOfType() As Dictionary(Of String, String)
			Get
				Return DoorknockerscheduleEntity.CustomProperties
			End Get
		End Property

		''' <summary> The custom properties for the fields of this entity type.</summary>
		''' <remarks>The data returned from this property should be considered read-only: it is not thread safe to alter this data at runtime.</remarks>
		Public Shared ReadOnly Property FieldsCustomProperties() As Dictionary(Of String, Dictionary(Of String, String))
			Get
				Return _fieldsCustomProperties
			End Get
		End Property

		''' <summary> FieldsCustomProperties of this entity</summary>
		<Browsable(False), XmlIgnore()> _
		Public Overrides ReadOnly Property FieldsCustomPropertiesOfType() As Dictionary(Of String, Dictionary(Of String, String))
			Get
				Return DoorknockerscheduleEntity.FieldsCustomProperties
			End Get
		End Property

		Public Overridable Property Scheduleid() As String
			Get
				Return CType(GetValue(DoorknockerscheduleFieldIndex.Scheduleid, True), String)
			End Get
			Set(ByVal value As String)
				SetValue(DoorknockerscheduleFieldIndex.Scheduleid, value)
			End Set
		End Property

		Public Overridable Property Doorknocker() As String
			Get
				Return CType(GetValue(DoorknockerscheduleFieldIndex.Doorknocker, True), String)
			End Get
			Set(ByVal value As String)
				SetValue(DoorknockerscheduleFieldIndex.Doorknocker, value)
			End Set
		End Property

		Public Overridable Property [Property]() As String
			Get
				Return CType(GetValue(DoorknockerscheduleFieldIndex.[Property], True), String)
			End Get
			Set(ByVal value As String)
				SetValue(DoorknockerscheduleFieldIndex.[Property], value)
			End Set
		End Property

		Public Overridable Property Subject() As String
			Get
				Return CType(GetValue(DoorknockerscheduleFieldIndex.Subject, True), String)
			End Get
			Set(ByVal value As String)
				SetValue(DoorknockerscheduleFieldIndex.Subject, value)
			End Set
		End Property

		Public Overridable Property Scheduledate() As DateTime
			Get
				Return CType(GetValue(DoorknockerscheduleFieldIndex.Scheduledate, True), DateTime)
			End Get
			Set(ByVal value As DateTime)
				SetValue(DoorknockerscheduleFieldIndex.Scheduledate, value)
			End Set
		End Property

		Public Overridable Property Updatetimestamp() As DateTime
			Get
				Return CType(GetValue(DoorknockerscheduleFieldIndex.Updatetimestamp, True), DateTime)
			End Get
			Set(ByVal value As DateTime)
				SetValue(DoorknockerscheduleFieldIndex.Updatetimestamp, value)
			End Set
		End Property

		Public Overridable Property Createtimestamp() As DateTime
			Get
				Return CType(GetValue(DoorknockerscheduleFieldIndex.Createtimestamp, True), DateTime)
			End Get
			Set(ByVal value As DateTime)
				SetValue(DoorknockerscheduleFieldIndex.Createtimestamp, value)
			End Set
		End Property

		Public Overridable Property Createuser() As String
			Get
				Return CType(GetValue(DoorknockerscheduleFieldIndex.Createuser, True), String)
			End Get
			Set(ByVal value As String)
				SetValue(DoorknockerscheduleFieldIndex.Createuser, value)
			End Set
		End Property

		Public Overridable Property Updateuser() As String
			Get
				Return CType(GetValue(DoorknockerscheduleFieldIndex.Updateuser, True), String)
			End Get
			Set(ByVal value As String)
				SetValue(DoorknockerscheduleFieldIndex.Updateuser, value)
			End Set
		End Property

		Public Overridable Property Status() As Integer
			Get
				Return CType(GetValue(DoorknockerscheduleFieldIndex.Status, True), Integer)
			End Get
			Set(ByVal value As Integer)
				SetValue(DoorknockerscheduleFieldIndex.Status, value)
			End Set
		End Property

		Public Overridable Property Label() As Integer
			Get
				Return CType(GetValue(DoorknockerscheduleFieldIndex.Label, True), Integer)
			End Get
			Set(ByVal value As Integer)
				SetValue(DoorknockerscheduleFieldIndex.Label, value)
			End Set
		End Property

		<Browsable(False)> _
		Public Overridable Property Doorknocker_() As DoorknockerEntity
			Get
				Return _doorknocker_
			End Get
			Set
				' While deserializing, the link is set up only on this side. Otherwise every
				' assignment goes through the related entity's SetRelatedEntity or
				' UnsetRelatedEntity.
				If MyBase.IsDeserializing Then
					SetupSyncDoorknocker_(Value)
				Else
					' Assigning Nothing when no Doorknocker is linked does nothing.
					If Value Is Nothing Then
						If Not _doorknocker_ Is Nothing Then
							_doorknocker_.UnsetRelatedEntity(Me, "Doorknockerschedule")
						End If
					Else
						Value.SetRelatedEntity(Me, "Doorknockerschedule")
					End If
				End If
			End Set
		End Property

		<Browsable(False)> _
		Public Overridable Property Propertylead() As PropertyleadEntity
			Get
				Return _propertylead
			End Get
			Set
				' While deserializing, the link is set up only on this side. Otherwise the
				' assignment goes through the related entity.
				If MyBase.IsDeserializing Then
					SetupSyncPropertylead(Value)
				Else
					' Assigning Nothing when no Propertylead is linked does nothing.
					If Value Is Nothing Then
						If Not _propertylead Is Nothing Then
							_propertylead.UnsetRelatedEntity(Me, "Doorknockerschedule")
						End If
					Else
						Value.SetRelatedEntity(Me, "Doorknockerschedule")
					End If
				End If
			End Set
		End Property

		Public Overridable Property Address_() As String
			Get
				Dim entity As PropertyEntity = Me.Propertylead
				If Not entity Is Nothing Then
					Return entity.Address
				End If
				' With no Propertylead linked, this returns the type default for String. With no
				' linked entity, the setter below discards the value.
				Return CType(TypeDefaultValue.GetDefaultValue(GetType(String)), String)
			End Get
			Set
				Dim entity As PropertyEntity = Me.Propertylead
				If Not entity Is Nothing Then
					entity.Address = Value
				End If
			End Set
		End Property

		<Browsable(False), XmlIgnore()> _
		Protected Overrides ReadOnly Property LLBLGenProIsInHierarchyOfType() As InheritanceHierarchyType
			Get
				Return InheritanceHierarchyType.None
			End Get
		End Property

		<Browsable(False), XmlIgnore()> _
		Protected Overrides ReadOnly Property LLBLGenProIsSubType() As Boolean
			Get
				Return False
			End Get
		End Property

		<Browsable(False), XmlIgnore()> _
		Public Overrides ReadOnly Property LLBLGenProEntityTypeValue() As Integer
			Get
				' This is the same number used as the first numeric argument of both prefetch path
				' elements.
				Return 24
			End Get
		End Property
#End Region

	End Class
End Namespace
