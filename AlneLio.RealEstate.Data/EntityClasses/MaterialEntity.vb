Imports System.ComponentModel
Imports SD.LLBLGen.Pro.ORMSupportClasses
Imports AlneLio.RealEstate.Data.HelperClasses
Imports AlneLio.RealEstate.Data.FactoryClasses
Imports AlneLio.RealEstate.Data.RelationClasses

Namespace EntityClasses
	''' <summary>
	''' Entity class which represents the entity 'Material'.<br/><br/>
	''' 
	''' </summary>
	<Serializable()> _
	Partial Public Class MaterialEntity
		Inherits CommonEntityBase
    
#Region "Private Members"
		Private WithEvents _materialpicture As AlneLio.RealEstate.Data.HelperClasses.EntityCollection(Of MaterialpictureEntity)
		Private WithEvents _repairmaterial As AlneLio.RealEstate.Data.HelperClasses.EntityCollection(Of RepairmaterialEntity)
		Private WithEvents _suppliermaterial As AlneLio.RealEstate.Data.HelperClasses.EntityCollection(Of SuppliermaterialEntity)
		Private WithEvents _supplierCollectionViaSuppliermaterial As AlneLio.RealEstate.Data.HelperClasses.EntityCollection(Of SupplierEntity)
		Private Shared _customProperties As Dictionary(Of String, String)
		Private Shared _fieldsCustomProperties As Dictionary(Of String, Dictionary(Of String, String))
#End Region

        ''' <summary> Static CTor for setting up custom property hashtables. Is executed before the first instance of this entity class or derived classes is constructed. </summary>
		Shared Sub New()
			SetupCustomPropertyHashtables()
		End Sub

		''' <summary> CTor</summary>
		Public Sub New()
			MyBase.New("MaterialEntity")
			InitClassEmpty(Nothing, CreateFields())
		End Sub

		''' <summary> CTor</summary>
		Public Sub New(ByVal fields As IEntityFields2)
			MyBase.New("MaterialEntity")
			SetName("MaterialEntity")
			Me.InitClassEmpty(Nothing, fields)
		End Sub

		''' <summary> CTor</summary>
		Public Sub New(ByVal validator As IValidator)
			MyBase.New("MaterialEntity")
			InitClassEmpty(validator, CreateFields())
		End Sub

		''' <summary> CTor</summary>
		Public Sub New(ByVal materialid As System.String)
			MyBase.New("MaterialEntity")
			InitClassEmpty(Nothing, CreateFields())
			Me.Materialid = materialid
		End Sub

		''' <summary>Protected CTor for deserialization</summary>
		''' <param name="info"></param>
		''' <param name="context"></param>
        <EditorBrowsable(EditorBrowsableState.Never)> _
		Protected Sub New(ByVal info As System.Runtime.Serialization.SerializationInfo, ByVal context As System.Runtime.Serialization.StreamingContext)
			MyBase.New(info, context)
            If SerializationHelper.Optimization <> SerializationOptimization.Fast Then
                _materialpicture = CType(info.GetValue("_materialpicture", GetType(AlneLio.RealEstate.Data.HelperClasses.EntityCollection(Of MaterialpictureEntity))), AlneLio.RealEstate.Data.HelperClasses.EntityCollection(Of MaterialpictureEntity))
                _repairmaterial = CType(info.GetValue("_repairmaterial", GetType(AlneLio.RealEstate.Data.HelperClasses.EntityCollection(Of RepairmaterialEntity))), AlneLio.RealEstate.Data.HelperClasses.EntityCollection(Of RepairmaterialEntity))
                _suppliermaterial = CType(info.GetValue("_suppliermaterial", GetType(AlneLio.RealEstate.Data.HelperClasses.EntityCollection(Of SuppliermaterialEntity))), AlneLio.RealEstate.Data.HelperClasses.EntityCollection(Of SuppliermaterialEntity))
                _supplierCollectionViaSuppliermaterial = CType(info.GetValue("_supplierCollectionViaSuppliermaterial", GetType(AlneLio.RealEstate.Data.HelperClasses.EntityCollection(Of SupplierEntity))), AlneLio.RealEstate.Data.HelperClasses.EntityCollection(Of SupplierEntity))
                Me.FixupDeserialization(FieldInfoProviderSingleton.GetInstance())
            End If
		End Sub

