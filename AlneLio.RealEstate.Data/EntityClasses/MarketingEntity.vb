Imports System.ComponentModel
Imports System.Runtime.Serialization
Imports System.Xml.Serialization
Imports SD.LLBLGen.Pro.ORMSupportClasses
Imports AlneLio.RealEstate.Data.FactoryClasses
Imports AlneLio.RealEstate.Data.HelperClasses
Imports AlneLio.RealEstate.Data.RelationClasses

Namespace EntityClasses
	''' <summary>
	''' Entity class which represents the entity 'Marketing'.<br/><br/>
	''' </summary>
	<Serializable()> _
	Public Class MarketingEntity
		Inherits CommonEntityBase
		
#Region "Class Member Declarations"
		Private WithEvents _contact As EntityCollection(Of ContactEntity)
		''' <summary>
		''' Shared by all instances and returned by reference through CustomProperties and
		''' FieldsCustomProperties. A change made through one entity is seen by every
		''' MarketingEntity.
		''' </summary>
		Private Shared _customProperties As Dictionary(Of String, String)
		Private Shared _fieldsCustomProperties As Dictionary(Of String, Dictionary(Of String, String))
#End Region

		''' <summary>
		''' Static CTor for setting up custom property hashtables. Is executed before the first instance of this entity class or deriving classes is constructed.
		''' </summary>
		Shared Sub New()
			SetupCustomPropertyHashtables()
		End Sub
		
		''' <summary>
		''' CTor
		''' </summary>
		Public Sub New()
			MyBase.New("MarketingEntity")
			Me.InitClassEmpty(Nothing, Me.CreateFields())
		End Sub 

		''' <summary>
		''' CTor
		''' </summary>
		''' <param name="fields">fields object to set as the fields for this entity.</param>
		Public Sub New(ByVal fields As IEntityFields2)
			MyBase.New("MarketingEntity")
			Me.SetName("MarketingEntity")
			Me.InitClassEmpty(Nothing, fields)
		End Sub

		''' <summary>
		''' CTor
		''' </summary>
		''' <param name="validator">The custom validator object for this MarketingEntity</param>
		Public Sub New(ByVal validator As IValidator)
			MyBase.New("MarketingEntity")

			Me.InitClassEmpty(validator, Me.CreateFields())
		End Sub
		
		''' <summary>
		''' CTor
		''' </summary>
		''' <param name="marketingid">PK value for Marketing which data should be fetched into this Marketing object</param>
		Public Sub New(ByVal marketingid As String)
			MyBase.New("MarketingEntity")
			Me.InitClassEmpty(Nothing, Me.CreateFields())
			' This only sets the key on a new entity. Nothing is read from the database here, and
			' IsNew stays True until an adapter fetches or saves it.
			Me.Marketingid = marketingid
		End Sub
		
		
		''' <summary>
		''' CTor
		''' </summary>
		''' <param name="marketingid">PK value for Marketing which data should be fetched into this Marketing object</param>
		''' <param name="validator">The custom validator object for this MarketingEntity</param>
		Public Sub New(ByVal marketingid As String, ByVal validator As IValidator)
			MyBase.New("MarketingEntity")
				
			Me.InitClassEmpty(validator, Me.CreateFields())
			Me.Marketingid = marketingid
		End Sub
		
		''' <summary> Protected Constructor for deserialization. </summary>
		<EditorBrowsable(EditorBrowsableState.Never)> _
		Protected Sub New(ByVal info As SerializationInfo, ByVal context As StreamingContext)
			MyBase.New(info, context)

			' This condition and the "_contact" key must match GetObjectData exactly. With Fast
			' optimization nothing is written there, so nothing may be read here either. Otherwise
			' GetValue asks for a key the stream does not hold.
			If (SerializationHelper.Optimization <> SerializationOptimization.Fast) Then
				Me._contact = CType(info.GetValue("_contact", GetType(EntityCollection(Of ContactEntity))), EntityCollection(Of ContactEntity))
				' Runs only after _contact is restored, so any fix-up that walks the related
				' collection sees the deserialized contacts.
				Me.FixupDeserialization(FieldInfoProviderSingleton.GetInstance())

			End If

		End Sub

		
		''' <summary>
		''' Performs the desync setup when a FK field has been changed. This can result in a new related object being fetched. 
		''' </summary>
		''' <param name="fieldIndex">The fieldindex.</param>
		''' <remarks>Will set the related entity properties FieldName value (usually 'just' the FK field)</remarks>
		Protected Overrides Sub PerformDesyncSetupFKFieldChange(ByVal fieldIndex As Integer)
			Dim typedIndex As MarketingFieldIndex = CType(fieldIndex, MarketingFieldIndex)
			MyBase.PerformDesyncSetupFKFieldChange(fieldIndex)

		End Sub

		''' <summary> Method which will set the passed in entity as a related entity in the property/field denoted by propertyName </summary>
		<EditorBrowsable(EditorBrowsableState.Never)> _
		Public Overrides Sub SetRelatedEntityProperty(ByVal propertyName As String, ByVal entity As IEntity2)
			Dim relationToUse As String = propertyName
			Select Case relationToUse
				Case "Contact"
					' Unlike SetRelatedEntity, this adds without raising OnRelatedEntitySet. A
					' name other than "Contact" is silently ignored, and an entity that is not a
					' ContactEntity throws InvalidCastException.
					Me.Contact().Add(DirectCast(entity, ContactEntity))

				Case Else
			End Select

		End Sub

		''' <summary> Method which checks if relations are dependent on other relations. If so, ofr the calling entity (this entity) these other relations are ignored. </summary>
		<EditorBrowsable(EditorBrowsableState.Never)> _
		Protected Overrides Function CheckOneWayRelations(ByVal propertyName As String) As Boolean
			Dim relationCount As Integer = 0
			Select Case propertyName
				Case Nothing 
					Return relationCount > 0 Or MyBase.CheckOneWayRelations(Nothing)
				Case Else
					Return MyBase.CheckOneWayRelations(propertyName)
			End Select

		End Function
		


		''' <summary> This function and all its specialized versions below (with the RelatedEntity parameter)
		''' take the related entity specified through the parameters and add it to the internal 'related entity' collection
		''' in the role specified through the properties/fields/parameters. 
		''' So afterwards the related entity is part of the property/field </summary>
		<EditorBrowsable(EditorBrowsableState.Never)> _
		Public Overrides Sub SetRelatedEntity(ByVal relatedEntity As IEntity2, ByVal fieldName As String)
			Dim relationToUse As String = fieldName
			Select Case relationToUse
				Case "Contact"
					' The event is raised only after the contact is in the collection, so handlers
					' see it there.
					Me.Contact().Add(DirectCast(relatedEntity, ContactEntity))
					OnRelatedEntitySet(relatedEntity, fieldName)
				Case Else
			End Select

		End Sub

		''' <summary> This function and all its specialized versions below (with the RelatedEntity parameter)
		''' take the related entity specified through the parameters and remove it from the internal 'related entity' collection
		''' in the role specified through the properties/fields/parameters. 
		''' So afterwards the related entity isn't part of the property/field anymore </summary>
		<EditorBrowsable(EditorBrowsableState.Never)> _
		Public Overrides Sub UnsetRelatedEntity(ByVal relatedEntity As IEntity2, ByVal fieldName As String, ByVal signalRelatedEntityManyToOne As Boolean)
			Dim relationToUse As String = fieldName
			Select Case relationToUse
				Case "Contact"
					' Uses the property, so a removal on an entity that has no collection yet
					' first creates an empty one.
					Me.PerformRelatedEntityRemoval(DirectCast(Me.Contact(), IEntityCollection2), relatedEntity, signalRelatedEntityManyToOne)
					OnRelatedEntityUnset(relatedEntity, fieldName)

				Case Else
			End Select

		End Sub

		''' <summary> Gets a list of all entities objects which are depending on this entity via 1:n relations and hence form a 'depended on' relationship to this entity. Used by
		''' the DataAccessAdapter. </summary>
		Public Overrides Function GetDependingRelatedEntities() As List(Of IEntity2)
			' Marketing has no relation in which it depends on, or is depended on by, a single
			' entity, so both lists are empty. Contacts are saved through
			' GetMemberEntityCollections.
			Dim toReturn As New List(Of IEntity2)()
			Return toReturn
		End Function

		''' <summary> Gets a list of all entities objects which are depended on by this entity via 1:n relations and hence form a 'depending on' relationship to this entity. Used by
		''' the DataAccessAdapter. </summary>
		Public Overrides Function GetDependentRelatedEntities() As List(Of IEntity2)
			Dim toReturn As New List(Of IEntity2)()
			Return toReturn
		End Function
		
		''' <summary> Gets a list of all entitycollections stored inside this entity which should be persisted after this entity. This method is used by the DataAccessAdapter inside
		''' SaveEntity routine. All entities in those collections are saved. </summary>
		Public Overrides Function GetMemberEntityCollections() As List(Of IEntityCollection2)
			Dim toReturn As New List(Of IEntityCollection2)()
			' Goes through the Contact property, so a save always gets a collection here, empty if
			' nothing was loaded.
			toReturn.Add(Me.Contact)
			Return toReturn

		End Function

		''' <summary>ISerializable member. Does custom serialization so event handlers do not get serialized.</summary>
		Public Overrides Sub GetObjectData(ByVal info As SerializationInfo, ByVal context As StreamingContext)
			If (SerializationHelper.Optimization <> SerializationOptimization.Fast) Then
				Dim relatedEntityValue As IEntity2
				Dim relatedEntitiesValue As IEntityCollection2 = Nothing
				relatedEntityValue = Nothing
				relatedEntitiesValue = Nothing
				' An empty collection, or an entity marked for deletion, is written as Nothing.
				' After a round trip _contact is then Nothing, and the Contact getter rebuilds an
				' empty collection on first read.
				If (Me._contact IsNot Nothing) AndAlso (Me._contact.Count > 0) AndAlso Not Me.MarkedForDeletion Then
					relatedEntitiesValue = Me._contact
				End If
				info.AddValue("_contact", relatedEntitiesValue)
			End If

			' The base call comes after _contact is added. Both orders write into the same
			' SerializationInfo, and the key only has to be unique.
			MyBase.GetObjectData(info, context)
		End Sub

		''' <summary> Checks whether the original value for the field specified with fieldIndex is null.</summary>
		''' <returns>true if the original value is null 
		''' false otherwise</returns>
		Public Function TestOriginalFieldValueForNull(ByVal fieldIndex As MarketingFieldIndex) As Boolean
			Return Me.Fields(CInt(fieldIndex)).IsNull

		End Function

		''' <summary> Checks whether the current value for the field specified with fieldIndex is null.</summary>
		''' <returns>true if the current value is null 
		''' false otherwise</returns>
		Public Function TestCurrentFieldValueForNull(ByVal fieldIndex As MarketingFieldIndex) As Boolean
			' Checks the current value, including unsaved changes. TestOriginalFieldValueForNull
			' checks the field's IsNull flag instead.
			Return Me.CheckIfCurrentFieldValueIsNull(CInt(fieldIndex))

		End Function
		
		''' <summary> Gets all relations of this entity with other entity classes. </summary>
		Public Overrides Function GetAllRelations() As List(Of IEntityRelation)
			Return (New MarketingRelations()).GetAllRelations()

		End Function
		

		''' <summary> Returns a new IRelationPredicateBucket object which contains the releation information from this entity to the entity defined by the passed type. </summary>
		Public Overridable Function GetRelationInfoContact() As IRelationPredicateBucket
			Dim bucket As IRelationPredicateBucket = New RelationPredicateBucket()

			' Marketingid is read once, when the bucket is built. Changing the key afterwards does
			' not update an existing bucket.
			bucket.PredicateExpression.Add(New FieldCompareValuePredicate(ContactFields.Marketing, Nothing, ComparisonOperator.Equal, Me.Marketingid))
			Return bucket
		End Function
		
		''' <summary> Creates entity fields object for this entity. Used in constructor to setup this entity in a polymorphic scenario.</summary>
		Protected Overridable Function CreateFields() As IEntityFields2
			Return EntityFieldsFactory.CreateEntityFieldsObject(EntityType.MarketingEntity)
		End Function

		''' <summary> Creates a new instance of the factory related to this entity </summary>
		Protected Overrides Function CreateEntityFactory() As IEntityFactory2
			Return EntityFactoryCache2.GetEntityFactory(GetType(MarketingEntityFactory))
		End Function
		
		''' <summary>Adds the member entity collections to the collections queue: _contact</summary>
		Protected Overrides Sub AddToMemberEntityCollectionsQueue(ByVal collectionsQueue As Queue(Of IEntityCollection2))
			' The three queue methods must keep one order: base collections first, then _contact.
			' GetFromMemberEntityCollectionsQueue dequeues by position, so a collection added here
			' must be added at the same place in the other two.
			MyBase.AddToMemberEntityCollectionsQueue(collectionsQueue)
			collectionsQueue.Enqueue(Me._contact)

		End Sub
		
		''' <summary>Gets the member entity collections from the collections queue: _contact</summary>
		Protected Overrides Sub GetFromMemberEntityCollectionsQueue(ByVal collectionsQueue As Queue(Of IEntityCollection2))
			MyBase.GetFromMemberEntityCollectionsQueue(collectionsQueue)
			' DirectCast throws if the item at this position is not a contact collection, which
			' shows up as an ordering mismatch. A queued Nothing passes through as Nothing.
			Me._contact = DirectCast(collectionsQueue.Dequeue(), EntityCollection(Of ContactEntity))

		End Sub
		
		''' <summary>Determines whether there are populated member entity collections</summary>
		Protected Overrides Function HasPopulatedMemberEntityCollections() As Boolean
			' This tests only for existence. An empty collection counts as populated, and any read
			' of Contact creates one.
			If(Me._contact IsNot Nothing) Then
				Return True
			End If
			
			Return MyBase.HasPopulatedMemberEntityCollections()

		End Function
		
		''' <summary>Creates the related type specific entity collections</summary>
		Protected Overrides Sub CreateMemberEntityCollectionsQueue(ByVal collectionsQueue As Queue(Of IEntityCollection2), ByVal requiredQueue As Queue(Of Boolean))
			MyBase.CreateMemberEntityCollectionsQueue(collectionsQueue, requiredQueue)
			
			Dim collectionToAdd As IEntityCollection2 = Nothing
			' Takes exactly one flag for _contact after the base has taken its own. A False flag
			' still enqueues Nothing, so the positions in collectionsQueue stay aligned.
			If requiredQueue.Dequeue() Then
				collectionToAdd = New EntityCollection(Of ContactEntity)(EntityFactoryCache2.GetEntityFactory(GetType(ContactEntityFactory)))
			Else
				collectionToAdd = Nothing
			End If
			collectionsQueue.Enqueue(collectionToAdd)

		End Sub
		
		''' <summary> Creates a new instance of the ITypeDefaultValue implementation object used with the entity </summary>
		Protected Overrides Function CreateTypeDefaultValueProvider() As ITypeDefaultValue
			Return New TypeDefaultValue()
		End Function
		
		''' <summary> Retrieves all related data in the context of this Entity in a dictionary</summary>
		''' <returns> Name-Value pair of the related entity and the entity object in the context of this Entity</returns>
		Public Overrides Function GetRelatedData() As Dictionary(Of String, Object)
			Dim toReturn As Dictionary(Of String, Object) = New Dictionary(Of String, Object)()
			' Reads the field rather than the property, so the value is Nothing until the
			' collection has been created.
			toReturn.Add("Contact", Me._contact)
			Return toReturn
		End Function
		
		''' <summary> Adds the internals to the Active Context (if not already added). Is called inside the FetchUsingXXX methods so related entities are
		''' available inside entity event handlers before the entity is actually added to the objectgraph/collection</summary>
		Protected Overrides Sub AddInternalsToContext()
			' Skipped when no collection exists yet. A collection created later by the getter does
			' not get the context from here.
			If(Me._contact IsNot Nothing) Then
				Me._contact.ActiveContext = Me.ActiveContext
			End If

		End Sub 

		''' <summary> Initializes the class with empty data, as if it is a new Entity. Is also called when the Clear() method is called.</summary>
		Protected Overridable Sub InitClassMembers()
			' Also runs on Clear, which drops any loaded contacts. The next read of Contact starts
			' with an empty collection.
			Me._contact = Nothing
			PerformDependencyInjection()
			OnInitClassMembersComplete()
		End Sub

		''' <summary>Initializes the hashtables for the entity type and entity field custom properties.</summary>
		Private Shared Sub SetupCustomPropertyHashtables()
			' Runs once from the shared constructor. Each field gets its own empty dictionary,
			' keyed by the property name.
			_customProperties = New Dictionary(Of String, String)()
			_fieldsCustomProperties = New Dictionary(Of String, Dictionary(Of String, String))()
			
			Dim fieldHashtable As Dictionary(Of String, String) = Nothing
			fieldHashtable = New Dictionary(Of String, String)()
			' A new mapped field needs its own entry here under its property name, or lookups by
			' that name find nothing. Adding the same name twice throws ArgumentException on first
			' use of the type.
			_fieldsCustomProperties.Add("Marketingid", fieldHashtable)
			fieldHashtable = New Dictionary(Of String, String)()
			_fieldsCustomProperties.Add("Marketingname", fieldHashtable)
			fieldHashtable = New Dictionary(Of String, String)()
			_fieldsCustomProperties.Add("Campaignprice", fieldHashtable)
			fieldHashtable = New Dictionary(Of String, String)()
			_fieldsCustomProperties.Add("Updateuser", fieldHashtable)
			fieldHashtable = New Dictionary(Of String, String)()
			_fieldsCustomProperties.Add("Createuser", fieldHashtable)
			fieldHashtable = New Dictionary(Of String, String)()
			_fieldsCustomProperties.Add("Updatetimestamp", fieldHashtable)
			fieldHashtable = New Dictionary(Of String, String)()
			_fieldsCustomProperties.Add("Createtimestamp", fieldHashtable)
		End Sub

		''' <summary>Initializes the class with empty data, as if it is a new Entity.</summary>
		''' <param name="validator">The validator object for this MarketingEntity</param>
		''' <param name="fields">Fields of this entity</param>
		Protected Overridable Sub InitClassEmpty(ByVal validator As IValidator, ByVal fields As IEntityFields2)
			Me.OnInitializing()

			' Fields must be assigned before InitClassMembers and before any SetValue. That is why
			' the key constructors set Marketingid only after InitClassEmpty returns.
			Me.Fields = fields
			Me.IsNew = True
			Me.Validator = validator
			InitClassMembers()

			If Me.Fields.State = EntityState.New Then
				Marketingid = Guid.NewGuid().ToString
			End If

			OnInitialized()
		End Sub

