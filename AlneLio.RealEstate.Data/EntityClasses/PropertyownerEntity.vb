Imports System.Xml.Serialization
Imports System.Runtime.Serialization
Imports System.ComponentModel
Imports SD.LLBLGen.Pro.ORMSupportClasses
Imports AlneLio.RealEstate.Data.RelationClasses
Imports AlneLio.RealEstate.Data.FactoryClasses
Imports AlneLio.RealEstate.Data.HelperClasses

Namespace EntityClasses
	''' <summary>
	''' Entity class which represents the entity 'Propertyowner'.<br/><br/>
	''' Entity with lowest level inheritance in hierarchy (the root entity of the hierarchy)<br/><br/>
	''' </summary>
	<Serializable()> _
	Public Class PropertyownerEntity
		Inherits CommonEntityBase
#Region "Class Member Declarations"
		private Shared _customProperties As Dictionary(Of String, String)
		private Shared _fieldsCustomProperties As Dictionary(Of String, Dictionary(Of String, String))
#End Region
	
		''' <summary> Static CTor for setting up custom property hashtables. Is executed before the first instance creation of this entity class or a derived entity class. </summary>
		Shared Sub New()
			' This runs once per AppDomain, before any instance exists. The shared dictionaries
			' are therefore never Nothing when read through CustomProperties or
			' FieldsCustomProperties.
			SetupCustomPropertyHashtables()
		End Sub
		
		''' <summary> CTor</summary>
		Public Sub New()
			MyBase.New("PropertyownerEntity")

			InitClassEmpty(Nothing, CreateFields())
		End Sub

		''' <summary> CTor</summary>
		''' <remarks>For framework usage.</remarks>
		Public Sub New(fields As IEntityFields2)
			MyBase.New("PropertyownerEntity")
			' Only this constructor calls SetName after the base constructor, using the same name
			' string.
			SetName("PropertyownerEntity")

			InitClassEmpty(Nothing, fields)
		End Sub

		''' <summary> CTor</summary>
		''' <param name="validator">The custom validator object for this PropertyownerEntity</param>
		Public Sub New(validator As IValidator)
			MyBase.New("PropertyownerEntity")

			InitClassEmpty(validator, CreateFields())
		End Sub
				
		''' <summary> CTor which will initialize the entity with the passed value for the primary key field.</summary>
		''' <param name="seller">PK value for Propertyowner which data should be fetched into this Propertyowner object</param>
		''' <param name="propertyid">PK value for Propertyowner which data should be fetched into this Propertyowner object</param>
		''' <remarks>The entity is not fetched by this constructor.</remarks>
		Public Sub New(seller As String, propertyid As String)
			MyBase.New("PropertyownerEntity")

			InitClassEmpty(Nothing, CreateFields())
			' The key values are assigned after InitClassEmpty, because the fields object must
			' exist before SetValue can store them. No fetch happens here.
			Me.Seller = seller
			Me.Propertyid = propertyid
		End Sub

		''' <summary> CTor which will initialize the entity with the passed value for the primary key field.</summary>
		''' <param name="seller">PK value for Propertyowner which data should be fetched into this Propertyowner object</param>
		''' <param name="propertyid">PK value for Propertyowner which data should be fetched into this Propertyowner object</param>
		''' <param name="validator">The custom validator object for this PropertyownerEntity</param>
		''' <remarks>The entity is not fetched by this constructor.</remarks>
		Public Sub New(seller As String, propertyid As String, validator As IValidator)
			MyBase.New("PropertyownerEntity")

			InitClassEmpty(validator, CreateFields())
			Me.Seller = seller
			Me.Propertyid = propertyid
		End Sub
				
		''' <summary> Protected CTor for deserialization</summary>
		<EditorBrowsable(EditorBrowsableState.Never)> _
		Protected Sub New(info As SerializationInfo, context As StreamingContext)
			MyBase.New(info, context)
			' This check must stay identical to the one in GetObjectData. With Fast optimization
			' neither side touches the related members. If only one side skipped them,
			' info.GetValue would throw a SerializationException for the missing "_propertylead"
			' or "_seller_" entry.
			If SerializationHelper.Optimization <> SerializationOptimization.Fast Then
				_propertylead = CType(info.GetValue("_propertylead", GetType(PropertyleadEntity)), PropertyleadEntity)
				If Not _propertylead Is Nothing Then
					' The AfterSave handler is attached only for a member that came back
					' non-Nothing. Without this line this entity would not run OnEntityAfterSave
					' when the restored lead is saved.
					AddHandler _propertylead.AfterSave, AddressOf OnEntityAfterSave
				End If
				_seller_ = CType(info.GetValue("_seller_", GetType(SellerEntity)), SellerEntity)
				If Not _seller_ Is Nothing Then
					AddHandler _seller_.AfterSave, AddressOf OnEntityAfterSave
				End If
				' This runs only after both related members and their AfterSave handlers are
				' restored. Fast-optimized streams skip it along with the members.
				FixupDeserialization(FieldInfoProviderSingleton.GetInstance())
			End If
		End Sub
				
		''' <summary>Performs the desync setup of a foreign key field update.</summary>
		''' <param name="fieldIndex">The FK field index inside this object which is to be updated with a new value</param>
		''' <remarks>Mustn't be called for field indexes which do not represent FK fields. Will set differential data.</remarks>
		Protected Overrides Sub PerformDesyncSetupFKFieldChange(fieldIndex As Integer)
			' The FK field maps to the member it points at: Seller feeds Seller_, and Propertyid
			' feeds Propertylead. Passing True, False tells the old related entity to drop this
			' one, but leaves the FK field alone because it is being set to a new value.
			Select Case fieldIndex
				Case PropertyownerFieldIndex.Seller
					DesetupSyncSeller_(True, False)
					Exit Select
				Case PropertyownerFieldIndex.Propertyid
					DesetupSyncPropertylead(True, False)
					Exit Select
				Case Else
					MyBase.PerformDesyncSetupFKFieldChange(fieldIndex)
			End Select
		End Sub
				
		''' <summary>Sets the related entity property to the entity specified. If the property is a collection, it will add the entity specified to that collection.</summary>
		''' <param name="propertyName">Name of the property.</param>
		''' <param name="entity">Entity to set as an related entity</param>
		''' <remarks>Used by prefetch path logic.</remarks>
		<EditorBrowsable(EditorBrowsableState.Never)> _
		Public overrides Sub SetRelatedEntityProperty(propertyName As String, entity As IEntity2)
			Select Case propertyName
				Case "Propertylead"
					' This goes through the public property, not SetupSyncPropertylead, so the
					' related entity is notified too.
					Me.Propertylead = CType(entity, PropertyleadEntity)
					Exit Select
				Case "Seller_"
					Me.Seller_ = CType(entity, SellerEntity)
					Exit Select
			End Select
		End Sub
		
		<EditorBrowsable(EditorBrowsableState.Never)> _
		Protected Overrides Function CheckOneWayRelations(propertyName As String) As Boolean
			Dim numberOfOneWayRelations As Integer = 0
			Select Case propertyName
				Case Nothing
					' No one-way relations exist here, so the count is 0. The result for Nothing
					' (the whole entity) is exactly the base class's answer.
					Return numberOfOneWayRelations > 0 Or MyBase.CheckOneWayRelations(Nothing)
				Case Else
					Return MyBase.CheckOneWayRelations(propertyName)
			End Select
		End Function

		''' <summary>Sets the related entity property to the entity specified. If the property is a collection, it will add the entity specified to that collection.</summary>
		''' <param name="relatedEntity">Entity to set as an related entity</param>
		''' <param name="fieldname">Name of field which the related entity maps to.</param>
		''' <remarks>Used by prefetch path logic.</remarks>
		<EditorBrowsable(EditorBrowsableState.Never)> _
		Public overrides Sub SetRelatedEntity(relatedEntity As IEntity2, fieldName As String)
			Select Case fieldName
				Case "Propertylead"
					' The sync is set up first, and only then is OnRelatedEntitySet raised, so
					' handlers see the member already assigned.
					SetupSyncPropertylead(relatedEntity)
					OnRelatedEntitySet(relatedEntity, fieldName)
					Exit Select
				Case "Seller_"
					SetupSyncSeller_(relatedEntity)
					OnRelatedEntitySet(relatedEntity, fieldName)
					Exit Select
			End Select

		End Sub

		''' <summary>Unsets the related entity property to the entity specified. If the property is a collection, it will remove the entity specified from that collection.</summary>
		''' <param name="relatedEntity">Entity to unset as an related entity. </param>
		''' <param name="fieldName">Name of field which the Related entity maps to.</param>
		''' <param name="signalRelatedEntityManyToOne">if set to true it will remove the current entity from the one to many collection on the other side, if any.</param>
		''' <remarks>Used by library internally</remarks>
		<EditorBrowsable(EditorBrowsableState.Never)> _
		Public Overrides Sub UnsetRelatedEntity(relatedEntity As IEntity2, fieldName As String, signalRelatedEntityManyToOne As Boolean)
			Select Case fieldName
				Case "Propertylead"
					' Here the other side started the removal, so it is not signalled back
					' (False). The Propertyid FK is reset (True).
					DesetupSyncPropertylead(False, True)
					OnRelatedEntityUnset(relatedEntity, fieldName)
					Exit Select
				Case "Seller_"
					DesetupSyncSeller_(False, True)
					OnRelatedEntityUnset(relatedEntity, fieldName)
					Exit Select
			End Select
		End Sub
		
		''' <summary>Gets the related entities which depend on this entity.</summary>
		''' <returns>A list of depending related entities. This entity has none.</returns>
		Public overrides Function GetDependingRelatedEntities() As List(Of IEntity2)
			Dim toReturn As New List(Of IEntity2)()
			' Nothing depends on this entity, so the list is always empty.
			Return toReturn
		End Function
		
		''' <summary>Gets the related entities on which this entity depends.</summary>
		''' <returns>A list with the related Propertylead and Seller_ entities, if set.</returns>
		Public Overrides Function GetDependentRelatedEntities() As List(Of IEntity2)
			' Only members that are set are returned, so the list holds 0, 1 or 2 entities.
			Dim toReturn As New System.Collections.Generic.List(Of IEntity2)()
			If _propertylead IsNot Nothing Then
				toReturn.Add(_propertylead)
			End If
			If _seller_ IsNot Nothing Then
				toReturn.Add(_seller_)
			End If
			Return toReturn
		End Function
		
		
		''' <summary>Gets the entity collections which are members of this entity.</summary>
		''' <returns>A list of member entity collections. This entity has none.</returns>
		Public Overrides Function GetMemberEntityCollections() As List(Of IEntityCollection2)
			Dim toReturn As New List(Of IEntityCollection2)()
			Return toReturn
		End Function


		''' <summary> Writes the value of all member variables to the SerializationInfo object specified.</summary>
		''' <param name="info">The SerializationInfo to write the values to.</param>
		''' <param name="context">The StreamingContext of the serialization process</param>
		Public overrides Sub GetObjectData(info As SerializationInfo, context As StreamingContext)
			' This must match the check in the deserialization constructor. Both keys are always
			' written together when not Fast, even when the value is Nothing, so GetValue on the
			' reading side always finds them.
			If SerializationHelper.Optimization <> SerializationOptimization.Fast Then
				Dim memberEntityCollections As IEntityCollection2 = Nothing
				' member: _propertylead			
				Dim dataToSerialize_propertylead As IEntity2 = Nothing
				' An entity marked for deletion serializes its related Propertylead as Nothing.
				' The copy that is read back therefore has no related lead attached, even if this
				' instance had one.
				If Not Me.MarkedForDeletion Then
					dataToSerialize_propertylead = _propertylead
				End If
				info.AddValue("_propertylead", dataToSerialize_propertylead)
				' member: _seller_			
				Dim dataToSerialize_seller_ As IEntity2 = Nothing
				' As with the lead, a deleted entity carries no related seller across
				' serialization.
				If Not Me.MarkedForDeletion Then
					dataToSerialize_seller_ = _seller_
				End If
				info.AddValue("_seller_", dataToSerialize_seller_)
			End If
			MyBase.GetObjectData( info, context)
		End Sub
		
		''' <summary> Used for supporting change tracking in this classes' property setters, not meant for public use. Tests if the value of the field with the field index specified is null.</summary>
		''' <param name="fieldIndex">Index of the field to test if its value is NULL</param>
		''' <returns>true if the field's value is null, false otherwise.</returns>
		Public Function TestOriginalFieldValueForNull(fieldIndex As PropertyownerFieldIndex) As Boolean
			Return Fields(CInt(fieldIndex)).IsNull

		End Function
		
		''' <summary>Used for supporting change tracking in this classes' property setters, not meant for public use. Tests if the current value can be considered null.</summary>
		''' <param name="fieldIndex">Index of the field to test if its current value can be considered a kind of null value.</param>
		''' <returns>true if the field's current value is null (or empty, 0 date etc.), false otherwise.</returns>
		Public Function TestCurrentFieldValueForNull(fieldIndex As PropertyownerFieldIndex) As Boolean
			Return MyBase.CheckIfCurrentFieldValueIsNull(CInt(fieldIndex))
		End Function

		''' <summary> Gets a list of all entity relations which the type of this entity has. If the entity has an inheritance hierarchy, RelationAttributes of inheritance sub and super types is included as well.</summary>
		''' <returns>List of RelationAttributes which exist for this entity type. </returns>
		''' <remarks>Used in entity factories</remarks>
		Public Overrides Function GetAllRelations() As List(Of IEntityRelation)
			Return (New PropertyownerRelations()).GetAllRelations()
		End Function
		
		''' <summary> Creates a filter bucket to fetch the related entity stored in the member Propertylead.</summary>
		Public Overridable Function GetRelationInfoPropertylead() As IRelationPredicateBucket
			Dim toReturn As IRelationPredicateBucket = New RelationPredicateBucket()
		
			' The lead is matched on Propertyleadid = this entity's Propertyid, so it can only be
			' fetched once Propertyid is set.
			toReturn.PredicateExpression.Add(New FieldCompareValuePredicate(PropertyleadFields.Propertyleadid, Nothing, ComparisonOperator.Equal, Me.Propertyid))
			Return toReturn
		End Function
		
		''' <summary> Creates a filter bucket to fetch the related entity stored in the member Seller_.</summary>
		Public Overridable Function GetRelationInfoSeller_() As IRelationPredicateBucket
			Dim toReturn As IRelationPredicateBucket = New RelationPredicateBucket()
		
			' The seller is matched on Sellerid = this entity's Seller key field, not on the
			' Seller_ member.
			toReturn.PredicateExpression.Add(New FieldCompareValuePredicate(SellerFields.Sellerid, Nothing, ComparisonOperator.Equal, Me.Seller))
			Return toReturn
		End Function
			
		#Region "Custom Property Hashtable Setup"
		''' <summary> Initializes the hashtables for the entity type and entity field custom properties. </summary>
		Private Shared Sub SetupCustomPropertyHashtables()
			_customProperties = New Dictionary(Of String, String)()
			_fieldsCustomProperties = New Dictionary(Of String, Dictionary(Of String, String))()
			Dim fieldHashtable As Dictionary(Of String, String) = Nothing
				
			fieldHashtable = New Dictionary(Of String, String)()
			' There is one empty dictionary per field, six in all. The keys must match the
			' property names exactly, because lookups go by field name.
			_fieldsCustomProperties.Add("Seller", fieldHashtable)
			fieldHashtable = New Dictionary(Of String, String)()
			_fieldsCustomProperties.Add("Propertyid", fieldHashtable)
			fieldHashtable = New Dictionary(Of String, String)()
			_fieldsCustomProperties.Add("Createtimestamp", fieldHashtable)
			fieldHashtable = New Dictionary(Of String, String)()
			_fieldsCustomProperties.Add("Updatetimestamp", fieldHashtable)
			fieldHashtable = New Dictionary(Of String, String)()
			_fieldsCustomProperties.Add("Createuser", fieldHashtable)
			fieldHashtable = New Dictionary(Of String, String)()
			_fieldsCustomProperties.Add("Updateuser", fieldHashtable)

		End Sub
		#End Region
		
		''' <summary> Creates the fields for this entity </summary>
		Protected Overridable Function CreateFields() As IEntityFields2
			Return FactoryClasses.EntityFieldsFactory.CreateEntityFieldsObject(AlneLio.RealEstate.Data.EntityType.PropertyownerEntity)
		End Function

		''' <summary> Creates a new instance of the factory related to this entity </summary>
		Protected Overrides Function CreateEntityFactory() As IEntityFactory2
			Return EntityFactoryCache2.GetEntityFactory(GetType(PropertyownerEntityFactory))
		End Function
#Region "Custom Entity code"

		''' <summary>Adds the direction free sorting to the collectionsQueue, specific for recursive fetches</summary>
		''' <param name="collectionsQueue">The collections queue.</param>
		Protected Overrides Sub AddToMemberEntityCollectionsQueue(collectionsQueue As Queue(Of IEntityCollection2))
			MyBase.AddToMemberEntityCollectionsQueue(collectionsQueue)

		End Sub

		''' <summary>Gets the directionfree sorted item from the collectionsQueue.</summary>
		''' <param name="collectionsQueue">The collections queue.</param>
		Protected Overrides Sub GetFromMemberEntityCollectionsQueue(collectionsQueue As Queue(Of IEntityCollection2))
			MyBase.GetFromMemberEntityCollectionsQueue(collectionsQueue)

		End Sub

		''' <summary>Determines whether this entity has populated EntityCollections.</summary>
		''' <returns>true if there are populated EntityCollections.</returns>
		Protected Overrides Function HasPopulatedMemberEntityCollections() As Boolean
			Return MyBase.HasPopulatedMemberEntityCollections()
		
		End Function

		''' <summary>Creates the entity collections queue for recursive fetching of prefetch paths.</summary>
		''' <param name="collectionsQueue">The collections queue to create.</param>
		''' <param name="requiredQueue">The required queue to create.</param>
		Protected Overrides Sub CreateMemberEntityCollectionsQueue(collectionsQueue As Queue(Of IEntityCollection2), requiredQueue As Queue(Of Boolean))
			MyBase.CreateMemberEntityCollectionsQueue(collectionsQueue, requiredQueue)
		
			Dim toAdd As IEntityCollection2 = Nothing
		End Sub

		''' <summary>Create a new TypeDefaultValue Provider</summary>
		Protected Overrides Function CreateTypeDefaultValueProvider() As ITypeDefaultValue
			Return new HelperClasses.TypeDefaultValue()
		End Function

		''' <summary>Gets all related entities of this entity which are directly related, keyed by property name. <br/>
		''' Does not recurse.</summary>
		Public Overrides Function GetRelatedData() As Dictionary(Of string, Object)
			Dim toReturn As Dictionary(Of string, Object) = new Dictionary(Of string, Object)()
			' Both keys are always present. A related member that is not set appears with the
			' value Nothing rather than being left out.
			toReturn.Add("Propertylead", _propertylead)
			toReturn.Add("Seller_", _seller_)
			Return toReturn
		End Function
		
		''' <summary>Adds entity-level internals to the active context if available</summary>
		''' <remarks>The context has to be set before this method is called.</remarks>
		Protected Overrides Sub AddInternalsToContext()
			' Only related entities that are set receive the context. A member assigned later does
			' not get it from here.
			If Not _propertylead Is Nothing Then
				_propertylead.ActiveContext = Me.ActiveContext
			End If
			If Not _seller_ Is Nothing Then
				_seller_.ActiveContext = Me.ActiveContext
			End If
		End Sub

#End Region
		
#Region "Class Property Declarations"
		''' <summary>Returns the relation objects related to the this entity.</summary>
		Public Shared ReadOnly Property Relations() As PropertyownerRelations
			Get
				' A new relations object is built on every read. Cache it in a local when using it
				' repeatedly.
				Return New PropertyownerRelations()
			End Get
		End Property

		''' <summary>Gets the custom properties hashtable for this entity type. key is property key, value is property value</summary>
		Public Shared ReadOnly Property CustomProperties() As Dictionary(Of String, String)
			Get
				Return _customProperties
			End Get
		End Property

		''' <summary>Returns the prefetch path to the Propertylead relations</summary>
		Public Shared ReadOnly Property PrefetchPathPropertylead() As IPrefetchPathElement2
			Get
				' The lead is reached through PropertyleadEntityUsingPropertyid as a one-to-one
				' path, so at most one lead is attached per owner row.
				Return New PrefetchPathElement2(New HelperClasses.EntityCollection(EntityFactoryCache2.GetEntityFactory(GetType(PropertyleadEntityFactory))), _
					Relations.PropertyleadEntityUsingPropertyid, CType(EntityType.PropertyownerEntity, Integer), CType(EntityType.PropertyleadEntity, Integer), 0, Nothing, Nothing, Nothing, Nothing, "Propertylead", SD.LLBLGen.Pro.ORMSupportClasses.RelationType.OneToOne)
			End Get
		End Property

		''' <summary>Returns the prefetch path to the Seller_ relations</summary>
		Public Shared ReadOnly Property PrefetchPathSeller_() As IPrefetchPathElement2
			Get
				' The seller is reached through SellerEntityUsingSeller, also one-to-one, and
				' stored under "Seller_".
				Return New PrefetchPathElement2(New HelperClasses.EntityCollection(EntityFactoryCache2.GetEntityFactory(GetType(SellerEntityFactory))), _
					Relations.SellerEntityUsingSeller, CType(EntityType.PropertyownerEntity, Integer), CType(EntityType.SellerEntity, Integer), 0, Nothing, Nothing, Nothing, Nothing, "Seller_", SD.LLBLGen.Pro.ORMSupportClasses.RelationType.OneToOne)
			End Get
		End Property


		''' <summary>Gets the custom properties hashtable for this entity type. key is property key, value is property value</summary>
		<XmlIgnore()> _
		<Browsable(False)> _
		Public Overrides ReadOnly Property CustomPropertiesOfType() As Dictionary(Of String, String)
			Get
				Return PropertyownerEntity.CustomProperties
			End Get
		End Property
		
		''' <summary>Gets the custom properties hashtable per field. First key is fieldname, value is a dictionary of property key and property value</summary>
		Public Shared ReadOnly Property FieldsCustomProperties() As Dictionary(Of String, Dictionary(Of String, String))
			Get
				Return _fieldsCustomProperties
			End Get
		End Property

		''' <summary>Gets the custom properties hashtable per field. First key is fieldname, value is a dictionary of property key and property value</summary>
		<Browsable(False)> _
		<XmlIgnore()> _
		Public Overrides ReadOnly Property FieldsCustomPropertiesOfType() As Dictionary(Of String, Dictionary(Of String, String))
			Get
				Return PropertyownerEntity.FieldsCustomProperties
			End Get
		End Property

		''' <summary>The Seller property of the Entity Propertyowner<br/><br/></summary>
		''' <value>Property Seller. Type: string</value>
		Public Overridable Property Seller() As String
			Get
				' The literal indexes 0 to 5 must stay in the same order as
				' PropertyownerFieldIndex. Seller is 0 and Propertyid is 1. If they drift apart,
				' PerformDesyncSetupFKFieldChange reacts to the wrong field.
				Return CStr(GetValue((0), True))
			End Get
			Set
				SetValue(0, Value)
			End Set
		End Property

		''' <summary>The Propertyid property of the Entity Propertyowner<br/><br/></summary>
		''' <value>Property Propertyid. Type: string</value>
		Public Overridable Property Propertyid() As String
			Get
				Return CStr(GetValue((1), True))
			End Get
			Set
				SetValue(1, Value)
			End Set
		End Property

		''' <summary>The Createtimestamp property of the Entity Propertyowner<br/><br/></summary>
		''' <value>Property Createtimestamp. Type: datetime</value>
		Public Overridable Property Createtimestamp() As DateTime
			Get
				Return CDate(GetValue((2), True))
			End Get
			Set
				SetValue(2, Value)
			End Set
		End Property

		''' <summary>The Updatetimestamp property of the Entity Propertyowner<br/><br/></summary>
		''' <value>Property Updatetimestamp. Type: datetime</value>
		Public Overridable Property Updatetimestamp() As DateTime
			Get
				Return CDate(GetValue((3), True))
			End Get
			Set
				SetValue(3, Value)
			End Set
		End Property

		''' <summary>The Createuser property of the Entity Propertyowner<br/><br/></summary>
		''' <value>Property Createuser. Type: string</value>
		Public Overridable Property Createuser() As String
			Get
				Return CStr(GetValue((4), True))
			End Get
			Set
				SetValue(4, Value)
			End Set
		End Property

		''' <summary>The Updateuser property of the Entity Propertyowner<br/><br/></summary>
		''' <value>Property Updateuser. Type: string</value>
		Public Overridable Property Updateuser() As String
			Get
				Return CStr(GetValue((5), True))
			End Get
			Set
				SetValue(5, Value)
			End Set
		End Property


		''' <summary>Gets / sets related entity of type 'PropertyleadEntity' which has to be set using a fetch action earlier. If no related entity is set for this property, null is returned. <br/><br/></summary>
		<Browsable(False)> _
		Public Overridable Property Propertylead() As PropertyleadEntity
			Get
				Return _propertylead
			End Get
			Set
				' During deserialization the member is wired directly, without calling into the
				' related entity. That entity may itself still be mid-deserialization.
				If IsDeserializing Then
					SetupSyncPropertylead(value)
				elseIf value Is Nothing Then
					If Not _propertylead Is Nothing Then
						_propertylead.UnsetRelatedEntity(Me, "Propertyowner")
					End If
				Else
					' Setting a lead goes through the lead's own SetRelatedEntity with the name
					' "Propertyowner". That name must match the member name on PropertyleadEntity.
					CType(value, IEntity2).SetRelatedEntity(Me, "Propertyowner")
				End If
			End Set
		End Property

		''' <summary>Gets / sets related entity of type 'SellerEntity' which has to be set using a fetch action earlier. If no related entity is set for this property, null is returned. <br/><br/></summary>
		<Browsable(False)> _
		Public Overridable Property Seller_() As SellerEntity
			Get
				Return _seller_
			End Get
			Set
				' This follows the same three paths as Propertylead: a direct setup while
				' deserializing, unset through the old seller on Nothing, and otherwise set
				' through the new seller.
				If IsDeserializing Then
					SetupSyncSeller_(value)
				elseIf value Is Nothing Then
					If Not _seller_ Is Nothing Then
						_seller_.UnsetRelatedEntity(Me, "Propertyowner")
					End If
				Else
					CType(value, IEntity2).SetRelatedEntity(Me, "Propertyowner")
				End If
			End Set
		End Property

		''' <summary> Gets the inheritance hierarchy type of this instance. </summary>
		<XmlIgnore()> _
		<Browsable(False)> _
		Protected Overrides ReadOnly Property LLBLGenProIsInHierarchyOfType() As InheritanceHierarchyType
			Get
				Return InheritanceHierarchyType.None
			End Get
		End Property

		''' <summary> Returns true if this type is a subtype in an inheritance structure.</summary>
		<XmlIgnore()> _
		<Browsable(False)> _
		Protected Overrides ReadOnly Property LLBLGenProIsSubType() As Boolean
			Get
				Return False
			End Get
		End Property
		
		''' <summary> returns the value (as integer) of the field determining if this instance is of an inheritance subtype</summary>
		<XmlIgnore()> _
		<Browsable(False)> _
		Public Overrides ReadOnly Property LLBLGenProEntityTypeValue() As Integer
			Get
				  ' The value is the same PropertyownerEntity type value used as the source type
				  ' in both prefetch paths.
				  Return CType(AlneLio.RealEstate.Data.EntityType.PropertyownerEntity, Integer)
			End Get
		End Property

#End Region

		''' <summary>Member variables for each related entity</summary>
		Private WithEvents _propertylead As PropertyleadEntity
		Private WithEvents _seller_ As SellerEntity

		#Region "Related Entity event subscription code region"

		''' <summary>Initializes member variables pointing to related entities.</summary>
		Protected Overridable Sub InitClassMembers()
			' The related members are cleared before dependency injection runs, so injected code
			' sees no stale references.
			_propertylead = Nothing
			_seller_ = Nothing
			PerformDependencyInjection()

			OnInitClassMembersComplete()
		End Sub


		''' <summary>Handles the desync (removal of sync) of the Propertylead member.</summary>
		''' <param name="signalRelatedEntity">if set to true, will signal to the related entity to remove the relation which the related entity has.</param>
		''' <param name="resetFKFields">Determines whether to reset the fk fields to their default value.</param>
		Private Sub DesetupSyncPropertylead(signalRelatedEntity As Boolean, resetFKFields As Boolean)
			' The index array names Propertyid as the FK field belonging to this relation. It is
			' the field reset when resetFKFields is True. "Propertyowner" is the member name on
			' the lead side that is signalled.
			Me.PerformDesetupSyncRelatedEntity( _propertylead, AddressOf OnPropertyleadPropertyChanged, "Propertylead", Relations.PropertyleadEntityUsingPropertyid, True, signalRelatedEntity, "Propertyowner", resetFKFields, New Integer() { CInt(PropertyownerFieldIndex.Propertyid) } )
			' The member is cleared only after PerformDesetupSyncRelatedEntity has used the old
			' reference to unhook the handler and signal the other side.
			_propertylead = Nothing
		End Sub

		''' <summary>setups the sync logic for member _propertylead</summary>
		''' <param name="relatedEntity">Instance to set as the related entity of type entityType</param>
		Private Sub SetupSyncPropertylead(relatedEntity As IEntity2)
			' The old member must be desynced before the new one is assigned. Reversing the order
			' would leave the previous lead still linked to this entity and still wired to
			' OnPropertyleadPropertyChanged.
			DesetupSyncPropertylead(True, True)
			_propertylead = DirectCast(relatedEntity, PropertyleadEntity)
			Me.PerformSetupSyncRelatedEntity( _propertylead, AddressOf OnPropertyleadPropertyChanged, "Propertylead", Relations.PropertyleadEntityUsingPropertyid, True, New String() { } )
		End Sub

		''' <summary>Handles property change notifications which are coming in from the related entity.</summary>
		''' <param name="sender">The related entity which fired the event</param>
		''' <param name="e">The event arguments holding the name of the property which value changed.</param>
		Private Sub OnPropertyleadPropertyChanged(sender As Object, e As System.ComponentModel.PropertyChangedEventArgs)
			' No property of the related lead is handled yet. Every change notification falls
			' through without effect.
			Select Case e.PropertyName
				Case Else
			End Select
		End Sub
		
		''' <summary>Handles the desync (removal of sync) of the Seller_ member.</summary>
		''' <param name="signalRelatedEntity">if set to true, will signal to the related entity to remove the relation which the related entity has.</param>
		''' <param name="resetFKFields">Determines whether to reset the fk fields to their default value.</param>
		Private Sub DesetupSyncSeller_(signalRelatedEntity As Boolean, resetFKFields As Boolean)
			Me.PerformDesetupSyncRelatedEntity( _seller_, AddressOf OnSeller_PropertyChanged, "Seller_", Relations.SellerEntityUsingSeller, True, signalRelatedEntity, "Propertyowner", resetFKFields, New Integer() { CInt(PropertyownerFieldIndex.Seller) } )
			_seller_ = Nothing
		End Sub

		''' <summary>setups the sync logic for member _seller_</summary>
		''' <param name="relatedEntity">Instance to set as the related entity of type entityType</param>
		Private Sub SetupSyncSeller_(relatedEntity As IEntity2)
			' The old Seller_ is released, with its Seller FK reset, before the new entity is
			' stored and synced.
			DesetupSyncSeller_(True, True)
			_seller_ = DirectCast(relatedEntity, SellerEntity)
			Me.PerformSetupSyncRelatedEntity( _seller_, AddressOf OnSeller_PropertyChanged, "Seller_", Relations.SellerEntityUsingSeller, True, New String() { } )
		End Sub

		''' <summary>Handles property change notifications which are coming in from the related entity.</summary>
		''' <param name="sender">The related entity which fired the event</param>
		''' <param name="e">The event arguments holding the name of the property which value changed.</param>
		Private Sub OnSeller_PropertyChanged(sender As Object, e As System.ComponentModel.PropertyChangedEventArgs)
			' This is the same as for the lead: changes coming from Seller_ are received but
			' ignored.
			Select Case e.PropertyName
				Case Else
			End Select
		End Sub
		#End Region
		
		''' <summary>Initializes the class members</summary>
		Protected Overridable Sub InitClassEmpty( validator As IValidator, fields As IEntityFields2)
			OnInitializing()
			Me.Fields = fields
			' A new instance is always flagged IsNew, even when a fields object is passed in.
			Me.IsNew = True
			Me.Validator = validator

			InitClassMembers()
			' Fields in the New state get Createtimestamp stamped with local DateTime.Now; fields
			' handed in another state (a fetched row) keep their stored value. The stamp is
			' applied after InitClassMembers, so the fields already exist.
			If Me.Fields.State = EntityState.New Then
				Me.Createtimestamp = DateTime.Now
			End If

			OnInitialized()
		End Sub

		''' <summary>Names of the related entity members of this entity.</summary>
		Public NotInheritable Class MemberNames
			''' <summary>
			''' The private constructor keeps this class a holder of name constants only.
			''' </summary>
			Private Sub New()
			End Sub

			''' <summary>
			''' These strings must equal the Case labels used in SetRelatedEntity,
			''' UnsetRelatedEntity and SetRelatedEntityProperty.
			''' </summary>
			Public Shared ReadOnly Propertylead As String = "Propertylead"
			Public Shared ReadOnly Seller_ As String = "Seller_"
		End Class

	End Class
End Namespace
