Imports System.ComponentModel
Imports System.Runtime.Serialization
Imports System.Xml.Serialization
Imports AlneLio.RealEstate.Data.FactoryClasses
Imports AlneLio.RealEstate.Data.HelperClasses
Imports AlneLio.RealEstate.Data.RelationClasses
Imports SD.LLBLGen.Pro.ORMSupportClasses


Namespace EntityClasses
	''' <summary>Entity class which represents the entity 'Area'. </summary>
	<Serializable()> _
	Public Class AreaEntity
		Inherits CommonEntityBase
#Region "Class Member Declarations"
		''' <summary>
		''' These dictionaries are shared by every AreaEntity instance. No code here adds
		''' entity-level custom properties, so this dictionary stays empty.
		''' </summary>
		Private Shared _customProperties As Generic.Dictionary(Of String, String)
		Private Shared _fieldsCustomProperties As Generic.Dictionary(Of String, Generic.Dictionary(Of String, String))

		Private WithEvents _areacostestimate_ As AlneLio.RealEstate.Data.HelperClasses.EntityCollection(Of AreacostestimateEntity)
		Private WithEvents _arearepairestimate_ As AlneLio.RealEstate.Data.HelperClasses.EntityCollection(Of ArearepairestimateEntity)
		Private WithEvents _buyerarea As AlneLio.RealEstate.Data.HelperClasses.EntityCollection(Of BuyerareaEntity)
		Private WithEvents _contactlocations As AlneLio.RealEstate.Data.HelperClasses.EntityCollection(Of ContactlocationsEntity)
		Private WithEvents _property As AlneLio.RealEstate.Data.HelperClasses.EntityCollection(Of PropertyEntity)
		Private WithEvents _buyercriteriaCollectionViaBuyerarea As AlneLio.RealEstate.Data.HelperClasses.EntityCollection(Of BuyercriteriaEntity)
		Private WithEvents _contactCollectionViaContactlocations As AlneLio.RealEstate.Data.HelperClasses.EntityCollection(Of ContactEntity)

#End Region

		''' <summary>STatic CTor for setting up custom property hashtables. Is executed before the first instance of this entity class or derived classes is constructed.</summary>
		Shared Sub New()
			' This runs once, before the first instance is built or a shared member is used, so
			' the dictionaries exist before any constructor reads them.
			SetupCustomPropertyHashtables()
		End Sub

		''' <summary>CTor</summary>
		Public Sub New()
			MyBase.New("AreaEntity")
			' CreateFields is Overridable and called from the constructor. A subclass override
			' therefore runs before that subclass's own field initializers and constructor body.
			Me.InitClassEmpty(Nothing, Me.CreateFields())
		End Sub

		''' <summary>CTor</summary>
		Public Sub New(ByVal fields As IEntityFields2)
			MyBase.New("AreaEntity")
			Me.SetName("AreaEntity")
			' The given field set is used as is. If its State is New, InitClassEmpty still assigns
			' a Guid key and a creation time.
			Me.InitClassEmpty(Nothing, fields)
		End Sub

		''' <summary>CTor</summary>
		''' <param name="validator">The custom validator object for this AreaEntity</param>
		Public Sub New(ByVal validator As IValidator)
			MyBase.New("AreaEntity")
			Me.InitClassEmpty(validator, Me.CreateFields())
		End Sub

		''' <summary>CTor</summary>
		''' <remarks>For framework usage.</remarks>
		Public Sub New(ByVal areaid As System.String)
			MyBase.New("AreaEntity")
			Me.InitClassEmpty(Nothing, Me.CreateFields())
			' This runs after InitClassEmpty, so the passed key replaces the Guid that
			' InitClassEmpty just generated. Createtimestamp keeps its generated value.
			Me.Areaid = areaid
		End Sub

		''' <summary>CTor</summary>
		''' <remarks>For framework usage.</remarks>
		Public Sub New(ByVal areaid As System.String, ByVal validator As IValidator)
			MyBase.New("AreaEntity")
			Me.InitClassEmpty(validator, Me.CreateFields())
			' This runs after InitClassEmpty, so the passed key replaces the generated Guid. The
			' validator is already in place when the key is set.
			Me.Areaid = areaid
		End Sub
		''' <summary>CTor, for deserialization purposes. Made protected so derived classes can call this ctor as well</summary>
		''' <param name="info">Serialization info object with values</param>
		''' <param name="context">Streaming context object</param>
		<EditorBrowsable(EditorBrowsableState.Never)> _
		Protected Sub New(ByVal info As SerializationInfo, ByVal context As StreamingContext)
			MyBase.New(info, context)
			' In Fast mode GetObjectData writes none of the collection keys, so reading them here
			' would make GetValue throw SerializationException. The collections stay Nothing and
			' are recreated empty by their getters on first access. FixupDeserialization is also
			' skipped on this path.
			If SD.LLBLGen.Pro.ORMSupportClasses.SerializationHelper.Optimization = SD.LLBLGen.Pro.ORMSupportClasses.SerializationOptimization.Fast Then
				Return
			End If
			' Each key read here must match a key written in GetObjectData, one for one. A
			' collection written as Nothing is restored as Nothing.
			Me._areacostestimate_ = CType(info.GetValue("_areacostestimate_", GetType(AlneLio.RealEstate.Data.HelperClasses.EntityCollection(Of AreacostestimateEntity))), AlneLio.RealEstate.Data.HelperClasses.EntityCollection(Of AreacostestimateEntity))
			Me._arearepairestimate_ = CType(info.GetValue("_arearepairestimate_", GetType(AlneLio.RealEstate.Data.HelperClasses.EntityCollection(Of ArearepairestimateEntity))), AlneLio.RealEstate.Data.HelperClasses.EntityCollection(Of ArearepairestimateEntity))
			Me._buyerarea = CType(info.GetValue("_buyerarea", GetType(AlneLio.RealEstate.Data.HelperClasses.EntityCollection(Of BuyerareaEntity))), AlneLio.RealEstate.Data.HelperClasses.EntityCollection(Of BuyerareaEntity))
			Me._contactlocations = CType(info.GetValue("_contactlocations", GetType(AlneLio.RealEstate.Data.HelperClasses.EntityCollection(Of ContactlocationsEntity))), AlneLio.RealEstate.Data.HelperClasses.EntityCollection(Of ContactlocationsEntity))
			Me._property = CType(info.GetValue("_property", GetType(AlneLio.RealEstate.Data.HelperClasses.EntityCollection(Of PropertyEntity))), AlneLio.RealEstate.Data.HelperClasses.EntityCollection(Of PropertyEntity))
			Me._buyercriteriaCollectionViaBuyerarea = CType(info.GetValue("_buyercriteriaCollectionViaBuyerarea", GetType(AlneLio.RealEstate.Data.HelperClasses.EntityCollection(Of BuyercriteriaEntity))), AlneLio.RealEstate.Data.HelperClasses.EntityCollection(Of BuyercriteriaEntity))
			Me._contactCollectionViaContactlocations = CType(info.GetValue("_contactCollectionViaContactlocations", GetType(AlneLio.RealEstate.Data.HelperClasses.EntityCollection(Of ContactEntity))), AlneLio.RealEstate.Data.HelperClasses.EntityCollection(Of ContactEntity))

			' This runs only after all seven collections are restored from the stream.
			Me.FixupDeserialization(FieldInfoProviderSingleton.GetInstance())
		End Sub
		''' <summary>Performs the desync setup when a FK field value is changed. This is used for relations where the opposite entity (related entity) is the one with the PK in the relation. If the FK is set, the related entity is fetched.</summary>
		''' <remarks>Used in SetRelatedEntityProperty.</remarks>
		''' <param name="fieldIndex">Index of the FK field which is changed</param>
		Protected Overrides Sub PerformDesyncSetupFKFieldChange(ByVal fieldIndex As Integer)
			' No field index is handled here, so every change goes to the base.
			Select Case CType(fieldIndex, AreaFieldIndex)
				Case Else
					MyBase.PerformDesyncSetupFKFieldChange(fieldIndex)
			End Select
		End Sub


		''' <summary>Sets the related entity property to the entity specified. Used by prefetch path logic.</summary>
		''' <param name="propertyName">Name of the property.</param>
		''' <param name="entity">Entity to set as an related entity.</param>
		''' <remarks>Don't use this method to set 1:1 related entities for entities which have an incoming relation from the opposite (related) entity, as the entity passed will be fetched and therefor not usefull.</remarks>
		<EditorBrowsable(EditorBrowsableState.Never)> _
		Public Overrides Sub SetRelatedEntityProperty(ByVal propertyName As String, ByVal entity As IEntity2)
			' Names not listed here are ignored without error. The Case labels must equal the
			' MemberNames values and the prefetch path property names, or prefetched entities are
			' dropped silently.
			Select Case propertyName
				Case "Areacostestimate_"
					Me.Areacostestimate_.Add(CType(entity, AreacostestimateEntity))
				Case "Arearepairestimate_"
					Me.Arearepairestimate_.Add(CType(entity, ArearepairestimateEntity))
				Case "Buyerarea"
					Me.Buyerarea.Add(CType(entity, BuyerareaEntity))
				Case "Contactlocations"
					Me.Contactlocations.Add(CType(entity, ContactlocationsEntity))
				Case "Property"
					Me.Property.Add(CType(entity, PropertyEntity))
				Case "BuyercriteriaCollectionViaBuyerarea"
					' This collection is read-only to callers. It is unlocked only for this Add
					' and locked again afterwards. An exception in Add leaves IsReadOnly False.
					Me.BuyercriteriaCollectionViaBuyerarea.IsReadOnly = False
					Me.BuyercriteriaCollectionViaBuyerarea.Add(CType(entity, BuyercriteriaEntity))
					Me.BuyercriteriaCollectionViaBuyerarea.IsReadOnly = True
				Case "ContactCollectionViaContactlocations"
					Me.ContactCollectionViaContactlocations.IsReadOnly = False
					Me.ContactCollectionViaContactlocations.Add(CType(entity, ContactEntity))
					Me.ContactCollectionViaContactlocations.IsReadOnly = True
			End Select
		End Sub

		''' <summary>Checks to see if all one-way relations are set in this entity. This is used when persisting an entity so it can be determined if recursion into a related entity is still required (in case of a new entity) </summary>
		''' <returns>True if the one way relations aren't set yet, and recursion is still required.</returns>
		<EditorBrowsable(EditorBrowsableState.Never)> _
		Protected Overrides Function CheckOneWayRelations(ByVal propertyName As String) As Boolean
			' This count is always 0, so the result comes only from the base class.
			Dim numberOfOneWayRelations As Integer = 0
			Select Case propertyName
				Case Nothing
					Return numberOfOneWayRelations > 0 Or MyBase.CheckOneWayRelations(Nothing)
				Case Else
					Return MyBase.CheckOneWayRelations(propertyName)
			End Select
		End Function
		''' <summary>Sets the internal variable in this class pointing to a related entity.</summary>
		''' <remarks>Used by DataAccessAdapter for fetching related entities, and set them to the right member variable.</remarks>
		<EditorBrowsable(EditorBrowsableState.Never)> _
		Public Overrides Sub SetRelatedEntity(ByVal relatedEntity As IEntity2, ByVal fieldName As String)
			' Only the five direct collections are handled here. The two many-to-many names fall
			' through and nothing happens. OnRelatedEntitySet is raised only after the Add has
			' succeeded.
			Select Case fieldName
				Case "Areacostestimate_"
					Me.Areacostestimate_.Add(CType(relatedEntity, AreacostestimateEntity))
					Me.OnRelatedEntitySet(relatedEntity, fieldName)
				Case "Arearepairestimate_"
					Me.Arearepairestimate_.Add(CType(relatedEntity, ArearepairestimateEntity))
					Me.OnRelatedEntitySet(relatedEntity, fieldName)
				Case "Buyerarea"
					Me.Buyerarea.Add(CType(relatedEntity, BuyerareaEntity))
					Me.OnRelatedEntitySet(relatedEntity, fieldName)
				Case "Contactlocations"
					Me.Contactlocations.Add(CType(relatedEntity, ContactlocationsEntity))
					Me.OnRelatedEntitySet(relatedEntity, fieldName)
				Case "Property"
					Me.Property.Add(CType(relatedEntity, PropertyEntity))
					Me.OnRelatedEntitySet(relatedEntity, fieldName)
			End Select
		End Sub
		''' <summary>Unsets the internal variable in this entity pointing to a related entity. If the related entity uses this entity as a referential constraint in its PK, the PK fields in the related entity are reset</summary>
		<EditorBrowsable(EditorBrowsableState.Never)> _
		Public Overrides Sub UnsetRelatedEntity(ByVal relatedEntity As IEntity2, ByVal fieldName As String, ByVal signalRelatedEntityManyToOne As Boolean)
			' Removal is delegated to the base, and signalRelatedEntityManyToOne is passed through
			' unchanged. The unset event follows the removal. The two many-to-many names are
			' ignored.
			Select Case fieldName
				Case "Areacostestimate_"
					MyBase.PerformRelatedEntityRemoval(Me.Areacostestimate_, relatedEntity, signalRelatedEntityManyToOne)
					Me.OnRelatedEntityUnset(relatedEntity, fieldName)
				Case "Arearepairestimate_"
					MyBase.PerformRelatedEntityRemoval(Me.Arearepairestimate_, relatedEntity, signalRelatedEntityManyToOne)
					Me.OnRelatedEntityUnset(relatedEntity, fieldName)
				Case "Buyerarea"
					MyBase.PerformRelatedEntityRemoval(Me.Buyerarea, relatedEntity, signalRelatedEntityManyToOne)
					Me.OnRelatedEntityUnset(relatedEntity, fieldName)
				Case "Contactlocations"
					MyBase.PerformRelatedEntityRemoval(Me.Contactlocations, relatedEntity, signalRelatedEntityManyToOne)
					Me.OnRelatedEntityUnset(relatedEntity, fieldName)
				Case "Property"
					MyBase.PerformRelatedEntityRemoval(Me.Property, relatedEntity, signalRelatedEntityManyToOne)
					Me.OnRelatedEntityUnset(relatedEntity, fieldName)
			End Select
		End Sub
		''' <summary>Gets a list of all entities referenced at this entity, entities this entity depends on because a (new) entity has to be saved for the referenced entities first.</summary>
		Public Overrides Function GetDependingRelatedEntities() As Generic.List(Of IEntity2)
			' Always empty, because this entity holds no single related entity that must be saved
			' before it.
			Dim toReturn As Generic.List(Of IEntity2) = New System.Collections.Generic.List(Of IEntity2)
			Return toReturn
		End Function
		''' <summary>Gets a list of all entities referencing this entity, entities this entity has dependencies on because they have to be saved after this entity.</summary>
		Public Overrides Function GetDependentRelatedEntities() As Generic.List(Of IEntity2)
			' Always empty. The related collections are reported through
			' GetMemberEntityCollections and the queue methods.
			Dim toReturn As Generic.List(Of IEntity2) = New System.Collections.Generic.List(Of IEntity2)
			Return toReturn
		End Function
		''' <summary>Gets a list of all entity collections stored as member variables in this entity.</summary>
		Public Overrides Function GetMemberEntityCollections() As Generic.List(Of IEntityCollection2)
			' This lists only the five direct collections and leaves out the two read-only
			' many-to-many collections. Reading the properties creates any collection that is
			' still Nothing, so after this call none of the five is Nothing.
			Dim toReturn As Generic.List(Of IEntityCollection2) = New System.Collections.Generic.List(Of IEntityCollection2)
			toReturn.Add(Me.Areacostestimate_)
			toReturn.Add(Me.Arearepairestimate_)
			toReturn.Add(Me.Buyerarea)
			toReturn.Add(Me.Contactlocations)
			toReturn.Add(Me.Property)
			Return toReturn
		End Function
		''' <summary>ISerializable member. Does custom serialization so event handlers do not get serialized.</summary>
		''' <param name="info">Serialization info object to fill</param>
		''' <param name="context">Streaming context object</param>
		Public Overrides Sub GetObjectData(ByVal info As SerializationInfo, ByVal context As StreamingContext)
			' This must use the same Fast test as the deserialization constructor. If only one
			' side writes the collection keys, deserialization throws or the related entities are
			' lost.
			If SD.LLBLGen.Pro.ORMSupportClasses.SerializationHelper.Optimization <> SD.LLBLGen.Pro.ORMSupportClasses.SerializationOptimization.Fast Then
				' A collection is written only when it exists, holds at least one entity and this
				' entity is not marked for deletion. Otherwise Nothing is written under the same
				' key, so the set of keys never changes. An empty collection therefore comes back
				' as Nothing, and its getter recreates it.
				Dim collectionToAdd As IEntityCollection2 = Nothing
				collectionToAdd = Nothing
				If (Not Me._areacostestimate_ Is Nothing) AndAlso (Me._areacostestimate_.Count > 0) AndAlso Not Me.MarkedForDeletion Then
					collectionToAdd = Me._areacostestimate_
				End If
				info.AddValue("_areacostestimate_", collectionToAdd)
				collectionToAdd = Nothing
				If (Not Me._arearepairestimate_ Is Nothing) AndAlso (Me._arearepairestimate_.Count > 0) AndAlso Not Me.MarkedForDeletion Then
					collectionToAdd = Me._arearepairestimate_
				End If
				info.AddValue("_arearepairestimate_", collectionToAdd)
				collectionToAdd = Nothing
				If (Not Me._buyerarea Is Nothing) AndAlso (Me._buyerarea.Count > 0) AndAlso Not Me.MarkedForDeletion Then
					collectionToAdd = Me._buyerarea
				End If
				info.AddValue("_buyerarea", collectionToAdd)
				collectionToAdd = Nothing
				If (Not Me._contactlocations Is Nothing) AndAlso (Me._contactlocations.Count > 0) AndAlso Not Me.MarkedForDeletion Then
					collectionToAdd = Me._contactlocations
				End If
				info.AddValue("_contactlocations", collectionToAdd)
				collectionToAdd = Nothing
				If (Not Me._property Is Nothing) AndAlso (Me._property.Count > 0) AndAlso Not Me.MarkedForDeletion Then
					collectionToAdd = Me._property
				End If
				info.AddValue("_property", collectionToAdd)
				collectionToAdd = Nothing
				If (Not Me._buyercriteriaCollectionViaBuyerarea Is Nothing) AndAlso (Me._buyercriteriaCollectionViaBuyerarea.Count > 0) AndAlso Not Me.MarkedForDeletion Then
					collectionToAdd = Me._buyercriteriaCollectionViaBuyerarea
				End If
				info.AddValue("_buyercriteriaCollectionViaBuyerarea", collectionToAdd)
				collectionToAdd = Nothing
				If (Not Me._contactCollectionViaContactlocations Is Nothing) AndAlso (Me._contactCollectionViaContactlocations.Count > 0) AndAlso Not Me.MarkedForDeletion Then
					collectionToAdd = Me._contactCollectionViaContactlocations
				End If
				info.AddValue("_contactCollectionViaContactlocations", collectionToAdd)
			End If
			' Base data is written after the collection keys, in both Fast and normal mode.
			MyBase.GetObjectData(info, context)
		End Sub
		''' <summary>Returns true if the original value for the field with the fieldIndex passed in, read from the persistent storage was NULL, false otherwise.</summary>
		''' <param name="fieldIndex">Index of the field to test if that field was NULL in the persistent storage</param>
		''' <returns>true if the field with the passed in index was NULL in the persistent storage, false otherwise</returns>
		Public Function TestOriginalFieldValueForNull(ByVal fieldIndex As AreaFieldIndex) As Boolean
			' This reads the field's original null state from storage, not its current value. A
			' value set after the fetch does not change the result.
			Return MyBase.Fields(CInt(fieldIndex)).IsNull
		End Function
		''' <summary>Returns true if the current value for the field with the fieldIndex passed in represents null/not defined, false otherwise.</summary>
		''' <param name="fieldIndex">Index of the field to test if its currentvalue is null/undefined</param>
		''' <returns>true if the field's value isn't defined yet, false otherwise</returns>
		Public Function TestCurrentFieldValueForNull(ByVal fieldIndex As AreaFieldIndex) As Boolean
			' Use this to tell a stored null from a real value, because the getters return a type
			' default for null.
			Return MyBase.CheckIfCurrentFieldValueIsNull(CInt(fieldIndex))
		End Function
		''' <summary>Gets all relations of the AreaEntity.</summary>
		Public Overrides Function GetAllRelations() As Generic.List(Of IEntityRelation)
			Return New AlneLio.RealEstate.Data.RelationClasses.AreaRelations().GetAllRelations()
		End Function
		''' <summary>Returns a new IRelationPredicateBucket object which contains all the filters and relations to fetch the entities of type 'Areacostestimate_'</summary>
		Public Overridable Function GetRelationInfoAreacostestimate_() As IRelationPredicateBucket
			Dim bucket As IRelationPredicateBucket = New RelationPredicateBucket()
			' The filter uses the current Areaid. For an entity not yet saved, this is the Guid
			' generated at construction, so only related rows already carrying that key match.
			bucket.PredicateExpression.Add(New FieldCompareValuePredicate(AreacostestimateFields.Area_, Nothing, ComparisonOperator.Equal, Me.Areaid))
			Return bucket
		End Function
		''' <summary>Returns a new IRelationPredicateBucket object which contains all the filters and relations to fetch the entities of type 'Arearepairestimate_'</summary>
		Public Overridable Function GetRelationInfoArearepairestimate_() As IRelationPredicateBucket
			Dim bucket As IRelationPredicateBucket = New RelationPredicateBucket()
			bucket.PredicateExpression.Add(New FieldCompareValuePredicate(ArearepairestimateFields.Area_, Nothing, ComparisonOperator.Equal, Me.Areaid))
			Return bucket
		End Function
		''' <summary>Returns a new IRelationPredicateBucket object which contains all the filters and relations to fetch the entities of type 'Buyerarea'</summary>
		Public Overridable Function GetRelationInfoBuyerarea() As IRelationPredicateBucket
			Dim bucket As IRelationPredicateBucket = New RelationPredicateBucket()
			bucket.PredicateExpression.Add(New FieldCompareValuePredicate(BuyerareaFields.Area, Nothing, ComparisonOperator.Equal, Me.Areaid))
			Return bucket
		End Function
		''' <summary>Returns a new IRelationPredicateBucket object which contains all the filters and relations to fetch the entities of type 'Contactlocations'</summary>
		Public Overridable Function GetRelationInfoContactlocations() As IRelationPredicateBucket
			Dim bucket As IRelationPredicateBucket = New RelationPredicateBucket()
			bucket.PredicateExpression.Add(New FieldCompareValuePredicate(ContactlocationsFields.Area, Nothing, ComparisonOperator.Equal, Me.Areaid))
			Return bucket
		End Function
		''' <summary>Returns a new IRelationPredicateBucket object which contains all the filters and relations to fetch the entities of type 'Property'</summary>
		Public Overridable Function GetRelationInfoProperty() As IRelationPredicateBucket
			Dim bucket As IRelationPredicateBucket = New RelationPredicateBucket()
			bucket.PredicateExpression.Add(New FieldCompareValuePredicate(PropertyFields.Area, Nothing, ComparisonOperator.Equal, Me.Areaid))
			Return bucket
		End Function
		''' <summary>Returns a new IRelationPredicateBucket object which contains all the filters and relations to fetch the entities of type 'Buyercriteria' via the 'Buyerarea' entities</summary>
		Public Overridable Function GetRelationInfoBuyercriteriaCollectionViaBuyerarea() As IRelationPredicateBucket
			Dim bucket As IRelationPredicateBucket = New RelationPredicateBucket()
			' The area side is aliased "__AreaEntity__" and the link entity "Buyerarea_". The
			' second relation starts from "Buyerarea_", so both aliases must stay in step.
			bucket.Relations.Add(Relations.BuyerareaEntityUsingArea, "__AreaEntity__", "Buyerarea_", JoinHint.None)
			bucket.Relations.Add(BuyerareaEntity.Relations.BuyercriteriaEntityUsingBuyercriteria, "Buyerarea_", String.Empty, JoinHint.None)
			bucket.PredicateExpression.Add(New FieldCompareValuePredicate(AreaFields.Areaid, Nothing, ComparisonOperator.Equal, Me.Areaid))
			Return bucket
		End Function
		''' <summary>Returns a new IRelationPredicateBucket object which contains all the filters and relations to fetch the entities of type 'Contact' via the 'Contactlocations' entities</summary>
		Public Overridable Function GetRelationInfoContactCollectionViaContactlocations() As IRelationPredicateBucket
			Dim bucket As IRelationPredicateBucket = New RelationPredicateBucket()
			' This uses the same alias pattern as the Buyercriteria bucket, with
			' "Contactlocations_" as the link alias.
			bucket.Relations.Add(Relations.ContactlocationsEntityUsingArea, "__AreaEntity__", "Contactlocations_", JoinHint.None)
			bucket.Relations.Add(ContactlocationsEntity.Relations.ContactEntityUsingContact, "Contactlocations_", String.Empty, JoinHint.None)
			bucket.PredicateExpression.Add(New FieldCompareValuePredicate(AreaFields.Areaid, Nothing, ComparisonOperator.Equal, Me.Areaid))
			Return bucket
		End Function
		''' <summary>Creates entity fields object for this entity. Used in constructor to setup this entity in a polymorphic scenario.</summary>
		Protected Overridable Function CreateFields() As IEntityFields2
			' The field set returned here is created before InitClassEmpty runs. Its State decides
			' whether a key is generated.
			Return EntityFieldsFactory.CreateEntityFieldsObject(EntityType.AreaEntity)
		End Function
		''' <summary>Creates a new instance of the factory related to this entity</summary>
		Protected Overrides Function CreateEntityFactory() As IEntityFactory2
			Return EntityFactoryCache2.GetEntityFactory(GetType(AreaEntityFactory))
		End Function
		''' <summary>Adds the member collections to a collection of queues, which are used for saving and refetching entity graphs. The queues will contain those collections which have to be processed / refetched next in the graph of objects.</summary>
		Protected Overrides Sub AddToMemberEntityCollectionsQueue(ByVal collectionsQueue As Generic.Queue(Of IEntityCollection2))
			' Base collections are enqueued first, then these seven in a fixed order.
			' GetFromMemberEntityCollectionsQueue and CreateMemberEntityCollectionsQueue must use
			' the same order and count. Otherwise the casts there fail, or collections land in the
			' wrong field. The fields are enqueued rather than the lazy properties, so entries may
			' be Nothing.
			MyBase.AddToMemberEntityCollectionsQueue(collectionsQueue)
			collectionsQueue.Enqueue(Me._areacostestimate_)
			collectionsQueue.Enqueue(Me._arearepairestimate_)
			collectionsQueue.Enqueue(Me._buyerarea)
			collectionsQueue.Enqueue(Me._contactlocations)
			collectionsQueue.Enqueue(Me._property)
			collectionsQueue.Enqueue(Me._buyercriteriaCollectionViaBuyerarea)
			collectionsQueue.Enqueue(Me._contactCollectionViaContactlocations)
		End Sub
		''' <summary>Gets from a collection of queues, which are used for saving and refetching entity graphs, the member collections in those queues.</summary>
		Protected Overrides Sub GetFromMemberEntityCollectionsQueue(ByVal collectionsQueue As Generic.Queue(Of IEntityCollection2))
			' This dequeues in the same order AddToMemberEntityCollectionsQueue enqueued, base
			' first. A Nothing entry sets the field back to Nothing, since CType of Nothing does
			' not throw.
			MyBase.GetFromMemberEntityCollectionsQueue(collectionsQueue)
			Me._areacostestimate_ = CType(collectionsQueue.Dequeue(), AlneLio.RealEstate.Data.HelperClasses.EntityCollection(Of AreacostestimateEntity))
			Me._arearepairestimate_ = CType(collectionsQueue.Dequeue(), AlneLio.RealEstate.Data.HelperClasses.EntityCollection(Of ArearepairestimateEntity))
			Me._buyerarea = CType(collectionsQueue.Dequeue(), AlneLio.RealEstate.Data.HelperClasses.EntityCollection(Of BuyerareaEntity))
			Me._contactlocations = CType(collectionsQueue.Dequeue(), AlneLio.RealEstate.Data.HelperClasses.EntityCollection(Of ContactlocationsEntity))
			Me._property = CType(collectionsQueue.Dequeue(), AlneLio.RealEstate.Data.HelperClasses.EntityCollection(Of PropertyEntity))
			Me._buyercriteriaCollectionViaBuyerarea = CType(collectionsQueue.Dequeue(), AlneLio.RealEstate.Data.HelperClasses.EntityCollection(Of BuyercriteriaEntity))
			Me._contactCollectionViaContactlocations = CType(collectionsQueue.Dequeue(), AlneLio.RealEstate.Data.HelperClasses.EntityCollection(Of ContactEntity))
		End Sub
		''' <summary>Determines whether this entity has a Member EntityCollection which is set</summary>
		Protected Overrides Function HasPopulatedMemberEntityCollections() As Boolean
			' This returns True as soon as any field is non-Nothing, even if that collection is
			' empty. The getters create collections on first read, so reading a single property
			' makes this True.
			If Not (Me._areacostestimate_ Is Nothing) Then
				Return True
			End If
			If Not (Me._arearepairestimate_ Is Nothing) Then
				Return True
			End If
			If Not (Me._buyerarea Is Nothing) Then
				Return True
			End If
			If Not (Me._contactlocations Is Nothing) Then
				Return True
			End If
			If Not (Me._property Is Nothing) Then
				Return True
			End If
			If Not (Me._buyercriteriaCollectionViaBuyerarea Is Nothing) Then
				Return True
			End If
			If Not (Me._contactCollectionViaContactlocations Is Nothing) Then
				Return True
			End If
			Return MyBase.HasPopulatedMemberEntityCollections()
		End Function
		''' <summary>Creates the member EntityCollection Queue for saving entity graphs, for all member EntityCollections which have to be saved as well.</summary>
		Protected Overrides Sub CreateMemberEntityCollectionsQueue(ByVal collectionsQueue As Generic.Queue(Of IEntityCollection2), ByVal requiredQueue As Generic.Queue(Of Boolean))
			' One Boolean is taken from requiredQueue per collection, in the same order as the
			' other queue methods. True enqueues a new empty collection and False enqueues
			' Nothing, so collectionsQueue always grows by seven entries here. If fewer than seven
			' flags remain, Dequeue throws InvalidOperationException.
			MyBase.CreateMemberEntityCollectionsQueue(collectionsQueue, requiredQueue)
			Dim toEnqueue As IEntityCollection2 = Nothing
			If requiredQueue.Dequeue() Then
				toEnqueue = New AlneLio.RealEstate.Data.HelperClasses.EntityCollection(Of AreacostestimateEntity)(EntityFactoryCache2.GetEntityFactory(GetType(AreacostestimateEntityFactory)))
			Else
				toEnqueue = Nothing
			End If
			collectionsQueue.Enqueue(toEnqueue)
			If requiredQueue.Dequeue() Then
				toEnqueue = New AlneLio.RealEstate.Data.HelperClasses.EntityCollection(Of ArearepairestimateEntity)(EntityFactoryCache2.GetEntityFactory(GetType(ArearepairestimateEntityFactory)))
			Else
				toEnqueue = Nothing
			End If
			collectionsQueue.Enqueue(toEnqueue)
			If requiredQueue.Dequeue() Then
				toEnqueue = New AlneLio.RealEstate.Data.HelperClasses.EntityCollection(Of BuyerareaEntity)(EntityFactoryCache2.GetEntityFactory(GetType(BuyerareaEntityFactory)))
			Else
				toEnqueue = Nothing
			End If
			collectionsQueue.Enqueue(toEnqueue)
			If requiredQueue.Dequeue() Then
				toEnqueue = New AlneLio.RealEstate.Data.HelperClasses.EntityCollection(Of ContactlocationsEntity)(EntityFactoryCache2.GetEntityFactory(GetType(ContactlocationsEntityFactory)))
			Else
				toEnqueue = Nothing
			End If
			collectionsQueue.Enqueue(toEnqueue)
			If requiredQueue.Dequeue() Then
				toEnqueue = New AlneLio.RealEstate.Data.HelperClasses.EntityCollection(Of PropertyEntity)(EntityFactoryCache2.GetEntityFactory(GetType(PropertyEntityFactory)))
			Else
				toEnqueue = Nothing
			End If
			collectionsQueue.Enqueue(toEnqueue)
			If requiredQueue.Dequeue() Then
				toEnqueue = New AlneLio.RealEstate.Data.HelperClasses.EntityCollection(Of BuyercriteriaEntity)(EntityFactoryCache2.GetEntityFactory(GetType(BuyercriteriaEntityFactory)))
			Else
				toEnqueue = Nothing
			End If
			collectionsQueue.Enqueue(toEnqueue)
			If requiredQueue.Dequeue() Then
				toEnqueue = New AlneLio.RealEstate.Data.HelperClasses.EntityCollection(Of ContactEntity)(EntityFactoryCache2.GetEntityFactory(GetType(ContactEntityFactory)))
			Else
				toEnqueue = Nothing
			End If
			collectionsQueue.Enqueue(toEnqueue)
		End Sub
		''' <summary>Creates the type default value provider for this entity.</summary>
		Protected Overrides Function CreateTypeDefaultValueProvider() As ITypeDefaultValue
			Return New AlneLio.RealEstate.Data.HelperClasses.TypeDefaultValue()
		End Function
		''' <summary>Returns a Dictionary which contains per member variable (as the key) a collection of the containing entities created based on the RelatedData property (the value). Only members of type IEntityCore are returned.</summary>
		''' <returns>A Dictionary with per member variable of type IEntityCore a collection or entity instance.</returns>
		Public Overrides Function GetRelatedData() As System.Collections.Generic.Dictionary(Of String, Object)
			' This reads the fields rather than the lazy properties, so unused collections appear
			' as Nothing. The keys equal the MemberNames values, and Add throws if a key repeats.
			Dim toReturn As Generic.Dictionary(Of String, Object) = New System.Collections.Generic.Dictionary(Of String, Object)
			toReturn.Add("Areacostestimate_", Me._areacostestimate_)
			toReturn.Add("Arearepairestimate_", Me._arearepairestimate_)
			toReturn.Add("Buyerarea", Me._buyerarea)
			toReturn.Add("Contactlocations", Me._contactlocations)
			toReturn.Add("Property", Me._property)
			toReturn.Add("BuyercriteriaCollectionViaBuyerarea", Me._buyercriteriaCollectionViaBuyerarea)
			toReturn.Add("ContactCollectionViaContactlocations", Me._contactCollectionViaContactlocations)

			Return toReturn
		End Function
		''' <summary>Adds internal member variables used in the class to the ActiveContext, which can be used by member entities.</summary>
		Protected Overrides Sub AddInternalsToContext()
			' Collections that are still Nothing are skipped. Collections created later by the
			' getters do not get the context here.
			If Not (Me._areacostestimate_ Is Nothing) Then
				Me._areacostestimate_.ActiveContext = Me.ActiveContext
			End If
			If Not (Me._arearepairestimate_ Is Nothing) Then
				Me._arearepairestimate_.ActiveContext = Me.ActiveContext
			End If
			If Not (Me._buyerarea Is Nothing) Then
				Me._buyerarea.ActiveContext = Me.ActiveContext
			End If
			If Not (Me._contactlocations Is Nothing) Then
				Me._contactlocations.ActiveContext = Me.ActiveContext
			End If
			If Not (Me._property Is Nothing) Then
				Me._property.ActiveContext = Me.ActiveContext
			End If
			If Not (Me._buyercriteriaCollectionViaBuyerarea Is Nothing) Then
				Me._buyercriteriaCollectionViaBuyerarea.ActiveContext = Me.ActiveContext
			End If
			If Not (Me._contactCollectionViaContactlocations Is Nothing) Then
				Me._contactCollectionViaContactlocations.ActiveContext = Me.ActiveContext
			End If

		End Sub
		''' <summary>Initializes the class members</summary>
		Protected Overridable Sub InitClassMembers()
			' All seven collections are reset to Nothing and later created lazily by their
			' properties. Dependency injection runs after the reset, so injected state is not
			' overwritten by it.
			Me._areacostestimate_ = Nothing
			Me._arearepairestimate_ = Nothing
			Me._buyerarea = Nothing
			Me._contactlocations = Nothing
			Me._property = Nothing
			Me._buyercriteriaCollectionViaBuyerarea = Nothing
			Me._contactCollectionViaContactlocations = Nothing

			PerformDependencyInjection()

			OnInitClassMembersComplete()
		End Sub
		''' <summary>Sets up the custom property hashtables.</summary>
		Private Shared Sub SetupCustomPropertyHashtables()
			' Each field gets its own empty dictionary, and the keys must be the exact field
			' names. A duplicate key would throw ArgumentException inside the shared constructor.
			' That surfaces as TypeInitializationException and leaves the type unusable.
			_customProperties = New Generic.Dictionary(Of String, String)
			_fieldsCustomProperties = New Generic.Dictionary(Of String, Generic.Dictionary(Of String, String))
			Dim fieldHashtable As Generic.Dictionary(Of String, String) = Nothing
			fieldHashtable = New Generic.Dictionary(Of String, String)
			_fieldsCustomProperties.Add("Areaname", fieldHashtable)
			fieldHashtable = New Generic.Dictionary(Of String, String)
			_fieldsCustomProperties.Add("City", fieldHashtable)
			fieldHashtable = New Generic.Dictionary(Of String, String)
			_fieldsCustomProperties.Add("Zip", fieldHashtable)
			fieldHashtable = New Generic.Dictionary(Of String, String)
			_fieldsCustomProperties.Add("Onebedrent", fieldHashtable)
			fieldHashtable = New Generic.Dictionary(Of String, String)
			_fieldsCustomProperties.Add("Twobedrent", fieldHashtable)
			fieldHashtable = New Generic.Dictionary(Of String, String)
			_fieldsCustomProperties.Add("Threebedrent", fieldHashtable)
			fieldHashtable = New Generic.Dictionary(Of String, String)
			_fieldsCustomProperties.Add("Fourbedrent", fieldHashtable)
			fieldHashtable = New Generic.Dictionary(Of String, String)
			_fieldsCustomProperties.Add("Fivebedrent", fieldHashtable)
			fieldHashtable = New Generic.Dictionary(Of String, String)
			_fieldsCustomProperties.Add("Createuser", fieldHashtable)
			fieldHashtable = New Generic.Dictionary(Of String, String)
			_fieldsCustomProperties.Add("Updateuser", fieldHashtable)
			fieldHashtable = New Generic.Dictionary(Of String, String)
			_fieldsCustomProperties.Add("Createtimestamp", fieldHashtable)
			fieldHashtable = New Generic.Dictionary(Of String, String)
			_fieldsCustomProperties.Add("Updatetimestamp", fieldHashtable)
			fieldHashtable = New Generic.Dictionary(Of String, String)
			_fieldsCustomProperties.Add("Averagesalary", fieldHashtable)
			fieldHashtable = New Generic.Dictionary(Of String, String)
			_fieldsCustomProperties.Add("Daysonmarket", fieldHashtable)
			fieldHashtable = New Generic.Dictionary(Of String, String)
			_fieldsCustomProperties.Add("Description", fieldHashtable)
			fieldHashtable = New Generic.Dictionary(Of String, String)
			_fieldsCustomProperties.Add("Beds", fieldHashtable)
			fieldHashtable = New Generic.Dictionary(Of String, String)
			_fieldsCustomProperties.Add("Baths", fieldHashtable)
			fieldHashtable = New Generic.Dictionary(Of String, String)
			_fieldsCustomProperties.Add("Squarefeet", fieldHashtable)
			fieldHashtable = New Generic.Dictionary(Of String, String)
			_fieldsCustomProperties.Add("Year", fieldHashtable)
			fieldHashtable = New Generic.Dictionary(Of String, String)
			_fieldsCustomProperties.Add("Averageprice", fieldHashtable)
			fieldHashtable = New Generic.Dictionary(Of String, String)
			_fieldsCustomProperties.Add("Propertytype", fieldHashtable)
			fieldHashtable = New Generic.Dictionary(Of String, String)
			_fieldsCustomProperties.Add("Insurance", fieldHashtable)
			fieldHashtable = New Generic.Dictionary(Of String, String)
			_fieldsCustomProperties.Add("Taxes", fieldHashtable)
			fieldHashtable = New Generic.Dictionary(Of String, String)
			_fieldsCustomProperties.Add("State", fieldHashtable)
			fieldHashtable = New Generic.Dictionary(Of String, String)
			_fieldsCustomProperties.Add("Areaid", fieldHashtable)
		End Sub
		''' <summary>Initializes the class with empty data, as if it is a new Entity.</summary>
		''' <param name="validator">The validator object for this AreaEntity</param>
		Protected Overridable Sub InitClassEmpty(ByVal validator As IValidator, ByVal fields As IEntityFields2)
			' The order matters here. Fields must be assigned before InitClassMembers runs.
			' InitClassMembers, with its dependency injection and OnInitClassMembersComplete, runs
			' before Areaid and Createtimestamp are set.
			OnInitializing()
			Me.Fields = fields
			' The entity is marked new even when the field set comes from the fields constructor.
			' Whether a key is generated depends on Fields.State below, not on IsNew.
			Me.IsNew = True
			Me.Validator = validator
			Me.InitClassMembers()

			' Only a fresh field set gets a generated key and creation time. Fields passed in with
			' another state keep their stored Areaid and Createtimestamp. The key is a Guid in its
			' default string form, 36 characters with hyphens. The time is local DateTime.Now, not
			' UTC.
			If Me.Fields.State = EntityState.New Then
				Areaid = Guid.NewGuid().ToString
				Me.Createtimestamp = DateTime.Now
			End If

			OnInitialized()
		End Sub

#Region "Class Property Declarations"
		''' <summary>Returns a new IRelationCollection instance with the relation objects which part of the inheritance hierarchy this type (and it's subtypes) need</summary>
		Public Shared ReadOnly Property Relations() As AlneLio.RealEstate.Data.RelationClasses.AreaRelations
			Get
				' Each access builds a new AreaRelations instance, and nothing is cached.
				Return New AlneLio.RealEstate.Data.RelationClasses.AreaRelations()
			End Get
		End Property

		''' <summary>Returns the hashtable with the custom properties for this Entity/Element or it's property store depending on: LLBLGenProEntityName and LLBLGenProIsInHierarchyOfType </summary>
		Public Shared ReadOnly Property CustomProperties() As Generic.Dictionary(Of String, String)
			Get
				Return _customProperties
			End Get
		End Property
		''' <summary>Returns the PrefetchPathElement2 which has to be used to prefetch the related entity Areacostestimate_ (one-to-many relation). </summary>
		Public Shared ReadOnly Property PrefetchPathAreacostestimate_() As IPrefetchPathElement2
			Get
				' The 3 passed here equals LLBLGenProEntityTypeValue of this class. If that value
				' changes, every prefetch path in this class must change with it. Each access
				' returns a new element with a new empty collection, so elements are not shared
				' between queries.
				Return New PrefetchPathElement2(CType(New AlneLio.RealEstate.Data.HelperClasses.EntityCollection(Of AreacostestimateEntity)(EntityFactoryCache2.GetEntityFactory(GetType(AreacostestimateEntityFactory))), IEntityCollection2), CType(Relations.AreacostestimateEntityUsingArea_, IEntityRelation), CType(3, System.Int32), CType(4, Integer), CType(0, Integer), Nothing, Nothing, Nothing, Nothing, "Areacostestimate_", RelationType.OneToMany)
			End Get
		End Property
		''' <summary>Returns the PrefetchPathElement2 which has to be used to prefetch the related entity Arearepairestimate_ (one-to-many relation). </summary>
		Public Shared ReadOnly Property PrefetchPathArearepairestimate_() As IPrefetchPathElement2
			Get
				Return New PrefetchPathElement2(CType(New AlneLio.RealEstate.Data.HelperClasses.EntityCollection(Of ArearepairestimateEntity)(EntityFactoryCache2.GetEntityFactory(GetType(ArearepairestimateEntityFactory))), IEntityCollection2), CType(Relations.ArearepairestimateEntityUsingArea_, IEntityRelation), CType(3, System.Int32), CType(5, Integer), CType(0, Integer), Nothing, Nothing, Nothing, Nothing, "Arearepairestimate_", RelationType.OneToMany)
			End Get
		End Property
		''' <summary>Returns the PrefetchPathElement2 which has to be used to prefetch the related entity Buyerarea (one-to-many relation). </summary>
		Public Shared ReadOnly Property PrefetchPathBuyerarea() As IPrefetchPathElement2
			Get
				Return New PrefetchPathElement2(CType(New AlneLio.RealEstate.Data.HelperClasses.EntityCollection(Of BuyerareaEntity)(EntityFactoryCache2.GetEntityFactory(GetType(BuyerareaEntityFactory))), IEntityCollection2), CType(Relations.BuyerareaEntityUsingArea, IEntityRelation), CType(3, System.Int32), CType(8, Integer), CType(0, Integer), Nothing, Nothing, Nothing, Nothing, "Buyerarea", RelationType.OneToMany)
			End Get
		End Property
		''' <summary>Returns the PrefetchPathElement2 which has to be used to prefetch the related entity Contactlocations (one-to-many relation). </summary>
		Public Shared ReadOnly Property PrefetchPathContactlocations() As IPrefetchPathElement2
			Get
				Return New PrefetchPathElement2(CType(New AlneLio.RealEstate.Data.HelperClasses.EntityCollection(Of ContactlocationsEntity)(EntityFactoryCache2.GetEntityFactory(GetType(ContactlocationsEntityFactory))), IEntityCollection2), CType(Relations.ContactlocationsEntityUsingArea, IEntityRelation), CType(3, System.Int32), CType(19, Integer), CType(0, Integer), Nothing, Nothing, Nothing, Nothing, "Contactlocations", RelationType.OneToMany)
			End Get
		End Property
		''' <summary>Returns the PrefetchPathElement2 which has to be used to prefetch the related entity Property (one-to-many relation). </summary>
		Public Shared ReadOnly Property PrefetchPathProperty() As IPrefetchPathElement2
			Get
				Return New PrefetchPathElement2(CType(New AlneLio.RealEstate.Data.HelperClasses.EntityCollection(Of PropertyEntity)(EntityFactoryCache2.GetEntityFactory(GetType(PropertyEntityFactory))), IEntityCollection2), CType(Relations.PropertyEntityUsingArea, IEntityRelation), CType(3, System.Int32), CType(55, Integer), CType(0, Integer), Nothing, Nothing, Nothing, Nothing, "Property", RelationType.OneToMany)
			End Get
		End Property
		''' <summary>Returns the PrefetchPathElement2 which has to be used to prefetch the related entity BuyercriteriaCollectionViaBuyerarea (many-to-many relation). </summary>
		Public Shared ReadOnly Property PrefetchPathBuyercriteriaCollectionViaBuyerarea() As IPrefetchPathElement2
			Get
				Dim relationCollection As IRelationCollection = New RelationCollection()
				Dim intermediateRelation As IEntityRelation = Relations.BuyerareaEntityUsingArea
				' The intermediate relation gets the link alias "Buyerarea_", so it refers to the
				' same join alias as the relation collection built below.
				intermediateRelation.SetAliases(String.Empty, "Buyerarea_")
				' The area side is aliased "__AreaEntity__" and the link table "Buyerarea_". The
				' next relation joins from that alias, so the two aliases must stay in step.
				relationCollection.Add(Relations.BuyerareaEntityUsingArea, "__AreaEntity__", "Buyerarea_", JoinHint.None)
				relationCollection.Add(BuyerareaEntity.Relations.BuyercriteriaEntityUsingBuyercriteria, "Buyerarea_", String.Empty, JoinHint.None)
				Return New PrefetchPathElement2(CType(New AlneLio.RealEstate.Data.HelperClasses.EntityCollection(Of BuyercriteriaEntity)(EntityFactoryCache2.GetEntityFactory(GetType(BuyercriteriaEntityFactory))), IEntityCollection2), intermediateRelation, CType(3, System.Int32), CType(10, Integer), CType(0, Integer), Nothing, Nothing, relationCollection, Nothing, "BuyercriteriaCollectionViaBuyerarea", RelationType.ManyToMany)
			End Get
		End Property
		''' <summary>Returns the PrefetchPathElement2 which has to be used to prefetch the related entity ContactCollectionViaContactlocations (many-to-many relation). </summary>
		Public Shared ReadOnly Property PrefetchPathContactCollectionViaContactlocations() As IPrefetchPathElement2
			Get
				Dim relationCollection As IRelationCollection = New RelationCollection()
				' The intermediate relation gets the alias "Contactlocations_" to match the join
				' built in the relation collection below.
				Dim intermediateRelation As IEntityRelation = Relations.ContactlocationsEntityUsingArea
				intermediateRelation.SetAliases(String.Empty, "Contactlocations_")
				relationCollection.Add(Relations.ContactlocationsEntityUsingArea, "__AreaEntity__", "Contactlocations_", JoinHint.None)
				relationCollection.Add(ContactlocationsEntity.Relations.ContactEntityUsingContact, "Contactlocations_", String.Empty, JoinHint.None)
				Return New PrefetchPathElement2(CType(New AlneLio.RealEstate.Data.HelperClasses.EntityCollection(Of ContactEntity)(EntityFactoryCache2.GetEntityFactory(GetType(ContactEntityFactory))), IEntityCollection2), intermediateRelation, CType(3, System.Int32), CType(18, Integer), CType(0, Integer), Nothing, Nothing, relationCollection, Nothing, "ContactCollectionViaContactlocations", RelationType.ManyToMany)
			End Get
		End Property

		''' <summary>Returns the custom properties of this type (not properties being in subtypes)</summary>
		<Browsable(False), XmlIgnore()> _
		Public Overrides ReadOnly Property CustomPropertiesOfType() As Generic.Dictionary(Of String, String)
			Get
				Return CustomProperties
			End Get
		End Property
		''' <summary>The custom properties for the fields of this entity type.</summary>
		Public Shared ReadOnly Property FieldsCustomProperties() As Generic.Dictionary(Of String, Generic.Dictionary(Of String, String))
			Get
				Return _fieldsCustomProperties
			End Get
		End Property

		''' <summary> All customproperties of the fields in the hierarchy of this type (not properties being in subtypes)</summary>
		<Browsable(False), XmlIgnore()> _
		Public Overrides ReadOnly Property FieldsCustomPropertiesOfType() As Generic.Dictionary(Of String, Generic.Dictionary(Of String, String))
			Get
				Return FieldsCustomProperties
			End Get
		End Property
		''' <summary>Gets / sets the value of the field Areaname. .</summary>
		Public Overridable Property Areaname() As System.String
			Get
				' Passing True makes GetValue return a type default instead of Nothing for a null
				' field. The default comes from the provider built in
				' CreateTypeDefaultValueProvider. Every getter below works the same way.
				Return CType(GetValue(AreaFieldIndex.Areaname, True), System.String)
			End Get
			Set(ByVal value As System.String)
				SetValue(AreaFieldIndex.Areaname, value)
			End Set
		End Property
		''' <summary>Gets / sets the value of the field City. .</summary>
		Public Overridable Property City() As System.String
			Get
				Return CType(GetValue(AreaFieldIndex.City, True), System.String)
			End Get
			Set(ByVal value As System.String)
				SetValue(AreaFieldIndex.City, value)
			End Set
		End Property
		''' <summary>Gets / sets the value of the field Zip. .</summary>
		Public Overridable Property Zip() As System.String
			Get
				Return CType(GetValue(AreaFieldIndex.Zip, True), System.String)
			End Get
			Set(ByVal value As System.String)
				SetValue(AreaFieldIndex.Zip, value)
			End Set
		End Property
		''' <summary>Gets / sets the value of the field Onebedrent. .</summary>
		Public Overridable Property Onebedrent() As System.Decimal
			Get
				Return CType(GetValue(AreaFieldIndex.Onebedrent, True), System.Decimal)
			End Get
			Set(ByVal value As System.Decimal)
				SetValue(AreaFieldIndex.Onebedrent, value)
			End Set
		End Property
		''' <summary>Gets / sets the value of the field Twobedrent. .</summary>
		Public Overridable Property Twobedrent() As System.Decimal
			Get
				Return CType(GetValue(AreaFieldIndex.Twobedrent, True), System.Decimal)
			End Get
			Set(ByVal value As System.Decimal)
				SetValue(AreaFieldIndex.Twobedrent, value)
			End Set
		End Property
		''' <summary>Gets / sets the value of the field Threebedrent. .</summary>
		Public Overridable Property Threebedrent() As System.Decimal
			Get
				Return CType(GetValue(AreaFieldIndex.Threebedrent, True), System.Decimal)
			End Get
			Set(ByVal value As System.Decimal)
				SetValue(AreaFieldIndex.Threebedrent, value)
			End Set
		End Property
		''' <summary>Gets / sets the value of the field Fourbedrent. .</summary>
		Public Overridable Property Fourbedrent() As System.Decimal
			Get
				Return CType(GetValue(AreaFieldIndex.Fourbedrent, True), System.Decimal)
			End Get
			Set(ByVal value As System.Decimal)
				SetValue(AreaFieldIndex.Fourbedrent, value)
			End Set
		End Property
		''' <summary>Gets / sets the value of the field Fivebedrent. .</summary>
		Public Overridable Property Fivebedrent() As System.Decimal
			Get
				Return CType(GetValue(AreaFieldIndex.Fivebedrent, True), System.Decimal)
			End Get
			Set(ByVal value As System.Decimal)
				SetValue(AreaFieldIndex.Fivebedrent, value)
			End Set
		End Property
		''' <summary>Gets / sets the value of the field Createuser. .</summary>
		Public Overridable Property Createuser() As System.String
			Get
				Return CType(GetValue(AreaFieldIndex.Createuser, True), System.String)
			End Get
			Set(ByVal value As System.String)
				SetValue(AreaFieldIndex.Createuser, value)
			End Set
		End Property
		''' <summary>Gets / sets the value of the field Updateuser. .</summary>
		Public Overridable Property Updateuser() As System.String
			Get
				Return CType(GetValue(AreaFieldIndex.Updateuser, True), System.String)
			End Get
			Set(ByVal value As System.String)
				SetValue(AreaFieldIndex.Updateuser, value)
			End Set
		End Property
		''' <summary>Gets / sets the value of the field Createtimestamp. .</summary>
		Public Overridable Property Createtimestamp() As System.DateTime
			Get
				Return CType(GetValue(AreaFieldIndex.Createtimestamp, True), System.DateTime)
			End Get
			Set(ByVal value As System.DateTime)
				SetValue(AreaFieldIndex.Createtimestamp, value)
			End Set
		End Property
		''' <summary>Gets / sets the value of the field Updatetimestamp. .</summary>
		Public Overridable Property Updatetimestamp() As System.DateTime
			Get
				Return CType(GetValue(AreaFieldIndex.Updatetimestamp, True), System.DateTime)
			End Get
			Set(ByVal value As System.DateTime)
				SetValue(AreaFieldIndex.Updatetimestamp, value)
			End Set
		End Property
		''' <summary>Gets / sets the value of the field Averagesalary. .</summary>
		Public Overridable Property Averagesalary() As System.Decimal
			Get
				Return CType(GetValue(AreaFieldIndex.Averagesalary, True), System.Decimal)
			End Get
			Set(ByVal value As System.Decimal)
				SetValue(AreaFieldIndex.Averagesalary, value)
			End Set
		End Property
		''' <summary>Gets / sets the value of the field Daysonmarket. .</summary>
		Public Overridable Property Daysonmarket() As System.Int32
			Get
				Return CType(GetValue(AreaFieldIndex.Daysonmarket, True), System.Int32)
			End Get
			Set(ByVal value As System.Int32)
				SetValue(AreaFieldIndex.Daysonmarket, value)
			End Set
		End Property
		''' <summary>Gets / sets the value of the field Description. .</summary>
		Public Overridable Property Description() As System.String
			Get
				Return CType(GetValue(AreaFieldIndex.Description, True), System.String)
			End Get
			Set(ByVal value As System.String)
				SetValue(AreaFieldIndex.Description, value)
			End Set
		End Property
		''' <summary>Gets / sets the value of the field Beds. .</summary>
		Public Overridable Property Beds() As System.Decimal
			Get
				Return CType(GetValue(AreaFieldIndex.Beds, True), System.Decimal)
			End Get
			Set(ByVal value As System.Decimal)
				SetValue(AreaFieldIndex.Beds, value)
			End Set
		End Property
		''' <summary>Gets / sets the value of the field Baths. .</summary>
		Public Overridable Property Baths() As System.Decimal
			Get
				Return CType(GetValue(AreaFieldIndex.Baths, True), System.Decimal)
			End Get
			Set(ByVal value As System.Decimal)
				SetValue(AreaFieldIndex.Baths, value)
			End Set
		End Property
		''' <summary>Gets / sets the value of the field Squarefeet. .</summary>
		Public Overridable Property Squarefeet() As System.Decimal
			Get
				Return CType(GetValue(AreaFieldIndex.Squarefeet, True), System.Decimal)
			End Get
			Set(ByVal value As System.Decimal)
				SetValue(AreaFieldIndex.Squarefeet, value)
			End Set
		End Property
		''' <summary>Gets / sets the value of the field Year. .</summary>
		Public Overridable Property Year() As System.String
			Get
				Return CType(GetValue(AreaFieldIndex.Year, True), System.String)
			End Get
			Set(ByVal value As System.String)
				SetValue(AreaFieldIndex.Year, value)
			End Set
		End Property
		''' <summary>Gets / sets the value of the field Averageprice. .</summary>
		Public Overridable Property Averageprice() As System.Decimal
			Get
				Return CType(GetValue(AreaFieldIndex.Averageprice, True), System.Decimal)
			End Get
			Set(ByVal value As System.Decimal)
				SetValue(AreaFieldIndex.Averageprice, value)
			End Set
		End Property
		''' <summary>Gets / sets the value of the field Propertytype. .</summary>
		Public Overridable Property Propertytype() As System.String
			Get
				Return CType(GetValue(AreaFieldIndex.Propertytype, True), System.String)
			End Get
			Set(ByVal value As System.String)
				SetValue(AreaFieldIndex.Propertytype, value)
			End Set
		End Property
		''' <summary>Gets / sets the value of the field Insurance. .</summary>
		Public Overridable Property Insurance() As System.Decimal
			Get
				Return CType(GetValue(AreaFieldIndex.Insurance, True), System.Decimal)
			End Get
			Set(ByVal value As System.Decimal)
				SetValue(AreaFieldIndex.Insurance, value)
			End Set
		End Property
		''' <summary>Gets / sets the value of the field Taxes. .</summary>
		Public Overridable Property Taxes() As System.Decimal
			Get
				Return CType(GetValue(AreaFieldIndex.Taxes, True), System.Decimal)
			End Get
			Set(ByVal value As System.Decimal)
				SetValue(AreaFieldIndex.Taxes, value)
			End Set
		End Property
		''' <summary>Gets / sets the value of the field State. .</summary>
		Public Overridable Property State() As System.String
			Get
				Return CType(GetValue(AreaFieldIndex.State, True), System.String)
			End Get
			Set(ByVal value As System.String)
				SetValue(AreaFieldIndex.State, value)
			End Set
		End Property
		''' <summary>Gets / sets the value of the field Areaid. .</summary>
		Public Overridable Property Areaid() As System.String
			Get
				Return CType(GetValue(AreaFieldIndex.Areaid, True), System.String)
			End Get
			Set(ByVal value As System.String)
				SetValue(AreaFieldIndex.Areaid, value)
			End Set
		End Property

		''' <summary>Gets the collection of related entities of type 'AreacostestimateEntity'.</summary>
		<TypeContainedAttribute(GetType(AreacostestimateEntity))> _
		Public Overridable ReadOnly Property Areacostestimate_() As AlneLio.RealEstate.Data.HelperClasses.EntityCollection(Of AreacostestimateEntity)
			Get
				' The collection is created on first access and tied to this entity under the name
				' "Area__", with two underscores. Buyerarea, Contactlocations and Property use
				' "Area_" instead.
				If (Me._areacostestimate_ Is Nothing) Then
					Me._areacostestimate_ = New AlneLio.RealEstate.Data.HelperClasses.EntityCollection(Of AreacostestimateEntity)(EntityFactoryCache2.GetEntityFactory(GetType(AreacostestimateEntityFactory)))
					Me._areacostestimate_.SetContainingEntityInfo(Me, "Area__")
				End If
				Return Me._areacostestimate_
			End Get
		End Property
		''' <summary>Gets the collection of related entities of type 'ArearepairestimateEntity'.</summary>
		<TypeContainedAttribute(GetType(ArearepairestimateEntity))> _
		Public Overridable ReadOnly Property Arearepairestimate_() As AlneLio.RealEstate.Data.HelperClasses.EntityCollection(Of ArearepairestimateEntity)
			Get
				' The collection is created on first access and tied to this entity under
				' "Area__", the same name used for Areacostestimate_.
				If (Me._arearepairestimate_ Is Nothing) Then
					Me._arearepairestimate_ = New AlneLio.RealEstate.Data.HelperClasses.EntityCollection(Of ArearepairestimateEntity)(EntityFactoryCache2.GetEntityFactory(GetType(ArearepairestimateEntityFactory)))
					Me._arearepairestimate_.SetContainingEntityInfo(Me, "Area__")
				End If
				Return Me._arearepairestimate_
			End Get
		End Property
		''' <summary>Gets the collection of related entities of type 'BuyerareaEntity'.</summary>
		<TypeContainedAttribute(GetType(BuyerareaEntity))> _
		Public Overridable ReadOnly Property Buyerarea() As AlneLio.RealEstate.Data.HelperClasses.EntityCollection(Of BuyerareaEntity)
			Get
				If (Me._buyerarea Is Nothing) Then
					Me._buyerarea = New AlneLio.RealEstate.Data.HelperClasses.EntityCollection(Of BuyerareaEntity)(EntityFactoryCache2.GetEntityFactory(GetType(BuyerareaEntityFactory)))
					Me._buyerarea.SetContainingEntityInfo(Me, "Area_")
				End If
				Return Me._buyerarea
			End Get
		End Property
		''' <summary>Gets the collection of related entities of type 'ContactlocationsEntity'.</summary>
		<TypeContainedAttribute(GetType(ContactlocationsEntity))> _
		Public Overridable ReadOnly Property Contactlocations() As AlneLio.RealEstate.Data.HelperClasses.EntityCollection(Of ContactlocationsEntity)
			Get
				If (Me._contactlocations Is Nothing) Then
					Me._contactlocations = New AlneLio.RealEstate.Data.HelperClasses.EntityCollection(Of ContactlocationsEntity)(EntityFactoryCache2.GetEntityFactory(GetType(ContactlocationsEntityFactory)))
					Me._contactlocations.SetContainingEntityInfo(Me, "Area_")
				End If
				Return Me._contactlocations
			End Get
		End Property
		''' <summary>Gets the collection of related entities of type 'PropertyEntity'.</summary>
		<TypeContainedAttribute(GetType(PropertyEntity))> _
		Public Overridable ReadOnly Property [Property]() As AlneLio.RealEstate.Data.HelperClasses.EntityCollection(Of PropertyEntity)
			Get
				If (Me._property Is Nothing) Then
					Me._property = New AlneLio.RealEstate.Data.HelperClasses.EntityCollection(Of PropertyEntity)(EntityFactoryCache2.GetEntityFactory(GetType(PropertyEntityFactory)))
					Me._property.SetContainingEntityInfo(Me, "Area_")
				End If
				Return Me._property
			End Get
		End Property
		''' <summary>Gets the read-only collection of related entities of type 'BuyercriteriaEntity' via the 'Buyerarea' entities.</summary>
		<TypeContainedAttribute(GetType(BuyercriteriaEntity))> _
		Public Overridable ReadOnly Property BuyercriteriaCollectionViaBuyerarea() As AlneLio.RealEstate.Data.HelperClasses.EntityCollection(Of BuyercriteriaEntity)
			Get
				' This many-to-many collection gets no containing-entity link and is read-only
				' from creation. In this class only SetRelatedEntityProperty unlocks it, briefly,
				' to add prefetched entities.
				If (Me._buyercriteriaCollectionViaBuyerarea Is Nothing) Then
					Me._buyercriteriaCollectionViaBuyerarea = New AlneLio.RealEstate.Data.HelperClasses.EntityCollection(Of BuyercriteriaEntity)(EntityFactoryCache2.GetEntityFactory(GetType(BuyercriteriaEntityFactory)))
					Me._buyercriteriaCollectionViaBuyerarea.IsReadOnly = True
				End If
				Return Me._buyercriteriaCollectionViaBuyerarea
			End Get
		End Property
		''' <summary>Gets the read-only collection of related entities of type 'ContactEntity' via the 'Contactlocations' entities.</summary>
		<TypeContainedAttribute(GetType(ContactEntity))> _
		Public Overridable ReadOnly Property ContactCollectionViaContactlocations() As AlneLio.RealEstate.Data.HelperClasses.EntityCollection(Of ContactEntity)
			Get
				' This collection is read-only like BuyercriteriaCollectionViaBuyerarea and has no
				' containing-entity link.
				If (Me._contactCollectionViaContactlocations Is Nothing) Then
					Me._contactCollectionViaContactlocations = New AlneLio.RealEstate.Data.HelperClasses.EntityCollection(Of ContactEntity)(EntityFactoryCache2.GetEntityFactory(GetType(ContactEntityFactory)))
					Me._contactCollectionViaContactlocations.IsReadOnly = True
				End If
				Return Me._contactCollectionViaContactlocations
			End Get
		End Property
		<System.Xml.Serialization.XmlIgnore _
			, Browsable(False)> _
		Protected Overrides ReadOnly Property LLBLGenProIsInHierarchyOfType() As InheritanceHierarchyType
			Get
				Return InheritanceHierarchyType.None
			End Get
		End Property
		<System.Xml.Serialization.XmlIgnore _
			, Browsable(False)> _
		Protected Overrides ReadOnly Property LLBLGenProIsSubType() As Boolean
			Get
				Return False
			End Get
		End Property
		<Browsable(False), XmlIgnore()> _
		Public Overrides ReadOnly Property LLBLGenProEntityTypeValue() As Integer
			Get
				' This value, 3, is passed as the first entity type number in every prefetch path
				' of this class.
				Return 3
			End Get
		End Property
#End Region

		''' <summary>
		''' These strings are the names matched in SetRelatedEntityProperty, SetRelatedEntity,
		''' UnsetRelatedEntity and GetRelatedData, and they are also used as prefetch property
		''' names. Renaming one here without the others breaks the match. The private constructor
		''' prevents instances.
		''' </summary>
		Public NotInheritable Class MemberNames
			Public Shared ReadOnly Areacostestimate_ As String = "Areacostestimate_"
			Public Shared ReadOnly Arearepairestimate_ As String = "Arearepairestimate_"
			Public Shared ReadOnly Buyerarea As String = "Buyerarea"
			Public Shared ReadOnly Contactlocations As String = "Contactlocations"
			Public Shared ReadOnly [Property] As String = "Property"
			Public Shared ReadOnly BuyercriteriaCollectionViaBuyerarea As String = "BuyercriteriaCollectionViaBuyerarea"
			Public Shared ReadOnly ContactCollectionViaContactlocations As String = "ContactCollectionViaContactlocations"
			Private Sub New()
			End Sub
		End Class
	End Class
End Namespace
