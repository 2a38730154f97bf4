Option Strict Off
Imports System
Imports System.Data
Imports System.Collections
Imports System.Collections.Generic
Imports System.Collections.ObjectModel
Imports System.ComponentModel
Imports System.Runtime.Serialization
Imports System.Xml.Serialization
Imports SD.LLBLGen.Pro.ORMSupportClasses
Imports AlneLio.RealEstate.Data.RelationClasses
Imports AlneLio.RealEstate.Data.FactoryClasses
Imports AlneLio.RealEstate.Data.HelperClasses

Namespace EntityClasses
	''' <summary>
	''' Entity deriving from: ContactEntity<br/><br/>
	''' </summary>
	<Serializable()> _
	Public Class AgentEntity
		Inherits ContactEntity

#Region "Class Member Declarations"
		''' <summary>
		''' Both fields start as Nothing and are filled on demand by the property getters, by
		''' deserialization, or by the member queues.
		''' </summary>
		Private WithEvents _propertylead As EntityCollection(Of PropertyleadEntity)
		Private WithEvents _birdogCollectionViaPropertylead As EntityCollection(Of BirdogEntity)

		''' <summary>
		''' The static constructor for this entity. Will set up the customproperty hashtables.
		''' </summary>
		Shared Sub New()
			' set up custom properties hashtables
			SetupCustomPropertyHashtables()
		End Sub
#End Region

