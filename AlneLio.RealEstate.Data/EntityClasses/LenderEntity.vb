Imports SD.LLBLGen.Pro.ORMSupportClasses
Imports System.ComponentModel
Imports System.Xml.Serialization
Imports AlneLio.RealEstate.Data.HelperClasses
Imports AlneLio.RealEstate.Data.FactoryClasses
Imports AlneLio.RealEstate.Data.RelationClasses

Namespace EntityClasses
	''' <summary>Entity class which represents the entity 'Lender'.<br/><br/></summary>
	<Serializable()> _
	Public Class LenderEntity : Inherits ContactEntity

#Region " Class Member Declarations "
	''' <summary>
	''' Each related collection starts as Nothing and is created the first time its property is
	''' read. Serialization, the collection queues, AddInternalsToContext and GetRelatedData all
	''' accept a member that is still Nothing.
	''' </summary>
	Private WithEvents _investment As EntityCollection(Of InvestmentEntity)
	Private WithEvents _lien As EntityCollection(Of LienEntity)
	Private WithEvents _shortsalerequirement As EntityCollection(Of ShortsalerequirementEntity)
	''' <summary>
	''' This many-to-many collection is reached through Lien. Callers see it as read-only, and it
	''' has no back-reference to this lender.
	''' </summary>
	Private WithEvents _propertyleadCollectionViaLien As EntityCollection(Of PropertyleadEntity)

		''' <summary>
		''' These dictionaries are shared by every LenderEntity instance. The shared constructor
		''' fills them once and nothing here replaces them later.
		''' </summary>
		Private Shared _customProperties As Dictionary(Of String, String)
		Private Shared _fieldsCustomProperties As Dictionary(Of String, Dictionary(Of String, String))