#Region "OnDeserialization"
        <EditorBrowsable(EditorBrowsableState.Never)> _
		Public Overrides Sub SetRelatedEntityProperty(ByVal propertyName As String, ByVal entity As IEntity2)
			Select Case propertyName
				Case "Materialpicture"
					Me.Materialpicture.Add(DirectCast(entity, MaterialpictureEntity))
				Case "Repairmaterial"
					Me.Repairmaterial.Add(DirectCast(entity, RepairmaterialEntity))
				Case "Suppliermaterial"
					Me.Suppliermaterial.Add(DirectCast(entity, SuppliermaterialEntity))
				Case "SupplierCollectionViaSuppliermaterial"
					Me.SupplierCollectionViaSuppliermaterial.IsReadOnly = False
					Me.SupplierCollectionViaSuppliermaterial.Add(DirectCast(entity, SupplierEntity))
					Me.SupplierCollectionViaSuppliermaterial.IsReadOnly = True
				Case Else
					Exit Select
			End Select
		End Sub

		''' <summary> Checks if the relation mapped by the property with the name specified has one or more 1:1 relations specified.</summary>
        <EditorBrowsable(EditorBrowsableState.Never)> _
		Protected Overrides Function CheckOneWayRelations(ByVal propertyName As String) As Boolean
			Dim numberOfOneWayRelations As Integer = 0
			Select Case propertyName
				Case Nothing
					Return (numberOfOneWayRelations > 0) Or MyBase.CheckOneWayRelations(Nothing)
				Case Else
				Return MyBase.CheckOneWayRelations(propertyName)
			End Select
		End Function

		''' <summary>Sets the related entity property to the entity specified. If the property is a collection, it will add the entity specified to that collection.</summary>
        <EditorBrowsable(EditorBrowsableState.Never)> _
		Public Overrides Sub SetRelatedEntity(ByVal relatedEntity As IEntity2, ByVal fieldName As String)
			Select Case fieldName
				Case "Materialpicture"
					Me.Materialpicture.Add(DirectCast(relatedEntity, MaterialpictureEntity))
					Me.OnRelatedEntitySet(relatedEntity, fieldName)
				Case "Repairmaterial"
					Me.Repairmaterial.Add(DirectCast(relatedEntity, RepairmaterialEntity))
					Me.OnRelatedEntitySet(relatedEntity, fieldName)
				Case "Suppliermaterial"
					Me.Suppliermaterial.Add(DirectCast(relatedEntity, SuppliermaterialEntity))
					Me.OnRelatedEntitySet(relatedEntity, fieldName)
				Case Else
		End Select
		End Sub

		''' <summary>Unsets the related entity property with the name specified, if it's mapped as a single entity, otherwise it will try to remove the RelatedEntity from the collection mapped by the property specified with fieldName</summary>
        <EditorBrowsable(EditorBrowsableState.Never)> _
		Public Overrides Sub UnsetRelatedEntity(ByVal relatedEntity As IEntity2, ByVal fieldName As String, ByVal signalRelatedEntityManyToOne As Boolean)
			Select Case fieldName
				Case "Materialpicture"
					Me.PerformRelatedEntityRemoval(Me.Materialpicture, relatedEntity, signalRelatedEntityManyToOne)
					Me.OnRelatedEntityUnset(relatedEntity, fieldName)
				Case "Repairmaterial"
					Me.PerformRelatedEntityRemoval(Me.Repairmaterial, relatedEntity, signalRelatedEntityManyToOne)
					Me.OnRelatedEntityUnset(relatedEntity, fieldName)
				Case "Suppliermaterial"
					Me.PerformRelatedEntityRemoval(Me.Suppliermaterial, relatedEntity, signalRelatedEntityManyToOne)
					Me.OnRelatedEntityUnset(relatedEntity, fieldName)
				Case Else
		End Select
		End Sub

		''' <summary>Gets a list of all entity references to other Entities using a depending relation.</summary>
		Public Overrides Function GetDependingRelatedEntities() As List(Of IEntity2)
			Dim toReturn As New List(Of IEntity2)()
			Return toReturn
		End Function

		''' <summary>Gets a list of all entity references to other Entities using an independent relation.</summary>
		Public Overrides Function GetDependentRelatedEntities() As List(Of IEntity2)
			Dim toReturn As New List(Of IEntity2)()
			Return toReturn
		End Function

		''' <summary>Returns a list of all member variables which represent collections of related entities.</summary>
		Public Overrides Function GetMemberEntityCollections() as List(Of IEntityCollection2)
			Dim toReturn As New List(Of IEntityCollection2)()
			toReturn.Add(Me.Materialpicture)
			toReturn.Add(Me.Repairmaterial)
			toReturn.Add(Me.Suppliermaterial)
			Return toReturn
		End Function

        ''' <summary>Required for binary serialization support (so no events are serialized). Calls GetObjectData of parent.</summary>
        Public Overrides Sub GetObjectData(ByVal info As System.Runtime.Serialization.SerializationInfo, ByVal context As System.Runtime.Serialization.StreamingContext)
            If SerializationHelper.Optimization <> SerializationOptimization.Fast Then
                Dim collectionToSerialize As IEntityCollection2 = Nothing
                collectionToSerialize = Nothing
                If Not Me._materialpicture Is Nothing AndAlso Me._materialpicture.Count > 0 AndAlso Not Me.MarkedForDeletion Then
                    collectionToSerialize = Me._materialpicture
                End If
                info.AddValue("_materialpicture", collectionToSerialize)
                collectionToSerialize = Nothing
                If Not Me._repairmaterial Is Nothing AndAlso Me._repairmaterial.Count > 0 AndAlso Not Me.MarkedForDeletion Then
                    collectionToSerialize = Me._repairmaterial
                End If
                info.AddValue("_repairmaterial", collectionToSerialize)
                collectionToSerialize = Nothing
                If Not Me._suppliermaterial Is Nothing AndAlso Me._suppliermaterial.Count > 0 AndAlso Not Me.MarkedForDeletion Then
                    collectionToSerialize = Me._suppliermaterial
                End If
                info.AddValue("_suppliermaterial", collectionToSerialize)
                collectionToSerialize = Nothing
                If Not Me._supplierCollectionViaSuppliermaterial Is Nothing AndAlso Me._supplierCollectionViaSuppliermaterial.Count > 0 AndAlso Not Me.MarkedForDeletion Then
                    collectionToSerialize = Me._supplierCollectionViaSuppliermaterial
                End If
                info.AddValue("_supplierCollectionViaSuppliermaterial", collectionToSerialize)
            End If
            MyBase.GetObjectData(info, context)
        End Sub

#End Region

        ''' <summary>Will test the original value of the field indicated by the passed in index to see if it IsNull.</summary>
        Public Function TestOriginalFieldValueForNull(ByVal fieldIndex As MaterialFieldIndex) As Boolean
            Return Me.Fields(CInt(fieldIndex)).IsNull
        End Function

        ''' <summary>Will test the current value of the field indicated by the passed in index to see if it IsNull.</summary>
        Public Function TestCurrentFieldValueForNull(ByVal fieldIndex As MaterialFieldIndex) As Boolean
            Return MyBase.CheckIfCurrentFieldValueIsNull(CInt(fieldIndex))
        End Function

		''' <summary>Gets a list of all the EntityRelation objects the type of this instance has.</summary>
		Public Overrides Function GetAllRelations() As List(Of IEntityRelation)
			Return New MaterialRelations().GetAllRelations()
		End Function

		''' <summary>Returns a new IRelationPredicateBucket object which contains all the filter elements required to fetch the related entities of type 'Materialpicture'</summary>
		Public Overridable Function GetRelationInfoMaterialpicture() As IRelationPredicateBucket
			Dim bucket As IRelationPredicateBucket = New RelationPredicateBucket()
			bucket.PredicateExpression.Add(MaterialpictureFields.Material = Materialid)
			Return bucket
		End Function

		''' <summary>Returns a new IRelationPredicateBucket object which contains all the filter elements required to fetch the related entities of type 'Repairmaterial'</summary>
		Public Overridable Function GetRelationInfoRepairmaterial() As IRelationPredicateBucket
			Dim bucket As IRelationPredicateBucket = New RelationPredicateBucket()
			bucket.PredicateExpression.Add(RepairmaterialFields.Material = Materialid)
			Return bucket
		End Function

		''' <summary>Returns a new IRelationPredicateBucket object which contains all the filter elements required to fetch the related entities of type 'Suppliermaterial'</summary>
		Public Overridable Function GetRelationInfoSuppliermaterial() As IRelationPredicateBucket
			Dim bucket As IRelationPredicateBucket = New RelationPredicateBucket()
			bucket.PredicateExpression.Add(SuppliermaterialFields.Material = Materialid)
			Return bucket
		End Function

		''' <summary>Returns a new IRelationPredicateBucket object which contains all the filter elements required to fetch the related entities of type 'Supplier'</summary>
		Public Overridable Function GetRelationInfoSupplierCollectionViaSuppliermaterial() As IRelationPredicateBucket
			Dim bucket As IRelationPredicateBucket = new RelationPredicateBucket()
			bucket.Relations.Add(Relations.SuppliermaterialEntityUsingMaterial, "__MaterialEntity__", "Suppliermaterial_", JoinHint.None)
			bucket.Relations.Add(SuppliermaterialEntity.Relations.SupplierEntityUsingSupplier, "Suppliermaterial_", String.Empty, JoinHint.None)
			bucket.PredicateExpression.Add(MaterialFields.Materialid = Materialid)
			Return bucket
		End Function

		''' <summary>Creates the fields object for this entity.</summary>
		Protected Overridable Function CreateFields() As IEntityFields2
			Return EntityFieldsFactory.CreateEntityFieldsObject(EntityType.MaterialEntity)
		End Function

		''' <summary>Creates the entity factory for this type.</summary>
		Protected Overrides Function CreateEntityFactory() As IEntityFactory2
			Return EntityFactoryCache2.GetEntityFactory(GetType(MaterialEntityFactory))
		End Function

		''' <summary>Adds the member collections to the collections queue (base first)</summary>
		Protected Overrides Sub AddToMemberEntityCollectionsQueue(ByVal collectionsQueue As Queue(Of IEntityCollection2))
			MyBase.AddToMemberEntityCollectionsQueue(collectionsQueue)
			collectionsQueue.Enqueue(_materialpicture)
			collectionsQueue.Enqueue(_repairmaterial)
			collectionsQueue.Enqueue(_suppliermaterial)
			collectionsQueue.Enqueue(_supplierCollectionViaSuppliermaterial)
		End Sub

		''' <summary>Gets the member collections queue from the queue (base first)</summary>
		Protected Overrides Sub GetFromMemberEntityCollectionsQueue(ByVal collectionsQueue As Queue(Of IEntityCollection2))
			MyBase.GetFromMemberEntityCollectionsQueue(collectionsQueue)
			_materialpicture = DirectCast(collectionsQueue.Dequeue(), AlneLio.RealEstate.Data.HelperClasses.EntityCollection(Of MaterialpictureEntity))
			_repairmaterial = DirectCast(collectionsQueue.Dequeue(), AlneLio.RealEstate.Data.HelperClasses.EntityCollection(Of RepairmaterialEntity))
			_suppliermaterial = DirectCast(collectionsQueue.Dequeue(), AlneLio.RealEstate.Data.HelperClasses.EntityCollection(Of SuppliermaterialEntity))
			_supplierCollectionViaSuppliermaterial = DirectCast(collectionsQueue.Dequeue(), AlneLio.RealEstate.Data.HelperClasses.EntityCollection(Of SupplierEntity))
		End Sub

		''' <summary>Determines whether the entity has populated member collections</summary>
		Protected Overrides Function HasPopulatedMemberEntityCollections() As Boolean
			If Not _materialpicture Is Nothing Then
				Return True
			End If
			If Not _repairmaterial Is Nothing Then
				Return True
			End If
			If Not _suppliermaterial Is Nothing Then
				Return True
			End If
			If Not _supplierCollectionViaSuppliermaterial Is Nothing Then
				Return True
			End If
			Return MyBase.HasPopulatedMemberEntityCollections()
		End Function

		''' <summary>Creates the member entity collections queue.</summary>
		Protected Overrides Sub CreateMemberEntityCollectionsQueue(ByVal collectionsQueue As Queue(Of IEntityCollection2), ByVal requiredQueue As Queue(Of Boolean))
			MyBase.CreateMemberEntityCollectionsQueue(collectionsQueue, requiredQueue)
			Dim toAdd As IEntityCollection2 = Nothing
			If requiredQueue.Dequeue() Then
				toAdd = New AlneLio.RealEstate.Data.HelperClasses.EntityCollection(Of MaterialpictureEntity)(EntityFactoryCache2.GetEntityFactory(GetType(MaterialpictureEntityFactory)))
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
				toAdd = New AlneLio.RealEstate.Data.HelperClasses.EntityCollection(Of SuppliermaterialEntity)(EntityFactoryCache2.GetEntityFactory(GetType(SuppliermaterialEntityFactory)))
			Else
				toAdd = Nothing
			End If
			collectionsQueue.Enqueue(toAdd)
			If requiredQueue.Dequeue() Then
				toAdd = New AlneLio.RealEstate.Data.HelperClasses.EntityCollection(Of SupplierEntity)(EntityFactoryCache2.GetEntityFactory(GetType(SupplierEntityFactory)))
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
			Dim toReturn As New Dictionary(Of String, Object)()
			toReturn.Add("Materialpicture", _materialpicture)
			toReturn.Add("Repairmaterial", _repairmaterial)
			toReturn.Add("Suppliermaterial", _suppliermaterial)
			toReturn.Add("SupplierCollectionViaSuppliermaterial", _supplierCollectionViaSuppliermaterial)
			Return toReturn
		End Function

		''' <summary>Adds the internals to the active context.</summary>
		Protected Overrides Sub AddInternalsToContext()
			If Not _materialpicture Is Nothing Then
				_materialpicture.ActiveContext = MyBase.ActiveContext
			End If
			If Not _repairmaterial Is Nothing Then
				_repairmaterial.ActiveContext = MyBase.ActiveContext
			End If
			If Not _suppliermaterial Is Nothing Then
				_suppliermaterial.ActiveContext = MyBase.ActiveContext
			End If
			If Not _supplierCollectionViaSuppliermaterial Is Nothing Then
				_supplierCollectionViaSuppliermaterial.ActiveContext = MyBase.ActiveContext
			End If
		End Sub

		''' <summary>Initializes the class members</summary>
		Protected Overridable Sub InitClassMembers()
			_materialpicture = Nothing
			_repairmaterial = Nothing
			_suppliermaterial = Nothing
			_supplierCollectionViaSuppliermaterial = Nothing
			PerformDependencyInjection()
			OnInitClassMembersComplete()
		End Sub

