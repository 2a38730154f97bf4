Imports System.ComponentModel
Imports System.Runtime.Serialization
Imports System.Xml.Serialization
Imports SD.LLBLGen.Pro.ORMSupportClasses
Imports AlneLio.RealEstate.Data.FactoryClasses
Imports AlneLio.RealEstate.Data.RelationClasses
Imports AlneLio.RealEstate.Data.HelperClasses


Namespace EntityClasses
	''' <summary>Entity class which represents the entity 'Supplier'.<br/><br/></summary>
	<Serializable()> _
	Public Class SupplierEntity
		Inherits ContactEntity

#Region "Class Member Declarations"
		Private WithEvents _suppliermaterial As EntityCollection(Of SuppliermaterialEntity)
		Private WithEvents _materialCollectionViaSuppliermaterial As EntityCollection(Of MaterialEntity)

		''' <summary>
		''' These dictionaries are shared by every instance and returned directly by the properties,
		''' so changing them affects the whole type.
		''' </summary>
		Private Shared _customProperties As Dictionary(Of String, String)
		Private Shared _fieldsCustomProperties As Dictionary(Of String, Dictionary(Of String, String))  ' fieldname -> (key->value)
#End Region

		''' <summary>Static CTor for setting up custom property hashtables. Is executed before the first instance of this entity object is referenced in the application.</summary>
		Shared Sub New()
			' The static constructor runs once per AppDomain, before any instance or shared member
			' is used.
			SetupCustomPropertyHashtables()
		End Sub

		''' <summary>CTor</summary> 
		Public Sub New()
			' The base constructor runs first, and the name is then set to "SupplierEntity". That
			' name must match the strings passed to the inheritance provider below.
			MyBase.New()
			' __LLBLGENPRO_USER_CODE_REGION_START SetName
			SetName("SupplierEntity")
			' __LLBLGENPRO_USER_CODE_REGION_END
		End Sub

		''' <summary>CTor</summary>
		''' <param name="fields">Fields object to set as the fields for this entity.</param> 
		Public Sub New(ByVal fields As IEntityFields2)
			MyBase.New(fields)
			' __LLBLGENPRO_USER_CODE_REGION_START SetName
			SetName("SupplierEntity")
			' __LLBLGENPRO_USER_CODE_REGION_END
		End Sub

		''' <summary>CTor</summary>
		''' <param name="validator">The IValidator instance which will validate this entity whenever it's saved.</param> 
		Public Sub New(ByVal validator As IValidator)
			MyBase.New(validator)
			' __LLBLGENPRO_USER_CODE_REGION_START SetName
			SetName("SupplierEntity")
			' __LLBLGENPRO_USER_CODE_REGION_END
		End Sub

		''' <summary>CTor</summary> 
		''' <param name="supplierid">PK value for Supplier which data should be fetched into this Supplier object</param>
		Public Sub New(ByVal supplierid As System.String)
			MyBase.New(supplierid)
			' __LLBLGENPRO_USER_CODE_REGION_START SetName
			SetName("SupplierEntity")
			' __LLBLGENPRO_USER_CODE_REGION_END
		End Sub

		''' <summary>CTor</summary> 
		''' <param name="supplierid">PK value for Supplier which data should be fetched into this Supplier object</param>
		''' <param name="validator">The IValidator instance which will validate this entity whenever it's saved.</param> 
		Public Sub New(ByVal supplierid As System.String, ByVal validator As IValidator)
			MyBase.New(supplierid, validator)
			' __LLBLGENPRO_USER_CODE_REGION_START SetName
			SetName("SupplierEntity")
			' __LLBLGENPRO_USER_CODE_REGION_END
		End Sub

		''' <summary>Protected CTor for deserialization</summary>
		<EditorBrowsable(EditorBrowsableState.Never)> _
		Protected Sub New(ByVal info As SerializationInfo, ByVal context As StreamingContext)
			' Base data must be restored before this entity's collections are read.
			MyBase.New(info, context)
			' In Fast mode these collections are neither written nor read here, so the check must
			' stay identical to the one in GetObjectData.
			If SerializationHelper.Optimization <> SerializationOptimization.Fast Then
				' The keys read here must be the same strings GetObjectData writes. Both keys are
				' always written in non-Fast mode, so GetValue finds them even when the stored
				' value is Nothing.
				_suppliermaterial = CType(info.GetValue("_suppliermaterial", GetType(EntityCollection(Of SuppliermaterialEntity))), EntityCollection(Of SuppliermaterialEntity))
				_materialCollectionViaSuppliermaterial = CType(info.GetValue("_materialCollectionViaSuppliermaterial", GetType(EntityCollection(Of MaterialEntity))), EntityCollection(Of MaterialEntity))
				MyBase.FixupDeserialization(FieldInfoProviderSingleton.GetInstance())
			End If
		End Sub

		''' <summary>Performs the desync setup when a FK field has been changed. The entity uses the FK change to keep itself in sync, when required.</summary>
		''' <param name="fieldIndex">The fieldindex of the field which value has been changed.</param>
		Protected Overrides Sub PerformDesyncSetupFKFieldChange(ByVal fieldIndex As Integer)
			Dim typedFieldIndex As SupplierFieldIndex = CType(fieldIndex, SupplierFieldIndex)
			MyBase.PerformDesyncSetupFKFieldChange(fieldIndex)
		End Sub

		''' <summary>Sets the related entity property to the entity specified. If the property is a collection, it will add the entity specified to that collection.</summary>
		''' <param name="propertyName">Name of the property.</param>
		''' <param name="entity">Entity to set as an related entity.</param>
		''' <remarks>Used by prefetch path logic.</remarks>
		<EditorBrowsable(EditorBrowsableState.Never)> _
		Public Overrides Sub SetRelatedEntityProperty(ByVal propertyName As System.String, ByVal entity As IEntity2)
			Select Case propertyName
				Case "Suppliermaterial"
					Me.Suppliermaterial.Add(CType(entity, SuppliermaterialEntity))
				Case "MaterialCollectionViaSuppliermaterial"
					' The m:n collection is read-only once its getter creates it, so the prefetch
					' add lifts the flag and then sets it back. Without the reset, callers could
					' add to a collection that only mirrors rows reached through Suppliermaterial.
					Me.MaterialCollectionViaSuppliermaterial.IsReadOnly = False
					Me.MaterialCollectionViaSuppliermaterial.Add(CType(entity, MaterialEntity))
					Me.MaterialCollectionViaSuppliermaterial.IsReadOnly = True
				Case Else
					MyBase.SetRelatedEntityProperty(propertyName, entity)
			End Select
		End Sub

		''' <summary>Checks all relations of type 1:1 or m:1 to see if an update is required. Not recursive</summary>
		''' <param name="propertyName">The name of the property which represents the relation to check.</param>
		<EditorBrowsable(EditorBrowsableState.Never)> _
		Protected Overrides Function CheckOneWayRelations(ByVal propertyName As String) As Boolean
			Dim numberOfOneWayRelations As Integer = 0
			Select Case propertyName
				Case Nothing
					' numberOfOneWayRelations is always 0 in this class, so the result comes
					' from the base class alone.
					Return (numberOfOneWayRelations > 0) Or MyBase.CheckOneWayRelations(Nothing)
				Case Else
					Return MyBase.CheckOneWayRelations(propertyName)
			End Select
		End Function


		''' <summary>Sets the related entity property to the entity specified. If the property is a collection, it will add the entity specified to that collection.</summary>
		''' <param name="relatedEntity">Entity to set as a related entity.</param>
		''' <param name="fieldName">Name of the property.</param>
		<EditorBrowsable(EditorBrowsableState.Never)> _
		Public Overrides Sub SetRelatedEntity(ByVal relatedEntity As IEntity2, ByVal fieldName As String)
			Select Case fieldName
				Case "Suppliermaterial"
					' Only the 1:n name is matched here. Any other name, including the m:n
					' collection, goes to the base class.
					Me.Suppliermaterial.Add(CType(relatedEntity, SuppliermaterialEntity))
					' The set event is raised only after the entity is already in the collection.
					OnRelatedEntitySet(relatedEntity, fieldName)
				Case Else
					MyBase.SetRelatedEntity(relatedEntity, fieldName)
			End Select
		End Sub

		''' <summary>Unsets the related entity property to the entity specified. If the property is a collection, it will remove the entity specified from that collection.</summary>
		''' <param name="relatedEntity">Entity to unset as a related entity.</param>
		''' <param name="signalRelatedEntityManyToOne">if set to true it will notifiy the manytoone side, if applicable.</param>
		''' <param name="fieldName">Name of the property.</param>
		<EditorBrowsable(EditorBrowsableState.Never)> _
		Public Overrides Sub UnsetRelatedEntity(ByVal relatedEntity As IEntity2, ByVal fieldName As String, ByVal signalRelatedEntityManyToOne As Boolean)
			Select Case fieldName
				Case "Suppliermaterial"
					' The removal runs first and passes the signal flag along, and the unset event
					' follows it.
					MyBase.PerformRelatedEntityRemoval(Me.Suppliermaterial, relatedEntity, signalRelatedEntityManyToOne)
					OnRelatedEntityUnset(relatedEntity, fieldName)
				Case Else
					MyBase.UnsetRelatedEntity(relatedEntity, fieldName, signalRelatedEntityManyToOne)
			End Select
		End Sub

		''' <summary>
		''' Supplier adds no depending or dependent entities of its own, so these return a new list
		''' holding the base class's entries.
		''' </summary>
		Public Overrides Function GetDependingRelatedEntities() As List(Of IEntity2)
			Dim toReturn As New List(Of IEntity2)()
			toReturn.AddRange(MyBase.GetDependingRelatedEntities())

			Return toReturn
		End Function
		Public Overrides Function GetDependentRelatedEntities() As List(Of IEntity2)
			Dim toReturn As New List(Of IEntity2)()
			toReturn.AddRange(MyBase.GetDependentRelatedEntities())

			Return toReturn
		End Function
		Public Overrides Function GetMemberEntityCollections() As List(Of IEntityCollection2)
			Dim toReturn As New List(Of IEntityCollection2)()
			' Only the 1:n collection is listed. Reading the property creates it if needed, so the
			' list never holds Nothing for it. The m:n collection is not included.
			toReturn.Add(Me.Suppliermaterial)
			toReturn.AddRange(MyBase.GetMemberEntityCollections())
			Return toReturn
		End Function

		''' <summary> Gets the type of the inheritance hierarchy this entity is in. If this entity is not in an inheritance hierarchy, InheritanceHierarchyType.None is returned. </summary>
		<EditorBrowsable(EditorBrowsableState.Never)> _
		Public Overrides Function GetInheritanceInfo() As IInheritanceInfo
			' The False argument and the "SupplierEntity" name are passed the same way in
			' GetEntityTypeFilter.
			Return InheritanceInfoProviderSingleton.GetInstance().GetInheritanceInfo("SupplierEntity", False)
		End Function

		''' <summary>Returns the filter to create a unique filter on the inheritance type value(s) of this entity</summary>
		Public Shared Function GetEntityTypeFilter() As IPredicateExpression
			return InheritanceInfoProviderSingleton.GetInstance().GetEntityTypeFilter("SupplierEntity", False) 
		End Function

		''' <summary>Returns the filter to create a unique filter on the inheritance type value(s) of this entity</summary>
		Public Shared Function GetEntityTypeFilter(ByVal negate As Boolean) As IPredicateExpression
			return InheritanceInfoProviderSingleton.GetInstance().GetEntityTypeFilter("SupplierEntity", negate)
		End Function

#If Not CF Then
		''' <summary>Gets the data of this entity instance as a SerializationInfo instance</summary>
		''' <param name="info">The SerializationInfo to write the data to</param>
		''' <param name="context">Context to write to.</param>
		Public Overrides Sub GetObjectData(ByVal info As SerializationInfo, ByVal context As StreamingContext)
			If SerializationHelper.Optimization <> SerializationOptimization.Fast Then
				Dim entity as IEntity2
				Dim collection As IEntityCollection2 = Nothing
				entity = Nothing
				collection = Nothing
				' An empty collection, or any collection on an entity marked for deletion, is
				' stored as Nothing. After a round trip such a collection is therefore Nothing and
				' is rebuilt by the lazy getter.
				If Not _suppliermaterial Is Nothing AndAlso _suppliermaterial.Count>0 AndAlso me.MarkedForDeletion = False Then
					collection = _suppliermaterial
				End If
				info.AddValue("_suppliermaterial", collection)
				collection = Nothing
				If Not _materialCollectionViaSuppliermaterial Is Nothing AndAlso _materialCollectionViaSuppliermaterial.Count>0 AndAlso me.MarkedForDeletion = False Then
					collection = _materialCollectionViaSuppliermaterial
				End If
				info.AddValue("_materialCollectionViaSuppliermaterial", collection)
			End If
			' The base data is written after this entity's collections, whichever optimization
			' mode is active.
			MyBase.GetObjectData(info, context)
		End Sub
