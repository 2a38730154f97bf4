Imports System.ComponentModel
Imports System.Runtime.Serialization
Imports System.Xml.Serialization

Imports SD.LLBLGen.Pro.ORMSupportClasses
Imports AlneLio.RealEstate.Data.HelperClasses
Imports AlneLio.RealEstate.Data.FactoryClasses
Imports AlneLio.RealEstate.Data.RelationClasses

Namespace EntityClasses
	''' <summary>Entity class which represents the entity 'Comparableproperty'.<br/><br/></summary>
	<Serializable()> _
	Public Class ComparablepropertyEntity
		Inherits PropertyEntity
		Private Shared _customProperties As Dictionary(Of String, String)
		Private Shared _fieldsCustomProperties As Dictionary(Of String, Dictionary(Of String, String))

#Region "Class Property Declarations"
		Private WithEvents _propertycomparable As EntityCollection(Of PropertycomparableEntity)
		Private WithEvents _shortsalecomparable As EntityCollection(Of ShortsalecomparableEntity)
#End Region

#Region "Class Constructors"
		''' <summary>Static CTor for setting up custom property hashtables.</summary>
		Shared Sub New()
			' The shared constructor runs before any shared member is used, so CustomProperties
			' and FieldsCustomProperties are never Nothing when read.
			SetupCustomPropertyHashtables()
		End Sub

		''' <summary>CTor</summary>
		Public Sub New()
			MyBase.New()
			' The name is set after the base constructor so that it replaces any name the base
			' assigned.
			Me.SetName("ComparablepropertyEntity")
		End Sub

		''' <summary>CTor</summary>
		''' <param name="fields">Fields object to set as the fields for this entity.</param>
		Public Sub New(ByVal fields As IEntityFields2)
			MyBase.New(fields)
			Me.SetName("ComparablepropertyEntity")
		End Sub

		''' <summary>CTor</summary>
		''' <param name="validator">The custom validator object for this ComparablepropertyEntity</param>
		Public Sub New(ByVal validator As IValidator)
			MyBase.New(validator)
			Me.SetName("ComparablepropertyEntity")
		End Sub

		''' <summary>CTor</summary>
		''' <param name="comparablepropertyid">PK value for Comparableproperty which data should be fetched into this Comparableproperty object</param>
		Public Sub New(ByVal comparablepropertyid As System.String)
			' The key is passed to the base constructor, which fetches the row.
			MyBase.New(comparablepropertyid)
			Me.SetName("ComparablepropertyEntity")
		End Sub

		''' <summary>CTor</summary>
		''' <param name="comparablepropertyid">PK value for Comparableproperty which data should be fetched into this Comparableproperty object</param>
		''' <param name="validator">The custom validator object for this ComparablepropertyEntity</param>
		Public Sub New(ByVal comparablepropertyid As System.String, ByVal validator As IValidator)
			MyBase.New(comparablepropertyid, validator)
			Me.SetName("ComparablepropertyEntity")
		End Sub