#Region "Custom Property Hashtable Setup"
        ''' <summary> Initializes the hashtables for the entity type and entity field custom properties. </summary>
		Private Shared Sub SetupCustomPropertyHashtables()
			_customProperties = New Dictionary(Of String, String)()
			_fieldsCustomProperties = New Dictionary(Of String, Dictionary(Of String, String))()
			Dim fieldHashtable as Dictionary(Of String, String) = Nothing
			fieldHashtable = New Dictionary(Of String, String)()
			_fieldsCustomProperties.Add("Materialid", fieldHashtable)
			fieldHashtable = New Dictionary(Of String, String)()
			_fieldsCustomProperties.Add("Costperunit", fieldHashtable)
			fieldHashtable = New Dictionary(Of String, String)()
			_fieldsCustomProperties.Add("Modelnumber", fieldHashtable)
			fieldHashtable = New Dictionary(Of String, String)()
			_fieldsCustomProperties.Add("Upc", fieldHashtable)
			fieldHashtable = New Dictionary(Of String, String)()
			_fieldsCustomProperties.Add("Specification", fieldHashtable)
			fieldHashtable = New Dictionary(Of String, String)()
			_fieldsCustomProperties.Add("Description", fieldHashtable)
			fieldHashtable = New Dictionary(Of String, String)()
			_fieldsCustomProperties.Add("Name", fieldHashtable)
			fieldHashtable = New Dictionary(Of String, String)()
			_fieldsCustomProperties.Add("Createtimestamp", fieldHashtable)
			fieldHashtable = New Dictionary(Of String, String)()
			_fieldsCustomProperties.Add("Updatetimestamp", fieldHashtable)
			fieldHashtable = New Dictionary(Of String, String)()
			_fieldsCustomProperties.Add("Createuser", fieldHashtable)
			fieldHashtable = New Dictionary(Of String, String)()
			_fieldsCustomProperties.Add("Updateuser", fieldHashtable)
			fieldHashtable = New Dictionary(Of String, String)()
			_fieldsCustomProperties.Add("Category", fieldHashtable)
		End Sub
#End Region

		''' <summary> Initializes the class with empty data, as if it is a new Entity.</summary>
		''' <param name="validator">The validator object for this MaterialEntity</param>
		''' <param name="fields">Fields of this entity</param>
		Protected Overridable Sub InitClassEmpty(ByVal validator As IValidator, ByVal fields As IEntityFields2)
			OnInitializing()
			MyBase.Fields = fields
			MyBase.IsNew = True
			MyBase.Validator = validator
			InitClassMembers()
			If fields.State = EntityState.[New] Then
				Materialid = Guid.NewGuid().ToString()
				Createtimestamp = DateTime.Now
			End If
			OnInitialized()
		End Sub

