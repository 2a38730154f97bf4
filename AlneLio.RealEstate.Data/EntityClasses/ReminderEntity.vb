Imports System
Imports System.Collections.Generic
Imports System.ComponentModel
Imports System.Runtime.Serialization
Imports System.Xml.Serialization
Imports SD.LLBLGen.Pro.ORMSupportClasses
Imports AlneLio.RealEstate.Data.HelperClasses
Imports AlneLio.RealEstate.Data.FactoryClasses
Imports AlneLio.RealEstate.Data.RelationClasses

Namespace EntityClasses
	''' <summary>
	''' Entity class which represents the entity 'Reminder'.
	''' </summary>
	<Serializable()> _
	Public Class ReminderEntity
		Inherits CommonEntityBase

#Region "Class Member Declarations"
		Private WithEvents _contactreminder As EntityCollection(Of ContactreminderEntity)
		Private WithEvents _propertyreminder As EntityCollection(Of PropertyreminderEntity)
		Private WithEvents _contactCollectionViaContactreminder As EntityCollection(Of ContactEntity)
		Private WithEvents _propertyleadCollectionViaPropertyreminder As EntityCollection(Of PropertyleadEntity)

		''' <summary>
		''' These dictionaries are shared by every instance. The properties return the same
		''' dictionary objects, so a change through one entity is seen by all of them.
		''' </summary>
		Private Shared _customProperties As Dictionary(Of String, String)
		Private Shared _fieldsCustomProperties As Dictionary(Of String, Dictionary(Of String, String))

		''' <summary>
		''' The shared dictionaries are built once per AppDomain, before any instance exists or any
		''' shared property is read.
		''' </summary>
		Shared Sub New()
			SetupCustomPropertyHashtables()
		End Sub

#End Region

		''' <summary> CTor</summary>
		Public Sub New()
			MyBase.New("ReminderEntity")
			Me.InitClassEmpty(Nothing, Me.CreateFields())
		End Sub

		''' <summary> CTor</summary>
		Public Sub New(ByVal fields As IEntityFields2)
			MyBase.New("ReminderEntity")
			Me.SetName("ReminderEntity")
			Me.InitClassEmpty(Nothing, fields)
		End Sub

		''' <summary> CTor</summary>
		''' <param name="validator">The custom validator object for this ReminderEntity</param>
		Public Sub New(ByVal validator As IValidator)
			MyBase.New("ReminderEntity")
			Me.InitClassEmpty(validator, Me.CreateFields())
		End Sub

		''' <summary> CTor</summary>
		''' <param name="reminderid">PK value for Reminder which data should be fetched into this Reminder object</param>
		Public Sub New(ByVal reminderid As System.String)
			MyBase.New("ReminderEntity")
			Me.InitClassEmpty(Nothing, Me.CreateFields())
			' This replaces the GUID that InitClassEmpty has just generated. The constructor only
			' sets the key value; no database fetch happens here.
			Me.Reminderid = reminderid
		End Sub

		''' <summary> CTor</summary>
		''' <param name="reminderid">PK value for Reminder which data should be fetched into this Reminder object</param>
		''' <param name="validator">The custom validator object for this ReminderEntity</param>
		Public Sub New(ByVal reminderid As System.String, ByVal validator As IValidator)
			MyBase.New("ReminderEntity")
			Me.InitClassEmpty(validator, Me.CreateFields())
			' This replaces the generated GUID with the caller's key, as in the single-argument
			' constructor.
			Me.Reminderid = reminderid
		End Sub

