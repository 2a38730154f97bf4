Imports System.ComponentModel
Imports System.Xml.Serialization
Imports System.Runtime.Serialization

Imports SD.LLBLGen.Pro.ORMSupportClasses
Imports AlneLio.RealEstate.Data.FactoryClasses
Imports AlneLio.RealEstate.Data.RelationClasses
Imports AlneLio.RealEstate.Data.HelperClasses

Namespace EntityClasses
	''' <summary>Entity class which represents the entity 'Propertybuyer'.<br/><br/></summary>
	<Serializable()> _
	Public Class PropertybuyerEntity
		Inherits CommonEntityBase

#Region "Class Member Declarations"
		''' <summary>
		''' WithEvents lets the deserialization constructor attach AfterSave handlers to whichever
		''' entity is assigned here.
		''' </summary>
		Private WithEvents _buyer_ As BuyerEntity
		Private WithEvents _property_ As PropertyEntity

		''' <summary>
		''' Filled once by the shared constructor and shared by all instances. The properties return
		''' these dictionaries directly, so a change made by one caller is seen by every instance.
		''' </summary>
		Private Shared _customProperties As Dictionary(Of String, String)
		Private Shared _fieldsCustomProperties As Dictionary(Of String, Dictionary(Of String, String))
#End Region

		''' <summary> Static CTor for setting up custom property hashtables. Is executed before the first instance of this entity class or derived classes is constructed. </summary>
		Shared Sub New()
			SetupCustomPropertyHashtables()
		End Sub

		''' <summary> CTor</summary>
		Public Sub New()
			MyBase.New("PropertybuyerEntity")
			Me.InitClassEmpty(Nothing, Me.CreateFields())
		End Sub

		''' <summary> CTor which also invokes that this entity is a new entity, not yet saved in the persistent storage.</summary>
		''' <param name="fields">Fields object to read values from</param>
		Public Sub New(ByVal fields As IEntityFields2)
			MyBase.New("PropertybuyerEntity")
			' Only this constructor calls SetName explicitly; the others pass the name through
			' MyBase.New alone.
			Me.SetName("PropertybuyerEntity")
			Me.InitClassEmpty(Nothing, fields)
		End Sub

		''' <summary> CTor which also invokes that this entity is a new entity, not yet saved in the persistent storage.</summary>
		''' <param name="validator">The validator object for this PropertybuyerEntity</param>
		Public Sub New(ByVal validator As IValidator)
			MyBase.New("PropertybuyerEntity")
			Me.InitClassEmpty(validator, Me.CreateFields())
		End Sub

		''' <summary> CTor for PK fields</summary> 
		Public Sub New(ByVal buyer As System.String, ByVal propertyLead As System.String)
			MyBase.New("PropertybuyerEntity")
			Me.InitClassEmpty(Nothing, Me.CreateFields())
			' The key values are set after InitClassEmpty, because SetValue needs the fields
			' object. The entity still counts as new (IsNew is True), so saving it inserts a row
			' for this Buyer and PropertyLead pair.
			Me.Buyer = buyer
			Me.PropertyLead = propertyLead
		End Sub

		''' <summary> CTor for PK fields, setting up this entity for a new entity</summary>
		''' <param name="validator">The validator object for this PropertybuyerEntity</param>
		Public Sub New(ByVal buyer As System.String, ByVal propertyLead As System.String, ByVal validator As IValidator)
			MyBase.New("PropertybuyerEntity")
			Me.InitClassEmpty(validator, Me.CreateFields())
			Me.Buyer = buyer
			Me.PropertyLead = propertyLead
		End Sub

		''' <summary> Protected CTor for deserialization</summary>
		''' <param name="info">The serialization info object which is used to de-serialize.</param>
		''' <param name="context">The streaming context used during de-serialization.</param>
		<EditorBrowsable(EditorBrowsableState.Never)> _
		Protected Sub New(ByVal info As SerializationInfo, ByVal context As StreamingContext)
			MyBase.New(info, context)

			' Fast mode stores the related entities inside the base payload, so nothing below is
			' read. This check must stay in step with the Fast branch in GetObjectData, or the
			' keys read next will not exist in the stream.
			If SerializationHelper.Optimization = SerializationOptimization.Fast Then
				Return
			End If

			' Event handler hookups are not carried in the serialized data. AfterSave is therefore
			' attached again for each related entity that came back non-null.
			Me._buyer_ = CType(info.GetValue("_buyer_", GetType(BuyerEntity)), BuyerEntity)
			If Not Me._buyer_ Is Nothing Then
				AddHandler Me._buyer_.AfterSave, AddressOf OnEntityAfterSave
			End If
			Me._property_ = CType(info.GetValue("_property_", GetType(PropertyEntity)), PropertyEntity)
			If Not Me._property_ Is Nothing Then
				AddHandler Me._property_.AfterSave, AddressOf OnEntityAfterSave
			End If

			' Runs only after both navigators are restored, so the base fix-up sees the complete
			' object graph.
			MyBase.FixupDeserialization(FieldInfoProviderSingleton.GetInstance())
		End Sub

		''' <summary>
		''' Called when the Buyer or PropertyLead foreign key field is changed directly. The
		''' navigator holding a different record is detached. resetFKFields is False because the
		''' field already holds the new value and must not be cleared.
		''' </summary>
		Protected Overrides Sub PerformDesyncSetupFKFieldChange(ByVal fieldIndex As Integer)
			Select Case fieldIndex
				Case PropertybuyerFieldIndex.Buyer
					DesetupSyncBuyer_(True, False)
				Case PropertybuyerFieldIndex.PropertyLead
					DesetupSyncProperty_(True, False)
				Case Else
					MyBase.PerformDesyncSetupFKFieldChange(fieldIndex)
			End Select
		End Sub

