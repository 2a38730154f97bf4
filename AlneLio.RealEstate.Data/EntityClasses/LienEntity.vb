Imports System
Imports System.ComponentModel
Imports System.Xml.Serialization
Imports System.Runtime.Serialization
Imports System.Collections.Generic

Imports SD.LLBLGen.Pro.ORMSupportClasses

Imports AlneLio.RealEstate.Data.FactoryClasses
Imports AlneLio.RealEstate.Data.HelperClasses
Imports AlneLio.RealEstate.Data.RelationClasses

Namespace EntityClasses
	''' <summary>
	''' Entity class which represents the entity 'Lien'.
	''' </summary>
	<Serializable()> _
	Public Class LienEntity
		Inherits CommonEntityBase

	#Region "Class Member Declarations"
		Private WithEvents _calllog As EntityCollection(Of CalllogEntity)
		Private WithEvents _file As EntityCollection(Of FileEntity)
		Private WithEvents _note As EntityCollection(Of NoteEntity)
		Private WithEvents _shortsaleform As EntityCollection(Of ShortsaleformEntity)
		Private WithEvents _contactCollectionViaCalllog As EntityCollection(Of ContactEntity)
		Private WithEvents _lender_ As LenderEntity
		Private WithEvents _propertylead_ As PropertyleadEntity
		''' <summary>
		''' These dictionaries are shared across all LienEntity instances. CustomProperties and
		''' FieldsCustomProperties hand out these same objects, so any change made through them is
		''' seen by every instance.
		''' </summary>
		Private Shared _customProperties As Dictionary(Of String, String)
		Private Shared _fieldsCustomProperties As Dictionary(Of String, Dictionary(Of String, String))
	#End Region

		''' <summary>
		''' CONSTRUCTOR  Static CTor for setting up custom property hashtables. Is executed before the first instance of this entity class or derived classes is constructed.
		''' </summary>
		Shared Sub New()
			' This runs before the first instance is created or a shared member is used, so both
			' dictionaries exist before CustomPropertiesOfType is read.
			SetupCustomPropertyHashtables()
		End Sub

		''' <summary>
		''' CONSTRUCTOR  Creates a new Entity of type 'Lien'.
		''' </summary>
		Public Sub New()
			MyBase.New("LienEntity")
			InitClassEmpty(Nothing, CreateFields())
		End Sub

		''' <summary>
		''' CONSTRUCTOR  Creates a new Entity of type 'Lien' using an IEntityFields2 instance.
		''' </summary>
		Public Sub New(ByVal fields As IEntityFields2)
			MyBase.New("LienEntity")
			SetName("LienEntity")
			' Passed-in fields get a generated Lienid and Createtimestamp only when they are in
			' the New state. Fields in any other state keep their values.
			InitClassEmpty(Nothing, fields)
		End Sub

		''' <summary>
		''' CONSTRUCTOR  Creates a new Entity of type 'Lien'.
		''' </summary>
		''' <param name="validator">The <see cref="IValidator" /> instance which will be responsible for validation of this entity.</param>
		Public Sub New(ByVal validator As IValidator)
			MyBase.New("LienEntity")
			InitClassEmpty(validator, CreateFields())
		End Sub

		''' <summary>
		''' CONSTRUCTOR  Creates a new Entity of type 'Lien' using an existing lien (by its PK values).
		''' </summary>
		''' <param name="lienid">PK value for Lien which data should be fetched into this Lien object.</param>
		Public Sub New(ByVal lienid As System.String)
			MyBase.New("LienEntity")
			InitClassEmpty(Nothing, CreateFields())
			' This must stay after InitClassEmpty. That call has already stored a generated GUID
			' in Lienid for new fields, and this line overwrites it with the caller's key.
			' Reversing the two would lose the given key.
			Me.Lienid = lienid
		End Sub

		''' <summary>
		''' CONSTRUCTOR  Creates a new Entity of type 'Lien' using an existing Lien (by its PK values).
		''' </summary>
		''' <param name="lienid">PK value for Lien which data should be fetched into this Lien object.</param>
		''' <param name="validator">The <see cref="IValidator" /> instance which will be responsible for validation of this entity.</param>
		Public Sub New(ByVal lienid As System.String, ByVal validator As IValidator)
			MyBase.New("LienEntity")
			InitClassEmpty(validator, CreateFields())
			' This runs after InitClassEmpty for the same reason as the single-argument overload:
			' the caller's key must replace the generated GUID.
			Me.Lienid = lienid
		End Sub

		''' <summary>
		''' CONSTRUCTOR  Required for binary serialization
		''' </summary>
		<EditorBrowsable(EditorBrowsableState.Never)> _
		Protected Sub New(ByVal info As SerializationInfo, ByVal context As StreamingContext)
			MyBase.New(info, context)

			' This must test the same flag as GetObjectData. Under Fast optimization neither side
			' writes or reads the member keys, so every relation member stays Nothing here.
			If SerializationHelper.Optimization <> SerializationOptimization.Fast Then
				' The keys and types must match those written in GetObjectData. A collection that
				' was unset, empty, or owned by an entity marked for deletion was written as
				' Nothing. It therefore comes back as Nothing, and its property recreates it empty
				' on first access.
				_calllog = DirectCast(info.GetValue("_calllog", GetType(EntityCollection(Of CalllogEntity))), EntityCollection(Of CalllogEntity))
				_file = DirectCast(info.GetValue("_file", GetType(EntityCollection(Of FileEntity))), EntityCollection(Of FileEntity))
				_note = DirectCast(info.GetValue("_note", GetType(EntityCollection(Of NoteEntity))), EntityCollection(Of NoteEntity))
				_shortsaleform = DirectCast(info.GetValue("_shortsaleform", GetType(EntityCollection(Of ShortsaleformEntity))), EntityCollection(Of ShortsaleformEntity))
				_contactCollectionViaCalllog = DirectCast(info.GetValue("_contactCollectionViaCalllog", GetType(EntityCollection(Of ContactEntity))), EntityCollection(Of ContactEntity))
				_lender_ = DirectCast(info.GetValue("_lender_", GetType(LenderEntity)), LenderEntity)
				' The AfterSave subscription is not part of the serialized data, so it is attached
				' again to each restored related entity. A related entity written as Nothing gets
				' no handler.
				If (Not (_lender_) Is Nothing) Then
					AddHandler _lender_.AfterSave, AddressOf OnEntityAfterSave
				End If
				_propertylead_ = DirectCast(info.GetValue("_propertylead_", GetType(PropertyleadEntity)), PropertyleadEntity)
				If (Not (_propertylead_) Is Nothing) Then
					AddHandler _propertylead_.AfterSave, AddressOf OnEntityAfterSave
				End If

				' This runs only after every member above has been restored, and only on the
				' non-Fast path.
				FixupDeserialization(FieldInfoProviderSingleton.GetInstance())
			End If

		End Sub


		''' <summary>Performs the setup of the related entity when the containing FK field was changed in a 'safe way': it sets up a new relation but
		''' doesn't alter the current fk field value in the related entity XORED with the containing fk field value. 
		''' </summary>
		''' <param name="fieldIndex">Index of the field of which the value was changed.</param>
		Protected Overrides Sub PerformDesyncSetupFKFieldChange(ByVal fieldIndex As Integer)
			' A changed FK field no longer matches the related entity held in memory, so that
			' reference is dropped.
			Select Case CType(fieldIndex, LienFieldIndex)
				Case LienFieldIndex.Lender
					' signalRelatedEntity is True so the old lender is told about the change.
					' resetFKFields is False because resetting would wipe the FK value that was
					' just assigned.
					DesetupSyncLender_(True, False)
				Case LienFieldIndex.Propertylead
					DesetupSyncPropertylead_(True, False)

				Case Else
					MyBase.PerformDesyncSetupFKFieldChange(fieldIndex)
			End Select
		End Sub


		''' <summary>Method which will set the property/collection specified by the property name to the related entity specified. If the property
		''' specified by propertyName isn't found as a property managed by this class, nothing is set.</summary>
		''' <param name="propertyName">Name of the property / navigator to set the related entity to</param>
		''' <param name="entity">Entity to set as new related entity</param>
		<EditorBrowsable(EditorBrowsableState.Never)> _
		Public Overrides Sub SetRelatedEntityProperty(ByVal propertyName As String, ByVal entity As IEntity2)
			' Names not listed fall through and change nothing. The names match those in
			' MemberNames.
			Select Case propertyName
				Case "Lender_"
					Me.Lender_ = DirectCast(entity, LenderEntity)
				Case "Propertylead_"
					Me.Propertylead_ = DirectCast(entity, PropertyleadEntity)
				Case "Calllog"
					Me.Calllog.Add(DirectCast(entity, CalllogEntity))
				Case "File"
					Me.File.Add(DirectCast(entity, FileEntity))
				Case "Note"
					Me.Note.Add(DirectCast(entity, NoteEntity))
				Case "Shortsaleform"
					Me.Shortsaleform.Add(DirectCast(entity, ShortsaleformEntity))
				Case "ContactCollectionViaCalllog"
					' The m:n collection is read-only to callers. It is opened just for this one
					' add and closed again right after. SetRelatedEntity and UnsetRelatedEntity
					' have no case for this member.
					Me.ContactCollectionViaCalllog.IsReadOnly = False
					Me.ContactCollectionViaCalllog.Add(DirectCast(entity, ContactEntity))
					Me.ContactCollectionViaCalllog.IsReadOnly = True

			End Select
		End Sub

		''' <summary>Checks whether there are one-way relations for the property specified in propertyName. This method enforces the one-way aspect of a 1:1 relation,
		''' which always has to be one-way.</summary>
		''' <param name="propertyName">Name of the property which has to be updated</param>
		''' <returns>true if one-way relations were found, false otherwise</returns>
		<EditorBrowsable(EditorBrowsableState.Never)> _
		Protected Overrides Function CheckOneWayRelations(ByVal propertyName As String) As Boolean
			' This entity has no one-way relations of its own, so both branches return the base's
			' result.
			Dim numberOfOneWayRelations As Integer = 0
			Select Case propertyName
				Case Nothing
					Return ((numberOfOneWayRelations > 0) Or MyBase.CheckOneWayRelations(Nothing))
				Case Else
					Return MyBase.CheckOneWayRelations(propertyName)
			End Select
		End Function

		''' <summary>Sets the internal variable pointing to the related entity or adds it to the related collection. </summary>
		''' <param name="relatedEntity">Related entity.</param>
		''' <param name="fieldName">Name of the field which we have to track for referencing to the parent</param>
		<EditorBrowsable(EditorBrowsableState.Never)> _
		Public Overrides Sub SetRelatedEntity(ByVal relatedEntity As IEntity2, ByVal fieldName As String)
			' Many-to-one members go through SetupSync, so the FK field and change handler follow
			' the new entity. One-to-many members are added to their collection, which is created
			' on first access. Names not listed, including ContactCollectionViaCalllog, are
			' ignored.
			Select Case fieldName
				Case "Lender_"
					SetupSyncLender_(relatedEntity)
					OnRelatedEntitySet(relatedEntity, fieldName)
				Case "Propertylead_"
					SetupSyncPropertylead_(relatedEntity)
					OnRelatedEntitySet(relatedEntity, fieldName)
				Case "Calllog"
					Me.Calllog.Add(DirectCast(relatedEntity, CalllogEntity))
					OnRelatedEntitySet(relatedEntity, fieldName)
				Case "File"
					Me.File.Add(DirectCast(relatedEntity, FileEntity))
					OnRelatedEntitySet(relatedEntity, fieldName)
				Case "Note"
					Me.Note.Add(DirectCast(relatedEntity, NoteEntity))
					OnRelatedEntitySet(relatedEntity, fieldName)
				Case "Shortsaleform"
					Me.Shortsaleform.Add(DirectCast(relatedEntity, ShortsaleformEntity))
					OnRelatedEntitySet(relatedEntity, fieldName)
				Case Else
			End Select
		End Sub

		''' <summary>Unsets the internal variable pointing to the related entity or removes it from the related collection. </summary>
		''' <param name="relatedEntity">Related entity to unset.</param>
		''' <param name="fieldName">Name of the field which we have to track for referencing to the parent</param>
		''' <param name="signalRelatedEntityManyToOne">if set to true it will notify the manytoone side of the relationship (if present)</param>
		<EditorBrowsable(EditorBrowsableState.Never)> _
		Public Overrides Sub UnsetRelatedEntity(ByVal relatedEntity As IEntity2, ByVal fieldName As String, ByVal signalRelatedEntityManyToOne As Boolean)
			Select Case fieldName
				Case "Lender_"
					' This call comes from the related side, so the lender is not signalled back.
					' The FK field is reset because the link is being removed.
					DesetupSyncLender_(False, True)
					OnRelatedEntityUnset(relatedEntity, fieldName)
				Case "Propertylead_"
					' The same rule applies as for Lender_: no signal back to the caller, and the
					' FK field is reset.
					DesetupSyncPropertylead_(False, True)
					OnRelatedEntityUnset(relatedEntity, fieldName)
				Case "Calllog"
					' signalRelatedEntityManyToOne is passed on unchanged and decides whether the
					' removed entity is told about the removal.
					PerformRelatedEntityRemoval(Me.Calllog, relatedEntity, signalRelatedEntityManyToOne)
					OnRelatedEntityUnset(relatedEntity, fieldName)
				Case "File"
					PerformRelatedEntityRemoval(Me.File, relatedEntity, signalRelatedEntityManyToOne)
					OnRelatedEntityUnset(relatedEntity, fieldName)
				Case "Note"
					PerformRelatedEntityRemoval(Me.Note, relatedEntity, signalRelatedEntityManyToOne)
					OnRelatedEntityUnset(relatedEntity, fieldName)
				Case "Shortsaleform"
					PerformRelatedEntityRemoval(Me.Shortsaleform, relatedEntity, signalRelatedEntityManyToOne)
					OnRelatedEntityUnset(relatedEntity, fieldName)
				Case Else
			End Select
		End Sub

		''' <summary>Gets a List with all entities it depends on (entities it needs to be saved before this entity (e.g. because it will try to set the values for the FK fields to the values of the PK of the
		'''  depending entity). This entity returns an empty List.
		''' </summary>
		''' <returns>A List with all Entities this Entity depends on</returns>
		Public Overrides Function GetDependingRelatedEntities() As System.Collections.Generic.List(Of IEntity2)
			' This always returns a new, empty list.
			Dim toReturn As List(Of IEntity2) = New List(Of IEntity2)()

			Return toReturn
		End Function
		''' <summary>Gets a List with all related entities which are saved together with this entity.
		''' </summary>
		''' <returns>A List with the related Lender and Propertylead entities, if set</returns>
		Public Overrides Function GetDependentRelatedEntities() As System.Collections.Generic.List(Of IEntity2)
			' The lender and property lead are added only when held, so the list has 0 to 2
			' entries.
			Dim toReturn As List(Of IEntity2) = New List(Of IEntity2)()
			If (Not (_lender_) Is Nothing) Then
				toReturn.Add(_lender_)
			End If
			If (Not (_propertylead_) Is Nothing) Then
				toReturn.Add(_propertylead_)
			End If

			Return toReturn
		End Function

		''' <summary>Gets a list with all the objects which are involved with this entity and have to be removed from the context when the user does a Context.Remove(this entity). </summary>
		Public Overrides Function GetMemberEntityCollections() As System.Collections.Generic.List(Of IEntityCollection2)
			' This uses the properties rather than the fields, so calling it creates any of the
			' four collections not yet created. The m:n contact collection is not listed.
			Dim toReturn As List(Of IEntityCollection2) = New List(Of IEntityCollection2)()
			toReturn.Add(Me.Calllog)
			toReturn.Add(Me.File)
			toReturn.Add(Me.Note)
			toReturn.Add(Me.Shortsaleform)
			Return toReturn
		End Function

		''' <summary>
		''' GetObjectData implementation, required for binary serialization. 
		''' </summary>
		''' <param name="info">The <see cref="SerializationInfo" /> instance which will be used for serialization of this instance.</param>
		''' <param name="context">The <see cref="StreamingContext" /> instance which will be used for serialization of this instance.</param>
		Public Overrides Sub GetObjectData(ByVal info As SerializationInfo, ByVal context As StreamingContext)
			If SerializationHelper.Optimization <> SerializationOptimization.Fast Then
				Dim _entityToSerialize As IEntity2
				Dim _collectionToSerialize As IEntityCollection2 = Nothing
				_entityToSerialize = Nothing
				_collectionToSerialize = Nothing

				' A collection is written only when it exists, holds at least one element, and
				' this entity is not marked for deletion. Otherwise Nothing is written under the
				' same key, so the reader always finds all five keys. For example, a lien with 0
				' notes writes Nothing for "_note".
				If (Not (_calllog) Is Nothing) AndAlso (_calllog.Count > 0) AndAlso (Not Me.MarkedForDeletion) Then
					_collectionToSerialize = _calllog
				End If
				info.AddValue("_calllog", _collectionToSerialize)
				' The variable is reset before each check, so a collection chosen for one key is
				' never written again under the next key.
				_collectionToSerialize = Nothing
				If (Not (_file) Is Nothing) AndAlso (_file.Count > 0) AndAlso (Not Me.MarkedForDeletion) Then
					_collectionToSerialize = _file
				End If
				info.AddValue("_file", _collectionToSerialize)
				_collectionToSerialize = Nothing
				If (Not (_note) Is Nothing) AndAlso (_note.Count > 0) AndAlso (Not Me.MarkedForDeletion) Then
					_collectionToSerialize = _note
				End If
				info.AddValue("_note", _collectionToSerialize)
				_collectionToSerialize = Nothing
				If (Not (_shortsaleform) Is Nothing) AndAlso (_shortsaleform.Count > 0) AndAlso (Not Me.MarkedForDeletion) Then
					_collectionToSerialize = _shortsaleform
				End If
				info.AddValue("_shortsaleform", _collectionToSerialize)
				_collectionToSerialize = Nothing
				If (Not (_contactCollectionViaCalllog) Is Nothing) AndAlso (_contactCollectionViaCalllog.Count > 0) AndAlso (Not Me.MarkedForDeletion) Then
					_collectionToSerialize = _contactCollectionViaCalllog
				End If
				info.AddValue("_contactCollectionViaCalllog", _collectionToSerialize)

				' An entity marked for deletion writes Nothing for both related entities, which
				' drops those links from the serialized graph.
				_entityToSerialize = Nothing
				If Not Me.MarkedForDeletion Then
					_entityToSerialize = _lender_
				End If

				info.AddValue("_lender_", _entityToSerialize)
				_entityToSerialize = Nothing
				If Not Me.MarkedForDeletion Then
					_entityToSerialize = _propertylead_
				End If

				info.AddValue("_propertylead_", _entityToSerialize)
			End If

			' Base data is written last on both paths, so under Fast optimization only what the
			' base writes is stored.
			MyBase.GetObjectData(info, context)

		End Sub


		''' <summary>Tests the original field value of the field with the fieldIndex specified, for null.</summary>
		''' <param name="fieldIndex">Index of the field to test</param>
		''' <returns>true if field contains a null value, false otherwise</returns>
		Public Function TestOriginalFieldValueForNull(ByVal fieldIndex As LienFieldIndex) As Boolean
			' This reads IsNull on the field object held in Fields.
			Return MyBase.Fields(CInt(fieldIndex)).IsNull
		End Function

		''' <summary>Tests the field with the fieldIndex specified for null.</summary>
		''' <param name="fieldIndex">Index of the field to test</param>
		''' <returns>true if field contains a null value, false otherwise</returns>
		Public Function TestCurrentFieldValueForNull(ByVal fieldIndex As LienFieldIndex) As Boolean
			' This asks the base whether the current value of the field is null.
			Return MyBase.CheckIfCurrentFieldValueIsNull(CInt(fieldIndex))
		End Function

		''' <summary>
		''' The relations object holding all relations of this entity with other entity classes.
		''' </summary>
		Public Overrides Function GetAllRelations() As System.Collections.Generic.List(Of IEntityRelation)
			Return New LienRelations().GetAllRelations()
		End Function


		''' <summary>Creates a relation bucket to fetch the related entities of type 'CalllogEntity'</summary>
		''' <returns>IRelationPredicateBucket instance which contains all the relations set in the query and any predicates to apply in a JOIN.</returns>
		Public Overridable Function GetRelationInfoCalllog() As IRelationPredicateBucket
			Dim toReturn As IRelationPredicateBucket = New RelationPredicateBucket()

			' Call logs refer to the lien through their Lien_ field. The child FK field names
			' differ per type.
			toReturn.PredicateExpression.Add(New FieldCompareValuePredicate(CalllogFields.Lien_, Nothing, ComparisonOperator.Equal, Me.Lienid))

			Return toReturn
		End Function

		''' <summary>Creates a relation bucket to fetch the related entities of type 'FileEntity'</summary>
		''' <returns>IRelationPredicateBucket instance which contains all the relations set in the query and any predicates to apply in a JOIN.</returns>
		Public Overridable Function GetRelationInfoFile() As IRelationPredicateBucket
			Dim toReturn As IRelationPredicateBucket = New RelationPredicateBucket()

			' Files refer to the lien through their Lien field.
			toReturn.PredicateExpression.Add(New FieldCompareValuePredicate(FileFields.Lien, Nothing, ComparisonOperator.Equal, Me.Lienid))

			Return toReturn
		End Function

		''' <summary>Creates a relation bucket to fetch the related entities of type 'NoteEntity'</summary>
		''' <returns>IRelationPredicateBucket instance which contains all the relations set in the query and any predicates to apply in a JOIN.</returns>
		Public Overridable Function GetRelationInfoNote() As IRelationPredicateBucket
			Dim toReturn As IRelationPredicateBucket = New RelationPredicateBucket()

			' Notes refer to the lien through their Lien field.
			toReturn.PredicateExpression.Add(New FieldCompareValuePredicate(NoteFields.Lien, Nothing, ComparisonOperator.Equal, Me.Lienid))

			Return toReturn
		End Function

		''' <summary>Creates a relation bucket to fetch the related entities of type 'ShortsaleformEntity'</summary>
		''' <returns>IRelationPredicateBucket instance which contains all the relations set in the query and any predicates to apply in a JOIN.</returns>
		Public Overridable Function GetRelationInfoShortsaleform() As IRelationPredicateBucket
			Dim toReturn As IRelationPredicateBucket = New RelationPredicateBucket()

			' Short-sale forms refer to the lien through their Shortsale field, which holds this
			' Lienid.
			toReturn.PredicateExpression.Add(New FieldCompareValuePredicate(ShortsaleformFields.Shortsale, Nothing, ComparisonOperator.Equal, Me.Lienid))

			Return toReturn
		End Function

		''' <summary>Creates a relation bucket to fetch the m:n related entities of type 'ContactEntity' over the intermediate entity 'CalllogEntity'</summary>
		''' <returns>IRelationPredicateBucket instance which contains all the relations set in the query and any predicates to apply in a JOIN.</returns>
		Public Overridable Function GetRelationInfoContactCollectionViaCalllog() As IRelationPredicateBucket
			Dim toReturn As IRelationPredicateBucket = New RelationPredicateBucket()
			' The aliases "__LienEntity__" and "Calllog_" match those in
			' PrefetchPathContactCollectionViaCalllog. The call-log-to-contact step reuses
			' "Calllog_", so both joins meet on the same call-log rows.
			toReturn.Relations.Add(LienEntity.Relations.CalllogEntityUsingLien_, "__LienEntity__", "Calllog_", JoinHint.None)
			toReturn.Relations.Add(CalllogEntity.Relations.ContactEntityUsingLien, "Calllog_", String.Empty, JoinHint.None)

			' The filter is on this lien's key, so only contacts reached through this lien's call
			' logs are matched.
			toReturn.PredicateExpression.Add(New FieldCompareValuePredicate(LienFields.Lienid, Nothing, ComparisonOperator.Equal, Me.Lienid, "__LienEntity__"))
			Return toReturn
		End Function


		''' <summary>Creates a relation bucket to fetch the related entity of type 'LenderEntity'</summary>
		''' <returns>IRelationPredicateBucket instance which contains all the relations set in the query and any predicates to apply in a JOIN.</returns>
		Public Overridable Function GetRelationInfoLender_() As IRelationPredicateBucket
			Dim toReturn As IRelationPredicateBucket = New RelationPredicateBucket()

			' This matches the lender whose Lenderid equals this lien's Lender FK value.
			toReturn.PredicateExpression.Add(New FieldCompareValuePredicate(LenderFields.Lenderid, Nothing, ComparisonOperator.Equal, Me.Lender))

			Return toReturn
		End Function

		''' <summary>Creates a relation bucket to fetch the related entity of type 'PropertyleadEntity'</summary>
		''' <returns>IRelationPredicateBucket instance which contains all the relations set in the query and any predicates to apply in a JOIN.</returns>
		Public Overridable Function GetRelationInfoPropertylead_() As IRelationPredicateBucket
			Dim toReturn As IRelationPredicateBucket = New RelationPredicateBucket()

			' This matches the property lead whose Propertyleadid equals this lien's Propertylead
			' FK value.
			toReturn.PredicateExpression.Add(New FieldCompareValuePredicate(PropertyleadFields.Propertyleadid, Nothing, ComparisonOperator.Equal, Me.Propertylead))

			Return toReturn
		End Function


		Protected Overridable Function CreateFields() As IEntityFields2
			' This builds the field set for LienEntity. Every constructor except the ones taking
			' fields or serialization data uses it.
			Return EntityFieldsFactory.CreateEntityFieldsObject(Global.AlneLio.RealEstate.Data.EntityType.LienEntity)
		End Function


		Protected Overrides Function CreateEntityFactory() As IEntityFactory2
			' The factory is taken from the shared factory cache rather than created per entity.
			Return SD.LLBLGen.Pro.ORMSupportClasses.EntityFactoryCache2.GetEntityFactory(GetType(LienEntityFactory))
		End Function

		''' <summary>Adds the member entity collections to the collections queue.</summary>
		''' <param name="collectionsQueue">The collections queue.</param>
		Protected Overrides Sub AddToMemberEntityCollectionsQueue(ByVal collectionsQueue As Queue(Of IEntityCollection2))
			' Order matters here. GetFromMemberEntityCollectionsQueue and
			' CreateMemberEntityCollectionsQueue take entries in the same order (calllog, file,
			' note, shortsaleform, contact), after the base has taken its share. A new collection
			' must be added at the same position in all three methods.
			MyBase.AddToMemberEntityCollectionsQueue(collectionsQueue)
			' A field that is still Nothing is enqueued as Nothing, so later positions still line
			' up.
			collectionsQueue.Enqueue(_calllog)
			collectionsQueue.Enqueue(_file)
			collectionsQueue.Enqueue(_note)
			collectionsQueue.Enqueue(_shortsaleform)
			collectionsQueue.Enqueue(_contactCollectionViaCalllog)
		End Sub

		''' <summary>Gets the member entity collections from the collections queue.</summary>
		''' <param name="collectionsQueue">The collections queue.</param>
		Protected Overrides Sub GetFromMemberEntityCollectionsQueue(ByVal collectionsQueue As Queue(Of IEntityCollection2))
			MyBase.GetFromMemberEntityCollectionsQueue(collectionsQueue)
			' The dequeue order must match AddToMemberEntityCollectionsQueue. A Nothing entry
			' restores the field as Nothing.
			_calllog = DirectCast(collectionsQueue.Dequeue, EntityCollection(Of CalllogEntity))
			_file = DirectCast(collectionsQueue.Dequeue, EntityCollection(Of FileEntity))
			_note = DirectCast(collectionsQueue.Dequeue, EntityCollection(Of NoteEntity))
			_shortsaleform = DirectCast(collectionsQueue.Dequeue, EntityCollection(Of ShortsaleformEntity))
			_contactCollectionViaCalllog = DirectCast(collectionsQueue.Dequeue, EntityCollection(Of ContactEntity))
		End Sub

		''' <summary>Determines whether the entity has populated member entity collections.</summary>
		''' <returns>
		'''   <c>true</c> if the entity has populated member entity collections; otherwise, <c>false</c>.
		''' </returns>
		Protected Overrides Function HasPopulatedMemberEntityCollections() As Boolean
			' This checks only that a collection object exists, not that it holds anything. A
			' created but empty collection still returns True.
			If (Not _calllog Is Nothing) Then
				Return True
			End If
			If (Not _file Is Nothing) Then
				Return True
			End If
			If (Not _note Is Nothing) Then
				Return True
			End If
			If (Not _shortsaleform Is Nothing) Then
				Return True
			End If
			If (Not _contactCollectionViaCalllog Is Nothing) Then
				Return True
			End If
			Return MyBase.HasPopulatedMemberEntityCollections()
		End Function

		''' <summary>Creates new member entity collections queue required to persist this entity and its dependents. </summary>
		''' <param name="collectionsQueue">The collections queue.</param>
		''' <param name="requiredQueue">Queue holding booleans for each EntityCollection to create when true.</param>
		Protected Overrides Sub CreateMemberEntityCollectionsQueue(ByVal collectionsQueue As Queue(Of IEntityCollection2), ByVal requiredQueue As Queue(Of Boolean))
			MyBase.CreateMemberEntityCollectionsQueue(collectionsQueue, requiredQueue)

			Dim collectionToAdd As IEntityCollection2 = Nothing
			' requiredQueue holds one Boolean per collection, in queue order. Exactly five are
			' dequeued after the base's share, so a shorter queue makes Dequeue throw
			' InvalidOperationException.
			If requiredQueue.Dequeue() Then
				collectionToAdd = New EntityCollection(Of CalllogEntity)(EntityFactoryCache2.GetEntityFactory(GetType(CalllogEntityFactory)))
			Else
				collectionToAdd = Nothing
			End If
			' Nothing is still enqueued when a collection is not required, which keeps the
			' positions aligned with the other queue methods.
			collectionsQueue.Enqueue(collectionToAdd)
			If requiredQueue.Dequeue() Then
				collectionToAdd = New EntityCollection(Of FileEntity)(EntityFactoryCache2.GetEntityFactory(GetType(FileEntityFactory)))
			Else
				collectionToAdd = Nothing
			End If
			collectionsQueue.Enqueue(collectionToAdd)
			If requiredQueue.Dequeue() Then
				collectionToAdd = New EntityCollection(Of NoteEntity)(EntityFactoryCache2.GetEntityFactory(GetType(NoteEntityFactory)))
			Else
				collectionToAdd = Nothing
			End If
			collectionsQueue.Enqueue(collectionToAdd)
			If requiredQueue.Dequeue() Then
				collectionToAdd = New EntityCollection(Of ShortsaleformEntity)(EntityFactoryCache2.GetEntityFactory(GetType(ShortsaleformEntityFactory)))
			Else
				collectionToAdd = Nothing
			End If
			collectionsQueue.Enqueue(collectionToAdd)
			If requiredQueue.Dequeue() Then
				collectionToAdd = New EntityCollection(Of ContactEntity)(EntityFactoryCache2.GetEntityFactory(GetType(ContactEntityFactory)))
			Else
				collectionToAdd = Nothing
			End If
			collectionsQueue.Enqueue(collectionToAdd)
		End Sub

		''' <summary>Creates a new instance of the ITypeDefaultValue implementation used by this class.</summary>
		''' <returns>Create a new ITypeDefaultValue instance</returns>
		Protected Overrides Function CreateTypeDefaultValueProvider() As SD.LLBLGen.Pro.ORMSupportClasses.ITypeDefaultValue
			' This provider supplies type defaults for this class.
			Return New TypeDefaultValue()
		End Function

		''' <summary>Gets all related data objects which aren't set yet, based on the navigators currently in memory. Will not execute a query to source.
		''' It will retrieve the results from the related data objects and return a dictionary with the key the name of the navigator, and the object
		''' to it as value. The result is used for prefetch path generation.</summary>
		''' <returns>dictionary with related entity objects</returns>
		Public Overrides Function GetRelatedData() As Dictionary(Of String, Object)
			' Every navigator appears, with Nothing for unset ones. The fields are read directly,
			' so nothing is created or fetched. The keys match MemberNames and the names in
			' SetRelatedEntityProperty.
			Dim toReturn As Dictionary(Of String, Object) = New Dictionary(Of String, Object)()
			toReturn.Add("Lender_", _lender_)
			toReturn.Add("Propertylead_", _propertylead_)
			toReturn.Add("Calllog", _calllog)
			toReturn.Add("File", _file)
			toReturn.Add("Note", _note)
			toReturn.Add("Shortsaleform", _shortsaleform)
			toReturn.Add("ContactCollectionViaCalllog", _contactCollectionViaCalllog)
			Return toReturn
		End Function


		''' <summary>Adds the internals to the context.</summary>
		Protected Overrides Sub AddInternalsToContext()
			' Only members already in memory join the context. The fields are read directly, so no
			' collection is created here.
			If Not _calllog Is Nothing Then
				_calllog.ActiveContext = Me.ActiveContext
			End If
			If Not _file Is Nothing Then
				_file.ActiveContext = Me.ActiveContext
			End If
			If Not _note Is Nothing Then
				_note.ActiveContext = Me.ActiveContext
			End If
			If Not _shortsaleform Is Nothing Then
				_shortsaleform.ActiveContext = Me.ActiveContext
			End If
			If Not _contactCollectionViaCalllog Is Nothing Then
				_contactCollectionViaCalllog.ActiveContext = Me.ActiveContext
			End If
			If Not _lender_ Is Nothing Then
				_lender_.ActiveContext = Me.ActiveContext
			End If
			If Not _propertylead_ Is Nothing Then
				_propertylead_.ActiveContext = Me.ActiveContext
			End If
		End Sub


		''' <summary>Initializes the class members</summary>
		Protected Overridable Sub InitClassMembers()
			' Every related member is cleared before dependency injection runs, so injected values
			' are not overwritten afterwards.
			_calllog = Nothing
			_file = Nothing
			_note = Nothing
			_shortsaleform = Nothing
			_contactCollectionViaCalllog = Nothing
			_lender_ = Nothing
			_propertylead_ = Nothing
			PerformDependencyInjection()

			' This hook runs after injection, so it sees the injected members.
			OnInitClassMembersComplete()
		End Sub

		''' <summary>Sets up the custom properties hashtables.</summary>
		Private Shared Sub SetupCustomPropertyHashtables()
			' This runs once per type, from the shared constructor. Dictionary.Add throws
			' ArgumentException on a repeated name, which here would fail the type initializer and
			' leave LienEntity unusable.
			_customProperties = New Dictionary(Of String, String)()
			_fieldsCustomProperties = New Dictionary(Of String, Dictionary(Of String, String))()
			Dim fieldHashtable As Dictionary(Of String, String) = Nothing
			' Each field gets its own empty dictionary. Sharing one instance would make a property
			' added to one field appear on all of them.
			fieldHashtable = New Dictionary(Of String, String)()
			' The keys are the field property names exactly as spelled in this class.
			_fieldsCustomProperties.Add("Lienid", fieldHashtable)
			fieldHashtable = New Dictionary(Of String, String)()
			_fieldsCustomProperties.Add("Lender", fieldHashtable)
			fieldHashtable = New Dictionary(Of String, String)()
			_fieldsCustomProperties.Add("Startdate", fieldHashtable)
			fieldHashtable = New Dictionary(Of String, String)()
			_fieldsCustomProperties.Add("Lienposition", fieldHashtable)
			fieldHashtable = New Dictionary(Of String, String)()
			_fieldsCustomProperties.Add("Lienamount", fieldHashtable)
			fieldHashtable = New Dictionary(Of String, String)()
			_fieldsCustomProperties.Add("Loancost", fieldHashtable)
			fieldHashtable = New Dictionary(Of String, String)()
			_fieldsCustomProperties.Add("Prepaypenalty", fieldHashtable)
			fieldHashtable = New Dictionary(Of String, String)()
			_fieldsCustomProperties.Add("Paymentamount", fieldHashtable)
			fieldHashtable = New Dictionary(Of String, String)()
			_fieldsCustomProperties.Add("Paymentschedule", fieldHashtable)
			fieldHashtable = New Dictionary(Of String, String)()
			_fieldsCustomProperties.Add("Paymenttype", fieldHashtable)
			fieldHashtable = New Dictionary(Of String, String)()
			_fieldsCustomProperties.Add("Interestrate", fieldHashtable)
			fieldHashtable = New Dictionary(Of String, String)()
			_fieldsCustomProperties.Add("Balloonamount", fieldHashtable)
			fieldHashtable = New Dictionary(Of String, String)()
			_fieldsCustomProperties.Add("Balloondate", fieldHashtable)
			fieldHashtable = New Dictionary(Of String, String)()
			_fieldsCustomProperties.Add("Recordingdate", fieldHashtable)
			fieldHashtable = New Dictionary(Of String, String)()
			_fieldsCustomProperties.Add("Loantype", fieldHashtable)
			fieldHashtable = New Dictionary(Of String, String)()
			_fieldsCustomProperties.Add("Bpocontact", fieldHashtable)
			fieldHashtable = New Dictionary(Of String, String)()
			_fieldsCustomProperties.Add("Bpoamount", fieldHashtable)
			fieldHashtable = New Dictionary(Of String, String)()
			_fieldsCustomProperties.Add("Auctionamount", fieldHashtable)
			fieldHashtable = New Dictionary(Of String, String)()
			_fieldsCustomProperties.Add("Auctiondate", fieldHashtable)
			fieldHashtable = New Dictionary(Of String, String)()
			_fieldsCustomProperties.Add("Auctionwinnername", fieldHashtable)
			fieldHashtable = New Dictionary(Of String, String)()
			_fieldsCustomProperties.Add("Auctionwinningamount", fieldHashtable)
			fieldHashtable = New Dictionary(Of String, String)()
			_fieldsCustomProperties.Add("Bookliber", fieldHashtable)
			fieldHashtable = New Dictionary(Of String, String)()
			_fieldsCustomProperties.Add("Bookpage", fieldHashtable)
			fieldHashtable = New Dictionary(Of String, String)()
			_fieldsCustomProperties.Add("Redemptiondate", fieldHashtable)
			fieldHashtable = New Dictionary(Of String, String)()
			_fieldsCustomProperties.Add("Loannumber", fieldHashtable)
			fieldHashtable = New Dictionary(Of String, String)()
			_fieldsCustomProperties.Add("Nod", fieldHashtable)
			fieldHashtable = New Dictionary(Of String, String)()
			_fieldsCustomProperties.Add("Arrearsamount", fieldHashtable)
			fieldHashtable = New Dictionary(Of String, String)()
			_fieldsCustomProperties.Add("Propertylead", fieldHashtable)
			fieldHashtable = New Dictionary(Of String, String)()
			_fieldsCustomProperties.Add("Loanterm", fieldHashtable)
			fieldHashtable = New Dictionary(Of String, String)()
			_fieldsCustomProperties.Add("Attorneycasenumber", fieldHashtable)
			fieldHashtable = New Dictionary(Of String, String)()
			_fieldsCustomProperties.Add("Attorneydivision", fieldHashtable)
			fieldHashtable = New Dictionary(Of String, String)()
			_fieldsCustomProperties.Add("Bpocontactphone", fieldHashtable)
			fieldHashtable = New Dictionary(Of String, String)()
			_fieldsCustomProperties.Add("Attorneycontact", fieldHashtable)
			fieldHashtable = New Dictionary(Of String, String)()
			_fieldsCustomProperties.Add("Attorneyemail", fieldHashtable)
			fieldHashtable = New Dictionary(Of String, String)()
			_fieldsCustomProperties.Add("Paymentaddress", fieldHashtable)
			fieldHashtable = New Dictionary(Of String, String)()
			_fieldsCustomProperties.Add("Paymentcity", fieldHashtable)
			fieldHashtable = New Dictionary(Of String, String)()
			_fieldsCustomProperties.Add("Paymentstate", fieldHashtable)
			fieldHashtable = New Dictionary(Of String, String)()
			_fieldsCustomProperties.Add("Paymentzip", fieldHashtable)
			fieldHashtable = New Dictionary(Of String, String)()
			_fieldsCustomProperties.Add("Phone", fieldHashtable)
			fieldHashtable = New Dictionary(Of String, String)()
			_fieldsCustomProperties.Add("Fax", fieldHashtable)
			fieldHashtable = New Dictionary(Of String, String)()
			_fieldsCustomProperties.Add("Attorneyfirm", fieldHashtable)
			fieldHashtable = New Dictionary(Of String, String)()
			_fieldsCustomProperties.Add("Attorneyaddress", fieldHashtable)
			fieldHashtable = New Dictionary(Of String, String)()
			_fieldsCustomProperties.Add("Attorneystate", fieldHashtable)
			fieldHashtable = New Dictionary(Of String, String)()
			_fieldsCustomProperties.Add("Attorneyzip", fieldHashtable)
			fieldHashtable = New Dictionary(Of String, String)()
			_fieldsCustomProperties.Add("Attorneycity", fieldHashtable)
			fieldHashtable = New Dictionary(Of String, String)()
			_fieldsCustomProperties.Add("Attorneyphone", fieldHashtable)
			fieldHashtable = New Dictionary(Of String, String)()
			_fieldsCustomProperties.Add("Attorneyfax", fieldHashtable)
			fieldHashtable = New Dictionary(Of String, String)()
			_fieldsCustomProperties.Add("Createtimestamp", fieldHashtable)
			fieldHashtable = New Dictionary(Of String, String)()
			_fieldsCustomProperties.Add("Updatetimestamp", fieldHashtable)
			fieldHashtable = New Dictionary(Of String, String)()
			_fieldsCustomProperties.Add("Createuser", fieldHashtable)
			fieldHashtable = New Dictionary(Of String, String)()
			_fieldsCustomProperties.Add("Updateuser", fieldHashtable)
			fieldHashtable = New Dictionary(Of String, String)()
			_fieldsCustomProperties.Add("Datecollected", fieldHashtable)
			fieldHashtable = New Dictionary(Of String, String)()
			_fieldsCustomProperties.Add("Discountamount", fieldHashtable)
			fieldHashtable = New Dictionary(Of String, String)()
			_fieldsCustomProperties.Add("Payoffamount", fieldHashtable)
			fieldHashtable = New Dictionary(Of String, String)()
			_fieldsCustomProperties.Add("Offerdescription", fieldHashtable)
			fieldHashtable = New Dictionary(Of String, String)()
			_fieldsCustomProperties.Add("Payoffdate", fieldHashtable)
			fieldHashtable = New Dictionary(Of String, String)()
			_fieldsCustomProperties.Add("Acceptancedate", fieldHashtable)
			fieldHashtable = New Dictionary(Of String, String)()
			_fieldsCustomProperties.Add("Counteroffer", fieldHashtable)
			fieldHashtable = New Dictionary(Of String, String)()
			_fieldsCustomProperties.Add("Submitteddate", fieldHashtable)
			fieldHashtable = New Dictionary(Of String, String)()
			_fieldsCustomProperties.Add("Counterdate", fieldHashtable)
			fieldHashtable = New Dictionary(Of String, String)()
			_fieldsCustomProperties.Add("Lossmitigationfullname", fieldHashtable)
			fieldHashtable = New Dictionary(Of String, String)()
			_fieldsCustomProperties.Add("Lossmitigationaddress", fieldHashtable)
			fieldHashtable = New Dictionary(Of String, String)()
			_fieldsCustomProperties.Add("Lossmitigationcity", fieldHashtable)
			fieldHashtable = New Dictionary(Of String, String)()
			_fieldsCustomProperties.Add("Lossmitigationstate", fieldHashtable)
			fieldHashtable = New Dictionary(Of String, String)()
			_fieldsCustomProperties.Add("Lossmitigationzip", fieldHashtable)
			fieldHashtable = New Dictionary(Of String, String)()
			_fieldsCustomProperties.Add("Lossmitigationcounty", fieldHashtable)
			fieldHashtable = New Dictionary(Of String, String)()
			_fieldsCustomProperties.Add("Lossmitigationphone", fieldHashtable)
			fieldHashtable = New Dictionary(Of String, String)()
			_fieldsCustomProperties.Add("Lossmitigationfax", fieldHashtable)
			fieldHashtable = New Dictionary(Of String, String)()
			_fieldsCustomProperties.Add("Lossmitigationmobile", fieldHashtable)
			fieldHashtable = New Dictionary(Of String, String)()
			_fieldsCustomProperties.Add("Lossmitigationemail", fieldHashtable)
			fieldHashtable = New Dictionary(Of String, String)()
			_fieldsCustomProperties.Add("Lossmitigationfirstname", fieldHashtable)
			fieldHashtable = New Dictionary(Of String, String)()
			_fieldsCustomProperties.Add("Lossmitigationlastname", fieldHashtable)
		End Sub

		''' <summary>Removes the sync logic for member _lender_</summary>
		''' <param name="signalRelatedEntity">If set to true, it will call the related entity's UnsetRelatedEntity method</param>
		''' <param name="resetFKFields">if set to true it will also reset the FK fields pointing to the related entity</param>
		Private Sub DesetupSyncLender_(ByVal signalRelatedEntity As Boolean, ByVal resetFKFields As Boolean)
			PerformDesetupSyncRelatedEntity(_lender_, New PropertyChangedEventHandler(AddressOf OnLender_PropertyChanged), "Lender_", LienEntity.Relations.LenderEntityUsingLender, True, signalRelatedEntity, "Lien", resetFKFields, New Integer() { CInt(LienFieldIndex.Lender) } )
			_lender_ = Nothing
		End Sub

		''' <summary>setups the sync logic for member _lender_ </summary>
		''' <param name="relatedEntity">Instance to set as the related entity of type entityName</param>
		Private Sub SetupSyncLender_(ByVal relatedEntity As IEntity2)
			' The previous lender is released first, signalled, and its FK field reset, before the
			' new one is held. Only one lender is tracked at a time.
			DesetupSyncLender_(True, True)
			_lender_ = DirectCast(relatedEntity, LenderEntity)
			' "Companyname" is the lender field surfaced on this entity through the Companyname
			' property. Its change events are forwarded by OnLender_PropertyChanged.
			PerformSetupSyncRelatedEntity(_lender_, New PropertyChangedEventHandler(AddressOf OnLender_PropertyChanged), "Lender_", LienEntity.Relations.LenderEntityUsingLender, True, New String() {"Companyname"})
		End Sub

		''' <summary>Handles property changed events of the contained entity of relation Lien_LenderEntityUsingLender. This handler will set the
		''' related fields in the entity based on the referenced entity in contained relations.</summary>
		''' <param name="sender">The object which fired the event.</param>
		''' <param name="e">the PropertyChangedEventArg instance containing data related to this event.</param>
		Private Sub OnLender_PropertyChanged(ByVal sender As Object, ByVal e As PropertyChangedEventArgs)
			Select Case e.PropertyName
				Case "Companyname"
					' The event is re-raised under this entity's own property name, so anything
					' bound to Companyname on the lien sees the lender's change.
					OnPropertyChanged("Companyname")
			End Select

		End Sub

		''' <summary>Removes the sync logic for member _propertylead_</summary>
		''' <param name="signalRelatedEntity">If set to true, it will call the related entity's UnsetRelatedEntity method</param>
		''' <param name="resetFKFields">if set to true it will also reset the FK fields pointing to the related entity</param>
		Private Sub DesetupSyncPropertylead_(ByVal signalRelatedEntity As Boolean, ByVal resetFKFields As Boolean)
			PerformDesetupSyncRelatedEntity(_propertylead_, New PropertyChangedEventHandler(AddressOf OnPropertylead_PropertyChanged), "Propertylead_", LienEntity.Relations.PropertyleadEntityUsingPropertylead, True, signalRelatedEntity, "Lien", resetFKFields, New Integer() { CInt(LienFieldIndex.Propertylead) } )
			_propertylead_ = Nothing
		End Sub

		''' <summary>setups the sync logic for member _propertylead_ </summary>
		''' <param name="relatedEntity">Instance to set as the related entity of type entityName</param>
		Private Sub SetupSyncPropertylead_(ByVal relatedEntity As IEntity2)
			' The previous property lead is released, signalled, and its FK field reset before the
			' new one is held.
			DesetupSyncPropertylead_(True, True)
			_propertylead_ = DirectCast(relatedEntity, PropertyleadEntity)
			' The name list is empty, so no property lead field is surfaced on this entity.
			PerformSetupSyncRelatedEntity(_propertylead_, New PropertyChangedEventHandler(AddressOf OnPropertylead_PropertyChanged), "Propertylead_", LienEntity.Relations.PropertyleadEntityUsingPropertylead, True, New String() { } )
		End Sub

		''' <summary>Handles property changed events of the contained entity of relation Lien_PropertyleadEntityUsingPropertylead. This handler will set the
		''' related fields in the entity based on the referenced entity in contained relations.</summary>
		''' <param name="sender">The object which fired the event.</param>
		''' <param name="e">the PropertyChangedEventArg instance containing data related to this event.</param>
		Private Sub OnPropertylead_PropertyChanged(ByVal sender As Object, ByVal e As PropertyChangedEventArgs)
			' No property lead fields are mirrored, so no event is forwarded.
			Select Case e.PropertyName
			End Select

		End Sub

		''' <summary>Initializes the current instance for the Lien Entity</summary>
		''' <param name="validator">The validator implementation to use for the current instance.</param>
		''' <param name="fields">Fields object to use for the current instance. Object should be in New state. </param>
		Protected Overridable Sub InitClassEmpty(ByVal validator As IValidator, ByVal fields As IEntityFields2)
			' Order matters here. Fields must be assigned before InitClassMembers and before
			' Lienid and Createtimestamp are set, because those setters write into Fields.
			' OnInitialized runs last, after the defaults are in place.
			OnInitializing()

			MyBase.Fields = fields
			MyBase.IsNew = True
			MyBase.Validator = validator
			InitClassMembers()

			' Only a field set in the New state gets these defaults: Lienid becomes a new GUID
			' string and Createtimestamp the local Date.Now. Fields in any other state keep their
			' own key and timestamp. The constructors that take a lienid assign it after this
			' call, so the caller's key replaces the generated GUID.
			If Me.Fields.State = SD.LLBLGen.Pro.ORMSupportClasses.EntityState.New Then
				Me.Lienid = System.Guid.NewGuid().ToString()
				Me.Createtimestamp = Date.Now
			End If

			OnInitialized()
		End Sub

		''' <summary>The relations object holding all relations of this entity with other entity classes.</summary>
		Public Shared ReadOnly Property Relations() As LienRelations
			Get
				' Each access returns a new LienRelations instance.
				Return New LienRelations()
			End Get
		End Property


		#Region "Custom Property Hashtable Setup"
		''' <summary>Returns a Dictionary(Of string,string) instance containing custom property key-value pairs</summary>
		Public Shared ReadOnly Property CustomProperties() As Dictionary(Of String, String)
			Get
				Return LienEntity._customProperties
			End Get
		End Property

		''' <summary>Returns a Dictionary(Of string,string) instance containing custom property key-value pairs for the field specified</summary>
		Public Shared ReadOnly Property FieldsCustomProperties() As Dictionary(Of String, Dictionary(Of String, String))
			Get
				Return LienEntity._fieldsCustomProperties
			End Get
		End Property
		#End Region


		#Region "CalllogEntityUsingLien_ prefetch path code"
		''' <summary>Prefetch path element creator for the 1:n related entity CalllogCollection</summary>
		''' <returns>IPrefetchPathElement2 implementation used to prefetch the 1:n related entity CalllogCollection</returns>
		Public Shared ReadOnly Property PrefetchPathCalllog() As IPrefetchPathElement2
			Get
				' A new element is built on each access, so settings a caller puts on it affect
				' only that one path.
				Return New SD.LLBLGen.Pro.ORMSupportClasses.PrefetchPathElement2( _
					New Global.AlneLio.RealEstate.Data.HelperClasses.EntityCollection(Of CalllogEntity)(EntityFactoryCache2.GetEntityFactory(GetType(CalllogEntityFactory))), _
					LienEntity.Relations.CalllogEntityUsingLien_, _
					CInt(Global.AlneLio.RealEstate.Data.EntityType.LienEntity), _
					CInt(Global.AlneLio.RealEstate.Data.EntityType.CalllogEntity), _
					0, _
					Nothing, _
					Nothing, _
					Nothing, _
					Nothing, _
					"Calllog", _
					SD.LLBLGen.Pro.ORMSupportClasses.RelationType.OneToMany)
			End Get
		End Property

		#End Region

		#Region "FileEntityUsingLien prefetch path code"
		''' <summary>Prefetch path element creator for the 1:n related entity FileCollection</summary>
		''' <returns>IPrefetchPathElement2 implementation used to prefetch the 1:n related entity FileCollection</returns>
		Public Shared ReadOnly Property PrefetchPathFile() As IPrefetchPathElement2
			Get
				Return New SD.LLBLGen.Pro.ORMSupportClasses.PrefetchPathElement2( _
					New Global.AlneLio.RealEstate.Data.HelperClasses.EntityCollection(Of FileEntity)(EntityFactoryCache2.GetEntityFactory(GetType(FileEntityFactory))), _
					LienEntity.Relations.FileEntityUsingLien, _
					CInt(Global.AlneLio.RealEstate.Data.EntityType.LienEntity), _
					CInt(Global.AlneLio.RealEstate.Data.EntityType.FileEntity), _
					0, _
					Nothing, _
					Nothing, _
					Nothing, _
					Nothing, _
					"File", _
					SD.LLBLGen.Pro.ORMSupportClasses.RelationType.OneToMany)
			End Get
		End Property

		#End Region

		#Region "NoteEntityUsingLien prefetch path code"
		''' <summary>Prefetch path element creator for the 1:n related entity NoteCollection</summary>
		''' <returns>IPrefetchPathElement2 implementation used to prefetch the 1:n related entity NoteCollection</returns>
		Public Shared ReadOnly Property PrefetchPathNote() As IPrefetchPathElement2
			Get
				Return New SD.LLBLGen.Pro.ORMSupportClasses.PrefetchPathElement2( _
					New Global.AlneLio.RealEstate.Data.HelperClasses.EntityCollection(Of NoteEntity)(EntityFactoryCache2.GetEntityFactory(GetType(NoteEntityFactory))), _
					LienEntity.Relations.NoteEntityUsingLien, _
					CInt(Global.AlneLio.RealEstate.Data.EntityType.LienEntity), _
					CInt(Global.AlneLio.RealEstate.Data.EntityType.NoteEntity), _
					0, _
					Nothing, _
					Nothing, _
					Nothing, _
					Nothing, _
					"Note", _
					SD.LLBLGen.Pro.ORMSupportClasses.RelationType.OneToMany)
			End Get
		End Property

		#End Region

		#Region "ShortsaleformEntityUsingShortsale prefetch path code"
		''' <summary>Prefetch path element creator for the 1:n related entity ShortsaleformCollection</summary>
		''' <returns>IPrefetchPathElement2 implementation used to prefetch the 1:n related entity ShortsaleformCollection</returns>
		Public Shared ReadOnly Property PrefetchPathShortsaleform() As IPrefetchPathElement2
			Get
				Return New SD.LLBLGen.Pro.ORMSupportClasses.PrefetchPathElement2( _
					New Global.AlneLio.RealEstate.Data.HelperClasses.EntityCollection(Of ShortsaleformEntity)(EntityFactoryCache2.GetEntityFactory(GetType(ShortsaleformEntityFactory))), _
					LienEntity.Relations.ShortsaleformEntityUsingShortsale, _
					CInt(Global.AlneLio.RealEstate.Data.EntityType.LienEntity), _
					CInt(Global.AlneLio.RealEstate.Data.EntityType.ShortsaleformEntity), _
					0, _
					Nothing, _
					Nothing, _
					Nothing, _
					Nothing, _
					"Shortsaleform", _
					SD.LLBLGen.Pro.ORMSupportClasses.RelationType.OneToMany)
			End Get
		End Property

		#End Region

		#Region "ContactEntity via Calllog prefetch path code"
		''' <summary>Prefetch path element creator for the m:n related Entity collection ContactCollectionViaCalllog using Calllog as intermediate table</summary>
		''' <returns>IPrefetchPathElement2 implementation used to prefetch the m:n related Entity collection ContactCollectionViaCalllog using Calllog as intermediate table</returns>
		Public Shared ReadOnly Property PrefetchPathContactCollectionViaCalllog() As IPrefetchPathElement2
			Get
				Dim relation As IEntityRelation
				Dim relations As IRelationCollection = New RelationCollection()
				' The single relation, aliased (empty, "Calllog_"), is passed as the element's
				' relation. The relations collection carries the two aliased joins used to reach
				' the contacts.
				relation = LienEntity.Relations.CalllogEntityUsingLien_
				relation.SetAliases(String.Empty, "Calllog_")
				relations.Add(LienEntity.Relations.CalllogEntityUsingLien_, "__LienEntity__", "Calllog_", JoinHint.None)
				relations.Add(CalllogEntity.Relations.ContactEntityUsingLien, "Calllog_", String.Empty, JoinHint.None)
				Return New SD.LLBLGen.Pro.ORMSupportClasses.PrefetchPathElement2( _
					New Global.AlneLio.RealEstate.Data.HelperClasses.EntityCollection(Of ContactEntity)(EntityFactoryCache2.GetEntityFactory(GetType(ContactEntityFactory))), _
					relation, _
					CInt(Global.AlneLio.RealEstate.Data.EntityType.LienEntity), _
					CInt(Global.AlneLio.RealEstate.Data.EntityType.ContactEntity), _
					0, _
					Nothing, _
					Nothing, _
					relations, _
					Nothing, _
					"ContactCollectionViaCalllog", _
					SD.LLBLGen.Pro.ORMSupportClasses.RelationType.ManyToMany)
			End Get
		End Property

		#End Region

		#Region "LenderEntityUsingLender_ prefetch path code"
		''' <summary>Prefetch path element creator for the m:1 relation Lien_LenderEntityUsingLender</summary>
		''' <returns>IPrefetchPathElement2 implementation used to prefetch the related entity LenderEntity</returns>
		Public Shared ReadOnly Property PrefetchPathLender_() As IPrefetchPathElement2
			Get
				' The m:1 elements use the untyped collection, unlike the 1:n and m:n elements
				' above.
				Return New SD.LLBLGen.Pro.ORMSupportClasses.PrefetchPathElement2( _
					New Global.AlneLio.RealEstate.Data.HelperClasses.EntityCollection(EntityFactoryCache2.GetEntityFactory(GetType(LenderEntityFactory))), _
					LienEntity.Relations.LenderEntityUsingLender, _
					CInt(Global.AlneLio.RealEstate.Data.EntityType.LienEntity), _
					CInt(Global.AlneLio.RealEstate.Data.EntityType.LenderEntity), _
					0, _
					Nothing, _
					Nothing, _
					Nothing, _
					Nothing, _
					"Lender_", _
					SD.LLBLGen.Pro.ORMSupportClasses.RelationType.ManyToOne)
			End Get
		End Property

		#End Region

		#Region "PropertyleadEntityUsingPropertylead_ prefetch path code"
		''' <summary>Prefetch path element creator for the m:1 relation Lien_PropertyleadEntityUsingPropertylead</summary>
		''' <returns>IPrefetchPathElement2 implementation used to prefetch the related entity PropertyleadEntity</returns>
		Public Shared ReadOnly Property PrefetchPathPropertylead_() As IPrefetchPathElement2
			Get
				Return New SD.LLBLGen.Pro.ORMSupportClasses.PrefetchPathElement2( _
					New Global.AlneLio.RealEstate.Data.HelperClasses.EntityCollection(EntityFactoryCache2.GetEntityFactory(GetType(PropertyleadEntityFactory))), _
					LienEntity.Relations.PropertyleadEntityUsingPropertylead, _
					CInt(Global.AlneLio.RealEstate.Data.EntityType.LienEntity), _
					CInt(Global.AlneLio.RealEstate.Data.EntityType.PropertyleadEntity), _
					0, _
					Nothing, _
					Nothing, _
					Nothing, _
					Nothing, _
					"Propertylead_", _
					SD.LLBLGen.Pro.ORMSupportClasses.RelationType.ManyToOne)
			End Get
		End Property

		#End Region


		''' <summary>Returns the custom properties of this entity type.</summary>
		<Browsable(False)> _
		<XmlIgnore()> _
		Public Overrides ReadOnly Property CustomPropertiesOfType() As Dictionary(Of String, String)
			Get
				Return LienEntity.CustomProperties
			End Get
		End Property

		''' <summary>Returns the custom properties of the fields of this entity type.</summary>
		<XmlIgnore()> _
		<Browsable(False)> _
		Public Overrides ReadOnly Property FieldsCustomPropertiesOfType() As Dictionary(Of String, Dictionary(Of String, String))
			Get
				Return LienEntity.FieldsCustomProperties
			End Get
		End Property

		''' <summary>The Lienid property of the Entity Lien</summary>
		''' <remarks>Mapped on database field Lien.Lienid</remarks>
		Public Overridable Property Lienid As System.String
			Get
				Return CType(GetValue(LienFieldIndex.Lienid, True), System.String)
			End Get
			Set
				SetValue(LienFieldIndex.Lienid, Value)
			End Set
		End Property

		''' <summary>The Lender property of the Entity Lien</summary>
		''' <remarks>Mapped on database field Lien.Lender</remarks>
		Public Overridable Property Lender As System.String
			Get
				Return CType(GetValue(LienFieldIndex.Lender, True), System.String)
			End Get
			Set
				SetValue(LienFieldIndex.Lender, Value)
			End Set
		End Property

		''' <summary>The Startdate property of the Entity Lien</summary>
		''' <remarks>Mapped on database field Lien.Startdate</remarks>
		Public Overridable Property Startdate As System.DateTime
			Get
				' Non-string properties such as this one are value types and cannot hold Nothing.
				' Use TestCurrentFieldValueForNull to tell a null field from a real value.
				Return CType(GetValue(LienFieldIndex.Startdate, True), System.DateTime)
			End Get
			Set
				SetValue(LienFieldIndex.Startdate, Value)
			End Set
		End Property

		''' <summary>The Lienposition property of the Entity Lien</summary>
		''' <remarks>Mapped on database field Lien.Lienposition</remarks>
		Public Overridable Property Lienposition As System.String
			Get
				Return CType(GetValue(LienFieldIndex.Lienposition, True), System.String)
			End Get
			Set
				SetValue(LienFieldIndex.Lienposition, Value)
			End Set
		End Property

		''' <summary>The Lienamount property of the Entity Lien</summary>
		''' <remarks>Mapped on database field Lien.Lienamount</remarks>
		Public Overridable Property Lienamount As System.Decimal
			Get
				Return CType(GetValue(LienFieldIndex.Lienamount, True), System.Decimal)
			End Get
			Set
				SetValue(LienFieldIndex.Lienamount, Value)
			End Set
		End Property

		''' <summary>The Loancost property of the Entity Lien</summary>
		''' <remarks>Mapped on database field Lien.Loancost</remarks>
		Public Overridable Property Loancost As System.Decimal
			Get
				Return CType(GetValue(LienFieldIndex.Loancost, True), System.Decimal)
			End Get
			Set
				SetValue(LienFieldIndex.Loancost, Value)
			End Set
		End Property

		''' <summary>The Prepaypenalty property of the Entity Lien</summary>
		''' <remarks>Mapped on database field Lien.Prepaypenalty</remarks>
		Public Overridable Property Prepaypenalty As System.String
			Get
				Return CType(GetValue(LienFieldIndex.Prepaypenalty, True), System.String)
			End Get
			Set
				SetValue(LienFieldIndex.Prepaypenalty, Value)
			End Set
		End Property

		''' <summary>The Paymentamount property of the Entity Lien</summary>
		''' <remarks>Mapped on database field Lien.Paymentamount</remarks>
		Public Overridable Property Paymentamount As System.Decimal
			Get
				Return CType(GetValue(LienFieldIndex.Paymentamount, True), System.Decimal)
			End Get
			Set
				SetValue(LienFieldIndex.Paymentamount, Value)
			End Set
		End Property

		''' <summary>The Paymentschedule property of the Entity Lien</summary>
		''' <remarks>Mapped on database field Lien.Paymentschedule</remarks>
		Public Overridable Property Paymentschedule As System.String
			Get
				Return CType(GetValue(LienFieldIndex.Paymentschedule, True), System.String)
			End Get
			Set
				SetValue(LienFieldIndex.Paymentschedule, Value)
			End Set
		End Property

		''' <summary>The Paymenttype property of the Entity Lien</summary>
		''' <remarks>Mapped on database field Lien.Paymenttype</remarks>
		Public Overridable Property Paymenttype As System.String
			Get
				Return CType(GetValue(LienFieldIndex.Paymenttype, True), System.String)
			End Get
			Set
				SetValue(LienFieldIndex.Paymenttype, Value)
			End Set
		End Property

		''' <summary>The Interestrate property of the Entity Lien</summary>
		''' <remarks>Mapped on database field Lien.Interestrate</remarks>
		Public Overridable Property Interestrate As System.Decimal
			Get
				Return CType(GetValue(LienFieldIndex.Interestrate, True), System.Decimal)
			End Get
			Set
				SetValue(LienFieldIndex.Interestrate, Value)
			End Set
		End Property

		''' <summary>The Balloonamount property of the Entity Lien</summary>
		''' <remarks>Mapped on database field Lien.Balloonamount</remarks>
		Public Overridable Property Balloonamount As System.Decimal
			Get
				Return CType(GetValue(LienFieldIndex.Balloonamount, True), System.Decimal)
			End Get
			Set
				SetValue(LienFieldIndex.Balloonamount, Value)
			End Set
		End Property

		''' <summary>The Balloondate property of the Entity Lien</summary>
		''' <remarks>Mapped on database field Lien.Balloondate</remarks>
		Public Overridable Property Balloondate As System.DateTime
			Get
				Return CType(GetValue(LienFieldIndex.Balloondate, True), System.DateTime)
			End Get
			Set
				SetValue(LienFieldIndex.Balloondate, Value)
			End Set
		End Property

		''' <summary>The Recordingdate property of the Entity Lien</summary>
		''' <remarks>Mapped on database field Lien.Recordingdate</remarks>
		Public Overridable Property Recordingdate As System.DateTime
			Get
				Return CType(GetValue(LienFieldIndex.Recordingdate, True), System.DateTime)
			End Get
			Set
				SetValue(LienFieldIndex.Recordingdate, Value)
			End Set
		End Property

		''' <summary>The Loantype property of the Entity Lien</summary>
		''' <remarks>Mapped on database field Lien.Loantype</remarks>
		Public Overridable Property Loantype As System.String
			Get
				Return CType(GetValue(LienFieldIndex.Loantype, True), System.String)
			End Get
			Set
				SetValue(LienFieldIndex.Loantype, Value)
			End Set
		End Property

		''' <summary>The Bpocontact property of the Entity Lien</summary>
		''' <remarks>Mapped on database field Lien.Bpocontact</remarks>
		Public Overridable Property Bpocontact As System.String
			Get
				Return CType(GetValue(LienFieldIndex.Bpocontact, True), System.String)
			End Get
			Set
				SetValue(LienFieldIndex.Bpocontact, Value)
			End Set
		End Property

		''' <summary>The Bpoamount property of the Entity Lien</summary>
		''' <remarks>Mapped on database field Lien.Bpoamount</remarks>
		Public Overridable Property Bpoamount As System.String
			Get
				Return CType(GetValue(LienFieldIndex.Bpoamount, True), System.String)
			End Get
			Set
				SetValue(LienFieldIndex.Bpoamount, Value)
			End Set
		End Property

		''' <summary>The Auctionamount property of the Entity Lien</summary>
		''' <remarks>Mapped on database field Lien.Auctionamount</remarks>
		Public Overridable Property Auctionamount As System.Decimal
			Get
				Return CType(GetValue(LienFieldIndex.Auctionamount, True), System.Decimal)
			End Get
			Set
				SetValue(LienFieldIndex.Auctionamount, Value)
			End Set
		End Property

		''' <summary>The Auctiondate property of the Entity Lien</summary>
		''' <remarks>Mapped on database field Lien.Auctiondate</remarks>
		Public Overridable Property Auctiondate As System.DateTime
			Get
				Return CType(GetValue(LienFieldIndex.Auctiondate, True), System.DateTime)
			End Get
			Set
				SetValue(LienFieldIndex.Auctiondate, Value)
			End Set
		End Property

		''' <summary>The Auctionwinnername property of the Entity Lien</summary>
		''' <remarks>Mapped on database field Lien.Auctionwinnername</remarks>
		Public Overridable Property Auctionwinnername As System.String
			Get
				Return CType(GetValue(LienFieldIndex.Auctionwinnername, True), System.String)
			End Get
			Set
				SetValue(LienFieldIndex.Auctionwinnername, Value)
			End Set
		End Property

		''' <summary>The Auctionwinningamount property of the Entity Lien</summary>
		''' <remarks>Mapped on database field Lien.Auctionwinningamount</remarks>
		Public Overridable Property Auctionwinningamount As System.Decimal
			Get
				Return CType(GetValue(LienFieldIndex.Auctionwinningamount, True), System.Decimal)
			End Get
			Set
				SetValue(LienFieldIndex.Auctionwinningamount, Value)
			End Set
		End Property

		''' <summary>The Bookliber property of the Entity Lien</summary>
		''' <remarks>Mapped on database field Lien.Bookliber</remarks>
		Public Overridable Property Bookliber As System.String
			Get
				Return CType(GetValue(LienFieldIndex.Bookliber, True), System.String)
			End Get
			Set
				SetValue(LienFieldIndex.Bookliber, Value)
			End Set
		End Property

		''' <summary>The Bookpage property of the Entity Lien</summary>
		''' <remarks>Mapped on database field Lien.Bookpage</remarks>
		Public Overridable Property Bookpage As System.String
			Get
				Return CType(GetValue(LienFieldIndex.Bookpage, True), System.String)
			End Get
			Set
				SetValue(LienFieldIndex.Bookpage, Value)
			End Set
		End Property

		''' <summary>The Redemptiondate property of the Entity Lien</summary>
		''' <remarks>Mapped on database field Lien.Redemptiondate</remarks>
		Public Overridable Property Redemptiondate As System.DateTime
			Get
				Return CType(GetValue(LienFieldIndex.Redemptiondate, True), System.DateTime)
			End Get
			Set
				SetValue(LienFieldIndex.Redemptiondate, Value)
			End Set
		End Property

		''' <summary>The Loannumber property of the Entity Lien</summary>
		''' <remarks>Mapped on database field Lien.Loannumber</remarks>
		Public Overridable Property Loannumber As System.String
			Get
				Return CType(GetValue(LienFieldIndex.Loannumber, True), System.String)
			End Get
			Set
				SetValue(LienFieldIndex.Loannumber, Value)
			End Set
		End Property

		''' <summary>The Nod property of the Entity Lien</summary>
		''' <remarks>Mapped on database field Lien.Nod</remarks>
		Public Overridable Property Nod As System.String
			Get
				Return CType(GetValue(LienFieldIndex.Nod, True), System.String)
			End Get
			Set
				SetValue(LienFieldIndex.Nod, Value)
			End Set
		End Property

		''' <summary>The Arrearsamount property of the Entity Lien</summary>
		''' <remarks>Mapped on database field Lien.Arrearsamount</remarks>
		Public Overridable Property Arrearsamount As System.Decimal
			Get
				Return CType(GetValue(LienFieldIndex.Arrearsamount, True), System.Decimal)
			End Get
			Set
				SetValue(LienFieldIndex.Arrearsamount, Value)
			End Set
		End Property

		''' <summary>The Propertylead property of the Entity Lien</summary>
		''' <remarks>Mapped on database field Lien.Propertylead</remarks>
		Public Overridable Property Propertylead As System.String
			Get
				Return CType(GetValue(LienFieldIndex.Propertylead, True), System.String)
			End Get
			Set
				SetValue(LienFieldIndex.Propertylead, Value)
			End Set
		End Property

		''' <summary>The Loanterm property of the Entity Lien</summary>
		''' <remarks>Mapped on database field Lien.Loanterm</remarks>
		Public Overridable Property Loanterm As System.String
			Get
				Return CType(GetValue(LienFieldIndex.Loanterm, True), System.String)
			End Get
			Set
				SetValue(LienFieldIndex.Loanterm, Value)
			End Set
		End Property

		''' <summary>The Attorneycasenumber property of the Entity Lien</summary>
		''' <remarks>Mapped on database field Lien.Attorneycasenumber</remarks>
		Public Overridable Property Attorneycasenumber As System.String
			Get
				Return CType(GetValue(LienFieldIndex.Attorneycasenumber, True), System.String)
			End Get
			Set
				SetValue(LienFieldIndex.Attorneycasenumber, Value)
			End Set
		End Property

		''' <summary>The Attorneydivision property of the Entity Lien</summary>
		''' <remarks>Mapped on database field Lien.Attorneydivision</remarks>
		Public Overridable Property Attorneydivision As System.String
			Get
				Return CType(GetValue(LienFieldIndex.Attorneydivision, True), System.String)
			End Get
			Set
				SetValue(LienFieldIndex.Attorneydivision, Value)
			End Set
		End Property

		''' <summary>The Bpocontactphone property of the Entity Lien</summary>
		''' <remarks>Mapped on database field Lien.Bpocontactphone</remarks>
		Public Overridable Property Bpocontactphone As System.String
			Get
				Return CType(GetValue(LienFieldIndex.Bpocontactphone, True), System.String)
			End Get
			Set
				SetValue(LienFieldIndex.Bpocontactphone, Value)
			End Set
		End Property

		''' <summary>The Attorneycontact property of the Entity Lien</summary>
		''' <remarks>Mapped on database field Lien.Attorneycontact</remarks>
		Public Overridable Property Attorneycontact As System.String
			Get
				Return CType(GetValue(LienFieldIndex.Attorneycontact, True), System.String)
			End Get
			Set
				SetValue(LienFieldIndex.Attorneycontact, Value)
			End Set
		End Property

		''' <summary>The Attorneyemail property of the Entity Lien</summary>
		''' <remarks>Mapped on database field Lien.Attorneyemail</remarks>
		Public Overridable Property Attorneyemail As System.String
			Get
				Return CType(GetValue(LienFieldIndex.Attorneyemail, True), System.String)
			End Get
			Set
				SetValue(LienFieldIndex.Attorneyemail, Value)
			End Set
		End Property

		''' <summary>The Paymentaddress property of the Entity Lien</summary>
		''' <remarks>Mapped on database field Lien.Paymentaddress</remarks>
		Public Overridable Property Paymentaddress As System.String
			Get
				Return CType(GetValue(LienFieldIndex.Paymentaddress, True), System.String)
			End Get
			Set
				SetValue(LienFieldIndex.Paymentaddress, Value)
			End Set
		End Property

		''' <summary>The Paymentcity property of the Entity Lien</summary>
		''' <remarks>Mapped on database field Lien.Paymentcity</remarks>
		Public Overridable Property Paymentcity As System.String
			Get
				Return CType(GetValue(LienFieldIndex.Paymentcity, True), System.String)
			End Get
			Set
				SetValue(LienFieldIndex.Paymentcity, Value)
			End Set
		End Property

		''' <summary>The Paymentstate property of the Entity Lien</summary>
		''' <remarks>Mapped on database field Lien.Paymentstate</remarks>
		Public Overridable Property Paymentstate As System.String
			Get
				Return CType(GetValue(LienFieldIndex.Paymentstate, True), System.String)
			End Get
			Set
				SetValue(LienFieldIndex.Paymentstate, Value)
			End Set
		End Property

		''' <summary>The Paymentzip property of the Entity Lien</summary>
		''' <remarks>Mapped on database field Lien.Paymentzip</remarks>
		Public Overridable Property Paymentzip As System.String
			Get
				Return CType(GetValue(LienFieldIndex.Paymentzip, True), System.String)
			End Get
			Set
				SetValue(LienFieldIndex.Paymentzip, Value)
			End Set
		End Property

		''' <summary>The Phone property of the Entity Lien</summary>
		''' <remarks>Mapped on database field Lien.Phone</remarks>
		Public Overridable Property Phone As System.String
			Get
				Return CType(GetValue(LienFieldIndex.Phone, True), System.String)
			End Get
			Set
				SetValue(LienFieldIndex.Phone, Value)
			End Set
		End Property

		''' <summary>The Fax property of the Entity Lien</summary>
		''' <remarks>Mapped on database field Lien.Fax</remarks>
		Public Overridable Property Fax As System.String
			Get
				Return CType(GetValue(LienFieldIndex.Fax, True), System.String)
			End Get
			Set
				SetValue(LienFieldIndex.Fax, Value)
			End Set
		End Property

		''' <summary>The Attorneyfirm property of the Entity Lien</summary>
		''' <remarks>Mapped on database field Lien.Attorneyfirm</remarks>
		Public Overridable Property Attorneyfirm As System.String
			Get
				Return CType(GetValue(LienFieldIndex.Attorneyfirm, True), System.String)
			End Get
			Set
				SetValue(LienFieldIndex.Attorneyfirm, Value)
			End Set
		End Property

		''' <summary>The Attorneyaddress property of the Entity Lien</summary>
		''' <remarks>Mapped on database field Lien.Attorneyaddress</remarks>
		Public Overridable Property Attorneyaddress As System.String
			Get
				Return CType(GetValue(LienFieldIndex.Attorneyaddress, True), System.String)
			End Get
			Set
				SetValue(LienFieldIndex.Attorneyaddress, Value)
			End Set
		End Property

		''' <summary>The Attorneystate property of the Entity Lien</summary>
		''' <remarks>Mapped on database field Lien.Attorneystate</remarks>
		Public Overridable Property Attorneystate As System.String
			Get
				Return CType(GetValue(LienFieldIndex.Attorneystate, True), System.String)
			End Get
			Set
				SetValue(LienFieldIndex.Attorneystate, Value)
			End Set
		End Property

		''' <summary>The Attorneyzip property of the Entity Lien</summary>
		''' <remarks>Mapped on database field Lien.Attorneyzip</remarks>
		Public Overridable Property Attorneyzip As System.String
			Get
				Return CType(GetValue(LienFieldIndex.Attorneyzip, True), System.String)
			End Get
			Set
				SetValue(LienFieldIndex.Attorneyzip, Value)
			End Set
		End Property

		''' <summary>The Attorneycity property of the Entity Lien</summary>
		''' <remarks>Mapped on database field Lien.Attorneycity</remarks>
		Public Overridable Property Attorneycity As System.String
			Get
				Return CType(GetValue(LienFieldIndex.Attorneycity, True), System.String)
			End Get
			Set
				SetValue(LienFieldIndex.Attorneycity, Value)
			End Set
		End Property

		''' <summary>The Attorneyphone property of the Entity Lien</summary>
		''' <remarks>Mapped on database field Lien.Attorneyphone</remarks>
		Public Overridable Property Attorneyphone As System.String
			Get
				Return CType(GetValue(LienFieldIndex.Attorneyphone, True), System.String)
			End Get
			Set
				SetValue(LienFieldIndex.Attorneyphone, Value)
			End Set
		End Property

		''' <summary>The Attorneyfax property of the Entity Lien</summary>
		''' <remarks>Mapped on database field Lien.Attorneyfax</remarks>
		Public Overridable Property Attorneyfax As System.String
			Get
				Return CType(GetValue(LienFieldIndex.Attorneyfax, True), System.String)
			End Get
			Set
				SetValue(LienFieldIndex.Attorneyfax, Value)
			End Set
		End Property

		''' <summary>The Createtimestamp property of the Entity Lien</summary>
		''' <remarks>Mapped on database field Lien.Createtimestamp</remarks>
		Public Overridable Property Createtimestamp As System.DateTime
			Get
				Return CType(GetValue(LienFieldIndex.Createtimestamp, True), System.DateTime)
			End Get
			Set
				SetValue(LienFieldIndex.Createtimestamp, Value)
			End Set
		End Property

		''' <summary>The Updatetimestamp property of the Entity Lien</summary>
		''' <remarks>Mapped on database field Lien.Updatetimestamp</remarks>
		Public Overridable Property Updatetimestamp As System.DateTime
			Get
				Return CType(GetValue(LienFieldIndex.Updatetimestamp, True), System.DateTime)
			End Get
			Set
				SetValue(LienFieldIndex.Updatetimestamp, Value)
			End Set
		End Property

		''' <summary>The Createuser property of the Entity Lien</summary>
		''' <remarks>Mapped on database field Lien.Createuser</remarks>
		Public Overridable Property Createuser As System.String
			Get
				Return CType(GetValue(LienFieldIndex.Createuser, True), System.String)
			End Get
			Set
				SetValue(LienFieldIndex.Createuser, Value)
			End Set
		End Property

		''' <summary>The Updateuser property of the Entity Lien</summary>
		''' <remarks>Mapped on database field Lien.Updateuser</remarks>
		Public Overridable Property Updateuser As System.String
			Get
				Return CType(GetValue(LienFieldIndex.Updateuser, True), System.String)
			End Get
			Set
				SetValue(LienFieldIndex.Updateuser, Value)
			End Set
		End Property

		''' <summary>The Datecollected property of the Entity Lien</summary>
		''' <remarks>Mapped on database field Lien.Datecollected</remarks>
		Public Overridable Property Datecollected As System.DateTime
			Get
				Return CType(GetValue(LienFieldIndex.Datecollected, True), System.DateTime)
			End Get
			Set
				SetValue(LienFieldIndex.Datecollected, Value)
			End Set
		End Property

		''' <summary>The Discountamount property of the Entity Lien</summary>
		''' <remarks>Mapped on database field Lien.Discountamount</remarks>
		Public Overridable Property Discountamount As System.Decimal
			Get
				Return CType(GetValue(LienFieldIndex.Discountamount, True), System.Decimal)
			End Get
			Set
				SetValue(LienFieldIndex.Discountamount, Value)
			End Set
		End Property

		''' <summary>The Payoffamount property of the Entity Lien</summary>
		''' <remarks>Mapped on database field Lien.Payoffamount</remarks>
		Public Overridable Property Payoffamount As System.Decimal
			Get
				Return CType(GetValue(LienFieldIndex.Payoffamount, True), System.Decimal)
			End Get
			Set
				SetValue(LienFieldIndex.Payoffamount, Value)
			End Set
		End Property

		''' <summary>The Offerdescription property of the Entity Lien</summary>
		''' <remarks>Mapped on database field Lien.Offerdescription</remarks>
		Public Overridable Property Offerdescription As System.String
			Get
				Return CType(GetValue(LienFieldIndex.Offerdescription, True), System.String)
			End Get
			Set
				SetValue(LienFieldIndex.Offerdescription, Value)
			End Set
		End Property

		''' <summary>The Payoffdate property of the Entity Lien</summary>
		''' <remarks>Mapped on database field Lien.Payoffdate</remarks>
		Public Overridable Property Payoffdate As System.DateTime
			Get
				Return CType(GetValue(LienFieldIndex.Payoffdate, True), System.DateTime)
			End Get
			Set
				SetValue(LienFieldIndex.Payoffdate, Value)
			End Set
		End Property

		''' <summary>The Acceptancedate property of the Entity Lien</summary>
		''' <remarks>Mapped on database field Lien.Acceptancedate</remarks>
		Public Overridable Property Acceptancedate As System.DateTime
			Get
				Return CType(GetValue(LienFieldIndex.Acceptancedate, True), System.DateTime)
			End Get
			Set
				SetValue(LienFieldIndex.Acceptancedate, Value)
			End Set
		End Property

		''' <summary>The Counteroffer property of the Entity Lien</summary>
		''' <remarks>Mapped on database field Lien.Counteroffer</remarks>
		Public Overridable Property Counteroffer As System.Decimal
			Get
				Return CType(GetValue(LienFieldIndex.Counteroffer, True), System.Decimal)
			End Get
			Set
				SetValue(LienFieldIndex.Counteroffer, Value)
			End Set
		End Property

		''' <summary>The Submitteddate property of the Entity Lien</summary>
		''' <remarks>Mapped on database field Lien.Submitteddate</remarks>
		Public Overridable Property Submitteddate As System.DateTime
			Get
				Return CType(GetValue(LienFieldIndex.Submitteddate, True), System.DateTime)
			End Get
			Set
				SetValue(LienFieldIndex.Submitteddate, Value)
			End Set
		End Property

		''' <summary>The Counterdate property of the Entity Lien</summary>
		''' <remarks>Mapped on database field Lien.Counterdate</remarks>
		Public Overridable Property Counterdate As System.DateTime
			Get
				Return CType(GetValue(LienFieldIndex.Counterdate, True), System.DateTime)
			End Get
			Set
				SetValue(LienFieldIndex.Counterdate, Value)
			End Set
		End Property

		''' <summary>The Lossmitigationfullname property of the Entity Lien</summary>
		''' <remarks>Mapped on database field Lien.Lossmitigationfullname</remarks>
		Public Overridable Property Lossmitigationfullname As System.String
			Get
				Return CType(GetValue(LienFieldIndex.Lossmitigationfullname, True), System.String)
			End Get
			Set
				SetValue(LienFieldIndex.Lossmitigationfullname, Value)
			End Set
		End Property

		''' <summary>The Lossmitigationaddress property of the Entity Lien</summary>
		''' <remarks>Mapped on database field Lien.Lossmitigationaddress</remarks>
		Public Overridable Property Lossmitigationaddress As System.String
			Get
				Return CType(GetValue(LienFieldIndex.Lossmitigationaddress, True), System.String)
			End Get
			Set
				SetValue(LienFieldIndex.Lossmitigationaddress, Value)
			End Set
		End Property

		''' <summary>The Lossmitigationcity property of the Entity Lien</summary>
		''' <remarks>Mapped on database field Lien.Lossmitigationcity</remarks>
		Public Overridable Property Lossmitigationcity As System.String
			Get
				Return CType(GetValue(LienFieldIndex.Lossmitigationcity, True), System.String)
			End Get
			Set
				SetValue(LienFieldIndex.Lossmitigationcity, Value)
			End Set
		End Property

		''' <summary>The Lossmitigationstate property of the Entity Lien</summary>
		''' <remarks>Mapped on database field Lien.Lossmitigationstate</remarks>
		Public Overridable Property Lossmitigationstate As System.String
			Get
				Return CType(GetValue(LienFieldIndex.Lossmitigationstate, True), System.String)
			End Get
			Set
				SetValue(LienFieldIndex.Lossmitigationstate, Value)
			End Set
		End Property

		''' <summary>The Lossmitigationzip property of the Entity Lien</summary>
		''' <remarks>Mapped on database field Lien.Lossmitigationzip</remarks>
		Public Overridable Property Lossmitigationzip As System.String
			Get
				Return CType(GetValue(LienFieldIndex.Lossmitigationzip, True), System.String)
			End Get
			Set
				SetValue(LienFieldIndex.Lossmitigationzip, Value)
			End Set
		End Property

		''' <summary>The Lossmitigationcounty property of the Entity Lien</summary>
		''' <remarks>Mapped on database field Lien.Lossmitigationcounty</remarks>
		Public Overridable Property Lossmitigationcounty As System.String
			Get
				Return CType(GetValue(LienFieldIndex.Lossmitigationcounty, True), System.String)
			End Get
			Set
				SetValue(LienFieldIndex.Lossmitigationcounty, Value)
			End Set
		End Property

		''' <summary>The Lossmitigationphone property of the Entity Lien</summary>
		''' <remarks>Mapped on database field Lien.Lossmitigationphone</remarks>
		Public Overridable Property Lossmitigationphone As System.String
			Get
				Return CType(GetValue(LienFieldIndex.Lossmitigationphone, True), System.String)
			End Get
			Set
				SetValue(LienFieldIndex.Lossmitigationphone, Value)
			End Set
		End Property

		''' <summary>The Lossmitigationfax property of the Entity Lien</summary>
		''' <remarks>Mapped on database field Lien.Lossmitigationfax</remarks>
		Public Overridable Property Lossmitigationfax As System.String
			Get
				Return CType(GetValue(LienFieldIndex.Lossmitigationfax, True), System.String)
			End Get
			Set
				SetValue(LienFieldIndex.Lossmitigationfax, Value)
			End Set
		End Property

		''' <summary>The Lossmitigationmobile property of the Entity Lien</summary>
		''' <remarks>Mapped on database field Lien.Lossmitigationmobile</remarks>
		Public Overridable Property Lossmitigationmobile As System.String
			Get
				Return CType(GetValue(LienFieldIndex.Lossmitigationmobile, True), System.String)
			End Get
			Set
				SetValue(LienFieldIndex.Lossmitigationmobile, Value)
			End Set
		End Property

		''' <summary>The Lossmitigationemail property of the Entity Lien</summary>
		''' <remarks>Mapped on database field Lien.Lossmitigationemail</remarks>
		Public Overridable Property Lossmitigationemail As System.String
			Get
				Return CType(GetValue(LienFieldIndex.Lossmitigationemail, True), System.String)
			End Get
			Set
				SetValue(LienFieldIndex.Lossmitigationemail, Value)
			End Set
		End Property

		''' <summary>The Lossmitigationfirstname property of the Entity Lien</summary>
		''' <remarks>Mapped on database field Lien.Lossmitigationfirstname</remarks>
		Public Overridable Property Lossmitigationfirstname As System.String
			Get
				Return CType(GetValue(LienFieldIndex.Lossmitigationfirstname, True), System.String)
			End Get
			Set
				SetValue(LienFieldIndex.Lossmitigationfirstname, Value)
			End Set
		End Property

		''' <summary>The Lossmitigationlastname property of the Entity Lien</summary>
		''' <remarks>Mapped on database field Lien.Lossmitigationlastname</remarks>
		Public Overridable Property Lossmitigationlastname As System.String
			Get
				Return CType(GetValue(LienFieldIndex.Lossmitigationlastname, True), System.String)
			End Get
			Set
				SetValue(LienFieldIndex.Lossmitigationlastname, Value)
			End Set
		End Property

		''' <summary>Gets the EntityCollection with the related entities of type 'CalllogEntity' which are related to this entity via a relation of type '1:n'. 
		'''If the EntityCollection hadn't been previously created, it will be created when this property is first accessed (lazy loading).</summary>
		<TypeContained(GetType(CalllogEntity))> _
		Public Overridable ReadOnly Property Calllog() As EntityCollection(Of CalllogEntity)
			Get
				' The collection is created on first read and tied to this entity under the member
				' name the call log uses for its lien, "Lien__". The file and note collections use
				' "Lien_", and short-sale forms use "Lien".
				If _calllog Is Nothing Then
					_calllog = New Global.AlneLio.RealEstate.Data.HelperClasses.EntityCollection(Of CalllogEntity)(EntityFactoryCache2.GetEntityFactory(GetType(CalllogEntityFactory)))
					_calllog.SetContainingEntityInfo(Me, "Lien__")
				End If
				Return _calllog
			End Get
		End Property
		''' <summary>Gets the EntityCollection with the related entities of type 'FileEntity' which are related to this entity via a relation of type '1:n'. 
		'''If the EntityCollection hadn't been previously created, it will be created when this property is first accessed (lazy loading).</summary>
		<TypeContained(GetType(FileEntity))> _
		Public Overridable ReadOnly Property File() As EntityCollection(Of FileEntity)
			Get
				If _file Is Nothing Then
					_file = New Global.AlneLio.RealEstate.Data.HelperClasses.EntityCollection(Of FileEntity)(EntityFactoryCache2.GetEntityFactory(GetType(FileEntityFactory)))
					_file.SetContainingEntityInfo(Me, "Lien_")
				End If
				Return _file
			End Get
		End Property
		''' <summary>Gets the EntityCollection with the related entities of type 'NoteEntity' which are related to this entity via a relation of type '1:n'. 
		'''If the EntityCollection hadn't been previously created, it will be created when this property is first accessed (lazy loading).</summary>
		<TypeContained(GetType(NoteEntity))> _
		Public Overridable ReadOnly Property Note() As EntityCollection(Of NoteEntity)
			Get
				If _note Is Nothing Then
					_note = New Global.AlneLio.RealEstate.Data.HelperClasses.EntityCollection(Of NoteEntity)(EntityFactoryCache2.GetEntityFactory(GetType(NoteEntityFactory)))
					_note.SetContainingEntityInfo(Me, "Lien_")
				End If
				Return _note
			End Get
		End Property
		''' <summary>Gets the EntityCollection with the related entities of type 'ShortsaleformEntity' which are related to this entity via a relation of type '1:n'. 
		'''If the EntityCollection hadn't been previously created, it will be created when this property is first accessed (lazy loading).</summary>
		<TypeContained(GetType(ShortsaleformEntity))> _
		Public Overridable ReadOnly Property Shortsaleform() As EntityCollection(Of ShortsaleformEntity)
			Get
				If _shortsaleform Is Nothing Then
					_shortsaleform = New Global.AlneLio.RealEstate.Data.HelperClasses.EntityCollection(Of ShortsaleformEntity)(EntityFactoryCache2.GetEntityFactory(GetType(ShortsaleformEntityFactory)))
					_shortsaleform.SetContainingEntityInfo(Me, "Lien")
				End If
				Return _shortsaleform
			End Get
		End Property

		''' <summary>Gets the read-only EntityCollection with the m:n related entities of type 'ContactEntity' over the intermediate entity 'CalllogEntity'</summary>
		<TypeContained(GetType(ContactEntity))> _
		Public Overridable ReadOnly Property ContactCollectionViaCalllog() As EntityCollection(Of ContactEntity)
			Get
				If _contactCollectionViaCalllog Is Nothing Then
					_contactCollectionViaCalllog = New Global.AlneLio.RealEstate.Data.HelperClasses.EntityCollection(Of ContactEntity)(EntityFactoryCache2.GetEntityFactory(GetType(ContactEntityFactory)))
					' This collection is marked read-only and is not tied to this entity. Entries
					' arrive only through fetches and SetRelatedEntityProperty.
					_contactCollectionViaCalllog.IsReadOnly = True
				End If
				Return _contactCollectionViaCalllog
			End Get
		End Property

		''' <summary>Gets / sets related entity of type 'LenderEntity' which has to be set using a fetch action earlier. If no related entity is set for this property, Nothing is returned.</summary>
		<Browsable(False)> _
		Public Overridable Property Lender_() As LenderEntity
			Get
				Return _lender_
			End Get
			Set(ByVal value As LenderEntity)
				' During deserialization the link is set up directly on this side only. Otherwise
				' this setter never assigns _lender_; it hands the change to the lender under the
				' name "Lien". _lender_ changes only when SetRelatedEntity or UnsetRelatedEntity
				' is called here with "Lender_". Setting Nothing while no lender is held does
				' nothing.
				If Me.IsDeserializing Then
					SetupSyncLender_(value)
				Else
					If value Is Nothing Then
						If _lender_ IsNot Nothing Then
							_lender_.UnsetRelatedEntity(Me, "Lien")
						End If

					Else
						value.SetRelatedEntity(Me, "Lien")
					End If
				End If
			End Set
		End Property
		''' <summary>Gets / sets related entity of type 'PropertyleadEntity' which has to be set using a fetch action earlier. If no related entity is set for this property, Nothing is returned.</summary>
		<Browsable(False)> _
		Public Overridable Property Propertylead_() As PropertyleadEntity
			Get
				Return _propertylead_
			End Get
			Set(ByVal value As PropertyleadEntity)
				' This follows the same rule as Lender_: outside deserialization the change goes
				' through the property lead under the name "Lien". _propertylead_ changes only
				' through SetRelatedEntity or UnsetRelatedEntity with "Propertylead_".
				If Me.IsDeserializing Then
					SetupSyncPropertylead_(value)
				Else
					If value Is Nothing Then
						If _propertylead_ IsNot Nothing Then
							_propertylead_.UnsetRelatedEntity(Me, "Lien")
						End If

					Else
						value.SetRelatedEntity(Me, "Lien")
					End If
				End If
			End Set
		End Property

		''' <summary>Gets / sets the Companyname of the related entity Lender_. If no related entity is set, the default value is returned.</summary>
		Public Overridable Property Companyname() As System.String
			Get
				' The value is read through Lender_, so it is the lender's. With no lender held,
				' the getter returns the String type default and the setter discards the value.
				Dim relatedEntity As LenderEntity = Me.Lender_
				If Not relatedEntity Is Nothing Then
					Return relatedEntity.Companyname
				End If
				Return CType(TypeDefaultValue.GetDefaultValue(GetType(System.String)), System.String)
			End Get
			Set(ByVal value As System.String)
				Dim relatedEntity As LenderEntity = Me.Lender_
				If Not relatedEntity Is Nothing Then
					relatedEntity.Companyname = value
				End If
			End Set
		End Property

		''' <summary>Defines which subtype should be.</summary>
		<Browsable(False)> _
		<XmlIgnore()> _
		Protected Overrides ReadOnly Property LLBLGenProIsInHierarchyOfType() As SD.LLBLGen.Pro.ORMSupportClasses.InheritanceHierarchyType
			Get
				' LienEntity is not part of an inheritance hierarchy.
				Return SD.LLBLGen.Pro.ORMSupportClasses.InheritanceHierarchyType.None
			End Get
		End Property

		<XmlIgnore()> _
		<Browsable(False)> _
		Protected Overrides ReadOnly Property LLBLGenProIsSubType() As Boolean
			Get
				' LienEntity is never a subtype.
				Return False
			End Get
		End Property

		''' <summary>Returns the value of the entity's Type field. The value returned is one of the values of the EntityType enum</summary>
		<Browsable(False), XmlIgnore()> _
		Public Overrides ReadOnly Property LLBLGenProEntityTypeValue() As Integer
			Get
				' This is the same EntityType value used in CreateFields and in every prefetch
				' path element built here.
				Return CType(Global.AlneLio.RealEstate.Data.EntityType.LienEntity, Integer)
			End Get
		End Property

		''' <summary>Names of the navigator members of this entity.</summary>
		Public NotInheritable Class MemberNames
			''' <summary>
			''' These strings are the keys used in SetRelatedEntityProperty, SetRelatedEntity,
			''' UnsetRelatedEntity, GetRelatedData and the prefetch path elements. Renaming one
			''' means changing every copy.
			''' </summary>
			Public Shared ReadOnly Lender_ As String = "Lender_"
			Public Shared ReadOnly Propertylead_ As String = "Propertylead_"
			Public Shared ReadOnly Calllog As String = "Calllog"
			Public Shared ReadOnly File As String = "File"
			Public Shared ReadOnly Note As String = "Note"
			Public Shared ReadOnly Shortsaleform As String = "Shortsaleform"
			Public Shared ReadOnly ContactCollectionViaCalllog As String = "ContactCollectionViaCalllog"

			''' <summary>
			''' The constructor is private, so this class only holds the names and is never
			''' instantiated.
			''' </summary>
			Private Sub New()
			End Sub
		End Class

	End Class
End Namespace