#Region "Constructors"

		''' <summary>CTor</summary>
		Public Sub New()
			' Every constructor sets the name after the base constructor has run, so the base
			' cannot overwrite it. The same "AgentEntity" string is used for the inheritance
			' lookups.
			Me.SetName("AgentEntity")
		End Sub

		''' <summary>CTor</summary>
		''' <param name="fields">Fields object to set as the fields for this entity.</param>
		Public Sub New(fields As IEntityFields2)
			MyBase.New(fields)
			Me.SetName("AgentEntity")
		End Sub

		''' <summary>CTor</summary>
		''' <param name="validator">The custom validator object for this AgentEntity</param>
		Public Sub New(validator As IValidator)
			MyBase.New(validator)
			Me.SetName("AgentEntity")
		End Sub

		''' <summary>CTor</summary>
		''' <param name="agentid">PK value for Agent which data should be fetched into this Agent object</param>
		Public Sub New(agentid As String)
			MyBase.New(agentid)
			Me.SetName("AgentEntity")
		End Sub

		''' <summary>CTor</summary>
		''' <param name="agentid">PK value for Agent which data should be fetched into this Agent object</param>
		''' <param name="validator">The custom validator object for this AgentEntity</param>
		Public Sub New(agentid As String, validator As IValidator)
			MyBase.New(agentid, validator)
			Me.SetName("AgentEntity")
		End Sub

		''' <summary>Protected constructor for deserialization.</summary>
		''' <param name="info"></param>
		''' <param name="context"></param>
		<System.ComponentModel.EditorBrowsable(System.ComponentModel.EditorBrowsableState.Never)> _
		Protected Sub New(info as SerializationInfo, context as StreamingContext)
			MyBase.New(info, context)

			' This check must match the one in GetObjectData. The values are read by key only when
			' they were written, and GetValue throws SerializationException for a name that is
			' absent.
			if(SerializationHelper.Optimization <> SerializationOptimization.Fast)
				Me._propertylead = CType(info.GetValue("_propertylead", GetType(EntityCollection(Of PropertyleadEntity))), EntityCollection(Of PropertyleadEntity))
				Me._birdogCollectionViaPropertylead = CType(info.GetValue("_birdogCollectionViaPropertylead", GetType(EntityCollection(Of BirdogEntity))), EntityCollection(Of BirdogEntity))

				' This runs only after both collections have been read back, so the fixup sees the
				' restored members.
				Me.FixupDeserialization(FieldInfoProviderSingleton.GetInstance())
			End if
		End Sub

#End Region

#Region "Get/Set relation related entities"

		''' <summary>Performs the desync setup when an FK field has been changed.</summary>
		''' <param name="fieldIndex">The fieldindex of the changed field.</param>
		Protected Overrides Sub PerformDesyncSetupFKFieldChange(fieldIndex as Integer)
			Dim fieldIndexEnum as AgentFieldIndex = CType(fieldIndex, AgentFieldIndex)

			MyBase.PerformDesyncSetupFKFieldChange(fieldIndex)
		End Sub

		''' <summary>Sets the related entity property to the entity specified. If the property is a collection, it will add the entity specified to that collection.</summary>
		''' <param name="propertyName">Name of the property.</param>
		''' <param name="entity">Entity to set as an related entity</param>
		<System.ComponentModel.EditorBrowsable(System.ComponentModel.EditorBrowsableState.Never)> _
		Public Overrides Sub SetRelatedEntityProperty(propertyName As String, entity As IEntity2)
			Select Case propertyName
				' The case strings must match the property names and the MemberNames entries
				' exactly. Any other name falls through to the base class.
				Case "Propertylead"
					Me.Propertylead.Add(CType(entity, PropertyleadEntity))
				Case "BirdogCollectionViaPropertylead"
					' This collection is created read-only, and this is the only place that lifts
					' the flag. It is cleared just long enough to add one entity and then set
					' again. If Add throws, the flag stays False.
					Me.BirdogCollectionViaPropertylead.IsReadOnly = False
					Me.BirdogCollectionViaPropertylead.Add(CType(entity, BirdogEntity))
					Me.BirdogCollectionViaPropertylead.IsReadOnly = True
				Case Else
					MyBase.SetRelatedEntityProperty(propertyName, entity)
			End Select
		End Sub

		''' <summary>Checks if the relation mapped by the property with the name specified is a one way / single sided relation.</summary>
		''' <param name="propertyName">Name of the property which is mapped onto the relation to check</param>
		''' <returns>true if the relation is a one way / single sided relation, false otherwise</returns>
		<System.ComponentModel.EditorBrowsable(System.ComponentModel.EditorBrowsableState.Never)> _
		Protected Overrides Function CheckOneWayRelations(propertyName As String) As Boolean
			' This entity adds no one-way relations of its own, so the count stays 0. A call with
			' Nothing therefore returns whatever the base returns. Or, unlike OrElse, always
			' evaluates the base call.
			Dim numberOfOneWayRelations As Integer = 0
			Select Case propertyName
				Case Nothing
					Return ((numberOfOneWayRelations > 0) Or MyBase.CheckOneWayRelations(Nothing))
				Case Else
					Return MyBase.CheckOneWayRelations(propertyName)
			End Select
		End Function

		''' <summary>Sets the internal parameter related to the fieldname passed to the instance relatedEntity.</summary>
		''' <param name="relatedEntity">Instance to set as the related entity of type entityType</param>
		''' <param name="fieldName">Name of field mapped onto the relation which resolves in the instance relatedEntity</param>
		<System.ComponentModel.EditorBrowsable(System.ComponentModel.EditorBrowsableState.Never)> _
		Public Overrides Sub SetRelatedEntity(relatedEntity As IEntity2, fieldName As String)
			Select Case fieldName
				Case "Propertylead"
					Me.Propertylead.Add(CType(relatedEntity, PropertyleadEntity))
					' The entity is added before the notification, so handlers already see it in
					' the collection.
					OnRelatedEntitySet(relatedEntity, fieldName)
				Case Else
					MyBase.SetRelatedEntity(relatedEntity, fieldName)
			End Select
		End Sub

		''' <summary>Unsets the internal parameter related to the fieldname passed to the instance relatedEntity. Reverses the actions taken by SetRelatedEntity()</summary>
		''' <param name="relatedEntity">Instance to unset as the related entity of type entityType</param>
		''' <param name="fieldName">Name of field mapped onto the relation which resolves in the instance relatedEntity</param>
		''' <param name="signalRelatedEntityManyToOne">if set to true it will notify the manytoone side, if applicable.</param>
		<System.ComponentModel.EditorBrowsable(System.ComponentModel.EditorBrowsableState.Never)> _
		Public Overrides Sub UnsetRelatedEntity(relatedEntity As IEntity2, fieldName As String, signalRelatedEntityManyToOne As Boolean)
			Select Case fieldName
				Case "Propertylead"
					' The base removes the entity from the collection first. Only then are
					' listeners told about the unset.
					MyBase.PerformRelatedEntityRemoval(Me.Propertylead, relatedEntity, signalRelatedEntityManyToOne)
					OnRelatedEntityUnset(relatedEntity, fieldName)
				Case Else
					MyBase.UnsetRelatedEntity(relatedEntity, fieldName, signalRelatedEntityManyToOne)
			End Select
		End Sub

		''' <summary>Gets a list of all entities this entity depends on.</summary>
		''' <returns>a list of entity objects</returns>
		Public Overrides Function GetDependingRelatedEntities() As List(Of IEntity2)
			Dim toReturn As New List(Of IEntity2)()
			toReturn.AddRange(MyBase.GetDependingRelatedEntities())
			Return toReturn
		End Function

		''' <summary>Gets a list of all entities which depend on this entity.</summary>
		''' <returns>a list of entity objects</returns>
		Public Overrides Function GetDependentRelatedEntities() As List(Of IEntity2)
			Dim toReturn As New List(Of IEntity2)()
			toReturn.AddRange(MyBase.GetDependentRelatedEntities())
			Return toReturn
		End Function

		''' <summary>Gets a list of all entity collections stored as member variables in this entity.</summary>
		''' <returns>a list of entity collection objects</returns>
		Public Overrides Function GetMemberEntityCollections() As List(Of IEntityCollection2)
			Dim toReturn As New List(Of IEntityCollection2)()
			' Only Propertylead is listed here; the read-only Birdog collection is not. The
			' property getter is used, so this call creates the collection if it was still
			' Nothing.
			toReturn.Add(Me.Propertylead)
			toReturn.AddRange(MyBase.GetMemberEntityCollections())
			Return toReturn
		End Function

