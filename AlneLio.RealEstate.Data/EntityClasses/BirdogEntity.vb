Imports System.ComponentModel
Imports System.Runtime.Serialization
Imports System.Xml.Serialization
Imports AlneLio.RealEstate.Data.FactoryClasses
Imports AlneLio.RealEstate.Data.HelperClasses
Imports AlneLio.RealEstate.Data.RelationClasses
Imports SD.LLBLGen.Pro.ORMSupportClasses


Namespace EntityClasses
	''' <summary>
	''' Entity class which represents the entity 'Birdog'.<br/><br/>
	''' 
	''' </summary>
	<Serializable()>
	Public Class BirdogEntity
		Inherits ContactEntity

#Region "Class Member Declarations"
		Private WithEvents _propertylead As EntityCollection(Of PropertyleadEntity)
		Private WithEvents _agentCollectionViaPropertylead As EntityCollection(Of AgentEntity)

		Private Shared _customProperties As Dictionary(Of String, String)
		Private Shared _fieldsCustomProperties As Dictionary(Of String, Dictionary(Of String, String))
#End Region

		''' <summary> Static CTor for setting up custom property hashtables. Is executed before the first instance of this entity class is constructed. </summary>
		Shared Sub New()
			' A shared constructor runs once per AppDomain, before any instance is built, so the
			' dictionaries exist before the first instance reads them.
			SetupCustomPropertyHashtables()
		End Sub

		''' <summary> CTor</summary>
		Public Sub New()
			MyBase.New()
			' This name must match the "BirdogEntity" key used for the inheritance lookups in
			' GetInheritanceInfo, GetEntityTypeFilter and CheckIfIsSubTypeOf.
			SetName("BirdogEntity")
		End Sub

		''' <summary> CTor</summary>
		''' <remarks>For framework usage.</remarks>
		Public Sub New(fields As IEntityFields2)
			MyBase.New(fields)
			SetName("BirdogEntity")
		End Sub

		''' <summary> CTor</summary>
		''' <param name="validator">The custom validator object for this BirdogEntity</param>
		Public Sub New(validator As IValidator)
			MyBase.New(validator)
			SetName("BirdogEntity")
		End Sub

		''' <summary> CTor</summary>
		''' <param name="birdogid">PK value for Birdog which data should be fetched into this Birdog object</param>
		Public Sub New(birdogid As System.String)
			MyBase.New(birdogid)
			SetName("BirdogEntity")
		End Sub

		''' <summary> CTor</summary>
		''' <param name="birdogid">PK value for Birdog which data should be fetched into this Birdog object</param>
		''' <param name="validator">The custom validator object for this BirdogEntity</param>
		Public Sub New(birdogid As System.String, validator As IValidator)
			MyBase.New(birdogid, validator)
			SetName("BirdogEntity")
		End Sub

		''' <summary>Protected CTor for deserialization</summary>
		<EditorBrowsable(EditorBrowsableState.Never)> _
		Protected Sub New(info As SerializationInfo, context As StreamingContext)
			MyBase.New(info, context)
			' In Fast mode the related collections are not read by name here; they go through the
			' member-collection queue overrides instead. The keys read here must match the keys
			' written in GetObjectData.
			If SerializationHelper.Optimization <> SerializationOptimization.Fast Then
				_propertylead = CType(info.GetValue("_propertylead", GetType(EntityCollection(Of PropertyleadEntity))), EntityCollection(Of PropertyleadEntity))
				_agentCollectionViaPropertylead = CType(info.GetValue("_agentCollectionViaPropertylead", GetType(EntityCollection(Of AgentEntity))), EntityCollection(Of AgentEntity))

				FixupDeserialization(FieldInfoProviderSingleton.GetInstance())
			End If

		End Sub

		''' <summary> Performs the desync setup when a FK field is changed. If the field referenced by fieldIndex is mapped onto a relation in which this entity
		''' is used for a PK-FK sync. (so this entity is the PK side), the method will sync the FK value, specified by the fieldindex parameter, to the PK field on the 
		''' opposite entity (the related entity), which is dirty (and possibly new) and references this entity using the mapped relation.<br/><br/>
		''' When this entity is the PK side of the relation specified by relationToSync, it indicates that this entity is new or has its PK field(s) updated
		''' and the related entity referenced by navigator relationToSync is already saved/persisted. The 'new' FK value is already in the related entity (so the new
		''' related entity's FK field). We have to sync from the opposite side of the relation, to update this entity's PK field value. So we use the reversed navigator to 
		''' get the value.
		''' </summary>
		''' <param name="fieldIndex">Index of the field to set.</param>
		Protected Overrides Sub PerformDesyncSetupFKFieldChange(fieldIndex As Integer)
			' The only FK fields handled here come from the base.
			Dim wrappedFieldIndex As BirdogFieldIndex = CType(fieldIndex, BirdogFieldIndex)
			' FK fields, call base
			MyBase.PerformDesyncSetupFKFieldChange(fieldIndex)
		End Sub

		''' <summary> Sets the related entity property to the entity specified. If the property is a collection, it will add the entity specified to that collection.</summary>
		''' <param name="propertyName">Name of the property.</param>
		''' <param name="entity">Entity to set as an related entity</param>
		<EditorBrowsable(EditorBrowsableState.Never)> _
		Public Overrides Sub SetRelatedEntityProperty(propertyName As String, entity As IEntity2)
			Select Case propertyName
				Case "Propertylead"
					Me.Propertylead.Add(CType(entity, PropertyleadEntity))
				Case "AgentCollectionViaPropertylead"
					' Agent collection is read-only: it is created read-only by its getter, so Add
					' would be refused. The flag is lifted only for this single Add and set back,
					' so callers still see a read-only m:n view.
					Me.AgentCollectionViaPropertylead.IsReadOnly = False
					Me.AgentCollectionViaPropertylead.Add(CType(entity, AgentEntity))
					Me.AgentCollectionViaPropertylead.IsReadOnly = True
				Case Else
					MyBase.SetRelatedEntityProperty(propertyName, entity)
			End Select
		End Sub

		''' <summary> Checks if the relation mapped by the property with the name specified is a one way / single sided relation.</summary>
		''' <param name="propertyName">Name of the property which is mapped onto the relation to check</param>
		''' <returns>true if the relation is a one way / single sided relation, false otherwise</returns>
		<EditorBrowsable(EditorBrowsableState.Never)> _
		Protected Overrides Function CheckOneWayRelations(propertyName As String) As Boolean
			Dim numberOfOneWayRelations As Integer = 0
			Select Case propertyName
				Case Nothing
					' A Nothing name asks whether this type has any one-way relation at all. This
					' class adds none, so the answer comes from the base.
					Return ((numberOfOneWayRelations > 0) Or MyBase.CheckOneWayRelations(Nothing))
				Case Else
					Return MyBase.CheckOneWayRelations(propertyName)
			End Select
		End Function

		''' <summary> Sets the internal parameter related to the fieldname passed to the instance relatedEntity. </summary>
		''' <param name="relatedEntity">Instance to set as the related entity of type entityType</param>
		''' <param name="fieldName">Name of field mapped onto the relation which resolves in the instance relatedEntity</param>
		<EditorBrowsable(EditorBrowsableState.Never)> _
		Public Overrides Sub SetRelatedEntity(relatedEntity As IEntity2, fieldName As String)
			Select Case fieldName
				Case "Propertylead"
					Me.Propertylead.Add(CType(relatedEntity, PropertyleadEntity))
					' The lead is added to the collection before the set event fires, so handlers
					' already see it in Propertylead.
					OnRelatedEntitySet(relatedEntity, fieldName)
				Case Else
					MyBase.SetRelatedEntity(relatedEntity, fieldName)
			End Select
		End Sub

		''' <summary> Unsets the internal parameter related to the fieldname passed to the instance relatedEntity. Reverses the actions taken by SetRelatedEntity() </summary>
		''' <param name="relatedEntity">Instance to unset as the related entity of type entityType</param>
		''' <param name="fieldName">Name of field mapped onto the relation which resolves in the instance relatedEntity</param>
		''' <param name="signalRelatedEntityManyToOne">if set to true it will notify the manytoone side, if applicable.</param>
		<EditorBrowsable(EditorBrowsableState.Never)> _
		Public Overrides Sub UnsetRelatedEntity(relatedEntity As IEntity2, fieldName As String, signalRelatedEntityManyToOne As Boolean)
			Select Case fieldName
				Case "Propertylead"
					' Removal is delegated to the base helper. signalRelatedEntityManyToOne
					' decides whether the lead's side is told as well.
					MyBase.PerformRelatedEntityRemoval(Me.Propertylead, relatedEntity, signalRelatedEntityManyToOne)
					OnRelatedEntityUnset(relatedEntity, fieldName)
				Case Else
					MyBase.UnsetRelatedEntity(relatedEntity, fieldName, signalRelatedEntityManyToOne)
			End Select
		End Sub

		''' <summary> Gets a collection of related entities referenced by this entity which depend on this entity (this entity is the PK side of their FK fields).</summary>
		''' <returns>Collection with 0 or more IEntity2 objects, referenced by this entity</returns>
		Public Overrides Function GetDependingRelatedEntities() As List(Of IEntity2)
			Dim toReturn As New List(Of IEntity2)()
			' This level adds no depending single entities, so the list is only what ContactEntity
			' reports.
			toReturn.AddRange(MyBase.GetDependingRelatedEntities())
			Return toReturn
		End Function

		''' <summary> Gets a collection of related entities referenced by this entity which this entity depends on (this entity is the FK side of their PK fields).</summary>
		''' <returns>Collection with 0 or more IEntity2 objects, referenced by this entity</returns>
		Public Overrides Function GetDependentRelatedEntities() As List(Of IEntity2)
			Dim toReturn As New List(Of IEntity2)()
			' This level adds no single entities it depends on, so the list is only what
			' ContactEntity reports.
			toReturn.AddRange(MyBase.GetDependentRelatedEntities())
			Return toReturn
		End Function

		''' <summary> Gets a list of all entity collections stored as member variables in this entity.</summary>
		''' <returns>Collection with 0 or more IEntityCollection2 objects, referenced by this entity</returns>
		Public Overrides Function GetMemberEntityCollections() As List(Of IEntityCollection2)
			Dim toReturn As New List(Of IEntityCollection2)()
			' Only Propertylead is listed; the read-only agent collection is not returned here.
			' GetRelatedData and the member-collection queues do include it.
			toReturn.Add(Me.Propertylead)
			toReturn.AddRange(MyBase.GetMemberEntityCollections())
			Return toReturn
		End Function

		''' <summary> Gets the inheritance info provider instance of the project this entity instance is located in. </summary>
		''' <returns>ready to use inheritance info provider instance.</returns>
		<EditorBrowsable(EditorBrowsableState.Never)> _
		Public Overrides Function GetInheritanceInfo() As IInheritanceInfo
			Return InheritanceInfoProviderSingleton.GetInstance().GetInheritanceInfo("BirdogEntity", False)
		End Function

		''' <summary> Gets a predicateexpression which filters on this entity</summary>
		''' <returns>ready to use predicateexpression</returns>
		Public Shared Shadows Function GetEntityTypeFilter() As IPredicateExpression
			' Because this is a target-per-entity subtype, the filter limits a ContactEntity query
			' to rows that are bird dogs.
			Return InheritanceInfoProviderSingleton.GetInstance().GetEntityTypeFilter("BirdogEntity", False)
		End Function

		''' <summary> Gets a predicateexpression which filters on this entity</summary>
		''' <param name="negate">Flag to produce a NOT filter, (true), or a normal filter (false).</param>
		''' <returns>ready to use predicateexpression</returns>
		Public Shared Shadows Function GetEntityTypeFilter(negate As Boolean) As IPredicateExpression
			' A negate value of True produces a NOT filter, selecting contacts that are not bird
			' dogs.
			Return InheritanceInfoProviderSingleton.GetInstance().GetEntityTypeFilter("BirdogEntity", negate)
		End Function

		''' <summary>ISerializable member. Does custom serialization so event handlers do not get serialized.</summary>
		''' <param name="info"></param>
		''' <param name="context"></param>
		Public Overrides Sub GetObjectData(info As SerializationInfo, context As StreamingContext)
			If SerializationHelper.Optimization <> SerializationOptimization.Fast Then
				Dim collectionToAdd As IEntityCollection2 = Nothing
				collectionToAdd = Nothing
				' An empty collection, or any collection on an entity marked for deletion, is
				' written as Nothing. After deserialization the field is then Nothing, and the
				' property getter builds a fresh empty collection on first access.
				If Not _propertylead Is Nothing AndAlso _propertylead.Count > 0 AndAlso Not Me.MarkedForDeletion Then
					collectionToAdd = _propertylead
				End If
				' The key is written even when the value is Nothing, so the deserializing
				' constructor can always find it.
				info.AddValue("_propertylead", collectionToAdd)
				collectionToAdd = Nothing
				If Not _agentCollectionViaPropertylead Is Nothing AndAlso _agentCollectionViaPropertylead.Count > 0 AndAlso Not Me.MarkedForDeletion Then
					collectionToAdd = _agentCollectionViaPropertylead
				End If
				info.AddValue("_agentCollectionViaPropertylead", collectionToAdd)
			End If

			' The base data is added in both serialization modes, after this class's collections.
			MyBase.GetObjectData(info, context)
		End Sub

		''' <summary>Returns true if the original value for the field with the fieldIndex passed in, read from the persistent storage was NULL, false otherwise.
		''' Should not be used for testing if the current value is NULL, use <see cref="TestCurrentFieldValueForNull"/> for that.</summary>
		''' <param name="fieldIndex">Index of the field to test if that field was NULL in the persistent storage</param>
		''' <returns>true if the field with the passed in index was NULL in the persistent storage, false otherwise</returns>
		Public Function TestOriginalFieldValueForNull(fieldIndex As BirdogFieldIndex) As Boolean
			' This reads the field's IsNull flag, which reflects the value as loaded from storage,
			' not later edits.
			Return MyBase.Fields(CInt(fieldIndex)).IsNull
		End Function

		''' <summary>Returns true if the current value for the field with the fieldIndex passed in represents null/not defined, false otherwise.
		''' Should not be used for testing if the original value (read from the db) is NULL</summary>
		''' <param name="fieldIndex">Index of the field to test if its currentvalue is null/undefined</param>
		''' <returns>true if the field's value isn't defined yet, false otherwise</returns>
		Public Function TestCurrentFieldValueForNull(fieldIndex As BirdogFieldIndex) As Boolean
			' Unlike TestOriginalFieldValueForNull, this looks at the current value, so a field
			' set in memory but not yet saved is judged by its new value.
			Return MyBase.CheckIfCurrentFieldValueIsNull(CInt(fieldIndex))
		End Function

		''' <summary>Determines whether this entity is a subType of the entity represented by the passed in enum value, which represents a value in the EntityType enum</summary>
		''' <param name="typeOfEntity">Type of entity.</param>
		''' <returns>true if the passed in type is a supertype of this entity, otherwise false</returns>
		<EditorBrowsable(EditorBrowsableState.Never)> _
		Public Overrides Function CheckIfIsSubTypeOf(typeOfEntity As Integer) As Boolean
			' The integer is converted to its EntityType name, so only values defined in
			' EntityType give a meaningful name.
			Return InheritanceInfoProviderSingleton.GetInstance().CheckIfIsSubTypeOf("BirdogEntity", CType(typeOfEntity, EntityType).ToString())
		End Function

		''' <summary>Gets all relations of the BirdogEntity.</summary>
		''' <returns>A list of all relations of the BirdogEntity.</returns>
		Public Overrides Function GetAllRelations() As List(Of IEntityRelation)
			Return New BirdogRelations().GetAllRelations()
		End Function

		''' <summary> Creates a new IRelationPredicateBucket object which contains the predicate expression and relation collection to fetch
		''' the related entities of type 'Propertylead' to this entity.</summary>
		''' <returns></returns>
		Public Overridable Function GetRelationInfoPropertylead() As IRelationPredicateBucket
			Dim bucket As IRelationPredicateBucket = New RelationPredicateBucket()
			' Leads are matched by their Birdog field against this entity's current Birdogid
			' value. For example, Birdogid "B1" yields the leads whose Birdog is "B1"; no
			' relations are needed because the filter hits the lead table alone.
			bucket.PredicateExpression.Add(New FieldCompareValuePredicate(PropertyleadFields.Birdog, Nothing, ComparisonOperator.Equal, Me.Birdogid))
			Return bucket
		End Function

		''' <summary> Creates a new IRelationPredicateBucket object which contains the predicate expression and relation collection to fetch
		''' the related entities of type 'Agent' to this entity.</summary>
		''' <returns></returns>
		Public Overridable Function GetRelationInfoAgentCollectionViaPropertylead() As IRelationPredicateBucket
			Dim bucket As IRelationPredicateBucket = New RelationPredicateBucket()
			' The aliases chain Birdog to Propertylead_ to Agent. They must match the ones used in
			' PrefetchPathAgentCollectionViaPropertylead, so both fetch routes build the same
			' join.
			bucket.Relations.Add(BirdogEntity.Relations.PropertyleadEntityUsingBirdog, "__BirdogEntity__", "Propertylead_", JoinHint.None)
			bucket.Relations.Add(PropertyleadEntity.Relations.AgentEntityUsingAgent, "Propertylead_", String.Empty, JoinHint.None)
			' The filter is on the Birdog side of the join. For example, Birdogid "B1" returns
			' every agent on any lead whose Birdog field is "B1", once per matching lead row the
			' join produces.
			bucket.PredicateExpression.Add(New FieldCompareValuePredicate(BirdogFields.Birdogid, Nothing, ComparisonOperator.Equal, Me.Birdogid, "__BirdogEntity__"))
			Return bucket
		End Function

		''' <summary>Creates entity fields object for this entity. Used in constructor to setup this entity in a polymorphic scenario.</summary>
		Protected Overrides Function CreateFields() As IEntityFields2
			' The field set comes from the BirdogEntity type value, so it includes the fields
			' inherited from ContactEntity.
			Return EntityFieldsFactory.CreateEntityFieldsObject(EntityType.BirdogEntity)
		End Function

		''' <summary>Creates a new instance of the factory related to this entity</summary>
		Protected Overrides Function CreateEntityFactory() As IEntityFactory2
			' The factory comes from the shared cache rather than being created per entity.
			Return EntityFactoryCache2.GetEntityFactory(GetType(BirdogEntityFactory))
		End Function

		''' <summary>Adds the member collections to the collections queue (base first)</summary>
		''' <param name="collectionsQueue">The collections queue.</param>
		Protected Overrides Sub AddToMemberEntityCollectionsQueue(collectionsQueue As Queue(Of IEntityCollection2))
			' Base collections go in first, then this class's two in a fixed order.
			' GetFromMemberEntityCollectionsQueue and CreateMemberEntityCollectionsQueue read the
			' queues in this same order.
			MyBase.AddToMemberEntityCollectionsQueue(collectionsQueue)
			collectionsQueue.Enqueue(_propertylead)
			collectionsQueue.Enqueue(_agentCollectionViaPropertylead)
		End Sub

		''' <summary>Gets the member collections queue from the queue (base first)</summary>
		''' <param name="collectionsQueue">The collections queue.</param>
		Protected Overrides Sub GetFromMemberEntityCollectionsQueue(collectionsQueue As Queue(Of IEntityCollection2))
			' Dequeue order must mirror AddToMemberEntityCollectionsQueue exactly: base
			' collections first, then _propertylead, then _agentCollectionViaPropertylead.
			' Swapping two lines casts the wrong collection and fails at the CType.
			MyBase.GetFromMemberEntityCollectionsQueue(collectionsQueue)
			_propertylead = CType(collectionsQueue.Dequeue(), EntityCollection(Of PropertyleadEntity))
			_agentCollectionViaPropertylead = CType(collectionsQueue.Dequeue(), EntityCollection(Of AgentEntity))
		End Sub

		''' <summary>Determines whether the entity has populated member collections</summary>
		''' <returns>true if the entity has populated member collections.</returns>
		Protected Overrides Function HasPopulatedMemberEntityCollections() As Boolean
			' This returns True as soon as either collection has been instantiated, even if it
			' holds no entities. Touching the Propertylead or AgentCollectionViaPropertylead
			' getter is enough to make this True.
			If Not _propertylead Is Nothing Then
				Return True
			End If
			If Not _agentCollectionViaPropertylead Is Nothing Then
				Return True
			End If
			Return MyBase.HasPopulatedMemberEntityCollections()
		End Function

		''' <summary>Creates the member entity collections queue.</summary>
		''' <param name="collectionsQueue">The collections queue.</param>
		''' <param name="requiredQueue">The required queue.</param>
		Protected Overrides Sub CreateMemberEntityCollectionsQueue(collectionsQueue As Queue(Of IEntityCollection2), requiredQueue As Queue(Of Boolean))
			' The base takes its own flags from requiredQueue first. The next two flags are for
			' Propertylead and then AgentCollectionViaPropertylead, matching the enqueue order
			' used elsewhere. A False flag enqueues Nothing, so the slot count stays the same
			' either way.
			MyBase.CreateMemberEntityCollectionsQueue(collectionsQueue, requiredQueue)
			Dim toAdd As IEntityCollection2 = Nothing
			If requiredQueue.Dequeue() Then
				toAdd = New EntityCollection(Of PropertyleadEntity)(EntityFactoryCache2.GetEntityFactory(GetType(PropertyleadEntityFactory)))
			Else
				toAdd = Nothing
			End If
			collectionsQueue.Enqueue(toAdd)
			If requiredQueue.Dequeue() Then
				toAdd = New EntityCollection(Of AgentEntity)(EntityFactoryCache2.GetEntityFactory(GetType(AgentEntityFactory)))
			Else
				toAdd = Nothing
			End If
			collectionsQueue.Enqueue(toAdd)
		End Sub

		''' <summary>Creates the ITypeDefaultValue instance used to provide default values for value types which aren't of type nullable(of T)</summary>
		''' <returns></returns>
		Protected Overrides Function CreateTypeDefaultValueProvider() As ITypeDefaultValue
			Return New TypeDefaultValue()
		End Function

		''' <summary>Gets all related data objects, stored by name. The name is the field name mapped onto the relation for that particular data element.</summary>
		''' <returns>Dictionary with per name the related referenced data element, which can be an entity collection or an entity or null</returns>
		Public Overrides Function GetRelatedData() As Dictionary(Of String, Object)
			Dim toReturn As Dictionary(Of String, Object) = MyBase.GetRelatedData()
			' Entries may be Nothing when a collection was never created.
			toReturn.Add("Propertylead", _propertylead)
			toReturn.Add("AgentCollectionViaPropertylead", _agentCollectionViaPropertylead)
			Return toReturn
		End Function

		''' <summary> Adds the internals to the active context. </summary>
		Protected Overrides Sub AddInternalsToContext()
			If Not _propertylead Is Nothing Then
				' The collections join the context before the base adds its own internals; ones
				' still Nothing are skipped.
				_propertylead.ActiveContext = MyBase.ActiveContext
			End If
			If Not _agentCollectionViaPropertylead Is Nothing Then
				_agentCollectionViaPropertylead.ActiveContext = MyBase.ActiveContext
			End If
			MyBase.AddInternalsToContext()
		End Sub

		''' <summary> Initializes the class members</summary>
		Protected Overrides Sub InitClassMembers()
			MyBase.InitClassMembers()
			' Resetting to Nothing lets the property getters create the collections lazily on
			' first use.
			_propertylead = Nothing
			_agentCollectionViaPropertylead = Nothing
		End Sub