#End Region
	
		''' <summary>Static CTor for setting up custom property hashtables. Is executed before the first instance of this entity class is constructed.</summary>
		Shared Sub New()
			' If SetupCustomPropertyHashtables adds a duplicate key, the exception escapes the
			' shared constructor, and the type cannot be used for the rest of the process.
			SetupCustomPropertyHashtables()
		End Sub
	
		''' <summary>CTor</summary>
		Public Sub New()
			MyBase.New()
			' The name set here is the same string used for the inheritance lookups below, so a
			' rename must change all of them together.
			Me.SetName("LenderEntity")
		End Sub

	''' <summary>CTor</summary>
	''' <param name="fields">Fields object to set as the fields for this entity.</param>
	''' <remarks>Only used internally for obtaining an instance of an entity using a FieldCompareSetPredicate.</remarks>
	Public Sub New(ByVal fields As IEntityFields2)
		MyBase.New(fields)
		Me.SetName("LenderEntity")
	End Sub

	''' <summary>CTor</summary>
	''' <param name="validator">The custom validator object for this LenderEntity</param>
	Public Sub New(ByVal validator As IValidator)
		MyBase.New(validator)
		Me.SetName("LenderEntity")
	End Sub
	
	''' <summary>CTor</summary>
	''' <param name="lenderid">PK value for Lender which data should be fetched into this Lender object</param>
	Public Sub New(ByVal lenderid As System.String)
		MyBase.New(lenderid)
		Me.SetName("LenderEntity")
	End Sub

	''' <summary>CTor</summary>
	''' <param name="lenderid">PK value for Lender which data should be fetched into this Lender object</param>
	''' <param name="validator">The custom validator object for this LenderEntity</param>
	Public Sub New(ByVal lenderid As System.String, ByVal validator As IValidator)
		MyBase.New(lenderid, validator)
		Me.SetName("LenderEntity")
	End Sub
	
	''' <summary>Protected CTor, for binary deserialization</summary>
	<ComponentModel.EditorBrowsable(ComponentModel.EditorBrowsableState.Never)> _
	Protected Sub New(ByVal info As Runtime.Serialization.SerializationInfo, ByVal context As Runtime.Serialization.StreamingContext)
		' The base constructor restores the field data first. The related collections below are
		' read only after that.
		MyBase.New(info, context)
		' In Fast mode GetObjectData writes none of these keys. None are read back either, so the
		' collections stay Nothing until their properties are first read.
		If SerializationHelper.Optimization <> SerializationOptimization.Fast Then
			' The key names must match those written in GetObjectData exactly. A key written there
			' as Nothing comes back as Nothing here.
			_investment = CType(info.GetValue("_investment", GetType(EntityCollection(Of InvestmentEntity))), EntityCollection(Of InvestmentEntity))
			_lien = CType(info.GetValue("_lien", GetType(EntityCollection(Of LienEntity))), EntityCollection(Of LienEntity))
			_shortsalerequirement = CType(info.GetValue("_shortsalerequirement", GetType(EntityCollection(Of ShortsalerequirementEntity))), EntityCollection(Of ShortsalerequirementEntity))
			_propertyleadCollectionViaLien = CType(info.GetValue("_propertyleadCollectionViaLien", GetType(EntityCollection(Of PropertyleadEntity))), EntityCollection(Of PropertyleadEntity))
			' This fix-up runs only after all four members have been assigned, and only outside
			' Fast mode.
			MyBase.FixupDeserialization(FieldInfoProviderSingleton.GetInstance())
		End If
	End Sub


	''' <summary>Performs the desync setup when a FK field value is set to prevent dirty data.</summary>
	''' <param name="fieldIndex">Index of the FK field which oldvalue should be set to current value of the field.</param>
	Protected Overrides Sub PerformDesyncSetupFKFieldChange(ByVal fieldIndex As Integer)
		Dim fieldIndexEnumValue As LenderFieldIndex = CType(fieldIndex, LenderFieldIndex)
		MyBase.PerformDesyncSetupFKFieldChange(fieldIndex)
	End Sub

	
#Region "Related Entity SetRelatedEntityProperty calls"
	''' <summary>Sets a related entity property to the specified value. DON'T USE this method directly, instead use the concrete property of the object, or use AddTo.</summary>
	''' <param name="propertyName">Name of the property to set related entity property to</param>
	''' <param name="entity">Entity to set to the propertyName</param>
	''' <remarks>Don't use this method directly, instead use the concrete property of the object, or use AddTo</remarks>
	<ComponentModel.EditorBrowsable(ComponentModel.EditorBrowsableState.Never)> _
	Public Overrides Sub SetRelatedEntityProperty(ByVal propertyName As String, ByVal entity As IEntity2)
		' Each case string must match the property name and the MemberNames constant. Any other
		' name, including the relations inherited from ContactEntity, goes to the base class.
		Select Case propertyName
			Case "Investment"
				Me.Investment.Add(CType(entity, InvestmentEntity))

			Case "Lien"
				Me.Lien.Add(CType(entity, LienEntity))

			Case "Shortsalerequirement"
				Me.Shortsalerequirement.Add(CType(entity, ShortsalerequirementEntity))

			Case "PropertyleadCollectionViaLien"
				' The collection is read-only to callers. The flag is lifted for this single Add
				' and set again straight after.
				Me.PropertyleadCollectionViaLien.IsReadOnly = False
				Me.PropertyleadCollectionViaLien.Add(CType(entity, PropertyleadEntity))
				Me.PropertyleadCollectionViaLien.IsReadOnly = True

			Case Else
				MyBase.SetRelatedEntityProperty(propertyName, entity)
		End Select
	End Sub

	''' <summary>Checks one way relations and sets them accordingly, within this entity (it sets the related property in the related entity). For example, with order -> orderdetails relations, it sets Order on the entity passed.</summary>
	<ComponentModel.EditorBrowsable(ComponentModel.EditorBrowsableState.Never)> _
	Protected Overrides Function CheckOneWayRelations(ByVal propertyName As String) As Boolean
		Dim relationsSet As Integer = 0
		Select Case propertyName
			' Lender has no one-way relations of its own, so every name, Nothing included, is
			' answered by the base.
			Case Nothing
				Return (relationsSet > 0) Or MyBase.CheckOneWayRelations(Nothing)

			Case Else
				Return MyBase.CheckOneWayRelations(propertyName)
		End Select
	End Function

	''' <summary> Sets the related entity property to the entity specified. DON'T USE THIS METHOD directly!</summary>
	''' <param name="relatedEntity">Entity to set as a related entity</param>
	''' <param name="fieldName">Name of the property to set the related entity to.</param>
	''' <remarks>Used by prefetch path logic</remarks>
	<ComponentModel.EditorBrowsable(ComponentModel.EditorBrowsableState.Never)> _
	Public Overrides Sub SetRelatedEntity(ByVal relatedEntity As IEntity2, ByVal fieldName As String)
		' This is called when prefetch results are merged in. Each branch adds the entity first
		' and then raises OnRelatedEntitySet. The many-to-many PropertyleadCollectionViaLien has
		' no case here and falls through to the base.
		Select Case fieldName
			Case "Investment"
				Me.Investment.Add(CType(relatedEntity, InvestmentEntity))
				Me.OnRelatedEntitySet(relatedEntity, fieldName)
			Case "Lien"
				Me.Lien.Add(CType(relatedEntity, LienEntity))
				Me.OnRelatedEntitySet(relatedEntity, fieldName)
			Case "Shortsalerequirement"
				Me.Shortsalerequirement.Add(CType(relatedEntity, ShortsalerequirementEntity))
				Me.OnRelatedEntitySet(relatedEntity, fieldName)
			Case Else
				MyBase.SetRelatedEntity(relatedEntity, fieldName)
		End Select
	End Sub

	''' <summary>Unsets the related entity.</summary>
	''' <param name="relatedEntity">Entity to unset.</param>
	''' <param name="fieldName">Name of the property to unset the related entity from.</param>
	''' <remarks>Used by prefetch path logic</remarks>
	<ComponentModel.EditorBrowsable(ComponentModel.EditorBrowsableState.Never)> _
	Public Overrides Sub UnsetRelatedEntity(ByVal relatedEntity As IEntity2, ByVal fieldName As String, ByVal signalRelatedEntityManyToOne As Boolean)
		' Removal happens before OnRelatedEntityUnset, so handlers see the collection without the
		' entity. signalRelatedEntityManyToOne is passed on unchanged.
		Select Case fieldName
			Case "Investment"
				MyBase.PerformRelatedEntityRemoval(Me.Investment, relatedEntity, signalRelatedEntityManyToOne)
				Me.OnRelatedEntityUnset(relatedEntity, fieldName)
			Case "Lien"
				MyBase.PerformRelatedEntityRemoval(Me.Lien, relatedEntity, signalRelatedEntityManyToOne)
				Me.OnRelatedEntityUnset(relatedEntity, fieldName)
			Case "Shortsalerequirement"
				MyBase.PerformRelatedEntityRemoval(Me.Shortsalerequirement, relatedEntity, signalRelatedEntityManyToOne)
				Me.OnRelatedEntityUnset(relatedEntity, fieldName)
			Case Else
				MyBase.UnsetRelatedEntity(relatedEntity, fieldName, signalRelatedEntityManyToOne)
		End Select
	End Sub

	''' <summary>Gets all related data objects, which have to be saved first, before this entity can be saved (p.e.g. entities referenced by FKs in this entity).</summary>
	Public Overrides Function GetDependingRelatedEntities() As List(Of IEntity2)
		' No entity has to be saved before a Lender apart from what the base reports, so the list
		' is the base list alone.
		Dim toReturn As New List(Of IEntity2)()
		toReturn.AddRange(MyBase.GetDependingRelatedEntities())
		Return toReturn
	End Function

	''' <summary>Gets all related data objects, which have to be saved after this entity has been saved (e.g. entities which have an FK referencing to this entity)</summary>
	Public Overrides Function GetDependentRelatedEntities() As List(Of IEntity2)
		Dim toReturn As New List(Of IEntity2)()
		toReturn.AddRange(MyBase.GetDependentRelatedEntities())
		Return toReturn
	End Function

	''' <summary>Gets a list of all entity collections stored as member variables in this entity (any type of relation).</summary>
	Public Overrides Function GetMemberEntityCollections() As List(Of IEntityCollection2)
		Dim toReturn As New List(Of IEntityCollection2)()
		' Reading these properties creates any collection that is still Nothing. After this call
		' the three collections always exist.
		toReturn.Add(Me.Investment)
		toReturn.Add(Me.Lien)
		toReturn.Add(Me.Shortsalerequirement)
		toReturn.AddRange(MyBase.GetMemberEntityCollections())
		Return toReturn
	End Function

#End Region

	''' <summary>Gets a InheritanceInfoProvider object which is set up with the hierarchy for this entity.</summary>
	''' <returns>Hierarchy for this entity</returns>
	<ComponentModel.EditorBrowsable(ComponentModel.EditorBrowsableState.Never)> _
	Public Overrides Function GetInheritanceInfo() As IInheritanceInfo
		' "LenderEntity" must match the name passed to SetName and used in the other inheritance
		' lookups in this class.
		Return InheritanceInfoProviderSingleton.GetInstance().GetInheritanceInfo("LenderEntity", False)
	End Function
	''' <summary>Creates a new PredicateExpression which filters on this particular subtype. Be aware that if the TargetPerEntityHierarchy Inheritance hierarchy strategy is used together with entities which have subtypes that spawn more than one database table, the filter will filter on the root entity's table. Use the other GetEntityTypeFilter() overloads instead and specify the subtype's relation as the 'relationHierarchy' parameter.</summary>
	''' <returns>ready to use IPredicateExpression to use as a filter for the subtype represented by this Entity Class</returns>
	Public Shared Function GetEntityTypeFilter() As IPredicateExpression
		Return InheritanceInfoProviderSingleton.GetInstance().GetEntityTypeFilter("LenderEntity", False)
	End Function

	''' <summary>Creates a new PredicateExpression which filters on this particular subtype. Be aware that if the TargetPerEntityHierarchy Inheritance hierarchy strategy is used together with entities which have subtypes that spawn more than one database table, the filter will filter on the root entity's table. Use the other GetEntityTypeFilter() overloads instead and specify the subtype's relation as the 'relationHierarchy' parameter.</summary>
	''' <param name="negate">Flag to produce a negated filter (i.e. !(filter))</param>
	''' <returns>ready to use IPredicateExpression to use as a filter for the subtype represented by this Entity Class</returns>
	Public Shared Function GetEntityTypeFilter(ByVal negate As Boolean) As IPredicateExpression
		Return InheritanceInfoProviderSingleton.GetInstance().GetEntityTypeFilter("LenderEntity", negate)
	End Function

	''' <summary>Performs the serialization of the object to the serialization stream specified</summary>
	Public Overrides Sub GetObjectData(ByVal info As Runtime.Serialization.SerializationInfo, ByVal context As Runtime.Serialization.StreamingContext)
		If SerializationHelper.Optimization <> SerializationOptimization.Fast Then
			Dim toSerialize As IEntity2
			Dim collectionToSerialize As IEntityCollection2 = Nothing
			toSerialize = Nothing
			collectionToSerialize = Nothing
			' An empty collection is written as Nothing rather than as a collection. So is any
			' collection on an entity marked for deletion.
			If (Not Me._investment Is Nothing AndAlso Me._investment.Count > 0 AndAlso Not Me.MarkedForDeletion) Then
				collectionToSerialize = Me._investment
			End If
			' All four keys are written even when the value is Nothing. SerializationInfo.GetValue
			' throws on a missing key, so the deserialization constructor depends on every key
			' being present.
			info.AddValue("_investment", collectionToSerialize)
			collectionToSerialize = Nothing
			If (Not Me._lien Is Nothing AndAlso Me._lien.Count > 0 AndAlso Not Me.MarkedForDeletion) Then
				collectionToSerialize = Me._lien
			End If
			info.AddValue("_lien", collectionToSerialize)
			collectionToSerialize = Nothing
			If (Not Me._shortsalerequirement Is Nothing AndAlso Me._shortsalerequirement.Count > 0 AndAlso Not Me.MarkedForDeletion) Then
				collectionToSerialize = Me._shortsalerequirement
			End If
			info.AddValue("_shortsalerequirement", collectionToSerialize)
			collectionToSerialize = Nothing
			If (Not Me._propertyleadCollectionViaLien Is Nothing AndAlso Me._propertyleadCollectionViaLien.Count > 0 AndAlso Not Me.MarkedForDeletion) Then
				collectionToSerialize = Me._propertyleadCollectionViaLien
			End If
			info.AddValue("_propertyleadCollectionViaLien", collectionToSerialize)
		End If

		' The base writes its data after the collections. In Fast mode only the base writes
		' anything.
		MyBase.GetObjectData(info, context)
	End Sub

	''' <summary>Returns true if the original value for the field with the fieldIndex passed in, read from the persistent storage was NULL, false otherwise.</summary>
	''' <param name="fieldIndex">FieldIndex of the field to test if its currentvalue is null/undefined</param>
	Public Function TestOriginalFieldValueForNull(ByVal fieldIndex As LenderFieldIndex) As Boolean
		' This reads the field's IsNull flag instead of its current value. Compare it with
		' TestCurrentFieldValueForNull, which checks the value as it stands now.
		Return MyBase.Fields(CInt(fieldIndex)).IsNull
	End Function

	''' <summary>Returns true if the current value for the field with the fieldIndex passed in represents null/not defined, false otherwise.</summary>
	''' <param name="fieldIndex">FieldIndex of the field to test if its currentvalue is null/undefined</param>
	Public Function TestCurrentFieldValueForNull(ByVal fieldIndex As LenderFieldIndex) As Boolean
		' The property getters below ask for the type default when a value is NULL. A 0 or Nothing
		' from them can therefore mean NULL; this method tells the two apart.
		Return MyBase.CheckIfCurrentFieldValueIsNull(CInt(fieldIndex))
	End Function

	''' <summary>Determines whether this entity is a subType of the entity represented by the passed in enum value.</summary>
	''' <param name="typeOfEntity">Type of entity.</param>
	<ComponentModel.EditorBrowsable(ComponentModel.EditorBrowsableState.Never)> _
	Public Overrides Function CheckIfIsSubTypeOf(ByVal typeOfEntity As Integer) As Boolean
		' The integer is turned into an EntityType member name. A number with no enum member
		' becomes its own digits as a string.
		Return InheritanceInfoProviderSingleton.GetInstance().CheckIfIsSubTypeOf("LenderEntity", CType(typeOfEntity, EntityType).ToString())
	End Function

	''' <summary>Gets all the relations of this entity.</summary>
	Public Overrides Function GetAllRelations() As List(Of IEntityRelation)
		' This builds a new LenderRelations on every call.
		Return New RelationClasses.LenderRelations().GetAllRelations()
	End Function

	''' <summary>Returns a new IRelationPredicateBucket object which contains the predicate expression and relation collection to fetch the related entities of type 'Investment' to this entity.</summary>
	Public Overridable Function GetRelationInfoInvestment() As IRelationPredicateBucket
		Dim bucket As IRelationPredicateBucket = New RelationPredicateBucket()
		' The bucket holds only a predicate and no relations. It matches investments whose
		' Privatelender equals this Lenderid.
		bucket.PredicateExpression.Add(New FieldCompareValuePredicate(InvestmentFields.Privatelender, Nothing, ComparisonOperator.Equal, Me.Lenderid))
		Return bucket
	End Function

	''' <summary>Returns a new IRelationPredicateBucket object which contains the predicate expression and relation collection to fetch the related entities of type 'Lien' to this entity.</summary>
	Public Overridable Function GetRelationInfoLien() As IRelationPredicateBucket
		Dim bucket As IRelationPredicateBucket = New RelationPredicateBucket()
		' Lien and Shortsalerequirement both link back through a field named Lender, unlike
		' Investment, which uses Privatelender.
		bucket.PredicateExpression.Add(New FieldCompareValuePredicate(LienFields.Lender, Nothing, ComparisonOperator.Equal, Me.Lenderid))
		Return bucket
	End Function

	''' <summary>Returns a new IRelationPredicateBucket object which contains the predicate expression and relation collection to fetch the related entities of type 'Shortsalerequirement' to this entity.</summary>
	Public Overridable Function GetRelationInfoShortsalerequirement() As IRelationPredicateBucket
		Dim bucket As IRelationPredicateBucket = New RelationPredicateBucket()
		bucket.PredicateExpression.Add(New FieldCompareValuePredicate(ShortsalerequirementFields.Lender, Nothing, ComparisonOperator.Equal, Me.Lenderid))
		Return bucket
	End Function

	''' <summary>Returns a new IRelationPredicateBucket object which contains the predicate expression and relation collection to fetch the related entities of type 'Propertylead' to this entity.</summary>
	Public Overridable Function GetRelationInfoPropertyleadCollectionViaLien() As IRelationPredicateBucket
		Dim bucket As IRelationPredicateBucket = New RelationPredicateBucket()
		' Both relations share the alias "Lien_", which chains Lender to Lien to Propertylead.
		' PrefetchPathPropertyleadCollectionViaLien uses the same aliases, so change them in both
		' places.
		bucket.Relations.Add(Relations.LienEntityUsingLender, "__LenderEntity__", "Lien_", JoinHint.None)
		bucket.Relations.Add(LienEntity.Relations.PropertyleadEntityUsingPropertylead, "Lien_", String.Empty, JoinHint.None)
		' The filter applies to the Lender end of the join. The result is the property leads that
		' have a lien linked to this lender.
		bucket.PredicateExpression.Add(New FieldCompareValuePredicate(LenderFields.Lenderid, Nothing, ComparisonOperator.Equal, Me.Lenderid, "__LenderEntity__"))
		Return bucket
	End Function

	''' <summary>Creates entity fields object for this entity. Used in constructor to setup this entity in a polymorphic scenario.</summary>
	Protected Overrides Function CreateFields() As IEntityFields2
		' This must stay EntityType.LenderEntity. The literal field indexes in the properties
		' below assume the layout of this fields object.
		Return EntityFieldsFactory.CreateEntityFieldsObject(EntityType.LenderEntity)
	End Function

	''' <summary>Creates a new instance of the factory related to this entity</summary>
	Protected Overrides Function CreateEntityFactory() As IEntityFactory2
		' Factories come from a cache keyed by factory type, not from a new instance per call.
		Return EntityFactoryCache2.GetEntityFactory(GetType(LenderEntityFactory))
	End Function

	''' <summary>Used by the deserialization constructor to add read values to the collection of member variables pointing to related entities or related collections.</summary>
	''' <param name="collectionsQueue">Queue with member related entity collections</param>
	Protected Overrides Sub AddToMemberEntityCollectionsQueue(ByVal collectionsQueue As Queue(Of IEntityCollection2))
		' The base collections are queued first. GetFromMemberEntityCollectionsQueue and
		' CreateMemberEntityCollectionsQueue must follow the same order: base, Investment, Lien,
		' Shortsalerequirement, PropertyleadCollectionViaLien.
		MyBase.AddToMemberEntityCollectionsQueue(collectionsQueue)
		collectionsQueue.Enqueue(Me._investment)
		collectionsQueue.Enqueue(Me._lien)
		collectionsQueue.Enqueue(Me._shortsalerequirement)
		collectionsQueue.Enqueue(Me._propertyleadCollectionViaLien)
	End Sub

	''' <summary>Used by the deserialization constructor to get from the collection of member variables pointing to related entities or related collections</summary>
	''' <param name="collectionsQueue">Queue with member related entity collections</param>
	Protected Overrides Sub GetFromMemberEntityCollectionsQueue(ByVal collectionsQueue As Queue(Of IEntityCollection2))
		' The dequeue order mirrors AddToMemberEntityCollectionsQueue. If one is reordered, a
		' non-Nothing entry goes to a member of another element type and the CType throws
		' InvalidCastException.
		MyBase.GetFromMemberEntityCollectionsQueue(collectionsQueue)
		Me._investment = CType(collectionsQueue.Dequeue(), EntityCollection(Of InvestmentEntity))
		Me._lien = CType(collectionsQueue.Dequeue(), EntityCollection(Of LienEntity))
		Me._shortsalerequirement = CType(collectionsQueue.Dequeue(), EntityCollection(Of ShortsalerequirementEntity))
		Me._propertyleadCollectionViaLien = CType(collectionsQueue.Dequeue(), EntityCollection(Of PropertyleadEntity))
	End Sub

	''' <summary>Determines whether this entity has related entities which have to be serialized as well</summary>
	Protected Overrides Function HasPopulatedMemberEntityCollections() As Boolean
		' A collection counts as populated as soon as it exists, even when empty. Reading any of
		' the four properties once is enough to make this return True.
		If (Not Me._investment Is Nothing) Then
			return True
		End If
		If (Not Me._lien Is Nothing) Then
			return True
		End If
		If (Not Me._shortsalerequirement Is Nothing) Then
			return True
		End If
		If (Not Me._propertyleadCollectionViaLien Is Nothing) Then
			return True
		End If
		return MyBase.HasPopulatedMemberEntityCollections()
	End Function

	''' <summary>Creates a queue for use by the deserialization constructor. The queue contains the member variables which should be filled with related entity collections.</summary>
	''' <param name="collectionsQueue">The queue to add the collections to.</param>
	''' <param name="requiredQueue">Queue with boolean values, indicating for each collection that will be added to the collectionsQueue whether it's required to have a sync when deserialized.</param>
	Protected Overrides Sub CreateMemberEntityCollectionsQueue(ByVal collectionsQueue As Queue(Of IEntityCollection2), ByVal requiredQueue As Queue(Of Boolean))
		' One Boolean is taken from requiredQueue per collection, in member order, after the base
		' has taken its own. False leaves that slot Nothing; True gives an empty collection with
		' the matching factory.
		MyBase.CreateMemberEntityCollectionsQueue(collectionsQueue, requiredQueue)
		Dim collectionToAdd As IEntityCollection2 = Nothing
		If requiredQueue.Dequeue() Then
			collectionToAdd = New EntityCollection(Of InvestmentEntity)(EntityFactoryCache2.GetEntityFactory(GetType(InvestmentEntityFactory)))
		Else
			collectionToAdd = Nothing
		End If
		collectionsQueue.Enqueue(collectionToAdd)
		If requiredQueue.Dequeue() Then
			collectionToAdd = New EntityCollection(Of LienEntity)(EntityFactoryCache2.GetEntityFactory(GetType(LienEntityFactory)))
		Else
			collectionToAdd = Nothing
		End If
		collectionsQueue.Enqueue(collectionToAdd)
		If requiredQueue.Dequeue() Then
			collectionToAdd = New EntityCollection(Of ShortsalerequirementEntity)(EntityFactoryCache2.GetEntityFactory(GetType(ShortsalerequirementEntityFactory)))
		Else
			collectionToAdd = Nothing
		End If
		collectionsQueue.Enqueue(collectionToAdd)
		If requiredQueue.Dequeue() Then
			collectionToAdd = New EntityCollection(Of PropertyleadEntity)(EntityFactoryCache2.GetEntityFactory(GetType(PropertyleadEntityFactory)))
		Else
			collectionToAdd = Nothing
		End If
		collectionsQueue.Enqueue(collectionToAdd)
	End Sub

	''' <summary>Creates new TypeDefaultValue instance.</summary>
	Protected Overrides Function CreateTypeDefaultValueProvider() As ITypeDefaultValue
		Return New TypeDefaultValue()
	End Function

	''' <summary>Gets a collection of related entities referenced by this entity which have to be persisted after this entity is persisted, buy have to be persisted before this entity.</summary>
	''' <returns>IDictionary with in the value field the entities to persist after this entity and in the key field the entity which are to be persisted before this entity</returns>
	Public Overrides Function GetRelatedData() As Dictionary(Of String, Object)
		' Dictionary.Add throws if the base already used one of these keys. A value is Nothing
		' when its collection was never created.
		Dim toReturn As Dictionary(Of String, Object) = MyBase.GetRelatedData()
		toReturn.Add("Investment", Me._investment)
		toReturn.Add("Lien", Me._lien)
		toReturn.Add("Shortsalerequirement", Me._shortsalerequirement)
		toReturn.Add("PropertyleadCollectionViaLien", Me._propertyleadCollectionViaLien)
		Return toReturn
	End Function

	''' <summary>Adds the current (filtered) internal objects to the active ITransaction.</summary>
    Protected Overrides Sub AddInternalsToContext()
		' Only collections that already exist receive the context. A collection created later by
		' its property getter does not get it here.
		If Not Me._investment Is Nothing Then
			Me._investment.ActiveContext = Me.ActiveContext
		End If
		If Not Me._lien Is Nothing Then
			Me._lien.ActiveContext = Me.ActiveContext
		End If
		If Not Me._shortsalerequirement Is Nothing Then
			Me._shortsalerequirement.ActiveContext = Me.ActiveContext
		End If
		If Not Me._propertyleadCollectionViaLien Is Nothing Then
			Me._propertyleadCollectionViaLien.ActiveContext = Me.ActiveContext
		End If
        ' This entity's collections are given the context before the base handles its own members.
        MyBase.AddInternalsToContext()
    End Sub

	''' <summary>Initializes the class members</summary>
	Protected Overrides Sub InitClassMembers()
		MyBase.InitClassMembers()
		' The members are reset to Nothing, and the properties recreate them on demand.
		Me._investment = Nothing
		Me._lien = Nothing
		Me._shortsalerequirement = Nothing
		Me._propertyleadCollectionViaLien = Nothing
	End Sub

	''' <summary>
	''' This registers an empty custom-property dictionary for each field name and leaves
	''' _customProperties empty. The names follow the properties of this class. Dictionary.Add
	''' throws on a repeated name.
	''' </summary>
	Private Shared Sub SetupCustomPropertyHashtables()
		_customProperties = New Dictionary(Of String, string)()
		_fieldsCustomProperties = New Dictionary(Of String, Dictionary(Of String, String))()
		Dim fieldHashtable As Dictionary(Of String, String) = Nothing
		fieldHashtable = New Dictionary(Of String, string)()
		_fieldsCustomProperties.Add("Lenderid", fieldHashtable)
		fieldHashtable = New Dictionary(Of String, string)()
		_fieldsCustomProperties.Add("Fundingtime", fieldHashtable)
		fieldHashtable = New Dictionary(Of String, string)()
		_fieldsCustomProperties.Add("Maxltv", fieldHashtable)
		fieldHashtable = New Dictionary(Of String, string)()
		_fieldsCustomProperties.Add("Fmvdetermination", fieldHashtable)
		fieldHashtable = New Dictionary(Of String, string)()
		_fieldsCustomProperties.Add("Propertytypes", fieldHashtable)
		fieldHashtable = New Dictionary(Of String, string)()
		_fieldsCustomProperties.Add("Dealtypes", fieldHashtable)
		fieldHashtable = New Dictionary(Of String, string)()
		_fieldsCustomProperties.Add("Loanterm", fieldHashtable)
		fieldHashtable = New Dictionary(Of String, string)()
		_fieldsCustomProperties.Add("Lendingarea", fieldHashtable)
		fieldHashtable = New Dictionary(Of String, string)()
		_fieldsCustomProperties.Add("Documentation", fieldHashtable)
		fieldHashtable = New Dictionary(Of String, string)()
		_fieldsCustomProperties.Add("Minloanamount", fieldHashtable)
		fieldHashtable = New Dictionary(Of String, string)()
		_fieldsCustomProperties.Add("Maxloanamount", fieldHashtable)
		fieldHashtable = New Dictionary(Of String, string)()
		_fieldsCustomProperties.Add("Lienpositions", fieldHashtable)
		fieldHashtable = New Dictionary(Of String, string)()
		_fieldsCustomProperties.Add("Approvaltime", fieldHashtable)
		fieldHashtable = New Dictionary(Of String, string)()
		_fieldsCustomProperties.Add("Website", fieldHashtable)
		fieldHashtable = New Dictionary(Of String, string)()
		_fieldsCustomProperties.Add("Credittypes", fieldHashtable)
		fieldHashtable = New Dictionary(Of String, string)()
		_fieldsCustomProperties.Add("Companyname", fieldHashtable)
		fieldHashtable = New Dictionary(Of String, string)()
		_fieldsCustomProperties.Add("Prepaymentpenalty", fieldHashtable)
		fieldHashtable = New Dictionary(Of String, string)()
		_fieldsCustomProperties.Add("Points", fieldHashtable)
		fieldHashtable = New Dictionary(Of String, string)()
		_fieldsCustomProperties.Add("Paymenttype", fieldHashtable)
		fieldHashtable = New Dictionary(Of String, string)()
		_fieldsCustomProperties.Add("Minficoscore", fieldHashtable)
		fieldHashtable = New Dictionary(Of String, string)()
		_fieldsCustomProperties.Add("Interestrate", fieldHashtable)
		fieldHashtable = New Dictionary(Of String, string)()
		_fieldsCustomProperties.Add("Notetypes", fieldHashtable)
		fieldHashtable = New Dictionary(Of String, string)()
		_fieldsCustomProperties.Add("Yield", fieldHashtable)
		fieldHashtable = New Dictionary(Of String, string)()
		_fieldsCustomProperties.Add("Itv", fieldHashtable)
		fieldHashtable = New Dictionary(Of String, string)()
		_fieldsCustomProperties.Add("Privatetype", fieldHashtable)
		fieldHashtable = New Dictionary(Of String, string)()
		_fieldsCustomProperties.Add("Ficoscore", fieldHashtable)
		fieldHashtable = New Dictionary(Of String, string)()
		_fieldsCustomProperties.Add("Grosssalary", fieldHashtable)
		fieldHashtable = New Dictionary(Of String, string)()
		_fieldsCustomProperties.Add("Socialsecurity", fieldHashtable)
		fieldHashtable = New Dictionary(Of String, string)()
		_fieldsCustomProperties.Add("Advisortypes", fieldHashtable)
		fieldHashtable = New Dictionary(Of String, string)()
		_fieldsCustomProperties.Add("Leadtype", fieldHashtable)
		fieldHashtable = New Dictionary(Of String, string)()
		_fieldsCustomProperties.Add("Discriminator", fieldHashtable)

	End Sub

	''' <summary>Initializes the class with empty data, as if it is a new Entity.</summary>
	''' <param name="fields">Fields object to set as the fields for this entity.</param>
	''' <param name="validator">The validator object for this LenderEntity</param>
	Protected Overrides Sub InitClassEmpty(ByVal validator As IValidator, ByVal fields As IEntityFields2)
		MyBase.InitClassEmpty(validator, fields)
	End Sub
	
#Region "Class Property Declarations"
	''' <summary>Returns a new IRelationPredicateBucket object which contains the predicate expression and relation collection so this related entity can be fetched using a relation. If the relation has a filter defined in the Relation Editor, the filter will be included as well. Make sure the DataAccessAdapter instance you're going to use has the same connection and adapter (or context, if in use) property values as the DataAccessAdapter in which the filters were defined, otherwise the filter will not work and possibly generate errors.</summary>
	Public Shared ReadOnly Property Relations() As RelationClasses.LenderRelations
		Get
			' Each access returns a new LenderRelations, so aliases set on relations taken from it
			' do not affect other callers.
			Return New RelationClasses.LenderRelations()
		End Get
	End Property
	''' <summary>Returns the custom properties hashtable as set in the generator for this typed subclass. key is propertyname</summary>
	Public Shared ReadOnly Property CustomProperties() As Dictionary(Of String, String)
		Get
			Return _customProperties
		End Get
	End Property
	''' <summary>Returns a prefetch path element which contains the relations to walk to walk from this entity to a related entity using the relation type fetch. To walk over hierarchy, specify the entity type of the entity to fetch in the targetSubType parameter. If set to Nothing, all subtypes in the hierarchy are included.</summary>
	Public Shared ReadOnly Property PrefetchPathInvestment() As IPrefetchPathElement2
		Get
			' Each access returns a new element holding a new empty collection, so filters or
			' sorters set on one do not carry over. The first number, 34, is the value
			' LLBLGenProEntityTypeValue returns.
			Return New PrefetchPathElement2(New EntityCollection(Of InvestmentEntity)(EntityFactoryCache2.GetEntityFactory(GetType(InvestmentEntityFactory))), _
					Relations.InvestmentEntityUsingPrivatelender, _
					34, 31, 0, _
					Nothing, Nothing, Nothing, Nothing, _
					"Investment", RelationType.OneToMany)
		End Get
	End Property
	''' <summary>Returns a prefetch path element which contains the relations to walk to walk from this entity to a related entity using the relation type fetch. To walk over hierarchy, specify the entity type of the entity to fetch in the targetSubType parameter. If set to Nothing, all subtypes in the hierarchy are included.</summary>
	Public Shared ReadOnly Property PrefetchPathLien() As IPrefetchPathElement2
		Get
			Return New PrefetchPathElement2(New EntityCollection(Of LienEntity)(EntityFactoryCache2.GetEntityFactory(GetType(LienEntityFactory))), _
					Relations.LienEntityUsingLender, _
					34, 41, 0, _
					Nothing, Nothing, Nothing, Nothing, _
					"Lien", RelationType.OneToMany)
		End Get
	End Property
	''' <summary>Returns a prefetch path element which contains the relations to walk to walk from this entity to a related entity using the relation type fetch. To walk over hierarchy, specify the entity type of the entity to fetch in the targetSubType parameter. If set to Nothing, all subtypes in the hierarchy are included.</summary>
	Public Shared ReadOnly Property PrefetchPathShortsalerequirement() As IPrefetchPathElement2
		Get
			Return New PrefetchPathElement2(New EntityCollection(Of ShortsalerequirementEntity)(EntityFactoryCache2.GetEntityFactory(GetType(ShortsalerequirementEntityFactory))), _
					Relations.ShortsalerequirementEntityUsingLender, _
					34, 87, 0, _
					Nothing, Nothing, Nothing, Nothing, _
					"Shortsalerequirement", RelationType.OneToMany)
		End Get
	End Property
	''' <summary>Returns a prefetch path element which contains the relations to walk to walk from this entity to a related entity using the relation type m:n. To walk over hierarchy, specify the entity type of the entity to fetch in the targetSubType parameter. If set to Nothing, all subtypes in the hierarchy are included.</summary>
	Public Shared ReadOnly Property PrefetchPathPropertyleadCollectionViaLien() As IPrefetchPathElement2
		Get
			Dim tmpRelation As IEntityRelation
			Dim relationList As IRelationCollection = New RelationCollection()
			tmpRelation = Relations.LienEntityUsingLender
			' The aliases set on tmpRelation match those given to the same relation in
			' relationList. This keeps the main relation and the join list in step.
			tmpRelation.SetAliases(String.Empty, "Lien_")
			relationList.Add(Relations.LienEntityUsingLender, "__LenderEntity__", "Lien_", JoinHint.None)
			relationList.Add(LienEntity.Relations.PropertyleadEntityUsingPropertylead, "Lien_", String.Empty, JoinHint.None)
			' The element is ManyToMany, and relationList supplies the Lender-Lien-Propertylead
			' join that the prefetch walks.
			Return New PrefetchPathElement2(New EntityCollection(Of PropertyleadEntity)(EntityFactoryCache2.GetEntityFactory(GetType(PropertyleadEntityFactory))), _
					tmpRelation, _
					34, 60, 0, _
					Nothing, Nothing, relationList, Nothing, _
					"PropertyleadCollectionViaLien", RelationType.ManyToMany)
		End Get
	End Property

	''' <summary>Returns the custom properties hashtable as set in the generator for this typed subclass. key is propertyname</summary>
	<Browsable(False), XmlIgnore()> _
	Public Overrides ReadOnly Property CustomPropertiesOfType() As Dictionary(Of String, String)
		Get
			Return LenderEntity.CustomProperties
		End Get
	End Property

	''' <summary>Returns the custom properties hashtable of custom properties hashtables, as set in the generator for this typed subclass. Key is field name</summary>
	Public Shared ReadOnly Property FieldsCustomProperties() As Dictionary(Of String, Dictionary(Of String, String))
		Get
			Return _fieldsCustomProperties
		End Get
	End Property

	''' <summary>Returns the custom properties hashtable of custom properties hashtables, as set in the generator for this typed subclass. Key is field name</summary>
	<Browsable(False), XmlIgnore()> _
	Public Overrides ReadOnly Property FieldsCustomPropertiesOfType() As Dictionary(Of String, Dictionary(Of String, String))
		Get
			Return LenderEntity.FieldsCustomProperties
		End Get
	End Property

	''' <summary>Gets or sets the Lenderid field. 
	''' Mapped on  table field: "Lender"."LENDERID".<br/>Table field type characteristics (type, precision, scale, length): Varchar, 0, 0, 20.<br/>Table field behavior characteristics (is nullable, is PK, is identity): false, true, false</summary>
	''' <remarks>Mapped on target field "Contact.Contactid".</remarks>
	Public Overridable Property Lenderid() As System.String
		Get
			' The literal index 20 is this field's position in the fields object from
			' CreateFields. The Lender properties use 20 to 50 in declaration order, so inserting
			' a field shifts the indexes after it.
			Return MyBase.GetValue(20, True)
		End Get
		Set(ByVal value As System.String)
			' Lenderid is the primary key and maps onto Contact.Contactid. Changing it changes the
			' key shared by the Lender and Contact rows.
			MyBase.SetValue(20, value)
		End Set
	End Property
	''' <summary>Gets or sets the Fundingtime field. 
	''' Mapped on  table field: "Lender"."FUNDINGTIME".<br/>Table field type characteristics (type, precision, scale, length): Varchar, 0, 0, 10.<br/>Table field behavior characteristics (is nullable, is PK, is identity): false, false, false</summary>
	Public Overridable Property Fundingtime() As System.String
		Get
			Return MyBase.GetValue(21, True)
		End Get
		Set(ByVal value As System.String)
			MyBase.SetValue(21, value)
		End Set
	End Property
	''' <summary>Gets or sets the Maxltv field. 
	''' Mapped on  table field: "Lender"."MAXLTV".<br/>Table field type characteristics (type, precision, scale, length): Numeric, 18, 2, 0.<br/>Table field behavior characteristics (is nullable, is PK, is identity): false, false, false</summary>
	Public Overridable Property Maxltv() As System.Decimal
		Get
			' The column is NUMERIC(18,2), so it holds two decimal places.
			Return MyBase.GetValue(22, True)
		End Get
		Set(ByVal value As System.Decimal)
			MyBase.SetValue(22, value)
		End Set
	End Property
	''' <summary>Gets or sets the Fmvdetermination field. 
	''' Mapped on  table field: "Lender"."FMVDETERMINATION".<br/>Table field type characteristics (type, precision, scale, length): Varchar, 0, 0, 50.<br/>Table field behavior characteristics (is nullable, is PK, is identity): false, false, false</summary>
	Public Overridable Property Fmvdetermination() As System.String
		Get
			Return MyBase.GetValue(23, True)
		End Get
		Set(ByVal value As System.String)
			MyBase.SetValue(23, value)
		End Set
	End Property
	''' <summary>Gets or sets the Propertytypes field. 
	''' Mapped on  table field: "Lender"."PROPERTYTYPES".<br/>Table field type characteristics (type, precision, scale, length): Varchar, 0, 0, 50.<br/>Table field behavior characteristics (is nullable, is PK, is identity): false, false, false</summary>
	Public Overridable Property Propertytypes() As System.String
		Get
			Return MyBase.GetValue(24, True)
		End Get
		Set(ByVal value As System.String)
			MyBase.SetValue(24, value)
		End Set
	End Property
	''' <summary>Gets or sets the Dealtypes field. 
	''' Mapped on  table field: "Lender"."DEALTYPES".<br/>Table field type characteristics (type, precision, scale, length): Varchar, 0, 0, 200.<br/>Table field behavior characteristics (is nullable, is PK, is identity): false, false, false</summary>
	Public Overridable Property Dealtypes() As System.String
		Get
			Return MyBase.GetValue(25, True)
		End Get
		Set(ByVal value As System.String)
			MyBase.SetValue(25, value)
		End Set
	End Property
	''' <summary>Gets or sets the Loanterm field. 
	''' Mapped on  table field: "Lender"."LOANTERM".<br/>Table field type characteristics (type, precision, scale, length): Varchar, 0, 0, 50.<br/>Table field behavior characteristics (is nullable, is PK, is identity): false, false, false</summary>
	Public Overridable Property Loanterm() As System.String
		Get
			Return MyBase.GetValue(26, True)
		End Get
		Set(ByVal value As System.String)
			MyBase.SetValue(26, value)
		End Set
	End Property
	''' <summary>Gets or sets the Lendingarea field. 
	''' Mapped on  table field: "Lender"."LENDINGAREA".<br/>Table field type characteristics (type, precision, scale, length): Varchar, 0, 0, 50.<br/>Table field behavior characteristics (is nullable, is PK, is identity): false, false, false</summary>
	Public Overridable Property Lendingarea() As System.String
		Get
			Return MyBase.GetValue(27, True)
		End Get
		Set(ByVal value As System.String)
			MyBase.SetValue(27, value)
		End Set
	End Property
	''' <summary>Gets or sets the Documentation field. 
	''' Mapped on  table field: "Lender"."DOCUMENTATION".<br/>Table field type characteristics (type, precision, scale, length): Varchar, 0, 0, 50.<br/>Table field behavior characteristics (is nullable, is PK, is identity): false, false, false</summary>
	Public Overridable Property Documentation() As System.String
		Get
			Return MyBase.GetValue(28, True)
		End Get
		Set(ByVal value As System.String)
			MyBase.SetValue(28, value)
		End Set
	End Property
	''' <summary>Gets or sets the Minloanamount field. 
	''' Mapped on  table field: "Lender"."MINLOANAMOUNT".<br/>Table field type characteristics (type, precision, scale, length): Numeric, 18, 2, 0.<br/>Table field behavior characteristics (is nullable, is PK, is identity): false, false, false</summary>
	Public Overridable Property Minloanamount() As System.Decimal
		Get
			Return MyBase.GetValue(29, True)
		End Get
		Set(ByVal value As System.Decimal)
			MyBase.SetValue(29, value)
		End Set
	End Property
	''' <summary>Gets or sets the Maxloanamount field. 
	''' Mapped on  table field: "Lender"."MAXLOANAMOUNT".<br/>Table field type characteristics (type, precision, scale, length): Numeric, 18, 2, 0.<br/>Table field behavior characteristics (is nullable, is PK, is identity): false, false, false</summary>
	Public Overridable Property Maxloanamount() As System.Decimal
		Get
			Return MyBase.GetValue(30, True)
		End Get
		Set(ByVal value As System.Decimal)
			MyBase.SetValue(30, value)
		End Set
	End Property
	''' <summary>Gets or sets the Lienpositions field. 
	''' Mapped on  table field: "Lender"."LIENPOSITIONS".<br/>Table field type characteristics (type, precision, scale, length): Varchar, 0, 0, 20.<br/>Table field behavior characteristics (is nullable, is PK, is identity): false, false, false</summary>
	Public Overridable Property Lienpositions() As System.String
		Get
			Return MyBase.GetValue(31, True)
		End Get
		Set(ByVal value As System.String)
			MyBase.SetValue(31, value)
		End Set
	End Property
	''' <summary>Gets or sets the Approvaltime field. 
	''' Mapped on  table field: "Lender"."APPROVALTIME".<br/>Table field type characteristics (type, precision, scale, length): Varchar, 0, 0, 20.<br/>Table field behavior characteristics (is nullable, is PK, is identity): false, false, false</summary>
	Public Overridable Property Approvaltime() As System.String
		Get
			Return MyBase.GetValue(32, True)
		End Get
		Set(ByVal value As System.String)
			MyBase.SetValue(32, value)
		End Set
	End Property
	''' <summary>Gets or sets the Website field. 
	''' Mapped on  table field: "Lender"."WEBSITE".<br/>Table field type characteristics (type, precision, scale, length): Varchar, 0, 0, 50.<br/>Table field behavior characteristics (is nullable, is PK, is identity): false, false, false</summary>
	Public Overrides Property Website() As System.String
		Get
			' This overrides the base Website. For a Lender, reads and writes go to the Lender
			' WEBSITE field at index 33.
			Return MyBase.GetValue(33, True)
		End Get
		Set(ByVal value As System.String)
			MyBase.SetValue(33, value)
		End Set
	End Property
	''' <summary>Gets or sets the Credittypes field. 
	''' Mapped on  table field: "Lender"."CREDITTYPES".<br/>Table field type characteristics (type, precision, scale, length): Varchar, 0, 0, 50.<br/>Table field behavior characteristics (is nullable, is PK, is identity): false, false, false</summary>
	Public Overridable Property Credittypes() As System.String
		Get
			Return MyBase.GetValue(34, True)
		End Get
		Set(ByVal value As System.String)
			MyBase.SetValue(34, value)
		End Set
	End Property
	''' <summary>Gets or sets the Companyname field. 
	''' Mapped on  table field: "Lender"."COMPANYNAME".<br/>Table field type characteristics (type, precision, scale, length): Varchar, 0, 0, 50.<br/>Table field behavior characteristics (is nullable, is PK, is identity): false, false, false</summary>
	Public Overridable Property Companyname() As System.String
		Get
			Return MyBase.GetValue(35, True)
		End Get
		Set(ByVal value As System.String)
			MyBase.SetValue(35, value)
		End Set
	End Property
	''' <summary>Gets or sets the Prepaymentpenalty field. 
	''' Mapped on  table field: "Lender"."PREPAYMENTPENALTY".<br/>Table field type characteristics (type, precision, scale, length): Varchar, 0, 0, 50.<br/>Table field behavior characteristics (is nullable, is PK, is identity): false, false, false</summary>
	Public Overridable Property Prepaymentpenalty() As System.String
		Get
			Return MyBase.GetValue(36, True)
		End Get
		Set(ByVal value As System.String)
			MyBase.SetValue(36, value)
		End Set
	End Property
	''' <summary>Gets or sets the Points field. 
	''' Mapped on  table field: "Lender"."POINTS".<br/>Table field type characteristics (type, precision, scale, length): Numeric, 18, 2, 0.<br/>Table field behavior characteristics (is nullable, is PK, is identity): false, false, false</summary>
	Public Overridable Property Points() As System.Decimal
		Get
			Return MyBase.GetValue(37, True)
		End Get
		Set(ByVal value As System.Decimal)
			MyBase.SetValue(37, value)
		End Set
	End Property
	''' <summary>Gets or sets the Paymenttype field. 
	''' Mapped on  table field: "Lender"."PAYMENTTYPE".<br/>Table field type characteristics (type, precision, scale, length): Varchar, 0, 0, 50.<br/>Table field behavior characteristics (is nullable, is PK, is identity): false, false, false</summary>
	Public Overridable Property Paymenttype() As System.String
		Get
			Return MyBase.GetValue(38, True)
		End Get
		Set(ByVal value As System.String)
			MyBase.SetValue(38, value)
		End Set
	End Property
	''' <summary>Gets or sets the Minficoscore field. 
	''' Mapped on  table field: "Lender"."MINFICOSCORE".<br/>Table field type characteristics (type, precision, scale, length): Numeric, 18, 2, 0.<br/>Table field behavior characteristics (is nullable, is PK, is identity): false, false, false</summary>
	Public Overridable Property Minficoscore() As System.Decimal
		Get
			Return MyBase.GetValue(39, True)
		End Get
		Set(ByVal value As System.Decimal)
			MyBase.SetValue(39, value)
		End Set
	End Property
	''' <summary>Gets or sets the Interestrate field. 
	''' Mapped on  table field: "Lender"."INTERESTRATE".<br/>Table field type characteristics (type, precision, scale, length): Numeric, 18, 2, 0.<br/>Table field behavior characteristics (is nullable, is PK, is identity): false, false, false</summary>
	Public Overridable Property Interestrate() As System.Decimal
		Get
			Return MyBase.GetValue(40, True)
		End Get
		Set(ByVal value As System.Decimal)
			MyBase.SetValue(40, value)
		End Set
	End Property
	''' <summary>Gets or sets the Notetypes field. 
	''' Mapped on  table field: "Lender"."NOTETYPES".<br/>Table field type characteristics (type, precision, scale, length): Varchar, 0, 0, 50.<br/>Table field behavior characteristics (is nullable, is PK, is identity): false, false, false</summary>
	Public Overridable Property Notetypes() As System.String
		Get
			Return MyBase.GetValue(41, True)
		End Get
		Set(ByVal value As System.String)
			MyBase.SetValue(41, value)
		End Set
	End Property
	''' <summary>Gets or sets the Yield field. 
	''' Mapped on  table field: "Lender"."YIELD".<br/>Table field type characteristics (type, precision, scale, length): Numeric, 18, 2, 0.<br/>Table field behavior characteristics (is nullable, is PK, is identity): false, false, false</summary>
	Public Overridable Property Yield() As System.Decimal
		Get
			Return MyBase.GetValue(42, True)
		End Get
		Set(ByVal value As System.Decimal)
			MyBase.SetValue(42, value)
		End Set
	End Property
	''' <summary>Gets or sets the Itv field. 
	''' Mapped on  table field: "Lender"."ITV".<br/>Table field type characteristics (type, precision, scale, length): Numeric, 18, 2, 0.<br/>Table field behavior characteristics (is nullable, is PK, is identity): false, false, false</summary>
	Public Overridable Property Itv() As System.Decimal
		Get
			Return MyBase.GetValue(43, True)
		End Get
		Set(ByVal value As System.Decimal)
			MyBase.SetValue(43, value)
		End Set
	End Property
	''' <summary>Gets or sets the Privatetype field. 
	''' Mapped on  table field: "Lender"."PRIVATETYPE".<br/>Table field type characteristics (type, precision, scale, length): Varchar, 0, 0, 50.<br/>Table field behavior characteristics (is nullable, is PK, is identity): false, false, false</summary>
	Public Overridable Property Privatetype() As System.String
		Get
			Return MyBase.GetValue(44, True)
		End Get
		Set(ByVal value As System.String)
			MyBase.SetValue(44, value)
		End Set
	End Property
	''' <summary>Gets or sets the Ficoscore field. 
	''' Mapped on  table field: "Lender"."FICOSCORE".<br/>Table field type characteristics (type, precision, scale, length): Integer, 9, 0, 0.<br/>Table field behavior characteristics (is nullable, is PK, is identity): false, false, false</summary>
	Public Overridable Property Ficoscore() As System.Int32
		Get
			' This is an Integer column, unlike Minficoscore, which is NUMERIC(18,2) and read as a
			' Decimal.
			Return MyBase.GetValue(45, True)
		End Get
		Set(ByVal value As System.Int32)
			MyBase.SetValue(45, value)
		End Set
	End Property
	''' <summary>Gets or sets the Grosssalary field. 
	''' Mapped on  table field: "Lender"."GROSSSALARY".<br/>Table field type characteristics (type, precision, scale, length): Numeric, 18, 2, 0.<br/>Table field behavior characteristics (is nullable, is PK, is identity): false, false, false</summary>
	Public Overridable Property Grosssalary() As System.Decimal
		Get
			Return MyBase.GetValue(46, True)
		End Get
		Set(ByVal value As System.Decimal)
			MyBase.SetValue(46, value)
		End Set
	End Property
	''' <summary>Gets or sets the Socialsecurity field. 
	''' Mapped on  table field: "Lender"."SOCIALSECURITY".<br/>Table field type characteristics (type, precision, scale, length): Varchar, 0, 0, 50.<br/>Table field behavior characteristics (is nullable, is PK, is identity): false, false, false</summary>
	Public Overridable Property Socialsecurity() As System.String
		Get
			Return MyBase.GetValue(47, True)
		End Get
		Set(ByVal value As System.String)
			MyBase.SetValue(47, value)
		End Set
	End Property
	''' <summary>Gets or sets the Advisortypes field. 
	''' Mapped on  table field: "Lender"."ADVISORTYPES".<br/>Table field type characteristics (type, precision, scale, length): Varchar, 0, 0, 50.<br/>Table field behavior characteristics (is nullable, is PK, is identity): false, false, false</summary>
	Public Overridable Property Advisortypes() As System.String
		Get
			Return MyBase.GetValue(48, True)
		End Get
		Set(ByVal value As System.String)
			MyBase.SetValue(48, value)
		End Set
	End Property
	''' <summary>Gets or sets the Leadtype field. 
	''' Mapped on  table field: "Lender"."LEADTYPE".<br/>Table field type characteristics (type, precision, scale, length): Varchar, 0, 0, 1.<br/>Table field behavior characteristics (is nullable, is PK, is identity): false, false, false</summary>
	Public Overridable Property Leadtype() As System.String
		Get
			' The column is one character long.
			Return MyBase.GetValue(49, True)
		End Get
		Set(ByVal value As System.String)
			MyBase.SetValue(49, value)
		End Set
	End Property
	''' <summary>Gets or sets the Discriminator field. 
	''' Mapped on  table field: "Lender"."DISCRIMINATOR".<br/>Table field type characteristics (type, precision, scale, length): Integer, 9, 0, 0.<br/>Table field behavior characteristics (is nullable, is PK, is identity): false, false, false</summary>
	Public Overridable Property Discriminator() As System.Int32
		Get
			Return MyBase.GetValue(50, True)
		End Get
		Set(ByVal value As System.Int32)
			MyBase.SetValue(50, value)
		End Set
	End Property


	''' <summary>Gets a collection containing related data entities of type InvestmentEntity.</summary>
	<SD.LLBLGen.Pro.ORMSupportClasses.TypeContainedAttribute(GetType(InvestmentEntity))> _
	Public Overridable ReadOnly Property Investment() As EntityCollection(Of InvestmentEntity)
		Get
			If _investment Is Nothing Then
				' The collection is created on first access. SetContainingEntityInfo links each
				' InvestmentEntity added to it back to this lender through its "Lender" member.
				_investment = new EntityCollection(Of InvestmentEntity)(EntityFactoryCache2.GetEntityFactory(GetType(InvestmentEntityFactory)))
				_investment.SetContainingEntityInfo(Me, "Lender")
			End If
			return _investment
		End Get
	End Property

	''' <summary>Gets a collection containing related data entities of type LienEntity.</summary>
	<SD.LLBLGen.Pro.ORMSupportClasses.TypeContainedAttribute(GetType(LienEntity))> _
	Public Overridable ReadOnly Property Lien() As EntityCollection(Of LienEntity)
		Get
			If _lien Is Nothing Then
				_lien = new EntityCollection(Of LienEntity)(EntityFactoryCache2.GetEntityFactory(GetType(LienEntityFactory)))
				' Lien uses the back-reference name "Lender_", not "Lender" as Investment does.
				' The name must match the member on the related entity.
				_lien.SetContainingEntityInfo(Me, "Lender_")
			End If
			return _lien
		End Get
	End Property

	''' <summary>Gets a collection containing related data entities of type ShortsalerequirementEntity.</summary>
	<SD.LLBLGen.Pro.ORMSupportClasses.TypeContainedAttribute(GetType(ShortsalerequirementEntity))> _
	Public Overridable ReadOnly Property Shortsalerequirement() As EntityCollection(Of ShortsalerequirementEntity)
		Get
			If _shortsalerequirement Is Nothing Then
				_shortsalerequirement = new EntityCollection(Of ShortsalerequirementEntity)(EntityFactoryCache2.GetEntityFactory(GetType(ShortsalerequirementEntityFactory)))
				_shortsalerequirement.SetContainingEntityInfo(Me, "Lender_")
			End If
			return _shortsalerequirement
		End Get
	End Property

	''' <summary>Gets a read-only collection containing related data entities of type PropertyleadEntity.</summary>
	<SD.LLBLGen.Pro.ORMSupportClasses.TypeContainedAttribute(GetType(PropertyleadEntity))> _
	Public Overridable ReadOnly Property PropertyleadCollectionViaLien() As EntityCollection(Of PropertyleadEntity)
		Get
			If _propertyleadCollectionViaLien Is Nothing Then
				_propertyleadCollectionViaLien = new EntityCollection(Of PropertyleadEntity)(EntityFactoryCache2.GetEntityFactory(GetType(PropertyleadEntityFactory)))
				' This collection gets no containing-entity link and stays read-only, so it is
				' filled only through fetches over Lien. To relate a lead to this lender, add a
				' Lien instead.
				_propertyleadCollectionViaLien.IsReadOnly = true
			End If
			return _propertyleadCollectionViaLien
		End Get
	End Property
	''' <summary>Returns the InheritanceHierarchyType value for this entity.</summary>
	<XmlIgnore(), Browsable(False)> _
	Protected Overrides ReadOnly Property LLBLGenProIsInHierarchyOfType() As InheritanceHierarchyType
		Get
			' TargetPerEntity means Lender has its own table, joined to Contact on the shared key.
			Return InheritanceHierarchyType.TargetPerEntity
		End Get
	End Property
	''' <summary>Returns true if this entity is a subtype in an inheritance hierarchy.</summary>
	<Browsable(False), XmlIgnore()> _
	Protected Overrides ReadOnly Property LLBLGenProIsSubType() As Boolean
		Get
			Return True
		End Get
	End Property
	''' <summary>Returns the integer value as used in the InheritanceInfoProvider for the type of entity this entity is.</summary>
	<Browsable(False), XmlIgnore()> _
	Public Overrides ReadOnly Property LLBLGenProEntityTypeValue() As Integer
		Get
			' This is also the first number in each PrefetchPath element above, so the values must
			' change together.
			Return 34
		End Get
	End Property

