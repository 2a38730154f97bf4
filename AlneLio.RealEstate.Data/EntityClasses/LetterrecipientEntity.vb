Imports System.ComponentModel
Imports System.Xml.Serialization
Imports SD.LLBLGen.Pro.ORMSupportClasses
Imports AlneLio.RealEstate.Data.HelperClasses
Imports AlneLio.RealEstate.Data.FactoryClasses
Imports AlneLio.RealEstate.Data.RelationClasses


Namespace EntityClasses
	''' <summary>
	''' Entity class which represents the entity 'Letterrecipient'.<br/><br/>
	''' </summary>
	<Serializable()> _
	Public Class LetterrecipientEntity
		Inherits CommonEntityBase

#Region "Class Member Declarations"
		Private WithEvents _contact_ As ContactEntity
		Private WithEvents _letterschedule_ As LetterscheduleEntity

		''' <summary>
		''' These dictionaries are shared by every instance, so a change made through one instance
		''' is seen by all.
		''' </summary>
		Private	Shared _customProperties As Dictionary(Of String, String)
		Private	Shared _fieldsCustomProperties As Dictionary(Of String, Dictionary(Of String, String))
#End Region

		''' <summary>
		''' Static CTor for setting up custom property hashtables. Is executed before the first instance of this entity class is  _
		''' constructed.
		''' </summary>
		Shared Sub New()
			' This runs once, before the first instance is created, so the shared dictionaries
			' exist for every constructor.
			SetupCustomPropertyHashtables()
		End Sub

		''' <summary> CTor</summary>
		Public Sub New()
			MyBase.New("LetterrecipientEntity")
			InitClassEmpty(Nothing, CreateFields())
		End Sub

		''' <summary> CTor</summary>
		''' <param name="fields">Fieldinfo-object to use.</param>
		Public Sub New(ByVal fields As SD.LLBLGen.Pro.ORMSupportClasses.IEntityFields2)
			MyBase.New("LetterrecipientEntity")
			' Only this constructor also calls SetName, using the same name that was passed to the
			' base.
			SetName("LetterrecipientEntity")
			InitClassEmpty(Nothing, fields)
		End Sub

		''' <summary> CTor</summary>
		''' <param name="validator">The custom validator object for this LetterrecipientEntity</param>
		Public Sub New(ByVal validator As SD.LLBLGen.Pro.ORMSupportClasses.IValidator)
			MyBase.New("LetterrecipientEntity")
			InitClassEmpty(validator, CreateFields())
		End Sub

		''' <summary> CTor</summary>
		''' <param name="letterschedule">FK value for property Letterschedule.</param>
		''' <param name="contact">PK value for Letterrecipient which data should be fetched into this Letterrecipient object</param>
		Public Sub New(ByVal letterschedule As String, ByVal contact As String)
			MyBase.New("LetterrecipientEntity")
			InitClassEmpty(Nothing, CreateFields())
			' The keys are only assigned, and nothing is fetched here. Setting them through the
			' properties records them as changed values, and the entity stays new.
			Me.Letterschedule = letterschedule
			Me.Contact = contact
		End Sub

		''' <summary> CTor</summary>
		''' <param name="letterschedule">FK value for property Letterschedule.</param>
		''' <param name="contact">PK value for Letterrecipient which data should be fetched into this Letterrecipient object</param>
		''' <param name="validator">The custom validator object for this LetterrecipientEntity</param>
		Public Sub New(ByVal letterschedule As String, ByVal contact As String, ByVal validator As SD.LLBLGen.Pro.ORMSupportClasses.IValidator)
			MyBase.New("LetterrecipientEntity")
			InitClassEmpty(validator, CreateFields())
			Me.Letterschedule = letterschedule
			Me.Contact = contact
		End Sub
		
		''' <summary>Protected CTor for deserialization</summary>
		<System.ComponentModel.EditorBrowsable(System.ComponentModel.EditorBrowsableState.Never)> _
		Protected Sub New(ByVal info As Runtime.Serialization.SerializationInfo, ByVal context As Runtime.Serialization.StreamingContext)
			MyBase.New(info, context)
			' With fast serialization optimization nothing below is read, and GetObjectData writes
			' these keys under the same test. The two must keep matching keys and conditions, or
			' deserialization reads values that were never written.
			If (SD.LLBLGen.Pro.ORMSupportClasses.SerializationHelper.Optimization <> SD.LLBLGen.Pro.ORMSupportClasses.SerializationOptimization.Fast) Then
				_contact_ = CType(info.GetValue("_contact_", GetType(ContactEntity)), ContactEntity)
				If Not _contact_ Is Nothing Then
					' Event handlers are not serialized, so AfterSave handlers on restored related
					' entities have to be attached again here. A member restored as Nothing gets
					' no handler.
					AddHandler _contact_.AfterSave, AddressOf OnEntityAfterSave
				End If
				_letterschedule_ = CType(info.GetValue("_letterschedule_", GetType(LetterscheduleEntity)), LetterscheduleEntity)
				If Not _letterschedule_ Is Nothing Then
					AddHandler _letterschedule_.AfterSave, AddressOf OnEntityAfterSave
				End If
				
				' Fixup runs only after both related members are restored, so it sees the complete
				' set of related entities.
				Me.FixupDeserialization(FieldInfoProviderSingleton.GetInstance())
			End If
		End Sub
		
		''' <summary>Performs the desync setup of a foreign key relation. It will only be performed for those FK fields which represent the given field index</summary>
		''' <param name="fieldIndex">Index of the field for which the desync setup has to be done.</param>
		Protected Overrides Sub PerformDesyncSetupFKFieldChange(ByVal fieldIndex As Integer)
			' Changing an FK field drops the related entity object so it cannot disagree with the
			' new key. The related side is signalled (True), but the FK field is not reset
			' (False), because it has just been given its new value.
			Select Case CType(fieldIndex, LetterrecipientFieldIndex)
				Case LetterrecipientFieldIndex.Letterschedule
					DesetupSyncLetterschedule_(True, False)
				Case LetterrecipientFieldIndex.Contact
					DesetupSyncContact_(True, False)
				Case Else
					MyBase.PerformDesyncSetupFKFieldChange(fieldIndex)
			End Select
		End Sub

		''' <summary>Method which sets the entity passed in to the property based on the propertyName specified.</summary>
		''' <param name="propertyName">Name of the property to set the entity in.</param>
		''' <param name="entity">Entity to set</param>
		<System.ComponentModel.EditorBrowsable(System.ComponentModel.EditorBrowsableState.Never)> _
		Public Overrides Sub SetRelatedEntityProperty(ByVal propertyName As String, ByVal entity As SD.LLBLGen.Pro.ORMSupportClasses.IEntity2)
			' Property names not listed here are ignored without error. The listed names must
			' match MemberNames.
			Select Case propertyName
				Case "Contact_"
					' Assigning through the property, not the field, runs the link logic and keeps
					' the related side in step.
					Contact_ = CType(entity, ContactEntity)
				Case "Letterschedule_"
					Letterschedule_ = CType(entity, LetterscheduleEntity)
				Case Else
			End Select
		End Sub

		<System.ComponentModel.EditorBrowsable(System.ComponentModel.EditorBrowsableState.Never)> _
		Protected Overrides Function CheckOneWayRelations(ByVal propertyName As String) As Boolean
			Dim numberOfOneWayRelations As Integer = 0
			Select Case propertyName
				Case Nothing
					' This entity adds no one-way relations of its own, so the result here is
					' always the base class's answer.
					Return ((numberOfOneWayRelations > 0) Or MyBase.CheckOneWayRelations(Nothing))
				Case Else
					Return MyBase.CheckOneWayRelations(propertyName)
			End Select
		End Function

		''' <summary>Method which will set a related Entity to this entity. It will set the entity passed in to the field specified by the field name. 
		''' This method is used for the fetch logic.</summary>
		''' <param name="relatedEntity">Entity to set as an related entity</param>
		''' <param name="fieldName">Name of field mapping onto the related entity to set relatedEntity in</param>
		<System.ComponentModel.EditorBrowsable(System.ComponentModel.EditorBrowsableState.Never)> _
		Public Overrides Sub SetRelatedEntity(ByVal relatedEntity As SD.LLBLGen.Pro.ORMSupportClasses.IEntity2, ByVal fieldName As String)
			Select Case fieldName
				Case "Contact_"
					' The member is synced before OnRelatedEntitySet runs, so the hook sees the
					' new entity in place.
					SetupSyncContact_(relatedEntity)
					OnRelatedEntitySet(relatedEntity, fieldName)
				Case "Letterschedule_"
					SetupSyncLetterschedule_(relatedEntity)
					OnRelatedEntitySet(relatedEntity, fieldName)
				Case Else
					'No 1:n or m:1 entities set. Do nothing.
			End Select
		End Sub

		''' <summary>Method which will unset a related Entity to this entity. It will unset the entity of which the fieldName specified is the name of 
		''' the member field to unset. For 1:1 relations it will point to null or a new entity, depending on the current state of this entity.
		''' This method is used for the inheritance logic.</summary>
		''' <param name="relatedEntity">Entity which holds the relation with this entity and which has to be unset, related to this entity.</param>
		''' <param name="fieldName">Name of the field in this entity which contains the reference to the entity to unset </param>
		''' <param name="signalRelatedEntityManyToOne">Bit to steer optimization.</param>
		<System.ComponentModel.EditorBrowsable(System.ComponentModel.EditorBrowsableState.Never)> _
		Public Overrides Sub UnsetRelatedEntity(ByVal relatedEntity As SD.LLBLGen.Pro.ORMSupportClasses.IEntity2, ByVal fieldName As String, ByVal signalRelatedEntityManyToOne As Boolean)
			Select Case fieldName
				Case "Contact_"
					' Unlike the FK-change path, this resets the FK field (True) and does not
					' signal the related entity (False). The related side started this unset, so
					' it is not signalled back.
					DesetupSyncContact_(False, True)
					OnRelatedEntityUnset(relatedEntity, fieldName)
				Case "Letterschedule_"
					DesetupSyncLetterschedule_(False, True)
					OnRelatedEntityUnset(relatedEntity, fieldName)
				Case Else
					'No 1:n or m:1 entities set. Do nothing.
			End Select
		End Sub

		''' <summary>Gets all related data objects, which should be saved together with this entity, however they do depend on this entity, so 
		''' they have to be saved after this entity is saved. This method is used during a SaveMulti action.</summary>
		''' <returns>Collection with 0 or more IEntity2 objects, referenced by this entity</returns>
		Public Overrides Function GetDependingRelatedEntities() As List(Of SD.LLBLGen.Pro.ORMSupportClasses.IEntity2)
			Dim toReturn As New List(Of SD.LLBLGen.Pro.ORMSupportClasses.IEntity2)()
			Return toReturn
		End Function

		''' <summary>Gets all related data objects, which will depend on this entity. These should be saved after this entity is saved. This method
		''' is used during a SaveMulti action</summary>
		''' <returns>Collection with 0 or more IEntity2 objects, which depend on this object.</returns>
		Public Overrides Function GetDependentRelatedEntities() As List(Of SD.LLBLGen.Pro.ORMSupportClasses.IEntity2)
			' Each member is added only when one is attached, so the list holds zero, one or two
			' entities.
			Dim toReturn As New List(Of SD.LLBLGen.Pro.ORMSupportClasses.IEntity2)()
			If Not _contact_ Is Nothing Then
				toReturn.Add(_contact_)
			End If
			If Not _letterschedule_ Is Nothing Then
				toReturn.Add(_letterschedule_)
			End If
			Return toReturn
		End Function

		''' <summary>Gets a list of all entity collections stored as member variables in this entity. This method is used during the recursive
		''' delete procedure in the DataAccessAdapter to check if all depending entities have been deleted prior to the current entity. </summary>
		''' <returns>Collection with 0 or more IEntityCollection2 objects, referenced by this entity</returns>
		Public Overrides Function GetMemberEntityCollections() As List(Of SD.LLBLGen.Pro.ORMSupportClasses.IEntityCollection2)
			Dim toReturn As New List(Of SD.LLBLGen.Pro.ORMSupportClasses.IEntityCollection2)()
			Return toReturn
		End Function

		''' <summary>ISerializable member. Does custom serialization so event handlers do not get serialized. Serializes members of this entity class and uses the base class' implementation to
		''' serialize the rest.</summary>
		''' <param name="info"></param>
		''' <param name="context"></param>
		Public Overrides Sub GetObjectData(ByVal info As Runtime.Serialization.SerializationInfo, ByVal context As Runtime.Serialization.StreamingContext) 
			If (SD.LLBLGen.Pro.ORMSupportClasses.SerializationHelper.Optimization <> SD.LLBLGen.Pro.ORMSupportClasses.SerializationOptimization.Fast) Then
				Dim entityToSerialize As SD.LLBLGen.Pro.ORMSupportClasses.IEntity2
				Dim collectionToSerialize As SD.LLBLGen.Pro.ORMSupportClasses.IEntityCollection2
				entityToSerialize = Nothing 
				collectionToSerialize = Nothing 
				entityToSerialize = Nothing 
				' An entity marked for deletion writes Nothing for both related members. After
				' deserialization it then has no related entities and no AfterSave handlers
				' attached.
				If Not MarkedForDeletion Then 
					entityToSerialize = _contact_
				End If
				info.AddValue("_contact_", entityToSerialize)
				entityToSerialize = Nothing 
				If Not MarkedForDeletion Then 
					entityToSerialize = _letterschedule_
				End If
				info.AddValue("_letterschedule_", entityToSerialize)
			End If
			
			' The base class serializes the rest in both optimization modes, after this class's
			' own values.
			MyBase.GetObjectData(info, context)
		End Sub


		''' <summary>Tests the original value of the field mapped onto the fieldIndex specified to Null.</summary>
		''' <param name="fieldIndex">Index of the field to test</param>
		''' <returns>True if original value of the field is null, false otherwise</returns>
		Public Function TestOriginalFieldValueForNull(ByVal fieldIndex As LetterrecipientFieldIndex) As Boolean
			' This reads the field object's IsNull flag directly, while
			' TestCurrentFieldValueForNull asks the base class about the current value.
			Return  Fields(fieldIndex).IsNull
		End Function

		''' <summary>Tests the current value of the field mapped onto the fieldIndex specified to Null.</summary>
		''' <param name="fieldIndex">Index of the field to test</param>
		''' <returns>True if current value of the field is null, false otherwise</returns>
		Public Function TestCurrentFieldValueForNull(ByVal fieldIndex As LetterrecipientFieldIndex) As Boolean
			Return CheckIfCurrentFieldValueIsNull(fieldIndex)
		End Function

		''' <summary>Gets all relations of this entity.</summary>
		''' <returns>List with all relations of this entity</returns>
		Public Overrides Function GetAllRelations() As List(Of SD.LLBLGen.Pro.ORMSupportClasses.IEntityRelation)
			Return (New LetterrecipientRelations().GetAllRelations())
		End Function

		''' <summary>Returns a new IRelationPredicateBucket object which contains the parameters to fetch the related entity of type 'ContactEntity'.</summary>
		''' <returns>Filled IRelationPredicateBucket</returns>
		Public Overridable Function GetRelationInfoContact_() As SD.LLBLGen.Pro.ORMSupportClasses.IRelationPredicateBucket
			Dim bucket As SD.LLBLGen.Pro.ORMSupportClasses.IRelationPredicateBucket = New SD.LLBLGen.Pro.ORMSupportClasses.RelationPredicateBucket
			' The filter uses the current Contact FK value of this entity, including a value
			' changed since the last fetch.
			bucket.PredicateExpression.Add(New FieldCompareValuePredicate(ContactFields.Contactid, Nothing, ComparisonOperator.Equal, Contact))
			Return bucket
		End Function

		''' <summary>Returns a new IRelationPredicateBucket object which contains the parameters to fetch the related entity of type 'LetterscheduleEntity'.</summary>
		''' <returns>Filled IRelationPredicateBucket</returns>
		Public Overridable Function GetRelationInfoLetterschedule_() As SD.LLBLGen.Pro.ORMSupportClasses.IRelationPredicateBucket
			Dim bucket As SD.LLBLGen.Pro.ORMSupportClasses.IRelationPredicateBucket = New SD.LLBLGen.Pro.ORMSupportClasses.RelationPredicateBucket
			' The filter uses the current Letterschedule FK value of this entity.
			bucket.PredicateExpression.Add(New FieldCompareValuePredicate(LetterscheduleFields.Letterscheduleid, Nothing, ComparisonOperator.Equal, Letterschedule))
			Return bucket
		End Function

		''' <summary>Creates the field list for this entity.</summary>
		''' <returns>IEntityFields object with the fields for this entity.</returns>
		Protected Overridable Function CreateFields() As SD.LLBLGen.Pro.ORMSupportClasses.IEntityFields2
			Return EntityFieldsFactory.CreateEntityFieldsObject(EntityType.LetterrecipientEntity)
		End Function

		''' <summary>Returns the IEntityFactory2 to create an object of this entity again. Is used by
		''' the base class to more easily implement the <i>Clone</i> functionality.</summary>
		''' <returns>Entity factory for this entity</returns>
		Protected Overrides Function CreateEntityFactory() As SD.LLBLGen.Pro.ORMSupportClasses.IEntityFactory2 
			Return SD.LLBLGen.Pro.ORMSupportClasses.EntityFactoryCache2.GetEntityFactory(GetType(LetterrecipientEntityFactory))
		End Function 

		''' <summary>Adds the member collections queue with the member collections which should be persisted after this entity. This method is used
		''' inside the SaveMulti(); due to the nature of a recursive save it isn't possible to save the member collections of an entity E1 in B1
		''' after E1 was saved; recursion will save other entities before member collections of E1 are processed. SaveMulti() will add member collections
		''' of entities related to a graph to save at the end of the save process by adding them to 2 Queues its using. The member collections which should
		''' be saved afterwards will be added to secondaryCollectionsQueue.</summary>
		''' <param name="collectionsQueue">The queue containing collections to save after the save process finished, in random order.</param>
		Protected Overrides Sub AddToMemberEntityCollectionsQueue(ByVal collectionsQueue As Queue(Of SD.LLBLGen.Pro.ORMSupportClasses.IEntityCollection2))
			MyBase.AddToMemberEntityCollectionsQueue(collectionsQueue)
		End Sub

		''' <summary>Gets the collections to save after this entity was saved from the queue specified</summary>
		''' <param name="collectionsQueue">Queue with collections to choose from.</param>
		Protected Overrides Sub GetFromMemberEntityCollectionsQueue(ByVal collectionsQueue As Queue(Of SD.LLBLGen.Pro.ORMSupportClasses.IEntityCollection2))
			MyBase.GetFromMemberEntityCollectionsQueue(collectionsQueue)
		End Sub

		''' <summary>Determines whether this entity has populated member entity collections, which should be persisted after this entity</summary>
		''' <returns>True if there are member collections with items to save after this entity, false otherwise.</returns>
		Protected Overrides Function HasPopulatedMemberEntityCollections() As Boolean
			Return MyBase.HasPopulatedMemberEntityCollections()
		End Function

		''' <summary>Creates the member entity collections queue for this type of entity. This queue will be used to persist member entity
		''' collections which have to be persisted after the save of this entity. This method is called from the SaveMulti() method. Create a new instance taking into account
		''' the given required bits.</summary>
		''' <param name="collectionsQueue">The queue containing collections to save after the save process finished, in random order.</param>
		''' <param name="requiredQueue">The queue containing booleans for required bits.</param>
		Protected Overrides Sub CreateMemberEntityCollectionsQueue(ByVal collectionsQueue As Queue(Of SD.LLBLGen.Pro.ORMSupportClasses.IEntityCollection2), ByVal requiredQueue As Queue(Of Boolean))
			MyBase.CreateMemberEntityCollectionsQueue(collectionsQueue, requiredQueue)
			Dim toReturn As SD.LLBLGen.Pro.ORMSupportClasses.IEntityCollection2 = Nothing
		End Sub

		''' <summary>Creates the provider of default values for the types of this entity's fields.</summary>
		''' <returns>Type default value provider</returns>
		Protected Overrides Function CreateTypeDefaultValueProvider() As SD.LLBLGen.Pro.ORMSupportClasses.ITypeDefaultValue
			Return New TypeDefaultValue()
		End Function

		''' <summary>Creates a dictionary of the related entities which are contained in this entity, keyed by the name of the member they are stored in.</summary>
		''' <returns>Dictionary with member name-entity pairs of the related entities</returns>
		Public Overrides Function GetRelatedData() As System.Collections.Generic.Dictionary(Of String, Object)
			Dim toReturn As New System.Collections.Generic.Dictionary(Of String, Object)()
			' Both keys are always present, and a value is Nothing when no related entity is
			' attached.
			toReturn.Add("Contact_", _contact_)
			toReturn.Add("Letterschedule_", _letterschedule_)
			Return toReturn
		End Function

		''' <summary>Initializes the related entities which can be affected by data in this entity by transfer of data when attached to this entity</summary>
		Protected Overrides Sub AddInternalsToContext()
			If Not (_contact_ Is Nothing) Then
				' Attached related entities join this entity's context, so they are tracked in the
				' same context.
				_contact_.ActiveContext = Me.ActiveContext
			End If
			If Not (_letterschedule_ Is Nothing) Then
				_letterschedule_.ActiveContext = Me.ActiveContext
			End If
		End Sub

		''' <summary>Initializes the class members</summary>
		Protected Overridable Sub InitClassMembers()
			_contact_ = Nothing
			_letterschedule_ = Nothing
			' Related members are cleared before dependency injection and the completion hook run,
			' so both start with no related entities.
			PerformDependencyInjection()
			OnInitClassMembersComplete()
		End Sub
		
		''' <summary>Sets up the custom property hashtables.</summary>
		Private Shared Sub SetupCustomPropertyHashtables()
			' This runs once, from the shared constructor. Each field gets an empty dictionary
			' keyed by its name, and no custom properties are filled in.
			_customProperties = New Dictionary(Of String, String)()
			_fieldsCustomProperties = New Dictionary(Of String, Dictionary(Of String, String))()
			Dim fieldHashtable As Dictionary(Of String, String) = Nothing
			fieldHashtable = New Dictionary(Of String, String)()
			_fieldsCustomProperties.Add("Letterschedule", fieldHashtable)
			fieldHashtable = New Dictionary(Of String, String)()
			_fieldsCustomProperties.Add("Contact", fieldHashtable)
			fieldHashtable = New Dictionary(Of String, String)()
			_fieldsCustomProperties.Add("Updatetimestamp", fieldHashtable)
			fieldHashtable = New Dictionary(Of String, String)()
			_fieldsCustomProperties.Add("Createtimestamp", fieldHashtable)
			fieldHashtable = New Dictionary(Of String, String)()
			_fieldsCustomProperties.Add("Updateuser", fieldHashtable)
			fieldHashtable = New Dictionary(Of String, String)()
			_fieldsCustomProperties.Add("Createuser", fieldHashtable)
		End Sub
				
		''' <summary>Removes the sync logic for member _contact_</summary>
		''' <param name="signalRelatedEntity">If set to true, it will call the related entity's UnsetRelatedEntity method</param>
		''' <param name="resetFKFields">if set to true it will also reset the FK fields pointing to the related entity</param>
		Private Sub DesetupSyncContact_(ByVal signalRelatedEntity As Boolean, ByVal resetFKFields As Boolean)
			' The PropertyChanged handler is removed, and the Contact FK field is cleared only
			' when resetFKFields is True. The member is cleared afterwards so the call above still
			' receives the old entity.
			Me.PerformDesetupSyncRelatedEntity( _contact_, New System.ComponentModel.PropertyChangedEventHandler(AddressOf OnContact_PropertyChanged), "Contact_", LetterrecipientEntity.Relations.ContactEntityUsingContact, True, signalRelatedEntity, "Letterrecipient", resetFKFields, New Integer() { (CInt(LetterrecipientFieldIndex.Contact)) } )
			_contact_ = Nothing
		End Sub

		''' <summary>Sets the related entity property to the entity specified. If the property is a collection, it will add the entity specified to that collection.</summary>
		''' <param name="relatedEntity">Entity to set as a related entity</param>
		''' <remarks>Used by prefetch path logic.</remarks>
		Private Sub SetupSyncContact_(ByVal relatedEntity As SD.LLBLGen.Pro.ORMSupportClasses.IEntity2)
			' Any previously attached contact is detached first, with a signal to it and a reset
			' of the FK, before the new one is stored and synced.
			Me.DesetupSyncContact_(True, True)
			_contact_ = CType(relatedEntity, ContactEntity)
			' "Name" lists the contact properties that are mirrored on this entity. It has to stay
			' in step with OnContact_PropertyChanged and the Name property.
			Me.PerformSetupSyncRelatedEntity( _contact_, New System.ComponentModel.PropertyChangedEventHandler(AddressOf OnContact_PropertyChanged), "Contact_", LetterrecipientEntity.Relations.ContactEntityUsingContact, True, New String() { "Name" } )
		End Sub
			
		''' <summary>Handles property changed events of related entity Contact. This is used to update denormalized fields</summary>
		''' <param name="sender">The sender.</param>
		''' <param name="e">The <see cref="System.ComponentModel.PropertyChangedEventArgs" /> instance containing the event data.</param>
		Private Sub OnContact_PropertyChanged(ByVal sender As Object, ByVal e As System.ComponentModel.PropertyChangedEventArgs)
			Select Case e.PropertyName
				Case "Name"
					' A contact name change is raised as this entity's own Name change, so
					' anything bound to Name is refreshed.
					Me.OnPropertyChanged("Name")
				Case Else
					' nop
			End Select
		End Sub

		''' <summary>Removes the sync logic for member _letterschedule_</summary>
		''' <param name="signalRelatedEntity">If set to true, it will call the related entity's UnsetRelatedEntity method</param>
		''' <param name="resetFKFields">if set to true it will also reset the FK fields pointing to the related entity</param>
		Private Sub DesetupSyncLetterschedule_(ByVal signalRelatedEntity As Boolean, ByVal resetFKFields As Boolean)
			' Same pattern as the contact case. The member is cleared only after the base call has
			' detached the old entity.
			Me.PerformDesetupSyncRelatedEntity( _letterschedule_, New System.ComponentModel.PropertyChangedEventHandler(AddressOf OnLetterschedule_PropertyChanged), "Letterschedule_", LetterrecipientEntity.Relations.LetterscheduleEntityUsingLetterschedule, True, signalRelatedEntity, "Letterrecipient", resetFKFields, New Integer() { (CInt(LetterrecipientFieldIndex.Letterschedule)) } )
			_letterschedule_ = Nothing
		End Sub

		''' <summary>Sets the related entity property to the entity specified. If the property is a collection, it will add the entity specified to that collection.</summary>
		''' <param name="relatedEntity">Entity to set as a related entity</param>
		''' <remarks>Used by prefetch path logic.</remarks>
		Private Sub SetupSyncLetterschedule_(ByVal relatedEntity As SD.LLBLGen.Pro.ORMSupportClasses.IEntity2)
			Me.DesetupSyncLetterschedule_(True, True)
			_letterschedule_ = CType(relatedEntity, LetterscheduleEntity)
			' The empty array means no letter schedule properties are mirrored on this entity.
			Me.PerformSetupSyncRelatedEntity( _letterschedule_, New System.ComponentModel.PropertyChangedEventHandler(AddressOf OnLetterschedule_PropertyChanged), "Letterschedule_", LetterrecipientEntity.Relations.LetterscheduleEntityUsingLetterschedule, True, New String() {  } )
		End Sub
			
		''' <summary>Handles property changed events of related entity Letterschedule. This is used to update denormalized fields</summary>
		''' <param name="sender">The sender.</param>
		''' <param name="e">The <see cref="System.ComponentModel.PropertyChangedEventArgs" /> instance containing the event data.</param>
		Private Sub OnLetterschedule_PropertyChanged(ByVal sender As Object, ByVal e As System.ComponentModel.PropertyChangedEventArgs)
			' No letter schedule fields are mirrored here. The handler still exists so setup and
			' desetup have a delegate to add and remove.
			Select Case e.PropertyName
				Case Else
					' nop
			End Select
		End Sub

		
		''' <summary>Initializes this entity instance in e.g. a Clone() or ctor code path, where no fields, other than the PK fields (if set) are to be set in
		''' newly created entity objects. Is called in the various ctor code paths and Clone().</summary>
		''' <param name="validator">The validator object for this LetterrecipientEntity</param>
		''' <param name="fields">Fields of this entity</param>
		Protected Overridable Sub InitClassEmpty(ByVal validator As SD.LLBLGen.Pro.ORMSupportClasses.IValidator, ByVal fields As SD.LLBLGen.Pro.ORMSupportClasses.IEntityFields2)
			' Order matters here. Fields are in place and IsNew is True before InitClassMembers
			' runs, and IsNew is True even when fields are supplied by the caller.
			OnInitializing()
			Me.Fields = fields
			Me.IsNew = True
			Me.Validator = validator
			InitClassMembers()
			OnInitialized()
		End Sub


#Region "Relation getters and collection relation members"

		''' <summary> Returns the relations object of this entity type. </summary>
		Public Shared ReadOnly Property Relations() As LetterrecipientRelations
			Get
				' Each call builds a new relations object.
				Return New LetterrecipientRelations()
			End Get
		End Property

		''' <summary>
		''' Dictionary with per PropertyName, a String value of CustomProperty for this entity type.
		''' </summary>
		Public Shared ReadOnly Property CustomProperties() As Dictionary(Of String, String)
			Get
				Return _customProperties
			End Get
		End Property

		''' <summary> Creates a new PrefetchPathElement2 object which contains all the information to prefetch the related entity of type 'ContactEntity', using a relation of type 'n:1'. </summary>
		''' <returns>Ready to use IPrefetchPathElement2 implementation.</returns>
		Public Shared ReadOnly Property PrefetchPathContact_() As SD.LLBLGen.Pro.ORMSupportClasses.IPrefetchPathElement2
			Get
				' The member name "Contact_" given here must match a case in SetRelatedEntity, or
				' a prefetched contact is not attached.
				Return New SD.LLBLGen.Pro.ORMSupportClasses.PrefetchPathElement2(New HelperClasses.EntityCollection(SD.LLBLGen.Pro.ORMSupportClasses.EntityFactoryCache2.GetEntityFactory(GetType(ContactEntityFactory))), LetterrecipientEntity.Relations.ContactEntityUsingContact, CType(38, Integer), CType(18, Integer), 0, Nothing, Nothing, Nothing, Nothing, "Contact_", SD.LLBLGen.Pro.ORMSupportClasses.RelationType.ManyToOne)
			End Get
		End Property

		''' <summary> Creates a new PrefetchPathElement2 object which contains all the information to prefetch the related entity of type 'LetterscheduleEntity', using a relation of type 'n:1'. </summary>
		''' <returns>Ready to use IPrefetchPathElement2 implementation.</returns>
		Public Shared ReadOnly Property PrefetchPathLetterschedule_() As SD.LLBLGen.Pro.ORMSupportClasses.IPrefetchPathElement2
			Get
				' The member name "Letterschedule_" given here must match a case in
				' SetRelatedEntity.
				Return New SD.LLBLGen.Pro.ORMSupportClasses.PrefetchPathElement2(New HelperClasses.EntityCollection(SD.LLBLGen.Pro.ORMSupportClasses.EntityFactoryCache2.GetEntityFactory(GetType(LetterscheduleEntityFactory))), LetterrecipientEntity.Relations.LetterscheduleEntityUsingLetterschedule, CType(38, Integer), CType(39, Integer), 0, Nothing, Nothing, Nothing, Nothing, "Letterschedule_", SD.LLBLGen.Pro.ORMSupportClasses.RelationType.ManyToOne)
			End Get
		End Property
		
#End Region
		

#Region "Custom Properties"
		''' <summary>
		''' Dictionary with per PropertyName, a String value of CustomProperty for this entity type.
		''' </summary>
		<Browsable(False), XmlIgnore()> _
		Public Overrides ReadOnly Property CustomPropertiesOfType() As Dictionary(Of String, String)
			Get 
				Return CustomProperties
			End Get
		End Property

		''' <summary>
		''' Dictionary with per PropertyName per FieldName a String value of CustomProperty for the entity's current type in the TargetPerEntity InheritanceInfoProvider object
		''' </summary>
		Public Shared ReadOnly Property FieldsCustomProperties() As Dictionary(Of String, Dictionary(Of String, String))
			Get 
				Return _fieldsCustomProperties
			End Get
		End Property

		''' <summary>
		''' Dictionary with per PropertyName per FieldName a String value of CustomProperty for the entity's current type in the TargetPerEntity InheritanceInfoProvider object
		''' </summary>
		<Browsable(False), XmlIgnore()> _
		Public Overrides ReadOnly Property FieldsCustomPropertiesOfType() As Dictionary(Of String, Dictionary(Of String, String))
			Get 
				Return FieldsCustomProperties
			End Get
		End Property
