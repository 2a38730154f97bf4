Imports System.ComponentModel
Imports SD.LLBLGen.Pro.ORMSupportClasses
Imports AlneLio.RealEstate.Data.HelperClasses
Imports AlneLio.RealEstate.Data.FactoryClasses
Imports AlneLio.RealEstate.Data.RelationClasses

Namespace EntityClasses
	''' <summary>
	''' Entity class which represents the entity 'Repair'.<br/><br/>
	''' 
	''' </summary>
	<Serializable()> _
	Partial Public Class RepairEntity
		Inherits CommonEntityBase
    
#Region "Private Members"
        Private WithEvents _file As AlneLio.RealEstate.Data.HelperClasses.EntityCollection(Of FileEntity)
		Private WithEvents _note As AlneLio.RealEstate.Data.HelperClasses.EntityCollection(Of NoteEntity)
		Private WithEvents _repairbid As AlneLio.RealEstate.Data.HelperClasses.EntityCollection(Of RepairbidEntity)
		Private WithEvents _repairmaterial As AlneLio.RealEstate.Data.HelperClasses.EntityCollection(Of RepairmaterialEntity)
		Private WithEvents _contactCollectionViaRepairbid As AlneLio.RealEstate.Data.HelperClasses.EntityCollection(Of ContactEntity)
		Private WithEvents _lienCollectionViaNote As AlneLio.RealEstate.Data.HelperClasses.EntityCollection(Of LienEntity)
		Private WithEvents _materialCollectionViaRepairmaterial As AlneLio.RealEstate.Data.HelperClasses.EntityCollection(Of MaterialEntity)
		Private WithEvents _contractor_ As ContractorEntity
		Private WithEvents _property As PropertyEntity
		Private Shared _customProperties As Dictionary(Of String, String)
		Private Shared _fieldsCustomProperties As Dictionary(Of String, Dictionary(Of String, String))
