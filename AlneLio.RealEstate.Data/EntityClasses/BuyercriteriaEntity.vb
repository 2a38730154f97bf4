Imports System
Imports System.Collections
Imports System.Collections.Generic
Imports System.ComponentModel
Imports System.Xml
Imports System.Xml.Serialization
Imports System.Runtime.Serialization
Imports AlneLio.RealEstate.Data.FactoryClasses
Imports AlneLio.RealEstate.Data.HelperClasses
Imports AlneLio.RealEstate.Data.RelationClasses
Imports System.Reflection

Imports SD.LLBLGen.Pro.ORMSupportClasses


Namespace EntityClasses
	''' <summary> Entity class which represents the entity 'Buyercriteria'.<br/><br/></summary>
	<Serializable()> _
	Public Class BuyercriteriaEntity
		Inherits PropertyEntity
		Private WithEvents _buyerarea As EntityCollection(Of BuyerareaEntity)
		Private WithEvents _areaCollectionViaBuyerarea As EntityCollection(Of AreaEntity)
		Private WithEvents _buyer_ As BuyerEntity

		''' <summary>
		''' The shared dictionaries are filled once per type, before any instance exists.
		''' </summary>
		Shared Sub New()
			SetupCustomPropertyHashtables()
		End Sub
		Public Sub New()
			MyBase.New()
			' Every constructor sets the same entity name after the base initialisation.
			Me.SetName("BuyercriteriaEntity")
		End Sub
		Public Sub New(ByVal fields As IEntityFields2)
			MyBase.New(fields)
			Me.SetName("BuyercriteriaEntity")
		End Sub
		Public Sub New(ByVal validator As IValidator)
			MyBase.New(validator)
			Me.SetName("BuyercriteriaEntity")
		End Sub
		Public Sub New(ByVal buyercriteriaid As String)
			MyBase.New(buyercriteriaid)
			Me.SetName("BuyercriteriaEntity")
		End Sub
		Public Sub New(ByVal buyercriteriaid As String, ByVal validator As IValidator)
			MyBase.New(buyercriteriaid, validator)
			Me.SetName("BuyercriteriaEntity")
		End Sub
		<EditorBrowsable(EditorBrowsableState.Never)> _
		Protected Sub New(ByVal info As SerializationInfo, ByVal context As StreamingContext)
			MyBase.New(info, context)
			' The related members are read only when optimization is not Fast. This condition and
			' the key names must match GetObjectData exactly, or deserialization reads values that
			' were never written.
			If SerializationHelper.Optimization <> SerializationOptimization.Fast Then
				Me._buyerarea = CType(info.GetValue("_buyerarea", GetType(EntityCollection(Of BuyerareaEntity))), EntityCollection(Of BuyerareaEntity))
				Me._areaCollectionViaBuyerarea = CType(info.GetValue("_areaCollectionViaBuyerarea", GetType(EntityCollection(Of AreaEntity))), EntityCollection(Of AreaEntity))
				Me._buyer_ = CType(info.GetValue("_buyer_", GetType(BuyerEntity)), BuyerEntity)
				' After deserialization the AfterSave handler must be wired to the buyer again. A
				' missing buyer is skipped.
				If (Not Me._buyer_ Is Nothing) Then
					AddHandler Me._buyer_.AfterSave, AddressOf OnEntityAfterSave
				End If

				Me.FixupDeserialization(FieldInfoProviderSingleton.GetInstance())
			End If
		End Sub
		Protected Overrides Sub PerformDesyncSetupFKFieldChange(ByVal fieldIndex As Integer)
			Select Case CType(fieldIndex, BuyercriteriaFieldIndex)
				Case BuyercriteriaFieldIndex.Buyer
					' Changing the Buyer key field directly detaches the Buyer_ object.
					' resetFKFields is False here so the value just assigned is not cleared.
					Me.DesetupSyncBuyer_(True, False)
				Case Else
					MyBase.PerformDesyncSetupFKFieldChange(fieldIndex)
			End Select
		End Sub
		<EditorBrowsable(EditorBrowsableState.Never)> _
		Public Overrides Sub SetRelatedEntityProperty(ByVal propertyName As String, ByVal entity As IEntity2)
			Select Case propertyName
				Case "Buyer_"
					Me.Buyer_ = CType(entity, BuyerEntity)
				Case "Buyerarea"
					Me.Buyerarea.Add(CType(entity, BuyerareaEntity))
				Case "AreaCollectionViaBuyerarea"
					' AreaCollectionViaBuyerarea is created read-only by its getter. It is
					' unlocked only for this single add, then locked again, so callers can never
					' add to it directly.
					Me.AreaCollectionViaBuyerarea.IsReadOnly = False
					Me.AreaCollectionViaBuyerarea.Add(CType(entity, AreaEntity))
					Me.AreaCollectionViaBuyerarea.IsReadOnly = True
				Case Else
					MyBase.SetRelatedEntityProperty(propertyName, entity)
			End Select
		End Sub
		<EditorBrowsable(EditorBrowsableState.Never)> _
		Protected Overrides Function CheckOneWayRelations(ByVal propertyName As String) As Boolean
			Dim numberOfOneWayRelations As Integer = 0
			Select Case propertyName
				Case Nothing
					' numberOfOneWayRelations is always 0, so the result is always the base class
					' answer.
					Return ((numberOfOneWayRelations > 0) Or MyBase.CheckOneWayRelations(Nothing))
				Case Else
					Return MyBase.CheckOneWayRelations(propertyName)
			End Select
		End Function
		<EditorBrowsable(EditorBrowsableState.Never)> _
		Public Overrides Sub SetRelatedEntity(ByVal relatedEntity As IEntity2, ByVal fieldName As String)
			Select Case fieldName
				Case "Buyer_"
					Me.SetupSyncBuyer_(relatedEntity)
					Me.OnRelatedEntitySet(relatedEntity, fieldName)
				Case "Buyerarea"
					Me.Buyerarea.Add(CType(relatedEntity, BuyerareaEntity))
					Me.OnRelatedEntitySet(relatedEntity, fieldName)
				Case Else
					MyBase.SetRelatedEntity(relatedEntity, fieldName)
			End Select
		End Sub
		<EditorBrowsable(EditorBrowsableState.Never)> _
		Public Overrides Sub UnsetRelatedEntity(ByVal relatedEntity As IEntity2, ByVal fieldName As String, ByVal signalRelatedEntityManyToOne As Boolean)
			Select Case fieldName
				Case "Buyer_"
					' signalRelatedEntity is False here. This path is entered when the buyer side
					' removes this entity, so it is not signalled back.
					Me.DesetupSyncBuyer_(False, True)
					Me.OnRelatedEntityUnset(relatedEntity, fieldName)
				Case "Buyerarea"
					MyBase.PerformRelatedEntityRemoval(Me.Buyerarea, relatedEntity, signalRelatedEntityManyToOne)
					Me.OnRelatedEntityUnset(relatedEntity, fieldName)

				Case Else
					MyBase.UnsetRelatedEntity(relatedEntity, fieldName, signalRelatedEntityManyToOne)
			End Select
		End Sub
		Public Overrides Function GetDependingRelatedEntities() As List(Of IEntity2)
			Dim toReturn As New List(Of IEntity2)()

			' This entity adds no depending entities of its own, so only the base list is
			' returned.
			toReturn.AddRange(MyBase.GetDependingRelatedEntities())

			Return toReturn
		End Function
		Public Overrides Function GetDependentRelatedEntities() As List(Of IEntity2)
			Dim toReturn As New List(Of IEntity2)()
			' The buyer is listed only when it is attached. This entity's Buyer field holds that
			' buyer's key.
			If (Not Me._buyer_ Is Nothing) Then
				toReturn.Add(Me._buyer_)
			End If
			toReturn.AddRange(MyBase.GetDependentRelatedEntities())

			Return toReturn
		End Function
		Public Overrides Function GetMemberEntityCollections() As List(Of IEntityCollection2)
			Dim toReturn As New List(Of IEntityCollection2)()
			' Only Buyerarea is listed. The read-only m:n Area collection is not returned here.
			toReturn.Add(Me.Buyerarea)

			toReturn.AddRange(MyBase.GetMemberEntityCollections())

			Return toReturn
		End Function
		<EditorBrowsable(EditorBrowsableState.Never)> _
		Public Overrides Function GetInheritanceInfo() As IInheritanceInfo
			Return InheritanceInfoProviderSingleton.GetInstance().GetInheritanceInfo("BuyercriteriaEntity", False)
		End Function
		Public Overloads Shared Function GetEntityTypeFilter() As IPredicateExpression
			Return InheritanceInfoProviderSingleton.GetInstance().GetEntityTypeFilter("BuyercriteriaEntity", False)
		End Function
		Public Overloads Shared Function GetEntityTypeFilter(ByVal negate As Boolean) As IPredicateExpression
			Return InheritanceInfoProviderSingleton.GetInstance().GetEntityTypeFilter("BuyercriteriaEntity", negate)
		End Function

