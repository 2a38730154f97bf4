Option Strict Off
Option Explicit On

Imports SD.LLBLGen.Pro.ORMSupportClasses
Imports AlneLio.RealEstate.Data.HelperClasses
Imports AlneLio.RealEstate.Data.FactoryClasses

Namespace EntityClasses
	''' <summary>Entity class which represents the entity 'Contractor'.<br/><br/></summary>
	<System.Serializable()> _
	Public Class ContractorEntity
		Inherits ContactEntity

#Region "Class Member Declarations"
		Private WithEvents _repair As AlneLio.RealEstate.Data.HelperClasses.EntityCollection(Of RepairEntity)
		Private WithEvents _propertyCollectionViaRepair As AlneLio.RealEstate.Data.HelperClasses.EntityCollection(Of PropertyEntity)

		Private Shared _customProperties As Dictionary(Of String, String)
		Private Shared _fieldsCustomProperties As Dictionary(Of String, Dictionary(Of String, String))
#End Region

#Region "Custom Property Hashtable Setup"
		''' <summary> Initializes the hashtables for the entity type and entity field custom properties. </summary>
		Shared Sub New()
			' Shared state is set up before the first instance or shared member is used.
			' CustomProperties and FieldsCustomProperties return these dictionaries.
			SetupCustomPropertyHashtables()
		End Sub
		''' <summary>CTor</summary>
		Public Sub New()
			MyBase.New()
			' The name is set after the base constructor has run, so it overrides any name the
			' base assigned.
			Me.SetName("ContractorEntity")
		End Sub

		''' <summary>CTor</summary>
		''' <remarks>For framework usage.</remarks>
		Public Sub New(ByVal fields As SD.LLBLGen.Pro.ORMSupportClasses.IEntityFields2)
			MyBase.New(fields)
			Me.SetName("ContractorEntity")
		End Sub

		''' <summary>CTor</summary>
		''' <param name="validator">The custom validator object for this ContractorEntity</param>
		Public Sub New(ByVal validator As SD.LLBLGen.Pro.ORMSupportClasses.IValidator)
			MyBase.New(validator)
			Me.SetName("ContractorEntity")
		End Sub
		''' <summary>CTor</summary>
		''' <param name="contractorid">PK value for Contractor which data should be fetched into this Contractor object</param>
		Public Sub New(ByVal contractorid As System.String)
			MyBase.New(contractorid)
			Me.SetName("ContractorEntity")
		End Sub

		''' <summary>CTor</summary>
		''' <param name="contractorid">PK value for Contractor which data should be fetched into this Contractor object</param>
		''' <param name="validator">The custom validator object for this ContractorEntity</param>
		Public Sub New(ByVal contractorid As System.String, ByVal validator As SD.LLBLGen.Pro.ORMSupportClasses.IValidator)
			MyBase.New(contractorid, validator)
			Me.SetName("ContractorEntity")
		End Sub

		''' <summary>Protected CTor for deserialization</summary>
		<System.ComponentModel.EditorBrowsable(System.ComponentModel.EditorBrowsableState.Never)> _
		Protected Sub New(ByVal info As System.Runtime.Serialization.SerializationInfo, ByVal context As System.Runtime.Serialization.StreamingContext)
			MyBase.New(info, context)
			' This condition must mirror the one in GetObjectData. Under Fast optimization neither
			' collection is written, so neither must be read here.
			If SerializationHelper.Optimization <> SD.LLBLGen.Pro.ORMSupportClasses.SerializationOptimization.Fast Then
				' This key must match the one written at 236. GetObjectData always writes both
				' keys (Nothing when there is nothing to write), so GetValue here finds them even
				' for empty collections.
				Me._repair = CType(info.GetValue("_repair", GetType(AlneLio.RealEstate.Data.HelperClasses.EntityCollection(Of RepairEntity))), AlneLio.RealEstate.Data.HelperClasses.EntityCollection(Of RepairEntity))
				Me._propertyCollectionViaRepair = CType(info.GetValue("_propertyCollectionViaRepair", GetType(AlneLio.RealEstate.Data.HelperClasses.EntityCollection(Of PropertyEntity))), AlneLio.RealEstate.Data.HelperClasses.EntityCollection(Of PropertyEntity))

				' This runs only after both collections have been restored, so the fixup sees the
				' deserialized members.
				Me.FixupDeserialization(FieldInfoProviderSingleton.GetInstance())
			End If
		End Sub

#End Region

#Region "PerformDesyncSetupFKFieldChange override"
		''' <summary>Performs the desync setup when an FK field has been changed.</summary>
		Protected Overrides Sub PerformDesyncSetupFKFieldChange(ByVal fieldIndex As Integer)
			Dim fieldID As ContractorFieldIndex = CType(fieldIndex, ContractorFieldIndex)

			MyBase.PerformDesyncSetupFKFieldChange(fieldIndex)

		End Sub
#End Region