#End If

		''' <summary>Returns true if the original value for the field indicated through parameter fieldIndex equals null/nothing, false otherwise.<br/>
		''' Will always return false for fields which aren't mapped onto a physical field in the database (so fields with the ExcludedIncludedField
		''' state) as they don't have an original value.</summary>
		''' <param name="fieldIndex"> The fieldIndex.</param>
		''' <seealso cref="TestOriginalFieldValueForNull(SupplierFieldIndex)"/> 
		Public Function TestOriginalFieldValueForNull(ByVal fieldIndex As SupplierFieldIndex) As Boolean
			' The field is looked up by casting the SupplierFieldIndex value to the position in
			' Fields.
			Return Fields(CInt(fieldIndex)).IsNull
		End Function

		''' <summary>Returns true if the current value for the field indicated through parameter fieldIndex equals null/nothing, false otherwise.</summary>
		''' <param name="fieldIndex"> The fieldIndex.</param>
		''' <seealso cref="TestCurrentFieldValueForNull(SupplierFieldIndex)"/> 
		Public Function TestCurrentFieldValueForNull(ByVal fieldIndex As SupplierFieldIndex) As Boolean
			Return CheckIfCurrentFieldValueIsNull(CInt(fieldIndex))
		End Function


		''' <summary>Checks whether this instance is a subtype of the typeOfEntity specified.</summary>
		''' <param name="typeOfEntity">The type of the entity.</param>
		<EditorBrowsable(EditorBrowsableState.Never)> _
		Public Overrides Function CheckIfIsSubTypeOf(ByVal typeOfEntity As Integer) As Boolean
			' The integer is cast to EntityType and its enum name is compared with
			' "SupplierEntity" by the inheritance provider.
			return InheritanceInfoProviderSingleton.GetInstance().CheckIfIsSubTypeOf("SupplierEntity", CType(typeOfEntity, EntityType).ToString())
		End Function

		''' <summary>Returns a list with the EntityRelation objects for the self-service</summary>
		Public Overrides Function GetAllRelations() As List(Of IEntityRelation)
			Return New SupplierRelations().GetAllRelations()
		End Function

		''' <summary>Retrieves the related entities of type 'Suppliermaterials' and returns the relationinfo specification for that.</summary>
		''' <returns>RelationInfo specification for this relationship</returns>
		Public Overridable Function GetRelationInfoSuppliermaterial() As IRelationPredicateBucket
			Dim bucket As IRelationPredicateBucket = new RelationPredicateBucket()

			' All Suppliermaterial rows whose Supplier field equals this entity's Supplierid are
			' selected.
			bucket.PredicateExpression.Add(New FieldCompareValuePredicate(SuppliermaterialFields.Supplier, Nothing, ComparisonOperator.Equal, Supplierid))

			Return bucket
		End Function

		''' <summary>Retrieves the related entities of type 'Materials' and returns the relationinfo specification for that.</summary>
		''' <returns>RelationInfo specification for this relationship</returns>
		Public Overridable Function GetRelationInfoMaterialCollectionViaSuppliermaterial() As IRelationPredicateBucket
			Dim bucket As IRelationPredicateBucket = new RelationPredicateBucket()

			' The alias "Suppliermaterial_" connects the two relations. Changing it in only one
			' Add breaks the join to Material.
			bucket.Relations.Add(SupplierEntity.Relations.SuppliermaterialEntityUsingSupplier, "__SupplierEntity__", "Suppliermaterial_", JoinHint.None)
			bucket.Relations.Add(SuppliermaterialEntity.Relations.MaterialEntityUsingMaterial, "Suppliermaterial_", string.Empty, JoinHint.None)
			bucket.PredicateExpression.Add(new FieldCompareValuePredicate(SupplierFields.Supplierid, Nothing, ComparisonOperator.Equal, Supplierid, "__SupplierEntity__"))

			Return bucket
		End Function

		''' <summary>Returns a new IEntityFields object set with the right values for fields of type 'Supplier'.</summary>
		Protected Overrides Function CreateFields() As IEntityFields2
			Return EntityFieldsFactory.CreateEntityFieldsObject(EntityType.SupplierEntity)
		End Function

		''' <summary>Returns a new IEntityFactory object for the type of this particular entity.</summary>
		''' <remarks>Used in entity collections.</remarks>
		Protected Overrides Function CreateEntityFactory() As IEntityFactory2
			Return EntityFactoryCache2.GetEntityFactory(GetType(SupplierEntityFactory))
		End Function

		''' <summary>Adds the member collections to the collections queue (base first)</summary>
		''' <param name="collectionsQueue">The collections queue.</param>
		Protected Overrides Sub AddToMemberEntityCollectionsQueue(ByVal collectionsQueue As Queue(Of IEntityCollection2))
			' Enqueue order must be base first, then _suppliermaterial, then
			' _materialCollectionViaSuppliermaterial. GetFromMemberEntityCollectionsQueue and
			' CreateMemberEntityCollectionsQueue dequeue in exactly that order.
			MyBase.AddToMemberEntityCollectionsQueue(collectionsQueue)
			collectionsQueue.Enqueue(_suppliermaterial)
			collectionsQueue.Enqueue(_materialCollectionViaSuppliermaterial)
		End Sub

		''' <summary>Gets the member collections queue from the queue (base first)</summary>
		''' <param name="collectionsQueue">The collections queue.</param>
		Protected Overrides Sub GetFromMemberEntityCollectionsQueue(ByVal collectionsQueue As Queue(Of IEntityCollection2))
			MyBase.GetFromMemberEntityCollectionsQueue(collectionsQueue)
			' Each Dequeue takes the slot written by AddToMemberEntityCollectionsQueue. Reordering
			' these lines would cast a collection into the wrong field and fail.
			_suppliermaterial = CType(collectionsQueue.Dequeue(), EntityCollection(Of SuppliermaterialEntity))
			_materialCollectionViaSuppliermaterial = CType(collectionsQueue.Dequeue(), EntityCollection(Of MaterialEntity))
		End Sub

		''' <summary>Determines whether the entity has populated member collections</summary>
		''' <returns>true if the entity has populated member collections.</returns>
		Protected Overrides Function HasPopulatedMemberEntityCollections() As Boolean
			' This returns True as soon as either collection object exists, even an empty one,
			' because "populated" here means instantiated.
			If Not _suppliermaterial Is Nothing Then
				Return True
			End If
			If Not _materialCollectionViaSuppliermaterial Is Nothing Then
				Return True
			End If
			Return MyBase.HasPopulatedMemberEntityCollections()
		End Function

		''' <summary>Creates the member entity collections queue.</summary>
		''' <param name="collectionsQueue">The collections queue.</param>
		''' <param name="requiredQueue">The required queue.</param>
		Protected Overrides Sub CreateMemberEntityCollectionsQueue(ByVal collectionsQueue As Queue(Of IEntityCollection2), ByVal requiredQueue As Queue(Of Boolean))
			MyBase.CreateMemberEntityCollectionsQueue(collectionsQueue, requiredQueue)
			Dim toAdd As IEntityCollection2 = Nothing
			' One flag is dequeued per collection, in the same order as the other queue methods.
			' Nothing is enqueued when a collection is not required, which keeps later positions
			' aligned.
			If requiredQueue.Dequeue() Then
				toAdd = New EntityCollection(Of SuppliermaterialEntity)(EntityFactoryCache2.GetEntityFactory(GetType(SuppliermaterialEntityFactory)))
			Else
				toAdd = Nothing
			End If
			collectionsQueue.Enqueue(toAdd)
			If requiredQueue.Dequeue() Then
				toAdd = New EntityCollection(Of MaterialEntity)(EntityFactoryCache2.GetEntityFactory(GetType(MaterialEntityFactory)))
			Else
				toAdd = Nothing
			End If
			collectionsQueue.Enqueue(toAdd)
		End Sub

		''' <summary>Creates the ITypeDefaultValue instance used to provide default values for value types which aren't of type nullable(of T)</summary>
		Protected Overrides Function CreateTypeDefaultValueProvider() As ITypeDefaultValue
			Return New TypeDefaultValue()
		End Function

		''' <summary>Gets all related data objects, stored by name. The name is the field name mapped onto the relation for that particular data element.</summary>
		''' <returns>Dictionary with per name the related referenced data element, which can be an entity collection or an entity or null/Nothing</returns>
		Public Overrides Function GetRelatedData() As Dictionary(Of String, Object)
			' Dictionary.Add throws ArgumentException if the base class has already added either
			' key.
			Dim toReturn As Dictionary(Of String, Object) = MyBase.GetRelatedData()
			toReturn.Add("Suppliermaterial", _suppliermaterial)
			toReturn.Add("MaterialCollectionViaSuppliermaterial", _materialCollectionViaSuppliermaterial)
			Return toReturn
		End Function

		''' <summary>Adds the internals to the active context.</summary>
		Protected Overrides Sub AddInternalsToContext()
			' Only collections that already exist are attached to the context. A collection
			' created later through its getter is not attached here.
			If Not _suppliermaterial Is Nothing Then
				_suppliermaterial.ActiveContext = MyBase.ActiveContext
			End If
			If Not _materialCollectionViaSuppliermaterial Is Nothing Then
				_materialCollectionViaSuppliermaterial.ActiveContext = MyBase.ActiveContext
			End If
			' This entity's collections are attached before the base class's internals.
			MyBase.AddInternalsToContext()
		End Sub

		''' <summary>Initializes the class members</summary>
		Protected Overrides Sub InitClassMembers()
			MyBase.InitClassMembers()
			' Resetting to Nothing lets the getters create each collection on first use instead of
			' during construction.
			_suppliermaterial = Nothing
			_materialCollectionViaSuppliermaterial = Nothing
		End Sub