#Region "Custom Property Hashtables Setup"
		''' <summary> Adds the custom properties for this entity class to the Hashtable, if they're not yet present, using the entity's property name
		''' as the key,</summary>
		Private Shared Sub SetupCustomPropertyHashtables()
			_customProperties = New Dictionary(Of String, String)
			_fieldsCustomProperties = New Dictionary(Of String, Dictionary(Of String, String))
			Dim fieldHashtable As Dictionary(Of String, String) = Nothing
			fieldHashtable = New Dictionary(Of String, String)
			' The keys must equal the property names Birdogid, Repid and Reppassword. Each field
			' gets its own empty dictionary, and the type-level dictionary stays empty.
			_fieldsCustomProperties.Add("Birdogid", fieldHashtable)
			fieldHashtable = New Dictionary(Of String, String)
			_fieldsCustomProperties.Add("Repid", fieldHashtable)
			fieldHashtable = New Dictionary(Of String, String)
			_fieldsCustomProperties.Add("Reppassword", fieldHashtable)
		End Sub
#End Region

		''' <summary>
		''' Initializes the class members
		''' </summary>
		Protected Overrides Sub InitClassEmpty(validator As IValidator, fields As IEntityFields2)
			MyBase.InitClassEmpty(validator, fields)
		End Sub

		''' <summary> The relations object holding all relations of this entity with other entity classes.</summary>
		Public Shared Shadows ReadOnly Property Relations() As BirdogRelations
			Get
				' Each call returns a new BirdogRelations instance.
				Return New BirdogRelations()
			End Get
		End Property