#If Not CF Then
		''' <summary>Protected constructor for deserialization.</summary>
		''' <param name="info"></param>
		''' <param name="context"></param>
		<EditorBrowsable(EditorBrowsableState.Never)> _
		Protected Sub New(ByVal info As SerializationInfo, ByVal context As StreamingContext)
			MyBase.New(info, context)
			' This branch must mirror GetObjectData. Both sides read the same
			' SerializationHelper.Optimization setting, so with Fast the two collections are never
			' in the stream and are not read here. The keys must match the ones written there, or
			' GetValue throws.
			If SerializationHelper.Optimization <> SerializationOptimization.Fast Then
				Me._propertycomparable = CType(info.GetValue("_propertycomparable", GetType(EntityCollection(Of PropertycomparableEntity))), EntityCollection(Of PropertycomparableEntity))
				Me._shortsalecomparable = CType(info.GetValue("_shortsalecomparable", GetType(EntityCollection(Of ShortsalecomparableEntity))), EntityCollection(Of ShortsalecomparableEntity))

				' Fixup runs only after both collections are restored, so it sees the complete
				' entity.
				Me.FixupDeserialization(FieldInfoProviderSingleton.GetInstance())
			Else
				' no more data to process
			End If

		End Sub
#End If
#End Region

		''' <summary>Performs the desync setup when an FK field has been changed.</summary>
		''' <param name="fieldIndex">The FieldIndex onto which the field is set which is to be de-synced</param>
		Protected Overrides Sub PerformDesyncSetupFKFieldChange(ByVal fieldIndex As Integer)
			Dim fieldIndexTyped As ComparablepropertyFieldIndex = CType(fieldIndex, ComparablepropertyFieldIndex)

			MyBase.PerformDesyncSetupFKFieldChange(fieldIndex)
		End Sub

#Region "Custom Property Hashtable Setup"
		''' <summary> Initializes the hashtables for the entity type and entity field custom properties. </summary>
		Private Shared Sub SetupCustomPropertyHashtables()
			_customProperties = New Dictionary(Of String, String)

			_fieldsCustomProperties = New Dictionary(Of String, Dictionary(Of String, String))
			Dim fieldHashtable As Dictionary(Of String, String) = Nothing

			' Each field gets its own empty dictionary, so tags added to one field do not show up
			' on another. The keys must match the field names, and a duplicate key makes Add throw
			' during type initialization.
			fieldHashtable = New Dictionary(Of String, String)
			_fieldsCustomProperties.Add("Comparablepropertyid", fieldHashtable)
			fieldHashtable = New Dictionary(Of String, String)
			_fieldsCustomProperties.Add("Datesold", fieldHashtable)
			fieldHashtable = New Dictionary(Of String, String)
			_fieldsCustomProperties.Add("Pricesold", fieldHashtable)
		End Sub
#End Region

#Region "Related Entity Property Setters"

		<EditorBrowsable(EditorBrowsableState.Never)> _
		Public Overrides Sub SetRelatedEntityProperty(ByVal propertyName As String, ByVal entity As IEntity2)
			Select Case propertyName
				Case "Propertycomparable"
					' Adding through the property creates the collection if needed. DirectCast
					' throws InvalidCastException if the entity is of another type. Unlike
					' SetRelatedEntity, this path raises no OnRelatedEntitySet notification.
					Me.Propertycomparable.Add(DirectCast(entity, PropertycomparableEntity))
				Case "Shortsalecomparable"
					Me.Shortsalecomparable.Add(DirectCast(entity, ShortsalecomparableEntity))
				Case Else
					MyBase.SetRelatedEntityProperty(propertyName, entity)
			End Select
		End Sub