#End Region

	''' <summary>Names of the related members of this entity.</summary>
	Public NotInheritable Class MemberNames
		''' <summary>
		''' The list includes the relation names inherited from ContactEntity. The values are the
		''' strings matched in SetRelatedEntityProperty and the related methods.
		''' </summary>
		Public Shared ReadOnly Marketing_ As String = "Marketing_"
		Public Shared ReadOnly Buyeroffer As String = "Buyeroffer"
		Public Shared ReadOnly Calllog As String = "Calllog"
		Public Shared ReadOnly Contactlocations As String = "Contactlocations"
		Public Shared ReadOnly Contactreminder As String = "Contactreminder"
		Public Shared ReadOnly Employment As String = "Employment"
		Public Shared ReadOnly File As String = "File"
		Public Shared ReadOnly Investment As String = "Investment"
		Public Shared ReadOnly Letterrecipient As String = "Letterrecipient"
		Public Shared ReadOnly Lien As String = "Lien"
		Public Shared ReadOnly Note As String = "Note"
		Public Shared ReadOnly Repairbid As String = "Repairbid"
		Public Shared ReadOnly Residence As String = "Residence"
		Public Shared ReadOnly Shortsalerequirement As String = "Shortsalerequirement"
		Public Shared ReadOnly AreaCollectionViaContactlocations As String = "AreaCollectionViaContactlocations"
		Public Shared ReadOnly LetterscheduleCollectionViaLetterrecipient As String = "LetterscheduleCollectionViaLetterrecipient"
		Public Shared ReadOnly PropertyleadCollectionViaLien As String = "PropertyleadCollectionViaLien"
		Public Shared ReadOnly PropertyleadCollectionViaBuyeroffer As String = "PropertyleadCollectionViaBuyeroffer"
		Public Shared ReadOnly ReminderCollectionViaContactreminder As String = "ReminderCollectionViaContactreminder"
		Public Shared ReadOnly RepairCollectionViaRepairbid As String = "RepairCollectionViaRepairbid"

		''' <summary>
		''' The private constructor stops instances of this constants-only class from being created.
		''' </summary>
		Private Sub New()
		End Sub
	End Class

End Class
End Namespace