#Region "OnDeserialization addition"

		''' <summary>Sets the related entity property to the entity specified. If the property is a collection, it will add the entity specified to that collection.</summary>
		''' <remarks>Used by prefetch path logic.</remarks>
		<EditorBrowsable(EditorBrowsableState.Never)> _
		Public Overrides Sub SetRelatedEntityProperty(ByVal propertyName As String, ByVal entity As IEntity2)
			Select Case propertyName
				Case "Buyer_"
					' An entity of the wrong type throws InvalidCastException. An unknown property
					' name is ignored without error.
					Me.Buyer_ = CType(entity, BuyerEntity)
				Case "Property_"
					Me.Property_ = CType(entity, PropertyEntity)
			End Select
		End Sub

		''' <summary>Checks if the relation mapped by propertyname is a one way to one optional relation, which is NOT mapped middle man, and if so, it sets it to null.</summary>
		<EditorBrowsable(EditorBrowsableState.Never)> _
		Protected Overrides Function CheckOneWayRelations(ByVal propertyName As String) As Boolean
			Dim numberOfOneWayRelations As Integer = 0
			Select Case propertyName
				Case Nothing
					' numberOfOneWayRelations is always 0 here, so the result comes entirely from
					' the base class.
					Return numberOfOneWayRelations > 0 Or MyBase.CheckOneWayRelations(Nothing)
				Case Else
					Return MyBase.CheckOneWayRelations(propertyName)
			End Select
		End Function

#End Region

#Region "SetRelatedEntity override"
		''' <summary> Sets the related entity property to the entity specified. If the property is a collection, it will add the entity specified to that collection.</summary>
		''' <remarks>Not for public use.</remarks>
		<EditorBrowsable(EditorBrowsableState.Never)> _
		Public Overrides Sub SetRelatedEntity(ByVal relatedEntity As IEntity2, ByVal fieldName As String)
			Select Case fieldName
				Case "Buyer_"
					SetupSyncBuyer_(relatedEntity)
					' OnRelatedEntitySet runs after the sync, so handlers see the new navigator
					' value.
					OnRelatedEntitySet(relatedEntity, fieldName)
				Case "Property_"
					SetupSyncProperty_(relatedEntity)
					OnRelatedEntitySet(relatedEntity, fieldName)
			End Select
		End Sub
#End Region

#Region "UnsetRelatedEntity override"
		''' <summary> Unsets the related entity property. If the property is a collection, it will remove the entity specified from that collection.</summary>
		''' <remarks>Not for public use.</remarks>
		<EditorBrowsable(EditorBrowsableState.Never)> _
		Public Overrides Sub UnsetRelatedEntity(ByVal relatedEntity As IEntity2, ByVal fieldName As String, ByVal signalRelatedEntityManyToOne As Boolean)
			Select Case fieldName
				Case "Buyer_"
					' Reached when the other side drops the link. The other side does not need a
					' signal back, but the foreign key field is reset.
					DesetupSyncBuyer_(False, True)
					OnRelatedEntityUnset(relatedEntity, fieldName)
				Case "Property_"
					DesetupSyncProperty_(False, True)
					OnRelatedEntityUnset(relatedEntity, fieldName)
			End Select
		End Sub
#End Region

		''' <summary>Gets an array of all related entities of this entity for which this entity is the dependent entity.</summary> 
		''' <returns>A list of IEntity2 instances.</returns> 
		Public Overrides Function GetDependingRelatedEntities() As List(Of IEntity2)
			Dim toReturn As New List(Of IEntity2)()

			Return toReturn
		End Function

		''' <summary>Gets an array of all related entities of this entity for which this entity is the principal entity.</summary>
		''' <returns>A list of IEntity2 instances.</returns> 
		Public Overrides Function GetDependentRelatedEntities() As List(Of IEntity2)
			Dim toReturn As New List(Of IEntity2)()

			' Only navigators that are set are added, so the list holds zero, one or two entities.
			If Not Me._buyer_ Is Nothing Then
				toReturn.Add(Me._buyer_)
			End If
			If Not Me._property_ Is Nothing Then
				toReturn.Add(Me._property_)
			End If
			Return toReturn
		End Function

		''' <summary>Gets an array of all related entity collections, stored in member variables, which contain related entities where this entity is the related entity.</summary>
		''' <returns>A list of IEntityCollection2 instances which contain entities related to this entity.</returns>
		Public Overrides Function GetMemberEntityCollections() As List(Of IEntityCollection2)
			Dim toReturn As New List(Of IEntityCollection2)()

			Return toReturn
		End Function

#Region "ISerializable Members"

		''' <summary>Serializes this Entity instance using the member name passed.</summary>
		''' <param name="info">The SerializationInfo to write the Entity object to.</param>
		''' <param name="context">The StreamingContext with contextual information.</param>
		Public Overrides Sub GetObjectData(ByVal info As SerializationInfo, ByVal context As StreamingContext)
			If SerializationHelper.Optimization = SerializationOptimization.Fast Then
				Call MyBase.GetObjectData(info, context)
				Return
			End If

			Dim toSerialize As IEntity2 = Nothing
			Dim toSerializeCollection As IEntityCollection2 = Nothing

			toSerialize = Nothing
			' An entity marked for deletion writes Nothing for its related entities. After a round
			' trip such an entity comes back with both navigators empty.
			If Not Me.MarkedForDeletion Then
				toSerialize = Me._buyer_
			End If
			' The key names must match the ones read in the deserialization constructor, letter
			' for letter.
			info.AddValue("_buyer_", toSerialize)

			toSerialize = Nothing
			If Not Me.MarkedForDeletion Then
				toSerialize = Me._property_
			End If
			info.AddValue("_property_", toSerialize)

			Call MyBase.GetObjectData(info, context)
		End Sub