#Region "Custom Property Hashtable Setup"
		''' <summary> The relations object holding all relations of this entity with other entity classes. </summary>
		Public Shared ReadOnly Property Relations() As MarketingRelations
			Get
				' A new relations object is returned on every access. Nothing is cached.
				Return New MarketingRelations()
			End Get
		End Property
		
		''' <summary>The custom properties for this entity type.</summary>
		Public Shared ReadOnly Property CustomProperties() As Dictionary(Of String, String)
			Get
				Return _customProperties
			End Get
		End Property
		
		''' <summary> Returns a IPrefetchPathElement Object which contains all information to prefetch the related entities of type 'ContactEntity' for this entity.</summary>
		''' <returns> Filled IPrefetchPathElement2 instance.</returns>
		Public Shared ReadOnly Property PrefetchPathContact() As IPrefetchPathElement2
			Get
				' A new element and a new empty collection are built on each read, so callers may
				' change what they get without affecting other callers.
				Return New PrefetchPathElement2(New EntityCollection(Of ContactEntity)(EntityFactoryCache2.GetEntityFactory(GetType(ContactEntityFactory))), _
						 CType(MarketingEntity.Relations.ContactEntityUsingMarketing, IEntityRelation), _
						 CType(46, Int32), CType(18, Int32), CType(0, Int32), Nothing, Nothing, Nothing, Nothing, "Contact", SD.LLBLGen.Pro.ORMSupportClasses.RelationType.OneToMany)
			End Get
		End Property
