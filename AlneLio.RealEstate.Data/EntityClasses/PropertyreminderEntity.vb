Imports System.ComponentModel
Imports System.Runtime.Serialization
Imports System.Xml.Serialization
Imports SD.LLBLGen.Pro.ORMSupportClasses
Imports AlneLio.RealEstate.Data.FactoryClasses
Imports AlneLio.RealEstate.Data.HelperClasses

Namespace EntityClasses

	<Serializable()> _
	Public Class PropertyreminderEntity
		Inherits CommonEntityBase

#Region " Class Member Declarations "
		Private WithEvents _propertylead_ As PropertyleadEntity
		Private WithEvents _reminder_ As ReminderEntity

		Private Shared _customProperties As Dictionary(Of String, String)
		Private Shared _fieldsCustomProperties As Dictionary(Of String, Dictionary(Of String, String))
#End Region

		''' <summary>Names of the related entity members of this entity.</summary>
		Public NotInheritable Class MemberNames
			''' <summary>
			''' Private so MemberNames is never instantiated. Only its shared names are used.
			''' </summary>
			Private Sub New()
			End Sub
			Public Shared ReadOnly Propertylead_ As String = "Propertylead_"
			Public Shared ReadOnly Reminder_ As String = "Reminder_"
		End Class

#Region " Standard ctors and ctor passthroughs "
		''' <summary>Static constructor, sets up the custom property hashtables.</summary>
		Shared Sub New()
			' Runs once per type, before any instance or shared member is used, so the
			' dictionaries are never Nothing when read.
			SetupCustomPropertyHashtables()
		End Sub

		''' <summary>
		''' Creates a new entity.
		''' </summary>
		Public Sub New()
			MyBase.New("PropertyreminderEntity")
			Me.InitClassEmpty(Nothing, Me.CreateFields())
		End Sub

		''' <summary>
		''' Creates a new entity
		''' </summary>
		''' <param name="fields">Fields object to use</param>
		''' <remarks>Used by prefetch path logic.</remarks>
		Public Sub New(ByVal fields As IEntityFields2)
			MyBase.New("PropertyreminderEntity")
			Me.SetName("PropertyreminderEntity")
			Me.InitClassEmpty(Nothing, fields)
		End Sub

		''' <summary>
		''' Creates a new entity using a custom validator object
		''' </summary>
		''' <param name="validator">Validator to use.</param>
		Public Sub New(ByVal validator As IValidator)
			MyBase.New("PropertyreminderEntity")
			Me.InitClassEmpty(validator, Me.CreateFields())
		End Sub

		''' <summary>
		''' Creates a new entity and assigns a value to one or more of the fields marked as PK, FK or unique constrained fields.
		''' </summary>
		''' <param name="reminder">The Reminder parameter.</param>
		''' <param name="propertylead">The Propertylead parameter.</param>
		Public Sub New(ByVal reminder As System.String, ByVal propertylead As System.String)
			MyBase.New("PropertyreminderEntity")
			Me.InitClassEmpty(Nothing, Me.CreateFields())
			' The keys are assigned only after InitClassEmpty has created the fields. The order of
			' assignment has no effect, since the two fields are independent.
			Me.Reminder = reminder
			Me.Propertylead = propertylead
		End Sub

		''' <summary>
		''' Creates a new entity using a custom validator object and assigns a value to one or more of the fields marked as PK, FK or unique constrained fields.
		''' </summary>
		''' <param name="reminder">The Reminder parameter.</param>
		''' <param name="propertylead">The Propertylead parameter.</param>
		''' <param name="validator">Validator to use.</param>
		Public Sub New(ByVal reminder As System.String, ByVal propertylead As System.String, ByVal validator As IValidator)
			MyBase.New("PropertyreminderEntity")
			Me.InitClassEmpty(validator, Me.CreateFields())
			' Same order as the key-only constructor, with the validator already set when the keys
			' are assigned.
			Me.Reminder = reminder
			Me.Propertylead = propertylead
		End Sub

		''' <summary>Protected constructor for binary deserialization.</summary>
		<EditorBrowsable(EditorBrowsableState.Never)> _
		Protected Sub New(ByVal info As SerializationInfo, ByVal context As StreamingContext)
			MyBase.New(info, context)
			' Related entities are read back only when the optimization is not Fast. This must
			' match GetObjectData, which writes them under the same condition. If the two
			' disagree, info.GetValue throws for a missing key.
			If SerializationHelper.Optimization <> SerializationOptimization.Fast Then
				Me._propertylead_ = CType(info.GetValue("_propertylead_", GetType(PropertyleadEntity)), PropertyleadEntity)
				If (Not Me._propertylead_ Is Nothing) Then
					' The AfterSave handler is attached by hand here because this path bypasses
					' SetupSyncPropertylead_, which would otherwise wire the related entity.
					AddHandler Me._propertylead_.AfterSave, AddressOf Me.OnEntityAfterSave
				End If
				Me._reminder_ = CType(info.GetValue("_reminder_", GetType(ReminderEntity)), ReminderEntity)
				If (Not Me._reminder_ Is Nothing) Then
					AddHandler Me._reminder_.AfterSave, AddressOf Me.OnEntityAfterSave
				End If
				' Runs only after both related entities are restored, so the base fixup sees the
				' complete graph.
				MyBase.FixupDeserialization(FieldInfoProviderSingleton.GetInstance())
			End If
		End Sub

#End Region

#Region " FK field change desync "
		''' <summary>Performs the desync setup when an FK field is changed. For every FK field, the opposite relation will be desync'ed so the relations are in sync.</summary>
		Protected Overrides Sub PerformDesyncSetupFKFieldChange(ByVal fieldIndex As Integer)
			' Changing an FK field by hand detaches the matching related entity object. The other
			' side is signalled (True), but the FK field is not reset (False), because it holds
			' the value just assigned.
			Select Case CType(fieldIndex, PropertyreminderFieldIndex)
				Case PropertyreminderFieldIndex.Reminder
					DesetupSyncReminder_(True, False)
					Exit Select
				Case PropertyreminderFieldIndex.Propertylead
					DesetupSyncPropertylead_(True, False)
					Exit Select
				' Fields other than the two FKs fall through to the base handling.
				Case Else
					MyBase.PerformDesyncSetupFKFieldChange(fieldIndex)
			End Select
		End Sub

