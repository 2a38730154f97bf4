Imports System
Imports System.Collections
Imports System.Collections.Generic
Imports System.ComponentModel
Imports System.Data
Imports System.Runtime.Serialization
Imports System.Xml.Serialization
Imports SD.LLBLGen.Pro.ORMSupportClasses
Imports AlneLio.RealEstate.Data.HelperClasses
Imports AlneLio.RealEstate.Data.RelationClasses
Imports AlneLio.RealEstate.Data.FactoryClasses
Namespace EntityClasses
	''' <summary>Entity class which represents the entity 'Repairbid'.<br/><br/></summary>
	<Serializable()> _
	Public Class RepairbidEntity
		Inherits CommonEntityBase

		''' <summary>
		''' Each relation holds at most one entity and is Nothing until it is set through its
		''' property, a prefetch or deserialization.
		''' </summary>
		Private WithEvents _contact_ As ContactEntity
		Private WithEvents _repair_ As RepairEntity
		Private WithEvents _document As DocumentEntity
		Private Shared _customProperties As Dictionary(Of String, String)
		Private Shared _fieldsCustomProperties As Dictionary(Of String, Dictionary(Of String, String))

#Region "Class Property Declarations"
		''' <summary>Static CTor for setting up custom property hashtables. Is executed before the first instance creation of this entity class or derived classes.</summary>
		Shared Sub New()
			' This runs before the first instance exists, so the custom property dictionaries are
			' filled before any instance reads them.
			SetupCustomPropertyHashtables()
		End Sub
		''' <summary>CTor</summary>
		Public Sub New()
			MyBase.New("RepairbidEntity")

			' most code here is in InitClassEmpty, so it can be called from multiple ctors.
			InitClassEmpty(Nothing, CreateFields())
		End Sub
		''' <summary>CTor</summary>
		''' <param name="fields">Fields object to set as the fields for this entity.</param>
		Public Sub New(ByVal fields As IEntityFields2)
			MyBase.New("RepairbidEntity")
			SetName("RepairbidEntity")

			' most code here is in InitClassEmpty, so it can be called from multiple ctors.
			InitClassEmpty(Nothing, fields)
		End Sub
		''' <summary>CTor</summary>
		''' <param name="validator">The validator object for this RepairbidEntity</param>
		Public Sub New(ByVal validator As IValidator)
			MyBase.New("RepairbidEntity")

			' most code here is in InitClassEmpty, so it can be called from multiple ctors.
			InitClassEmpty(validator, CreateFields())
		End Sub
		''' <summary>CTor</summary>
		''' <param name="bidid">PK value for Repairbid which data should be fetched into this Repairbid object</param>
		Public Sub New(ByVal bidid As System.String)
			MyBase.New("RepairbidEntity")

			' most code here is in InitClassEmpty, so it can be called from multiple ctors
			InitClassEmpty(Nothing, CreateFields())
			' The key is set after InitClassEmpty, because it is written into the fields created
			' there. No fetch happens here; the key is only stored.
			Me.Bidid = bidid
		End Sub
		''' <summary>CTor</summary>
		''' <param name="bidid">PK value for Repairbid which data should be fetched into this Repairbid object</param>
		''' <param name="validator">The custom validator object for this RepairbidEntity</param>
		Public Sub New(ByVal bidid As System.String, ByVal validator As IValidator)
			MyBase.New("RepairbidEntity")

			' most code here is in InitClassEmpty, so it can be called from multiple ctors
			InitClassEmpty(validator, CreateFields())
			' Same order as above: the fields and validator first, then the key.
			Me.Bidid = bidid
		End Sub