#End Region

		<EditorBrowsable(EditorBrowsableState.Never)> _
		Protected Overrides Function CheckOneWayRelations(ByVal propertyName As String) As Boolean
			Dim numberOfOneWayRelations As Integer = 0
			Select Case propertyName
				Case Nothing
					' With no one-way relations declared here the count stays 0, so the result is
					' whatever the base returns.
					Return ((numberOfOneWayRelations > 0) Or MyBase.CheckOneWayRelations(Nothing))
				Case Else
					Return MyBase.CheckOneWayRelations(propertyName)
			End Select
		End Function

		<EditorBrowsable(EditorBrowsableState.Never)> _
		Public Overrides Sub SetRelatedEntity(ByVal relatedEntity As IEntity2, ByVal fieldName As String)
			Select Case fieldName
				Case "Propertycomparable"
					' The entity is added before OnRelatedEntitySet, so handlers already see it in
					' the collection.
					Me.Propertycomparable.Add(DirectCast(relatedEntity, PropertycomparableEntity))
					Me.OnRelatedEntitySet(relatedEntity, fieldName)
				Case "Shortsalecomparable"
					Me.Shortsalecomparable.Add(DirectCast(relatedEntity, ShortsalecomparableEntity))
					Me.OnRelatedEntitySet(relatedEntity, fieldName)
				Case Else
					MyBase.SetRelatedEntity(relatedEntity, fieldName)
			End Select
		End Sub

		<EditorBrowsable(EditorBrowsableState.Never)> _
		Public Overrides Sub UnsetRelatedEntity(ByVal relatedEntity As IEntity2, ByVal fieldName As String, ByVal signalRelatedEntityManyToOne As Boolean)
			Select Case fieldName
				Case "Propertycomparable"
					' Removal goes through the property, so unsetting on a never-used relation
					' first creates an empty collection.
					MyBase.PerformRelatedEntityRemoval(DirectCast(Me.Propertycomparable, IEntityCollection2), relatedEntity, signalRelatedEntityManyToOne)
					Me.OnRelatedEntityUnset(relatedEntity, fieldName)
				Case "Shortsalecomparable"
					MyBase.PerformRelatedEntityRemoval(DirectCast(Me.Shortsalecomparable, IEntityCollection2), relatedEntity, signalRelatedEntityManyToOne)
					Me.OnRelatedEntityUnset(relatedEntity, fieldName)
				Case Else
					MyBase.UnsetRelatedEntity(relatedEntity, fieldName, signalRelatedEntityManyToOne)
			End Select
		End Sub

		''' <summary>Collects the related entities which will depend on this entity. Only the directly related entities are collected, and not the entities these entities will depend on indirectly.</summary>
		''' <returns>List of all related entity instances which will depend on this entity.</returns>
		Public Overrides Function GetDependingRelatedEntities() As List(Of IEntity2)
			Dim toReturn As New List(Of IEntity2)()
			' No entries are added at this level, so the result equals the base result.
			toReturn.AddRange(MyBase.GetDependingRelatedEntities())
			Return toReturn
		End Function

		''' <summary>Collects the related entities which this entity depends on. Only the directly related entities are collected, and not the entities the related entities depend on indirectly.</summary>
		''' <returns>List of all related entity instances which this entity depends on.</returns>
		Public Overrides Function GetDependentRelatedEntities() As List(Of IEntity2)
			Dim toReturn As New List(Of IEntity2)()
			toReturn.AddRange(MyBase.GetDependentRelatedEntities())
			Return toReturn
		End Function

		''' <summary>Collects all the related entity collections of this entity. Only the directly referenced related entity collections are returned, no recursive embedded references are looked for.</summary>
		''' <returns>List of all related entity collections directly referenced by this entity.</returns>
		Public Overrides Function GetMemberEntityCollections() As List(Of IEntityCollection2)
			Dim toReturn As New List(Of IEntityCollection2)()
			toReturn.Add(Me.Propertycomparable)
			toReturn.Add(Me.Shortsalecomparable)
			' This entity's two collections come first, followed by the ones from the base.
			toReturn.AddRange(MyBase.GetMemberEntityCollections())
			Return toReturn
		End Function

		<EditorBrowsable(EditorBrowsableState.Never)> _
		Public Overrides Function GetInheritanceInfo() As IInheritanceInfo
			Return InheritanceInfoProviderSingleton.GetInstance().GetInheritanceInfo("ComparablepropertyEntity", False)
		End Function

		''' <summary>Returns a predicate expression which filters on the entity type of this entity.</summary>
		Public Shared Function GetEntityTypeFilter() As IPredicateExpression
			Return InheritanceInfoProviderSingleton.GetInstance().GetEntityTypeFilter("ComparablepropertyEntity", False)
		End Function

		''' <summary>Returns a predicate expression which filters on the entity type of this entity, negated if <i>negate</i> is true.</summary>
		Public Shared Function GetEntityTypeFilter(ByVal negate As Boolean) As IPredicateExpression
			' With negate True the filter selects rows that are not of this entity type.
			Return InheritanceInfoProviderSingleton.GetInstance().GetEntityTypeFilter("ComparablepropertyEntity", negate)
		End Function