#End Region

#Region " SetRelatedEntity override "
		''' <summary>Sets the related entity property to the entity specified. For example, if propertyName = "Customer", this sets
		''' property Customer to the entity specified.</summary>
		''' <param name="propertyName">Name of property in which to set the entity</param>
		''' <param name="entity">Entity to set as a related entity</param>
		''' <remarks>Used by prefetch path logic.</remarks>
		<EditorBrowsable(EditorBrowsableState.Never)> _
		Public Overrides Sub SetRelatedEntityProperty(ByVal propertyName As String, ByVal entity As IEntity2)
			' The names must match MemberNames exactly. Any other name is silently ignored.
			Select Case propertyName
				Case "Propertylead_"
					Me.Propertylead_ = CType(entity, PropertyleadEntity)
				Case "Reminder_"
					Me.Reminder_ = CType(entity, ReminderEntity)
			End Select
		End Sub

		''' <summary>Checks the relations specified as being one-way and unsets them so their foreign keys are updated. Connects the opposite relations
		''' of the relations marked as one-way.</summary>
		''' <param name="propertyName">Name of the property which is about to be set. May be Nothing.</param>
		<EditorBrowsable(EditorBrowsableState.Never)> _
		Protected Overrides Function CheckOneWayRelations(ByVal propertyName As String) As Boolean
			' No relation of this entity is one-way, so the counter stays 0 and the result comes
			' only from the base.
			Dim oneWayRelationsSet As Integer = 0
			Select Case propertyName
				Case Nothing
					Return ((oneWayRelationsSet > 0) Or MyBase.CheckOneWayRelations(Nothing))
				Case Else
					Return MyBase.CheckOneWayRelations(propertyName)
			End Select
		End Function

#End Region