#Region "Custom Properties"
		''' <summary> Hashtable containing custom properties of this entity type.</summary>
		Public Shared Shadows ReadOnly Property CustomProperties() As Dictionary(Of String, String)
			Get
				Return _customProperties
			End Get
		End Property

#End Region

#Region "PrefetchPath Properties"

		''' <summary> Creates a new PrefetchPathElement2 object which contains all the information to prefetch the related entities of type 'Propertylead' 
		''' for this entity. Add the object returned by this property to an existing PrefetchPath2 instance.</summary>
		''' <returns>Ready to use IPrefetchPathElement2 implementation.</returns>
		Public Shared ReadOnly Property PrefetchPathPropertylead() As IPrefetchPathElement2
			Get
				Return New PrefetchPathElement2(New EntityCollection(Of PropertyleadEntity)(EntityFactoryCache2.GetEntityFactory(GetType(PropertyleadEntityFactory))), Relations.PropertyleadEntityUsingBirdog, CInt(EntityType.BirdogEntity), CInt(EntityType.PropertyleadEntity), 0, Nothing, Nothing, Nothing, Nothing, "Propertylead", RelationType.OneToMany)
			End Get
		End Property

		''' <summary> Creates a new PrefetchPathElement2 object which contains all the information to prefetch the related entities of type 'Agent' 
		''' for this entity. Add the object returned by this property to an existing PrefetchPath2 instance.</summary>
		''' <returns>Ready to use IPrefetchPathElement2 implementation.</returns>
		Public Shared ReadOnly Property PrefetchPathAgentCollectionViaPropertylead() As IPrefetchPathElement2
			Get
				Dim relationset As IRelationCollection = New RelationCollection()
				Dim relation As IEntityRelation
				relation = DirectCast(Relations.PropertyleadEntityUsingBirdog, IEntityRelation)
				' Only the end alias is set on the primary relation, with the start alias left
				' empty. The relation set below carries the full "__BirdogEntity__" to
				' "Propertylead_" aliasing used for the join.
				relation.SetAliases(String.Empty, "Propertylead_")
				relationset.Add(Relations.PropertyleadEntityUsingBirdog, "__BirdogEntity__", "Propertylead_", JoinHint.None)
				relationset.Add(PropertyleadEntity.Relations.AgentEntityUsingAgent, "Propertylead_", String.Empty, JoinHint.None)
				' ManyToMany here means agents reached through property leads, not through a
				' direct link table of their own.
				Return New PrefetchPathElement2(New EntityCollection(Of AgentEntity)(EntityFactoryCache2.GetEntityFactory(GetType(AgentEntityFactory))), relation, CInt(EntityType.BirdogEntity), CInt(EntityType.AgentEntity), 0, Nothing, Nothing, relationset, Nothing, "AgentCollectionViaPropertylead", RelationType.ManyToMany)
			End Get
		End Property

#End Region

		''' <summary> The custom properties for the type of this entity instance.</summary>
		<Browsable(False), XmlIgnore()> _
		Public Overrides ReadOnly Property CustomPropertiesOfType() As Dictionary(Of String, String)
			Get
				Return BirdogEntity.CustomProperties
			End Get
		End Property

		''' <summary> The custom properties for the fields of this entity type. The returned Hashtable contains per fieldname a hashtable of name-value pairs. </summary>
		Public Shared Shadows ReadOnly Property FieldsCustomProperties() As Dictionary(Of String, Dictionary(Of String, String))
			Get
				Return _fieldsCustomProperties
			End Get
		End Property

		''' <summary> The custom properties for the fields of the type of this entity instance. The returned Hashtable contains per fieldname a hashtable of name-value pairs. </summary>
		<XmlIgnore(), Browsable(False)> _
		Public Overrides ReadOnly Property FieldsCustomPropertiesOfType() As Dictionary(Of String, Dictionary(Of String, String))
			Get
				Return BirdogEntity.FieldsCustomProperties
			End Get
		End Property

		''' <summary> The Birdogid property of the Entity Birdog</summary>
		Public Overridable Property Birdogid() As System.String
			Get
				Return CStr(GetValue(CInt(BirdogFieldIndex.Birdogid), True))
			End Get
			Set(value As System.String)
				SetValue(CInt(BirdogFieldIndex.Birdogid), value)
			End Set
		End Property

		''' <summary> The Repid property of the Entity Birdog</summary>
		Public Overridable Property Repid() As System.String
			Get
				Return CStr(GetValue(CInt(BirdogFieldIndex.Repid), True))
			End Get
			Set(value As System.String)
				SetValue(CInt(BirdogFieldIndex.Repid), value)
			End Set
		End Property

		''' <summary> The Reppassword property of the Entity Birdog</summary>
		Public Overridable Property Reppassword() As System.String
			Get
				Return CStr(GetValue(CInt(BirdogFieldIndex.Reppassword), True))
			End Get
			Set(value As System.String)
				SetValue(CInt(BirdogFieldIndex.Reppassword), value)
			End Set
		End Property

		''' <summary> Gets the EntityCollection with the related entities of type 'PropertyleadEntity' which are related to this entity via a relation of type '1:n'.
		''' If the EntityCollection hasn't been fetched yet, the collection returned will be empty.</summary>
		<TypeContainedAttribute(GetType(PropertyleadEntity))> _
		Public Overridable ReadOnly Property Propertylead() As EntityCollection(Of PropertyleadEntity)
			Get
				If _propertylead Is Nothing Then
					_propertylead = New EntityCollection(Of PropertyleadEntity)(EntityFactoryCache2.GetEntityFactory(GetType(PropertyleadEntityFactory)))
					' The new collection is tied to this entity under the name "Birdog_", so leads
					' added to it refer back to this bird dog.
					_propertylead.SetContainingEntityInfo(Me, "Birdog_")
				End If
				Return _propertylead
			End Get
		End Property

		''' <summary> Gets the EntityCollection with the related entities of type 'AgentEntity' which are related to this entity via a relation of type 'm:n'.
		''' If the EntityCollection hasn't been fetched yet, the collection returned will be empty.</summary>
		<TypeContainedAttribute(GetType(AgentEntity))> _
		Public Overridable ReadOnly Property AgentCollectionViaPropertylead() As EntityCollection(Of AgentEntity)
			Get
				If _agentCollectionViaPropertylead Is Nothing Then
					_agentCollectionViaPropertylead = New EntityCollection(Of AgentEntity)(EntityFactoryCache2.GetEntityFactory(GetType(AgentEntityFactory)))
					' Only the collection created here is marked read-only. Collections restored
					' by deserialization or from the queue keep whatever state they arrived with.
					_agentCollectionViaPropertylead.IsReadOnly = True
				End If
				Return _agentCollectionViaPropertylead
			End Get
		End Property

		''' <summary> Gets the type of the hierarchy this entity is in. </summary>
		<Browsable(False), XmlIgnore()> _
		Protected Overrides ReadOnly Property LLBLGenProIsInHierarchyOfType() As InheritanceHierarchyType
			Get
				' Target-per-entity means each type in the hierarchy has its own table, joined to
				' the ContactEntity table.
				Return InheritanceHierarchyType.TargetPerEntity
			End Get
		End Property

		''' <summary> Gets or sets a value indicating whether this entity is a subtype</summary>
		<XmlIgnore(), Browsable(False)> _
		Protected Overrides ReadOnly Property LLBLGenProIsSubType() As Boolean
			Get
				' This is always True because the class inherits from ContactEntity.
				Return True
			End Get
		End Property

		''' <summary>Returns the AlneLio.RealEstate.Data.EntityType enum value for this entity.</summary>
		<XmlIgnore(), Browsable(False)> _
		Public Overrides ReadOnly Property LLBLGenProEntityTypeValue() As Integer
			Get
				Return CInt(EntityType.BirdogEntity)
			End Get
		End Property

		''' <summary>Statically enlisted names of the members mapped onto relations of this entity.</summary>
		Public Shadows NotInheritable Class MemberNames
			''' <summary>
			''' The list includes the relation names inherited from ContactEntity. Each string must
			''' match the property name used in SetRelatedEntityProperty, SetRelatedEntity and
			''' GetRelatedData.
			''' </summary>
			Public Shared ReadOnly Marketing_ As String = "Marketing_"
			Public Shared ReadOnly Buyeroffer As String = "Buyeroffer"
			Public Shared ReadOnly Calllog As String = "Calllog"
			Public Shared ReadOnly Contactlocations As String = "Contactlocations"
			Public Shared ReadOnly Contactreminder As String = "Contactreminder"
			Public Shared ReadOnly Employment As String = "Employment"
			Public Shared ReadOnly File As String = "File"
			Public Shared ReadOnly Letterrecipient As String = "Letterrecipient"
			Public Shared ReadOnly Note As String = "Note"
			Public Shared ReadOnly Propertylead As String = "Propertylead"
			Public Shared ReadOnly Repairbid As String = "Repairbid"
			Public Shared ReadOnly Residence As String = "Residence"
			Public Shared ReadOnly AgentCollectionViaPropertylead As String = "AgentCollectionViaPropertylead"
			Public Shared ReadOnly AreaCollectionViaContactlocations As String = "AreaCollectionViaContactlocations"
			Public Shared ReadOnly LetterscheduleCollectionViaLetterrecipient As String = "LetterscheduleCollectionViaLetterrecipient"
			Public Shared ReadOnly PropertyleadCollectionViaBuyeroffer As String = "PropertyleadCollectionViaBuyeroffer"
			Public Shared ReadOnly ReminderCollectionViaContactreminder As String = "ReminderCollectionViaContactreminder"
			Public Shared ReadOnly RepairCollectionViaRepairbid As String = "RepairCollectionViaRepairbid"

			Private Sub New()
			End Sub
		End Class
	End Class
End Namespace