#Region "Custom Property Hashtable Setup"
		Public Overrides Sub GetObjectData(ByVal info As System.Runtime.Serialization.SerializationInfo, ByVal context As System.Runtime.Serialization.StreamingContext)
			If SerializationHelper.Optimization <> SerializationOptimization.Fast Then
				Dim toSerialize As IEntity2
				Dim collectionToSerialize As IEntityCollection2 = Nothing
				toSerialize = Nothing
				collectionToSerialize = Nothing
				' The collection is written only when it is non-empty and this entity is not
				' marked for deletion. Otherwise Nothing is written, and after deserialization the
				' getter lazily creates an empty collection.
				If (Not Me._buyerarea Is Nothing AndAlso Me._buyerarea.Count > 0 AndAlso Not Me.MarkedForDeletion) Then
					collectionToSerialize = Me._buyerarea
				End If
				info.AddValue("_buyerarea", collectionToSerialize)
				collectionToSerialize = Nothing
				If (Not Me._areaCollectionViaBuyerarea Is Nothing AndAlso Me._areaCollectionViaBuyerarea.Count > 0 AndAlso Not Me.MarkedForDeletion) Then
					collectionToSerialize = Me._areaCollectionViaBuyerarea
				End If
				info.AddValue("_areaCollectionViaBuyerarea", collectionToSerialize)
				toSerialize = Nothing
				' A buyer attached to an entity marked for deletion is not serialized, so the copy
				' comes back without a Buyer_ reference.
				If (Not Me.MarkedForDeletion) Then
					toSerialize = Me._buyer_
				End If
				info.AddValue("_buyer_", toSerialize)
			End If

			' The base class is called after the subtype values are added, so both land in the
			' same SerializationInfo.
			MyBase.GetObjectData(info, context)
		End Sub

		Private Shared Sub SetupCustomPropertyHashtables()
			_customProperties = New Dictionary(Of String, String)()
			_fieldsCustomProperties = New Dictionary(Of String, Dictionary(Of String, String))()

			Dim fieldHashtable As Dictionary(Of String, String) = Nothing
			fieldHashtable = New Dictionary(Of String, String)()
			' The per-field dictionaries for Buyer and Buyercriteriaid start out empty.
			_fieldsCustomProperties.Add("Buyer", fieldHashtable)
			fieldHashtable = New Dictionary(Of String, String)()
			_fieldsCustomProperties.Add("Buyercriteriaid", fieldHashtable)
		End Sub