#End Region
		
#Region "Add'l entity methods"
		
	#Region "Custom entity properties"

		''' <summary> The Letterschedule property of the Entity Letterrecipient<br/><br/></summary>
		Public Overridable Property Letterschedule() As String
			Get
				Return CType(GetValue(LetterrecipientFieldIndex.Letterschedule, True), String)
			End Get
			Set
				SetValue(LetterrecipientFieldIndex.Letterschedule, Value)
			End Set
		End Property

		''' <summary> The Contact property of the Entity Letterrecipient<br/><br/></summary>
		Public Overridable Property Contact() As String
			Get
				Return CType(GetValue(LetterrecipientFieldIndex.Contact, True), String)
			End Get
			Set
				SetValue(LetterrecipientFieldIndex.Contact, Value)
			End Set
		End Property

		''' <summary> The Updatetimestamp property of the Entity Letterrecipient<br/><br/></summary>
		Public Overridable Property Updatetimestamp() As Date
			Get
				Return CType(GetValue(LetterrecipientFieldIndex.Updatetimestamp, True), Date)
			End Get
			Set
				SetValue(LetterrecipientFieldIndex.Updatetimestamp, Value)
			End Set
		End Property

		''' <summary> The Createtimestamp property of the Entity Letterrecipient<br/><br/></summary>
		Public Overridable Property Createtimestamp() As Date
			Get
				Return CType(GetValue(LetterrecipientFieldIndex.Createtimestamp, True), Date)
			End Get
			Set
				SetValue(LetterrecipientFieldIndex.Createtimestamp, Value)
			End Set
		End Property

		''' <summary> The Updateuser property of the Entity Letterrecipient<br/><br/></summary>
		Public Overridable Property Updateuser() As String
			Get
				Return CType(GetValue(LetterrecipientFieldIndex.Updateuser, True), String)
			End Get
			Set
				SetValue(LetterrecipientFieldIndex.Updateuser, Value)
			End Set
		End Property

		''' <summary> The Createuser property of the Entity Letterrecipient<br/><br/></summary>
		Public Overridable Property Createuser() As String
			Get
				Return CType(GetValue(LetterrecipientFieldIndex.Createuser, True), String)
			End Get
			Set
				SetValue(LetterrecipientFieldIndex.Createuser, Value)
			End Set
		End Property
		
	#End Region

	#Region "Custom Navigator properties"
		''' <summary> Gets / sets related entity of type 'ContactEntity' which has to be set using a fetch action earlier. If no related entity is set for this property, Nothing is returned.</summary>
		<Browsable(False)> _
		Public Overridable Property Contact_() As ContactEntity
			Get
				Return _contact_
			End Get
			Set
				' While deserializing, the link is set up locally. Otherwise the related entity is
				' asked to link or unlink this one. Setting Nothing when no contact is attached
				' does nothing.
				If Me.IsDeserializing Then
					SetupSyncContact_(value)
				Else
					If value Is Nothing Then
						If Not _contact_ Is Nothing Then
							' "Letterrecipient" is the name this entity is known by on the related
							' side.
							_contact_.UnsetRelatedEntity(Me, "Letterrecipient")
						End If
					Else
						value.SetRelatedEntity(Me, "Letterrecipient")
					End If
				End If
			End Set
		End Property

		''' <summary> Gets / sets related entity of type 'LetterscheduleEntity' which has to be set using a fetch action earlier. If no related entity is set for this property, Nothing is returned.</summary>
		<Browsable(False)> _
		Public Overridable Property Letterschedule_() As LetterscheduleEntity
			Get
				Return _letterschedule_
			End Get
			Set
				If Me.IsDeserializing Then
					SetupSyncLetterschedule_(value)
				Else
					If value Is Nothing Then
						If Not _letterschedule_ Is Nothing Then
							_letterschedule_.UnsetRelatedEntity(Me, "Letterrecipient")
						End If
					Else
						value.SetRelatedEntity(Me, "Letterrecipient")
					End If
				End If
			End Set
		End Property

	#End Region
	
	#Region "Custom Related Entity accessor properties"
		
		Public Overridable Property Name() As String
			Get
				' Name reads through to the attached contact. With no contact attached, the getter
				' returns the String type default and the setter discards the value.
				Dim relatedEntity As ContactEntity = Contact_
				If relatedEntity IsNot Nothing Then
					Return relatedEntity.Name
				End If
				' The fallback comes from TypeDefaultValue, the same provider that
				' CreateTypeDefaultValueProvider returns.
				Return CStr(TypeDefaultValue.GetDefaultValue(GetType(String)))
			End Get
			Set
				Dim relatedEntity As ContactEntity = Contact_
				If relatedEntity IsNot Nothing Then
					relatedEntity.Name = Value
				End If
			End Set
		End Property
	#End Region