#Region "Custom Property Hashtable Setup"
		''' <summary>Initializes the hashtables for the entity type and entity field custom properties. </summary>
		Private Shared Sub SetupCustomPropertyHashtables()
			' Each field gets its own empty dictionary. Adding the same field name twice would
			' throw ArgumentException while the type initializes.
			_customProperties = New Dictionary(Of String, String)()
			_fieldsCustomProperties = New Dictionary(Of String, Dictionary(Of String, String))()
			Dim fieldHashtable As Dictionary(of String, String)

			fieldHashtable = New Dictionary(Of String, String)()
			_fieldsCustomProperties.Add("Companyname", fieldHashtable)
			fieldHashtable = New Dictionary(Of String, String)()
			_fieldsCustomProperties.Add("Supplierid", fieldHashtable)
		End Sub
#End Region

		''' <summary>Initializes the class with empty data, as if it is a new Entity.</summary>
		''' <param name="validator">The validator object for this SupplierEntity</param>
		''' <param name="fields">Fields of this entity</param>
		Protected Overrides Sub InitClassEmpty(ByVal validator As IValidator, ByVal fields As IEntityFields2)
			MyBase.InitClassEmpty(validator, fields)
		End Sub

		''' <summary>The relations object holding all relations of this entity with other entity classes.</summary>
		Public Shared Shadows ReadOnly Property Relations() As SupplierRelations
			Get
				' A new SupplierRelations is returned on every access.
				Return new SupplierRelations()
			End Get
		End Property

		''' <summary>The custom properties for this entity type.</summary>
		Public Shared Shadows ReadOnly Property CustomProperties() As Dictionary(Of String, String)
			Get
				Return _customProperties
			End Get
		End Property

		''' <summary>Creates a new PrefetchPathElement2 object which contains all the information to prefetch the related entities of type 'Suppliermaterial' for this entity.</summary>
		Public Shared ReadOnly Property PrefetchPathSuppliermaterial() As IPrefetchPathElement2
			Get
				' The name "Suppliermaterial" must equal the Case string in
				' SetRelatedEntityProperty so that fetched rows are added to this entity's
				' collection. The number 89 here matches LLBLGenProEntityTypeValue.
				Return New PrefetchPathElement2(New EntityCollection(Of SuppliermaterialEntity)(EntityFactoryCache2.GetEntityFactory(GetType(SuppliermaterialEntityFactory))), SupplierEntity.Relations.SuppliermaterialEntityUsingSupplier, CInt(AlneLio.RealEstate.Data.EntityType.SupplierEntity), CInt(AlneLio.RealEstate.Data.EntityType.SuppliermaterialEntity), 0, Nothing, Nothing, Nothing, Nothing, "Suppliermaterial", RelationType.OneToMany)
			End Get
		End Property

		''' <summary>Creates a new PrefetchPathElement2 object which contains all the information to prefetch the related entities of type 'Material' for this entity.</summary>
		Public Shared ReadOnly Property PrefetchPathMaterialCollectionViaSuppliermaterial() As IPrefetchPathElement2
			Get
				Dim intermediateRelation As IEntityRelation
				Dim relationCollection As IRelationCollection = New RelationCollection()
				intermediateRelation = SupplierEntity.Relations.SuppliermaterialEntityUsingSupplier
				' The intermediate relation's end alias "Suppliermaterial_" must match the alias
				' that both relations in relationCollection share, so the join chains Supplier to
				' Suppliermaterial to Material.
				intermediateRelation.SetAliases(String.Empty, "Suppliermaterial_")
				relationCollection.Add(SupplierEntity.Relations.SuppliermaterialEntityUsingSupplier, "__SupplierEntity__", "Suppliermaterial_", JoinHint.None)
				relationCollection.Add(SuppliermaterialEntity.Relations.MaterialEntityUsingMaterial, "Suppliermaterial_", String.Empty, JoinHint.None)
				' The name "MaterialCollectionViaSuppliermaterial" must equal the Case string in
				' SetRelatedEntityProperty, or fetched materials fall through to the base class.
				Return New PrefetchPathElement2(New EntityCollection(Of MaterialEntity)(EntityFactoryCache2.GetEntityFactory(GetType(MaterialEntityFactory))), intermediateRelation, CInt(AlneLio.RealEstate.Data.EntityType.SupplierEntity), CInt(AlneLio.RealEstate.Data.EntityType.MaterialEntity), 0, Nothing, Nothing, relationCollection, Nothing, "MaterialCollectionViaSuppliermaterial", RelationType.ManyToMany)
			End Get
		End Property

		''' <summary>The custom properties for the type of this entity instance.</summary>
		<Browsable(False), XmlIgnore()> _
		Public Overrides ReadOnly Property CustomPropertiesOfType() As Dictionary(Of String, String)
			Get
				Return SupplierEntity.CustomProperties
			End Get
		End Property

		''' <summary>The custom properties for the fields of this entity type. The returned Hashtable contains per fieldname a hashtable of name-value pairs. </summary>
		Public Shared Shadows ReadOnly Property FieldsCustomProperties() As Dictionary(Of String, Dictionary(Of String, String))
			Get
				Return _fieldsCustomProperties
			End Get
		End Property

		''' <summary>The custom properties for the fields of the type of this entity instance. The returned Hashtable contains per fieldname a hashtable of name-value pairs. </summary>
		<Browsable(False), XmlIgnore()> _
		Public Overrides ReadOnly Property FieldsCustomPropertiesOfType() As Dictionary(Of String, Dictionary(Of String, String))
			Get
				Return SupplierEntity.FieldsCustomProperties
			End Get
		End Property

		''' <summary>The Companyname property of the Entity Supplier</summary>
		Public Overridable Property Companyname() As System.String
			Get
				' Index 20 must match the same index used by the setter.
				Return CStr(GetValue(20, True))
			End Get
			Set(ByVal value As System.String)
				SetValue(20, value)
			End Set
		End Property

		''' <summary>The Supplierid property of the Entity Supplier</summary>
		Public Overridable Property Supplierid() As System.String
			Get
				' Index 21 must match the same index used by the setter. GetRelationInfo methods
				' filter on this value.
				Return CStr(GetValue(21, True))
			End Get
			Set(ByVal value As System.String)
				SetValue(21, value)
			End Set
		End Property

		''' <summary>Gets the EntityCollection with the related entities of type 'SuppliermaterialEntity' which are related to this entity via a relation of type '1:n'.</summary>
		<TypeContainedAttribute(GetType(SuppliermaterialEntity))> _
		Public Overridable ReadOnly Property Suppliermaterial() As EntityCollection(Of SuppliermaterialEntity)
			Get
				' The collection is created on first access. SetContainingEntityInfo ties it to
				' this entity under "Supplier_" before it is returned.
				If _suppliermaterial Is Nothing Then
					_suppliermaterial = New EntityCollection(Of SuppliermaterialEntity)(EntityFactoryCache2.GetEntityFactory(GetType(SuppliermaterialEntityFactory)))
					_suppliermaterial.SetContainingEntityInfo(Me, "Supplier_")
				End If
				Return _suppliermaterial
			End Get
		End Property

		''' <summary>Gets the EntityCollection with the related entities of type 'MaterialEntity' which are related to this entity via a relation of type 'm:n'.</summary>
		<TypeContainedAttribute(GetType(MaterialEntity))> _
		Public Overridable ReadOnly Property MaterialCollectionViaSuppliermaterial() As EntityCollection(Of MaterialEntity)
			Get
				' The m:n collection gets no containing-entity link and starts read-only.
				' SetRelatedEntityProperty is the only place in this class that adds to it.
				If _materialCollectionViaSuppliermaterial Is Nothing Then
					_materialCollectionViaSuppliermaterial = New EntityCollection(Of MaterialEntity)(EntityFactoryCache2.GetEntityFactory(GetType(MaterialEntityFactory)))
					_materialCollectionViaSuppliermaterial.IsReadOnly = True
				End If
				Return _materialCollectionViaSuppliermaterial
			End Get
		End Property

		''' <summary>Gets the type of the hierarchy this entity is in.</summary>
		<XmlIgnore(), Browsable(False)> _
		Protected Overrides ReadOnly Property LLBLGenProIsInHierarchyOfType() As InheritanceHierarchyType
			Get
				' Supplier is stored as a subtype of ContactEntity with its own table, which is
				' why MyBase handles the contact fields.
				Return InheritanceHierarchyType.TargetPerEntity
			End Get
		End Property

		''' <summary>Gets or sets a value indicating whether this entity is a subtype</summary>
		<XmlIgnore(), Browsable(False)> _
		Protected Overrides ReadOnly Property LLBLGenProIsSubType() As Boolean
			Get
				Return True
			End Get
		End Property

		''' <summary>Returns the EntityType enum value for this entity.</summary>
		<Browsable(False), XmlIgnore()> _
		Public Overrides ReadOnly Property LLBLGenProEntityTypeValue() As Integer
			Get
				' This value also appears as the first number in both prefetch path elements.
				Return 89
			End Get
		End Property

		''' <summary>Class which contains the names of all the members of this entity which are related entities or related entity collections.</summary>
		Public Shadows NotInheritable Class MemberNames
			''' <summary>
			''' These strings must equal the names used in the Select Case blocks and the prefetch
			''' paths, or lookups by name fail.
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
			Public Shared ReadOnly Repairbid As String = "Repairbid"
			Public Shared ReadOnly Residence As String = "Residence"
			Public Shared ReadOnly Suppliermaterial As String = "Suppliermaterial"
			Public Shared ReadOnly AreaCollectionViaContactlocations As String = "AreaCollectionViaContactlocations"
			Public Shared ReadOnly LetterscheduleCollectionViaLetterrecipient As String = "LetterscheduleCollectionViaLetterrecipient"
			Public Shared ReadOnly MaterialCollectionViaSuppliermaterial As String = "MaterialCollectionViaSuppliermaterial"
			Public Shared ReadOnly PropertyleadCollectionViaBuyeroffer As String = "PropertyleadCollectionViaBuyeroffer"
			Public Shared ReadOnly ReminderCollectionViaContactreminder As String = "ReminderCollectionViaContactreminder"
			Public Shared ReadOnly RepairCollectionViaRepairbid As String = "RepairCollectionViaRepairbid"

			''' <summary>
			''' The private constructor prevents instances, since only the shared fields are used.
			''' </summary>
			Private Sub New()
			End Sub
		End Class

		#Region "Custom Entity code"

		#End Region

	End Class
End Namespace