#If Not CF Then
		''' <summary>Serializes the members of this entity class and uses the base class' implementation to serialize the rest.</summary>
		Public Overrides Sub GetObjectData(ByVal info As SerializationInfo, ByVal context As StreamingContext)
			If SerializationHelper.Optimization <> SerializationOptimization.Fast Then
				Dim toSerialize As IEntity2
				Dim collection As IEntityCollection2 = Nothing

				toSerialize = Nothing
				collection = Nothing
				' A collection is written as Nothing when it was never created, when it is empty,
				' or when this entity is marked for deletion. After deserialization the field is
				' then Nothing and the property getter recreates an empty collection on demand.
				If ((Not Me._propertycomparable Is Nothing) AndAlso (Me._propertycomparable.Count > 0) AndAlso Not Me.MarkedForDeletion) Then
					collection = Me._propertycomparable
				End If
				' Nothing is written under the key rather than leaving the key out, because the
				' deserialization constructor always reads both keys.
				info.AddValue("_propertycomparable", collection)
				collection = Nothing
				If ((Not Me._shortsalecomparable Is Nothing) AndAlso (Me._shortsalecomparable.Count > 0) AndAlso Not Me.MarkedForDeletion) Then
					collection = Me._shortsalecomparable
				End If
				info.AddValue("_shortsalecomparable", collection)
			Else
				' no more data to process
			End If

			' The base serializes the remaining state after this class's own values have been
			' added.
			MyBase.GetObjectData(info, context)
		End Sub
#End If

#Region "IsXXXXNull Functions"
		''' <summary>Determines if the current value of the field identified by <i>fieldIndex</i>, or its <i>original value</i> (if specified) is considered to be a "null" value. This is true if the field isn't NOT NULL, and the database value is null and it's not currently set to a not null value or forced to 0/empty string. The original value of the field is the one in the database, the new value is the one retrieved from the current field value. NULL is returned if the field is unknown or the index is out of their respective ranges.</summary>
		''' <returns>True if the current value is NULL in the database, false otherwise.</returns>
		Public Function TestOriginalFieldValueForNull(ByVal fieldIndex As ComparablepropertyFieldIndex) As Boolean
			' This reads the stored IsNull flag of the field directly.
			' TestCurrentFieldValueForNull instead asks the base to evaluate the current value.
			Return Me.Fields(fieldIndex).IsNull
		End Function

		''' <summary>Determines if the current value of the field identified by <i>fieldIndex</i>, or its <i>current value</i> (if specified) is considered to be a "null" value. This is true if the field isn't NOT NULL, and the database value is null and it's not currently set to a not null value or forced to 0/empty string. The current value of the field is the one either in the db (when IsNew = false) or the one set by the user. NULL is returned if the field is unknown or the index is out of their respective ranges.</summary>
		''' <returns>True if the current value is NULL in the database, false otherwise.</returns>
		Public Function TestCurrentFieldValueForNull(ByVal fieldIndex As ComparablepropertyFieldIndex) As Boolean
			Return MyBase.CheckIfCurrentFieldValueIsNull(fieldIndex)
		End Function
#End Region

		''' <summary>Checks if the passed in enum value is a supertype of the entity. </summary>
		''' <param name="typeOfEntity">enum  value to check against</param>
		''' <returns>Boolean indicating if the passed in enum value is a supertype of the entity</returns>
		<EditorBrowsable(EditorBrowsableState.Never)> _
		Public Overrides Function CheckIfIsSubTypeOf(ByVal typeOfEntity As Integer) As Boolean
			' The integer is converted to its EntityType name before the lookup. A value not
			' defined in EntityType turns into a numeric string, which matches no type name.
			Return InheritanceInfoProviderSingleton.GetInstance().CheckIfIsSubTypeOf("ComparablepropertyEntity", CType(typeOfEntity, EntityType).ToString())
		End Function

		''' <summary>Get a list of all relations this entity has.</summary>
		''' <returns>List with IEntityRelation objects</returns>
		Public Overrides Function GetAllRelations() As List(Of IEntityRelation)
			Return (New ComparablepropertyRelations()).GetAllRelations()
		End Function

		''' <summary>Gets a relationinfo object which contains a FieldCompareValuePredicate which points to the fields which make up a collection of related entities.</summary>
		Public Overridable Function GetRelationInfoPropertycomparable() As IRelationPredicateBucket
			Dim toReturn As IRelationPredicateBucket = New RelationPredicateBucket()

			' This matches the Comparableid column of Propertycomparable against this entity's
			' key. The predicate uses the key value at the time of the call, so a later change to
			' Comparablepropertyid does not update an existing bucket.
			toReturn.PredicateExpression.Add(New FieldCompareValuePredicate(PropertycomparableFields.Comparableid, Nothing, ComparisonOperator.Equal, Me.Comparablepropertyid))

			Return toReturn
		End Function

		''' <summary>Gets a relationinfo object which contains a FieldCompareValuePredicate which points to the fields which make up a collection of related entities.</summary>
		Public Overridable Function GetRelationInfoShortsalecomparable() As IRelationPredicateBucket
			Dim toReturn As IRelationPredicateBucket = New RelationPredicateBucket()

			' This matches the Comparable column of Shortsalecomparable against this entity's key,
			' with the same call-time capture as GetRelationInfoPropertycomparable.
			toReturn.PredicateExpression.Add(New FieldCompareValuePredicate(ShortsalecomparableFields.Comparable, Nothing, ComparisonOperator.Equal, Me.Comparablepropertyid))

			Return toReturn
		End Function

		Protected Overloads Overrides Function CreateFields() As IEntityFields2
			Return EntityFieldsFactory.CreateEntityFieldsObject(EntityType.ComparablepropertyEntity)
		End Function

		Protected Overrides Function CreateEntityFactory() As IEntityFactory2
			Return EntityFactoryCache2.GetEntityFactory(GetType(ComparablepropertyEntityFactory))
		End Function