#Region " SetRelatedEntity/UnsetRelatedEntity standard methods "
		''' <summary>setter for related entities (both 1:1 and 1:n), for use by the data-binders</summary>
		''' <param name="relatedEntity">entity to set as a related entity</param>
		''' <param name="fieldName">name of the field which's property getter singleton to use to set the related entity</param>
		<EditorBrowsable(EditorBrowsableState.Never)> _
		Public Overrides Sub SetRelatedEntity(ByVal relatedEntity As IEntity2, ByVal fieldName As String)
			' The field names here match MemberNames. An unmatched name sets nothing and raises no
			' OnRelatedEntitySet.
			Select Case fieldName
				Case "Propertylead_"
					Me.SetupSyncPropertylead_(relatedEntity)
					OnRelatedEntitySet(relatedEntity, fieldName)
				Case "Reminder_"
					Me.SetupSyncReminder_(relatedEntity)
					OnRelatedEntitySet(relatedEntity, fieldName)
			End Select
		End Sub

		''' <summary>Unsets the related entity referenced by the field name passed.</summary>
		''' <param name="relatedEntity">entity to unset as a related entity</param>
		''' <param name="fieldName">name of the field of the related entity</param>
		''' <param name="signalRelatedEntityManyToOne">set to true if the caller needs the other side of the relation to unregister the element related</param>
		<EditorBrowsable(EditorBrowsableState.Never)> _
		Public Overrides Sub UnsetRelatedEntity(ByVal relatedEntity As IEntity2, ByVal fieldName As String, ByVal signalRelatedEntityManyToOne As Boolean)
			' The call comes from the related side, so it is not signalled back (False). The FK
			' field pointing to it is cleared (True). An unknown field name is ignored.
			Select Case fieldName
				Case "Propertylead_"
					Me.DesetupSyncPropertylead_(False, True)
					OnRelatedEntityUnset(relatedEntity, fieldName)
				Case "Reminder_"
					Me.DesetupSyncReminder_(False, True)
					OnRelatedEntityUnset(relatedEntity, fieldName)
			End Select
		End Sub

#End Region

#Region " Related entity lists "
		''' <summary>
		''' Returns the related entities which depend on this entity and therefore have to be saved after this entity.
		''' </summary>
		Public Overrides Function GetDependingRelatedEntities() As List(Of IEntity2)
			' Nothing references this entity, so no entity has to wait for it to be saved.
			Dim toReturn As New List(Of IEntity2)()
			Return toReturn
		End Function

		''' <summary>
		''' Returns the related entities this entity depends on and which therefore have to be saved before this entity.
		''' </summary>
		Public Overrides Function GetDependentRelatedEntities() As List(Of IEntity2)
			' This entity holds the FKs to both related entities, so they must be saved first.
			' Nothing entries are skipped, so the list may be empty.
			Dim toReturn As New List(Of IEntity2)()
			If Not Me._propertylead_ Is Nothing Then
				toReturn.Add(Me._propertylead_)
			End If
			If Not Me._reminder_ Is Nothing Then
				toReturn.Add(Me._reminder_)
			End If

			Return toReturn
		End Function

		''' <summary>
		''' Returns the member entity collections of this entity. This entity has none.
		''' </summary>
		Public Overrides Function GetMemberEntityCollections() As List(Of IEntityCollection2)
			Dim toReturn As New List(Of IEntityCollection2)()
			Return toReturn
		End Function
#End Region