#End Region

		''' <summary>The custom properties for the type of this entity instance.</summary>
		<Browsable(False), XmlIgnoreAttribute()> _
		Public Overrides ReadOnly Property CustomPropertiesOfType() As Dictionary(Of String, String)
			Get
				Return CustomProperties
			End Get
		End Property
		
		''' <summary>The custom properties for the fields of this entity type.</summary>
		Public Shared ReadOnly Property FieldsCustomProperties() As Dictionary(Of String, Dictionary(Of String, String))
			Get
				Return _fieldsCustomProperties
			End Get
		End Property
		
		''' <summary>The custom properties for the fields of the type of this entity instance.</summary>
		<Browsable(False), XmlIgnoreAttribute()> _
		Public Overrides ReadOnly Property FieldsCustomPropertiesOfType() As Dictionary(Of String, Dictionary(Of String, String))
			Get
				Return FieldsCustomProperties
			End Get
		End Property
		

		''' <summary> The Marketingid property of the Entity Marketing<br/><br/></summary>
		''' <remarks>Mapped on  table field: "Marketing"."MARKETINGID"<br/>
		''' Table field type characteristics (type, precision, scale, length): VarChar, 0, 0, 36.<br/>
		''' Table field behavior characteristics (is nullable, is PK, is identity): false, true, false<br/></remarks>
		Public Overridable Property Marketingid() As String
			Get
				' Primary key, at most 36 characters in the column, and not nullable.
				Return CStr(Me.GetValue(CInt(MarketingFieldIndex.Marketingid), True))
			End Get
			Set
				Me.SetValue(CInt(MarketingFieldIndex.Marketingid), value)
			End Set
		End Property
		''' <summary> The Marketingname property of the Entity Marketing<br/><br/></summary>
		''' <remarks>Mapped on  table field: "Marketing"."MARKETINGNAME"<br/>
		''' Table field type characteristics (type, precision, scale, length): VarChar, 0, 0, 36.<br/>
		''' Table field behavior characteristics (is nullable, is PK, is identity): false, false, false<br/></remarks>
		Public Overridable Property Marketingname() As String
			Get
				Return CStr(Me.GetValue(CInt(MarketingFieldIndex.Marketingname), True))
			End Get
			Set
				Me.SetValue(CInt(MarketingFieldIndex.Marketingname), value)
			End Set
		End Property
		''' <summary> The Campaignprice property of the Entity Marketing<br/><br/></summary>
		''' <remarks>Mapped on  table field: "Marketing"."CAMPAIGNPRICE"<br/>
		''' Table field type characteristics (type, precision, scale, length): Numeric, 18, 2, 0.<br/>
		''' Table field behavior characteristics (is nullable, is PK, is identity): true, false, false<br/></remarks>
		Public Overridable Property Campaignprice() As Decimal
			Get
				' The column is nullable. The True argument makes a null come back as the type
				' default, so a null price cannot be told apart from a stored one without
				' TestCurrentFieldValueForNull.
				Return CDec(Me.GetValue(CInt(MarketingFieldIndex.Campaignprice), True))
			End Get
			Set
				Me.SetValue(CInt(MarketingFieldIndex.Campaignprice), value)
			End Set
		End Property
		''' <summary> The Updateuser property of the Entity Marketing<br/><br/></summary>
		''' <remarks>Mapped on  table field: "Marketing"."UPDATEUSER"<br/>
		''' Table field type characteristics (type, precision, scale, length): VarChar, 0, 0, 20.<br/>
		''' Table field behavior characteristics (is nullable, is PK, is identity): true, false, false<br/></remarks>
		Public Overridable Property Updateuser() As String
			Get
				Return CStr(Me.GetValue(CInt(MarketingFieldIndex.Updateuser), True))
			End Get
			Set
				Me.SetValue(CInt(MarketingFieldIndex.Updateuser), value)
			End Set
		End Property
		''' <summary> The Createuser property of the Entity Marketing<br/><br/></summary>
		''' <remarks>Mapped on  table field: "Marketing"."CREATEUSER"<br/>
		''' Table field type characteristics (type, precision, scale, length): VarChar, 0, 0, 20.<br/>
		''' Table field behavior characteristics (is nullable, is PK, is identity): true, false, false<br/></remarks>
		Public Overridable Property Createuser() As String
			Get
				Return CStr(Me.GetValue(CInt(MarketingFieldIndex.Createuser), True))
			End Get
			Set
				Me.SetValue(CInt(MarketingFieldIndex.Createuser), value)
			End Set
		End Property
		''' <summary> The Updatetimestamp property of the Entity Marketing<br/><br/></summary>
		''' <remarks>Mapped on  table field: "Marketing"."UPDATETIMESTAMP"<br/>
		''' Table field type characteristics (type, precision, scale, length): TimeStamp, 0, 0, 8.<br/>
		''' Table field behavior characteristics (is nullable, is PK, is identity): false, false, false<br/></remarks>
		Public Overridable Property Updatetimestamp() As Date
			Get
				' The column is not nullable, so a save needs a value here.
				Return CDate(Me.GetValue(CInt(MarketingFieldIndex.Updatetimestamp), True))
			End Get
			Set
				Me.SetValue(CInt(MarketingFieldIndex.Updatetimestamp), value)
			End Set
		End Property
		''' <summary> The Createtimestamp property of the Entity Marketing<br/><br/></summary>
		''' <remarks>Mapped on  table field: "Marketing"."CREATETIMESTAMP"<br/>
		''' Table field type characteristics (type, precision, scale, length): TimeStamp, 0, 0, 8.<br/>
		''' Table field behavior characteristics (is nullable, is PK, is identity): false, false, false<br/></remarks>
		Public Overridable Property Createtimestamp() As Date
			Get
				Return CDate(Me.GetValue(CInt(MarketingFieldIndex.Createtimestamp), True))
			End Get
			Set
				Me.SetValue(CInt(MarketingFieldIndex.Createtimestamp), value)
			End Set
		End Property


		''' <summary> Retrieves the related entities of type 'ContactEntity', using a relation of type '1:n'</summary>
		<TypeContainedAttribute(GetType(ContactEntity))> _
		Public Overridable ReadOnly Property Contact() As EntityCollection(Of ContactEntity)
			Get
				' Built on first read, so Contact never returns Nothing, even after
				' InitClassMembers or deserialization left _contact as Nothing.
				If Me._contact Is Nothing Then
					Me._contact = New EntityCollection(Of ContactEntity)(EntityFactoryCache2.GetEntityFactory(GetType(ContactEntityFactory)))
					' Registers this entity as the owner of the collection under the name
					' "Marketing_", before it is handed out.
					Me._contact.SetContainingEntityInfo(Me, "Marketing_")
				End If
				Return Me._contact
			End Get
		End Property

		''' <summary> Returns None as this Entity doesn't have subtypes</summary>
		<Browsable(False), XmlIgnoreAttribute()> _
		Protected Overrides ReadOnly Property LLBLGenProIsInHierarchyOfType() As InheritanceHierarchyType
			Get
				Return InheritanceHierarchyType.None
			End Get
		End Property

		''' <summary> Returns false as this Entity is not a subtype </summary>
		<Browsable(False), XmlIgnoreAttribute()> _
		Protected Overrides ReadOnly Property LLBLGenProIsSubType() As Boolean
			Get
				Return False
			End Get
		End Property
		
		''' <summary>Returns the integer value for this entity which matches the value in the 'Type' field (or is calculated based on other fields) which indicates which type
		''' of entity is present in the field values.</summary>
		<Browsable(False), XmlIgnoreAttribute()> _
		Public Overrides ReadOnly Property LLBLGenProEntityTypeValue() As Integer
			Get
				' Marketing has no subtypes, so this value is the same for every instance.
				Return CType(EntityType.MarketingEntity, Integer)
			End Get
		End Property

		''' <summary>
		''' Member names of the properties/fields of the entity.
		''' </summary>
		Public NotInheritable Class MemberNames
			''' <summary>
			''' Must equal the "Contact" case labels in SetRelatedEntity, SetRelatedEntityProperty
			''' and UnsetRelatedEntity, and the key used in GetRelatedData.
			''' </summary>
			Public Shared ReadOnly Contact As String = "Contact"

			Private Sub New()
			End Sub
		End Class
		

#Region "Included Code"

#End Region

	End Class
End Namespace