#Region "Class Property Declarations"
		''' <summary> The relations object holding all relations of this entity with other entity classes.</summary>
		Public Shared ReadOnly Property Relations() As MaterialRelations
			Get
				Return New MaterialRelations()
			End Get
		End Property

		''' <summary> The custom properties for this entity type.</summary>
		Public Shared ReadOnly Property CustomProperties() As Dictionary(Of String, String)
			Get
				Return _customProperties
			End Get
		End Property

		''' <summary> Creates a new PrefetchPathElement2 object which contains all the information to prefetch the related entities of type 'Materialpicture' for this entity.</summary>
		Public Shared ReadOnly Property PrefetchPathMaterialpicture() As IPrefetchPathElement2
			Get
				Return New PrefetchPathElement2(New AlneLio.RealEstate.Data.HelperClasses.EntityCollection(Of MaterialpictureEntity)(EntityFactoryCache2.GetEntityFactory(GetType(MaterialpictureEntityFactory))), Relations.MaterialpictureEntityUsingMaterial, CInt(AlneLio.RealEstate.Data.EntityType.MaterialEntity), CInt(AlneLio.RealEstate.Data.EntityType.MaterialpictureEntity), 0, Nothing, Nothing, Nothing, Nothing, "Materialpicture", RelationType.OneToMany)
			End Get
		End Property

		''' <summary> Creates a new PrefetchPathElement2 object which contains all the information to prefetch the related entities of type 'Repairmaterial' for this entity.</summary>
		Public Shared ReadOnly Property PrefetchPathRepairmaterial() As IPrefetchPathElement2
			Get
				Return New PrefetchPathElement2(New AlneLio.RealEstate.Data.HelperClasses.EntityCollection(Of RepairmaterialEntity)(EntityFactoryCache2.GetEntityFactory(GetType(RepairmaterialEntityFactory))), Relations.RepairmaterialEntityUsingMaterial, CInt(AlneLio.RealEstate.Data.EntityType.MaterialEntity), CInt(AlneLio.RealEstate.Data.EntityType.RepairmaterialEntity), 0, Nothing, Nothing, Nothing, Nothing, "Repairmaterial", RelationType.OneToMany)
			End Get
		End Property

		''' <summary> Creates a new PrefetchPathElement2 object which contains all the information to prefetch the related entities of type 'Suppliermaterial' for this entity.</summary>
		Public Shared ReadOnly Property PrefetchPathSuppliermaterial() As IPrefetchPathElement2
			Get
				Return New PrefetchPathElement2(New AlneLio.RealEstate.Data.HelperClasses.EntityCollection(Of SuppliermaterialEntity)(EntityFactoryCache2.GetEntityFactory(GetType(SuppliermaterialEntityFactory))), Relations.SuppliermaterialEntityUsingMaterial, CInt(AlneLio.RealEstate.Data.EntityType.MaterialEntity), CInt(AlneLio.RealEstate.Data.EntityType.SuppliermaterialEntity), 0, Nothing, Nothing, Nothing, Nothing, "Suppliermaterial", RelationType.OneToMany)
			End Get
		End Property

		''' <summary> Creates a new PrefetchPathElement2 object which contains all the information to prefetch the related entities of type 'Supplier' for this entity.</summary>
		Public Shared ReadOnly Property PrefetchPathSupplierCollectionViaSuppliermaterial() As IPrefetchPathElement2
			Get
				Dim intermediateRelation As IEntityRelation
				Dim relationsToAdd As IRelationCollection = New RelationCollection()
				intermediateRelation = Relations.SuppliermaterialEntityUsingMaterial
				intermediateRelation.SetAliases(String.Empty, "Suppliermaterial_")
				relationsToAdd.Add(Relations.SuppliermaterialEntityUsingMaterial, "__MaterialEntity__", "Suppliermaterial_", JoinHint.None)
				relationsToAdd.Add(SuppliermaterialEntity.Relations.SupplierEntityUsingSupplier, "Suppliermaterial_", String.Empty, JoinHint.None)
				Return New PrefetchPathElement2(New AlneLio.RealEstate.Data.HelperClasses.EntityCollection(Of SupplierEntity)(EntityFactoryCache2.GetEntityFactory(GetType(SupplierEntityFactory))), intermediateRelation, CInt(AlneLio.RealEstate.Data.EntityType.MaterialEntity), CInt(AlneLio.RealEstate.Data.EntityType.SupplierEntity), 0, Nothing, Nothing, relationsToAdd, Nothing, "SupplierCollectionViaSuppliermaterial", RelationType.ManyToMany)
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

		''' <summary> The Materialid property of the Entity Material</summary>
		Public Overridable Property Materialid() As System.String
			Get
				Return CStr(GetValue(0, True))
			End Get
			Set(ByVal value As System.String)
				SetValue(0, value)
			End Set
		End Property

		''' <summary> The Costperunit property of the Entity Material</summary>
		Public Overridable Property Costperunit() As System.Decimal
			Get
				Return CDec(GetValue(1, True))
			End Get
			Set(ByVal value As System.Decimal)
				SetValue(1, value)
			End Set
		End Property

		''' <summary> The Modelnumber property of the Entity Material</summary>
		Public Overridable Property Modelnumber() As System.String
			Get
				Return CStr(GetValue(2, True))
			End Get
			Set(ByVal value As System.String)
				SetValue(2, value)
			End Set
		End Property

		''' <summary> The Upc property of the Entity Material</summary>
		Public Overridable Property Upc() As System.String
			Get
				Return CStr(GetValue(3, True))
			End Get
			Set(ByVal value As System.String)
				SetValue(3, value)
			End Set
		End Property

		''' <summary> The Specification property of the Entity Material</summary>
		Public Overridable Property Specification() As System.String
			Get
				Return CStr(GetValue(4, True))
			End Get
			Set(ByVal value As System.String)
				SetValue(4, value)
			End Set
		End Property

		''' <summary> The Description property of the Entity Material</summary>
		Public Overridable Property Description() As System.String
			Get
				Return CStr(GetValue(5, True))
			End Get
			Set(ByVal value As System.String)
				SetValue(5, value)
			End Set
		End Property

		''' <summary> The Name property of the Entity Material</summary>
		Public Overridable Property Name() As System.String
			Get
				Return CStr(GetValue(6, True))
			End Get
			Set(ByVal value As System.String)
				SetValue(6, value)
			End Set
		End Property

		''' <summary> The Createtimestamp property of the Entity Material</summary>
		Public Overridable Property Createtimestamp() As System.DateTime
			Get
				Return CDate(GetValue(7, True))
			End Get
			Set(ByVal value As System.DateTime)
				SetValue(7, value)
			End Set
		End Property

		''' <summary> The Updatetimestamp property of the Entity Material</summary>
		Public Overridable Property Updatetimestamp() As System.DateTime
			Get
				Return CDate(GetValue(8, True))
			End Get
			Set(ByVal value As System.DateTime)
				SetValue(8, value)
			End Set
		End Property

		''' <summary> The Createuser property of the Entity Material</summary>
		Public Overridable Property Createuser() As System.String
			Get
				Return CStr(GetValue(9, True))
			End Get
			Set(ByVal value As System.String)
				SetValue(9, value)
			End Set
		End Property

		''' <summary> The Updateuser property of the Entity Material</summary>
		Public Overridable Property Updateuser() As System.String
			Get
				Return CStr(GetValue(10, True))
			End Get
			Set(ByVal value As System.String)
				SetValue(10, value)
			End Set
		End Property

		''' <summary> The Category property of the Entity Material</summary>
		Public Overridable Property Category() As System.String
			Get
				Return CStr(GetValue(11, True))
			End Get
			Set(ByVal value As System.String)
				SetValue(11, value)
			End Set
		End Property

		''' <summary> Gets the EntityCollection with the related entities of type 'MaterialpictureEntity' which are related to this entity via a relation of type '1:n'.</summary>
		<TypeContainedAttribute(GetType(MaterialpictureEntity))> _
		Public Overridable ReadOnly Property Materialpicture() As AlneLio.RealEstate.Data.HelperClasses.EntityCollection(Of MaterialpictureEntity)
			Get
				If _materialpicture Is Nothing Then
					_materialpicture = New AlneLio.RealEstate.Data.HelperClasses.EntityCollection(Of MaterialpictureEntity)(EntityFactoryCache2.GetEntityFactory(GetType(MaterialpictureEntityFactory)))
					_materialpicture.SetContainingEntityInfo(Me, "Material_")
				End If
				Return _materialpicture
			End Get
		End Property

		''' <summary> Gets the EntityCollection with the related entities of type 'RepairmaterialEntity' which are related to this entity via a relation of type '1:n'.</summary>
		<TypeContainedAttribute(GetType(RepairmaterialEntity))> _
		Public Overridable ReadOnly Property Repairmaterial() As AlneLio.RealEstate.Data.HelperClasses.EntityCollection(Of RepairmaterialEntity)
			Get
				If _repairmaterial Is Nothing Then
					_repairmaterial = New AlneLio.RealEstate.Data.HelperClasses.EntityCollection(Of RepairmaterialEntity)(EntityFactoryCache2.GetEntityFactory(GetType(RepairmaterialEntityFactory)))
					_repairmaterial.SetContainingEntityInfo(Me, "Material_")
				End If
				Return _repairmaterial
			End Get
		End Property

		''' <summary> Gets the EntityCollection with the related entities of type 'SuppliermaterialEntity' which are related to this entity via a relation of type '1:n'.</summary>
		<TypeContainedAttribute(GetType(SuppliermaterialEntity))> _
		Public Overridable ReadOnly Property Suppliermaterial() As AlneLio.RealEstate.Data.HelperClasses.EntityCollection(Of SuppliermaterialEntity)
			Get
				If _suppliermaterial Is Nothing Then
					_suppliermaterial = New AlneLio.RealEstate.Data.HelperClasses.EntityCollection(Of SuppliermaterialEntity)(EntityFactoryCache2.GetEntityFactory(GetType(SuppliermaterialEntityFactory)))
					_suppliermaterial.SetContainingEntityInfo(Me, "Material_")
				End If
				Return _suppliermaterial
			End Get
		End Property

		''' <summary> Gets the EntityCollection with the related entities of type 'SupplierEntity' which are related to this entity via a relation of type 'm:n'.</summary>
		<TypeContainedAttribute(GetType(SupplierEntity))> _
		Public Overridable ReadOnly Property SupplierCollectionViaSuppliermaterial() As AlneLio.RealEstate.Data.HelperClasses.EntityCollection(Of SupplierEntity)
			Get
				If _supplierCollectionViaSuppliermaterial Is Nothing Then
					_supplierCollectionViaSuppliermaterial = New AlneLio.RealEstate.Data.HelperClasses.EntityCollection(Of SupplierEntity)(EntityFactoryCache2.GetEntityFactory(GetType(SupplierEntityFactory)))
					_supplierCollectionViaSuppliermaterial.IsReadOnly = True
				End If
				Return _supplierCollectionViaSuppliermaterial
			End Get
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
				Return 47
			End Get
		End Property
#End Region

		''' <summary>The names of the members which map related entities.</summary>
		Public NotInheritable Class MemberNames
			Public Shared ReadOnly Materialpicture As String = "Materialpicture"
			Public Shared ReadOnly Repairmaterial As String = "Repairmaterial"
			Public Shared ReadOnly Suppliermaterial As String = "Suppliermaterial"
			Public Shared ReadOnly SupplierCollectionViaSuppliermaterial As String = "SupplierCollectionViaSuppliermaterial"

			Private Sub New()
			End Sub
		End Class

#Region "Included Code"

#End Region

    End Class
End Namespace