#Region " Get / Set data for Binary data serialization "
		''' <summary>ISerializable member. Adds the related entities to the serialization info.</summary>
		<EditorBrowsable(EditorBrowsableState.Advanced)> _
		Public Overrides Sub GetObjectData(ByVal info As SerializationInfo, ByVal context As StreamingContext)
			If SerializationHelper.Optimization <> SerializationOptimization.Fast Then
				Dim toSerialize As IEntity2 = Nothing
				Dim collectionToSerialize As IEntityCollection2 = Nothing
				toSerialize = Nothing
				' An entity marked for deletion serializes Nothing for its related entities, so
				' they do not travel with it.
				If Not Me.MarkedForDeletion Then
					toSerialize = Me._propertylead_
				End If
				' The key is written even when the value is Nothing, because the deserialization
				' constructor always reads both keys.
				info.AddValue("_propertylead_", toSerialize)
				toSerialize = Nothing
				If Not Me.MarkedForDeletion Then
					toSerialize = Me._reminder_
				End If
				info.AddValue("_reminder_", toSerialize)
			End If
			' The base data is added after the related entities, whether or not Fast optimization
			' skipped them.
			MyBase.GetObjectData(info, context)
		End Sub
#End Region

#Region " Custom Methods and Properties "

		''' <summary>Tests whether the original value of the field specified, as read from the persistent storage, is null.</summary>
		''' <param name="fieldIndex">Field to check</param>
		''' <returns>true if the original value is null, false otherwise</returns>
		Public Function TestOriginalFieldValueForNull(ByVal fieldIndex As PropertyreminderFieldIndex) As Boolean
			' This reads the null flag of the field as fetched, so it can differ from
			' TestCurrentFieldValueForNull after an unsaved change.
			Return DirectCast(MyBase.Fields(CInt(fieldIndex)), IEntityFieldCore).IsNull
		End Function

		''' <summary>Tests whether the current value of the field specified is null.</summary>
		''' <param name="fieldIndex">Field to check</param>
		''' <returns>true if the current value is null, false otherwise</returns>
		Public Function TestCurrentFieldValueForNull(ByVal fieldIndex As PropertyreminderFieldIndex) As Boolean
			Return MyBase.CheckIfCurrentFieldValueIsNull(CInt(fieldIndex))
		End Function

		''' <summary>
		''' Gets all relations of the PropertyreminderEntity as a list of IEntityRelation objects, including those of inheriting entities
		''' </summary>
		''' <returns>A list of all relations for this entity type usable in prefetch paths</returns>
		Public Overrides Function GetAllRelations() As List(Of SD.LLBLGen.Pro.ORMSupportClasses.IEntityRelation)
			Return (New AlneLio.RealEstate.Data.RelationClasses.PropertyreminderRelations).GetAllRelations()
		End Function

		''' <summary> Creates the filter to fetch the related entity of type 'PropertyleadEntity'. </summary>
		Public Overridable Function GetRelationInfoPropertylead_() As IRelationPredicateBucket
			Dim bucket As IRelationPredicateBucket = New RelationPredicateBucket()

			' The filter matches the lead's Propertyleadid to this entity's Propertylead FK value.
			' It is built from the current value at call time.
			bucket.PredicateExpression.Add(New FieldCompareValuePredicate(PropertyleadFields.Propertyleadid, Nothing, ComparisonOperator.Equal, Me.Propertylead))

			Return bucket
		End Function

		''' <summary> Creates the filter to fetch the related entity of type 'ReminderEntity'. </summary>
		Public Overridable Function GetRelationInfoReminder_() As IRelationPredicateBucket
			Dim bucket As IRelationPredicateBucket = New RelationPredicateBucket()

			' The filter matches the reminder's Reminderid to this entity's Reminder FK value.
			bucket.PredicateExpression.Add(New FieldCompareValuePredicate(ReminderFields.Reminderid, Nothing, ComparisonOperator.Equal, Me.Reminder))

			Return bucket
		End Function

		''' <summary>
		''' Creates a new IEntityFields2 object needed by the entity.
		''' </summary>
		''' <returns>Ready to use IEntityFields2 object.</returns>
		Protected Overridable Function CreateFields() As IEntityFields2
			Return AlneLio.RealEstate.Data.FactoryClasses.EntityFieldsFactory.CreateEntityFieldsObject(AlneLio.RealEstate.Data.EntityType.PropertyreminderEntity)
		End Function

		''' <summary>
		''' Creates the entity factory for this entity.
		''' </summary>
		''' <returns>IEntityFactory2 instance which can create this entity</returns>
		Protected Overrides Function CreateEntityFactory() As IEntityFactory2
			Return SD.LLBLGen.Pro.ORMSupportClasses.EntityFactoryCache2.GetEntityFactory(GetType(PropertyreminderEntityFactory))
		End Function

		''' <summary>
		''' Adds the member entity collections of this entity to the queue passed in.
		''' </summary>
		''' <param name="collectionsQueue">Queue of collections to add to.</param>
		Protected Overrides Sub AddToMemberEntityCollectionsQueue(ByVal collectionsQueue As Queue(Of IEntityCollection2))
			MyBase.AddToMemberEntityCollectionsQueue(collectionsQueue)
		End Sub

		''' <summary>
		''' Gets the member entity collections of this entity from the queue passed in.
		''' </summary>
		''' <param name="collectionsQueue">Collections queue to find the collections for this entity in.</param>
		Protected Overrides Sub GetFromMemberEntityCollectionsQueue(ByVal collectionsQueue As Queue(Of IEntityCollection2))
			MyBase.GetFromMemberEntityCollectionsQueue(collectionsQueue)
		End Sub

		''' <summary>
		''' Checks if there are populated member entity collections for this entity
		''' </summary>
		Protected Overrides Function HasPopulatedMemberEntityCollections() As Boolean
			Return MyBase.HasPopulatedMemberEntityCollections()
		End Function

		''' <summary>Creates the queue of member entity collections to load.</summary>
		''' <param name="collectionsQueue">Queue of collections to fill.</param>
		''' <param name="requiredQueue">Queue of flags which indicate whether a collection has to be loaded.</param>
		Protected Overrides Sub CreateMemberEntityCollectionsQueue(ByVal collectionsQueue As Queue(Of IEntityCollection2), ByVal requiredQueue As Queue(Of Boolean))
			MyBase.CreateMemberEntityCollectionsQueue(collectionsQueue, requiredQueue)
			Dim tmpCollectionToLoad As IEntityCollection2 = Nothing
		End Sub

		''' <summary>Creates a new instance of the TypeDefaultValueProvider used by the entity family.</summary>
		''' <returns>A new instance of a type default value provider</returns>
		Protected Overrides Function CreateTypeDefaultValueProvider() As ITypeDefaultValue
			Return New AlneLio.RealEstate.Data.HelperClasses.TypeDefaultValue()
		End Function

		''' <summary>Gets the Dictionary with the related entities per related entity property name.</summary>
		Public Overrides Function GetRelatedData() As Dictionary(Of String, Object)
			' Both keys are always present, with Nothing as the value when no related entity is
			' set.
			Dim toReturn As Dictionary(Of String, Object) = New Dictionary(Of String, Object)
			toReturn.Add("Propertylead_", Me._propertylead_)
			toReturn.Add("Reminder_", Me._reminder_)

			Return toReturn
		End Function

		''' <summary>
		''' Passes the active context of this entity on to the related entities.
		'''</summary>
		Protected Overrides Sub AddInternalsToContext()
			' The related entities join this entity's active context. Unset ones are skipped.
			If (Not Me._propertylead_ Is Nothing) Then
				Me._propertylead_.ActiveContext = MyBase.ActiveContext
			End If
			If (Not Me._reminder_ Is Nothing) Then
				Me._reminder_.ActiveContext = MyBase.ActiveContext
			End If
		End Sub

		''' <summary> Initializes the class members </summary>
		Protected Overridable Sub InitClassMembers()
			' Both related members start empty before dependency injection, so an injected
			' component never sees an earlier value.
			Me._propertylead_ = Nothing
			Me._reminder_ = Nothing
			Me.PerformDependencyInjection()
			OnInitClassMembersComplete()
		End Sub

