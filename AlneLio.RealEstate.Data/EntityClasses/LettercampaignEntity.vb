Option Strict Off
Option Explicit On
Imports SD.LLBLGen.Pro.ORMSupportClasses
Imports System
Imports System.Collections
Imports System.Collections.Generic
Imports System.ComponentModel
Imports System.Data
Imports System.Linq
Imports System.Runtime.Serialization
Imports System.Xml.Serialization



Imports AlneLio.RealEstate.Data.HelperClasses
Imports AlneLio.RealEstate.Data.RelationClasses
Imports AlneLio.RealEstate.Data.FactoryClasses

Namespace EntityClasses
	''' <summary>Entity class which represents the entity 'Lettercampaign'.<br/><br/></summary>
	<Serializable()> _
	Public Class LettercampaignEntity
		Inherits CommonEntityBase
#Region "Class Member Declarations"
		Private WithEvents _letterschedule As EntityCollection(Of LetterscheduleEntity)
		Private WithEvents _templateCollectionViaLetterschedule As EntityCollection(Of TemplateEntity)
		Private Shared _customProperties As Dictionary(Of String, String)
		Private Shared _fieldsCustomProperties As Dictionary(Of String, Dictionary(Of String, String))

#End Region


		''' <summary>Static CTor for setting up custom property hashtables. Is executed before the first instance creation of this entity class or derived classes.</summary>
		Shared Sub New()
			' The static constructor runs once, before the first instance or static member use, so
			' the shared dictionaries are never Nothing when read through the properties.
			LettercampaignEntity.SetupCustomPropertyHashtables()
		End Sub


		''' <summary>Default CTor.</summary>
		Public Sub New()
			MyBase.New("LettercampaignEntity")
			Me.InitClassEmpty(nothing, Me.CreateFields())
		End Sub
		
		''' <summary>CTor</summary>
		''' <param name="fields">Fields object to set as the fields for this entity.</param>
		Public Sub New(ByVal fields As IEntityFields2)
			MyBase.New("LettercampaignEntity")
			Me.SetName("LettercampaignEntity")
			Me.InitClassEmpty(Nothing, fields)
		End Sub

		''' <summary>CTor</summary>
		''' <param name="validator">The custom validator object for this LettercampaignEntity</param>
		Public Sub New(ByVal validator As IValidator)
			MyBase.New("LettercampaignEntity")
			Me.InitClassEmpty(validator, Me.CreateFields())
		End Sub
		
		''' <summary>CTor. Existing entity</summary>
		''' <param name="lettercampaignid">PK value for Lettercampaign which data should be fetched into this Lettercampaign object</param>
		Public Sub New(ByVal lettercampaignid As System.String)
			MyBase.New("LettercampaignEntity")
			Me.InitClassEmpty(Nothing, Me.CreateFields())
			' This runs after InitClassEmpty, so the GUID made there is overwritten by the given
			' key. Nothing is read from the database here: the entity stays IsNew, and
			' Createtimestamp still holds the construction time.
			Me.Lettercampaignid = lettercampaignid
		End Sub

		''' <summary>CTor. Existing entity</summary>
		''' <param name="lettercampaignid">PK value for Lettercampaign which data should be fetched into this Lettercampaign object</param>
		''' <param name="validator">The custom validator object for this LettercampaignEntity</param>
		Public Sub New(ByVal lettercampaignid As System.String, ByVal validator As IValidator)
			MyBase.New("LettercampaignEntity")
			Me.InitClassEmpty(validator, Me.CreateFields())
			' As with the single-argument key constructor, the generated GUID is replaced by the
			' given key, and the validator is attached before the key is set.
			Me.Lettercampaignid = lettercampaignid
		End Sub
		
		''' <summary>Protected CTor for deserialization.</summary>
		''' <param name="info"></param>
		''' <param name="context"></param>
		<EditorBrowsable(EditorBrowsableState.Never)> _
		Protected Sub New(ByVal info As SerializationInfo, ByVal context As StreamingContext)
			MyBase.New(info, context)
#If Not CF Then
			' In Fast mode GetObjectData writes no collection entries, so reading them here would
			' fail. Both sides must test the same setting.
			If SerializationHelper.Optimization = SerializationOptimization.Fast Then
				Return
			End If
#End If
			' The key strings read here must match the names written in GetObjectData. A
			' collection written as Nothing comes back as Nothing, and the property getter then
			' creates an empty one on first use.
			Me._letterschedule = CType(info.GetValue("_letterschedule", GetType(EntityCollection(Of LetterscheduleEntity))), EntityCollection(Of LetterscheduleEntity))
			Me._templateCollectionViaLetterschedule = CType(info.GetValue("_templateCollectionViaLetterschedule", GetType(EntityCollection(Of TemplateEntity))), EntityCollection(Of TemplateEntity))


			' Fixup runs after both collections have been read, so it sees the restored members.
			Me.FixupDeserialization(FieldInfoProviderSingleton.GetInstance())
		End Sub

		''' <summary>Performs the desync setup for the passed fieldIndex. Internally used by SyncNavigatorMembers().</summary>
		''' <param name="fieldIndex">Index of the field which value changed, causing this call, which causes the method to perform it's magic.</param>
		''' <remarks>Don't optimize by doing nothing in case no properties to setup will be generated, as the templates already contain the 'intelligence' to omit some parts
		''' in that case.</remarks>
		Protected Overrides Sub PerformDesyncSetupFKFieldChange(ByVal fieldIndex As Integer)
			Dim fieldToProcess As LettercampaignFieldIndex = CType(fieldIndex, LettercampaignFieldIndex)
			MyBase.PerformDesyncSetupFKFieldChange(fieldIndex)
		End Sub

		''' <summary>Sets the related property to the value passed, where propertyName indicates the field to set. The fieldName should be in pascal-case.</summary>
		''' <param name="propertyName">Name of the property.</param>
		''' <param name="entity">Entity to set as an related entity</param>
		<EditorBrowsable(EditorBrowsableState.Never)> _
		Public Overrides Sub SetRelatedEntityProperty(ByVal propertyName As String, ByVal entity As IEntity2)
			Select Case propertyName
				Case "Letterschedule"
					Me.Letterschedule.Add(CType(entity, LetterscheduleEntity))
				Case "TemplateCollectionViaLetterschedule"
					' The template collection is kept read-only, so the flag is lifted just for
					' this Add and then restored. Callers adding through the public property get a
					' read-only collection.
					Me.TemplateCollectionViaLetterschedule.IsReadOnly = False
					Me.TemplateCollectionViaLetterschedule.Add(CType(entity, TemplateEntity))
					Me.TemplateCollectionViaLetterschedule.IsReadOnly = True
			End Select
		End Sub
		
		''' <summary>Checks if there are any changes in the aggregates used by this entity which have to be saved as well. Will check all aggregates which have a possible RI depth of 1 or higher.</summary>
		''' <param name="propertyName">Specific property name. If empty or null, all aggregates are of interest.</param>
		<EditorBrowsable(EditorBrowsableState.Never)> _
		Protected Overrides Function CheckOneWayRelations(propertyName As String) As Boolean
			Dim aggregatesToCheck As Integer = 0
			Select Case propertyName
				Case Nothing ' no filter for specific aggregate, check all
					' This entity adds no one-way aggregates of its own, so the answer always
					' comes from the base check.
					Return aggregatesToCheck > 0 Or MyBase.CheckOneWayRelations(Nothing)
				Case Else
					Return MyBase.CheckOneWayRelations(propertyName)
			End Select
		End Function

		''' <summary>Sets the related entity property to the entity specified. The fieldName should be in pascal-case.</summary>
		''' <param name="relatedEntity">Entity to set as a related entity</param>
		''' <param name="fieldName">Name of field mapped onto parameter relatedEntity</param>
		<EditorBrowsable(EditorBrowsableState.Never)> _
		Public Overrides Sub SetRelatedEntity(ByVal relatedEntity As IEntity2, ByVal fieldName As String)
			' Only "Letterschedule" is handled; any other name, including the template collection,
			' is ignored without error.
			Select Case fieldName
				Case "Letterschedule"
					Me.Letterschedule.Add(CType(relatedEntity, LetterscheduleEntity))
					Me.OnRelatedEntitySet(relatedEntity, fieldName)
			End Select
		End Sub
	
		''' <summary>Unsets the related entity property identified by fieldName. The fieldName should be in pascal-case.</summary>
		''' <param name="relatedEntity">The entity to unset as a related entity</param>
		''' <param name="fieldName">Name of field mapped onto parameter relatedEntity</param>
		<EditorBrowsable(EditorBrowsableState.Never)> _
		Public Overrides Sub UnsetRelatedEntity(ByVal relatedEntity As IEntity2, ByVal fieldName As String, ByVal signalRelatedEntityManyToOne As Boolean)
			Select Case fieldName
				Case "Letterschedule"
					' As in SetRelatedEntity, only "Letterschedule" is handled, so unsetting a
					' template by name does nothing.
					MyBase.PerformRelatedEntityRemoval(DirectCast(Me.Letterschedule, IEntityCollection2), relatedEntity, signalRelatedEntityManyToOne)
					Me.OnRelatedEntityUnset(relatedEntity, fieldName)
			End Select
		End Sub

		''' <summary>Gets a list of all entities this to-be-saved entity is depending on (so the fields defined by the relations which have to be read from the depending entities have to be read already)</summary>
		''' <returns>List of entities this entity has to save first (via field mappings defined in relations)</returns>
		Public Overrides Function GetDependingRelatedEntities() As List(Of SD.LLBLGen.Pro.ORMSupportClasses.IEntity2)
			' A campaign reads no field from another entity, so nothing has to be saved before it.
			Dim toReturn As New List(Of SD.LLBLGen.Pro.ORMSupportClasses.IEntity2)()
			Return toReturn
		End Function

		''' <summary>Gets a list of all entities this to-be-saved entity is depending on (so the fields defined by the relations which have to be read from this entity are already set),
		''' but don't have any dependency on the current entity (so no other field set in this chain). This method is used for recursive save routines, for deep saving.</summary>
		''' <returns>Entity instance</returns>
		Public Overrides Function GetDependentRelatedEntities() As List(Of SD.LLBLGen.Pro.ORMSupportClasses.IEntity2)
			' Related schedules are reached through GetMemberEntityCollections, not this list, so
			' it stays empty.
			Dim toReturn As New List(Of SD.LLBLGen.Pro.ORMSupportClasses.IEntity2)()
			Return toReturn
		End Function
	
		''' <summary>Gets a list of all entity collections stored as member variables in this entity (so 1:n related entities), for recursive save routines, for deep saving.</summary>
		''' <returns>List of IEntityCollections</returns>
		Public Overrides Function GetMemberEntityCollections() As List(Of SD.LLBLGen.Pro.ORMSupportClasses.IEntityCollection2)
			' Only the schedule collection is returned for deep save. Templates are not walked
			' through this list, and they can only be added through SetRelatedEntityProperty.
			Dim toReturn As New List(Of SD.LLBLGen.Pro.ORMSupportClasses.IEntityCollection2)()
			toReturn.Add(Me.Letterschedule)
			Return toReturn
		End Function

#If Not CF Then
		''' <summary>Serializes this entity using the passed SerializationInfo and StreamingContext</summary>
		''' <param name="info">The SerializationInfo to write to.</param>
		''' <param name="context">The StreamingContext to use.</param>
		Public Overrides Sub GetObjectData(ByVal info As SerializationInfo, ByVal context As StreamingContext) 

			If SerializationHelper.Optimization = SerializationOptimization.Fast Then
				MyBase.GetObjectData(info, context)
				Return
			End If

			Dim toSerialize As IEntity2
			Dim collectionsToSerialize As IEntityCollection2 = Nothing
			toSerialize = Nothing
			collectionsToSerialize = Nothing

			' Empty collections, and all collections of an entity marked for deletion, are written
			' as Nothing. Related rows are therefore not carried along with a deleted campaign.
			If Not Me._letterschedule Is Nothing AndAlso Me._letterschedule.Count > 0 AndAlso Not Me.MarkedForDeletion Then
				collectionsToSerialize = Me._letterschedule
			end if
			info.AddValue("_letterschedule", collectionsToSerialize)
			collectionsToSerialize = Nothing
			If Not Me._templateCollectionViaLetterschedule Is Nothing AndAlso Me._templateCollectionViaLetterschedule.Count > 0 AndAlso Not Me.MarkedForDeletion Then
				collectionsToSerialize = Me._templateCollectionViaLetterschedule
			end if
			info.AddValue("_templateCollectionViaLetterschedule", collectionsToSerialize)
			MyBase.GetObjectData(info, context)
		End Sub