#End Region
		''' <summary>Protected Constructor for deserialization.</summary>
		<EditorBrowsableAttribute(EditorBrowsableState.Never)> _
		Protected Sub New(ByVal info As SerializationInfo, ByVal context As StreamingContext)
			MyBase.New(info, context)
			' GetObjectData writes the three related entities only when the optimization is not
			' Fast. In Fast mode there are no such entries to read, so the constructor stops after
			' the base call.
			If SerializationHelper.Optimization = SerializationOptimization.Fast Then
				Return
			End If

			' Each restored related entity has the AfterSave handler attached again. A Nothing
			' entry means the relation was not set, or this bid was marked for deletion when it
			' was written.
			_contact_ = CType(info.GetValue("_contact_", GetType(ContactEntity)), ContactEntity)
			If Not (_contact_ Is Nothing) Then
				AddHandler _contact_.AfterSave, AddressOf OnEntityAfterSave
			End If
			_repair_ = CType(info.GetValue("_repair_", GetType(RepairEntity)), RepairEntity)
			If Not (_repair_ Is Nothing) Then
				AddHandler _repair_.AfterSave, AddressOf OnEntityAfterSave
			End If
			_document = CType(info.GetValue("_document", GetType(DocumentEntity)), DocumentEntity)
			If Not (_document Is Nothing) Then
				AddHandler _document.AfterSave, AddressOf OnEntityAfterSave
			End If

			' __LLBLGENPRO_USER_CODE_REGION_START DeserializationConstructor
			' __LLBLGENPRO_USER_CODE_REGION_END
			Me.FixupDeserialization(FieldInfoProviderSingleton.GetInstance())
		End Sub

		''' <summary>Initialized code for the Desync Setup routine for FK Field changes. Is called by the base code when a FK field is changed.</summary>
		''' <param name="fieldIndex">The field index.</param>
		Protected Overrides Sub PerformDesyncSetupFKFieldChange(ByVal fieldIndex As Integer)
			' When the Contact or Repair field changes, the attached entity object no longer
			' matches the key. It is detached and told so, but the FK field is kept, since it
			' holds the value just set. Bidid is not handled here, so changing it goes to the base
			' code and leaves Document attached.
			Select Case CType(fieldIndex, RepairbidFieldIndex)
				Case RepairbidFieldIndex.Contact
					DesetupSyncContact_(True, False)
					Exit Select
				Case RepairbidFieldIndex.Repair
					DesetupSyncRepair_(True, False)
					Exit Select
				Case Else
					MyBase.PerformDesyncSetupFKFieldChange(fieldIndex)
			End Select
		End Sub

		''' <summary>Sets the related entity property to the entity specified. For example, if propertyName is "Parent", this method will set entity in property Parent</summary>
		''' <param name="entity">Entity to set as an related entity</param>
		''' <param name="propertyName">Name of the property to set in this entity.</param>
		''' <remarks>Don't use this method directly, but use the related entity property in the related entity.</remarks>
		<EditorBrowsableAttribute(EditorBrowsableState.Never)> _
		Public Overrides Sub SetRelatedEntityProperty(ByVal propertyName As System.String, ByVal entity As IEntity2)
			' Unknown property names are ignored without error.
			Select Case propertyName
				Case "Contact_"
					Me.Contact_ = DirectCast(entity, ContactEntity)
				Case "Repair_"
					Me.Repair_ = DirectCast(entity, RepairEntity)
				Case "Document"
					Me.Document = DirectCast(entity, DocumentEntity)
			End Select
		End Sub

		''' <summary>Checks if the relation mapped by the property with the name specified is a one way / single sided relation. If the passed in name is null, it
		''' tries a match based on the current instance of the entity with the parameter entityWithMappedRelation</summary>
		''' <returns>True if the relation is a one way relation, false otherwise</returns>
		<EditorBrowsableAttribute(EditorBrowsableState.Never)> _
		Protected Overrides Function CheckOneWayRelations(ByVal propertyName As String) As Boolean
			' With no one-way relations on this entity the count stays 0, so a Nothing name
			' returns the base result.
			Dim numberOfOneWayRelations As Integer = 0
			Select Case propertyName
				Case Nothing
					Return numberOfOneWayRelations > 0 Or MyBase.CheckOneWayRelations(Nothing)
				Case Else
					Return MyBase.CheckOneWayRelations(propertyName)
			End Select
		End Function

		''' <summary> Represents the CLR property of the related entity with the same name. It sets the related entity to the property passed by parameter, used for setting many-to-one or one-to-one relations. </summary>
		<EditorBrowsableAttribute(EditorBrowsableState.Never)> _
		Public Overrides Sub SetRelatedEntity(ByVal relatedEntity As IEntity2, ByVal fieldName As String)
			' The related entity is wired up before the event is raised, so handlers already see
			' the new link. Unknown field names are ignored.
			Select Case fieldName
				Case "Contact_"
					SetupSyncContact_(relatedEntity)
					OnRelatedEntitySet(relatedEntity, fieldName)
				Case "Repair_"
					SetupSyncRepair_(relatedEntity)
					OnRelatedEntitySet(relatedEntity, fieldName)
				Case "Document"
					SetupSyncDocument(relatedEntity)
					OnRelatedEntitySet(relatedEntity, fieldName)
			End Select
		End Sub

		''' <summary>Unsets the related entity in property name. It sets the related entity's field to Null. It will fetch the related entity if not available. Used for setting many-to-one or one-to-one relations.</summary>
		<EditorBrowsableAttribute(EditorBrowsableState.Never)> _
		Public Overrides Sub UnsetRelatedEntity(ByVal relatedEntity As IEntity2, ByVal fieldName As String, ByVal signalRelatedEntityManyToOne As Boolean)
			' The related entity has started this call, so it is not signalled back, which would
			' loop. For Contact and Repair the FK field is cleared as well.
			Select Case fieldName
				Case "Contact_"
					DesetupSyncContact_(False, True)
					OnRelatedEntityUnset(relatedEntity, fieldName)
				Case "Repair_"
					DesetupSyncRepair_(False, True)
					OnRelatedEntityUnset(relatedEntity, fieldName)
				Case "Document"
					DesetupSyncDocument(False, True)
					OnRelatedEntityUnset(relatedEntity, fieldName)
			End Select
		End Sub

		''' <summary>Gets a List with all the Dependent Relation objects.</summary>
		''' <returns>A List with all the dependent Relation objects if there is any, otherwise an empty List</returns>
		Public Overrides Function GetDependingRelatedEntities() As List(Of IEntity2)
			' Document is the entity on the other side of the shared Bidid and Documentid key, so
			' it is the one listed as depending on this bid.
			Dim toReturn As New List(Of IEntity2)()
			If Not _document Is Nothing Then
				toReturn.Add(_document)
			End If
			Return toReturn
		End Function

		''' <summary>Gets a list with all the directly depending entity instances of entities depending on this entity. These are all entity instances with an FK
		''' to a PK in this entity, or in case of n:m relations, those entity instances of entities with an FK to a PK in this entity via an intermediate table, so
		''' entity instances which should be deleted as well if this entity is deleted.</summary>
		''' <returns>List with all the depending entity instances of entities depending on this one, otherwise an empty List</returns>
		Public Overrides Function GetDependentRelatedEntities() As List(Of IEntity2)
			' Contact and Repair are the entities this bid's Contact and Repair fields point at.
			' Each is listed only if it is attached.
			Dim toReturn As New List(Of IEntity2)()
			If Not _contact_ Is Nothing Then
				toReturn.Add(_contact_)
			End If
			If Not _repair_ Is Nothing Then
				toReturn.Add(_repair_)
			End If
			Return toReturn
		End Function

		''' <summary> Returns a list with the IEntityCollection member variables which have to be queried in this entity. These
		''' collections will then be treated as prefetched collections. If no collections have to be queried, the returned list is empty.</summary>
		''' <returns>The List with the populated IEntityCollection member variables</returns>
		Public Overrides Function GetMemberEntityCollections() As List(Of IEntityCollection2)
			' This entity has no collection members, so the list is always empty.
			Dim toReturn As New List(Of IEntityCollection2)()

			Return toReturn
		End Function

		''' <summary>Function to get the object data for serialization</summary>
		Public Overrides Sub GetObjectData(ByVal info As SerializationInfo, ByVal context As StreamingContext)
			' Optimization reason to avoid to serialize the data back to the client
			If SerializationHelper.Optimization <> SerializationOptimization.Fast Then
				' Get related entities which are set and not marked for deletion
				Dim entityToSerialize As IEntity2 = Nothing
				Dim collectionToSerialize As IEntityCollection2 = Nothing
				entityToSerialize = Nothing
				entityToSerialize = Nothing
				' A bid marked for deletion writes Nothing for every relation, so its related
				' entities do not travel with it.
				If Not Me.MarkedForDeletion Then
					entityToSerialize = _contact_
				End If
				' These key names must match the names read in the deserialization constructor.
				info.AddValue("_contact_", entityToSerialize)
				entityToSerialize = Nothing
				If Not Me.MarkedForDeletion Then
					entityToSerialize = _repair_
				End If
				info.AddValue("_repair_", entityToSerialize)
				entityToSerialize = Nothing
				If Not Me.MarkedForDeletion Then
					entityToSerialize = _document
				End If
				info.AddValue("_document", entityToSerialize)

				' __LLBLGENPRO_USER_CODE_REGION_START GetObjectInfo
				' __LLBLGENPRO_USER_CODE_REGION_END
			End If
			' The base data is written in both modes; only the related entities depend on the
			' optimization setting.
			MyBase.GetObjectData(info, context)
		End Sub

		''' <summary>Method which will test on Original Values if the passed FieldIndex has its value set to NULL, which means it will return true if the field's original value is NULL.
		''' The original value is the value last fetched from the database.</summary>
		''' <param name="fieldIndex">Fieldindex of the field to test if it's NULL</param>
		Public Function TestOriginalFieldValueForNull(ByVal fieldIndex As RepairbidFieldIndex) As Boolean
			Return Fields(CInt(fieldIndex)).IsNull
		End Function

		''' <summary>Method which will test on Current Value if the passed FieldIndex has its value set to NULL, which means it will return true if the field's current value is NULL.
		''' If the field is mapped onto a property of a entity subtype, the subtype is named.</summary>
		''' <param name="fieldIndex">Fieldindex of the field to test if it's NULL</param>
		Public Function TestCurrentFieldValueForNull(ByVal fieldIndex As RepairbidFieldIndex) As Boolean
			Return Me.CheckIfCurrentFieldValueIsNull(CInt(fieldIndex))
		End Function

		''' <summary>
		''' Creates all known relations to other entities for this entity.
		''' </summary>
		''' <returns>A list with all IEntityRelation instances to other entities they have with this entity.</returns>
		Public Overrides Function GetAllRelations() As List(Of IEntityRelation)
			Return New RepairbidRelations().GetAllRelations()
		End Function

		''' <summary>Gets all releationInfo objects, needed for prefetch path code for relation 'Contact_'. Do not call this method manually</summary>
		''' <returns>IRelationPredicateBucket instance containing the predicates/relations info.</returns>
		Public Overridable Function GetRelationInfoContact_() As IRelationPredicateBucket
			Dim bucket As IRelationPredicateBucket = New RelationPredicateBucket()

			' The contact is matched on its Contactid against this bid's Contact field. For
			' example, Contact "C-17" loads the contact with Contactid "C-17".
			bucket.PredicateExpression.Add(New FieldCompareValuePredicate(ContactFields.Contactid, Nothing, ComparisonOperator.Equal, Me.Contact))

			Return bucket
		End Function

		''' <summary>Gets all releationInfo objects, needed for prefetch path code for relation 'Repair_'. Do not call this method manually</summary>
		''' <returns>IRelationPredicateBucket instance containing the predicates/relations info.</returns>
		Public Overridable Function GetRelationInfoRepair_() As IRelationPredicateBucket
			Dim bucket As IRelationPredicateBucket = New RelationPredicateBucket()

			' The repair is matched on its Repairid against this bid's Repair field.
			bucket.PredicateExpression.Add(New FieldCompareValuePredicate(RepairFields.Repairid, Nothing, ComparisonOperator.Equal, Me.Repair))

			Return bucket
		End Function

		''' <summary>Gets all releationInfo objects, needed for prefetch path code for relation 'Document'. Do not call this method manually</summary>
		''' <returns>IRelationPredicateBucket instance containing the predicates/relations info.</returns>
		Public Overridable Function GetRelationInfoDocument() As IRelationPredicateBucket
			Dim bucket As IRelationPredicateBucket = New RelationPredicateBucket()

			' The document is matched on its Documentid against this bid's Bidid, so a bid and its
			' document share one key value. For example, bid "B-100" loads the document whose
			' Documentid is "B-100".
			bucket.PredicateExpression.Add(New FieldCompareValuePredicate(DocumentFields.Documentid, Nothing, ComparisonOperator.Equal, Me.Bidid))

			Return bucket
		End Function

		''' <summary>Creates the IEntityFields2 object this Entity can use, as it has its own IEntityFieldsFactory. </summary>
		''' <returns>the IEntityFields2 object</returns>
		Protected Overridable Overloads Function CreateFields() As IEntityFields2
			Return EntityFieldsFactory.CreateEntityFieldsObject(EntityType.RepairbidEntity)
		End Function

		''' <summary>Creates a new instance of the factory related to this entity</summary>
		''' <returns>A new instance of the factory related to this entity</returns>
		Protected Overrides Overloads Function CreateEntityFactory() As IEntityFactory2
			Return EntityFactoryCache2.GetEntityFactory(GetType(RepairbidEntityFactory))
		End Function

		''' <summary>Adds the member collections to the collection queue (m_collectionQueue).</summary>
		Protected Overrides Overloads Sub AddToMemberEntityCollectionsQueue(ByVal collectionsQueue As Queue(Of IEntityCollection2))
			MyBase.AddToMemberEntityCollectionsQueue(collectionsQueue)

			' __LLBLGENPRO_USER_CODE_REGION_START AddToMemberEntityCollectionQueue
			' __LLBLGENPRO_USER_CODE_REGION_END
		End Sub

		''' <summary>Gets the datafrom the collections queue (m_collectionQueue) and inits the class member collections with it.</summary>
		Protected Overrides Overloads Sub GetFromMemberEntityCollectionsQueue(ByVal collectionsQueue As Queue(Of IEntityCollection2))
			MyBase.GetFromMemberEntityCollectionsQueue(collectionsQueue)

			' __LLBLGENPRO_USER_CODE_REGION_START GetFromMemberEntityCollectionQueue
			' __LLBLGENPRO_USER_CODE_REGION_END
		End Sub

		''' <summary>Performs the check if the object has any filled member collections or fields which are mapped onto a referenced entity. If referenced entity fields are
		''' filled, the referenced object is initialized with those fields, which will not cause any database action. It will do these fields only for references (so not the member
		''' collections) as those could cause database actions. If no filled member collections or fields to initialized referenced objects with are found, false is returned, true otherwise.</summary>
		''' <returns>True if there are filled member collections or filled fields in initialized referenced objects, false otherwise</returns>
		Protected Overrides Overloads Function HasPopulatedMemberEntityCollections() As Boolean
			' __LLBLGENPRO_USER_CODE_REGION_START CheckPopulatedMemberEntityCollection
			' __LLBLGENPRO_USER_CODE_REGION_END
			Return MyBase.HasPopulatedMemberEntityCollections()
		End Function

		''' <summary>Creates entity collections and relations collections to store data for related entities with a 1:1 relation to this entity.
		''' will create all entity collections and relations collection objects for relations which have an 1:1 relation between the entity they represent and this entity.
		''' It will create objects for member variables which aren't set to a valid object. The required flag is used to control whether the
		''' related entity requires to be added to the datacontainer. When a relation created entity has to be re-fetched because it's not
		''' in the datacontainer, the FieldCompareRangePredicate specified will be used. It's added to the related entity's extra filter predicate
		''' if it's not a new entity.</summary>
		''' <param name="collectionsQueue">Queue to enqueue new member collections to</param>
		''' <param name="requiredQueue">Queue to enqueue booleans which control whether an object is required to be added to the datacontainer. Only set for 1:1 relations</param>
		Protected Overrides Sub CreateMemberEntityCollectionsQueue(ByVal collectionsQueue As Queue(Of IEntityCollection2), ByVal requiredQueue As Queue(Of Boolean))
			MyBase.CreateMemberEntityCollectionsQueue(collectionsQueue, requiredQueue)
			Dim toAdd As IEntityCollection2 = Nothing

			' __LLBLGENPRO_USER_CODE_REGION_START CreateMemberEntityCollections
			' __LLBLGENPRO_USER_CODE_REGION_END
		End Sub

		''' <summary>Creates a new instance of ITypeDefaultValue related to the converter passed as parameter</summary>
		''' <returns>A new instance of ITypeDefaultValue which is type-dependent on the value  needed to convert ( a default value or the NULL value)</returns>
		''' <remarks>Used to prevent exceptions thrown in the partial class, which is not allowed. </remarks>
		Protected Overrides Function CreateTypeDefaultValueProvider() As ITypeDefaultValue
			Return New AlneLio.RealEstate.Data.HelperClasses.TypeDefaultValue()

			' __LLBLGENPRO_USER_CODE_REGION_START CreateTypeDefaultValueProvider
			' __LLBLGENPRO_USER_CODE_REGION_END
		End Function

		''' <summary>Returns a dictionary containing the related entities for this entity. Only those related entities which have been fetched are added to the result.</summary>
		''' <returns>Dictionary with related entities, with the string as key, the name of the relation, and the IEntity2 instance as the related entity.</returns>
		Public Overrides Function GetRelatedData() As Dictionary(Of String, Object)
			' All three keys are always added, and a relation that is not set appears with a
			' Nothing value. Callers must test the value, not the key.
			Dim toReturn As Dictionary(Of String, Object) = New Dictionary(Of String, Object)()
			toReturn.Add("Contact_", _contact_)
			toReturn.Add("Repair_", _repair_)
			toReturn.Add("Document", _document)

			Return toReturn
		End Function

		''' <summary>Adds the internals to context and sets the active context for the internals.</summary>
		Protected Overrides Sub AddInternalsToContext()
			' Only attached related entities take on this bid's context; unset ones are skipped.
			If Not _contact_ Is Nothing Then
				_contact_.ActiveContext = MyBase.ActiveContext
			End If
			If Not _repair_ Is Nothing Then
				_repair_.ActiveContext = MyBase.ActiveContext
			End If
			If Not _document Is Nothing Then
				_document.ActiveContext = MyBase.ActiveContext
			End If
		End Sub

		''' <summary>Initializes the class members</summary>
		Protected Overridable Sub InitClassMembers()
			' The references are cleared before the injection and completion hooks run, so those
			' hooks see a bid with no related entities.
			_contact_ = Nothing
			_repair_ = Nothing
			_document = Nothing
			PerformDependencyInjection()
			OnInitClassMembersComplete()
		End Sub

		''' <summary>Initializes the class with empty data, as if it is a new Entity.</summary>
		''' <param name="validator">The validator object for this RepairbidEntity</param>
		''' <param name="fields">Fields of this entity</param>
		Protected Overridable Overloads Sub InitClassEmpty(ByVal validator As IValidator, ByVal fields As IEntityFields2)
			OnInitializing()

			' Fields must be in place before anything else runs, because IsNew, InitClassMembers
			' and the Createtimestamp setter all work on this Fields object.
			Me.Fields = fields
			Me.IsNew = True
			Me.Validator = validator
			InitClassMembers()

			' The creation time comes from the client clock, in local time, and is set only when
			' the fields are in the New state. A fields object passed in from an earlier fetch
			' keeps its stored value.
			If Fields.State = EntityState.New Then
				Me.Bidid = Guid.NewGuid().ToString
				Me.Createtimestamp = Date.Now()
			End If
			' __LLBLGENPRO_USER_CODE_REGION_START InitClassEmpty
			' __LLBLGENPRO_USER_CODE_REGION_END

			OnInitialized()
		End Sub

		''' <summary>Initializes Custom Property hashtable(s)</summary>
		Private Shared Sub SetupCustomPropertyHashtables()
			' This runs once per type. Add throws on a repeated key, so each field name may appear
			' only once below.
			_customProperties = New Dictionary(Of String, String)()
			_fieldsCustomProperties = New Dictionary(Of String, Dictionary(Of String, String))()
			Dim fieldHashtable As Dictionary(Of String, String) = Nothing

			' __LLBLGENPRO_USER_CODE_REGION_START SetupCustomPropertyHashtables
			' __LLBLGENPRO_USER_CODE_REGION_END
			fieldHashtable = New Dictionary(Of String, String)()
			' These keys must match the field property names exactly, because lookups are by name.
			_fieldsCustomProperties.Add("Bidid", fieldHashtable)
			fieldHashtable = New Dictionary(Of String, String)()
			_fieldsCustomProperties.Add("Description", fieldHashtable)
			fieldHashtable = New Dictionary(Of String, String)()
			_fieldsCustomProperties.Add("Updatetimestamp", fieldHashtable)
			fieldHashtable = New Dictionary(Of String, String)()
			_fieldsCustomProperties.Add("Createtimestamp", fieldHashtable)
			fieldHashtable = New Dictionary(Of String, String)()
			_fieldsCustomProperties.Add("Createuser", fieldHashtable)
			fieldHashtable = New Dictionary(Of String, String)()
			_fieldsCustomProperties.Add("Updateuser", fieldHashtable)
			fieldHashtable = New Dictionary(Of String, String)()
			_fieldsCustomProperties.Add("Contact", fieldHashtable)
			fieldHashtable = New Dictionary(Of String, String)()
			_fieldsCustomProperties.Add("Repair", fieldHashtable)
			fieldHashtable = New Dictionary(Of String, String)()
			_fieldsCustomProperties.Add("Bidamount", fieldHashtable)
			fieldHashtable = New Dictionary(Of String, String)()
			_fieldsCustomProperties.Add("Startdate", fieldHashtable)
			fieldHashtable = New Dictionary(Of String, String)()
			_fieldsCustomProperties.Add("Enddate", fieldHashtable)
			fieldHashtable = New Dictionary(Of String, String)()
			_fieldsCustomProperties.Add("Submissiondate", fieldHashtable)
		End Sub

		''' <summary>Removes the sync logic for member _contact_</summary>
		''' <param name="signalRelatedEntity">If set to true, it will call the related entity's UnsetRelatedEntity method</param>
		''' <param name="resetFKFields">if set to true it will also reset the FK fields pointing to the related entity</param>
		Private Sub DesetupSyncContact_(ByVal signalRelatedEntity As Boolean, ByVal resetFKFields As Boolean)
			' "Repairbid" names this bid's side of the link on the contact. The Contact field is
			' reset only when resetFKFields is True.
			Me.PerformDesetupSyncRelatedEntity(_contact_, New PropertyChangedEventHandler(AddressOf OnContact_PropertyChanged), "Contact_", Me.Relations.ContactEntityUsingContact, True, signalRelatedEntity, "Repairbid", resetFKFields, New Integer() {CInt(RepairbidFieldIndex.Contact)})
			_contact_ = Nothing
		End Sub

		''' <summary>setups the sync logic for member _contact_</summary>
		''' <param name="relatedEntity">Instance to set as the related entity of type entityType</param>
		Private Sub SetupSyncContact_(ByVal relatedEntity As IEntity2)
			' The old contact is detached first, so it stops forwarding property changes and is
			' told it no longer links to this bid before the new one is attached.
			DesetupSyncContact_(True, True)
			_contact_ = DirectCast(relatedEntity, ContactEntity)
			' The names listed are the contact properties forwarded to this bid. They must match
			' the cases in OnContact_PropertyChanged and the Name property below.
			Me.PerformSetupSyncRelatedEntity(_contact_, New PropertyChangedEventHandler(AddressOf OnContact_PropertyChanged), "Contact_", Me.Relations.ContactEntityUsingContact, True, New String() {"Name"})
		End Sub

		''' <summary>Handles property change notifications which are forwarded by the related entity of type ContactEntity</summary>
		''' <param name="sender">sender of the event</param>
		''' <param name="e">property change details</param>
		Private Sub OnContact_PropertyChanged(ByVal sender As Object, ByVal e As PropertyChangedEventArgs)
			' Only Name is re-raised, so a binding to this bid's Name refreshes when the contact's
			' Name changes. Other contact changes are dropped.
			Select Case e.PropertyName
				Case "Name"
					OnPropertyChanged("Name")
				Case Else
					' Other property forwarding do nothing
			End Select
		End Sub

		''' <summary>Removes the sync logic for member _repair_</summary>
		''' <param name="signalRelatedEntity">If set to true, it will call the related entity's UnsetRelatedEntity method</param>
		''' <param name="resetFKFields">if set to true it will also reset the FK fields pointing to the related entity</param>
		Private Sub DesetupSyncRepair_(ByVal signalRelatedEntity As Boolean, ByVal resetFKFields As Boolean)
			' The Repair field is reset only when resetFKFields is True.
			Me.PerformDesetupSyncRelatedEntity(_repair_, New PropertyChangedEventHandler(AddressOf OnRepair_PropertyChanged), "Repair_", Me.Relations.RepairEntityUsingRepair, True, signalRelatedEntity, "Repairbid", resetFKFields, New Integer() {CInt(RepairbidFieldIndex.Repair)})
			_repair_ = Nothing
		End Sub

		''' <summary>setups the sync logic for member _repair_</summary>
		''' <param name="relatedEntity">Instance to set as the related entity of type entityType</param>
		Private Sub SetupSyncRepair_(ByVal relatedEntity As IEntity2)
			' Same ordering as for Contact: detach the old repair before attaching the new one.
			DesetupSyncRepair_(True, True)
			_repair_ = DirectCast(relatedEntity, RepairEntity)
			' "Repairname" must match OnRepair_PropertyChanged and the Repairname property below.
			Me.PerformSetupSyncRelatedEntity(_repair_, New PropertyChangedEventHandler(AddressOf OnRepair_PropertyChanged), "Repair_", Me.Relations.RepairEntityUsingRepair, True, New String() {"Repairname"})
		End Sub

		''' <summary>Handles property change notifications which are forwarded by the related entity of type RepairEntity</summary>
		''' <param name="sender">sender of the event</param>
		''' <param name="e">property change details</param>
		Private Sub OnRepair_PropertyChanged(ByVal sender As Object, ByVal e As PropertyChangedEventArgs)
			Select Case e.PropertyName
				Case "Repairname"
					OnPropertyChanged("Repairname")
				Case Else
					' Other property forwarding do nothing
			End Select
		End Sub

		''' <summary>Removes the sync logic for member _document</summary>
		''' <param name="signalRelatedEntity">If set to true, it will call the related entity's UnsetRelatedEntity method</param>
		''' <param name="resetFKFields">if set to true it will also reset the FK fields pointing to the related entity</param>
		Private Sub DesetupSyncDocument(ByVal signalRelatedEntity As Boolean, ByVal resetFKFields As Boolean)
			' Unlike the other two relations, the FK reset flag here is always False whatever
			' resetFKFields says, because the field tied to Document is Bidid, this entity's own
			' key. Clearing it would detach the bid from its own identity.
			Me.PerformDesetupSyncRelatedEntity(_document, New PropertyChangedEventHandler(AddressOf OnDocumentPropertyChanged), "Document", Me.Relations.DocumentEntityUsingDocumentid, False, signalRelatedEntity, "Repairbid", False, New Integer() {CInt(RepairbidFieldIndex.Bidid)})
			_document = Nothing
		End Sub

		''' <summary>setups the sync logic for member _document</summary>
		''' <param name="relatedEntity">Instance to set as the related entity of type entityType</param>
		Private Sub SetupSyncDocument(ByVal relatedEntity As IEntity2)
			DesetupSyncDocument(True, True)
			_document = DirectCast(relatedEntity, DocumentEntity)
			' No properties are forwarded from the document, which is why
			' OnDocumentPropertyChanged has no cases.
			Me.PerformSetupSyncRelatedEntity(_document, New PropertyChangedEventHandler(AddressOf OnDocumentPropertyChanged), "Document", Me.Relations.DocumentEntityUsingDocumentid, False, New String() {})
		End Sub

		Private Sub OnDocumentPropertyChanged(ByVal sender As Object, ByVal e As PropertyChangedEventArgs)
			Select Case e.PropertyName
				Case Else
					' Other property forwarding do nothing
			End Select
		End Sub


		''' <summary>Gets the singleton instance of the <see cref="RepairbidRelations"/> class which provides
		''' access to all related entities this entity has.</summary>
		Public Shared ReadOnly Property Relations() As RepairbidRelations
			Get
				' Each read creates a new RepairbidRelations object.
				Return New RepairbidRelations()
			End Get
		End Property

		''' <summary>The custom properties for this entity type.</summary>
		Public Overloads Shared ReadOnly Property CustomProperties As Dictionary(Of String, String)
			Get
				Return _customProperties
			End Get
		End Property

		''' <summary>Returns prefetch path elements starting at this Entity, using the relation specified as the first relation to traverse. These Prefetch path elements will also be shared with every subsequent Prefetch path element.</summary>
		''' <returns> a Prefetch Path Element, prepped with Relation to be walked and a top level filter.</returns>
		Public Shared ReadOnly Property PrefetchPathContact_() As IPrefetchPathElement2
			Get
				' The ManyToOne relation loads one contact per bid. The name "Contact_" must match
				' the cases in SetRelatedEntityProperty.
				Return New PrefetchPathElement2(New AlneLio.RealEstate.Data.HelperClasses.EntityCollection(EntityFactoryCache2.GetEntityFactory(GetType(ContactEntityFactory))), Relations.ContactEntityUsingContact, AlneLio.RealEstate.Data.EntityType.RepairbidEntity, AlneLio.RealEstate.Data.EntityType.ContactEntity, 0, Nothing, Nothing, Nothing, Nothing, "Contact_", SD.LLBLGen.Pro.ORMSupportClasses.RelationType.ManyToOne)

			End Get
		End Property

		''' <summary>Returns prefetch path elements starting at this Entity, using the relation specified as the first relation to traverse. These Prefetch path elements will also be shared with every subsequent Prefetch path element.</summary>
		''' <returns> a Prefetch Path Element, prepped with Relation to be walked and a top level filter.</returns>
		Public Shared ReadOnly Property PrefetchPathRepair_() As IPrefetchPathElement2
			Get
				Return New PrefetchPathElement2(New AlneLio.RealEstate.Data.HelperClasses.EntityCollection(EntityFactoryCache2.GetEntityFactory(GetType(RepairEntityFactory))), Relations.RepairEntityUsingRepair, AlneLio.RealEstate.Data.EntityType.RepairbidEntity, AlneLio.RealEstate.Data.EntityType.RepairEntity, 0, Nothing, Nothing, Nothing, Nothing, "Repair_", SD.LLBLGen.Pro.ORMSupportClasses.RelationType.ManyToOne)

			End Get
		End Property

		''' <summary>Returns prefetch path elements starting at this Entity, using the relation specified as the first relation to traverse. These Prefetch path elements will also be shared with every subsequent Prefetch path element.</summary>
		''' <returns> a Prefetch Path Element, prepped with Relation to be walked and a top level filter.</returns>
		Public Shared ReadOnly Property PrefetchPathDocument() As IPrefetchPathElement2
			Get
				' The OneToOne relation loads at most one document per bid, matched on the shared
				' key.
				Return New PrefetchPathElement2(New AlneLio.RealEstate.Data.HelperClasses.EntityCollection(EntityFactoryCache2.GetEntityFactory(GetType(DocumentEntityFactory))), Relations.DocumentEntityUsingDocumentid, AlneLio.RealEstate.Data.EntityType.RepairbidEntity, AlneLio.RealEstate.Data.EntityType.DocumentEntity, 0, Nothing, Nothing, Nothing, Nothing, "Document", SD.LLBLGen.Pro.ORMSupportClasses.RelationType.OneToOne)

			End Get
		End Property

		''' <summary>The custom properties for the type of this entity instance.</summary>
		''' <remarks>The CustomPropertiesOfType property in the entity class is shadowed by this property for the fetches of this entity type.</remarks>
		<Browsable(False), XmlIgnore>
		Public Overloads Overrides ReadOnly Property CustomPropertiesOfType As Dictionary(Of String, String)
			Get
				Return RepairbidEntity.CustomProperties
			End Get
		End Property

		''' <summary>The custom properties of the fields of this entity type keyed on the propertyname of the field. The value of the Dictionary is another Dictionary, mapping the custom property key to the value.</summary>
		Public Shared ReadOnly Property FieldsCustomProperties As Dictionary(Of String, Dictionary(Of String, String))
			Get
				Return _fieldsCustomProperties
			End Get
		End Property

		''' <summary>The custom properties of the fields of this entity type keyed on the propertyname of the field. The value of the Dictionary is another Dictionary, mapping the custom property key to the value.</summary>
		<XmlIgnore, Browsable(False)>
		Public Overloads Overrides ReadOnly Property FieldsCustomPropertiesOfType() As Dictionary(Of String, Dictionary(Of String, String))
			Get
				Return RepairbidEntity.FieldsCustomProperties
			End Get
		End Property

		''' <summary> The Bidid property of the Entity Repairbid<br/><br/>
		''' </summary>
		''' <remarks>Mapped on database field Repairbid.Bidid. Char(50) </remarks>
		Public Overridable Property Bidid As System.String
			Get
				Return CStr(GetValue(CInt(RepairbidFieldIndex.Bidid), True))
			End Get
			Set(ByVal value As System.String)
				SetValue(CInt(RepairbidFieldIndex.Bidid), value)
			End Set
		End Property

		''' <summary> The Description property of the Entity Repairbid<br/><br/>
		''' </summary>
		''' <remarks>Mapped on database field Repairbid.Description. Char(1000) </remarks>
		Public Overridable Property Description As System.String
			Get
				Return CStr(GetValue(CInt(RepairbidFieldIndex.Description), True))
			End Get
			Set(ByVal value As System.String)
				SetValue(CInt(RepairbidFieldIndex.Description), value)
			End Set
		End Property

		''' <summary> The Updatetimestamp property of the Entity Repairbid<br/><br/>
		''' </summary>
		''' <remarks>Mapped on database field Repairbid.Updatetimestamp. It's Timestamp </remarks>
		Public Overridable Property Updatetimestamp As System.DateTime
			Get
				' For date and decimal fields, a NULL column reads back as a default value and
				' cannot be told apart from a real one. Use TestCurrentFieldValueForNull to check.
				Return CDate(GetValue(CInt(RepairbidFieldIndex.Updatetimestamp), True))
			End Get
			Set(ByVal value As System.DateTime)
				SetValue(CInt(RepairbidFieldIndex.Updatetimestamp), value)
			End Set
		End Property

		''' <summary> The Createtimestamp property of the Entity Repairbid<br/><br/>
		''' </summary>
		''' <remarks>Mapped on database field Repairbid.Createtimestamp. It's Timestamp, has default: value: ('now') </remarks>
		Public Overridable Property Createtimestamp As System.DateTime
			Get
				Return CDate(GetValue(CInt(RepairbidFieldIndex.Createtimestamp), True))
			End Get
			Set(ByVal value As System.DateTime)
				SetValue(CInt(RepairbidFieldIndex.Createtimestamp), value)
			End Set
		End Property

		''' <summary> The Createuser property of the Entity Repairbid<br/><br/>
		''' </summary>
		''' <remarks>Mapped on database field Repairbid.Createuser. Char(35) </remarks>
		Public Overridable Property Createuser As System.String
			Get
				Return CStr(GetValue(CInt(RepairbidFieldIndex.Createuser), True))
			End Get
			Set(ByVal value As System.String)
				SetValue(CInt(RepairbidFieldIndex.Createuser), value)
			End Set
		End Property

		''' <summary> The Updateuser property of the Entity Repairbid<br/><br/>
		''' </summary>
		''' <remarks>Mapped on database field Repairbid.Updateuser. Char(35) </remarks>
		Public Overridable Property Updateuser As System.String
			Get
				Return CStr(GetValue(CInt(RepairbidFieldIndex.Updateuser), True))
			End Get
			Set(ByVal value As System.String)
				SetValue(CInt(RepairbidFieldIndex.Updateuser), value)
			End Set
		End Property

		''' <summary> The Contact property of the Entity Repairbid<br/><br/>
		''' </summary>
		''' <remarks>Mapped on database field Repairbid.Contact. Char(50) </remarks>
		Public Overridable Property Contact As System.String
			Get
				Return CStr(GetValue(CInt(RepairbidFieldIndex.Contact), True))
			End Get
			Set(ByVal value As System.String)
				SetValue(CInt(RepairbidFieldIndex.Contact), value)
			End Set
		End Property

		''' <summary> The Repair property of the Entity Repairbid<br/><br/>
		''' </summary>
		''' <remarks>Mapped on database field Repairbid.Repair. Char(50) </remarks>
		Public Overridable Property Repair As System.String
			Get
				Return CStr(GetValue(CInt(RepairbidFieldIndex.Repair), True))
			End Get
			Set(ByVal value As System.String)
				SetValue(CInt(RepairbidFieldIndex.Repair), value)
			End Set
		End Property

		''' <summary> The Bidamount property of the Entity Repairbid<br/><br/>
		''' </summary>
		''' <remarks>Mapped on database field Repairbid.Bidamount. Numeric(18, 2) </remarks>
		Public Overridable Property Bidamount As System.Decimal
			Get
				' A NULL amount reads as 0 here. Use TestCurrentFieldValueForNull to tell it from
				' a real zero bid.
				Return CDec(GetValue(CInt(RepairbidFieldIndex.Bidamount), True))
			End Get
			Set(ByVal value As System.Decimal)
				SetValue(CInt(RepairbidFieldIndex.Bidamount), value)
			End Set
		End Property

		''' <summary> The Startdate property of the Entity Repairbid<br/><br/>
		''' </summary>
		''' <remarks>Mapped on database field Repairbid.Startdate. Date() </remarks>
		Public Overridable Property Startdate As System.DateTime
			Get
				Return CDate(GetValue(CInt(RepairbidFieldIndex.Startdate), True))
			End Get
			Set(ByVal value As System.DateTime)
				SetValue(CInt(RepairbidFieldIndex.Startdate), value)
			End Set
		End Property

		''' <summary> The Enddate property of the Entity Repairbid<br/><br/>
		''' </summary>
		''' <remarks>Mapped on database field Repairbid.Enddate. Date() </remarks>
		Public Overridable Property Enddate As System.DateTime
			Get
				Return CDate(GetValue(CInt(RepairbidFieldIndex.Enddate), True))
			End Get
			Set(ByVal value As System.DateTime)
				SetValue(CInt(RepairbidFieldIndex.Enddate), value)
			End Set
		End Property

		''' <summary> The Submissiondate property of the Entity Repairbid<br/><br/>
		''' </summary>
		''' <remarks>Mapped on database field Repairbid.Submissiondate. Date() </remarks>
		Public Overridable Property Submissiondate As System.DateTime
			Get
				Return CDate(GetValue(CInt(RepairbidFieldIndex.Submissiondate), True))
			End Get
			Set(ByVal value As System.DateTime)
				SetValue(CInt(RepairbidFieldIndex.Submissiondate), value)
			End Set
		End Property

		''' <summary> Gets / sets related entity of type 'ContactEntity' which has to be set using a fetch action earlier. If no related entity is set for this property, Nothing is
		''' returned. 
		''' </summary>
		<Browsable(False)> _
		Public Overridable Property Contact_() As ContactEntity
			Get
				Return _contact_
			End Get
			Set(ByVal value As ContactEntity)
				' While deserializing, the link is set up on this side only and the contact is not
				' called.
				If Me.IsDeserializing Then
					SetupSyncContact_(value)
				Else
					' Outside deserialization this setter never writes _contact_ itself. The
					' member changes only when this bid's SetRelatedEntity or UnsetRelatedEntity
					' runs. Setting Nothing when no contact is attached does nothing.
					If value Is Nothing Then
						If Not _contact_ Is Nothing Then
							_contact_.UnsetRelatedEntity(Me, "Repairbid")
						End If
					Else
						DirectCast(value, IEntity2).SetRelatedEntity(Me, "Repairbid")
					End If
				End If
			End Set
		End Property


		''' <summary> Gets / sets related entity of type 'RepairEntity' which has to be set using a fetch action earlier. If no related entity is set for this property, Nothing is
		''' returned. 
		''' </summary>
		<Browsable(False)> _
		Public Overridable Property Repair_() As RepairEntity
			Get
				Return _repair_
			End Get
			Set(ByVal value As RepairEntity)
				' Same scheme as Contact_: deserialization wires locally, otherwise only the
				' repair is asked to set or unset, and _repair_ changes only through
				' SetRelatedEntity or UnsetRelatedEntity.
				If Me.IsDeserializing Then
					SetupSyncRepair_(value)
				Else
					If value Is Nothing Then
						If Not _repair_ Is Nothing Then
							_repair_.UnsetRelatedEntity(Me, "Repairbid")
						End If
					Else
						DirectCast(value, IEntity2).SetRelatedEntity(Me, "Repairbid")
					End If
				End If
			End Set
		End Property


		''' <summary> Gets / sets related entity of type 'DocumentEntity' which has to be set using a fetch action earlier. If no related entity is set for this property, Nothing is
		''' returned. 
		''' </summary>
		<Browsable(False)> _
		Public Overridable Property Document() As DocumentEntity
			Get
				Return _document
			End Get
			Set(ByVal value As DocumentEntity)
				' Document differs from Contact_ and Repair_. After the document is signalled, the
				' link is also set up here directly, and Nothing is handled by detaching here with
				' a signal to the document.
				If Me.IsDeserializing Then
					SetupSyncDocument(value)
				Else
					If value Is Nothing Then
						DesetupSyncDocument(True, True)
					Else
						DirectCast(value, IEntity2).SetRelatedEntity(Me, "Repairbid")
						SetupSyncDocument(value)
					End If
				End If
			End Set
		End Property

		''' <summary>Gets / sets the related entity in a m:1 relation of type RepairEntity.Repairname. If the related entity hasn't been set yet, it will trigger a fetch for the related entity when the property is read.
		''' </summary>
		Public Overridable Property Repairname() As System.String
			Get
				' This reads only the repair already attached and does not fetch. With no repair,
				' it returns the default string value.
				Dim entity As RepairEntity = Repair_
				If entity IsNot Nothing Then
					Return entity.Repairname
				End If
				Return CStr(AlneLio.RealEstate.Data.HelperClasses.TypeDefaultValue.GetDefaultValue(GetType(System.String)))
			End Get
			Set(ByVal value As System.String)
				' With no repair attached, the assigned value is discarded.
				Dim entity As RepairEntity = Repair_
				If entity IsNot Nothing Then
					entity.Repairname = value
				End If
			End Set
		End Property

		''' <summary>Gets / sets the related entity in a m:1 relation of type ContactEntity.Name. If the related entity hasn't been set yet, it will trigger a fetch for the related entity when the property is read.
		''' </summary>
		Public Overridable Property Name() As System.String
			Get
				' This reads only the contact already attached. With no contact, it returns the
				' default string value.
				Dim entity As ContactEntity = Contact_
				If entity IsNot Nothing Then
					Return entity.Name
				End If
				Return CStr(AlneLio.RealEstate.Data.HelperClasses.TypeDefaultValue.GetDefaultValue(GetType(System.String)))
			End Get
			Set(ByVal value As System.String)
				' With no contact attached, the assigned value is discarded.
				Dim entity As ContactEntity = Contact_
				If entity IsNot Nothing Then
					entity.Name = value
				End If
			End Set
		End Property

		<Browsable(False), XmlIgnore()> _
		Protected Overloads Overrides ReadOnly Property LLBLGenProIsInHierarchyOfType() As InheritanceHierarchyType
			Get
				Return InheritanceHierarchyType.None
			End Get
		End Property

		<Browsable(False), XmlIgnore()> _
		Protected Overloads Overrides ReadOnly Property LLBLGenProIsSubType() As Boolean
			Get
				Return False
			End Get
		End Property

		<Browsable(False), XmlIgnore()> _
		Public Overloads Overrides ReadOnly Property LLBLGenProEntityTypeValue() As Integer
			Get
				Return CInt(AlneLio.RealEstate.Data.EntityType.RepairbidEntity)
			End Get
		End Property

		''' <summary>
		''' These strings must match the names used in SetRelatedEntity, UnsetRelatedEntity and the
		''' prefetch paths.
		''' </summary>
		Public NotInheritable Class MemberNames
			Public Shared ReadOnly Contact_ As System.String = "Contact_"
			Public Shared ReadOnly Repair_ As System.String = "Repair_"
			Public Shared ReadOnly Document As System.String = "Document"
			Private Sub New()
			End Sub
		End Class

		' __LLBLGENPRO_USER_CODE_REGION_START CustomEntityCode

		' __LLBLGENPRO_USER_CODE_REGION_END
	End Class
End Namespace