#End Region

#Region "General Properties and Methods"

		''' <summary>Checks whether the original value of the field with the passed in fieldIndex was null/NULL.</summary>
		''' <param name="fieldIndex">Index of the field</param>
		''' <returns>true if the original value is null/NULL, false otherwise. </returns>
		Public Function TestOriginalFieldValueForNull(ByVal fieldIndex As PropertybuyerFieldIndex) As Boolean
			' Reads IsNull from the field object itself, while TestCurrentFieldValueForNull asks
			' the base class about the current value.
			Return MyBase.Fields(CType(fieldIndex, Integer)).IsNull
		End Function

		''' <summary>Checks whether the current value of the field with the passed in fieldIndex was null/NULL.</summary>
		''' <param name="fieldIndex">Index of the field</param>
		''' <returns>true if the current value is null/NULL, false otherwise. </returns>
		Public Function TestCurrentFieldValueForNull(ByVal fieldIndex As PropertybuyerFieldIndex) As Boolean
			Return MyBase.CheckIfCurrentFieldValueIsNull(CType(fieldIndex, Integer))
		End Function

		''' <summary>Creates a new PropertybuyerRelations object.</summary>
		''' <returns>the related entity mapping object for the relations for this entity.</returns>
		Public Overrides Function GetAllRelations() As List(Of IEntityRelation)
			Return New PropertybuyerRelations().GetAllRelations()
		End Function

#End Region

#Region "Relation info"

		''' <summary>Returns a new IRelationPredicateBucket object which contains all the filter elements to fetch the related entity of type 'Buyer'.</summary>
		''' <returns>an IRelationPredicateBucket instance with the relation predicate</returns>
		Public Overridable Function GetRelationInfoBuyer_() As IRelationPredicateBucket
			Dim toReturn As IRelationPredicateBucket = New RelationPredicateBucket()
			' The filter uses the current Buyer foreign key value, not the value of any loaded
			' navigator. Changing Buyer changes what this fetches.
			toReturn.PredicateExpression.Add(New FieldCompareValuePredicate(BuyerFields.Buyerid, Nothing, ComparisonOperator.Equal, Me.Buyer))
			Return toReturn
		End Function

		''' <summary>Returns a new IRelationPredicateBucket object which contains all the filter elements to fetch the related entity of type 'Property'.</summary>
		''' <returns>an IRelationPredicateBucket instance with the relation predicate</returns>
		Public Overridable Function GetRelationInfoProperty_() As IRelationPredicateBucket
			Dim toReturn As IRelationPredicateBucket = New RelationPredicateBucket()
			' Matches Property.Propertyid against PropertyLead. The foreign key name differs from
			' the target field name.
			toReturn.PredicateExpression.Add(New FieldCompareValuePredicate(PropertyFields.Propertyid, Nothing, ComparisonOperator.Equal, Me.PropertyLead))
			Return toReturn
		End Function