#Region "SetRelatedEntityProperty override"
		''' <summary>Sets the related entity property to the entity specified. If the property is a collection, it will add the entity specified to that collection.</summary>
		''' <remarks>Used by data binding.</remarks>
		<System.ComponentModel.EditorBrowsable(System.ComponentModel.EditorBrowsableState.Never)> _
		Public Overrides Sub SetRelatedEntityProperty(ByVal propertyName As String, ByVal entity As SD.LLBLGen.Pro.ORMSupportClasses.IEntity2)
			Select Case propertyName
				Case "Repair"
					Me.Repair.Add(CType(entity, RepairEntity))
				Case "PropertyCollectionViaRepair"
					' The m:n collection is created read-only, so it is unlocked just for this one
					' Add and then locked again; Add is never reached with IsReadOnly True.
					Me.PropertyCollectionViaRepair.IsReadOnly = False
					Me.PropertyCollectionViaRepair.Add(CType(entity, PropertyEntity))
					Me.PropertyCollectionViaRepair.IsReadOnly = True
				Case Else
					' Any other name goes to ContactEntity, which owns the inherited relations.
					MyBase.SetRelatedEntityProperty(propertyName, entity)
			End Select
		End Sub
#End Region

#Region "CheckOneWayRelations override"
		''' <summary>Determines whether the specified propertyname is suitable for checking for empty one way relations.</summary>
		<System.ComponentModel.EditorBrowsable(System.ComponentModel.EditorBrowsableState.Never)> _
		Protected Overrides Function CheckOneWayRelations(ByVal propertyName As String) As Boolean
			Dim numberOfNonEmptyRelations As Integer = 0
			Select Case propertyName
				Case Nothing
					' numberOfNonEmptyRelations is never raised above 0 in this method, so the
					' result is the base result for Nothing.
					Return ((numberOfNonEmptyRelations > 0) Or MyBase.CheckOneWayRelations(Nothing))
				Case Else
					' Every named property is passed to the base, since this entity adds no
					' one-way relations of its own.
					Return MyBase.CheckOneWayRelations(propertyName)
			End Select
		End Function
#End Region

#Region "SetRelatedEntity override"
		''' <summary>Sets the related entity contained in the <paramref name="relatedEntity"></paramref> using the foreign key field specified in <paramref name="fieldName"></paramref>. The property of the related entity is determined by the <paramref name="fieldName"></paramref>. The new related entity ref is maintained in this instance.</summary>
		''' <param name="relatedEntity">Entity to set as an related entity</param>
		''' <param name="fieldName">Name of field mapped onto the property mapped onto the related entity which points onto the related entity</param>
		<System.ComponentModel.EditorBrowsable(System.ComponentModel.EditorBrowsableState.Never)> _
		Public Overrides Sub SetRelatedEntity(ByVal relatedEntity As SD.LLBLGen.Pro.ORMSupportClasses.IEntity2, ByVal fieldName As System.String)
			Select Case fieldName
				' Only Repair can be set through this override. PropertyCollectionViaRepair is
				' read-only and is filled through Repair, so it is not handled here.
				Case "Repair"
					Me.Repair.Add(CType(relatedEntity, RepairEntity))
					' The entity is added first, then OnRelatedEntitySet is raised, so handlers
					' see it already in Repair.
					Me.OnRelatedEntitySet(relatedEntity, fieldName)
				Case Else
					MyBase.SetRelatedEntity(relatedEntity, fieldName)
			End Select
		End Sub

		''' <summary>Unsets the related entity contained in the <paramref name="relatedEntity"></paramref> using the foreign key field specified in <paramref name="fieldName"></paramref>. The property of the related entity is determined by the <paramref name="fieldName"></paramref>. The related entity ref is removed in this instance.</summary>
		''' <param name="relatedEntity">Entity to remove as an related entity</param>
		''' <param name="fieldName">Name of field mapped onto the property mapped onto the related entity which points onto the related entity</param>
		<System.ComponentModel.EditorBrowsable(System.ComponentModel.EditorBrowsableState.Never)> _
		Public Overrides Sub UnsetRelatedEntity(ByVal relatedEntity As SD.LLBLGen.Pro.ORMSupportClasses.IEntity2, ByVal fieldName As System.String, ByVal signalRelatedEntityManyToOne As Boolean)
			Select Case fieldName
				Case "Repair"
					' The entity is removed from Repair before OnRelatedEntityUnset is raised. The
					' signal flag is passed through unchanged.
					Me.PerformRelatedEntityRemoval(Me.Repair, relatedEntity, signalRelatedEntityManyToOne)
					Me.OnRelatedEntityUnset(relatedEntity, fieldName)
				Case Else
					MyBase.UnsetRelatedEntity(relatedEntity, fieldName, signalRelatedEntityManyToOne)
			End Select
		End Sub
#End Region

#Region "GetDependingRelatedEntities override, returns RelatedEntities for current Save operation (insert or update)"
		''' <summary>
		''' Returns the list of IEntity instances for entities (2) which are depending on this instance and have to be saved before this instance is saved.
		''' </summary>
		''' <returns>a list of IEntity instances which are related to this entity and have to be persisted before this entity</returns>
		Public Overrides Function GetDependingRelatedEntities() As List(Of SD.LLBLGen.Pro.ORMSupportClasses.IEntity2)
			' Collect the required dependencies in a list
			Dim cacheToReturn As New List(Of SD.LLBLGen.Pro.ORMSupportClasses.IEntity2)()
			' Nothing is added beyond the base list, so the save order before this entity is the
			' one ContactEntity defines.
			cacheToReturn.AddRange(MyBase.GetDependingRelatedEntities())

			' Return list
			Return cacheToReturn
		End Function
#End Region

#Region "GetDependentRelatedEntities override, returns RelatedEntities for current Save operation (insert or update)"
		''' <summary>
		''' Returns the list of IEntity instances for entities (2) which are depending on this instance and have to be saved after this instance has been saved.
		''' </summary>
		''' <returns>a list of IEntity instances which are related to this entity and have to be persisted after this entity</returns>
		Public Overrides Function GetDependentRelatedEntities() As List(Of SD.LLBLGen.Pro.ORMSupportClasses.IEntity2)
			' Collect the required dependencies in a list
			Dim cacheToReturn As New List(Of SD.LLBLGen.Pro.ORMSupportClasses.IEntity2)()
			' Nothing is added beyond the base list, so the save order after this entity is the
			' one ContactEntity defines.
			cacheToReturn.AddRange(MyBase.GetDependentRelatedEntities())

			' Return list
			Return cacheToReturn
		End Function
#End Region

#Region "GetMemberEntityCollections override"
		''' <summary>
		''' Returns all Entity Collections in this Entity which should be persisted (if dirty) in an atomic way.
		''' </summary>
		''' <returns>a list of IEntityCollection instances which live in this Entity</returns>
		Public Overrides Function GetMemberEntityCollections() As List(Of SD.LLBLGen.Pro.ORMSupportClasses.IEntityCollection2)
			' Collect the required dependencies in a list
			Dim toReturn As New List(Of SD.LLBLGen.Pro.ORMSupportClasses.IEntityCollection2)()

			' Add current collections 
			toReturn.Add(Me.Repair)

			' Add collections of superclasses 
			toReturn.AddRange(MyBase.GetMemberEntityCollections())

			' Return list
			Return toReturn
		End Function
#End Region

#Region "Get Inheritance Info"
		''' <summary>
		''' Gets the inheritance info object for this entity class.
		''' </summary>
		<System.ComponentModel.EditorBrowsable(System.ComponentModel.EditorBrowsableState.Never)> _
		Public Overrides Function GetInheritanceInfo() As SD.LLBLGen.Pro.ORMSupportClasses.IInheritanceInfo
			Return InheritanceInfoProviderSingleton.GetInstance().GetInheritanceInfo("ContractorEntity", False)
		End Function
		''' <summary>
		''' Returns an IPredicateExpression which can be used to filter (including or excluding) on the TypeDiscriminatorValue of the current Entity Type.
		''' </summary>
		Public Shared Function GetEntityTypeFilter() As SD.LLBLGen.Pro.ORMSupportClasses.IPredicateExpression
			Return InheritanceInfoProviderSingleton.GetInstance().GetEntityTypeFilter("ContractorEntity", False)
		End Function
		''' <summary>
		''' Returns an IPredicateExpression which can be used to filter (including or excluding) on the TypeDiscriminatorValue of the current Entity Type.
		''' </summary>
		''' <param name="negate">Flag that triggers whether the filter needs to include (when false) or exclude (when true) Types.</param>
		Public Shared Function GetEntityTypeFilter(ByVal negate As Boolean) As SD.LLBLGen.Pro.ORMSupportClasses.IPredicateExpression
			Return InheritanceInfoProviderSingleton.GetInstance().GetEntityTypeFilter("ContractorEntity", negate)
		End Function
#End Region

#Region "Custom Serialization routine"
		''' <summary>Custom serialization routine. Used to optimize resultset sets when they're prefetched and saved in a serialized format.</summary>
		Public Overrides Sub GetObjectData(ByVal info As System.Runtime.Serialization.SerializationInfo, ByVal context As System.Runtime.Serialization.StreamingContext)
			If SerializationHelper.Optimization <> SD.LLBLGen.Pro.ORMSupportClasses.SerializationOptimization.Fast Then
				Dim thisEntity As SD.LLBLGen.Pro.ORMSupportClasses.IEntity2
				Dim collectionToWrite As SD.LLBLGen.Pro.ORMSupportClasses.IEntityCollection2 = Nothing
				thisEntity = Nothing
				collectionToWrite = Nothing

				' A collection is written only when it holds entities and this entity is not
				' marked for deletion. Otherwise Nothing is written under the same key, so the
				' reader at 70 still gets a value.
				If (Not Me._repair Is Nothing AndAlso Me._repair.Count > 0 AndAlso Not Me.MarkedForDeletion) Then
					collectionToWrite = Me._repair
				End If
				info.AddValue("_repair", collectionToWrite)

				collectionToWrite = Nothing
				' The m:n collection follows the same rule as Repair: it is written only when
				' non-empty and this entity is not marked for deletion.
				If (Not Me._propertyCollectionViaRepair Is Nothing AndAlso Me._propertyCollectionViaRepair.Count > 0 AndAlso Not Me.MarkedForDeletion) Then
					collectionToWrite = Me._propertyCollectionViaRepair
				End If
				info.AddValue("_propertyCollectionViaRepair", collectionToWrite)

			End If

			' The base data is written after the subclass collections, and in every optimization
			' mode.
			MyBase.GetObjectData(info, context)
		End Sub