#End Region

        ''' <summary> Static CTor for setting up custom property hashtables. Is executed before the first instance of this entity class or derived classes is constructed. </summary>
		Shared Sub New()
			' Fills both shared dictionaries once per type, so CustomProperties and
			' FieldsCustomProperties are never Nothing when an instance is used.
			SetupCustomPropertyHashtables()
		End Sub

		''' <summary> CTor</summary>
		Public Sub New()
			MyBase.New("RepairEntity")
			' CreateFields yields fields in the New state, so this instance gets a generated
			' Repairid and a Createtimestamp.
			InitClassEmpty(Nothing, CreateFields())
		End Sub

		''' <summary> CTor</summary>
		Public Sub New(ByVal fields As IEntityFields2)
			MyBase.New("RepairEntity")
			SetName("RepairEntity")
			' Whether a key and timestamp are generated depends on the state of the fields passed
			' in.
			Me.InitClassEmpty(Nothing, fields)
		End Sub

		''' <summary> CTor</summary>
		Public Sub New(ByVal validator As IValidator)
			MyBase.New("RepairEntity")
			InitClassEmpty(validator, CreateFields())
		End Sub

		''' <summary> CTor</summary>
		Public Sub New(ByVal repairid As System.String)
			MyBase.New("RepairEntity")
			InitClassEmpty(Nothing, CreateFields())
			' Assigned after InitClassEmpty so the caller's id replaces the generated GUID. In the
			' reverse order the GUID would overwrite it.
			Me.Repairid = repairid
		End Sub

		''' <summary> CTor</summary>
		Public Sub New(ByVal repairid As System.String, ByVal validator As IValidator)
			MyBase.New("RepairEntity")
			InitClassEmpty(validator, CreateFields())
			' Same order as above, so the caller's id wins over the generated GUID.
			Me.Repairid = repairid
		End Sub

		''' <summary>Protected CTor for deserialization</summary>
		''' <param name="info"></param>
		''' <param name="context"></param>
        <EditorBrowsable(EditorBrowsableState.Never)> _
		Protected Sub New(ByVal info As System.Runtime.Serialization.SerializationInfo, ByVal context As System.Runtime.Serialization.StreamingContext)
			MyBase.New(info, context)
            ' In Fast mode the related data is neither written by GetObjectData nor read here. The
            ' two methods must use the same mode test and the same key names, or reading fails.
            If SerializationHelper.Optimization <> SerializationOptimization.Fast Then
                _file = CType(info.GetValue("_file", GetType(AlneLio.RealEstate.Data.HelperClasses.EntityCollection(Of FileEntity))), AlneLio.RealEstate.Data.HelperClasses.EntityCollection(Of FileEntity))
                _note = CType(info.GetValue("_note", GetType(AlneLio.RealEstate.Data.HelperClasses.EntityCollection(Of NoteEntity))), AlneLio.RealEstate.Data.HelperClasses.EntityCollection(Of NoteEntity))
                _repairbid = CType(info.GetValue("_repairbid", GetType(AlneLio.RealEstate.Data.HelperClasses.EntityCollection(Of RepairbidEntity))), AlneLio.RealEstate.Data.HelperClasses.EntityCollection(Of RepairbidEntity))
                _repairmaterial = CType(info.GetValue("_repairmaterial", GetType(AlneLio.RealEstate.Data.HelperClasses.EntityCollection(Of RepairmaterialEntity))), AlneLio.RealEstate.Data.HelperClasses.EntityCollection(Of RepairmaterialEntity))
                _contactCollectionViaRepairbid = CType(info.GetValue("_contactCollectionViaRepairbid", GetType(AlneLio.RealEstate.Data.HelperClasses.EntityCollection(Of ContactEntity))), AlneLio.RealEstate.Data.HelperClasses.EntityCollection(Of ContactEntity))
                _lienCollectionViaNote = CType(info.GetValue("_lienCollectionViaNote", GetType(AlneLio.RealEstate.Data.HelperClasses.EntityCollection(Of LienEntity))), AlneLio.RealEstate.Data.HelperClasses.EntityCollection(Of LienEntity))
                _materialCollectionViaRepairmaterial = CType(info.GetValue("_materialCollectionViaRepairmaterial", GetType(AlneLio.RealEstate.Data.HelperClasses.EntityCollection(Of MaterialEntity))), AlneLio.RealEstate.Data.HelperClasses.EntityCollection(Of MaterialEntity))
                _contractor_ = CType(info.GetValue("_contractor_", GetType(ContractorEntity)), ContractorEntity)
                ' Event handlers are not serialized, so the AfterSave hook on each restored
                ' related entity is attached again here.
                If Not _contractor_ Is Nothing Then
                    AddHandler _contractor_.AfterSave, AddressOf OnEntityAfterSave
                End If
                _property = CType(info.GetValue("_property", GetType(PropertyEntity)), PropertyEntity)
                If Not _property Is Nothing Then
                    AddHandler _property.AfterSave, AddressOf OnEntityAfterSave
                End If

                ' __LLBLGENPRO_USER_CODE_REGION_START DeserializationConstructor
                ' __LLBLGENPRO_USER_CODE_REGION_END
                Me.FixupDeserialization(FieldInfoProviderSingleton.GetInstance())
            End If
		End Sub

#If Not CF Then

        ''' <summary>Performs the desync setup of a FK field which is mapped onto a PK field. This method is recursive and will perform the desync setup of the complete
        ''' tree of 1:1 relations.
        ''' </summary>
        ''' <param name="fieldIndex">Index of the field which was set on the 'other side' of the relation.</param>
        Protected Overrides Sub PerformDesyncSetupFKFieldChange(ByVal fieldIndex As Integer)
            ' When the Contractor or Propertylead FK field is set directly, the held related
            ' entity is dropped and told so, but FK fields are not reset, because that would wipe
            ' the value just assigned. Other field indexes go to the base.
            Select Case CType(fieldIndex, RepairFieldIndex)
            Case RepairFieldIndex.Contractor
                DesetupSyncContractor_(True, False)
            Case RepairFieldIndex.Propertylead
                DesetupSyncProperty(True, False)
            Case Else
                MyBase.PerformDesyncSetupFKFieldChange(fieldIndex)
            End Select

        End Sub

#End If

#Region "OnDeserialization"
        <EditorBrowsable(EditorBrowsableState.Never)> _
		Public Overrides Sub SetRelatedEntityProperty(ByVal propertyName As String, ByVal entity As IEntity2)
			' __LLBLGENPRO_USER_CODE_REGION_START SetRelatedEntityProperty
			' __LLBLGENPRO_USER_CODE_REGION_END
			Select Case propertyName
				Case "Contractor_"
					Me.Contractor_ = DirectCast(entity, ContractorEntity)
				Case "Property"
					Me.[Property] = DirectCast(entity, PropertyEntity)
				Case "File"
					Me.File.Add(DirectCast(entity, FileEntity))
				Case "Note"
					Me.Note.Add(DirectCast(entity, NoteEntity))
				Case "Repairbid"
					Me.Repairbid.Add(DirectCast(entity, RepairbidEntity))
				Case "Repairmaterial"
					Me.Repairmaterial.Add(DirectCast(entity, RepairmaterialEntity))
				Case "ContactCollectionViaRepairbid"
					' The m:n collections are kept read-only. The flag is lifted only for the
					' single Add and then restored, so callers still cannot add to them.
					Me.ContactCollectionViaRepairbid.IsReadOnly = False
					Me.ContactCollectionViaRepairbid.Add(DirectCast(entity, ContactEntity))
					Me.ContactCollectionViaRepairbid.IsReadOnly = True
				Case "LienCollectionViaNote"
					Me.LienCollectionViaNote.IsReadOnly = False
					Me.LienCollectionViaNote.Add(DirectCast(entity, LienEntity))
					Me.LienCollectionViaNote.IsReadOnly = True
				Case "MaterialCollectionViaRepairmaterial"
					Me.MaterialCollectionViaRepairmaterial.IsReadOnly = False
					Me.MaterialCollectionViaRepairmaterial.Add(DirectCast(entity, MaterialEntity))
					Me.MaterialCollectionViaRepairmaterial.IsReadOnly = True
				' Unknown names are ignored rather than raising.
				Case Else
					Exit Select
			End Select
		End Sub


		''' <summary> Checks if the relation mapped by the property with the name specified has one or more 1:1 relations specified. If this is the case
		''' it will return false, so a fetch can safely be done for that property. With a 1:1 relation it is not possible to determine if a fetch has to take place without
		''' a database rountrip, which is not done by this method, by design. </summary>
		''' <param name="propertyName">Name og the property in this entity which represent the relation to test.</param>
		''' <returns>true if no fetch for the related entity/entities can take place or false otherwise.</returns>
        <EditorBrowsable(EditorBrowsableState.Never)> _
		Protected Overrides Function CheckOneWayRelations(ByVal propertyName As String) As Boolean
			Dim numberOfOneWayRelations As Integer = 0
			Select Case propertyName
				' No 1:1 relations exist here, so numberOfOneWayRelations stays 0 and the answer is always the
				' base's.
				Case Nothing
					Return (numberOfOneWayRelations > 0) Or MyBase.CheckOneWayRelations(Nothing)
				Case Else
				Return MyBase.CheckOneWayRelations(propertyName)
			End Select
		End Function

		''' <summary>Sets the related entity property to the entity specified. If the property is a collection, it will add the entity specified to that collection.</summary>
		''' <param name="relatedEntity">Entity to set as an related entity</param>
		''' <param name="fieldName">Name of the field mapped onto the relation which RelatedEntity has with this entity.</param>
		''' <remarks>Used by prefetch path logic.</remarks>
        <EditorBrowsable(EditorBrowsableState.Never)> _
		Public Overrides Sub SetRelatedEntity(ByVal relatedEntity As IEntity2, ByVal fieldName As String)
			Select Case fieldName
				Case "Contractor_"
					' Single references go through the sync setup, which unlinks any previous
					' entity. Collection members are appended.
					SetupSyncContractor_(relatedEntity)
					Me.OnRelatedEntitySet(relatedEntity, fieldName)
				Case "Property"
					SetupSyncProperty(relatedEntity)
					Me.OnRelatedEntitySet(relatedEntity, fieldName)
				Case "File"
					Me.File.Add(DirectCast(relatedEntity, FileEntity))
					Me.OnRelatedEntitySet(relatedEntity, fieldName)
				Case "Note"
					Me.Note.Add(DirectCast(relatedEntity, NoteEntity))
					Me.OnRelatedEntitySet(relatedEntity, fieldName)
				Case "Repairbid"
					Me.Repairbid.Add(DirectCast(relatedEntity, RepairbidEntity))
					Me.OnRelatedEntitySet(relatedEntity, fieldName)
				Case "Repairmaterial"
					Me.Repairmaterial.Add(DirectCast(relatedEntity, RepairmaterialEntity))
					Me.OnRelatedEntitySet(relatedEntity, fieldName)
				' Unknown names, including the m:n collection names, are ignored here.
				Case Else
		End Select
		End Sub

		''' <summary>Unsets the related entity property with the name specified, if it's mapped as a single entity, otherwise it will try to remove the RelatedEntity from the collection mapped by the property specified with fieldName</summary>
		''' <param name="relatedEntity">Entity to unset as an related entity</param>
		''' <param name="fieldName">Name of the field mapped onto the relation which RelatedEntity has with this entity.</param>
		''' <param name="signalRelatedEntityManyToOne">Depricated, you can safely pass false.</param>
		''' <remarks>Used by prefetch path logic.</remarks>
        <EditorBrowsable(EditorBrowsableState.Never)> _
		Public Overrides Sub UnsetRelatedEntity(ByVal relatedEntity As IEntity2, ByVal fieldName As String, ByVal signalRelatedEntityManyToOne As Boolean)
			Select Case fieldName
				Case "Contractor_"
					' The related entity started this unset, so it is not signalled back. The FK
					' fields are still reset.
					DesetupSyncContractor_(False, True)
					Me.OnRelatedEntityUnset(relatedEntity, fieldName)
				Case "Property"
					DesetupSyncProperty(False, True)
					Me.OnRelatedEntityUnset(relatedEntity, fieldName)
				Case "File"
					' The caller's signal flag is passed through to the removal helper.
					Me.PerformRelatedEntityRemoval(Me.File, relatedEntity, signalRelatedEntityManyToOne)
					Me.OnRelatedEntityUnset(relatedEntity, fieldName)
				Case "Note"
					Me.PerformRelatedEntityRemoval(Me.Note, relatedEntity, signalRelatedEntityManyToOne)
					Me.OnRelatedEntityUnset(relatedEntity, fieldName)
				Case "Repairbid"
					Me.PerformRelatedEntityRemoval(Me.Repairbid, relatedEntity, signalRelatedEntityManyToOne)
					Me.OnRelatedEntityUnset(relatedEntity, fieldName)
				Case "Repairmaterial"
					Me.PerformRelatedEntityRemoval(Me.Repairmaterial, relatedEntity, signalRelatedEntityManyToOne)
					Me.OnRelatedEntityUnset(relatedEntity, fieldName)
				Case Else
		End Select
		End Sub

		''' <summary>Gets a list of all entity references to other Entities using a depending relation, via the Entity object pointed to by the property with the name specified.
		''' Deleting the entity on the other end of these relations will call delete on this Entity to get the needed referential integrity.</summary>
		''' <remarks>Used by generated code.</remarks>
		Public Overrides Function GetDependingRelatedEntities() As List(Of IEntity2)
			' No relation here is of the depending kind, so the list is always empty.
			Dim toReturn As New List(Of IEntity2)()
			Return toReturn
		End Function

		''' <summary>Gets a list of all entity references to other Entities using an independent relation, via the Entity object pointed to by the property with the name specified. No action is required on delete
		''' of the entity on the other end of these relations with regards to Referential Integrity as the FK is in the other entity</summary>
		''' <remarks>Used by generated code.</remarks>
		Public Overrides Function GetDependentRelatedEntities() As List(Of IEntity2)
			Dim toReturn As New List(Of IEntity2)()
			' Only the two many-to-one references are listed; unset ones are skipped, so the list
			' holds 0 to 2 items.
			If Not _contractor_ Is Nothing Then
				toReturn.Add(_contractor_)
			End If
			If Not _property Is Nothing Then
				toReturn.Add(_property)
			End If
			Return toReturn
		End Function

		''' <summary>Returns a list of all member variables which represent collections of related entities. All these members implement ICollection(Of T) which implements
		''' IEnumerable(Of T), with T the type of the entity.</summary>
		''' <remarks>Used by generated code.</remarks>
		Public Overrides Function GetMemberEntityCollections() as List(Of IEntityCollection2)
			' Going through the properties creates any of the four 1:n collections that were still
			' Nothing. The m:n collections are not listed.
			Dim toReturn As New List(Of IEntityCollection2)()
			toReturn.Add(Me.File)
			toReturn.Add(Me.Note)
			toReturn.Add(Me.Repairbid)
			toReturn.Add(Me.Repairmaterial)
			Return toReturn
		End Function

        ''' <summary>Required for binary serialization support (so no events are serialized). Calls GetObjectData of parent.</summary>
        Public Overrides Sub GetObjectData(ByVal info As System.Runtime.Serialization.SerializationInfo, ByVal context As System.Runtime.Serialization.StreamingContext)
            If SerializationHelper.Optimization <> SerializationOptimization.Fast Then

                ' __LLBLGENPRO_USER_CODE_REGION_START GetObjectInfo
                ' __LLBLGENPRO_USER_CODE_REGION_END
                Dim toSerialize As IEntity2 = Nothing
                Dim collectionToSerialize As IEntityCollection2 = Nothing
                toSerialize = Nothing
                collectionToSerialize = Nothing
                ' A collection is written only when it exists, has items and the entity is not
                ' marked for deletion; otherwise Nothing is written. After reading, the property
                ' getter recreates an empty collection on demand.
                If Not Me._file Is Nothing AndAlso Me._file.Count > 0 AndAlso Not Me.MarkedForDeletion Then
                    collectionToSerialize = Me._file
                End If
                info.AddValue("_file", collectionToSerialize)

                collectionToSerialize = Nothing
                If Not Me._note Is Nothing AndAlso Me._note.Count > 0 AndAlso Not Me.MarkedForDeletion Then
                    collectionToSerialize = Me._note
                End If
                info.AddValue("_note", collectionToSerialize)

                collectionToSerialize = Nothing
                If Not Me._repairbid Is Nothing AndAlso Me._repairbid.Count > 0 AndAlso Not Me.MarkedForDeletion Then
                    collectionToSerialize = Me._repairbid
                End If
                info.AddValue("_repairbid", collectionToSerialize)

                collectionToSerialize = Nothing
                If Not Me._repairmaterial Is Nothing AndAlso Me._repairmaterial.Count > 0 AndAlso Not Me.MarkedForDeletion Then
                    collectionToSerialize = Me._repairmaterial
                End If
                info.AddValue("_repairmaterial", collectionToSerialize)

                collectionToSerialize = Nothing
                If Not Me._contactCollectionViaRepairbid Is Nothing AndAlso Me._contactCollectionViaRepairbid.Count > 0 AndAlso Not Me.MarkedForDeletion Then
                    collectionToSerialize = Me._contactCollectionViaRepairbid
                End If
                info.AddValue("_contactCollectionViaRepairbid", collectionToSerialize)

                collectionToSerialize = Nothing
                If Not Me._lienCollectionViaNote Is Nothing AndAlso Me._lienCollectionViaNote.Count > 0 AndAlso Not Me.MarkedForDeletion Then
                    collectionToSerialize = Me._lienCollectionViaNote
                End If
                info.AddValue("_lienCollectionViaNote", collectionToSerialize)

                collectionToSerialize = Nothing
                If Not Me._materialCollectionViaRepairmaterial Is Nothing AndAlso Me._materialCollectionViaRepairmaterial.Count > 0 AndAlso Not Me.MarkedForDeletion Then
                    collectionToSerialize = Me._materialCollectionViaRepairmaterial
                End If
                info.AddValue("_materialCollectionViaRepairmaterial", collectionToSerialize)

                toSerialize = Nothing
                ' A repair marked for deletion is serialized without its contractor and property
                ' references.
                If Not Me.MarkedForDeletion Then
                    toSerialize = Me._contractor_
                End If
                info.AddValue("_contractor_", toSerialize)
                toSerialize = Nothing
                If Not Me.MarkedForDeletion Then
                    toSerialize = Me._property
                End If
                info.AddValue("_property", toSerialize)
            End If

            ' The base data is always written, in Fast mode too, and after the related members.
            MyBase.GetObjectData(info, context)
        End Sub

#End Region

        ''' <summary>Will test the original value of the field indicated by the passed in index to see if it IsNull. This is used for setting FK fields and so forth, when when 
        ''' the value in the field is dirty and has to be set and will cause synchronization to occur.
        ''' </summary>
        ''' <returns>True if the field's value is null, otherwise false.</returns>
        Public Function TestOriginalFieldValueForNull(ByVal fieldIndex As RepairFieldIndex) As Boolean
            Return Me.Fields(CInt(fieldIndex)).IsNull
        End Function

        ''' <summary>Will test the current value of the field indicated by the passed in index to see if it IsNull. This is used for setting FK fields and so forth, when when 
        ''' the value in the field is dirty and has to be set and will cause synchronization to occur.
        ''' </summary>
        ''' <returns>True if the field's current value is null, otherwise false.</returns>
        Public Function TestCurrentFieldValueForNull(ByVal fieldIndex As RepairFieldIndex) As Boolean
            ' Checks the current value, unlike the method above, which reads the field's IsNull.
            Return MyBase.CheckIfCurrentFieldValueIsNull(CInt(fieldIndex))
        End Function

		''' <summary>Gets a list of all the EntityRelation objects the type of this instance has.</summary>
		Public Overrides Function GetAllRelations() As List(Of IEntityRelation)
			Return New RepairRelations().GetAllRelations()
		End Function

		''' <summary>Creates the fields object for this entity.</summary>
		Protected Overridable Function CreateFields() As IEntityFields2
			Return EntityFieldsFactory.CreateEntityFieldsObject(EntityType.RepairEntity)
		End Function

		''' <summary>Creates the entity factory for this type.</summary>
		Protected Overrides Function CreateEntityFactory() As IEntityFactory2
			Return EntityFactoryCache2.GetEntityFactory(GetType(RepairEntityFactory))
		End Function

		''' <summary>Adds the member collections to the collections queue (base first)</summary>
		Protected Overrides Sub AddToMemberEntityCollectionsQueue(ByVal collectionsQueue As Queue(Of IEntityCollection2))
			' The enqueue order, base first then these seven, must match the dequeue order in
			' GetFromMemberEntityCollectionsQueue and CreateMemberEntityCollectionsQueue. A
			' reorder would cast a queue entry to the wrong collection type.
			MyBase.AddToMemberEntityCollectionsQueue(collectionsQueue)
			collectionsQueue.Enqueue(_file)
			collectionsQueue.Enqueue(_note)
			collectionsQueue.Enqueue(_repairbid)
			collectionsQueue.Enqueue(_repairmaterial)
			collectionsQueue.Enqueue(_contactCollectionViaRepairbid)
			collectionsQueue.Enqueue(_lienCollectionViaNote)
			collectionsQueue.Enqueue(_materialCollectionViaRepairmaterial)
		End Sub

		''' <summary>Gets the member collections queue from the queue (base first)</summary>
		Protected Overrides Sub GetFromMemberEntityCollectionsQueue(ByVal collectionsQueue As Queue(Of IEntityCollection2))
			' Base entries are dequeued first because they were enqueued first. Each DirectCast
			' assumes the positions set by AddToMemberEntityCollectionsQueue.
			MyBase.GetFromMemberEntityCollectionsQueue(collectionsQueue)
			_file = DirectCast(collectionsQueue.Dequeue(), AlneLio.RealEstate.Data.HelperClasses.EntityCollection(Of FileEntity))
			_note = DirectCast(collectionsQueue.Dequeue(), AlneLio.RealEstate.Data.HelperClasses.EntityCollection(Of NoteEntity))
			_repairbid = DirectCast(collectionsQueue.Dequeue(), AlneLio.RealEstate.Data.HelperClasses.EntityCollection(Of RepairbidEntity))
			_repairmaterial = DirectCast(collectionsQueue.Dequeue(), AlneLio.RealEstate.Data.HelperClasses.EntityCollection(Of RepairmaterialEntity))
			_contactCollectionViaRepairbid = DirectCast(collectionsQueue.Dequeue(), AlneLio.RealEstate.Data.HelperClasses.EntityCollection(Of ContactEntity))
			_lienCollectionViaNote = DirectCast(collectionsQueue.Dequeue(), AlneLio.RealEstate.Data.HelperClasses.EntityCollection(Of LienEntity))
			_materialCollectionViaRepairmaterial = DirectCast(collectionsQueue.Dequeue(), AlneLio.RealEstate.Data.HelperClasses.EntityCollection(Of MaterialEntity))
		End Sub

		''' <summary>Determines whether the entity has populated member collections</summary>
		Protected Overrides Function HasPopulatedMemberEntityCollections() As Boolean
			' Returns True as soon as any collection instance exists, even an empty one. Reading a
			' collection property therefore makes this True.
			If Not _file Is Nothing Then
				Return True
			End If
			If Not _note Is Nothing Then
				Return True
			End If
			If Not _repairbid Is Nothing Then
				Return True
			End If
			If Not _repairmaterial Is Nothing Then
				Return True
			End If
			If Not _contactCollectionViaRepairbid Is Nothing Then
				Return True
			End If
			If Not _lienCollectionViaNote Is Nothing Then
				Return True
			End If
			If Not _materialCollectionViaRepairmaterial Is Nothing Then
				Return True
			End If
			Return MyBase.HasPopulatedMemberEntityCollections()
		End Function

		''' <summary>Creates the member entity collections queue.</summary>
		Protected Overrides Sub CreateMemberEntityCollectionsQueue(ByVal collectionsQueue As Queue(Of IEntityCollection2), ByVal requiredQueue As Queue(Of Boolean))
			MyBase.CreateMemberEntityCollectionsQueue(collectionsQueue, requiredQueue)
			Dim toAdd As IEntityCollection2 = Nothing
			' requiredQueue holds one Boolean per collection in the same order as the members. A
			' False still enqueues Nothing so later positions stay aligned.
			If requiredQueue.Dequeue() Then
				toAdd = New AlneLio.RealEstate.Data.HelperClasses.EntityCollection(Of FileEntity)(EntityFactoryCache2.GetEntityFactory(GetType(FileEntityFactory)))
			Else
				toAdd = Nothing
			End If
			collectionsQueue.Enqueue(toAdd)
			If requiredQueue.Dequeue() Then
				toAdd = New AlneLio.RealEstate.Data.HelperClasses.EntityCollection(Of NoteEntity)(EntityFactoryCache2.GetEntityFactory(GetType(NoteEntityFactory)))
			Else
				toAdd = Nothing
			End If
			collectionsQueue.Enqueue(toAdd)
			If requiredQueue.Dequeue() Then
				toAdd = New AlneLio.RealEstate.Data.HelperClasses.EntityCollection(Of RepairbidEntity)(EntityFactoryCache2.GetEntityFactory(GetType(RepairbidEntityFactory)))
			Else
				toAdd = Nothing
			End If
			collectionsQueue.Enqueue(toAdd)
			If requiredQueue.Dequeue() Then
				toAdd = New AlneLio.RealEstate.Data.HelperClasses.EntityCollection(Of RepairmaterialEntity)(EntityFactoryCache2.GetEntityFactory(GetType(RepairmaterialEntityFactory)))
			Else
				toAdd = Nothing
			End If
			collectionsQueue.Enqueue(toAdd)
			If requiredQueue.Dequeue() Then
				toAdd = New AlneLio.RealEstate.Data.HelperClasses.EntityCollection(Of ContactEntity)(EntityFactoryCache2.GetEntityFactory(GetType(ContactEntityFactory)))
			Else
				toAdd = Nothing
			End If
			collectionsQueue.Enqueue(toAdd)
			If requiredQueue.Dequeue() Then
				toAdd = New AlneLio.RealEstate.Data.HelperClasses.EntityCollection(Of LienEntity)(EntityFactoryCache2.GetEntityFactory(GetType(LienEntityFactory)))
			Else
				toAdd = Nothing
			End If
			collectionsQueue.Enqueue(toAdd)
			If requiredQueue.Dequeue() Then
				toAdd = New AlneLio.RealEstate.Data.HelperClasses.EntityCollection(Of MaterialEntity)(EntityFactoryCache2.GetEntityFactory(GetType(MaterialEntityFactory)))
			Else
				toAdd = Nothing
			End If
			collectionsQueue.Enqueue(toAdd)
		End Sub

		''' <summary>Creates a new instance of the type default value provider.</summary>
		Protected Overrides Function CreateTypeDefaultValueProvider() As ITypeDefaultValue
			Return New TypeDefaultValue()
		End Function

		''' <summary>Gets all related data objects, stored by name.</summary>
		Public Overrides Function GetRelatedData() As Dictionary(Of String, Object)
			' Keys must be unique for Dictionary.Add. Values may be Nothing for members never
			' loaded.
			Dim toReturn As New Dictionary(Of String, Object)()
			toReturn.Add("Contractor_", _contractor_)
			toReturn.Add("Property", _property)
			toReturn.Add("File", _file)
			toReturn.Add("Note", _note)
			toReturn.Add("Repairbid", _repairbid)
			toReturn.Add("Repairmaterial", _repairmaterial)
			toReturn.Add("ContactCollectionViaRepairbid", _contactCollectionViaRepairbid)
			toReturn.Add("LienCollectionViaNote", _lienCollectionViaNote)
			toReturn.Add("MaterialCollectionViaRepairmaterial", _materialCollectionViaRepairmaterial)
			Return toReturn
		End Function

		''' <summary>Adds the internals to the active context.</summary>
		Protected Overrides Sub AddInternalsToContext()
			' The active context is pushed only to members that exist now.
			If Not _file Is Nothing Then
				_file.ActiveContext = MyBase.ActiveContext
			End If
			If Not _note Is Nothing Then
				_note.ActiveContext = MyBase.ActiveContext
			End If
			If Not _repairbid Is Nothing Then
				_repairbid.ActiveContext = MyBase.ActiveContext
			End If
			If Not _repairmaterial Is Nothing Then
				_repairmaterial.ActiveContext = MyBase.ActiveContext
			End If
			If Not _contactCollectionViaRepairbid Is Nothing Then
				_contactCollectionViaRepairbid.ActiveContext = MyBase.ActiveContext
			End If
			If Not _lienCollectionViaNote Is Nothing Then
				_lienCollectionViaNote.ActiveContext = MyBase.ActiveContext
			End If
			If Not _materialCollectionViaRepairmaterial Is Nothing Then
				_materialCollectionViaRepairmaterial.ActiveContext = MyBase.ActiveContext
			End If
			If Not _contractor_ Is Nothing Then
				_contractor_.ActiveContext = MyBase.ActiveContext
			End If
			If Not _property Is Nothing Then
				_property.ActiveContext = MyBase.ActiveContext
			End If
		End Sub

		''' <summary>Initializes the class members</summary>
		Protected Overridable Sub InitClassMembers()
			' All related members start as Nothing. The collections are created lazily by their
			' properties, and dependency injection runs after the reset so it sees a clean entity.
			_file = Nothing
			_note = Nothing
			_repairbid = Nothing
			_repairmaterial = Nothing
			_contactCollectionViaRepairbid = Nothing
			_lienCollectionViaNote = Nothing
			_materialCollectionViaRepairmaterial = Nothing
			_contractor_ = Nothing
			_property = Nothing
			PerformDependencyInjection()
			OnInitClassMembersComplete()
		End Sub