#End Region

		''' <summary>Creates entity fields object for this entity.</summary>
		Protected Overridable Function CreateFields() As IEntityFields2
			Return EntityFieldsFactory.CreateEntityFieldsObject(EntityType.PropertybuyerEntity)
		End Function

		''' <summary>Creates a new instance of the EntityFactory related to this entity.</summary>
		Protected Overrides Function CreateEntityFactory() As IEntityFactory2
			Return EntityFactoryCache2.GetEntityFactory(GetType(PropertybuyerEntityFactory))
		End Function

		''' <summary>Adds the member collections which are members of this entity to the collectionsQueue, so they can be used in a fetch action.</summary>
		''' <param name="collectionsQueue">Queue to enqueue the IEntityCollection instances into, needed for a fetch action.</param>
		Protected Overrides Sub AddToMemberEntityCollectionsQueue(ByVal collectionsQueue As Queue(Of IEntityCollection2))
			MyBase.AddToMemberEntityCollectionsQueue(collectionsQueue)
		End Sub

		''' <summary>Gets the member entity collections queue.</summary>
		''' <param name="collectionsQueue">Queue to get the collections from.</param>
		Protected Overrides Sub GetFromMemberEntityCollectionsQueue(ByVal collectionsQueue As Queue(Of IEntityCollection2))
			MyBase.GetFromMemberEntityCollectionsQueue(collectionsQueue)
		End Sub

		''' <summary>Determines whether this entity has populated at least one member entity collection.</summary>
		''' <returns>true if GetFromMemberEntityCollectionsQueue for a single entity will add a collection to the queue, false otherwise</returns>
		Protected Overrides Function HasPopulatedMemberEntityCollections() As Boolean
			Return MyBase.HasPopulatedMemberEntityCollections()
		End Function

		''' <summary>Creates the member collections queue.</summary>
		''' <param name="collectionsQueue">Queue to create the collections in.</param>
		''' <param name="requiredQueue">Queue with collections which are required for the insert or update action.</param>
		Protected Overrides Sub CreateMemberEntityCollectionsQueue(ByVal collectionsQueue As Queue(Of IEntityCollection2), ByVal requiredQueue As Queue(Of Boolean))
			MyBase.CreateMemberEntityCollectionsQueue(collectionsQueue, requiredQueue)
			Dim toAdd As IEntityCollection2 = Nothing
		End Sub

		''' <summary>Creates a new ITypeDefaultValue instance to be used to provide type default values to the UNDEFINED datafields inside this entity.</summary>
		Protected Overrides Function CreateTypeDefaultValueProvider() As ITypeDefaultValue
			Return New HelperClasses.TypeDefaultValue()
		End Function

		''' <summary> Gets a dictionary with related entities fetched in this entity. Related entities are: 
		''' Buyer_, Property_. 
		''' </summary>
		''' <returns>Dictionary with referenced entities. Key is name of property containing the related entity and value is the reference to the referenced entity</returns>
		Public Overrides Function GetRelatedData() As Dictionary(Of String, Object)
			' Unlike GetDependentRelatedEntities, both keys are always present, and the value is
			' Nothing when a navigator is unset.
			Dim toReturn As New Dictionary(Of String, Object)()
			toReturn.Add("Buyer_", _buyer_)
			toReturn.Add("Property_", _property_)
			Return toReturn
		End Function

		Protected Overrides Sub AddInternalsToContext()
			If Not _buyer_ Is Nothing Then
				' The related entities join this entity's context, so later fetches through that
				' context find the same instances.
				_buyer_.ActiveContext = MyBase.ActiveContext
			End If
			If Not _property_ Is Nothing Then
				_property_.ActiveContext = MyBase.ActiveContext
			End If
		End Sub

		Protected Overridable Sub InitClassMembers()
			_buyer_ = Nothing
			_property_ = Nothing
			PerformDependencyInjection()
			OnInitClassMembersComplete()
		End Sub