#End Region

#Region "Special Property Accessors"
		''' <summary> Checks if the value stored in the original for the field represented by the field index specified is null</summary>
		''' <param name="fieldIndex">Index (one of the Indexes nested class) of the field to check the original value for</param>
		Public Function TestOriginalFieldValueForNull(ByVal fieldIndex As ContractorFieldIndex) As Boolean
			Return Me.Fields(CType(fieldIndex, Integer)).IsNull
		End Function

		''' <summary> Checks if the current value of the field represented by the field index specified is null</summary>
		''' <param name="fieldIndex">Index (one of the Indexes nested class) of the field to check the current value for</param>
		Public Function TestCurrentFieldValueForNull(ByVal fieldIndex As ContractorFieldIndex) As Boolean
			Return Me.CheckIfCurrentFieldValueIsNull(CType(fieldIndex, Integer))
		End Function

#End Region

#Region "IsOfType method"
		''' <summary>Determines whether this entity is a subclass of the entity represented by the passed in enum value representing the entity type name.</summary>
		<System.ComponentModel.EditorBrowsable(System.ComponentModel.EditorBrowsableState.Never)> _
		Public Overrides Function CheckIfIsSubTypeOf(ByVal typeOfEntity As Integer) As Boolean
			' The integer is cast to EntityType and compared by its enum name, so the value must
			' be a defined EntityType member.
			Return InheritanceInfoProviderSingleton.GetInstance().CheckIfIsSubTypeOf("ContractorEntity", CType(typeOfEntity, EntityType).ToString())
		End Function
#End Region

#Region "GetAllRelations override"
		''' <summary>Gets all relations of this entity.</summary>
		Public Overrides Function GetAllRelations() As List(Of SD.LLBLGen.Pro.ORMSupportClasses.IEntityRelation)
			Return New RelationClasses.ContractorRelations().GetAllRelations()
		End Function