#Region "Custom Property Hashtable Setup"
        ''' <summary> Initializes the hashtables for the entity type and entity field custom properties. </summary>
		Private Shared Sub SetupCustomPropertyHashtables()
			' Type-level custom properties stay empty. Each field gets its own empty dictionary,
			' keyed by the property name as spelled on this class.
			_customProperties = New Dictionary(Of String, String)()
			_fieldsCustomProperties = New Dictionary(Of String, Dictionary(Of String, String))()
			Dim fieldHashtable as Dictionary(Of String, String) = Nothing
			fieldHashtable = New Dictionary(Of String, String)()
			_fieldsCustomProperties.Add("Repairname", fieldHashtable)
			fieldHashtable = New Dictionary(Of String, String)()
			_fieldsCustomProperties.Add("Repairamount", fieldHashtable)
			fieldHashtable = New Dictionary(Of String, String)()
			_fieldsCustomProperties.Add("Createtimestamp", fieldHashtable)
			fieldHashtable = New Dictionary(Of String, String)()
			_fieldsCustomProperties.Add("Updatetimestamp", fieldHashtable)
			fieldHashtable = New Dictionary(Of String, String)()
			_fieldsCustomProperties.Add("Repairdescription", fieldHashtable)
			fieldHashtable = New Dictionary(Of String, String)()
			_fieldsCustomProperties.Add("Repairid", fieldHashtable)
			fieldHashtable = New Dictionary(Of String, String)()
			_fieldsCustomProperties.Add("Laborcost", fieldHashtable)
			fieldHashtable = New Dictionary(Of String, String)()
			_fieldsCustomProperties.Add("Startdate", fieldHashtable)
			fieldHashtable = New Dictionary(Of String, String)()
			_fieldsCustomProperties.Add("Enddate", fieldHashtable)
			fieldHashtable = New Dictionary(Of String, String)()
			_fieldsCustomProperties.Add("Contractor", fieldHashtable)
			fieldHashtable = New Dictionary(Of String, String)()
			_fieldsCustomProperties.Add("Propertylead", fieldHashtable)
			fieldHashtable = New Dictionary(Of String, String)()
			_fieldsCustomProperties.Add("Status", fieldHashtable)
			fieldHashtable = New Dictionary(Of String, String)()
			_fieldsCustomProperties.Add("Label", fieldHashtable)
			fieldHashtable = New Dictionary(Of String, String)()
			_fieldsCustomProperties.Add("Repairtype", fieldHashtable)
			fieldHashtable = New Dictionary(Of String, String)()
			_fieldsCustomProperties.Add("Inspectiondate", fieldHashtable)
		End Sub
#End Region

		''' <summary> Removes the sync logic for member _contractor_</summary>
		''' <param name="signalRelatedEntity">If set to true, it will call the related entity's UnsetRelatedEntity method</param>
		''' <param name="resetFKFields">if set to true it will also reset the FK fields pointing to the related entity</param>
		Private Sub DesetupSyncContractor_(ByVal signalRelatedEntity As Boolean, ByVal resetFKFields As Boolean)
			' The helper needs the current _contractor_ to unhook the handler and signal the other
			' side, so the member is cleared only after it returns. Resetting FK fields clears the
			' Contractor field index passed in the array.
			PerformDesetupSyncRelatedEntity( _contractor_, New PropertyChangedEventHandler( AddressOf OnContractor_PropertyChanged ), "Contractor_", Relations.ContractorEntityUsingContractor, True, signalRelatedEntity, "Repair", resetFKFields, New Integer() { CInt(RepairFieldIndex.Contractor) } )
			_contractor_ = Nothing
		End Sub

		''' <summary> setups the sync logic for member _contractor_</summary>
		''' <param name="relatedEntity">Instance to set as the related entity of type entityType</param>
		Private Sub SetupSyncContractor_(ByVal relatedEntity As IEntity2)
			' The old contractor is unlinked first, with signalling and FK reset, so it no longer
			' lists this entity before the new one is hooked up.
			DesetupSyncContractor_(True, True)
			_contractor_ = DirectCast(relatedEntity, ContractorEntity)
			' An empty name list means no contractor property changes are forwarded, which matches
			' the empty handler below.
			PerformSetupSyncRelatedEntity( _contractor_, New PropertyChangedEventHandler( AddressOf OnContractor_PropertyChanged ), "Contractor_", Relations.ContractorEntityUsingContractor, True, New String() {} )
		End Sub
		
		Private Sub OnContractor_PropertyChanged( sender As Object, e As PropertyChangedEventArgs )
			Select case e.PropertyName
				Case Else
			End Select
		End Sub
		
		''' <summary> Removes the sync logic for member _property</summary>
		''' <param name="signalRelatedEntity">If set to true, it will call the related entity's UnsetRelatedEntity method</param>
		''' <param name="resetFKFields">if set to true it will also reset the FK fields pointing to the related entity</param>
		Private Sub DesetupSyncProperty(ByVal signalRelatedEntity As Boolean, ByVal resetFKFields As Boolean)
			' The helper needs the current _property to unhook the handler and signal the other
			' side, so the member is cleared only after it returns. Resetting FK fields clears the
			' Propertylead field index.
			PerformDesetupSyncRelatedEntity( _property, New PropertyChangedEventHandler( AddressOf OnPropertyPropertyChanged ), "Property", Relations.PropertyEntityUsingPropertylead, True, signalRelatedEntity, "Repair", resetFKFields, New Integer() { CInt(RepairFieldIndex.Propertylead) } )
			_property = Nothing
		End Sub

		''' <summary> setups the sync logic for member _property</summary>
		''' <param name="relatedEntity">Instance to set as the related entity of type entityType</param>
		Private Sub SetupSyncProperty(ByVal relatedEntity As IEntity2)
			' The old property is unlinked first, with signalling and FK reset, so it no longer
			' lists this entity before the new one is hooked up.
			DesetupSyncProperty(True, True)
			_property = DirectCast(relatedEntity, PropertyEntity)
			' Only "Address" is watched on the property, which is what lets the Address
			' pass-through below raise its own change notification.
			PerformSetupSyncRelatedEntity( _property, New PropertyChangedEventHandler( AddressOf OnPropertyPropertyChanged ), "Property", Relations.PropertyEntityUsingPropertylead, True, New String() { "Address" } )
		End Sub
		
		Private Sub OnPropertyPropertyChanged( sender As Object, e As PropertyChangedEventArgs )
			Select case e.PropertyName
				' Re-raises the related property's Address change as this entity's Address change,
				' so bindings to Address refresh when the property's value moves.
				Case "Address"
					OnPropertyChanged("Address")
			End Select
		End Sub

		''' <summary> Initializes the class with empty data, as if it is a new Entity.</summary>
		''' <param name="validator">The validator object for this RepairEntity</param>
		''' <param name="fields">Fields of this entity</param>
		Protected Overridable Sub InitClassEmpty(ByVal validator As IValidator, ByVal fields As IEntityFields2)
			' Fields are assigned before InitClassMembers and the key setup, because Repairid and
			' Createtimestamp are written through those fields.
			OnInitializing()
			MyBase.Fields = fields
			' The entity is marked new whatever the state of the passed-in fields.
			MyBase.IsNew = True
			MyBase.Validator = validator
			InitClassMembers()
			' Only fields in the New state get a fresh key and creation time, so fields passed in
			' any other state keep their values.
			If fields.State = EntityState.[New] Then
				' Default Guid.ToString gives 36 characters, 32 hex digits in 8-4-4-4-12 groups,
				' for example "3f2504e0-4f89-11d3-9a0c-0305e82c3301".
				Repairid = Guid.NewGuid().ToString()
				' Local time, not UTC.
				Createtimestamp = DateTime.Now
			End If
			OnInitialized()
		End Sub