#End Region

		''' <summary>Returns true if the original value for the field with the fieldIndex passed in is null</summary>
		Public Function TestOriginalFieldValueForNull(ByVal fieldIndex As BuyercriteriaFieldIndex) As Boolean
			' This reads the stored field's IsNull flag, not the current value check used by
			' TestCurrentFieldValueForNull.
			Return Me.Fields(fieldIndex).IsNull
		End Function

		''' <summary>Returns true if the current value for the field with the fieldIndex passed in is null</summary>
		Public Function TestCurrentFieldValueForNull(ByVal fieldIndex As BuyercriteriaFieldIndex) As Boolean
			Return Me.CheckIfCurrentFieldValueIsNull(fieldIndex)
		End Function

		<EditorBrowsable(EditorBrowsableState.Never)> _
		Public Overrides Function CheckIfIsSubTypeOf(ByVal typeOfEntity As Integer) As Boolean
			' The integer is converted to its EntityType name so it can be compared by name with
			' "BuyercriteriaEntity".
			Return InheritanceInfoProviderSingleton.GetInstance.CheckIfIsSubTypeOf("BuyercriteriaEntity", CType(typeOfEntity, EntityType).ToString())
		End Function

		Public Overrides Function GetAllRelations() As List(Of IEntityRelation)
			Return New BuyercriteriaRelations().GetAllRelations
		End Function

		''' <summary>Retrieves the related entities of type 'BuyerareaEntity' which are related to this entity.</summary>
		''' <returns>A set of related entities, which can be concretely typed to the actual related entities.</returns>
		Public Overridable Function GetRelationInfoBuyerarea() As IRelationPredicateBucket
			Dim toReturn As IRelationPredicateBucket = New RelationPredicateBucket()

			' This selects Buyerarea rows whose Buyercriteria column equals this entity's
			' Buyercriteriaid.
			toReturn.PredicateExpression.Add(New FieldCompareValuePredicate(BuyerareaFields.Buyercriteria, Nothing, ComparisonOperator.Equal, Me.Buyercriteriaid))

			Return toReturn
		End Function

		''' <summary>Retrieves the related entities of type 'AreaEntity' using a relation of type 'm:n'</summary>
		''' <returns>A set of related entities, which can be concretely typed to the actual related entities.</returns>
		Public Overridable Function GetRelationInfoAreaCollectionViaBuyerarea() As IRelationPredicateBucket
			Dim toReturn As IRelationPredicateBucket = New RelationPredicateBucket()

			' The alias "Buyerarea_" links both joins. Renaming it in one place breaks the path
			' from this entity to AreaEntity.
			toReturn.Relations.Add(BuyercriteriaEntity.Relations.BuyerareaEntityUsingBuyercriteria, "__BuyercriteriaEntity__", "Buyerarea_", JoinHint.None)
			toReturn.Relations.Add(BuyerareaEntity.Relations.AreaEntityUsingArea, "Buyerarea_", String.Empty, JoinHint.None)

			toReturn.PredicateExpression.Add(New FieldCompareValuePredicate(BuyercriteriaFields.Buyercriteriaid, Nothing, ComparisonOperator.Equal, Me.Buyercriteriaid, "__BuyercriteriaEntity__"))

			Return toReturn
		End Function

		''' <summary>Retrieves the related entities of type 'BuyerEntity' which are related to this entity.</summary>
		''' <returns>A set of related entities, which can be concretely typed to the actual related entities.</returns>
		Public Overridable Function GetRelationInfoBuyer_() As IRelationPredicateBucket
			Dim toReturn As IRelationPredicateBucket = New RelationPredicateBucket()

			' The filter compares Buyerid with this entity's Buyer field. If Buyer is null, the
			' predicate compares against null.
			toReturn.PredicateExpression.Add(New FieldCompareValuePredicate(BuyerFields.Buyerid, Nothing, ComparisonOperator.Equal, Me.Buyer))

			Return toReturn
		End Function
		Protected Overrides Function CreateFields() As IEntityFields2
			Return EntityFieldsFactory.CreateEntityFieldsObject(EntityType.BuyercriteriaEntity)
		End Function
		Protected Overrides Function CreateEntityFactory() As IEntityFactory2
			Return EntityFactoryCache2.GetEntityFactory(GetType(BuyercriteriaEntityFactory))
		End Function
		''' <summary> Adds the member entity collections in queue of all member entity collections of type 'one to many'.</summary>
		''' <param name="collectionsQueue">The queue to enqueue the member entity collections into</param>
		Protected Overrides Sub AddToMemberEntityCollectionsQueue(ByVal collectionsQueue As Queue(Of IEntityCollection2))
			MyBase.AddToMemberEntityCollectionsQueue(collectionsQueue)
			' The enqueue order must mirror the dequeue order in
			' GetFromMemberEntityCollectionsQueue: base first, then Buyerarea, then the m:n Area
			' collection.
			collectionsQueue.Enqueue(Me._buyerarea)
			collectionsQueue.Enqueue(Me._areaCollectionViaBuyerarea)
		End Sub

		''' <summary> Gets the member entity collections of type 'one to many' from the queue.</summary>
		''' <param name="collectionsQueue">The queue to deque from</param>
		Protected Overrides Sub GetFromMemberEntityCollectionsQueue(ByVal collectionsQueue As Queue(Of IEntityCollection2))
			MyBase.GetFromMemberEntityCollectionsQueue(collectionsQueue)
			' The items are dequeued in the order they were enqueued. A mismatch here would cast a
			' collection to the wrong element type.
			Me._buyerarea = CType(collectionsQueue.Dequeue(), EntityCollection(Of BuyerareaEntity))
			Me._areaCollectionViaBuyerarea = CType(collectionsQueue.Dequeue(), EntityCollection(Of AreaEntity))
		End Sub

		''' <summary> Determines whether this entity has m:n related entities which have been fetched.</summary>
		Protected Overrides Function HasPopulatedMemberEntityCollections() As Boolean
			' This returns True as soon as either collection object exists, even if it is empty.
			If (Not Me._buyerarea Is Nothing) Then
				Return True
			End If
			If (Not Me._areaCollectionViaBuyerarea Is Nothing) Then
				Return True
			End If
			Return MyBase.HasPopulatedMemberEntityCollections()
		End Function

		''' <summary> Creates the member entity collections of type 'one to many', and enqueues them in the collectionsQueue queue.</summary>
		''' <param name="collectionsQueue">the collectionsQueue pointer to add new collections to</param>
		''' <param name="requiredQueue">A queue of bools to determine whether to create the collection (true) or leave it null (false)</param>
		Protected Overrides Sub CreateMemberEntityCollectionsQueue(ByVal collectionsQueue As Queue(Of IEntityCollection2), ByVal requiredQueue As Queue(Of Boolean))
			MyBase.CreateMemberEntityCollectionsQueue(collectionsQueue, requiredQueue)
			Dim collection As IEntityCollection2 = Nothing
			' Each flag taken from requiredQueue decides one collection, in the same
			' Buyerarea-then-Area order. A false flag still enqueues Nothing so that positions
			' stay aligned.
			If requiredQueue.Dequeue() Then
				collection = New EntityCollection(Of BuyerareaEntity)(EntityFactoryCache2.GetEntityFactory(GetType(BuyerareaEntityFactory)))
			Else
				collection = Nothing
			End If
			collectionsQueue.Enqueue(collection)
			If requiredQueue.Dequeue() Then
				collection = New EntityCollection(Of AreaEntity)(EntityFactoryCache2.GetEntityFactory(GetType(AreaEntityFactory)))
			Else
				collection = Nothing
			End If
			collectionsQueue.Enqueue(collection)
		End Sub


		Protected Overrides Function CreateTypeDefaultValueProvider() As ITypeDefaultValue
			Return New HelperClasses.TypeDefaultValue()
		End Function

		Public Overrides Function GetRelatedData() As Dictionary(Of String, Object)
			Dim toReturn As Dictionary(Of String, Object) = MyBase.GetRelatedData()
			' Dictionary.Add throws if the base already holds one of these keys. Values may be
			' Nothing when nothing has been loaded.
			toReturn.Add("Buyer_", Me._buyer_)
			toReturn.Add("Buyerarea", Me._buyerarea)
			toReturn.Add("AreaCollectionViaBuyerarea", Me._areaCollectionViaBuyerarea)

			Return toReturn
		End Function
		Protected Overrides Sub AddInternalsToContext()
			If (Not Me._buyerarea Is Nothing) Then
				' The active context is pushed to every member that exists before the base class
				' does the same for its own members.
				Me._buyerarea.ActiveContext = MyBase.ActiveContext
			End If
			If (Not Me._areaCollectionViaBuyerarea Is Nothing) Then
				Me._areaCollectionViaBuyerarea.ActiveContext = MyBase.ActiveContext
			End If
			If (Not Me._buyer_ Is Nothing) Then
				Me._buyer_.ActiveContext = MyBase.ActiveContext
			End If

			MyBase.AddInternalsToContext()
		End Sub

		Protected Overrides Sub InitClassMembers()
			' The base members are initialised first, then this subtype's related references are
			' cleared.
			MyBase.InitClassMembers()
			Me._buyerarea = Nothing
			Me._areaCollectionViaBuyerarea = Nothing
			Me._buyer_ = Nothing
		End Sub

		''' <summary>Removes the sync logic for member _buyer_</summary>
		Private Sub DesetupSyncBuyer_(ByVal signalRelatedEntity As Boolean, ByVal resetFKFields As Boolean)
			' The Buyer field index is passed so the FK value can be reset when resetFKFields is
			' True. _buyer_ is always Nothing afterwards.
			Me.PerformDesetupSyncRelatedEntity(Me._buyer_, New PropertyChangedEventHandler(AddressOf OnBuyer_PropertyChanged), "Buyer_", BuyercriteriaEntity.Relations.BuyerEntityUsingBuyer, True, signalRelatedEntity, "Buyercriteria", resetFKFields, New Integer() {BuyercriteriaFieldIndex.Buyer})
			Me._buyer_ = Nothing
		End Sub
		Private Sub SetupSyncBuyer_(ByVal relatedEntity As IEntity2)
			' Any previous buyer is detached first, with its FK field reset, before the new one is
			' attached.
			Me.DesetupSyncBuyer_(True, True)
			Me._buyer_ = CType(relatedEntity, BuyerEntity)
			MyBase.PerformSetupSyncRelatedEntity(Me._buyer_, New PropertyChangedEventHandler(AddressOf OnBuyer_PropertyChanged), "Buyer_", BuyercriteriaEntity.Relations.BuyerEntityUsingBuyer, True)
		End Sub
		Private Sub OnBuyer_PropertyChanged(ByVal sender As Object, ByVal e As PropertyChangedEventArgs)
			Select Case e.PropertyName
				' No property change of the buyer triggers any action here.
				Case Else
					Exit Select
			End Select
		End Sub

		''' <summary>Required for the SD.LLBLGen.Pro.ORMSupportClasses.IEntity2 implementation. Fields for this entity will be initialized in a non-typed manner: all fields will be of type
		''' SD.LLBLGen.Pro.ORMSupportClasses.EntityField2. When this method is called, InitClassMembers will be called by this method.</summary>
		''' <param name="validator">The validator object for this BuyercriteriaEntity</param>
		''' <param name="fields">Fields of this entity</param>
		Protected Overrides Sub InitClassEmpty(ByVal validator As IValidator, ByVal fields As IEntityFields2)
			MyBase.InitClassEmpty(validator, fields)
		End Sub
		''' <summary>Gets an instance of the associated relationfactory class which instance is able to produce 
		''' relation objects which form the relations of this entity.</summary>
		Public Shared ReadOnly Property Relations() As BuyercriteriaRelations
			Get
				' A new relations object is returned on each access. Alias changes such as
				' SetAliases in the m:n prefetch path therefore stay on that one instance.
				Return New BuyercriteriaRelations()
			End Get
		End Property
		''' <summary>The custom properties for this entity type.</summary>
		Shared _customProperties As Dictionary(Of String, String)
		''' <summary>Returns the _customProperties hashtable, filled with entity type specific custom properties, parsed from the .XML file.</summary>
		Public Shared ReadOnly Property CustomProperties() As Dictionary(Of String, String)
			Get
				Return _customProperties
			End Get
		End Property

		''' <summary>Gets an instance of a prefetch path element object which is associated with this entity, and fetches the related entities of the relation to 'Buyerarea' which relation targets entities of type 'Buyerarea'</summary>
		Public Shared ReadOnly Property PrefetchPathBuyerarea() As IPrefetchPathElement2
			Get
				Return New PrefetchPathElement2(New EntityCollection(Of BuyerareaEntity)(EntityFactoryCache2.GetEntityFactory(GetType(BuyerareaEntityFactory))), BuyercriteriaEntity.Relations.BuyerareaEntityUsingBuyercriteria, CInt(AlneLio.RealEstate.Data.EntityType.BuyercriteriaEntity), CInt(AlneLio.RealEstate.Data.EntityType.BuyerareaEntity), 0, Nothing, Nothing, Nothing, Nothing, "Buyerarea", RelationType.OneToMany)
			End Get
		End Property
		''' <summary>Gets an instance of a prefetch path element object which is associated with this entity, and fetches the related entities of the relations 'Area' which relations target entities of type 'Area' using the related intermediate entities of a m:n relation</summary>
		Public Shared ReadOnly Property PrefetchPathAreaCollectionViaBuyerarea() As IPrefetchPathElement2
			Get
				Dim relationToTarget As IEntityRelation
				Dim aliasedRelations As IRelationCollection = New RelationCollection
				relationToTarget = BuyercriteriaEntity.Relations.BuyerareaEntityUsingBuyercriteria
				' This alias must match the "Buyerarea_" alias used in aliasedRelations below, so
				' the m:n join resolves through the intermediate table.
				relationToTarget.SetAliases(String.Empty, "Buyerarea_")
				aliasedRelations.Add(BuyercriteriaEntity.Relations.BuyerareaEntityUsingBuyercriteria, "__BuyercriteriaEntity__", "Buyerarea_", JoinHint.None)
				aliasedRelations.Add(BuyerareaEntity.Relations.AreaEntityUsingArea, "Buyerarea_", String.Empty, JoinHint.None)
				Return New PrefetchPathElement2(New EntityCollection(Of AreaEntity)(EntityFactoryCache2.GetEntityFactory(GetType(AreaEntityFactory))), relationToTarget, CInt(AlneLio.RealEstate.Data.EntityType.BuyercriteriaEntity), CInt(AlneLio.RealEstate.Data.EntityType.AreaEntity), 0, Nothing, Nothing, aliasedRelations, Nothing, "AreaCollectionViaBuyerarea", RelationType.ManyToMany)
			End Get
		End Property
		''' <summary>Gets an instance of a prefetch path element object which is associated with this entity, and fetches the related entities of the relation to 'Buyer' which relation targets entities of type 'Buyer'</summary>
		Public Shared ReadOnly Property PrefetchPathBuyer_() As IPrefetchPathElement2
			Get
				Return New PrefetchPathElement2(New EntityCollection(EntityFactoryCache2.GetEntityFactory(GetType(BuyerEntityFactory))), BuyercriteriaEntity.Relations.BuyerEntityUsingBuyer, CInt(AlneLio.RealEstate.Data.EntityType.BuyercriteriaEntity), CInt(AlneLio.RealEstate.Data.EntityType.BuyerEntity), 0, Nothing, Nothing, Nothing, Nothing, "Buyer_", RelationType.ManyToOne)
			End Get
		End Property
		<XmlIgnore()> _
		<Browsable(False)> _
		Public Overrides ReadOnly Property CustomPropertiesOfType() As Dictionary(Of String, String)
			Get
				Return CustomProperties
			End Get
		End Property
		''' <summary>The custom properties for the type of this entity instance.</summary>
		Shared _fieldsCustomProperties As Dictionary(Of String, Dictionary(Of String, String))
		''' <summary>Returns the _fieldsCustomProperties hashtable, filled with custom properties, parsed from the .XML file and sorted for each field.</summary>
		Public Shared ReadOnly Property FieldsCustomProperties() As Dictionary(Of String, Dictionary(Of String, String))
			Get
				Return _fieldsCustomProperties
			End Get
		End Property
		<XmlIgnore()> _
		<Browsable(False)> _
		Public Overrides ReadOnly Property FieldsCustomPropertiesOfType() As Dictionary(Of String, Dictionary(Of String, String))
			Get
				Return FieldsCustomProperties
			End Get
		End Property

		''' <summary>The Buyer property of the Entity Buyercriteria<br/><br/></summary>
		Public Overridable Property Buyer() As String
			Get
				Return CType(Me.GetValue(BuyercriteriaFieldIndex.Buyer, True), String)
			End Get
			Set(ByVal value As String)
				Me.SetValue(BuyercriteriaFieldIndex.Buyer, value)
			End Set
		End Property
		''' <summary>The Buyercriteriaid property of the Entity Buyercriteria<br/><br/></summary>
		Public Overridable Property Buyercriteriaid() As String
			Get
				Return CType(Me.GetValue(BuyercriteriaFieldIndex.Buyercriteriaid, True), String)
			End Get
			Set(ByVal value As String)
				Me.SetValue(BuyercriteriaFieldIndex.Buyercriteriaid, value)
			End Set
		End Property
		''' <summary>The related entity of type 'BuyerareaEntity', accessible as a collection</summary>
		<TypeContainedAttribute(GetType(BuyerareaEntity))> _
		Public Overridable ReadOnly Property Buyerarea() As EntityCollection(Of BuyerareaEntity)
			Get
				If Me._buyerarea Is Nothing Then
					' The collection is created lazily and bound to this entity through the
					' "Buyercriteria_" member name. Reading the property therefore never returns
					' Nothing.
					Me._buyerarea = New EntityCollection(Of BuyerareaEntity)(EntityFactoryCache2.GetEntityFactory(GetType(BuyerareaEntityFactory)))
					Me._buyerarea.SetContainingEntityInfo(Me, "Buyercriteria_")
				End If
				Return Me._buyerarea
			End Get
		End Property
		''' <summary>The related entities of type 'AreaEntity', accessible as a collection, related to this entity through a m:n relation</summary>
		<TypeContainedAttribute(GetType(AreaEntity))> _
		Public Overridable ReadOnly Property AreaCollectionViaBuyerarea() As EntityCollection(Of AreaEntity)
			Get
				If Me._areaCollectionViaBuyerarea Is Nothing Then
					' The m:n collection is filled only through fetches, so it starts read-only.
					Me._areaCollectionViaBuyerarea = New EntityCollection(Of AreaEntity)(EntityFactoryCache2.GetEntityFactory(GetType(AreaEntityFactory)))
					Me._areaCollectionViaBuyerarea.IsReadOnly = True
				End If
				Return Me._areaCollectionViaBuyerarea
			End Get
		End Property
		''' <summary>The related entity of type 'BuyerEntity'. This property is required to be set on this entity. It will be automatically set when you set the many-to-one related entity to this entity. It's also synchronized when the primary key of this entity is set to a new value, or if this entity is added to the related entity.</summary>
		<Browsable(False)> _
		Public Overridable Property Buyer_() As BuyerEntity
			Get
				Return Me._buyer_
			End Get
			Set(ByVal value As BuyerEntity)
				' While deserializing, the reference is wired directly. Otherwise the assignment
				' is delegated to the buyer instance under the name "Buyercriteria".
				If Me.IsDeserializing Then
					Me.SetupSyncBuyer_(value)
				Else
					' Assigning Nothing when no buyer is set does nothing.
					If value Is Nothing Then
						If Not Me._buyer_ Is Nothing Then
							Me._buyer_.UnsetRelatedEntity(Me, "Buyercriteria")
						End If
					Else
						value.SetRelatedEntity(Me, "Buyercriteria")
					End If
				End If
			End Set
		End Property
		''' <summary>Returns a value which indicates which place this entity is at in a type hierarchy.</summary>
		<Browsable(False)> _
		<XmlIgnore()> _
		Protected Overrides ReadOnly Property LLBLGenProIsInHierarchyOfType() As InheritanceHierarchyType
			Get
				' Inheritance is target-per-entity: this subtype's fields are stored apart from
				' PropertyEntity's.
				Return InheritanceHierarchyType.TargetPerEntity
			End Get
		End Property
		''' <summary>Returns true if this object in the object hierarchy isn't top of its type hierarchy.</summary>
		<Browsable(False)> _
		<XmlIgnore()> _
		Protected Overrides ReadOnly Property LLBLGenProIsSubType() As Boolean
			Get
				' This is always a subtype, because it inherits PropertyEntity.
				Return True
			End Get
		End Property
		''' <summary>returns the value of the TypeDiscriminator field, which value represents a specific entity type.</summary>
		<Browsable(False)> _
		<XmlIgnore()> _
		Public Overrides ReadOnly Property LLBLGenProEntityTypeValue() As Integer
			Get
				Return 10
			End Get
		End Property

		''' <summary>
		''' These names include members inherited from PropertyEntity as well as this class's own
		''' relations.
		''' </summary>
		Public NotInheritable Class MemberNames
			Public Shared ReadOnly Area_ As String = "Area_"
			Public Shared ReadOnly Buyer_ As String = "Buyer_"
			Public Shared ReadOnly Buyerarea As String = "Buyerarea"
			Public Shared ReadOnly Note As String = "Note"
			Public Shared ReadOnly Propertybuyer As String = "Propertybuyer"
			Public Shared ReadOnly Propertypicture As String = "Propertypicture"
			Public Shared ReadOnly Repair As String = "Repair"
			Public Shared ReadOnly AreaCollectionViaBuyerarea As String = "AreaCollectionViaBuyerarea"
			Public Shared ReadOnly BuyerCollectionViaPropertybuyer As String = "BuyerCollectionViaPropertybuyer"
			Public Shared ReadOnly LienCollectionViaNote As String = "LienCollectionViaNote"

			''' <summary>
			''' The private constructor keeps this constants holder from being instantiated.
			''' </summary>
			Private Sub New()
			End Sub
		End Class

	End Class
End Namespace