#End Region

#Region "Custom Property Hashtable Setup"
		''' <summary>Contains custom properties. Is defined not thread safe, but will always contain the same data per definition.</summary>
		Private Shared _customProperties as Dictionary(Of String, String)

		''' <summary>Contains references from fieldinfo objects to custom properties. Is defined not thread safe but will always contain the same data.</summary>
		Private Shared _fieldsCustomProperties as Dictionary(Of String, Dictionary(Of String, String))

		''' <summary>Fills the custom properties hashtables</summary>
		Private Shared  sub SetupCustomPropertyHashtables()
			' This runs once, from the shared constructor, before any instance exists. After that
			' the dictionaries are only read, which is why they are left unsynchronised.
			_customProperties = new Dictionary(Of String, String)()
			_fieldsCustomProperties = new Dictionary(Of String, Dictionary(Of String, String))()

			Dim fieldHashtable as Dictionary(Of String, String) = Nothing
			fieldHashtable = new Dictionary(Of String, String)()

			' Each field gets its own empty dictionary, keyed by the field name. Add throws on a
			' duplicate key, so each name may appear only once.
			_fieldsCustomProperties.Add("Agentid", fieldHashtable)
			fieldHashtable = new Dictionary(Of String, String)()

			_fieldsCustomProperties.Add("Companyname", fieldHashtable)
		End Sub

#End Region

		Protected Overrides Sub InitClassEmpty(validator As SD.LLBLGen.Pro.ORMSupportClasses.IValidator, fields As IEntityFields2)
			MyBase.InitClassEmpty(validator, fields)
		End Sub

#Region "Class Property Declarations"

		''' <summary>
		''' A new AgentRelations is returned on every call, so callers never share an instance.
		''' </summary>
		Public Shared ReadOnly Property Relations() As AgentRelations
			Get
				Return New AgentRelations()
			End Get
		End Property

		<Browsable(False)> _
		<XmlIgnore()> _
		Public Overrides ReadOnly Property CustomPropertiesOfType() As Dictionary(Of String, String)
			Get
				Return CustomProperties
			End Get
		End Property

		Public Shared ReadOnly Property CustomProperties() As Dictionary(Of String, String)
			Get
				Return _customProperties
			End Get
		End Property

		<XmlIgnore()> _
		<Browsable(False)> _
		Public Overrides ReadOnly Property FieldsCustomPropertiesOfType() As Dictionary(Of String, Dictionary(Of String, String))
			Get
				Return FieldsCustomProperties
			End Get
		End Property

		Public Shared ReadOnly Property FieldsCustomProperties() As Dictionary(Of String, Dictionary(Of String, String))
			Get
				Return _fieldsCustomProperties
			End Get
		End Property

		Public Shared ReadOnly Property PrefetchPathPropertylead as IPrefetchPathElement2
			get
				' The collection passed in only defines which entity type the prefetch fills. This
				' agent's leads are reached through the PropertyleadEntityUsingAgent relation,
				' one-to-many.
				Return new PrefetchPathElement2(new EntityCollection(Of PropertyleadEntity)(EntityFactoryCache2.GetEntityFactory(GetType(AlneLio.RealEstate.Data.FactoryClasses.PropertyleadEntityFactory))), _
					Relations.PropertyleadEntityUsingAgent, 1, 60, 0, nothing, nothing, nothing, nothing, "Propertylead", RelationType.OneToMany)
			End Get
		End Property

		Public Shared ReadOnly Property PrefetchPathBirdogCollectionViaPropertylead as IPrefetchPathElement2
			get
				' The alias "Propertylead_" links the two joins. The first join targets it and the
				' second starts from it, so the two strings must stay identical. "__AgentEntity__"
				' is the alias for this entity's side.
				Dim relationsToUse As IRelationCollection = New RelationCollection()

				Dim rel As IEntityRelation = Relations.PropertyleadEntityUsingAgent
				rel.SetAliases(String.Empty, "Propertylead_")
				relationsToUse.Add(Relations.PropertyleadEntityUsingAgent, "__AgentEntity__", "Propertylead_", JoinHint.None)
				relationsToUse.Add(PropertyleadEntity.Relations.BirdogEntityUsingBirdog, "Propertylead_", String.Empty, JoinHint.None)

				' Unlike the one-to-many path, this passes the two-join relationsToUse, so Birdog
				' entities are reached through Propertylead.
				Return new PrefetchPathElement2(new EntityCollection(Of BirdogEntity)(EntityFactoryCache2.GetEntityFactory(GetType(AlneLio.RealEstate.Data.FactoryClasses.BirdogEntityFactory))), _
					rel, 1, 6, 0, nothing, nothing, relationsToUse, nothing, "BirdogCollectionViaPropertylead", RelationType.ManyToMany)
			End Get
		End Property

		''' <summary>The Agentid property of the Entity Agent</summary>
		Public Overridable Property Agentid() As String
			Get
				' The value is addressed by its position in the fields object, not by name.
				' Agentid is at 20 and Companyname at 21. The order of fields from CreateFields
				' must keep these positions.
				Return CStr(GetValue(20, True))
			End Get
			Set(value As String)
				SetValue(20, value)
			End Set
		End Property

		''' <summary>The Companyname property of the Entity Agent</summary>
		Public Overridable Property Companyname() As String
			Get
				Return CStr(GetValue(21, True))
			End Get
			Set(value As String)
				SetValue(21, value)
			End Set
		End Property

		''' <summary>Gets the EntityCollection with the related entities of type 'PropertyleadEntity' which are related to this entity via a relation of type '1:n'.</summary>
		<TypeContainedAttribute(GetType(PropertyleadEntity))> _
		Public Overridable ReadOnly Property Propertylead() As EntityCollection(Of PropertyleadEntity)
			Get
				' The collection is created on first access. SetContainingEntityInfo links it back
				' to this entity under "Agent_".
				If Me._propertylead Is Nothing Then
					Me._propertylead = New EntityCollection(Of PropertyleadEntity)(EntityFactoryCache2.GetEntityFactory(GetType(PropertyleadEntityFactory)))
					Me._propertylead.SetContainingEntityInfo(Me, "Agent_")
				End If
				Return Me._propertylead
			End Get
		End Property

		''' <summary>Gets the EntityCollection with the related entities of type 'BirdogEntity' which are related to this entity via a relation of type 'm:n'.</summary>
		<TypeContainedAttribute(GetType(BirdogEntity))> _
		Public Overridable ReadOnly Property BirdogCollectionViaPropertylead() As EntityCollection(Of BirdogEntity)
			Get
				' This collection is created without containing-entity info and is read-only from
				' the start. New items reach it only through SetRelatedEntityProperty.
				If Me._birdogCollectionViaPropertylead Is Nothing Then
					Me._birdogCollectionViaPropertylead = New EntityCollection(Of BirdogEntity)(EntityFactoryCache2.GetEntityFactory(GetType(BirdogEntityFactory)))
					Me._birdogCollectionViaPropertylead.IsReadOnly = True
				End If
				Return Me._birdogCollectionViaPropertylead
			End Get
		End Property

		''' <summary>Gets the type of the hierarchy this entity is in.</summary>
		<Browsable(False)> _
		<XmlIgnore()> _
		Protected Overrides ReadOnly Property LLBLGenProIsInHierarchyOfType() As InheritanceHierarchyType
			Get
				' Agent is a subtype of ContactEntity, with its own table in a target-per-entity
				' hierarchy.
				Return InheritanceHierarchyType.TargetPerEntity
			End Get
		End Property

		''' <summary>Gets whether this entity is a subtype.</summary>
		<Browsable(False)> _
		<XmlIgnore()> _
		Protected Overrides ReadOnly Property LLBLGenProIsSubType() As Boolean
			Get
				Return True
			End Get
		End Property

		''' <summary>Returns the EntityType value for the entity.</summary>
		<Browsable(False)> _
		<XmlIgnore()> _
		Public Overrides ReadOnly Property LLBLGenProEntityTypeValue() As Integer
			Get
				Return 1
			End Get
		End Property

#End Region

#Region "Custom Functions"
		''' <summary>Names of the members mapped onto relations.</summary>
		Public NotInheritable Class MemberNames
			''' <summary>
			''' These names cover both the relations inherited from ContactEntity and this entity's
			''' own two. The strings must match the property names used in the relation dispatch
			''' methods.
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
			Public Shared ReadOnly AreaCollectionViaContactlocations As String = "AreaCollectionViaContactlocations"
			Public Shared ReadOnly BirdogCollectionViaPropertylead As String = "BirdogCollectionViaPropertylead"
			Public Shared ReadOnly LetterscheduleCollectionViaLetterrecipient As String = "LetterscheduleCollectionViaLetterrecipient"
			Public Shared ReadOnly PropertyleadCollectionViaBuyeroffer As String = "PropertyleadCollectionViaBuyeroffer"
			Public Shared ReadOnly ReminderCollectionViaContactreminder As String = "ReminderCollectionViaContactreminder"
			Public Shared ReadOnly RepairCollectionViaRepairbid As String = "RepairCollectionViaRepairbid"

			''' <summary>
			''' The private constructor means this class only holds shared names and is never
			''' instantiated.
			''' </summary>
			Private Sub New()
			End Sub
		End Class