#End Region

#Region "Custom IRelationPredicateBucket GetRelationInfo methods"
		''' <summary>Gets the relation info specified. </summary>
		Public Overridable Function GetRelationInfoRepair() As SD.LLBLGen.Pro.ORMSupportClasses.IRelationPredicateBucket
			Dim bucketToReturn As SD.LLBLGen.Pro.ORMSupportClasses.IRelationPredicateBucket = New SD.LLBLGen.Pro.ORMSupportClasses.RelationPredicateBucket()
			' This matches Repair rows whose Contractor field equals this entity's Contractorid,
			' which is the 1:n side of the relation.
			bucketToReturn.PredicateExpression.Add(New SD.LLBLGen.Pro.ORMSupportClasses.FieldCompareValuePredicate(RepairFields.Contractor, Nothing, SD.LLBLGen.Pro.ORMSupportClasses.ComparisonOperator.Equal, Me.Contractorid))
			Return bucketToReturn
		End Function

		''' <summary>Gets the relation info specified. </summary>
		Public Overridable Function GetRelationInfoPropertyCollectionViaRepair() As SD.LLBLGen.Pro.ORMSupportClasses.IRelationPredicateBucket
			Dim bucketToReturn As SD.LLBLGen.Pro.ORMSupportClasses.IRelationPredicateBucket = New SD.LLBLGen.Pro.ORMSupportClasses.RelationPredicateBucket()
			' Both relations use the alias "Repair_" for the Repair side, so the second join
			' starts from the same Repair rows as the first. Changing one alias without the other
			' breaks the join.
			bucketToReturn.Relations.Add(ContractorEntity.Relations.RepairEntityUsingContractor, "__ContractorEntity__", "Repair_", SD.LLBLGen.Pro.ORMSupportClasses.JoinHint.None)
			bucketToReturn.Relations.Add(RepairEntity.Relations.PropertyEntityUsingPropertylead, "Repair_", String.Empty, SD.LLBLGen.Pro.ORMSupportClasses.JoinHint.None)

			' The filter is on this entity's Contractorid, so only properties reached through this
			' contractor's repairs match.
			bucketToReturn.PredicateExpression.Add(New SD.LLBLGen.Pro.ORMSupportClasses.FieldCompareValuePredicate(ContractorFields.Contractorid, Nothing, SD.LLBLGen.Pro.ORMSupportClasses.ComparisonOperator.Equal, Me.Contractorid, "__ContractorEntity__"))
			Return bucketToReturn
		End Function

#End Region

#Region "Create template dependent fields object array"
		''' <summary>Creates the fields object for this entity.</summary>
		Protected Overrides Function CreateFields() As SD.LLBLGen.Pro.ORMSupportClasses.IEntityFields2
			' The fields come from the factory for EntityType.ContractorEntity, which covers the
			' contractor fields used by ContractorFieldIndex.
			Return EntityFieldsFactory.CreateEntityFieldsObject(EntityType.ContractorEntity)
		End Function
#End Region

#Region "Create template dependent factory object"
		''' <summary>Creates the factory for this entity. It's used by the CreateEmptyEntityInstance helper method.</summary>
		Protected Overrides Function CreateEntityFactory() As SD.LLBLGen.Pro.ORMSupportClasses.IEntityFactory2
			' The factory comes from the shared factory cache rather than being built for each
			' entity.
			Return EntityFactoryCache2.GetEntityFactory(GetType(FactoryClasses.ContractorEntityFactory))
		End Function
#End Region