#Region "Collection clearing"
		''' <summary>
		''' The order is the base members first, then Propertycomparable, then Shortsalecomparable.
		''' GetFromMemberEntityCollectionsQueue and CreateMemberEntityCollectionsQueue dequeue in
		''' exactly this order. Reordering or adding a collection here without changing them too
		''' assigns collections to the wrong fields or fails the cast.
		''' </summary>
		Protected Overrides Sub AddToMemberEntityCollectionsQueue(ByVal collectionsQueue As Queue(Of IEntityCollection2))
			MyBase.AddToMemberEntityCollectionsQueue(collectionsQueue)
			collectionsQueue.Enqueue(Me._propertycomparable)
			collectionsQueue.Enqueue(Me._shortsalecomparable)
		End Sub

		Protected Overrides Sub GetFromMemberEntityCollectionsQueue(ByVal collectionsQueue As Queue(Of IEntityCollection2))
			MyBase.GetFromMemberEntityCollectionsQueue(collectionsQueue)
			Me._propertycomparable = CType(collectionsQueue.Dequeue(), EntityCollection(Of PropertycomparableEntity))
			Me._shortsalecomparable = CType(collectionsQueue.Dequeue(), EntityCollection(Of ShortsalecomparableEntity))
		End Sub

		''' <summary>
		''' This returns True as soon as either collection has been instantiated, even if it is
		''' empty. Merely reading the Propertycomparable or Shortsalecomparable property makes this
		''' True.
		''' </summary>
		Protected Overrides Function HasPopulatedMemberEntityCollections() As Boolean
			If Me._propertycomparable IsNot Nothing Then
				Return True
			End If
			If Me._shortsalecomparable IsNot Nothing Then
				Return True
			End If
			Return MyBase.HasPopulatedMemberEntityCollections()
		End Function

		''' <summary>
		''' requiredQueue holds one Boolean per collection, in the same order as
		''' AddToMemberEntityCollectionsQueue. The base dequeues its flags first. A False flag
		''' enqueues Nothing rather than skipping, so positions stay aligned.
		''' </summary>
		Protected Overrides Sub CreateMemberEntityCollectionsQueue(ByVal collectionsQueue As Queue(Of IEntityCollection2), ByVal requiredQueue As Queue(Of Boolean))
			MyBase.CreateMemberEntityCollectionsQueue(collectionsQueue, requiredQueue)
			Dim collection As IEntityCollection2 = Nothing
			If requiredQueue.Dequeue() Then
				collection = New EntityCollection(Of PropertycomparableEntity)(EntityFactoryCache2.GetEntityFactory(GetType(PropertycomparableEntityFactory)))
			Else
				collection = Nothing
			End If
			collectionsQueue.Enqueue(collection)
			If requiredQueue.Dequeue() Then
				collection = New EntityCollection(Of ShortsalecomparableEntity)(EntityFactoryCache2.GetEntityFactory(GetType(ShortsalecomparableEntityFactory)))
			Else
				collection = Nothing
			End If
			collectionsQueue.Enqueue(collection)
		End Sub