#End Region

#Region "Inheritance information"
		''' <summary>Gets the type of the hierarchy this entity is in.</summary>
		<XmlIgnore(), Browsable(False)> _
		Protected Overrides ReadOnly Property LLBLGenProIsInHierarchyOfType() As SD.LLBLGen.Pro.ORMSupportClasses.InheritanceHierarchyType
			Get
				Return SD.LLBLGen.Pro.ORMSupportClasses.InheritanceHierarchyType.None
			End Get
		End Property

		''' <summary>Gets or sets a value indicating whether this entity is a subtype</summary>
		<XmlIgnore(), Browsable(False)> _
		Protected Overrides ReadOnly Property LLBLGenProIsSubType() As Boolean
			Get
				Return False
			End Get
		End Property

		''' <summary>Returns the EntityType enum value for this entity.</summary>
		<XmlIgnore(), Browsable(False)> _
		Public Overrides ReadOnly Property LLBLGenProEntityTypeValue() As Integer
			Get
				Return 38
			End Get
		End Property
#End Region

		''' <summary>Names of the related entity members of this entity.</summary>
		Public NotInheritable Class MemberNames
			''' <summary>
			''' These strings are the member names used in SetRelatedEntity, UnsetRelatedEntity,
			''' GetRelatedData and the serialization keys' owners. Renaming one means changing all
			''' of them.
			''' </summary>
			Public Shared ReadOnly Contact_ As String = "Contact_"
			Public Shared ReadOnly Letterschedule_ As String = "Letterschedule_"

			''' <summary>
			''' The private constructor keeps this holder of names from being instantiated.
			''' </summary>
			Private Sub New()
			End Sub
		End Class

	End Class
End Namespace