#Region "Create template dependent collection of entity collections"
		''' <summary>Adds the entity collections to the passed collectionsQueue of the entity type in this entity hierarchy</summary>
		Protected Overrides Sub AddToMemberEntityCollectionsQueue(ByVal collectionsQueue As Queue(Of SD.LLBLGen.Pro.ORMSupportClasses.IEntityCollection2))
			MyBase.AddToMemberEntityCollectionsQueue(collectionsQueue)

			' The base enqueues its collections first, then Repair, then
			' PropertyCollectionViaRepair. GetFromMemberEntityCollectionsQueue and
			' CreateMemberEntityCollectionsQueue must dequeue in exactly this order, or each
			' collection lands in the wrong member.
			collectionsQueue.Enqueue(Me._repair)
			collectionsQueue.Enqueue(Me._propertyCollectionViaRepair)
		End Sub
#End Region

#Region "Get template dependent collection of related collections"
		''' <summary>Gets the related entity collections of the type in this entity hierarchy</summary>
		Protected Overrides Sub GetFromMemberEntityCollectionsQueue(ByVal collectionsQueue As Queue(Of SD.LLBLGen.Pro.ORMSupportClasses.IEntityCollection2))
			MyBase.GetFromMemberEntityCollectionsQueue(collectionsQueue)

			' The dequeue order mirrors the enqueue order at 320-321, after the base has taken its
			' own items. Either member may receive Nothing if Nothing was queued.
			Me._repair = CType(collectionsQueue.Dequeue(), AlneLio.RealEstate.Data.HelperClasses.EntityCollection(Of RepairEntity))
			Me._propertyCollectionViaRepair = CType(collectionsQueue.Dequeue(), AlneLio.RealEstate.Data.HelperClasses.EntityCollection(Of PropertyEntity))
		End Sub
#End Region

#Region "Has populated collections check"
		''' <summary>Determines whether this entity has any related collection instantiated.</summary>
		Protected Overrides Function HasPopulatedMemberEntityCollections() As Boolean
			' This tests only whether a collection has been created, not whether it holds
			' entities. After one read of Repair or PropertyCollectionViaRepair it returns True,
			' even for an empty collection.
			If Not Me._repair Is Nothing Then
				Return True
			End If
			If Not Me._propertyCollectionViaRepair Is Nothing Then
				Return True
			End If

			Return MyBase.HasPopulatedMemberEntityCollections()
		End Function
#End Region

#Region "Create template dependent collection which will have the related collections of the entity collections, when required."
		''' <summary>
		''' For all member entity collections this Entity has, when required by a fetch action, a collection to collect entities for which data is fetched as a side effect, the collection is created with this method.
		''' </summary>
		''' <param name="collectionsQueue">Queue to add to.</param>
		''' <param name="requiredQueue">Queue which parallels, item by item the collectionsQueue. The queue contains bool flags that when true, the item requires a collection to collect related entities</param>
		Protected Overrides Sub CreateMemberEntityCollectionsQueue(ByVal collectionsQueue As Queue(Of SD.LLBLGen.Pro.ORMSupportClasses.IEntityCollection2), ByVal requiredQueue As Queue(Of Boolean))
			MyBase.CreateMemberEntityCollectionsQueue(collectionsQueue, requiredQueue)

			Dim collectionToAdd As SD.LLBLGen.Pro.ORMSupportClasses.IEntityCollection2 = Nothing
			' requiredQueue runs item by item alongside collectionsQueue. The first flag after the
			' base items belongs to Repair and the second to PropertyCollectionViaRepair. Every
			' flag is dequeued, and a Nothing is enqueued when it is False, so both queues stay
			' aligned.
			If requiredQueue.Dequeue() Then
				collectionToAdd = New AlneLio.RealEstate.Data.HelperClasses.EntityCollection(Of RepairEntity)(EntityFactoryCache2.GetEntityFactory(GetType(FactoryClasses.RepairEntityFactory)))
			Else
				collectionToAdd = Nothing ' not required
			End If
			collectionsQueue.Enqueue(collectionToAdd)
			If requiredQueue.Dequeue() Then
				collectionToAdd = New AlneLio.RealEstate.Data.HelperClasses.EntityCollection(Of PropertyEntity)(EntityFactoryCache2.GetEntityFactory(GetType(FactoryClasses.PropertyEntityFactory)))
			Else
				collectionToAdd = Nothing ' not required
			End If
			collectionsQueue.Enqueue(collectionToAdd)
		End Sub
#End Region