#Region "Class Property Declarations"
		''' <summary> The relations object holding all relations of this entity with other entity classes.</summary>
		Public Shared ReadOnly Property Relations() As RepairRelations
			Get
				' A new relations object is built on every call.
				Return New RepairRelations()
			End Get
		End Property

		''' <summary> The custom properties for this entity type.</summary>
		Public Shared ReadOnly Property CustomProperties() As Dictionary(Of String, String)
			Get
				Return _customProperties
			End Get
		End Property

		''' <summary> Creates a new PrefetchPathElement2 object which contains all the information to prefetch the related entities of type 'File' for this entity.</summary>
		Public Shared ReadOnly Property PrefetchPathFile() As IPrefetchPathElement2
			Get
				' Each call builds a new element and an empty collection. The 72 passed here is
				' the value LLBLGenProEntityTypeValue returns for this entity.
				Return New PrefetchPathElement2(New AlneLio.RealEstate.Data.HelperClasses.EntityCollection(Of FileEntity)(EntityFactoryCache2.GetEntityFactory(GetType(FileEntityFactory))), Relations.FileEntityUsingRepair, CInt(AlneLio.RealEstate.Data.EntityType.RepairEntity), CInt(AlneLio.RealEstate.Data.EntityType.FileEntity), 0, Nothing, Nothing, Nothing, Nothing, "File", RelationType.OneToMany)
			End Get
		End Property

		''' <summary> Creates a new PrefetchPathElement2 object which contains all the information to prefetch the related entities of type 'Note' for this entity.</summary>
		Public Shared ReadOnly Property PrefetchPathNote() As IPrefetchPathElement2
			Get
				Return New PrefetchPathElement2(New AlneLio.RealEstate.Data.HelperClasses.EntityCollection(Of NoteEntity)(EntityFactoryCache2.GetEntityFactory(GetType(NoteEntityFactory))), Relations.NoteEntityUsingRepair, CInt(AlneLio.RealEstate.Data.EntityType.RepairEntity), CInt(AlneLio.RealEstate.Data.EntityType.NoteEntity), 0, Nothing, Nothing, Nothing, Nothing, "Note", RelationType.OneToMany)
			End Get
		End Property

		''' <summary> Creates a new PrefetchPathElement2 object which contains all the information to prefetch the related entities of type 'Repairbid' for this entity.</summary>
		Public Shared ReadOnly Property PrefetchPathRepairbid() As IPrefetchPathElement2
			Get
				Return New PrefetchPathElement2(New AlneLio.RealEstate.Data.HelperClasses.EntityCollection(Of RepairbidEntity)(EntityFactoryCache2.GetEntityFactory(GetType(RepairbidEntityFactory))), Relations.RepairbidEntityUsingRepair, CInt(AlneLio.RealEstate.Data.EntityType.RepairEntity), CInt(AlneLio.RealEstate.Data.EntityType.RepairbidEntity), 0, Nothing, Nothing, Nothing, Nothing, "Repairbid", RelationType.OneToMany)
			End Get
		End Property

		''' <summary> Creates a new PrefetchPathElement2 object which contains all the information to prefetch the related entities of type 'Repairmaterial' for this entity.</summary>
		Public Shared ReadOnly Property PrefetchPathRepairmaterial() As IPrefetchPathElement2
			Get
				Return New PrefetchPathElement2(New AlneLio.RealEstate.Data.HelperClasses.EntityCollection(Of RepairmaterialEntity)(EntityFactoryCache2.GetEntityFactory(GetType(RepairmaterialEntityFactory))), Relations.RepairmaterialEntityUsingRepair, CInt(AlneLio.RealEstate.Data.EntityType.RepairEntity), CInt(AlneLio.RealEstate.Data.EntityType.RepairmaterialEntity), 0, Nothing, Nothing, Nothing, Nothing, "Repairmaterial", RelationType.OneToMany)
			End Get
		End Property

		''' <summary> Creates a new PrefetchPathElement2 object which contains all the information to prefetch the related entities of type 'Contact' for this entity.</summary>
		Public Shared ReadOnly Property PrefetchPathContactCollectionViaRepairbid() As IPrefetchPathElement2
			Get
				' The first relation is aliased "Repairbid_" so the second join can reach the
				' contact through it. These aliases and "__RepairEntity__" must match those in
				' GetRelationInfoContactCollectionViaRepairbid.
				Dim intermediateRelation As IEntityRelation
				Dim relationsToAdd As IRelationCollection = New RelationCollection()
				intermediateRelation = Relations.RepairbidEntityUsingRepair
				intermediateRelation.SetAliases(String.Empty, "Repairbid_")
				relationsToAdd.Add(Relations.RepairbidEntityUsingRepair, "__RepairEntity__", "Repairbid_", JoinHint.None)
				relationsToAdd.Add(RepairbidEntity.Relations.ContactEntityUsingContact, "Repairbid_", String.Empty, JoinHint.None)
				Return New PrefetchPathElement2(New AlneLio.RealEstate.Data.HelperClasses.EntityCollection(Of ContactEntity)(EntityFactoryCache2.GetEntityFactory(GetType(ContactEntityFactory))), intermediateRelation, CInt(AlneLio.RealEstate.Data.EntityType.RepairEntity), CInt(AlneLio.RealEstate.Data.EntityType.ContactEntity), 0, Nothing, Nothing, relationsToAdd, Nothing, "ContactCollectionViaRepairbid", RelationType.ManyToMany)
			End Get
		End Property

		''' <summary> Creates a new PrefetchPathElement2 object which contains all the information to prefetch the related entities of type 'Lien' for this entity.</summary>
		Public Shared ReadOnly Property PrefetchPathLienCollectionViaNote() As IPrefetchPathElement2
			Get
				' The note relation is aliased "Note_" so the lien join can go through it. The
				' aliases must match those in GetRelationInfoLienCollectionViaNote.
				Dim intermediateRelation As IEntityRelation
				Dim relationsToAdd As IRelationCollection = New RelationCollection()
				intermediateRelation = Relations.NoteEntityUsingRepair
				intermediateRelation.SetAliases(String.Empty, "Note_")
				relationsToAdd.Add(Relations.NoteEntityUsingRepair, "__RepairEntity__", "Note_", JoinHint.None)
				relationsToAdd.Add(NoteEntity.Relations.LienEntityUsingLien, "Note_", String.Empty, JoinHint.None)
				Return New PrefetchPathElement2(New AlneLio.RealEstate.Data.HelperClasses.EntityCollection(Of LienEntity)(EntityFactoryCache2.GetEntityFactory(GetType(LienEntityFactory))), intermediateRelation, CInt(AlneLio.RealEstate.Data.EntityType.RepairEntity), CInt(AlneLio.RealEstate.Data.EntityType.LienEntity), 0, Nothing, Nothing, relationsToAdd, Nothing, "LienCollectionViaNote", RelationType.ManyToMany)
			End Get
		End Property

		''' <summary> Creates a new PrefetchPathElement2 object which contains all the information to prefetch the related entities of type 'Material' for this entity.</summary>
		Public Shared ReadOnly Property PrefetchPathMaterialCollectionViaRepairmaterial() As IPrefetchPathElement2
			Get
				' The repairmaterial relation is aliased "Repairmaterial_" so the material join
				' can go through it. The aliases must match those in
				' GetRelationInfoMaterialCollectionViaRepairmaterial.
				Dim intermediateRelation As IEntityRelation
				Dim relationsToAdd As IRelationCollection = New RelationCollection()
				intermediateRelation = Relations.RepairmaterialEntityUsingRepair
				intermediateRelation.SetAliases(String.Empty, "Repairmaterial_")
				relationsToAdd.Add(Relations.RepairmaterialEntityUsingRepair, "__RepairEntity__", "Repairmaterial_", JoinHint.None)
				relationsToAdd.Add(RepairmaterialEntity.Relations.MaterialEntityUsingMaterial, "Repairmaterial_", String.Empty, JoinHint.None)
				Return New PrefetchPathElement2(New AlneLio.RealEstate.Data.HelperClasses.EntityCollection(Of MaterialEntity)(EntityFactoryCache2.GetEntityFactory(GetType(MaterialEntityFactory))), intermediateRelation, CInt(AlneLio.RealEstate.Data.EntityType.RepairEntity), CInt(AlneLio.RealEstate.Data.EntityType.MaterialEntity), 0, Nothing, Nothing, relationsToAdd, Nothing, "MaterialCollectionViaRepairmaterial", RelationType.ManyToMany)
			End Get
		End Property

		''' <summary> Creates a new PrefetchPathElement2 object which contains all the information to prefetch the related entity of type 'Contractor' for this entity.</summary>
		Public Shared ReadOnly Property PrefetchPathContractor_() As IPrefetchPathElement2
			Get
				' Many-to-one paths use the non-generic collection, because a single contractor is
				' fetched into it.
				Return New PrefetchPathElement2(New AlneLio.RealEstate.Data.HelperClasses.EntityCollection(EntityFactoryCache2.GetEntityFactory(GetType(ContractorEntityFactory))), Relations.ContractorEntityUsingContractor, CInt(AlneLio.RealEstate.Data.EntityType.RepairEntity), CInt(AlneLio.RealEstate.Data.EntityType.ContractorEntity), 0, Nothing, Nothing, Nothing, Nothing, "Contractor_", RelationType.ManyToOne)
			End Get
		End Property

		''' <summary> Creates a new PrefetchPathElement2 object which contains all the information to prefetch the related entity of type 'Property' for this entity.</summary>
		Public Shared ReadOnly Property PrefetchPathProperty() As IPrefetchPathElement2
			Get
				Return New PrefetchPathElement2(New AlneLio.RealEstate.Data.HelperClasses.EntityCollection(EntityFactoryCache2.GetEntityFactory(GetType(PropertyEntityFactory))), Relations.PropertyEntityUsingPropertylead, CInt(AlneLio.RealEstate.Data.EntityType.RepairEntity), CInt(AlneLio.RealEstate.Data.EntityType.PropertyEntity), 0, Nothing, Nothing, Nothing, Nothing, "Property", RelationType.ManyToOne)
			End Get
		End Property

		''' <summary> The custom properties for the type of this entity instance.</summary>
		<System.Xml.Serialization.XmlIgnore(), Browsable(False)> _
		Public Overrides ReadOnly Property CustomPropertiesOfType() As Dictionary(Of String, String)
			Get
				Return CustomProperties
			End Get
		End Property

		''' <summary> The custom properties for the fields of this entity type.</summary>
		Public Shared ReadOnly Property FieldsCustomProperties() As Dictionary(Of String, Dictionary(Of String, String))
			Get
				Return _fieldsCustomProperties
			End Get
		End Property

		''' <summary> The custom properties for the fields of the type of this entity instance.</summary>
		<System.Xml.Serialization.XmlIgnore(), Browsable(False)> _
		Public Overrides ReadOnly Property FieldsCustomPropertiesOfType() As Dictionary(Of String, Dictionary(Of String, String))
			Get
				Return FieldsCustomProperties
			End Get
		End Property

		''' <summary> The Repairname property of the Entity Repair</summary>
		Public Overridable Property Repairname() As System.String
			Get
				' The literal index is this field's position in the fields object built by
				' CreateFields. Every getter and setter below depends on that order.
				Return CStr(GetValue(0, True))
			End Get
			Set(ByVal value As System.String)
				SetValue(0, value)
			End Set
		End Property

		''' <summary> The Repairamount property of the Entity Repair</summary>
		Public Overridable Property Repairamount() As System.Decimal
			Get
				Return CDec(GetValue(1, True))
			End Get
			Set(ByVal value As System.Decimal)
				SetValue(1, value)
			End Set
		End Property

		''' <summary> The Createtimestamp property of the Entity Repair</summary>
		Public Overridable Property Createtimestamp() As System.DateTime
			Get
				Return CDate(GetValue(2, True))
			End Get
			Set(ByVal value As System.DateTime)
				SetValue(2, value)
			End Set
		End Property

		''' <summary> The Updatetimestamp property of the Entity Repair</summary>
		Public Overridable Property Updatetimestamp() As System.Int16
			Get
				Return CShort(GetValue(3, True))
			End Get
			Set(ByVal value As System.Int16)
				SetValue(3, value)
			End Set
		End Property

		''' <summary> The Repairdescription property of the Entity Repair</summary>
		Public Overridable Property Repairdescription() As System.String
			Get
				Return CStr(GetValue(4, True))
			End Get
			Set(ByVal value As System.String)
				SetValue(4, value)
			End Set
		End Property

		''' <summary> The Repairid property of the Entity Repair</summary>
		Public Overridable Property Repairid() As System.String
			Get
				Return CStr(GetValue(5, True))
			End Get
			Set(ByVal value As System.String)
				SetValue(5, value)
			End Set
		End Property

		''' <summary> The Laborcost property of the Entity Repair</summary>
		Public Overridable Property Laborcost() As System.Decimal
			Get
				Return CDec(GetValue(6, True))
			End Get
			Set(ByVal value As System.Decimal)
				SetValue(6, value)
			End Set
		End Property

		''' <summary> The Startdate property of the Entity Repair</summary>
		Public Overridable Property Startdate() As System.DateTime
			Get
				Return CDate(GetValue(7, True))
			End Get
			Set(ByVal value As System.DateTime)
				SetValue(7, value)
			End Set
		End Property

		''' <summary> The Enddate property of the Entity Repair</summary>
		Public Overridable Property Enddate() As System.DateTime
			Get
				Return CDate(GetValue(8, True))
			End Get
			Set(ByVal value As System.DateTime)
				SetValue(8, value)
			End Set
		End Property

		''' <summary> The Contractor property of the Entity Repair</summary>
		Public Overridable Property Contractor() As System.String
			Get
				' Index 9 is the FK field that the contractor sync resets through
				' RepairFieldIndex.Contractor.
				Return CStr(GetValue(9, True))
			End Get
			Set(ByVal value As System.String)
				SetValue(9, value)
			End Set
		End Property

		''' <summary> The Propertylead property of the Entity Repair</summary>
		Public Overridable Property Propertylead() As System.String
			Get
				' Index 10 is the FK field that the property sync resets through
				' RepairFieldIndex.Propertylead.
				Return CStr(GetValue(10, True))
			End Get
			Set(ByVal value As System.String)
				SetValue(10, value)
			End Set
		End Property

		''' <summary> The Status property of the Entity Repair</summary>
		Public Overridable Property Status() As System.Int32
			Get
				Return CInt(GetValue(11, True))
			End Get
			Set(ByVal value As System.Int32)
				SetValue(11, value)
			End Set
		End Property

		''' <summary> The Label property of the Entity Repair</summary>
		Public Overridable Property Label() As System.Int32
			Get
				Return CInt(GetValue(12, True))
			End Get
			Set(ByVal value As System.Int32)
				SetValue(12, value)
			End Set
		End Property

		''' <summary> The Repairtype property of the Entity Repair</summary>
		Public Overridable Property Repairtype() As System.Int32
			Get
				Return CInt(GetValue(13, True))
			End Get
			Set(ByVal value As System.Int32)
				SetValue(13, value)
			End Set
		End Property

		''' <summary> The Inspectiondate property of the Entity Repair</summary>
		Public Overridable Property Inspectiondate() As System.DateTime
			Get
				Return CDate(GetValue(14, True))
			End Get
			Set(ByVal value As System.DateTime)
				SetValue(14, value)
			End Set
		End Property

		''' <summary> Gets the EntityCollection with the related entities of type 'FileEntity' which are related to this entity via a relation of type '1:n'.</summary>
		<TypeContainedAttribute(GetType(FileEntity))> _
		Public Overridable ReadOnly Property File() As AlneLio.RealEstate.Data.HelperClasses.EntityCollection(Of FileEntity)
			Get
				' Created on first read and owned by this entity under the related-side member
				' name "Repair_". A collection restored by deserialization is used as is.
				If _file Is Nothing Then
					_file = New AlneLio.RealEstate.Data.HelperClasses.EntityCollection(Of FileEntity)(EntityFactoryCache2.GetEntityFactory(GetType(FileEntityFactory)))
					_file.SetContainingEntityInfo(Me, "Repair_")
				End If
				Return _file
			End Get
		End Property

		''' <summary> Gets the EntityCollection with the related entities of type 'NoteEntity' which are related to this entity via a relation of type '1:n'.</summary>
		<TypeContainedAttribute(GetType(NoteEntity))> _
		Public Overridable ReadOnly Property Note() As AlneLio.RealEstate.Data.HelperClasses.EntityCollection(Of NoteEntity)
			Get
				If _note Is Nothing Then
					_note = New AlneLio.RealEstate.Data.HelperClasses.EntityCollection(Of NoteEntity)(EntityFactoryCache2.GetEntityFactory(GetType(NoteEntityFactory)))
					_note.SetContainingEntityInfo(Me, "Repair_")
				End If
				Return _note
			End Get
		End Property

		''' <summary> Gets the EntityCollection with the related entities of type 'RepairbidEntity' which are related to this entity via a relation of type '1:n'.</summary>
		<TypeContainedAttribute(GetType(RepairbidEntity))> _
		Public Overridable ReadOnly Property Repairbid() As AlneLio.RealEstate.Data.HelperClasses.EntityCollection(Of RepairbidEntity)
			Get
				If _repairbid Is Nothing Then
					_repairbid = New AlneLio.RealEstate.Data.HelperClasses.EntityCollection(Of RepairbidEntity)(EntityFactoryCache2.GetEntityFactory(GetType(RepairbidEntityFactory)))
					_repairbid.SetContainingEntityInfo(Me, "Repair_")
				End If
				Return _repairbid
			End Get
		End Property

		''' <summary> Gets the EntityCollection with the related entities of type 'RepairmaterialEntity' which are related to this entity via a relation of type '1:n'.</summary>
		<TypeContainedAttribute(GetType(RepairmaterialEntity))> _
		Public Overridable ReadOnly Property Repairmaterial() As AlneLio.RealEstate.Data.HelperClasses.EntityCollection(Of RepairmaterialEntity)
			Get
				If _repairmaterial Is Nothing Then
					_repairmaterial = New AlneLio.RealEstate.Data.HelperClasses.EntityCollection(Of RepairmaterialEntity)(EntityFactoryCache2.GetEntityFactory(GetType(RepairmaterialEntityFactory)))
					_repairmaterial.SetContainingEntityInfo(Me, "Repair_")
				End If
				Return _repairmaterial
			End Get
		End Property

		''' <summary> Gets the EntityCollection with the related entities of type 'ContactEntity' which are related to this entity via a relation of type 'm:n'.</summary>
		<TypeContainedAttribute(GetType(ContactEntity))> _
		Public Overridable ReadOnly Property ContactCollectionViaRepairbid() As AlneLio.RealEstate.Data.HelperClasses.EntityCollection(Of ContactEntity)
			Get
				If _contactCollectionViaRepairbid Is Nothing Then
					_contactCollectionViaRepairbid = New AlneLio.RealEstate.Data.HelperClasses.EntityCollection(Of ContactEntity)(EntityFactoryCache2.GetEntityFactory(GetType(ContactEntityFactory)))
					' Read-only from creation. Entries arrive only through a fetch or
					' SetRelatedEntityProperty, which lifts the flag for each Add.
					_contactCollectionViaRepairbid.IsReadOnly = True
				End If
				Return _contactCollectionViaRepairbid
			End Get
		End Property

		''' <summary> Gets the EntityCollection with the related entities of type 'LienEntity' which are related to this entity via a relation of type 'm:n'.</summary>
		<TypeContainedAttribute(GetType(LienEntity))> _
		Public Overridable ReadOnly Property LienCollectionViaNote() As AlneLio.RealEstate.Data.HelperClasses.EntityCollection(Of LienEntity)
			Get
				If _lienCollectionViaNote Is Nothing Then
					_lienCollectionViaNote = New AlneLio.RealEstate.Data.HelperClasses.EntityCollection(Of LienEntity)(EntityFactoryCache2.GetEntityFactory(GetType(LienEntityFactory)))
					_lienCollectionViaNote.IsReadOnly = True
				End If
				Return _lienCollectionViaNote
			End Get
		End Property

		''' <summary> Gets the EntityCollection with the related entities of type 'MaterialEntity' which are related to this entity via a relation of type 'm:n'.</summary>
		<TypeContainedAttribute(GetType(MaterialEntity))> _
		Public Overridable ReadOnly Property MaterialCollectionViaRepairmaterial() As AlneLio.RealEstate.Data.HelperClasses.EntityCollection(Of MaterialEntity)
			Get
				If _materialCollectionViaRepairmaterial Is Nothing Then
					_materialCollectionViaRepairmaterial = New AlneLio.RealEstate.Data.HelperClasses.EntityCollection(Of MaterialEntity)(EntityFactoryCache2.GetEntityFactory(GetType(MaterialEntityFactory)))
					_materialCollectionViaRepairmaterial.IsReadOnly = True
				End If
				Return _materialCollectionViaRepairmaterial
			End Get
		End Property

		''' <summary> Gets / sets related entity of type 'ContractorEntity' which has to be set using a fetch action earlier.</summary>
		<Browsable(False)> _
		Public Overridable Property Contractor_() As ContractorEntity
			Get
				Return _contractor_
			End Get
			Set(ByVal value As ContractorEntity)
				' While deserializing, the reference is wired directly. Otherwise _contractor_ is
				' not assigned here: the change is handed to the contractor side with this
				' entity's member name "Repair".
				If MyBase.IsDeserializing Then
					SetupSyncContractor_(value)
				ElseIf value Is Nothing Then
					If Not _contractor_ Is Nothing Then
						_contractor_.UnsetRelatedEntity(Me, "Repair")
					End If
				Else
					CType(value, IEntity2).SetRelatedEntity(Me, "Repair")
				End If
			End Set
		End Property

		''' <summary> Gets / sets related entity of type 'PropertyEntity' which has to be set using a fetch action earlier.</summary>
		<Browsable(False)> _
		Public Overridable Property [Property]() As PropertyEntity
			Get
				Return _property
			End Get
			Set(ByVal value As PropertyEntity)
				' While deserializing, the reference is wired directly. Otherwise _property is not
				' assigned here: the change is handed to the property side as "Repair".
				If MyBase.IsDeserializing Then
					SetupSyncProperty(value)
				ElseIf value Is Nothing Then
					If Not _property Is Nothing Then
						_property.UnsetRelatedEntity(Me, "Repair")
					End If
				Else
					CType(value, IEntity2).SetRelatedEntity(Me, "Repair")
				End If
			End Set
		End Property

		''' <summary> Gets / Sets the value of the related field this.Property.Address.</summary>
		Public Overridable Property Address() As System.String
			Get
				' With no related property the getter returns the String type default, and the
				' setter below discards the value.
				Dim relatedEntity As PropertyEntity = Me.[Property]
				If Not relatedEntity Is Nothing Then
					Return relatedEntity.Address
				End If
				Return CStr(TypeDefaultValue.GetDefaultValue(GetType(System.String)))
			End Get
			Set(ByVal value As System.String)
				Dim relatedEntity As PropertyEntity = Me.[Property]
				If Not relatedEntity Is Nothing Then
					relatedEntity.Address = value
				End If
			End Set
		End Property

		''' <summary> Gets the type of the hierarchy this entity is in. </summary>
		<Browsable(False), System.Xml.Serialization.XmlIgnore()> _
		Protected Overrides ReadOnly Property LLBLGenProIsInHierarchyOfType() As InheritanceHierarchyType
			Get
				Return InheritanceHierarchyType.None
			End Get
		End Property

		''' <summary> Gets or sets a value indicating whether this entity is a subtype</summary>
		<Browsable(False), System.Xml.Serialization.XmlIgnore()> _
		Protected Overrides ReadOnly Property LLBLGenProIsSubType() As Boolean
			Get
				Return False
			End Get
		End Property

		''' <summary>Returns the EntityType enum value for this entity.</summary>
		<Browsable(False), System.Xml.Serialization.XmlIgnore()> _
		Public Overrides ReadOnly Property LLBLGenProEntityTypeValue() As Integer
			Get
				' The same 72 is passed as the first argument to every prefetch path element
				' above.
				Return 72
			End Get
		End Property
#End Region

		''' <summary>The names of the members which map related entities.</summary>
		Public NotInheritable Class MemberNames
			''' <summary>
			''' These strings must match the case labels in SetRelatedEntity, UnsetRelatedEntity and
			''' SetRelatedEntityProperty, and the keys in GetRelatedData.
			''' </summary>
			Public Shared ReadOnly Contractor_ As String = "Contractor_"
			Public Shared ReadOnly [Property] As String = "Property"
			Public Shared ReadOnly File As String = "File"
			Public Shared ReadOnly Note As String = "Note"
			Public Shared ReadOnly Repairbid As String = "Repairbid"
			Public Shared ReadOnly Repairmaterial As String = "Repairmaterial"
			Public Shared ReadOnly ContactCollectionViaRepairbid As String = "ContactCollectionViaRepairbid"
			Public Shared ReadOnly LienCollectionViaNote As String = "LienCollectionViaNote"
			Public Shared ReadOnly MaterialCollectionViaRepairmaterial As String = "MaterialCollectionViaRepairmaterial"

			''' <summary>
			''' Private so the class only holds shared names and is never instantiated.
			''' </summary>
			Private Sub New()
			End Sub
		End Class

#Region "Included Code"

#End Region

    End Class
End Namespace