#Region " Custom Property Hashtables Setup "
		''' <summary>Initializes the hashtables for the entity type and entity field custom properties.</summary>
		Private Shared Sub SetupCustomPropertyHashtables()
			' These dictionaries are shared by every instance. A change made through
			' CustomProperties or FieldsCustomProperties is seen by all of them.
			_customProperties = New Dictionary(Of String, String)
			_fieldsCustomProperties = New Dictionary(Of String, Dictionary(Of String, String))
			Dim fieldHash As Dictionary(Of String, String) = Nothing

			' Each field gets its own new dictionary. The keys must match the property names.
			' Dictionary.Add throws if a name is added twice.
			fieldHash = New Dictionary(Of String, String)
			_fieldsCustomProperties.Add("Reminder", fieldHash)
			fieldHash = New Dictionary(Of String, String)
			_fieldsCustomProperties.Add("Propertylead", fieldHash)
			fieldHash = New Dictionary(Of String, String)
			_fieldsCustomProperties.Add("Updatetimestamp", fieldHash)
			fieldHash = New Dictionary(Of String, String)
			_fieldsCustomProperties.Add("Createtimestamp", fieldHash)

		End Sub
#End Region

		''' <summary>Removes the sync logic for member _propertylead_</summary>
		''' <param name="signalRelatedEntity">If set to true, it will call the related entity's UnsetRelatedEntity method</param>
		''' <param name="resetFKFields">if set to true it will also reset the FK fields pointing to the related entity</param>
		Private Sub DesetupSyncPropertylead_(ByVal signalRelatedEntity As Boolean, ByVal resetFKFields As Boolean)
			MyBase.PerformDesetupSyncRelatedEntity(Me._propertylead_, AddressOf OnPropertylead_PropertyChanged, "Propertylead_", PropertyreminderEntity.Relations.PropertyleadEntityUsingPropertylead, True, signalRelatedEntity, "Propertyreminder", resetFKFields, New Integer() {CInt(PropertyreminderFieldIndex.Propertylead)})
			' Cleared only after the base call, which needs the old instance to remove the change
			' handler.
			Me._propertylead_ = Nothing
		End Sub

		''' <summary>Sets up the sync logic for member _propertylead_</summary>
		''' <param name="relatedEntity">Instance to set as the related entity of type entityType</param>
		Private Sub SetupSyncPropertylead_(ByVal relatedEntity As IEntity2)
			' The previous related entity is unhooked and its FK value cleared first, so it no
			' longer lists this entity before the new one is attached.
			DesetupSyncPropertylead_(True, True)
			Me._propertylead_ = CType(relatedEntity, PropertyleadEntity)
			' Runs after the field is assigned, because the base sync works on the stored
			' instance. The empty name array means no property of the related entity is mirrored
			' here.
			MyBase.PerformSetupSyncRelatedEntity(Me._propertylead_, AddressOf OnPropertylead_PropertyChanged, "Propertylead_", PropertyreminderEntity.Relations.PropertyleadEntityUsingPropertylead, True, New String() {})
		End Sub

		''' <summary>Handles property change events of properties in a related entity.</summary>
		''' <param name="sender"></param>
		''' <param name="e"></param>
		Private Sub OnPropertylead_PropertyChanged(ByVal sender As Object, ByVal e As PropertyChangedEventArgs)
			Select Case e.PropertyName
				Case Else
			End Select
		End Sub

		''' <summary>Removes the sync logic for member _reminder_</summary>
		''' <param name="signalRelatedEntity">If set to true, it will call the related entity's UnsetRelatedEntity method</param>
		''' <param name="resetFKFields">if set to true it will also reset the FK fields pointing to the related entity</param>
		Private Sub DesetupSyncReminder_(ByVal signalRelatedEntity As Boolean, ByVal resetFKFields As Boolean)
			MyBase.PerformDesetupSyncRelatedEntity(Me._reminder_, AddressOf OnReminder_PropertyChanged, "Reminder_", PropertyreminderEntity.Relations.ReminderEntityUsingReminder, True, signalRelatedEntity, "Propertyreminder", resetFKFields, New Integer() {CInt(PropertyreminderFieldIndex.Reminder)})
			' Cleared after the base call for the same reason as in DesetupSyncPropertylead_.
			Me._reminder_ = Nothing
		End Sub

		''' <summary>Sets up the sync logic for member _reminder_</summary>
		''' <param name="relatedEntity">Instance to set as the related entity of type entityType</param>
		Private Sub SetupSyncReminder_(ByVal relatedEntity As IEntity2)
			' Same order as SetupSyncPropertylead_: unhook and clear the old reminder, then attach
			' the new one.
			DesetupSyncReminder_(True, True)
			Me._reminder_ = CType(relatedEntity, ReminderEntity)
			MyBase.PerformSetupSyncRelatedEntity(Me._reminder_, AddressOf OnReminder_PropertyChanged, "Reminder_", PropertyreminderEntity.Relations.ReminderEntityUsingReminder, True, New String() {})
		End Sub

		''' <summary>Handles property change events of properties in a related entity.</summary>
		''' <param name="sender"></param>
		''' <param name="e"></param>
		Private Sub OnReminder_PropertyChanged(ByVal sender As Object, ByVal e As PropertyChangedEventArgs)
			Select Case e.PropertyName
				Case Else
			End Select
		End Sub

		''' <summary>Initializes the class with empty data, as if it is a new Entity.</summary>
		''' <param name="validator">The validator object for this entity.</param>
		''' <param name="fields">Fields of this entity</param>
		Protected Overridable Sub InitClassEmpty(ByVal validator As IValidator, ByVal fields As IEntityFields2)
			' Fields must be set before InitClassMembers and before any property setter runs,
			' because the setters write into Fields.
			OnInitializing()
			Me.Fields = fields
			Me.IsNew = True
			' Validator may be Nothing. The parameterless and key-only constructors pass Nothing.
			Me.Validator = validator
			Me.InitClassMembers()
			OnInitialized()
		End Sub