#Region "Custom Property Hashtable Setup"
		''' <summary>
		''' Each field gets its own empty dictionary. The keys must match the field names, 16 in
		''' total, in the same order as indexes 0 to 15 used by the properties.
		''' </summary>
		Private Shared Sub SetupCustomPropertyHashtables()
			_customProperties = New Dictionary(Of String, String)()
			_fieldsCustomProperties = New Dictionary(Of String, Dictionary(Of String, String))()
			Dim fieldHashtable As Dictionary(Of String, String) = Nothing
			fieldHashtable = New Dictionary(Of String, String)()
			_fieldsCustomProperties.Add("Buyer", fieldHashtable)
			fieldHashtable = New Dictionary(Of String, String)()
			_fieldsCustomProperties.Add("PropertyLead", fieldHashtable)
			fieldHashtable = New Dictionary(Of String, String)()
			_fieldsCustomProperties.Add("Createtimestamp", fieldHashtable)
			fieldHashtable = New Dictionary(Of String, String)()
			_fieldsCustomProperties.Add("Updatetimestamp", fieldHashtable)
			fieldHashtable = New Dictionary(Of String, String)()
			_fieldsCustomProperties.Add("Createuser", fieldHashtable)
			fieldHashtable = New Dictionary(Of String, String)()
			_fieldsCustomProperties.Add("Updateuser", fieldHashtable)
			fieldHashtable = New Dictionary(Of String, String)()
			_fieldsCustomProperties.Add("Offeramount", fieldHashtable)
			fieldHashtable = New Dictionary(Of String, String)()
			_fieldsCustomProperties.Add("Description", fieldHashtable)
			fieldHashtable = New Dictionary(Of String, String)()
			_fieldsCustomProperties.Add("Propertyvalue", fieldHashtable)
			fieldHashtable = New Dictionary(Of String, String)()
			_fieldsCustomProperties.Add("Offertype", fieldHashtable)
			fieldHashtable = New Dictionary(Of String, String)()
			_fieldsCustomProperties.Add("Cashamount", fieldHashtable)
			fieldHashtable = New Dictionary(Of String, String)()
			_fieldsCustomProperties.Add("Monthlypayment", fieldHashtable)
			fieldHashtable = New Dictionary(Of String, String)()
			_fieldsCustomProperties.Add("Interestrate", fieldHashtable)
			fieldHashtable = New Dictionary(Of String, String)()
			_fieldsCustomProperties.Add("Paymentschedule", fieldHashtable)
			fieldHashtable = New Dictionary(Of String, String)()
			_fieldsCustomProperties.Add("Downpayment", fieldHashtable)
			fieldHashtable = New Dictionary(Of String, String)()
			_fieldsCustomProperties.Add("Rentcredit", fieldHashtable)
		End Sub
#End Region