#End If

		''' <summary>Tests original (unchanged) field value for null for the field with the fieldIndex specified</summary>
		''' <param name="fieldIndex">Index of the field of which the original value should be tested.</param>
		Public Function TestOriginalFieldValueForNull(ByVal fieldIndex As LettercampaignFieldIndex) As Boolean
			' This reads the null flag of the field's stored value. TestCurrentFieldValueForNull
			' asks the base for the current value, which can differ after a change.
			Return MyBase.Fields(CInt(fieldIndex)).IsNull
		End Function

		''' <summary>Tests current field value for null for the field with the fieldIndex specified</summary>
		''' <param name="fieldIndex">Index of the field of which the current value should be tested.</param>
		Public Function TestCurrentFieldValueForNull(ByVal fieldIndex As LettercampaignFieldIndex) As Boolean
			Return MyBase.CheckIfCurrentFieldValueIsNull(CInt(fieldIndex))
		End Function

		''' <summary>Retrieves all related entities which have a mapping to this entity, either directly or via another related entity.</summary>
		''' <returns>A list of all related entities, or an empty list if no related entities are present</returns>
		Public Overrides Function GetAllRelations() As List(Of SD.LLBLGen.Pro.ORMSupportClasses.IEntityRelation)
			Return (New LettercampaignRelations()).GetAllRelations()
		End Function



		''' <summary>Retrieves a predicatebucket containing predicate which can be used to do a entity2entity join between this entity and entities related to this entity. </summary>
		''' <returns>The PredicateBucket containing predicate which joins the entities</returns>
		Public Overridable Function GetRelationInfoLetterschedule() As IRelationPredicateBucket
			Dim toReturn As IRelationPredicateBucket = New RelationPredicateBucket()
			' Schedules are matched by their Lettercampaign field equal to this entity's key. No
			' join is added because the predicate needs only the schedule table.
			toReturn.PredicateExpression.Add(New FieldCompareValuePredicate(LetterscheduleFields.Lettercampaign, nothing, ComparisonOperator.Equal, Me.Lettercampaignid))
			Return toReturn
		End Function
		''' <summary>Retrieves a predicatebucket containing predicate which can be used to do a entity2entity join between this entity and entities related to this entity through a m:n relation. </summary>
		''' <returns>The PredicateBucket containing predicate which joins the entities</returns>
		Public Overridable Function GetRelationInfoTemplateCollectionViaLetterschedule() As IRelationPredicateBucket
			Dim toReturn As IRelationPredicateBucket = New RelationPredicateBucket()
			' The schedule table is aliased "Letterschedule_", and the second relation starts from
			' that alias. Both relations and the predicate must agree on it.
			toReturn.Relations.Add(LettercampaignEntity.Relations.LetterscheduleEntityUsingLettercampaign, "__LettercampaignEntity__", "Letterschedule_", JoinHint.None)
			toReturn.Relations.Add(LetterscheduleEntity.Relations.TemplateEntityUsingLettertemplate, "Letterschedule_", String.Empty, JoinHint.None)
			' The filter is on the campaign's own key, not on the schedule's foreign key, because
			' the campaign table is part of this join.
			toReturn.PredicateExpression.Add(New FieldCompareValuePredicate(LettercampaignFields.Lettercampaignid, nothing, ComparisonOperator.Equal, Me.Lettercampaignid, "__LettercampaignEntity__"))
			Return toReturn
		End Function

		''' <summary>Creates the EntityFields object for this type.</summary>
		''' <returns>Fully initialized EntityFields object</returns>
		Protected Overridable Function CreateFields() As IEntityFields2
			Return EntityFieldsFactory.CreateEntityFieldsObject(AlneLio.RealEstate.Data.EntityType.LettercampaignEntity)
		End Function
		
		''' <summary>Creates a new IEntityFactory instance. The factory is used to create a new entity object of the type of this EntityBase instance.</summary>
		''' <returns>A fully initialized IEntityFactory instance</returns>
		Protected Overrides Function CreateEntityFactory() As IEntityFactory2
			Return EntityFactoryCache2.GetEntityFactory(GetType(LettercampaignEntityFactory))
		End Function
	
		''' <summary>Used for entity types which generate m:n helper classes. Adds the member entity collections (which represent the targets of the m:n)
		''' to the queue passed in (required for deep save). </summary>
		''' <param name="collectionsQueue">The queue to add the collecitons to.</param>
		Protected Overrides Sub AddToMemberEntityCollectionsQueue(collectionsQueue As Queue(Of IEntityCollection2))
		MyBase.AddToMemberEntityCollectionsQueue(collectionsQueue)
		' Enqueue order must match the Dequeue order in GetFromMemberEntityCollectionsQueue and
		' CreateMemberEntityCollectionsQueue: base entries first, then schedules, then templates.
		' Reordering assigns a collection to the wrong member or fails the cast.
		collectionsQueue.Enqueue(Me._letterschedule)
		collectionsQueue.Enqueue(Me._templateCollectionViaLetterschedule)
		End Sub

		''' <summary>Used for entity types which generate m:n helpers. Gets the member entity collections (which represent the targets of the m:n) from the
		''' queue passed in and sets the members accordingly (required for recursive save)</summary>
		''' <param name="collectionsQueue">Queue which contains the collections to add the collections to.</param>
		Protected Overrides Sub GetFromMemberEntityCollectionsQueue(collectionsQueue As Queue(Of IEntityCollection2))
			MyBase.GetFromMemberEntityCollectionsQueue(collectionsQueue)
		' Dequeued in the same order as enqueued: schedules first, then templates, after the base
		' has taken its own entries.
		Me._letterschedule = CType(collectionsQueue.Dequeue(), EntityCollection(of LetterscheduleEntity))
		Me._templateCollectionViaLetterschedule = CType(collectionsQueue.Dequeue(), EntityCollection(of TemplateEntity))
		End Sub

		''' <summary>Determines whether this entity's entity field collections are populated or not. Used for recursive deep save</summary>
		''' <returns>True if the member entity collections are populated, otherwise false</returns>
		Protected Overrides Function HasPopulatedMemberEntityCollections() As Boolean
		' This is true as soon as a collection object exists, even an empty one. Reading the
		' Letterschedule or TemplateCollectionViaLetterschedule property creates it and makes this
		' true.
		If Not Me._letterschedule Is Nothing Then
			return True
		End If
		If Not Me._templateCollectionViaLetterschedule Is Nothing Then
			return True
		End If
			return MyBase.HasPopulatedMemberEntityCollections()
		End Function

		''' <summary>Used for entity types which generate m:n helper classes. Creates and returns a list of member entity collections (which represent the targets of the m:n),
		''' in a specific order: first 1:1 related collections intermixed with 1:n related collections as well as m:1 related collections regarding
		''' embedded dependencies and after that the n:m related collections. It also requires a queue with flags which collections are required. If a collection
		''' is marked as required, additional lookup-code will be generated for collections which are not always fetched. </summary>
		''' <param name="collectionsQueue">The queue to add the collecitons to.</param>
		''' <param name="requiredQueue">The queue with flags saying if the collection will be fetched or not.</param>
		Protected Overrides Sub CreateMemberEntityCollectionsQueue(collectionsQueue As Queue(Of IEntityCollection2), requiredQueue As Queue(Of Boolean))
			MyBase.CreateMemberEntityCollectionsQueue(collectionsQueue, requiredQueue)
			Dim toAdd As IEntityCollection2
			' One flag is dequeued per collection in the fixed order schedules, templates. Nothing
			' is still enqueued when a collection is not required, so positions stay aligned.
			If requiredQueue.Dequeue() Then
				toAdd = New EntityCollection(Of LetterscheduleEntity)(EntityFactoryCache2.GetEntityFactory(GetType(LetterscheduleEntityFactory)))
			Else 
				toAdd = Nothing
			End If
			collectionsQueue.Enqueue(toAdd)
			If requiredQueue.Dequeue() Then
				toAdd = New EntityCollection(Of TemplateEntity)(EntityFactoryCache2.GetEntityFactory(GetType(TemplateEntityFactory)))
			Else 
				toAdd = Nothing
			End If
			collectionsQueue.Enqueue(toAdd)
		End Sub

		''' <summary>Creates a new ITypeDefaultValue instance.</summary>
		''' <returns>A fully initialized ITypeDefaultValue instance</returns>
		Protected Overrides Function CreateTypeDefaultValueProvider() As ITypeDefaultValue
			Return New TypeDefaultValue()
		End Function

		''' <summary>Gets a dictionary which contains the member variable name as key and the actual member variable as value. Used for recursive save.</summary>
		''' <returns>Filled dictionary when there are members which have to be saved recursively.</returns>
		''' <remarks>Derived classes have to override this member instead of the old Get*EntityCollections() functions, as this new method
		''' allows polymorphic behavior, which the old member couldn't.</remarks>
		Public Overrides Function GetRelatedData() As Dictionary(Of String, Object)
			Dim toReturn As Dictionary(Of String, Object) = New Dictionary(Of String, Object)()
			' These keys match the member names in MemberNames and in SetRelatedEntityProperty.
			' Values may be Nothing when a collection was never created.
			toReturn.Add("Letterschedule", Me._letterschedule)
			toReturn.Add("TemplateCollectionViaLetterschedule", Me._templateCollectionViaLetterschedule)
			Return toReturn
		End Function

		''' <summary>Adds the internal lists to the passed context to avoid creation of new instances when this entity is added to the passed transaction</summary>
		Protected Overrides Sub AddInternalsToContext()

				' Only collections that already exist get the context. One created later by its
				' property getter is not assigned a context here.
				If Not Me._letterschedule Is Nothing Then
					Me._letterschedule.ActiveContext = MyBase.ActiveContext
				End If
				If Not Me._templateCollectionViaLetterschedule Is Nothing Then
					Me._templateCollectionViaLetterschedule.ActiveContext = MyBase.ActiveContext
				End If
		End Sub

		''' <summary>Initializes the member variables.</summary>
		Protected Overridable Sub InitClassMembers()
			' The collections start as Nothing so they are created only on demand. This runs
			' before the key is generated in InitClassEmpty.
			Me._letterschedule = Nothing
			Me._templateCollectionViaLetterschedule = Nothing
			Me.PerformDependencyInjection()
			Me.OnInitClassMembersComplete()
		End Sub

		''' <summary>Initializes the hashtables for the entity type and entity field custom properties. </summary>
		Private Shared Sub SetupCustomPropertyHashtables()
			' There is one empty dictionary per field, keyed by the field's property name. Lookups
			' for a name not listed here find no entry.
			_customProperties = new Dictionary(Of string, string)()
			_fieldsCustomProperties = new Dictionary(Of string, Dictionary(Of string, string))()
			Dim fieldHashtable As Dictionary(of string, string) = nothing
			fieldHashtable = new Dictionary(Of string, string)()
			_fieldsCustomProperties.Add("Lettercampaignid", fieldHashtable)
			fieldHashtable = new Dictionary(Of string, string)()
			_fieldsCustomProperties.Add("Startdate", fieldHashtable)
			fieldHashtable = new Dictionary(Of string, string)()
			_fieldsCustomProperties.Add("Updatetimestamp", fieldHashtable)
			fieldHashtable = new Dictionary(Of string, string)()
			_fieldsCustomProperties.Add("Createtimestamp", fieldHashtable)
			fieldHashtable = new Dictionary(Of string, string)()
			_fieldsCustomProperties.Add("Updateuser", fieldHashtable)
			fieldHashtable = new Dictionary(Of string, string)()
			_fieldsCustomProperties.Add("Createuser", fieldHashtable)
			fieldHashtable = new Dictionary(Of string, string)()
			_fieldsCustomProperties.Add("Campaignname", fieldHashtable)
		End Sub

		''' <summary>Initializes the class with empty data, as if it is a new Entity.</summary>
		''' <param name="validator">The validator object for this LettercampaignEntity</param>
		Protected Overridable Sub InitClassEmpty(ByVal validator As IValidator, ByVal fields As IEntityFields2)
			OnInitializing()
			' The fields must be assigned before InitClassMembers and the state test, which both
			' depend on them.
			Me.Fields = fields
			' Every constructor marks the entity as new, including the one taking an existing
			' fields object.
			Me.IsNew = True
			Me.Validator = validator
			Me.InitClassMembers()
				If Me.Fields.State = SD.LLBLGen.Pro.ORMSupportClasses.EntityState.New Then
					' A new entity gets a GUID string as its key and the local time (not UTC) as
					' Createtimestamp. This happens only when the fields are in the New state, so
					' fields passed in with another state keep their own key. Updatetimestamp is
					' not set here.
					Me.Lettercampaignid = System.Guid.NewGuid.ToString()
					Me.Createtimestamp = System.DateTime.Now()
				End If
			OnInitialized()
		End Sub

#Region "Class Property Declarations"
		''' <summary>Returns the relations object with which this entity is related to other entities.</summary>
		Public Shared ReadOnly Property Relations() As LettercampaignRelations
			Get
				' A new relations object is built on every access, so callers holding one do not
				' share it with others.
				Return New LettercampaignRelations() 
			End Get
		End Property

		''' <summary>Dictionary with the custom properties for this entity class</summary>
		Public Shared ReadOnly Property CustomProperties() As Dictionary(Of String, String)
			Get
				Return _customProperties
			End Get
		End Property

		''' <summary>Returns a PrefetchPathElement2 object, which contains all the information to prefetch the related entities of type LetterscheduleEntity for this entity.</summary>
		Public Shared ReadOnly Property PrefetchPathLetterschedule() As IPrefetchPathElement2
			Get
				' The collection passed here is a fresh empty container that the prefetch fills;
				' it is not this entity's own collection.
				Return New PrefetchPathElement2(New EntityCollection(Of LetterscheduleEntity)(EntityFactoryCache2.GetEntityFactory(GetType(LetterscheduleEntityFactory))), _
					LettercampaignEntity.Relations.LetterscheduleEntityUsingLettercampaign, _
					CInt(AlneLio.RealEstate.Data.EntityType.LettercampaignEntity), 39, 0, Nothing, Nothing, Nothing, Nothing, "Letterschedule", SD.LLBLGen.Pro.ORMSupportClasses.RelationType.OneToMany)
			End Get
		End Property

		''' <summary>Returns a PrefetchPathElement2 object, which contains all the information to prefetch the related entities of type TemplateEntity for this entity.</summary>
		Public Shared ReadOnly Property PrefetchPathTemplateCollectionViaLetterschedule() As IPrefetchPathElement2
			Get
				Dim relationsToPrefetch As IRelationCollection = New RelationCollection()
				Dim relation As IEntityRelation = LettercampaignEntity.Relations.LetterscheduleEntityUsingLettercampaign
				' The alias "Letterschedule_" must match the one used in relationsToPrefetch and
				' in GetRelationInfoTemplateCollectionViaLetterschedule, so the join to templates
				' resolves through the same schedule alias.
				relation.SetAliases(String.Empty, "Letterschedule_")
				relationsToPrefetch.Add(LettercampaignEntity.Relations.LetterscheduleEntityUsingLettercampaign, "__LettercampaignEntity__", "Letterschedule_")
				relationsToPrefetch.Add(LetterscheduleEntity.Relations.TemplateEntityUsingLettertemplate, "Letterschedule_", String.Empty)
				' The relation given as the path's main relation is the schedule relation, with
				' its aliases set above. The full two-step join is passed separately in
				' relationsToPrefetch.
				Return New PrefetchPathElement2(New EntityCollection(Of TemplateEntity)(EntityFactoryCache2.GetEntityFactory(GetType(TemplateEntityFactory))), relation, _
					CInt(AlneLio.RealEstate.Data.EntityType.LettercampaignEntity), 92, 0, Nothing, Nothing, relationsToPrefetch, Nothing, "TemplateCollectionViaLetterschedule", SD.LLBLGen.Pro.ORMSupportClasses.RelationType.ManyToMany)
			End Get
		End Property

		''' <summary>The custom properties for this entity type.</summary>
		<Browsable(False), XmlIgnore()> _
		Public Overrides ReadOnly Property CustomPropertiesOfType() As Dictionary(Of String, String)
			Get
				Return CustomProperties
			End Get
		End Property

		''' <summary>The custom properties for the type of this entity instance.</summary>
		Public Shared ReadOnly Property FieldsCustomProperties() As Dictionary(Of String, Dictionary(Of String, String))
			Get
				Return _fieldsCustomProperties
			End Get
		End Property

		''' <summary>The custom properties for the type of this entity instance.</summary>
		<XmlIgnore()> _
		<Browsable(False)> _
		Public Overrides ReadOnly Property FieldsCustomPropertiesOfType() As Dictionary(Of String, Dictionary(Of String, String))
			Get
				Return FieldsCustomProperties
			End Get
		End Property

		''' <summary> Gets / sets the lettercampaignid</summary>
		Public Overridable Property Lettercampaignid() As System.String
			Get
				Return CType(Me.GetValue(LettercampaignFieldIndex.Lettercampaignid, True), System.String)
			End Get
			Set(value As System.String)
				Me.SetValue(LettercampaignFieldIndex.Lettercampaignid, value)
			End Set
		End Property

		''' <summary> Gets / sets the startdate</summary>
		Public Overridable Property Startdate() As System.DateTime
			Get
				Return CType(Me.GetValue(LettercampaignFieldIndex.Startdate, True), System.DateTime)
			End Get
			Set(value As System.DateTime)
				Me.SetValue(LettercampaignFieldIndex.Startdate, value)
			End Set
		End Property

		''' <summary> Gets / sets the updatetimestamp</summary>
		Public Overridable Property Updatetimestamp() As System.DateTime
			Get
				Return CType(Me.GetValue(LettercampaignFieldIndex.Updatetimestamp, True), System.DateTime)
			End Get
			Set(value As System.DateTime)
				Me.SetValue(LettercampaignFieldIndex.Updatetimestamp, value)
			End Set
		End Property

		''' <summary> Gets / sets the createtimestamp</summary>
		Public Overridable Property Createtimestamp() As System.DateTime
			Get
				Return CType(Me.GetValue(LettercampaignFieldIndex.Createtimestamp, True), System.DateTime)
			End Get
			Set(value As System.DateTime)
				Me.SetValue(LettercampaignFieldIndex.Createtimestamp, value)
			End Set
		End Property

		''' <summary> Gets / sets the updateuser</summary>
		Public Overridable Property Updateuser() As System.String
			Get
				Return CType(Me.GetValue(LettercampaignFieldIndex.Updateuser, True), System.String)
			End Get
			Set(value As System.String)
				Me.SetValue(LettercampaignFieldIndex.Updateuser, value)
			End Set
		End Property

		''' <summary> Gets / sets the createuser</summary>
		Public Overridable Property Createuser() As System.String
			Get
				Return CType(Me.GetValue(LettercampaignFieldIndex.Createuser, True), System.String)
			End Get
			Set(value As System.String)
				Me.SetValue(LettercampaignFieldIndex.Createuser, value)
			End Set
		End Property

		''' <summary> Gets / sets the campaignname</summary>
		Public Overridable Property Campaignname() As System.String
			Get
				Return CType(Me.GetValue(LettercampaignFieldIndex.Campaignname, True), System.String)
			End Get
			Set(value As System.String)
				Me.SetValue(LettercampaignFieldIndex.Campaignname, value)
			End Set
		End Property



		''' <summary> Gets the EntityCollection with the related entities of type 'LetterscheduleEntity' which are related to this entity via a relation of type '1:n'. 
		''' If the EntityCollection hasn't been fetched yet, the collection returned will be empty. Also the relatedEntityCollection
		''' will be sorted by the sorting specification defined in the constructor of the used PrefetchPath element. If for the entity a sort was
		''' specified it will be ignored.</summary>
		<TypeContainedAttribute(GetType(LetterscheduleEntity))> _
		Public Overridable ReadOnly Property Letterschedule() As EntityCollection(Of LetterscheduleEntity)
			Get
				' The collection is created lazily on first read and registered with this entity
				' as its container under the name "Lettercampaign_". Code testing the backing
				' field for Nothing sees it only after that first read.
				If Me._letterschedule Is Nothing Then
					Me._letterschedule = New EntityCollection(Of LetterscheduleEntity)(EntityFactoryCache2.GetEntityFactory(GetType(LetterscheduleEntityFactory)))
					Me._letterschedule.SetContainingEntityInfo(Me, "Lettercampaign_")
				End If
				return Me._letterschedule
			End Get
		End Property

		''' <summary> Gets the EntityCollection with related entities of type 'TemplateEntity' whick are related to this entity using an m:n relationship. The m:n relationship is specified as follows:
		''' Lettercampaign - Letterschedule (m:1), Letterschedule - Template (m:1) 
		''' If the EntityCollection hasn't been fetched yet, the collection returned will be empty.
		''' </summary>
		<TypeContainedAttribute(GetType(TemplateEntity))> _
		Public Overridable ReadOnly Property TemplateCollectionViaLetterschedule() As EntityCollection(Of TemplateEntity)
			Get
				If Me._templateCollectionViaLetterschedule Is Nothing Then
					Me._templateCollectionViaLetterschedule = New EntityCollection(Of TemplateEntity)(EntityFactoryCache2.GetEntityFactory(GetType(TemplateEntityFactory)))
					' Templates reach a campaign only through its letter schedules, so this side
					' of the m:n link is read-only. Only SetRelatedEntityProperty lifts the flag,
					' briefly.
					Me._templateCollectionViaLetterschedule.IsReadOnly = True
				End If
				Return Me._templateCollectionViaLetterschedule
			End Get
		End Property


		''' <summary> Indicates in which type of hierarchy this entity is in. </summary>
		<Browsable(False), XmlIgnore()> _
		Protected Overrides ReadOnly Property LLBLGenProIsInHierarchyOfType() As SD.LLBLGen.Pro.ORMSupportClasses.InheritanceHierarchyType
			Get
				Return CType((0), SD.LLBLGen.Pro.ORMSupportClasses.InheritanceHierarchyType)
			End Get
		End Property

		''' <summary> Indicates whether this entity is a subtype</summary>
		<Browsable(False), XmlIgnore()> _
		Protected Overrides ReadOnly Property LLBLGenProIsSubType() As Boolean
			Get
				Return False
			End Get
		End Property

		''' <summary> The relevant entitytype int value, for use in a (Gen)DBRequest.</summary>
		<Browsable(False), XmlIgnore()> _
		Public Overrides ReadOnly Property LLBLGenProEntityTypeValue() As Integer 
			Get 
				Return CInt(AlneLio.RealEstate.Data.EntityType.LettercampaignEntity)
			End Get 
		End Property


#End Region


		''' <summary>Member names class for this entity.</summary>
		Public NotInheritable Class MemberNames
		''' <summary>Member name Letterschedule</summary>
		Public Shared ReadOnly Letterschedule As String = "Letterschedule"
		''' <summary>Member name TemplateCollectionViaLetterschedule</summary>
		Public Shared ReadOnly TemplateCollectionViaLetterschedule As String = "TemplateCollectionViaLetterschedule"

			''' <summary>
			''' The private constructor leaves the class usable only through its shared name
			''' strings.
			''' </summary>
			Private Sub New()
				' no instances
			End Sub
		End Class
	End Class
End Namespace