#End Region

#Region "Inheritance Info Providers"
		''' <summary>Gets inheritance information for the entity.</summary>
		''' <returns>Inheritance information for the entity.</returns>
		<System.ComponentModel.EditorBrowsable(System.ComponentModel.EditorBrowsableState.Never)> _
		Public Overrides Function GetInheritanceInfo() As IInheritanceInfo
			return InheritanceInfoProviderSingleton.GetInstance().GetInheritanceInfo("AgentEntity", false)
		End Function
		''' <summary>Gets the type to use if fetching the entity with the passed entityFields. If the actual type of the instance is per the inheritance info provided by this provider, the a predicate which represents that type is returned. If no predicate is to be defined for a particular type (i.e. an abstract type), it can be removed.</summary>
		''' <returns>Type to use when creating or fetching with the filter</returns>
		Public Shared Function GetEntityTypeFilter() As IPredicateExpression
			Return GetEntityTypeFilter(false)
		End function
		''' <summary>Gets the type to use if fetching the entity with the passed entityFields. If the actual type of the instance is per the inheritance info provided by this provider, the a predicate which represents that type is returned. If no predicate is to be defined for a particular type (i.e. an abstract type), it can be removed.</summary>
		''' <returns>Type to use when creating or fetching with the filter</returns>
		Public Shared Function GetEntityTypeFilter(negate As Boolean) As IPredicateExpression
			return InheritanceInfoProviderSingleton.GetInstance().GetEntityTypeFilter("AgentEntity", negate)
		End function