#Region "Create template dependent ITypeDefaultValue implementation"
		''' <summary>Creates the ITypeDefaultValue concrete implementation for this typed entity.</summary>
		Protected Overrides Function CreateTypeDefaultValueProvider() As SD.LLBLGen.Pro.ORMSupportClasses.ITypeDefaultValue
			Return New HelperClasses.TypeDefaultValue()
		End Function
#End Region

#Region "Get related data objects"
		''' <summary>Gets the dictionary of the related entity collections to prefetch (along with it's related entities) into this entity</summary>
		Public Overrides Function GetRelatedData() As Dictionary(Of String, Object)
			Dim toReturn As Dictionary(Of String, Object) = MyBase.GetRelatedData()
			' Dictionary.Add throws if the base dictionary already holds a key with the same name.
			' Either value may be Nothing when that collection was never created.
			toReturn.Add("Repair", Me._repair)
			' These keys match the property names handled in SetRelatedEntityProperty.
			toReturn.Add("PropertyCollectionViaRepair", Me._propertyCollectionViaRepair)
			Return toReturn
		End Function
#End Region

		''' <summary> Adds this entity and all internal (referred) entities and collections to the active context and all referred
		''' entities of those entities and collections as well.</summary>
		Protected Overrides Sub AddInternalsToContext()
			' Both collections are created lazily, so either may still be Nothing here. Only
			' existing ones are moved to the active context.
			If (Not Me._repair Is Nothing) Then
				Me._repair.ActiveContext = Me.ActiveContext
			End If
			If (Not Me._propertyCollectionViaRepair Is Nothing) Then
				Me._propertyCollectionViaRepair.ActiveContext = Me.ActiveContext
			End If

			' The base members are added to the context after this entity's own collections.
			MyBase.AddInternalsToContext()
		End Sub

#Region "Set aliases"
		''' <summary> Initializes the class members</summary>
		Protected Overrides Sub InitClassMembers()
			MyBase.InitClassMembers()
			' Both members are reset to Nothing so that the Repair and PropertyCollectionViaRepair
			' accessors create fresh collections on first read.
			Me._repair = Nothing
			Me._propertyCollectionViaRepair = Nothing

		End Sub
#End Region

#Region "Custom Property Hashtable Setup"
		''' <summary> Sets up the custom properties hashtable. </summary>
		Private Shared Sub SetupCustomPropertyHashtables()
			' This runs once, from the shared constructor, before any instance exists. Both
			' dictionaries are shared by all ContractorEntity instances.
			_customProperties = New Dictionary(Of String, String)()
			_fieldsCustomProperties = New Dictionary(Of String, Dictionary(Of String, String))()

			Dim fieldHashtable As Dictionary(Of String, String) = Nothing

			' Each field gets its own empty dictionary. Adding a second entry with the same field
			' name would throw, since Dictionary.Add rejects duplicate keys.
			fieldHashtable = New Dictionary(Of String, String)()
			_fieldsCustomProperties.Add("Contractorid", fieldHashtable)
			fieldHashtable = New Dictionary(Of String, String)()
			_fieldsCustomProperties.Add("Companyname", fieldHashtable)
			fieldHashtable = New Dictionary(Of String, String)()
			_fieldsCustomProperties.Add("Contractortype", fieldHashtable)
			fieldHashtable = New Dictionary(Of String, String)()
			_fieldsCustomProperties.Add("Leadtype", fieldHashtable)
			fieldHashtable = New Dictionary(Of String, String)()
			_fieldsCustomProperties.Add("Licensenumber", fieldHashtable)
		End Sub
#End Region

#Region "Initialize required fields/collections and validator"
		''' <summary> Initializes this instance as a new entity</summary>
		Protected Overrides Sub InitClassEmpty(ByVal validator As SD.LLBLGen.Pro.ORMSupportClasses.IValidator, ByVal fields As SD.LLBLGen.Pro.ORMSupportClasses.IEntityFields2)
			MyBase.InitClassEmpty(validator, fields)
		End Sub
#End Region

#Region "Class Property Declarations"
		''' <summary>
		''' The relations object holding all relations of this entity with other entity classes.
		''' </summary>
		Public Shared ReadOnly Property Relations() As RelationClasses.ContractorRelations
			Get
				' Each access builds a new ContractorRelations instance.
				Return New RelationClasses.ContractorRelations()
			End Get
		End Property

		''' <summary>The custom properties for this entity type.</summary>
		Public Shared ReadOnly Property CustomProperties() As Dictionary(Of String, String)
			Get
				Return _customProperties
			End Get
		End Property

		''' <summary>Creates a new PrefetchPathElement2 object which contains all the information to prefetch the related entities of type 'Repair' for this entity.</summary>
		Public Shared ReadOnly Property PrefetchPathRepair() As SD.LLBLGen.Pro.ORMSupportClasses.IPrefetchPathElement2
			Get
				' Each read builds a new element and a new empty collection, so one path element
				' is never shared between prefetch paths.
				Return New SD.LLBLGen.Pro.ORMSupportClasses.PrefetchPathElement2(New AlneLio.RealEstate.Data.HelperClasses.EntityCollection(Of RepairEntity)(EntityFactoryCache2.GetEntityFactory(GetType(FactoryClasses.RepairEntityFactory))), ContractorEntity.Relations.RepairEntityUsingContractor, CInt(AlneLio.RealEstate.Data.EntityType.ContractorEntity), CInt(AlneLio.RealEstate.Data.EntityType.RepairEntity), 0, Nothing, Nothing, Nothing, Nothing, "Repair", SD.LLBLGen.Pro.ORMSupportClasses.RelationType.OneToMany)
			End Get
		End Property

		''' <summary>Creates a new PrefetchPathElement2 object which contains all the information to prefetch the related entities of type 'Property' for this entity.</summary>
		Public Shared ReadOnly Property PrefetchPathPropertyCollectionViaRepair() As SD.LLBLGen.Pro.ORMSupportClasses.IPrefetchPathElement2
			Get
				Dim intermediateRelation As SD.LLBLGen.Pro.ORMSupportClasses.IEntityRelation
				Dim relationCollection As SD.LLBLGen.Pro.ORMSupportClasses.IRelationCollection = New SD.LLBLGen.Pro.ORMSupportClasses.RelationCollection()
				' This relation is given the aliases "" and "Repair_", matching the alias used for
				' the Repair side in relationCollection below.
				intermediateRelation = ContractorEntity.Relations.RepairEntityUsingContractor
				intermediateRelation.SetAliases(String.Empty, "Repair_")
				' The path is Contractor to Repair, aliased "Repair_", then Repair to Property
				' through Propertylead. The alias must be the same in both entries.
				relationCollection.Add(ContractorEntity.Relations.RepairEntityUsingContractor, "__ContractorEntity__", "Repair_", SD.LLBLGen.Pro.ORMSupportClasses.JoinHint.None)
				relationCollection.Add(RepairEntity.Relations.PropertyEntityUsingPropertylead, "Repair_", String.Empty, SD.LLBLGen.Pro.ORMSupportClasses.JoinHint.None)
				' This is marked ManyToMany and carries the relation collection above. The
				' intermediate Repair table is joined to reach Property, and the collection
				' returned is PropertyEntity.
				Return New SD.LLBLGen.Pro.ORMSupportClasses.PrefetchPathElement2(New AlneLio.RealEstate.Data.HelperClasses.EntityCollection(Of PropertyEntity)(EntityFactoryCache2.GetEntityFactory(GetType(FactoryClasses.PropertyEntityFactory))), intermediateRelation, CInt(AlneLio.RealEstate.Data.EntityType.ContractorEntity), CInt(AlneLio.RealEstate.Data.EntityType.PropertyEntity), 0, Nothing, Nothing, relationCollection, Nothing, "PropertyCollectionViaRepair", SD.LLBLGen.Pro.ORMSupportClasses.RelationType.ManyToMany)
			End Get
		End Property

		''' <summary>The custom properties for the type of this entity instance.</summary>
		<System.ComponentModel.Browsable(False), System.Xml.Serialization.XmlIgnore()> _
		Public Overrides ReadOnly Property CustomPropertiesOfType() As Dictionary(Of String, String)
			Get
				' Every instance returns the same shared dictionary, so changes made through it
				' are seen by all contractors.
				Return ContractorEntity.CustomProperties
			End Get
		End Property

		''' <summary>The custom properties for the fields of this entity type.</summary>
		Public Shared ReadOnly Property FieldsCustomProperties() As Dictionary(Of String, Dictionary(Of String, String))
			Get
				Return _fieldsCustomProperties
			End Get
		End Property

		''' <summary>The custom properties for the fields of the type of this entity instance.</summary>
		<System.ComponentModel.Browsable(False), System.Xml.Serialization.XmlIgnore()> _
		Public Overrides ReadOnly Property FieldsCustomPropertiesOfType() As Dictionary(Of String, Dictionary(Of String, String))
			Get
				' Every instance returns the same shared dictionary of field dictionaries.
				Return ContractorEntity.FieldsCustomProperties
			End Get
		End Property

		''' <summary>The Contractorid property of the Entity Contractor</summary>
		Public Overridable Property Contractorid() As System.String
			Get
				Return CType(GetValue(CType(ContractorFieldIndex.Contractorid, Integer), True), System.String)
			End Get
			Set(ByVal value As System.String)
				SetValue(CType(ContractorFieldIndex.Contractorid, Integer), value)
			End Set
		End Property

		''' <summary>The Companyname property of the Entity Contractor</summary>
		Public Overridable Property Companyname() As System.String
			Get
				Return CType(GetValue(CType(ContractorFieldIndex.Companyname, Integer), True), System.String)
			End Get
			Set(ByVal value As System.String)
				SetValue(CType(ContractorFieldIndex.Companyname, Integer), value)
			End Set
		End Property

		''' <summary>The Contractortype property of the Entity Contractor</summary>
		Public Overridable Property Contractortype() As System.String
			Get
				Return CType(GetValue(CType(ContractorFieldIndex.Contractortype, Integer), True), System.String)
			End Get
			Set(ByVal value As System.String)
				SetValue(CType(ContractorFieldIndex.Contractortype, Integer), value)
			End Set
		End Property

		''' <summary>The Leadtype property of the Entity Contractor</summary>
		Public Overridable Property Leadtype() As System.String
			Get
				Return CType(GetValue(CType(ContractorFieldIndex.Leadtype, Integer), True), System.String)
			End Get
			Set(ByVal value As System.String)
				SetValue(CType(ContractorFieldIndex.Leadtype, Integer), value)
			End Set
		End Property

		''' <summary>The Licensenumber property of the Entity Contractor</summary>
		Public Overridable Property Licensenumber() As System.String
			Get
				Return CType(GetValue(CType(ContractorFieldIndex.Licensenumber, Integer), True), System.String)
			End Get
			Set(ByVal value As System.String)
				SetValue(CType(ContractorFieldIndex.Licensenumber, Integer), value)
			End Set
		End Property

		''' <summary>Gets the EntityCollection with the related entities of type 'RepairEntity' which are related to this entity via a relation of type '1:n'.</summary>
		<SD.LLBLGen.Pro.ORMSupportClasses.TypeContainedAttribute(GetType(RepairEntity))> _
		Public Overridable ReadOnly Property Repair() As AlneLio.RealEstate.Data.HelperClasses.EntityCollection(Of RepairEntity)
			Get
				' The collection is created on first read. From then on it is never Nothing
				' through this property, though the field itself may still be Nothing.
				If Me._repair Is Nothing Then
					Me._repair = New AlneLio.RealEstate.Data.HelperClasses.EntityCollection(Of RepairEntity)(EntityFactoryCache2.GetEntityFactory(GetType(FactoryClasses.RepairEntityFactory)))
					' This registers this entity as the containing entity under the name
					' "Contractor_". That is the link the collection uses for entities added to
					' it.
					Me._repair.SetContainingEntityInfo(Me, "Contractor_")
				End If
				Return Me._repair
			End Get
		End Property

		''' <summary>Gets the EntityCollection with the related entities of type 'PropertyEntity' which are related to this entity via a relation of type 'm:n'.</summary>
		<SD.LLBLGen.Pro.ORMSupportClasses.TypeContainedAttribute(GetType(PropertyEntity))> _
		Public Overridable ReadOnly Property PropertyCollectionViaRepair() As AlneLio.RealEstate.Data.HelperClasses.EntityCollection(Of PropertyEntity)
			Get
				' The m:n collection is created read-only and gets no containing-entity info. Its
				' contents come from fetches or prefetches through Repair, and
				' SetRelatedEntityProperty is the only shown place that adds to it.
				If Me._propertyCollectionViaRepair Is Nothing Then
					Me._propertyCollectionViaRepair = New AlneLio.RealEstate.Data.HelperClasses.EntityCollection(Of PropertyEntity)(EntityFactoryCache2.GetEntityFactory(GetType(FactoryClasses.PropertyEntityFactory)))
					Me._propertyCollectionViaRepair.IsReadOnly = True
				End If
				Return Me._propertyCollectionViaRepair
			End Get
		End Property

		''' <summary>Gets the type of the hierarchy this entity is in.</summary>
		<System.ComponentModel.Browsable(False), System.Xml.Serialization.XmlIgnore()> _
		Protected Overrides ReadOnly Property LLBLGenProIsInHierarchyOfType() As SD.LLBLGen.Pro.ORMSupportClasses.InheritanceHierarchyType
			Get
				' Target-per-entity means contractor data sits in its own table alongside the
				' table of the ContactEntity supertype.
				Return SD.LLBLGen.Pro.ORMSupportClasses.InheritanceHierarchyType.TargetPerEntity
			End Get
		End Property

		''' <summary>Gets whether this entity is a subtype</summary>
		<System.ComponentModel.Browsable(False), System.Xml.Serialization.XmlIgnore()> _
		Protected Overrides ReadOnly Property LLBLGenProIsSubType() As Boolean
			Get
				' This is always True, since ContractorEntity derives from ContactEntity.
				Return True
			End Get
		End Property

		''' <summary>Returns the AlneLio.RealEstate.Data.EntityType enum value for this entity.</summary>
		<System.ComponentModel.Browsable(False), System.Xml.Serialization.XmlIgnore()> _
		Public Overrides ReadOnly Property LLBLGenProEntityTypeValue() As Integer
			Get
				' This must agree with the EntityType used in CreateFields and CheckIfIsSubTypeOf.
				Return CInt(EntityType.ContractorEntity)
			End Get
		End Property
#End Region

#Region "Class Constants"
		''' <summary>The names of the CLR mapped related entity properties</summary>
		Public NotInheritable Class MemberNames
			''' <summary>Member name Marketing_</summary>
			Public Shared ReadOnly Marketing_ As String = "Marketing_"
			''' <summary>Member name Buyeroffer</summary>
			Public Shared ReadOnly Buyeroffer As String = "Buyeroffer"
			''' <summary>Member name Calllog</summary>
			Public Shared ReadOnly Calllog As String = "Calllog"
			''' <summary>Member name Contactlocations</summary>
			Public Shared ReadOnly Contactlocations As String = "Contactlocations"
			''' <summary>Member name Contactreminder</summary>
			Public Shared ReadOnly Contactreminder As String = "Contactreminder"
			''' <summary>Member name Employment</summary>
			Public Shared ReadOnly Employment As String = "Employment"
			''' <summary>Member name File</summary>
			Public Shared ReadOnly File As String = "File"
			''' <summary>Member name Letterrecipient</summary>
			Public Shared ReadOnly Letterrecipient As String = "Letterrecipient"
			''' <summary>Member name Note</summary>
			Public Shared ReadOnly Note As String = "Note"
			''' <summary>Member name Repair</summary>
			Public Shared ReadOnly Repair As String = "Repair"
			''' <summary>Member name Repairbid</summary>
			Public Shared ReadOnly Repairbid As String = "Repairbid"
			''' <summary>Member name Residence</summary>
			Public Shared ReadOnly Residence As String = "Residence"
			''' <summary>Member name AreaCollectionViaContactlocations</summary>
			Public Shared ReadOnly AreaCollectionViaContactlocations As String = "AreaCollectionViaContactlocations"
			''' <summary>Member name LetterscheduleCollectionViaLetterrecipient</summary>
			Public Shared ReadOnly LetterscheduleCollectionViaLetterrecipient As String = "LetterscheduleCollectionViaLetterrecipient"
			''' <summary>Member name PropertyCollectionViaRepair</summary>
			Public Shared ReadOnly PropertyCollectionViaRepair As String = "PropertyCollectionViaRepair"
			''' <summary>Member name PropertyleadCollectionViaBuyeroffer</summary>
			Public Shared ReadOnly PropertyleadCollectionViaBuyeroffer As String = "PropertyleadCollectionViaBuyeroffer"
			''' <summary>Member name ReminderCollectionViaContactreminder</summary>
			Public Shared ReadOnly ReminderCollectionViaContactreminder As String = "ReminderCollectionViaContactreminder"
			''' <summary>Member name RepairCollectionViaRepairbid</summary>
			Public Shared ReadOnly RepairCollectionViaRepairbid As String = "RepairCollectionViaRepairbid"

			''' <summary>
			''' The private constructor stops MemberNames from being instantiated; it only holds
			''' shared name constants.
			''' </summary>
			Private Sub New()
			End Sub
		End Class
#End Region

	End Class
End Namespace