#If Not CF Then
		''' <summary>Protected CTor for deserialization</summary>
		<EditorBrowsable(EditorBrowsableState.Never)> _
		Protected Sub New(ByVal info As System.Runtime.Serialization.SerializationInfo, ByVal context As System.Runtime.Serialization.StreamingContext)
			MyBase.New(info, context)
			' This check must mirror the one in GetObjectData. With Fast optimization neither side
			' reads or writes the collection entries, and the collections stay Nothing until a
			' getter creates them.
			if SerializationHelper.Optimization <> SerializationOptimization.Fast then
				' The key names read here must match, character for character, the names written
				' in GetObjectData. A renamed key makes GetValue throw during deserialization.
				_contactreminder = CType(info.GetValue("_contactreminder", GetType(EntityCollection(Of ContactreminderEntity))), EntityCollection(Of ContactreminderEntity))
				_propertyreminder = CType(info.GetValue("_propertyreminder", GetType(EntityCollection(Of PropertyreminderEntity))), EntityCollection(Of PropertyreminderEntity))
				_contactCollectionViaContactreminder = CType(info.GetValue("_contactCollectionViaContactreminder", GetType(EntityCollection(Of ContactEntity))), EntityCollection(Of ContactEntity))
				_propertyleadCollectionViaPropertyreminder = CType(info.GetValue("_propertyleadCollectionViaPropertyreminder", GetType(EntityCollection(Of PropertyleadEntity))), EntityCollection(Of PropertyleadEntity))

				' Fix-up runs only after all four collections are restored, so it works on the
				' deserialized members rather than on Nothing.
				MyBase.FixupDeserialization(FieldInfoProviderSingleton.GetInstance())
			End If
		End Sub
#End If

		''' <summary>Performs the desync setup when a FK field value is set, of which the entity this FK field points to is out of sync</summary>
		''' <param name="fieldIndex">The FK field index which value is changed</param>
		Protected Overrides Sub PerformDesyncSetupFKFieldChange(ByVal fieldIndex As Integer)
			Dim fieldIndexEnum As ReminderFieldIndex = CType(fieldIndex, ReminderFieldIndex)
			MyBase.PerformDesyncSetupFKFieldChange(fieldIndex)
		End Sub

		''' <summary>Sets the related entity property to the entity specified. If the property is a collection, it will add the entity to that collection.</summary>
		''' <remarks>Only useful for reverse relations (so 1:n relations) and m:n relations, as that will always result in TargetPerEntity properties. 
		''' Not for 1:1 or m:1 relations. </remarks>
		''' <param name="propertyName">Name of the property to set the related entity to</param>
		''' <param name="entity">Entity to set as related entity</param>
		<EditorBrowsableAttribute(EditorBrowsableState.Never)> _
		Public Overrides Sub SetRelatedEntityProperty(ByVal propertyName As String, ByVal entity As IEntity2)
			' A name that matches no case is ignored without an error. The strings must match the
			' property names, as listed in MemberNames.
			Select Case propertyName
				Case "Contactreminder"
					Me.Contactreminder.Add(DirectCast(entity, ContactreminderEntity))
				Case "Propertyreminder"
					Me.Propertyreminder.Add(DirectCast(entity, PropertyreminderEntity))
				Case "ContactCollectionViaContactreminder"
					' The m:n collections are kept read-only so callers cannot add to them. The
					' lock is lifted just for this internal add and then restored.
					Me.ContactCollectionViaContactreminder.IsReadOnly = False
					Me.ContactCollectionViaContactreminder.Add(DirectCast(entity, ContactEntity))
					Me.ContactCollectionViaContactreminder.IsReadOnly = True
				Case "PropertyleadCollectionViaPropertyreminder"
					Me.PropertyleadCollectionViaPropertyreminder.IsReadOnly = False
					Me.PropertyleadCollectionViaPropertyreminder.Add(DirectCast(entity, PropertyleadEntity))
					Me.PropertyleadCollectionViaPropertyreminder.IsReadOnly = True
			End Select
		End Sub

		''' <summary>Checks if the relation mapped by the property with the name specified is a one way / single sided relation. If the passed in name is null, it 
		''' will check if the entity has any single sided relation</summary>
		''' <param name="propertyName">Name of the property to check the relation info for, or null to check if the entity has any relation at all which is single sided</param>
		''' <returns>true if the relation is a single sided / one way relation, false otherwise</returns>
		<EditorBrowsableAttribute(EditorBrowsableState.Never)> _
		Protected Overrides Function CheckOneWayRelations(ByVal propertyName As String) As Boolean
			Dim numberOfOneWayRelations As Integer = 0
			' This entity declares no single-sided relations of its own, so numberOfOneWayRelations stays 0 and
			' the answer for both a null name and a named property comes from the base.
			Select Case propertyName
				Case Nothing
					Return (numberOfOneWayRelations > 0) Or MyBase.CheckOneWayRelations(Nothing)
			End Select
			Return MyBase.CheckOneWayRelations(propertyName)
		End Function


		''' <summary>Sets the related entity property to the entity specified via the field mapping specified. Mapping is used to find the correct property</summary>
		''' <remarks>Only useful for reverse relations (so 1:n relations) and m:n relations, as that will always result in TargetPerEntity properties. 
		''' Not for 1:1 or m:1 relations. </remarks>
		<EditorBrowsableAttribute(EditorBrowsableState.Never)> _
		Public Overrides Sub SetRelatedEntity(ByVal relatedEntity As IEntity2, ByVal fieldName As String)
			' Only the 1:n collections are handled here. A name for an m:n collection, or any
			' other name, falls through and does nothing.
			Select Case fieldName
				Case "Contactreminder"
					Me.Contactreminder.Add(DirectCast(relatedEntity, ContactreminderEntity))
					' The event is raised only after the add, so handlers see the entity already
					' in the collection.
					Me.OnRelatedEntitySet(relatedEntity, fieldName)
				Case "Propertyreminder"
					Me.Propertyreminder.Add(DirectCast(relatedEntity, PropertyreminderEntity))
					Me.OnRelatedEntitySet(relatedEntity, fieldName)
			End Select
		End Sub

		''' <summary>Unsets the related entity property to the entity specified via the field mapping specified. Mapping is used to find the correct property</summary>
		''' <remarks>Only useful for reverse relations (so 1:n relations) and m:n relations, as that will always result in TargetPerEntity properties. 
		''' Not for 1:1 or m:1 relations. </remarks>
		''' <param name="signalRelatedEntityManyToOne">when true, it will also try to remove the current entity as a related entity from the related property on the other end</param>
		<EditorBrowsableAttribute(EditorBrowsableState.Never)> _
		Public Overrides Sub UnsetRelatedEntity(ByVal relatedEntity As IEntity2, ByVal fieldName As String, ByVal signalRelatedEntityManyToOne As Boolean)
			Select Case fieldName
				Case "Contactreminder"
					' When signalRelatedEntityManyToOne is true, the removal also tries to clear
					' this entity from the related property on the other end.
					MyBase.PerformRelatedEntityRemoval(Me.Contactreminder, relatedEntity, signalRelatedEntityManyToOne)
					Me.OnRelatedEntityUnset(relatedEntity, fieldName)
				Case "Propertyreminder"
					MyBase.PerformRelatedEntityRemoval(Me.Propertyreminder, relatedEntity, signalRelatedEntityManyToOne)
					Me.OnRelatedEntityUnset(relatedEntity, fieldName)
			End Select
		End Sub


		''' <summary>Gets a list of all entities which are depending on this entity. E.g. OrderEntity has a depending relation with OrderDetailsEntity. So the result is a list of
		''' entities with pk being this entity's pk and field values are equal to their respective pk fields. So e.g. OrderDetailsEntity with fields pk: OrderId, OrderDetailsId is depending
		''' on an OrderEntity instance with OrderEntity.OrderId equal to OrderDetailsEntity.OrderId field value. </summary>
		Public Overrides Function GetDependingRelatedEntities() As List(Of IEntity2)
			' This entity holds its related data only in collections, with no single-entity
			' references, so there is nothing to list in either direction.
			Dim result As New List(Of IEntity2)()
			Return result
		End Function

		''' <summary>Gets a list of all entities which are depended on this entity: DependentOn. E.g. OrderDetailsEntity is depending on an OrderEntity. So the result is a list of
		''' entities with pk being this entity's FK fields' values. So e.g. OrderEntity with pk OrderId is depended on by OrderDetailsEntity.OrderId field value.</summary>
		Public Overrides Function GetDependentRelatedEntities() As List(Of IEntity2)
			Dim result As New List(Of IEntity2)()
			Return result
		End Function
		''' <summary>Gets a list of all entity collections stored as member variables in this entity. </summary>
		Public Overrides Function GetMemberEntityCollections() As List(Of IEntityCollection2)
			Dim result As New List(Of IEntityCollection2)()
			' Only the two 1:n collections are listed; the read-only m:n collections are left out.
			' Going through the properties rather than the fields creates the collections if they
			' are missing.
			result.Add(Me.Contactreminder)
			result.Add(Me.Propertyreminder)
			Return result
		End Function

		''' <summary>ISerializable member. Does custom serialization so event handlers do not get serialized.</summary>
		Public Overrides Sub GetObjectData(ByVal info As SerializationInfo, ByVal context As StreamingContext)
			If SerializationHelper.Optimization <> SerializationOptimization.Fast Then
				Dim collectionValue As IEntityCollection2 = Nothing
				Dim entityValue As IEntity2 = Nothing
				collectionValue = Nothing
				' A collection is written as Nothing when it is missing, empty, or this entity is
				' marked for deletion. An empty collection therefore comes back as Nothing and is
				' only recreated, empty, by its getter.
				If (Not _contactreminder Is Nothing) AndAlso (_contactreminder.Count > 0) AndAlso Not Me.MarkedForDeletion Then
					collectionValue = _contactreminder
				End If
				info.AddValue("_contactreminder", collectionValue)
				collectionValue = Nothing
				If (Not _propertyreminder Is Nothing) AndAlso (_propertyreminder.Count > 0) AndAlso Not Me.MarkedForDeletion Then
					collectionValue = _propertyreminder
				End If
				info.AddValue("_propertyreminder", collectionValue)
				collectionValue = Nothing
				If (Not _contactCollectionViaContactreminder Is Nothing) AndAlso (_contactCollectionViaContactreminder.Count > 0) AndAlso Not Me.MarkedForDeletion Then
					collectionValue = _contactCollectionViaContactreminder
				End If
				info.AddValue("_contactCollectionViaContactreminder", collectionValue)
				collectionValue = Nothing
				If (Not _propertyleadCollectionViaPropertyreminder Is Nothing) AndAlso (_propertyleadCollectionViaPropertyreminder.Count > 0) AndAlso Not Me.MarkedForDeletion Then
					collectionValue = _propertyleadCollectionViaPropertyreminder
				End If
				info.AddValue("_propertyleadCollectionViaPropertyreminder", collectionValue)
			End If
			' The base class writes the field values after the collections are stored. It is
			' called on both the Fast and the normal path.
			MyBase.GetObjectData(info, context)
		End Sub

		''' <summary>Returns true if the original value for the field with the fieldIndex passed in, read from the persistent storage was NULL, false otherwise.</summary>
		''' <param name="fieldIndex">Index of the field to test if that field was NULL in the persistent storage</param>
		''' <returns>true if the field with the passed in index was NULL in the persistent storage, false otherwise</returns>
		Public Function TestOriginalFieldValueForNull(ByVal fieldIndex As ReminderFieldIndex) As Boolean
			' This reflects the value as it was read from storage, not any change made since the
			' read.
			Return MyBase.Fields(CInt(fieldIndex)).IsNull
		End Function

		''' <summary>Returns true if the current value for the field with the fieldIndex passed in represents null/not defined, false otherwise.</summary>
		''' <param name="fieldIndex">Index of the field to test if its currentvalue is null/undefined</param>
		''' <returns>true if the field's value isn't defined yet, false otherwise</returns>
		Public Function TestCurrentFieldValueForNull(ByVal fieldIndex As ReminderFieldIndex) As Boolean
			' This tests the current value in memory, which may differ from what storage held.
			Return MyBase.CheckIfCurrentFieldValueIsNull(CInt(fieldIndex))
		End Function

		''' <summary>Gets a list of all the EntityRelation objects the type of this instance has.</summary>
		''' <returns>A list of all the EntityRelation objects the type of this instance has.</returns>
		Public Overrides Function GetAllRelations() As List(Of IEntityRelation)
			Return New ReminderRelations().GetAllRelations()
		End Function

		''' <summary>Returns a new predicate bucket to fetch the related entities of type 'Contactreminder' which are related to this entity via a relation of type '1:n'.</summary>
		Public Overridable Function GetRelationInfoContactreminder() As IRelationPredicateBucket
			Dim toReturn As IRelationPredicateBucket = New RelationPredicateBucket()
			' The 1:n link is matched on the link entity's Reminder field against this entity's
			' key. Set Reminderid before building the bucket.
			toReturn.PredicateExpression.Add(New FieldCompareValuePredicate(ContactreminderFields.Reminder, Nothing, ComparisonOperator.Equal, Me.Reminderid))
			Return toReturn
		End Function
		''' <summary>Returns a new predicate bucket to fetch the related entities of type 'Propertyreminder' which are related to this entity via a relation of type '1:n'.</summary>
		Public Overridable Function GetRelationInfoPropertyreminder() As IRelationPredicateBucket
			Dim toReturn As IRelationPredicateBucket = New RelationPredicateBucket()
			toReturn.PredicateExpression.Add(New FieldCompareValuePredicate(PropertyreminderFields.Reminder, Nothing, ComparisonOperator.Equal, Me.Reminderid))
			Return toReturn
		End Function

		''' <summary>Returns a new predicate bucket to fetch the related entities of type 'Contact' which are related to this entity via the m:n relation over 'Contactreminder'.</summary>
		Public Overridable Function GetRelationInfoContactCollectionViaContactreminder() As IRelationPredicateBucket
			Dim toReturn As IRelationPredicateBucket = New RelationPredicateBucket()
			' This is a two-hop join: from this reminder to the link rows aliased
			' "Contactreminder_", then from those rows to the contacts. Both hops must use the
			' same alias so they refer to the same joined rows.
			toReturn.Relations.Add(Relations.ContactreminderEntityUsingReminder, "__ReminderEntity__", "Contactreminder_", JoinHint.None)
			toReturn.Relations.Add(ContactreminderEntity.Relations.ContactEntityUsingContact, "Contactreminder_", String.Empty, JoinHint.None)
			toReturn.PredicateExpression.Add(New FieldCompareValuePredicate(AlneLio.RealEstate.Data.HelperClasses.ReminderFields.Reminderid, Nothing, ComparisonOperator.Equal, Me.Reminderid, "__ReminderEntity__"))

			Return toReturn
		End Function
		''' <summary>Returns a new predicate bucket to fetch the related entities of type 'Propertylead' which are related to this entity via the m:n relation over 'Propertyreminder'.</summary>
		Public Overridable Function GetRelationInfoPropertyleadCollectionViaPropertyreminder() As IRelationPredicateBucket
			Dim toReturn As IRelationPredicateBucket = New RelationPredicateBucket()
			' This is the same two-hop pattern as the contact bucket, going through the
			' "Propertyreminder_" link rows to the property leads.
			toReturn.Relations.Add(Relations.PropertyreminderEntityUsingReminder, "__ReminderEntity__", "Propertyreminder_", JoinHint.None)
			toReturn.Relations.Add(PropertyreminderEntity.Relations.PropertyleadEntityUsingPropertylead, "Propertyreminder_", String.Empty, JoinHint.None)
			toReturn.PredicateExpression.Add(New FieldCompareValuePredicate(AlneLio.RealEstate.Data.HelperClasses.ReminderFields.Reminderid, Nothing, ComparisonOperator.Equal, Me.Reminderid, "__ReminderEntity__"))

			Return toReturn
		End Function

		''' <summary>Creates new fields collection object. Used by CTor of this entity.</summary>
		Protected Overridable Function CreateFields() As IEntityFields2
			Return EntityFieldsFactory.CreateEntityFieldsObject(AlneLio.RealEstate.Data.EntityType.ReminderEntity)
		End Function
	 
		''' <summary>Creates an instance of an Entity Factory for Entities of Type 'ReminderEntity'</summary>
		''' <returns>EntityFactory for ReminderEntity</returns>
		Protected Overrides Function CreateEntityFactory() As IEntityFactory2
			Return EntityFactoryCache2.GetEntityFactory(GetType(ReminderEntityFactory))
		End Function

		''' <summary>Adds the member collections to the collections queue (data retrieval). This method will be called 
		''' already in a Transaction, so deadlocks are prevented.</summary>
		''' <param name="collectionsQueue">The collections queue.</param>
		Protected Overrides Sub AddToMemberEntityCollectionsQueue(ByVal collectionsQueue As Queue(Of IEntityCollection2))
			MyBase.AddToMemberEntityCollectionsQueue(collectionsQueue)
			' The base entries are queued first, then these four in a fixed order.
			' GetFromMemberEntityCollectionsQueue and CreateMemberEntityCollectionsQueue must use
			' the same order, or collections are cast to the wrong type.
			collectionsQueue.Enqueue(Me._contactreminder)
			collectionsQueue.Enqueue(Me._propertyreminder)
			collectionsQueue.Enqueue(Me._contactCollectionViaContactreminder)
			collectionsQueue.Enqueue(Me._propertyleadCollectionViaPropertyreminder)
		End Sub

		''' <summary>Gets the member collections from the collections queue (data retrieval). This method will be called 
		''' already in a Transaction, so deadlocks are prevented.</summary>
		''' <param name="collectionsQueue">The collections queue.</param>
		Protected Overrides Sub GetFromMemberEntityCollectionsQueue(ByVal collectionsQueue As Queue(Of IEntityCollection2))
			MyBase.GetFromMemberEntityCollectionsQueue(collectionsQueue)
			' Dequeue order must match the Enqueue order in AddToMemberEntityCollectionsQueue. A
			' mismatch makes the CType cast fail at run time.
			Me._contactreminder = CType(collectionsQueue.Dequeue(), EntityCollection(Of ContactreminderEntity))
			Me._propertyreminder = CType(collectionsQueue.Dequeue(), EntityCollection(Of PropertyreminderEntity))
			Me._contactCollectionViaContactreminder = CType(collectionsQueue.Dequeue(), EntityCollection(Of ContactEntity))
			Me._propertyleadCollectionViaPropertyreminder = CType(collectionsQueue.Dequeue(), EntityCollection(Of PropertyleadEntity))
		End Sub

		''' <summary>Determines whether this entity has member collections. This can be used for optimization purposes.</summary>
		''' <returns>true if the entity has member collections, false otherwise.</returns>
		Protected Overrides Function HasPopulatedMemberEntityCollections() As Boolean
			' A collection that exists but holds no entities still counts as populated. Reading
			' any collection property creates it, so this returns True after that.
			If (Not Me._contactreminder Is Nothing) Then Return True
			If (Not Me._propertyreminder Is Nothing) Then Return True
			If (Not Me._contactCollectionViaContactreminder Is Nothing) Then Return True
			If (Not Me._propertyleadCollectionViaPropertyreminder Is Nothing) Then Return True
			Return MyBase.HasPopulatedMemberEntityCollections()
		End Function

		''' <summary>Creates the member entity collections queue for prefetch path fetches. This method will be called 
		''' already in a Transaction, so deadlocks are prevented.</summary>
		''' <param name="collectionsQueue">The collections queue to add the member collections to</param>
		''' <param name="requiredQueue">queue with boolean values, which indicate whether the collection to add is required in the final query / fetch</param>
		Protected Overrides Sub CreateMemberEntityCollectionsQueue(ByVal collectionsQueue As Queue(Of IEntityCollection2), ByVal requiredQueue As Queue(Of Boolean))
			' One flag is taken from requiredQueue per collection, in the same order as the member
			' queues. A collection that is not required is queued as Nothing so the positions
			' still line up.
			MyBase.CreateMemberEntityCollectionsQueue(collectionsQueue, requiredQueue)
			Dim collection As IEntityCollection2 = Nothing
			If requiredQueue.Dequeue() Then
				collection = New EntityCollection(Of ContactreminderEntity)(EntityFactoryCache2.GetEntityFactory(GetType(ContactreminderEntityFactory)))
			Else
				collection = Nothing
			End If
			collectionsQueue.Enqueue(collection)
			If requiredQueue.Dequeue() Then
				collection = New EntityCollection(Of PropertyreminderEntity)(EntityFactoryCache2.GetEntityFactory(GetType(PropertyreminderEntityFactory)))
			Else
				collection = Nothing
			End If
			collectionsQueue.Enqueue(collection)
			If requiredQueue.Dequeue() Then
				collection = New EntityCollection(Of ContactEntity)(EntityFactoryCache2.GetEntityFactory(GetType(ContactEntityFactory)))
			Else
				collection = Nothing
			End If
			collectionsQueue.Enqueue(collection)
			If requiredQueue.Dequeue() Then
				collection = New EntityCollection(Of PropertyleadEntity)(EntityFactoryCache2.GetEntityFactory(GetType(PropertyleadEntityFactory)))
			Else
				collection = Nothing
			End If
			collectionsQueue.Enqueue(collection)
		End Sub

		''' <summary>Creates a new instance of the TypeDefaultValueProvider for this Entity. The TypeDefaultValueProvider holds the default values to initialize fields to with Entity.InitClassEmpty</summary>
		''' <returns>The instance of the ITypeDefaultValue implementing class</returns>
		Protected Overrides Function CreateTypeDefaultValueProvider() As ITypeDefaultValue
			Return New TypeDefaultValue()
		End Function


		''' <summary>Retrieves all related data in related Entity objects. The list returned is used to fetch all related data from the persistent storage</summary>
		''' <returns>A Dictionary with per name a related Entity/EntityCollection reference.</returns>
		Public Overrides Function GetRelatedData() As Dictionary(Of String, Object)
			Dim toReturn As Dictionary(Of String, Object) = New Dictionary(Of String, Object)()
			' The raw fields are read here, so an entry is Nothing for any collection that has not
			' been created yet.
			toReturn.Add("Contactreminder", Me._contactreminder)
			toReturn.Add("Propertyreminder", Me._propertyreminder)
			toReturn.Add("ContactCollectionViaContactreminder", Me._contactCollectionViaContactreminder)
			toReturn.Add("PropertyleadCollectionViaPropertyreminder", Me._propertyleadCollectionViaPropertyreminder)
			Return toReturn
		End Function

		''' <summary>Adds all the internally used member collections to the active context.</summary>
		Protected Overrides Sub AddInternalsToContext()
			' Only collections that already exist are given the active context.
			If Not Me._contactreminder Is Nothing Then
				Me._contactreminder.ActiveContext = MyBase.ActiveContext
			End If
			If Not Me._propertyreminder Is Nothing Then
				Me._propertyreminder.ActiveContext = MyBase.ActiveContext
			End If
			If Not Me._contactCollectionViaContactreminder Is Nothing Then
				Me._contactCollectionViaContactreminder.ActiveContext = MyBase.ActiveContext
			End If
			If Not Me._propertyleadCollectionViaPropertyreminder Is Nothing Then
				Me._propertyleadCollectionViaPropertyreminder.ActiveContext = MyBase.ActiveContext
			End If
		End Sub

		''' <summary>Initializes the class members</summary>
		''' <remarks>Mainly initializes the collections.</remarks>
		Protected Overridable Sub InitClassMembers()
			' The collections start as Nothing and are created by their getters only when first
			' read. This keeps an unused entity cheap to build and to serialize.
			Me._contactreminder = Nothing
			Me._propertyreminder = Nothing
			Me._contactCollectionViaContactreminder = Nothing
			Me._propertyleadCollectionViaPropertyreminder = Nothing
			' Dependency injection runs after the collections are reset, and the completion hook
			' runs last.
			PerformDependencyInjection()
			OnInitClassMembersComplete()
		End Sub 


		
		''' <summary>
		''' Each field gets its own empty dictionary. The keys must match the field property names.
		''' _customProperties itself is left empty.
		''' </summary>
		Private Shared Sub SetupCustomPropertyHashtables()
			_customProperties = New Dictionary(Of String, String)()
			_fieldsCustomProperties = New Dictionary(Of String, Dictionary(Of String, String))()
			Dim fieldHashtable As Dictionary(Of String, String) = Nothing

			fieldHashtable = New Dictionary(Of String, String)()
			_fieldsCustomProperties.Add("Reminderid", fieldHashtable)
			fieldHashtable = New Dictionary(Of String, String)()
			_fieldsCustomProperties.Add("Enddate", fieldHashtable)
			fieldHashtable = New Dictionary(Of String, String)()
			_fieldsCustomProperties.Add("Description", fieldHashtable)
			fieldHashtable = New Dictionary(Of String, String)()
			_fieldsCustomProperties.Add("Subject", fieldHashtable)
			fieldHashtable = New Dictionary(Of String, String)()
			_fieldsCustomProperties.Add("Recurrencepattern", fieldHashtable)
			fieldHashtable = New Dictionary(Of String, String)()
			_fieldsCustomProperties.Add("Remindertype", fieldHashtable)
			fieldHashtable = New Dictionary(Of String, String)()
			_fieldsCustomProperties.Add("Startdate", fieldHashtable)
			fieldHashtable = New Dictionary(Of String, String)()
			_fieldsCustomProperties.Add("Reminderinfo", fieldHashtable)
			fieldHashtable = New Dictionary(Of String, String)()
			_fieldsCustomProperties.Add("Status", fieldHashtable)
			fieldHashtable = New Dictionary(Of String, String)()
			_fieldsCustomProperties.Add("Label", fieldHashtable)
			fieldHashtable = New Dictionary(Of String, String)()
			_fieldsCustomProperties.Add("Location", fieldHashtable)
			fieldHashtable = New Dictionary(Of String, String)()
			_fieldsCustomProperties.Add("Eventtype", fieldHashtable)
			fieldHashtable = New Dictionary(Of String, String)()
			_fieldsCustomProperties.Add("Allday", fieldHashtable)
			fieldHashtable = New Dictionary(Of String, String)()
			_fieldsCustomProperties.Add("Updatetimestamp", fieldHashtable)
			fieldHashtable = New Dictionary(Of String, String)()
			_fieldsCustomProperties.Add("Createtimestamp", fieldHashtable)
			fieldHashtable = New Dictionary(Of String, String)()
			_fieldsCustomProperties.Add("User", fieldHashtable)
		End Sub 

		''' <summary>Initializes the class with empty data, as if it is a new Entity.</summary>
		''' <param name="validator">The validator object for this ReminderEntity</param> 
		''' <param name="fields">Fields of this entity</param>
		Protected Overridable Sub InitClassEmpty(ByVal validator As IValidator, ByVal fields As IEntityFields2)
			' The order matters. Fields must be assigned before InitClassMembers and before the
			' key and timestamp setters, because those setters write into Fields.
			OnInitializing()
			MyBase.Fields = fields
			MyBase.IsNew = True
			MyBase.Validator = validator

			' This runs before the key is assigned, so anything hooked into member initialisation
			' sees the entity with no key yet.
			Me.InitClassMembers()

	
			' Only a brand-new field set gets a generated key and creation time. Fields passed in
			' with another state keep their values, so an entity built from existing fields is
			' never given a new key.
			if (Me.Fields.State = EntityState.New) then
				' Guid.ToString() uses the default "D" format: 32 hex digits in groups of
				' 8-4-4-4-12, joined by 4 hyphens, giving a 36-character key.
				Me.Reminderid = System.Guid.NewGuid().ToString()
				' DateTime.Now is local machine time, not UTC. Compare Createtimestamp values only
				' if they were written in the same time zone.
				Me.Createtimestamp = DateTime.Now
			End If
			

			OnInitialized()
		End Sub

#Region "Class Property Declarations"
		''' <summary>Returns the relations object which contains all the available relations in which this entity object is involved</summary>
		''' <value>A Relations object.</value>
		Public Shared ReadOnly Property Relations() As ReminderRelations
			Get
				' A new relations object is returned on each access rather than a shared instance.
				Return New ReminderRelations()
			End Get
		End Property

		''' <summary>The custom properties for this entity type.</summary>
		''' <value>ReadOnly Hashtable containing the 'name-value' pairs for custom properties which could be set in the designer, stored in the project xml file</value>
		Public Shared ReadOnly Property CustomProperties() As Dictionary(Of String, String)
			Get
				Return _customProperties
			End Get
		End Property

		''' <summary>Represents the navigator which is mapped onto the association between the 'ReminderEntity' and 'ContactreminderEntity' entity (one to many). </summary>		
		Public Shared ReadOnly Property PrefetchPathContactreminder() As IPrefetchPathElement2
			Get
				' A new element and a new empty collection are built on every access. Changes to
				' one prefetch path element do not carry over to the next access.
				Return New PrefetchPathElement2(New EntityCollection(Of ContactreminderEntity)(EntityFactoryCache2.GetEntityFactory(GetType(ContactreminderEntityFactory))), 
					Relations.ContactreminderEntityUsingReminder, AlneLio.RealEstate.Data.EntityType.ReminderEntity, AlneLio.RealEstate.Data.EntityType.ContactreminderEntity, 0, Nothing, Nothing, Nothing, Nothing, "Contactreminder", SD.LLBLGen.Pro.ORMSupportClasses.RelationType.OneToMany)
			End Get
		End Property
		''' <summary>Represents the navigator which is mapped onto the association between the 'ReminderEntity' and 'PropertyreminderEntity' entity (one to many). </summary>		
		Public Shared ReadOnly Property PrefetchPathPropertyreminder() As IPrefetchPathElement2
			Get
				Return New PrefetchPathElement2(New EntityCollection(Of PropertyreminderEntity)(EntityFactoryCache2.GetEntityFactory(GetType(PropertyreminderEntityFactory))), 
					Relations.PropertyreminderEntityUsingReminder, AlneLio.RealEstate.Data.EntityType.ReminderEntity, AlneLio.RealEstate.Data.EntityType.PropertyreminderEntity, 0, Nothing, Nothing, Nothing, Nothing, "Propertyreminder", SD.LLBLGen.Pro.ORMSupportClasses.RelationType.OneToMany)
			End Get
		End Property

		''' <summary>Represents the navigator which is mapped onto the association between the 'ReminderEntity' and 'ContactEntity' entity (m:n, from this side). </summary>
		''' <remarks>It's multiplicity from other entity to this entity is m:n (so, not 1:n)</remarks>		
		Public Shared ReadOnly Property PrefetchPathContactCollectionViaContactreminder() As IPrefetchPathElement2
			Get
				Dim intermediateRelation As IRelationCollection = New RelationCollection()
				Dim currentRelation As IEntityRelation
				currentRelation = Relations.ContactreminderEntityUsingReminder
				' The end-side alias given here must equal the alias used for the link rows in
				' intermediateRelation, so the prefetch can tie the fetched rows back to the join.
				currentRelation.SetAliases(String.Empty, "Contactreminder_")
				intermediateRelation.Add(Relations.ContactreminderEntityUsingReminder, "__ReminderEntity__", "Contactreminder_", JoinHint.None)
				intermediateRelation.Add(ContactreminderEntity.Relations.ContactEntityUsingContact, "Contactreminder_", String.Empty, JoinHint.None)
				Return New PrefetchPathElement2(New EntityCollection(Of ContactEntity)(EntityFactoryCache2.GetEntityFactory(GetType(ContactEntityFactory))), 
					currentRelation, AlneLio.RealEstate.Data.EntityType.ReminderEntity, AlneLio.RealEstate.Data.EntityType.ContactEntity, 0, Nothing, Nothing, intermediateRelation, Nothing, "ContactCollectionViaContactreminder", SD.LLBLGen.Pro.ORMSupportClasses.RelationType.ManyToMany)
			End Get
		End Property

		''' <summary>Represents the navigator which is mapped onto the association between the 'ReminderEntity' and 'PropertyleadEntity' entity (m:n, from this side). </summary>
		''' <remarks>It's multiplicity from other entity to this entity is m:n (so, not 1:n)</remarks>		
		Public Shared ReadOnly Property PrefetchPathPropertyleadCollectionViaPropertyreminder() As IPrefetchPathElement2
			Get
				Dim intermediateRelation As IRelationCollection = New RelationCollection()
				Dim currentRelation As IEntityRelation
				currentRelation = Relations.PropertyreminderEntityUsingReminder
				currentRelation.SetAliases(String.Empty, "Propertyreminder_")
				intermediateRelation.Add(Relations.PropertyreminderEntityUsingReminder, "__ReminderEntity__", "Propertyreminder_", JoinHint.None)
				intermediateRelation.Add(PropertyreminderEntity.Relations.PropertyleadEntityUsingPropertylead, "Propertyreminder_", String.Empty, JoinHint.None)
				Return New PrefetchPathElement2(New EntityCollection(Of PropertyleadEntity)(EntityFactoryCache2.GetEntityFactory(GetType(PropertyleadEntityFactory))), 
					currentRelation, AlneLio.RealEstate.Data.EntityType.ReminderEntity, AlneLio.RealEstate.Data.EntityType.PropertyleadEntity, 0, Nothing, Nothing, intermediateRelation, Nothing, "PropertyleadCollectionViaPropertyreminder", SD.LLBLGen.Pro.ORMSupportClasses.RelationType.ManyToMany)
			End Get
		End Property

		''' <summary>
		''' XmlIgnore keeps the shared dictionary out of XML serialization, and Browsable(False)
		''' hides it from designers and property grids.
		''' </summary>
		<System.Xml.Serialization.XmlIgnore()> _
		<System.ComponentModel.Browsable(False)> _
		Public Overrides ReadOnly Property CustomPropertiesOfType() As Dictionary(Of String, String)
			Get
				Return CustomProperties
			End Get
		End Property

		''' <summary>The custom properties for the type of this entity instance.</summary>
		''' <value>ReadOnly Hashtable containing the 'name-value' pairs for custom properties, per field which could be set in the designer, stored in the project xml file</value>
		Public Shared ReadOnly Property FieldsCustomProperties() As Dictionary(Of String, Dictionary(Of String, String))
			Get
				Return _fieldsCustomProperties
			End Get
		End Property

		<System.Xml.Serialization.XmlIgnore()> _
		<System.ComponentModel.Browsable(False)> _
		Public Overrides ReadOnly Property FieldsCustomPropertiesOfType() As Dictionary(Of String, Dictionary(Of String, String))
			Get
				Return FieldsCustomProperties
			End Get
		End Property

		<System.Diagnostics.CodeAnalysis.SuppressMessage("Microsoft.Globalization", "CA1405")> _
		Public Overridable Property Reminderid() As System.String
			Get
				Return CType(Me.GetValue(ReminderFieldIndex.Reminderid, True), System.String)
			End Get
			Set
				Me.SetValue(ReminderFieldIndex.Reminderid, value)
			End Set
		End Property

		<System.Diagnostics.CodeAnalysis.SuppressMessage("Microsoft.Globalization", "CA1405")> _
		Public Overridable Property Enddate() As System.DateTime
			Get
				' The value is cast to a non-nullable DateTime, so a NULL column cannot be told
				' apart from the default value. Use TestCurrentFieldValueForNull for that.
				Return CType(Me.GetValue(ReminderFieldIndex.Enddate, True), System.DateTime)
			End Get
			Set
				Me.SetValue(ReminderFieldIndex.Enddate, value)
			End Set
		End Property

		<System.Diagnostics.CodeAnalysis.SuppressMessage("Microsoft.Globalization", "CA1405")> _
		Public Overridable Property Description() As System.String
			Get
				Return CType(Me.GetValue(ReminderFieldIndex.Description, True), System.String)
			End Get
			Set
				Me.SetValue(ReminderFieldIndex.Description, value)
			End Set
		End Property

		<System.Diagnostics.CodeAnalysis.SuppressMessage("Microsoft.Globalization", "CA1405")> _
		Public Overridable Property Subject() As System.String
			Get
				Return CType(Me.GetValue(ReminderFieldIndex.Subject, True), System.String)
			End Get
			Set
				Me.SetValue(ReminderFieldIndex.Subject, value)
			End Set
		End Property

		<System.Diagnostics.CodeAnalysis.SuppressMessage("Microsoft.Globalization", "CA1405")> _
		Public Overridable Property Recurrencepattern() As System.String
			Get
				Return CType(Me.GetValue(ReminderFieldIndex.Recurrencepattern, True), System.String)
			End Get
			Set
				Me.SetValue(ReminderFieldIndex.Recurrencepattern, value)
			End Set
		End Property

		<System.Diagnostics.CodeAnalysis.SuppressMessage("Microsoft.Globalization", "CA1405")> _
		Public Overridable Property Remindertype() As System.String
			Get
				Return CType(Me.GetValue(ReminderFieldIndex.Remindertype, True), System.String)
			End Get
			Set
				Me.SetValue(ReminderFieldIndex.Remindertype, value)
			End Set
		End Property

		<System.Diagnostics.CodeAnalysis.SuppressMessage("Microsoft.Globalization", "CA1405")> _
		Public Overridable Property Startdate() As System.DateTime
			Get
				Return CType(Me.GetValue(ReminderFieldIndex.Startdate, True), System.DateTime)
			End Get
			Set
				Me.SetValue(ReminderFieldIndex.Startdate, value)
			End Set
		End Property

		<System.Diagnostics.CodeAnalysis.SuppressMessage("Microsoft.Globalization", "CA1405")> _
		Public Overridable Property Reminderinfo() As System.String
			Get
				Return CType(Me.GetValue(ReminderFieldIndex.Reminderinfo, True), System.String)
			End Get
			Set
				Me.SetValue(ReminderFieldIndex.Reminderinfo, value)
			End Set
		End Property

		<System.Diagnostics.CodeAnalysis.SuppressMessage("Microsoft.Globalization", "CA1405")> _
		Public Overridable Property Status() As System.Int32
			Get
				' The value is cast to a non-nullable Int32, so a NULL column reads the same as
				' the default value. Check null through TestCurrentFieldValueForNull.
				Return CType(Me.GetValue(ReminderFieldIndex.Status, True), System.Int32)
			End Get
			Set
				Me.SetValue(ReminderFieldIndex.Status, value)
			End Set
		End Property

		<System.Diagnostics.CodeAnalysis.SuppressMessage("Microsoft.Globalization", "CA1405")> _
		Public Overridable Property Label() As System.Int32
			Get
				Return CType(Me.GetValue(ReminderFieldIndex.Label, True), System.Int32)
			End Get
			Set
				Me.SetValue(ReminderFieldIndex.Label, value)
			End Set
		End Property

		<System.Diagnostics.CodeAnalysis.SuppressMessage("Microsoft.Globalization", "CA1405")> _
		Public Overridable Property Location() As System.String
			Get
				Return CType(Me.GetValue(ReminderFieldIndex.Location, True), System.String)
			End Get
			Set
				Me.SetValue(ReminderFieldIndex.Location, value)
			End Set
		End Property

		<System.Diagnostics.CodeAnalysis.SuppressMessage("Microsoft.Globalization", "CA1405")> _
		Public Overridable Property Eventtype() As System.Int32
			Get
				Return CType(Me.GetValue(ReminderFieldIndex.Eventtype, True), System.Int32)
			End Get
			Set
				Me.SetValue(ReminderFieldIndex.Eventtype, value)
			End Set
		End Property

		<System.Diagnostics.CodeAnalysis.SuppressMessage("Microsoft.Globalization", "CA1405")> _
		Public Overridable Property Allday() As System.Int32
			Get
				Return CType(Me.GetValue(ReminderFieldIndex.Allday, True), System.Int32)
			End Get
			Set
				Me.SetValue(ReminderFieldIndex.Allday, value)
			End Set
		End Property

		<System.Diagnostics.CodeAnalysis.SuppressMessage("Microsoft.Globalization", "CA1405")> _
		Public Overridable Property Updatetimestamp() As System.DateTime
			Get
				Return CType(Me.GetValue(ReminderFieldIndex.Updatetimestamp, True), System.DateTime)
			End Get
			Set
				Me.SetValue(ReminderFieldIndex.Updatetimestamp, value)
			End Set
		End Property

		<System.Diagnostics.CodeAnalysis.SuppressMessage("Microsoft.Globalization", "CA1405")> _
		Public Overridable Property Createtimestamp() As System.DateTime
			Get
				Return CType(Me.GetValue(ReminderFieldIndex.Createtimestamp, True), System.DateTime)
			End Get
			Set
				Me.SetValue(ReminderFieldIndex.Createtimestamp, value)
			End Set
		End Property

		<System.Diagnostics.CodeAnalysis.SuppressMessage("Microsoft.Globalization", "CA1405")> _
		Public Overridable Property User() As System.String
			Get
				Return CType(Me.GetValue(ReminderFieldIndex.User, True), System.String)
			End Get
			Set
				Me.SetValue(ReminderFieldIndex.User, value)
			End Set
		End Property

		''' <summary>Retrieves the related entity of type 'ContactreminderEntity', using a relation of type '1:n'</summary>
		''' <remarks>Although the Contactreminder property returns a EntityCollection, the multiplicity of the relation is 1:n.</remarks>
		<SD.LLBLGen.Pro.ORMSupportClasses.TypeContainedAttribute(GetType(ContactreminderEntity))> _
		Public Overridable ReadOnly Property Contactreminder() As EntityCollection(Of ContactreminderEntity)
			Get
				' The collection is created on first access. SetContainingEntityInfo with
				' "Reminder_" ties entities added to it back to this reminder.
				If _contactreminder Is Nothing Then
					_contactreminder = New EntityCollection(Of ContactreminderEntity)(EntityFactoryCache2.GetEntityFactory(GetType(ContactreminderEntityFactory)))
					_contactreminder.SetContainingEntityInfo(Me, "Reminder_")
				End If
				Return _contactreminder
			End Get
		End Property

		''' <summary>Retrieves the related entity of type 'PropertyreminderEntity', using a relation of type '1:n'</summary>
		''' <remarks>Although the Propertyreminder property returns a EntityCollection, the multiplicity of the relation is 1:n.</remarks>
		<SD.LLBLGen.Pro.ORMSupportClasses.TypeContainedAttribute(GetType(PropertyreminderEntity))> _
		Public Overridable ReadOnly Property Propertyreminder() As EntityCollection(Of PropertyreminderEntity)
			Get
				If _propertyreminder Is Nothing Then
					_propertyreminder = New EntityCollection(Of PropertyreminderEntity)(EntityFactoryCache2.GetEntityFactory(GetType(PropertyreminderEntityFactory)))
					_propertyreminder.SetContainingEntityInfo(Me, "Reminder_")
				End If
				Return _propertyreminder
			End Get
		End Property

		''' <summary>Retrieves the related entity of type 'ContactEntity', using a relation of type 'm:n'</summary>
		''' <remarks>Although the ContactCollectionViaContactreminder property returns a EntityCollection, the multiplicity of the relation is m:n.</remarks>
		<SD.LLBLGen.Pro.ORMSupportClasses.TypeContainedAttribute(GetType(ContactEntity))> _
		Public Overridable ReadOnly Property ContactCollectionViaContactreminder() As EntityCollection(Of ContactEntity)
			Get
				' The m:n collection is created read-only. Its contents come from fetches, or from
				' SetRelatedEntityProperty, which lifts the lock for each add.
				If _contactCollectionViaContactreminder Is Nothing Then
					_contactCollectionViaContactreminder = New EntityCollection(Of ContactEntity)(EntityFactoryCache2.GetEntityFactory(GetType(ContactEntityFactory)))
					_contactCollectionViaContactreminder.IsReadOnly = True
				End If
				Return _contactCollectionViaContactreminder
			End Get
		End Property

		''' <summary>Retrieves the related entity of type 'PropertyleadEntity', using a relation of type 'm:n'</summary>
		''' <remarks>Although the PropertyleadCollectionViaPropertyreminder property returns a EntityCollection, the multiplicity of the relation is m:n.</remarks>
		<SD.LLBLGen.Pro.ORMSupportClasses.TypeContainedAttribute(GetType(PropertyleadEntity))> _
		Public Overridable ReadOnly Property PropertyleadCollectionViaPropertyreminder() As EntityCollection(Of PropertyleadEntity)
			Get
				If _propertyleadCollectionViaPropertyreminder Is Nothing Then
					_propertyleadCollectionViaPropertyreminder = New EntityCollection(Of PropertyleadEntity)(EntityFactoryCache2.GetEntityFactory(GetType(PropertyleadEntityFactory)))
					_propertyleadCollectionViaPropertyreminder.IsReadOnly = True
				End If
				Return _propertyleadCollectionViaPropertyreminder
			End Get
		End Property

		<System.ComponentModel.Browsable(False)> _
		<XmlIgnore()> _
		Protected Overrides ReadOnly Property LLBLGenProIsInHierarchyOfType() As SD.LLBLGen.Pro.ORMSupportClasses.InheritanceHierarchyType
			Get
				' The entity is not part of any inheritance hierarchy, so no type filter is added
				' when fetching it.
				Return SD.LLBLGen.Pro.ORMSupportClasses.InheritanceHierarchyType.None
			End Get
		End Property

		<System.ComponentModel.Browsable(False)> _
		<XmlIgnore()> _
		Protected Overrides ReadOnly Property LLBLGenProIsSubType() As Boolean
			Get
				Return False
			End Get
		End Property


		<System.ComponentModel.Browsable(False)> _
		<XmlIgnore()> _
		Public Overrides ReadOnly Property LLBLGenProEntityTypeValue() As Integer
			Get
				' The entity type enum value is returned as its underlying integer.
				Return CType(AlneLio.RealEstate.Data.EntityType.ReminderEntity, Integer)
			End Get
		End Property
#End Region

		''' <summary>
		''' These strings are the names accepted by SetRelatedEntityProperty and used as keys in
		''' GetRelatedData. Keep them in step with those cases.
		''' </summary>
		Public NotInheritable Class MemberNames
			''' <summary>Member name Contactreminder</summary>
			Public Shared ReadOnly Contactreminder As String = "Contactreminder"
			''' <summary>Member name Propertyreminder</summary>
			Public Shared ReadOnly Propertyreminder As String = "Propertyreminder"
			''' <summary>Member name ContactCollectionViaContactreminder</summary>
			Public Shared ReadOnly ContactCollectionViaContactreminder As String = "ContactCollectionViaContactreminder"
			''' <summary>Member name PropertyleadCollectionViaPropertyreminder</summary>
			Public Shared ReadOnly PropertyleadCollectionViaPropertyreminder As String = "PropertyleadCollectionViaPropertyreminder"


			''' <summary>
			''' The private constructor stops anyone creating an instance of this holder of
			''' constants.
			''' </summary>
			Private Sub New()
			End Sub
		End Class

	End Class
End Namespace