#Region " Class Property Declarations "
		''' <summary>The relations object holding all relations of this entity with other entity classes.</summary>
		Public Shared ReadOnly Property Relations() As AlneLio.RealEstate.Data.RelationClasses.PropertyreminderRelations
			Get
				' A new relations object is returned on every call.
				Return New AlneLio.RealEstate.Data.RelationClasses.PropertyreminderRelations()
			End Get
		End Property

		''' <summary>The custom properties for this entity type.</summary>
		Public Shared ReadOnly Property CustomProperties() As Dictionary(Of String, String)
			Get
				Return _customProperties
			End Get
		End Property

		''' <summary>Creates a new PrefetchPathElement2 object which contains all the information to prefetch the related entities of type 'Propertylead'.</summary>
		Public Shared ReadOnly Property PrefetchPathPropertylead_() As IPrefetchPathElement2
			Get
				' The first number, 63, is the same value LLBLGenProEntityTypeValue returns for
				' this entity. The element is built fresh on each read, so callers can change it
				' without affecting others.
				Return New PrefetchPathElement2(New AlneLio.RealEstate.Data.HelperClasses.EntityCollection(SD.LLBLGen.Pro.ORMSupportClasses.EntityFactoryCache2.GetEntityFactory(GetType(PropertyleadEntityFactory))), PropertyreminderEntity.Relations.PropertyleadEntityUsingPropertylead, CInt(AlneLio.RealEstate.Data.EntityType.PropertyreminderEntity), CInt(AlneLio.RealEstate.Data.EntityType.PropertyleadEntity), 0, Nothing, Nothing, Nothing, Nothing, "Propertylead_", RelationType.ManyToOne)
			End Get
		End Property

		''' <summary>Creates a new PrefetchPathElement2 object which contains all the information to prefetch the related entities of type 'Reminder'.</summary>
		Public Shared ReadOnly Property PrefetchPathReminder_() As IPrefetchPathElement2
			Get
				' Built fresh on each read, like PrefetchPathPropertylead_.
				Return New PrefetchPathElement2(New AlneLio.RealEstate.Data.HelperClasses.EntityCollection(SD.LLBLGen.Pro.ORMSupportClasses.EntityFactoryCache2.GetEntityFactory(GetType(ReminderEntityFactory))), PropertyreminderEntity.Relations.ReminderEntityUsingReminder, CInt(AlneLio.RealEstate.Data.EntityType.PropertyreminderEntity), CInt(AlneLio.RealEstate.Data.EntityType.ReminderEntity), 0, Nothing, Nothing, Nothing, Nothing, "Reminder_", RelationType.ManyToOne)
			End Get
		End Property

		''' <summary>The custom properties for the type of this entity instance.</summary>
		<XmlIgnore(), Browsable(False)> _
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
		<XmlIgnore(), Browsable(False)> _
		Public Overrides ReadOnly Property FieldsCustomPropertiesOfType() As Dictionary(Of String, Dictionary(Of String, String))
			Get
				Return FieldsCustomProperties
			End Get
		End Property

		''' <summary>The Reminder property of the Entity Propertyreminder</summary>
		Public Overridable Property Reminder() As System.String
			Get
				Return CType(GetValue(CInt(PropertyreminderFieldIndex.Reminder), True), System.String)
			End Get
			Set(ByVal value As System.String)
				SetValue(CInt(PropertyreminderFieldIndex.Reminder), value)
			End Set
		End Property

		''' <summary>The Propertylead property of the Entity Propertyreminder</summary>
		Public Overridable Property Propertylead() As System.String
			Get
				Return CType(GetValue(CInt(PropertyreminderFieldIndex.Propertylead), True), System.String)
			End Get
			Set(ByVal value As System.String)
				SetValue(CInt(PropertyreminderFieldIndex.Propertylead), value)
			End Set
		End Property

		''' <summary>The Updatetimestamp property of the Entity Propertyreminder</summary>
		Public Overridable Property Updatetimestamp() As System.DateTime
			Get
				' The stored value is cast to DateTime. A value that cannot be converted makes the
				' cast throw.
				Return CType(GetValue(CInt(PropertyreminderFieldIndex.Updatetimestamp), True), System.DateTime)
			End Get
			Set(ByVal value As System.DateTime)
				SetValue(CInt(PropertyreminderFieldIndex.Updatetimestamp), value)
			End Set
		End Property

		''' <summary>The Createtimestamp property of the Entity Propertyreminder</summary>
		Public Overridable Property Createtimestamp() As System.DateTime
			Get
				Return CType(GetValue(CInt(PropertyreminderFieldIndex.Createtimestamp), True), System.DateTime)
			End Get
			Set(ByVal value As System.DateTime)
				SetValue(CInt(PropertyreminderFieldIndex.Createtimestamp), value)
			End Set
		End Property

		''' <summary>Gets / sets related entity of type 'PropertyleadEntity'.</summary>
		<Browsable(False)> _
		Public Overridable Property Propertylead_() As PropertyleadEntity
			Get
				Return Me._propertylead_
			End Get
			Set(ByVal value As PropertyleadEntity)
				' During deserialization the other side may not be rebuilt yet, so the sync is set
				' up directly on this side.
				If MyBase.IsDeserializing Then
					SetupSyncPropertylead_(value)
				Else
					' Outside deserialization the field is never assigned here. The link is made
					' by calling SetRelatedEntity or UnsetRelatedEntity on the related entity with
					' the name "Propertyreminder". Assigning Nothing when nothing is set does
					' nothing.
					If value Is Nothing Then
						If Not Me._propertylead_ Is Nothing Then
							Me._propertylead_.UnsetRelatedEntity(Me, "Propertyreminder")
						End If
					Else
						CType(value, IEntity2).SetRelatedEntity(Me, "Propertyreminder")
					End If
				End If
			End Set
		End Property

		''' <summary>Gets / sets related entity of type 'ReminderEntity'.</summary>
		<Browsable(False)> _
		Public Overridable Property Reminder_() As ReminderEntity
			Get
				Return Me._reminder_
			End Get
			Set(ByVal value As ReminderEntity)
				' Same rules as Propertylead_: direct setup while deserializing, and otherwise the
				' reminder side is asked to link or unlink.
				If MyBase.IsDeserializing Then
					SetupSyncReminder_(value)
				Else
					If value Is Nothing Then
						If Not Me._reminder_ Is Nothing Then
							Me._reminder_.UnsetRelatedEntity(Me, "Propertyreminder")
						End If
					Else
						CType(value, IEntity2).SetRelatedEntity(Me, "Propertyreminder")
					End If
				End If
			End Set
		End Property

		''' <summary>Gets the type of the hierarchy this entity is in.</summary>
		<Browsable(False), XmlIgnore()> _
		Protected Overrides ReadOnly Property LLBLGenProIsInHierarchyOfType() As InheritanceHierarchyType
			Get
				Return InheritanceHierarchyType.None
			End Get
		End Property

		''' <summary>Gets whether this entity is a subtype.</summary>
		<Browsable(False), XmlIgnore()> _
		Protected Overrides ReadOnly Property LLBLGenProIsSubType() As Boolean
			Get
				Return False
			End Get
		End Property

		''' <summary>Returns the entity type value of this entity.</summary>
		<XmlIgnore(), Browsable(False)> _
		Public Overrides ReadOnly Property LLBLGenProEntityTypeValue() As Integer
			Get
				Return 63
			End Get
		End Property
#End Region

#End Region

	End Class

End Namespace