#Region "Synchronization sub-routines"

		Private Sub DesetupSyncBuyer_(ByVal signalRelatedEntity As Boolean, ByVal resetFKFields As Boolean)
			' The Buyer field index is passed so the framework knows which foreign key field to
			' clear when resetFKFields is True. The member is nulled afterwards, because the call
			' only unhooks the entity.
			Me.PerformDesetupSyncRelatedEntity(_buyer_, AddressOf OnBuyer_PropertyChanged, "Buyer_", Relations.BuyerEntityUsingBuyer, True, signalRelatedEntity, "Propertybuyer", resetFKFields, New Integer() {CInt(PropertybuyerFieldIndex.Buyer)})
			_buyer_ = Nothing
		End Sub

		Private Sub SetupSyncBuyer_(ByVal relatedEntity As IEntity2)
			' The old related entity is detached first, with signalling and foreign key reset.
			' Without this, the old Buyer would keep its change handler and back-reference while
			' _buyer_ points elsewhere.
			DesetupSyncBuyer_(True, True)
			_buyer_ = CType(relatedEntity, BuyerEntity)
			Me.PerformSetupSyncRelatedEntity(_buyer_, AddressOf OnBuyer_PropertyChanged, "Buyer_", Relations.BuyerEntityUsingBuyer, True)
		End Sub

		''' <summary>
		''' The empty Select means no change on the Buyer is mirrored into this entity. The handler
		''' only exists so the sync calls have something to subscribe.
		''' </summary>
		Private Sub OnBuyer_PropertyChanged(ByVal sender As System.Object, ByVal e As System.ComponentModel.PropertyChangedEventArgs)
			Select Case e.PropertyName
				Case Else
			End Select
		End Sub

		Private Sub DesetupSyncProperty_(ByVal signalRelatedEntity As Boolean, ByVal resetFKFields As Boolean)
			Me.PerformDesetupSyncRelatedEntity(_property_, AddressOf OnProperty_PropertyChanged, "Property_", Relations.PropertyEntityUsingPropertyLead, True, signalRelatedEntity, "Propertybuyer", resetFKFields, New Integer() {CInt(PropertybuyerFieldIndex.PropertyLead)})
			_property_ = Nothing
		End Sub

		Private Sub SetupSyncProperty_(ByVal relatedEntity As IEntity2)
			DesetupSyncProperty_(True, True)
			_property_ = CType(relatedEntity, PropertyEntity)
			Me.PerformSetupSyncRelatedEntity(_property_, AddressOf OnProperty_PropertyChanged, "Property_", Relations.PropertyEntityUsingPropertyLead, True)
		End Sub

		''' <summary>
		''' As with OnBuyer_PropertyChanged, no change on the Property is mirrored here.
		''' </summary>
		Private Sub OnProperty_PropertyChanged(ByVal sender As System.Object, ByVal e As System.ComponentModel.PropertyChangedEventArgs)
			Select Case e.PropertyName
				Case Else
			End Select
		End Sub

#End Region

		''' <summary>
		''' The order matters. Fields must be assigned before InitClassMembers and before
		''' Createtimestamp is set, because the property setter writes into Fields.
		''' </summary>
		Protected Overridable Sub InitClassEmpty(ByVal validator As IValidator, ByVal fields As IEntityFields2)
			OnInitializing()
			MyBase.Fields = fields
			MyBase.IsNew = True
			MyBase.Validator = validator
			Me.InitClassMembers()

			' Every constructor that goes through here stamps the local clock time, including the
			' PK and fields constructors. The deserialization constructor skips this, so a stored
			' timestamp is kept.
			Me.Createtimestamp = DateTime.Now

			OnInitialized()
		End Sub

#Region "Class Property Declarations"

		''' <summary>The relations object holding all relations of this entity with other entity classes.</summary>
		Public Shared ReadOnly Property Relations() As PropertybuyerRelations
			Get
				' A new relations object is built on every access, so repeated calls allocate each
				' time.
				Return New PropertybuyerRelations()
			End Get
		End Property

		''' <summary>The custom properties for this entity type.</summary>
		Public Shared ReadOnly Property CustomProperties() As Dictionary(Of String, String)
			Get
				Return _customProperties
			End Get
		End Property

		''' <summary>Creates a new PrefetchPathElement2 object which contains all the information to prefetch the related entity of type 'Buyer'.</summary>
		Public Shared ReadOnly Property PrefetchPathBuyer_() As IPrefetchPathElement2
			Get
				' The first number is this entity's type value, which is 56, the same as
				' LLBLGenProEntityTypeValue. The collection is fresh on every call.
				Return New PrefetchPathElement2(New HelperClasses.EntityCollection(EntityFactoryCache2.GetEntityFactory(GetType(BuyerEntityFactory))), Relations.BuyerEntityUsingBuyer, CInt(AlneLio.RealEstate.Data.EntityType.PropertybuyerEntity), CInt(AlneLio.RealEstate.Data.EntityType.BuyerEntity), 0, Nothing, Nothing, Nothing, Nothing, "Buyer_", RelationType.ManyToOne)
			End Get
		End Property

		''' <summary>Creates a new PrefetchPathElement2 object which contains all the information to prefetch the related entity of type 'Property'.</summary>
		Public Shared ReadOnly Property PrefetchPathProperty_() As IPrefetchPathElement2
			Get
				' Like PrefetchPathBuyer_, but follows the PropertyLead relation. The name
				' "Property_" must match the case handled in SetRelatedEntityProperty.
				Return New PrefetchPathElement2(New HelperClasses.EntityCollection(EntityFactoryCache2.GetEntityFactory(GetType(PropertyEntityFactory))), Relations.PropertyEntityUsingPropertyLead, CInt(AlneLio.RealEstate.Data.EntityType.PropertybuyerEntity), CInt(AlneLio.RealEstate.Data.EntityType.PropertyEntity), 0, Nothing, Nothing, Nothing, Nothing, "Property_", RelationType.ManyToOne)
			End Get
		End Property

		''' <summary>The custom properties for the type of this entity instance.</summary>
		<Browsable(False), XmlIgnore()> _
		Public Overrides ReadOnly Property CustomPropertiesOfType() As Dictionary(Of String, String)
			Get
				Return CustomProperties
			End Get
		End Property

		''' <summary>The custom property hashtable per field, for this entity type</summary>
		Public Shared ReadOnly Property FieldsCustomProperties() As Dictionary(Of String, Dictionary(Of String, String))
			Get
				Return _fieldsCustomProperties
			End Get
		End Property

		''' <summary>The custom properties for the fields of the type of this entity instance.</summary>
		<Browsable(False), XmlIgnore()> _
		Public Overrides ReadOnly Property FieldsCustomPropertiesOfType() As Dictionary(Of String, Dictionary(Of String, String))
			Get
				Return FieldsCustomProperties
			End Get
		End Property

		''' <summary>The Buyer property of the Entity Propertybuyer</summary>
		Public Overridable Property Buyer() As System.String
			Get
				' Index 0 must stay equal to PropertybuyerFieldIndex.Buyer, which
				' PerformDesyncSetupFKFieldChange relies on.
				Return CType(GetValue(0, True), System.String)
			End Get
			Set(ByVal value As System.String)
				SetValue(0, value)
			End Set
		End Property

		''' <summary>The PropertyLead property of the Entity Propertybuyer</summary>
		Public Overridable Property PropertyLead() As System.String
			Get
				Return CType(GetValue(1, True), System.String)
			End Get
			Set(ByVal value As System.String)
				SetValue(1, value)
			End Set
		End Property

		''' <summary>The Createtimestamp property of the Entity Propertybuyer</summary>
		Public Overridable Property Createtimestamp() As System.DateTime
			Get
				' Set automatically in InitClassEmpty for new entities, and overwritten only by an
				' explicit assignment.
				Return CType(GetValue(2, True), System.DateTime)
			End Get
			Set(ByVal value As System.DateTime)
				SetValue(2, value)
			End Set
		End Property

		''' <summary>The Updatetimestamp property of the Entity Propertybuyer</summary>
		Public Overridable Property Updatetimestamp() As System.DateTime
			Get
				Return CType(GetValue(3, True), System.DateTime)
			End Get
			Set(ByVal value As System.DateTime)
				SetValue(3, value)
			End Set
		End Property

		''' <summary>The Createuser property of the Entity Propertybuyer</summary>
		Public Overridable Property Createuser() As System.String
			Get
				Return CType(GetValue(4, True), System.String)
			End Get
			Set(ByVal value As System.String)
				SetValue(4, value)
			End Set
		End Property

		''' <summary>The Updateuser property of the Entity Propertybuyer</summary>
		Public Overridable Property Updateuser() As System.String
			Get
				Return CType(GetValue(5, True), System.String)
			End Get
			Set(ByVal value As System.String)
				SetValue(5, value)
			End Set
		End Property

		''' <summary>The Offeramount property of the Entity Propertybuyer</summary>
		Public Overridable Property Offeramount() As System.Decimal
			Get
				' Decimal cannot hold NULL. Use
				' TestCurrentFieldValueForNull(PropertybuyerFieldIndex.Offeramount) to tell a NULL
				' column from a stored zero. The same applies to the other Decimal and DateTime
				' properties.
				Return CType(GetValue(6, True), System.Decimal)
			End Get
			Set(ByVal value As System.Decimal)
				SetValue(6, value)
			End Set
		End Property

		''' <summary>The Description property of the Entity Propertybuyer</summary>
		Public Overridable Property Description() As System.String
			Get
				Return CType(GetValue(7, True), System.String)
			End Get
			Set(ByVal value As System.String)
				SetValue(7, value)
			End Set
		End Property

		''' <summary>The Propertyvalue property of the Entity Propertybuyer</summary>
		Public Overridable Property Propertyvalue() As System.Decimal
			Get
				Return CType(GetValue(8, True), System.Decimal)
			End Get
			Set(ByVal value As System.Decimal)
				SetValue(8, value)
			End Set
		End Property

		''' <summary>The Offertype property of the Entity Propertybuyer</summary>
		Public Overridable Property Offertype() As System.String
			Get
				Return CType(GetValue(9, True), System.String)
			End Get
			Set(ByVal value As System.String)
				SetValue(9, value)
			End Set
		End Property

		''' <summary>The Cashamount property of the Entity Propertybuyer</summary>
		Public Overridable Property Cashamount() As System.Decimal
			Get
				Return CType(GetValue(10, True), System.Decimal)
			End Get
			Set(ByVal value As System.Decimal)
				SetValue(10, value)
			End Set
		End Property

		''' <summary>The Monthlypayment property of the Entity Propertybuyer</summary>
		Public Overridable Property Monthlypayment() As System.Decimal
			Get
				Return CType(GetValue(11, True), System.Decimal)
			End Get
			Set(ByVal value As System.Decimal)
				SetValue(11, value)
			End Set
		End Property

		''' <summary>The Interestrate property of the Entity Propertybuyer</summary>
		Public Overridable Property Interestrate() As System.Decimal
			Get
				Return CType(GetValue(12, True), System.Decimal)
			End Get
			Set(ByVal value As System.Decimal)
				SetValue(12, value)
			End Set
		End Property

		''' <summary>The Paymentschedule property of the Entity Propertybuyer</summary>
		Public Overridable Property Paymentschedule() As System.String
			Get
				Return CType(GetValue(13, True), System.String)
			End Get
			Set(ByVal value As System.String)
				SetValue(13, value)
			End Set
		End Property

		''' <summary>The Downpayment property of the Entity Propertybuyer</summary>
		Public Overridable Property Downpayment() As System.Decimal
			Get
				Return CType(GetValue(14, True), System.Decimal)
			End Get
			Set(ByVal value As System.Decimal)
				SetValue(14, value)
			End Set
		End Property

		''' <summary>The Rentcredit property of the Entity Propertybuyer</summary>
		Public Overridable Property Rentcredit() As System.Decimal
			Get
				Return CType(GetValue(15, True), System.Decimal)
			End Get
			Set(ByVal value As System.Decimal)
				SetValue(15, value)
			End Set
		End Property

		''' <summary>Represents the navigator which is mapped onto the association 'BuyerEntityUsingBuyer'.</summary>
		<Browsable(False)> _
		Public Overridable Property Buyer_() As BuyerEntity
			Get
				Return _buyer_
			End Get
			Set(ByVal value As BuyerEntity)
				' During deserialization the link is wired directly, because the other side is
				' being rebuilt as well. Otherwise the change goes through the related entity's
				' SetRelatedEntity or UnsetRelatedEntity with the name "Propertybuyer". Setting
				' Nothing when no Buyer is attached does nothing.
				If MyBase.IsDeserializing Then
					Me.SetupSyncBuyer_(value)
				Else
					If value Is Nothing Then
						If Not _buyer_ Is Nothing Then
							_buyer_.UnsetRelatedEntity(Me, "Propertybuyer")
						End If
					Else
						value.SetRelatedEntity(Me, "Propertybuyer")
					End If
				End If
			End Set
		End Property

		''' <summary>Represents the navigator which is mapped onto the association 'PropertyEntityUsingPropertyLead'.</summary>
		<Browsable(False)> _
		Public Overridable Property Property_() As PropertyEntity
			Get
				Return _property_
			End Get
			Set(ByVal value As PropertyEntity)
				' Same rule as Buyer_: direct wiring only while deserializing, otherwise the
				' change goes through the PropertyEntity side.
				If MyBase.IsDeserializing Then
					Me.SetupSyncProperty_(value)
				Else
					If value Is Nothing Then
						If Not _property_ Is Nothing Then
							_property_.UnsetRelatedEntity(Me, "Propertybuyer")
						End If
					Else
						value.SetRelatedEntity(Me, "Propertybuyer")
					End If
				End If
			End Set
		End Property

		''' <summary>Gets the type of the hierarchy this entity is in.</summary>
		<Browsable(False), XmlIgnore()> _
		Protected Overrides ReadOnly Property LLBLGenProIsInHierarchyOfType() As InheritanceHierarchyType
			Get
				Return InheritanceHierarchyType.None
			End Get
		End Property

		''' <summary>Gets or sets a value indicating whether this entity is a subtype</summary>
		<XmlIgnore(), Browsable(False)> _
		Protected Overrides ReadOnly Property LLBLGenProIsSubType() As Boolean
			Get
				Return False
			End Get
		End Property

		''' <summary>Returns the EntityType enum value for this entity.</summary>
		<Browsable(False), XmlIgnore()> _
		Public Overrides ReadOnly Property LLBLGenProEntityTypeValue() As Integer
			Get
				Return 56
			End Get
		End Property

#End Region

		''' <summary>Statically available names of the related members of this entity.</summary>
		Public NotInheritable Class MemberNames
			''' <summary>
			''' These strings must match the cases in SetRelatedEntity, UnsetRelatedEntity,
			''' SetRelatedEntityProperty and the GetRelatedData keys.
			''' </summary>
			Public Shared ReadOnly Buyer_ As String = "Buyer_"
			Public Shared ReadOnly Property_ As String = "Property_"

			''' <summary>
			''' The private constructor keeps MemberNames from being instantiated; it only holds
			''' constants.
			''' </summary>
			Private Sub New()
			End Sub
		End Class

	End Class
End Namespace