#End Region

		Protected Overrides Function CreateTypeDefaultValueProvider() As ITypeDefaultValue
			Return New TypeDefaultValue()
		End Function

		''' <summary>Gets all related data objects, based on the relations this entity has with other entities. The resulting objects can be used in special forms of filters, sorts and joins. </summary>
		Public Overrides Function GetRelatedData() As Dictionary(Of String, Object)
			Dim toReturn As Dictionary(Of String, Object) = MyBase.GetRelatedData()
			' These add the backing fields, not the properties, so either value may be Nothing.
			' Dictionary.Add throws if the base already returned a key with the same name.
			toReturn.Add("Propertycomparable", Me._propertycomparable)
			toReturn.Add("Shortsalecomparable", Me._shortsalecomparable)
			Return toReturn
		End Function

		Protected Overrides Sub AddInternalsToContext()
			If Me._propertycomparable IsNot Nothing Then
				' Only collections that already exist are attached to the context here.
				Me._propertycomparable.ActiveContext = Me.ActiveContext
			End If
			If Me._shortsalecomparable IsNot Nothing Then
				Me._shortsalecomparable.ActiveContext = Me.ActiveContext
			End If
			MyBase.AddInternalsToContext()
		End Sub

		Protected Overrides Sub InitClassMembers()
			MyBase.InitClassMembers()
			' Resetting to Nothing leaves creation to the property getters, so no collection is
			' allocated until it is used.
			Me._propertycomparable = Nothing
			Me._shortsalecomparable = Nothing
		End Sub

		Protected Overrides Sub InitClassEmpty(ByVal validator As IValidator, ByVal fields As IEntityFields2)
			MyBase.InitClassEmpty(validator, fields)
		End Sub

		''' <summary>Gets a new instance of the relations class to which this entity belongs to get the relation objects it has with other entities</summary>
		Public Shared ReadOnly Property Relations() As ComparablepropertyRelations
			Get
				' Each read returns a new relations object.
				Return New ComparablepropertyRelations()
			End Get
		End Property

		''' <summary>Gets the custom properties hashtable per type.</summary>
		Public Shared ReadOnly Property CustomProperties() As Dictionary(Of String, String)
			Get
				Return _customProperties
			End Get
		End Property

		''' <summary>Gets the PrefetchPathElement instance which allows to fetch the related entity collection 'Propertycomparable' for this entity.</summary>
		''' <returns>ready to use prefetch path element which can be used as a path into a PrefetchPath</returns>
		Public Shared ReadOnly Property PrefetchPathPropertycomparable() As IPrefetchPathElement2
			Get
				' Each read builds a new element with a new empty collection, so separate prefetch
				' paths never share state. The literal 16 is the same one returned by
				' LLBLGenProEntityTypeValue.
				Return New PrefetchPathElement2(New EntityCollection(Of PropertycomparableEntity)(EntityFactoryCache2.GetEntityFactory(GetType(PropertycomparableEntityFactory))), Relations.PropertycomparableEntityUsingComparableid, CInt(AlneLio.RealEstate.Data.EntityType.ComparablepropertyEntity), CInt(AlneLio.RealEstate.Data.EntityType.PropertycomparableEntity), 0, Nothing, Nothing, Nothing, Nothing, "Propertycomparable", SD.LLBLGen.Pro.ORMSupportClasses.RelationType.OneToMany)
			End Get
		End Property

		''' <summary>Gets the PrefetchPathElement instance which allows to fetch the related entity collection 'Shortsalecomparable' for this entity.</summary>
		''' <returns>ready to use prefetch path element which can be used as a path into a PrefetchPath</returns>
		Public Shared ReadOnly Property PrefetchPathShortsalecomparable() As IPrefetchPathElement2
			Get
				' As with PrefetchPathPropertycomparable, a new element and collection are built
				' on every read.
				Return New PrefetchPathElement2(New EntityCollection(Of ShortsalecomparableEntity)(EntityFactoryCache2.GetEntityFactory(GetType(ShortsalecomparableEntityFactory))), Relations.ShortsalecomparableEntityUsingComparable, CInt(AlneLio.RealEstate.Data.EntityType.ComparablepropertyEntity), CInt(AlneLio.RealEstate.Data.EntityType.ShortsalecomparableEntity), 0, Nothing, Nothing, Nothing, Nothing, "Shortsalecomparable", SD.LLBLGen.Pro.ORMSupportClasses.RelationType.OneToMany)
			End Get
		End Property

		''' <summary>Gets the custom properties hashtable per type.</summary>
		<Browsable(False), XmlIgnore> _
		Public Overrides ReadOnly Property CustomPropertiesOfType() As Dictionary(Of String, String)
			Get
				Return ComparablepropertyEntity.CustomProperties
			End Get
		End Property

		''' <summary>Gets the custom properties hashtable (value is tagvalue) of a field (key is fieldname)</summary>
		Public Shared ReadOnly Property FieldsCustomProperties() As Dictionary(Of String, Dictionary(Of String, String))
			Get
				Return _fieldsCustomProperties
			End Get
		End Property

		''' <summary>Gets the custom properties hashtable (value is tagvalue) of a field (key is fieldname)</summary>
		<Browsable(False), XmlIgnore> _
		Public Overrides ReadOnly Property FieldsCustomPropertiesOfType() As Dictionary(Of String, Dictionary(Of String, String))
			Get
				Return ComparablepropertyEntity.FieldsCustomProperties
			End Get
		End Property

		''' <summary>The Comparablepropertyid property of the Entity Comparableproperty<br/><br/></summary>
		Public Overridable Property Comparablepropertyid As System.String
			Get
				Return CType(GetValue(ComparablepropertyFieldIndex.Comparablepropertyid, True), System.String)
			End Get
			Set
				SetValue(ComparablepropertyFieldIndex.Comparablepropertyid, value)
			End Set
		End Property

		''' <summary>The Datesold property of the Entity Comparableproperty<br/><br/></summary>
		Public Overridable Property Datesold As System.DateTime
			Get
				' If GetValue returns Nothing for a null field, CType gives DateTime.MinValue,
				' which cannot be told apart from a real value. Use TestCurrentFieldValueForNull
				' to tell them apart.
				Return CType(GetValue(ComparablepropertyFieldIndex.Datesold, True), System.DateTime)
			End Get
			Set
				SetValue(ComparablepropertyFieldIndex.Datesold, value)
			End Set
		End Property

		''' <summary>The Pricesold property of the Entity Comparableproperty<br/><br/></summary>
		Public Overridable Property Pricesold As System.Decimal
			Get
				' If GetValue returns Nothing, CType gives 0D, so a null price reads as zero.
				' Check TestCurrentFieldValueForNull when that difference matters.
				Return CType(GetValue(ComparablepropertyFieldIndex.Pricesold, True), System.Decimal)
			End Get
			Set
				SetValue(ComparablepropertyFieldIndex.Pricesold, value)
			End Set
		End Property

		''' <summary> Represents the navigator which is mapped onto the association between the <see cref="ComparablepropertyEntity"/> and the <see cref="PropertycomparableEntity"/> entity (one to many).</summary>
		<TypeContainedAttribute(GetType(PropertycomparableEntity))> _
		Public Overridable ReadOnly Property Propertycomparable() As EntityCollection(Of PropertycomparableEntity)
			Get
				' The collection is created on first read, so the property never returns Nothing.
				' The backing field can still be Nothing, and code reading the field directly must
				' allow for that.
				If Me._propertycomparable Is Nothing Then
					Me._propertycomparable = New EntityCollection(Of PropertycomparableEntity)(EntityFactoryCache2.GetEntityFactory(GetType(PropertycomparableEntityFactory)))
					Me._propertycomparable.SetContainingEntityInfo(Me, "Comparableproperty")
				End If
				Return Me._propertycomparable
			End Get
		End Property

		''' <summary> Represents the navigator which is mapped onto the association between the <see cref="ComparablepropertyEntity"/> and the <see cref="ShortsalecomparableEntity"/> entity (one to many).</summary>
		<TypeContainedAttribute(GetType(ShortsalecomparableEntity))> _
		Public Overridable ReadOnly Property Shortsalecomparable() As EntityCollection(Of ShortsalecomparableEntity)
			Get
				If Me._shortsalecomparable Is Nothing Then
					Me._shortsalecomparable = New EntityCollection(Of ShortsalecomparableEntity)(EntityFactoryCache2.GetEntityFactory(GetType(ShortsalecomparableEntityFactory)))
					Me._shortsalecomparable.SetContainingEntityInfo(Me, "Comparableproperty")
				End If
				Return Me._shortsalecomparable
			End Get
		End Property

		<Browsable(False), XmlIgnore> _
		Protected Overrides ReadOnly Property LLBLGenProIsInHierarchyOfType() As InheritanceHierarchyType
			Get
				' Target-per-entity means the subtype's fields live in their own table, joined to
				' the parent table.
				Return InheritanceHierarchyType.TargetPerEntity
			End Get
		End Property

		<Browsable(False), XmlIgnore> _
		Protected Overrides ReadOnly Property LLBLGenProIsSubType() As Boolean
			Get
				' This class is always a subtype, of PropertyEntity.
				Return True
			End Get
		End Property

		<Browsable(False), XmlIgnore> _
		Public Overrides ReadOnly Property LLBLGenProEntityTypeValue() As Integer
			Get
				Return CInt((16))
			End Get
		End Property

		''' <summary>Names of the members of this entity.</summary>
		Public NotInheritable Class MemberNames
			''' <summary>
			''' These names include members inherited from PropertyEntity. The names of this class's
			''' own collections must match the Case strings used in SetRelatedEntity and
			''' UnsetRelatedEntity.
			''' </summary>
			Public Shared ReadOnly Area_ As String = "Area_"
			Public Shared ReadOnly Note As String = "Note"
			Public Shared ReadOnly Propertybuyer As String = "Propertybuyer"
			Public Shared ReadOnly Propertycomparable As String = "Propertycomparable"
			Public Shared ReadOnly Propertypicture As String = "Propertypicture"
			Public Shared ReadOnly Repair As String = "Repair"
			Public Shared ReadOnly Shortsalecomparable As String = "Shortsalecomparable"
			Public Shared ReadOnly BuyerCollectionViaPropertybuyer As String = "BuyerCollectionViaPropertybuyer"
			Public Shared ReadOnly LienCollectionViaNote As String = "LienCollectionViaNote"

			Private Sub New()
			End Sub
		End Class

	End Class
End Namespace