#End Region

#Region "Serialization Code"
		''' <summary>Implementation of the GetObjectData function which is called by the .NET framework during serialization.</summary>
		''' <param name="info">serialization information object to save data to.</param>
		''' <param name="context">context information</param>
		public overrides Sub GetObjectData(info as System.Runtime.Serialization.SerializationInfo, context as System.Runtime.Serialization.StreamingContext)
			if(SerializationHelper.Optimization <> SerializationOptimization.Fast)
				Dim toSerialize As IEntity2
				Dim collectionToSerialize As IEntityCollection2 = Nothing
				toSerialize = Nothing

				collectionToSerialize = Nothing
				' An empty collection, or an entity marked for deletion, is written as Nothing.
				' After deserialization the lazy getter then builds a fresh empty collection. The
				' key itself is always added, so the constructor always finds it.
				if (Not _propertylead Is Nothing AndAlso _propertylead.Count > 0) AndAlso Not Me.MarkedForDeletion Then
					collectionToSerialize = _propertylead
				End If
				info.AddValue("_propertylead", collectionToSerialize)

				collectionToSerialize = Nothing
				' Same rule as for _propertylead: a collection that is Nothing, empty, or belongs
				' to an entity marked for deletion is sent as Nothing.
				if (Not _birdogCollectionViaPropertylead Is Nothing AndAlso _birdogCollectionViaPropertylead.Count > 0) AndAlso Not Me.MarkedForDeletion Then
					collectionToSerialize = _birdogCollectionViaPropertylead
				End If
				info.AddValue("_birdogCollectionViaPropertylead", collectionToSerialize)

			End If
			' This class's own collections are added first, and then the base writes its state
			' into the same info object.
			MyBase.GetObjectData(info, context)
		End Sub
#End Region

		''' <summary> Checks whether the original value for the Field referenced by the passed in Fieldindex parameter is Null.</summary>
		''' <param name="fieldIndex">Index in Fields collection of the Field which needs to be checked</param>
		''' <returns>True if the field's value is null, false otherwise</returns>
		Public Overloads Function TestOriginalFieldValueForNull(fieldIndex As AgentFieldIndex) As Boolean
			Return DirectCast(MyBase.Fields(CInt(fieldIndex)), IEntityFieldCore).IsNull
		End Function

		''' <summary> Checks whether the current value for the Field referenced by the passed in Fieldindex parameter is Null.</summary>
		''' <param name="fieldIndex">Index in Fields collection of the Field which should be checked</param>
		''' <returns>True if the field's current value is null, false otherwise</returns>
		Public Overloads Function TestCurrentFieldValueForNull(fieldIndex As AgentFieldIndex) As Boolean
			Return MyBase.CheckIfCurrentFieldValueIsNull(CInt(fieldIndex))
		End Function

		''' <summary>Check if passed entity instance is valid , e.g. it can be created within the context of this entity.</summary>
		''' <returns>true if the template inheritance info states the type is subType of this entity (or its own type). If a provider is used which has no support for inheritance schema's (e.g. a ADO.NET Typed dataset as a provider) then this function will always simply return true. Otherwise it's validity depends on the used provider. 
		''' Use this function to re-check the type of an entity after a Fill() operation if the instance is used as a new instance. This routine uses GetInheritanceInfo.CheckIfIsSubTypeOf() to check if the type is valid.</returns>
		<System.ComponentModel.EditorBrowsable(System.ComponentModel.EditorBrowsableState.Never)> _
		Public Overrides Function CheckIfIsSubTypeOf(typeOfEntity As Integer) As Boolean
			' The integer is turned into an EntityType name before the lookup. An integer that is
			' not defined in the enum yields its digits as the string, and this matches no type
			' name.
			return InheritanceInfoProviderSingleton.GetInstance().CheckIfIsSubTypeOf("AgentEntity", CType(typeOfEntity, EntityType).ToString())
		End Function

		''' <summary>Returns the relation objects which are defined for this entity. Needed for deletion of related entities for entities which don't have these relations defined in the database. They're normal LLBLGen Pro relation objects and will be used to delete related entities of this entity.</summary>
		''' <returns>a collection of IEntityRelation objects</returns>
		Public Overrides Function GetAllRelations() As List(Of IEntityRelation)
			Return New AgentRelations().GetAllRelations()
		End Function

		''' <summary>Gets a predicateexpression which filters on this entity</summary>
		''' <returns>ready to use predicateexpression</returns>
		''' <remarks>Only useful in entity fetches.</remarks>
		Public Overridable Function GetRelationInfoPropertylead() as IRelationPredicateBucket
			Dim bucket As IRelationPredicateBucket = new RelationPredicateBucket()
			' The filter uses the current Agentid value, so it only selects leads once the key has
			' been assigned.
			bucket.PredicateExpression.Add(New FieldCompareValuePredicate(PropertyleadFields.Agent, Nothing, ComparisonOperator.Equal, Me.Agentid))
			return bucket
		End Function

		Public Overridable Function GetRelationInfoBirdogCollectionViaPropertylead() as IRelationPredicateBucket
			Dim bucket As IRelationPredicateBucket = new RelationPredicateBucket()
			' These are the same aliases and join order as in
			' PrefetchPathBirdogCollectionViaPropertylead. The two paths to Birdog entities must
			' stay in step.
			bucket.Relations.Add(AgentEntity.Relations.PropertyleadEntityUsingAgent, "__AgentEntity__", "Propertylead_", JoinHint.None)
			bucket.Relations.Add(PropertyleadEntity.Relations.BirdogEntityUsingBirdog, "Propertylead_", String.Empty, JoinHint.None)
			bucket.PredicateExpression.Add(New FieldCompareValuePredicate(AgentFields.Agentid, Nothing, ComparisonOperator.Equal, Me.Agentid))
			return bucket
		End Function

#Region "ISerializable Members"

		''' <summary>
		''' Creates the fields collection object of this entity: it creates a new instance of AgentFields and returns that.
		''' </summary>
		''' <returns>A new instance of the IEntityFields2 implementation object responsible for the entity AgentEntity</returns>
		Protected Overrides Function CreateFields() As IEntityFields2
			Return EntityFieldsFactory.CreateEntityFieldsObject(EntityType.AgentEntity)
		End Function

		''' <summary>
		''' This function is used during deserialization of this object. It instantiates a copy of the original EntityFactory which is used with this object
		''' </summary>
		''' <returns>A factory capable of producing new entity objects of the type of  this object</returns>
		Protected Overrides Function CreateEntityFactory() As IEntityFactory2
			Return EntityFactoryCache2.GetEntityFactory(GetType(AgentEntityFactory))
		End Function
#End Region

#Region "Member Collection Accessors"
		''' <summary>
		''' This function is used to add the member entity collections to the internal list of member entity collections, called by InitClassMembers().
		''' </summary>
		''' <param name="collectionsQueue">The collections queue to put the member entity collection to.</param>
		Protected Overrides Sub AddToMemberEntityCollectionsQueue(collectionsQueue As Queue(Of IEntityCollection2))
			' The queue order is fixed: the base collections first, then _propertylead, then
			' _birdogCollectionViaPropertylead. GetFromMemberEntityCollectionsQueue dequeues in
			' exactly this order. Adding or reordering a collection here means changing both
			' methods and CreateMemberEntityCollectionsQueue too.
			MyBase.AddToMemberEntityCollectionsQueue(collectionsQueue)
			collectionsQueue.Enqueue(Me._propertylead)
			collectionsQueue.Enqueue(Me._birdogCollectionViaPropertylead)

		End Sub

		''' <summary>
		''' Gets the member entity collections from the queue of related collections.
		''' </summary>
		''' <param name="collectionsQueue">The queue of related collections.</param>
		Protected Overrides Sub GetFromMemberEntityCollectionsQueue(collectionsQueue As Queue(Of IEntityCollection2))
			' This must mirror AddToMemberEntityCollectionsQueue. The base takes its entries
			' first, so each Dequeue here lands on the matching collection.
			MyBase.GetFromMemberEntityCollectionsQueue(collectionsQueue)
			Me._propertylead = CType(collectionsQueue.Dequeue(), EntityCollection(Of PropertyleadEntity))
			Me._birdogCollectionViaPropertylead = CType(collectionsQueue.Dequeue(), EntityCollection(Of BirdogEntity))
		End Sub

		''' <summary>
		''' Function which determines if this entity has member collections with populated contents.
		''' </summary>
		''' <returns>true if a member collection was populated with items from the persistent storage.</returns>
		Protected Overrides Function HasPopulatedMemberEntityCollections() As Boolean
			' A collection counts as present as soon as it exists, even with zero items. A single
			' call to the Propertylead or BirdogCollectionViaPropertylead getter is enough to make
			' this return True.
			If Not Me._propertylead Is Nothing Then
				Return True
			End If
			If Not Me._birdogCollectionViaPropertylead Is Nothing Then
				Return True
			End If
			Return MyBase.HasPopulatedMemberEntityCollections()
		End Function

		''' <summary>
		''' Called from InitClassMembers() in order to create and initialize the member entity collections and member entity references.
		''' </summary>
		''' <param name="collectionsQueue">The collections queue to put the member entity collection to.</param>
		''' <param name="requiredQueue">The queue of booleans to put the boolean which specify whether a member entity collection is required or not.</param>
		Protected Overrides Sub CreateMemberEntityCollectionsQueue(collectionsQueue As Queue(Of IEntityCollection2), requiredQueue As Queue(Of Boolean))
			MyBase.CreateMemberEntityCollectionsQueue(collectionsQueue, requiredQueue)

			Dim collection As IEntityCollection2 = Nothing
			' One Boolean is consumed per collection, in the same order as the other queue
			' methods. Nothing is still enqueued when a collection is not required, so every
			' position stays occupied and later dequeues stay aligned.
			If requiredQueue.Dequeue() Then
				collection = New EntityCollection(Of PropertyleadEntity)(EntityFactoryCache2.GetEntityFactory(GetType(PropertyleadEntityFactory)))
			Else
				collection = Nothing
			End if
			collectionsQueue.Enqueue(collection)

			If requiredQueue.Dequeue() Then
				collection = New EntityCollection(Of BirdogEntity)(EntityFactoryCache2.GetEntityFactory(GetType(BirdogEntityFactory)))
			Else
				collection = Nothing
			End if
			collectionsQueue.Enqueue(collection)

		End Sub

		''' <summary>
		''' Creates the default value provider instance for this type. It simply creates a new instance of TypeDefaultValue
		''' </summary>
		''' <returns>A new instance of ITypeDefaultValue implementing object responsible for providing the default values for this entity</returns>
		Protected Overrides Function CreateTypeDefaultValueProvider() As ITypeDefaultValue
			Return new TypeDefaultValue()
		End Function

		''' <summary>
		''' Returns a dictionary with references to related entity collections and their values.
		''' </summary>
		''' <returns>a dictionary consiting of related entities.</returns>
		Public Overrides Function GetRelatedData() As Dictionary(Of String, Object)
			Dim toReturn As Dictionary(Of String, Object) = MyBase.GetRelatedData()
			' Dictionary.Add throws ArgumentException if the base result already holds either key.
			' The values may be Nothing when the collections were never created.
			toReturn.Add("Propertylead", Me._propertylead)
			toReturn.Add("BirdogCollectionViaPropertylead", Me._birdogCollectionViaPropertylead)
			Return toReturn
		End Function

		''' <summary>
		''' Sets the related internals.
		''' </summary>
		Protected Overrides Sub AddInternalsToContext()
			' Only collections that already exist are attached to the context, so none is created
			' here. The base then handles its own members.
			If Not Me._propertylead Is Nothing
				Me._propertylead.ActiveContext = Me.ActiveContext
			End If
			If Not Me._birdogCollectionViaPropertylead Is Nothing
				Me._birdogCollectionViaPropertylead.ActiveContext = Me.ActiveContext
			End If
			MyBase.AddInternalsToContext()
		End Sub

		''' <summary>
		''' Initializes all collections/element objects used by this entity, effectively also setting the IsNew property to true
		''' </summary>
		Protected Overrides Sub InitClassMembers() 
			MyBase.InitClassMembers()	
			' These are reset to Nothing so the property getters create them on first use.
			Me._propertylead = Nothing
			Me._birdogCollectionViaPropertylead = Nothing
		End Sub

#End Region

	End Class
End Namespace
