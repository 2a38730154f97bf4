Imports System.ComponentModel
Imports System.Runtime.Serialization
Imports System.Xml.Serialization
Imports SD.LLBLGen.Pro.ORMSupportClasses
Imports AlneLio.RealEstate.Data.HelperClasses
Imports AlneLio.RealEstate.Data.FactoryClasses
Imports AlneLio.RealEstate.Data.RelationClasses


Namespace EntityClasses
	''' <summary>
	''' Residence record that links one-to-one to a contact through the Contact key field. Field
	''' values live in the base class and are read and written by ResidenceFieldIndex position. The
	''' related ContactEntity object is kept separately in _contact_.
	''' </summary>
	<Serializable()> _
	Public Class ResidenceEntity 
		Inherits CommonEntityBase
		

#Region "Class Member Declarations"
		''' <summary>
		''' This holds the loaded related contact, or Nothing when none is attached. It changes only
		''' through SetupSyncContact_ and DesetupSyncContact_, so the event hookups and the Contact
		''' key field stay in step with it.
		''' </summary>
		Private WithEvents _contact_ As ContactEntity
		''' <summary>
		''' Both dictionaries are shared by every ResidenceEntity instance, so any entry added
		''' through CustomProperties or FieldsCustomProperties is seen by all of them.
		''' </summary>
		Private Shared _customProperties As Dictionary(Of String, String)
		Private Shared _fieldsCustomProperties As Dictionary(Of String, Dictionary(Of String, String))
#End Region

		''' <summary>Static CTor for setting up custom property hashtables. Is executed before the first instance of this entity class is referenced in code.</summary>
		Shared Sub New()
			' This runs once, before any instance or shared member is used. CustomProperties and
			' FieldsCustomProperties therefore never return Nothing.
			SetupCustomPropertyHashtables()
		End Sub

		''' <summary>CTor</summary>
		Public Sub New()
			MyBase.New("ResidenceEntity")
			
			' For a new entity, InitClassEmpty also assigns a fresh Residentid and
			' Createtimestamp.
			InitClassEmpty(Nothing, CreateFields())
		End Sub


		''' <summary>CTor</summary>
		''' <param name="fields">Fields object to set as the fields for this entity.</param>
		Public Sub New(  ByVal fields As IEntityFields2 )

			MyBase.New("ResidenceEntity")
			' Unlike the other constructors, this one also calls SetName with the same entity
			' name.
			SetName("ResidenceEntity")
			' The fields object is used as passed in. The Residentid and Createtimestamp defaults
			' are applied only if its state is New, so fields from a fetched row keep their stored
			' key.
			InitClassEmpty(nothing, fields)
		End Sub


		''' <summary>CTor</summary>
		''' <param name="validator">The custom validator object for this ResidenceEntity</param>
		Public Sub New( ByVal validator As IValidator)

			MyBase.New("ResidenceEntity")
			
			InitClassEmpty(validator, CreateFields())
		End Sub


		''' <summary>CTor</summary>
		''' <param name="residentid">PK value for Residence which data should be fetched into this Residence object</param>
		Public Sub New( ByVal residentid As System.String)

			MyBase.New("ResidenceEntity")
			
			InitClassEmpty(nothing, CreateFields())
			' This overwrites the Guid that InitClassEmpty just assigned. The constructor only
			' stores the key; no row data is read here.
			Me.Residentid = residentid
		End Sub

		''' <summary>CTor</summary>
		''' <param name="residentid">PK value for Residence which data should be fetched into this Residence object</param>
		''' <param name="validator">The custom validator object for this ResidenceEntity</param>
		Public Sub New( ByVal residentid As System.String, ByVal validator As IValidator)

			MyBase.New("ResidenceEntity")
			
			InitClassEmpty(validator, CreateFields())
			' As above, the supplied key replaces the generated Guid.
			Me.Residentid = residentid
		End Sub

		''' <summary>Protected Constructor for deserialization.</summary> 
		''' <param name="info">Serialization info object to deserialize from</param>
		''' <param name="context">Deserialization context to deserialize from</param>
		<EditorBrowsable(EditorBrowsableState.Never)> _
		Protected Sub New(ByVal info As SerializationInfo, ByVal context As StreamingContext)
			MyBase.New(info, context)
			' This must mirror GetObjectData. In Fast mode neither side handles "_contact_", and
			' in every other mode both must, or GetValue fails on a missing key.
			If SerializationHelper.Optimization <> SerializationOptimization.Fast Then
				_contact_ = CType(info.GetValue("_contact_", GetType(ContactEntity)), ContactEntity)
				If Not _contact_ Is Nothing Then
					' Event handlers are not serialized, so the AfterSave subscription on the
					' restored contact has to be attached again here.
					AddHandler _contact_.AfterSave, AddressOf OnEntityAfterSave
				End If
				' This runs only after _contact_ is restored, so the fix-up sees the related
				' contact.
				MyBase.FixupDeserialization(FieldInfoProviderSingleton.GetInstance())
			End If
		End Sub


#Region "Custom Methods"

		''' <summary>Will perform a desync run on the FK fields mapping on the field with index fieldIndex</summary>
		''' <param name="fieldIndex">The fieldindex.</param>
		Protected Overrides Sub PerformDesyncSetupFKFieldChange(ByVal fieldIndex As Integer)
			' When the Contact key field changes, the attached contact object no longer matches it
			' and is dropped. The contact is told, but the key field is not reset, because it
			' holds the value just set.
			Select Case CType(fieldIndex, ResidenceFieldIndex)
				Case ResidenceFieldIndex.Contact
					DesetupSyncContact_(True, False)
				' Other fields are not foreign keys of this entity, so the base class handles
				' them.
				Case Else
					MyBase.PerformDesyncSetupFKFieldChange(fieldIndex)
			End Select
		End Sub

		''' <summary> Sets the related entity property to the entity specified. If the property is a collection, it will add the entity specified to that collection.</summary>
		''' <param name="propertyName">Name of the property.</param>
		''' <param name="entity">Entity to set as an related entity</param>
		''' <remarks>Used by prefetch path logic</remarks>
		<EditorBrowsable(EditorBrowsableState.Never)> _
		Public Overrides Sub SetRelatedEntityProperty(ByVal propertyName As String, ByVal entity As IEntity2)
			Select Case propertyName
				Case "Contact_"
					' The cast throws InvalidCastException if anything other than a ContactEntity
					' is passed. Unknown property names are ignored.
					Me.Contact_ = CType(entity, ContactEntity)
			End Select
		End Sub
		''' <summary>Checks if this entity has some additional one way relations, which are not visible from the pk or fk fields in this entity. </summary>
		<EditorBrowsable(EditorBrowsableState.Never)> _
		Protected Overrides Function CheckOneWayRelations(ByVal propertyName As String) As Boolean
			' numberOfOneWayRelations stays 0, so for Nothing the result is the base class result alone.
			Dim numberOfOneWayRelations As Integer = 0
			Select Case propertyName
				Case Nothing
					Return numberOfOneWayRelations > 0 Or MyBase.CheckOneWayRelations(Nothing)

				Case Else
					Return MyBase.CheckOneWayRelations(propertyName)
			End Select
		End Function

		''' <summary>Sets the related entity property to the entity specified. </summary>
		''' <param name="relatedEntity">Entity to set as the related entity of this entity</param>
		''' <param name="fieldName">Name of the field mapping onto the related entity. This can be either a PK field (RelatedEntityHasAnFKRelation = false) or an FK field (RelatedEntityHasAnFKRelation = true)</param>
		<EditorBrowsable(EditorBrowsableState.Never)> _
		Public Overrides Sub SetRelatedEntity(ByVal relatedEntity As IEntity2, ByVal fieldName as  String)
			Select Case fieldName 
				Case "Contact_"
					' The sync is set up before the event is raised, so handlers already see the
					' new contact.
					SetupSyncContact_(relatedEntity)
					OnRelatedEntitySet(relatedEntity, fieldName)
			End Select
		End Sub

		''' <summary>Unsets the related entity property of the property / fieldName specified passed in. This can be an entity (1:1) or entity collection (1:n). </summary>
		''' <param name="relatedEntity">Entity to unset as the related entity of this entity</param>
		''' <param name="fieldName">Name of the property / fieldname to unset the related entity of.</param>
		<EditorBrowsable(EditorBrowsableState.Never)> _
		Public Overrides Sub UnsetRelatedEntity(ByVal relatedEntity As IEntity2, ByVal fieldName As String, byVal signalRelatedEntityManyToOne As Boolean)
			Select Case fieldName
				Case "Contact_"
					' resetFKFields is True here, so the Contact key field is cleared along with
					' the object link.
					DesetupSyncContact_(False, True)
					OnRelatedEntityUnset(relatedEntity, fieldName)
			End Select
			
		End Sub
		''' <summary>Gets a list of all directly depending related entities, which will get deleted when this entity is deleted. The prefetch path is used to define which directly depending entities should be included.</summary>
		''' <returns>List with entities.</returns>
		Public Overrides Function GetDependingRelatedEntities() As List(Of IEntity2)
			' Deleting a residence removes no other entities, so this list is always empty.
			Dim toReturn As New List(Of IEntity2)()
			Return toReturn
		End Function

		''' <summary>Gets the dependent related entities, which will get deleted when this entity is deleted. The prefetch path is used to define which dependent entities should be included.</summary>
		''' <returns>List with entities.</returns>
		Public Overrides Function GetDependentRelatedEntities() As List(Of IEntity2)
			Dim toReturn As New List(Of IEntity2)()
			' The contact is the entity this record points to. It is listed only when it has been
			' loaded.
			If Not _contact_ Is nothing Then
				toReturn.Add(_contact_)
			End If
			Return toReturn
		End Function		

		''' <summary>Gets a list of all the member entity collections, which will get deleted when this entity is deleted. The prefetch path is used to define which member collections should be included.</summary>
		''' <returns>List of entity collections.</returns>
		Public Overrides Function GetMemberEntityCollections() As List(Of IEntityCollection2)
			Dim toReturn As New List(Of IEntityCollection2)()
			Return toReturn
		End Function

		''' <summary>ISerializable member. Does custom serialization so event handlers do not get serialized.</summary>
		''' <param name="info">Serialization info object to serialize to</param>
		''' <param name="context">Serialization context</param>
		Public Overrides Sub GetObjectData(ByVal info As SerializationInfo, ByVal context As StreamingContext)
			If SerializationHelper.Optimization <> SerializationOptimization.Fast Then
				' The key is written even when its value is Nothing, because the deserialization
				' constructor reads it unconditionally outside Fast mode.
				Dim relatedEntityValue As IEntity2 = Nothing
				relatedEntityValue = Nothing
				' A residence marked for deletion is serialized without its contact, so the
				' contact graph does not travel with it.
				If Not Me.MarkedForDeletion Then
					relatedEntityValue = _contact_
				End If
				info.AddValue("_contact_", relatedEntityValue)
			End If
			MyBase.GetObjectData(info, context)
		End Sub

		''' <summary>Returns true if the original value for the field with the fieldIndex passed in, read from the persistent storage was NULL, false otherwise.</summary>
		''' <param name="fieldIndex">Index of the field to test if that field was NULL in the persistent storage</param>
		Public Function TestOriginalFieldValueForNull(ByVal fieldIndex As ResidenceFieldIndex) As Boolean
			' Fields(i).IsNull reflects the value read from storage, not any value assigned since.
			Return MyBase.Fields(CInt(fieldIndex)).IsNull
		End Function

		''' <summary>Returns true if the current value for the field with the fieldIndex passed in represents null/not defined, false otherwise.</summary>
		''' <param name="fieldIndex">Index of the field to test if its currentvalue is null/undefined</param>
		Public Function TestCurrentFieldValueForNull(ByVal fieldIndex As ResidenceFieldIndex) As Boolean
			' This tests the current value, so it can differ from TestOriginalFieldValueForNull
			' after a set.
			Return MyBase.CheckIfCurrentFieldValueIsNull(CInt(fieldIndex))
		End Function

		''' <summary>Gets all relations of the ResidenceEntity.</summary>
		Public Overrides Function GetAllRelations() As List(Of IEntityRelation)
			' A new ResidenceRelations is built on each call.
			Return New ResidenceRelations().GetAllRelations()
		End Function

		''' <summary>Returns a new predicate bucket to fetch the related entity of type 'Contact'.</summary>
		Public Overridable Function GetRelationInfoContact_() As IRelationPredicateBucket
			Dim bucket As IRelationPredicateBucket = New RelationPredicateBucket()
			' The bucket captures the Contact key as it is now. A bucket made before Contact
			' changes still targets the old contact.
			bucket.PredicateExpression.Add(New FieldCompareValuePredicate(ContactFields.Contactid, Nothing, ComparisonOperator.Equal, Me.Contact))
			Return bucket
		End Function

		''' <summary>Creates entity fields object for this entity.</summary>
		Protected Overridable Function CreateFields() As IEntityFields2
			Return EntityFieldsFactory.CreateEntityFieldsObject(EntityType.ResidenceEntity)
		End Function

		''' <summary>Creates a new instance of the factory related to this entity</summary>
		Protected Overrides Function CreateEntityFactory() As IEntityFactory2
			' The factory comes from a shared cache, not a new instance per entity.
			Return EntityFactoryCache2.GetEntityFactory(GetType(ResidenceEntityFactory))
		End Function

		''' <summary>Adds the member collections to the collections queue (base first)</summary>
		Protected Overrides Sub AddToMemberEntityCollectionsQueue(ByVal collectionsQueue As Queue(Of IEntityCollection2))
			MyBase.AddToMemberEntityCollectionsQueue(collectionsQueue)
		End Sub

		''' <summary>Gets the member collections queue from the queue (base first)</summary>
		Protected Overrides Sub GetFromMemberEntityCollectionsQueue(ByVal collectionsQueue As Queue(Of IEntityCollection2))
			MyBase.GetFromMemberEntityCollectionsQueue(collectionsQueue)
		End Sub

		''' <summary>Determines whether the entity has populated member collections</summary>
		Protected Overrides Function HasPopulatedMemberEntityCollections() As Boolean
			Return MyBase.HasPopulatedMemberEntityCollections()
		End Function

		''' <summary>Creates the member entity collections queue.</summary>
		Protected Overrides Sub CreateMemberEntityCollectionsQueue(ByVal collectionsQueue As Queue(Of IEntityCollection2), ByVal requiredQueue As Queue(Of Boolean))
			MyBase.CreateMemberEntityCollectionsQueue(collectionsQueue, requiredQueue)
		End Sub

		''' <summary>Creates the ITypeDefaultValue instance used to provide default values for value types</summary>
		Protected Overrides Function CreateTypeDefaultValueProvider() As ITypeDefaultValue
			' Value-type properties such as Yearslived or Rental get their default values from
			' this provider.
			Return New TypeDefaultValue()
		End Function

		''' <summary>Gets all related data objects, stored by name.</summary>
		Public Overrides Function GetRelatedData() As Dictionary(Of String, Object)
			Dim toReturn As New Dictionary(Of String, Object)()
			' The entry is always present, with a value of Nothing when no contact is loaded.
			toReturn.Add("Contact_", _contact_)
			Return toReturn
		End Function

		''' <summary>Adds the internals to the active context.</summary>
		Protected Overrides Sub AddInternalsToContext()
			' The contact joins the same context only when it is loaded.
			If Not _contact_ Is Nothing Then
				_contact_.ActiveContext = MyBase.ActiveContext
			End If
		End Sub

		''' <summary>Initializes the class members</summary>
		Protected Overridable Sub InitClassMembers()
			' The link is cleared before dependency injection and the completion hook run, so both
			' start with no related contact.
			_contact_ = Nothing
			PerformDependencyInjection()
			OnInitClassMembersComplete()
		End Sub
			
	#Region "Custom Property Hashtable Setup"
		''' <summary> Initializes the hashtables for the entity type and entity field custom properties. </summary>
		Private Shared Sub SetupCustomPropertyHashtables()
			' Every field name gets an empty dictionary, so a lookup by any of the 20 field names
			' never throws KeyNotFoundException. The keys must match the property names. A
			' duplicate Add would throw here and leave the type unusable.
			_customProperties = New Dictionary(Of String, String)()
			_fieldsCustomProperties = New Dictionary(Of String, Dictionary(Of String, String))()
			Dim fieldHashtable As Dictionary(Of String, String) = Nothing
			fieldHashtable = New Dictionary(Of String, String)()
			_fieldsCustomProperties.Add("Residentid", fieldHashtable)
			fieldHashtable = New Dictionary(Of String, String)()
			_fieldsCustomProperties.Add("Address", fieldHashtable)
			fieldHashtable = New Dictionary(Of String, String)()
			_fieldsCustomProperties.Add("City", fieldHashtable)
			fieldHashtable = New Dictionary(Of String, String)()
			_fieldsCustomProperties.Add("State", fieldHashtable)
			fieldHashtable = New Dictionary(Of String, String)()
			_fieldsCustomProperties.Add("Zip", fieldHashtable)
			fieldHashtable = New Dictionary(Of String, String)()
			_fieldsCustomProperties.Add("County", fieldHashtable)
			fieldHashtable = New Dictionary(Of String, String)()
			_fieldsCustomProperties.Add("Contact", fieldHashtable)
			fieldHashtable = New Dictionary(Of String, String)()
			_fieldsCustomProperties.Add("Updatetimestamp", fieldHashtable)
			fieldHashtable = New Dictionary(Of String, String)()
			_fieldsCustomProperties.Add("Createtimestamp", fieldHashtable)
			fieldHashtable = New Dictionary(Of String, String)()
			_fieldsCustomProperties.Add("Createuser", fieldHashtable)
			fieldHashtable = New Dictionary(Of String, String)()
			_fieldsCustomProperties.Add("Updateuser", fieldHashtable)
			fieldHashtable = New Dictionary(Of String, String)()
			_fieldsCustomProperties.Add("Landlordname", fieldHashtable)
			fieldHashtable = New Dictionary(Of String, String)()
			_fieldsCustomProperties.Add("Landlordphone", fieldHashtable)
			fieldHashtable = New Dictionary(Of String, String)()
			_fieldsCustomProperties.Add("Landlordfax", fieldHashtable)
			fieldHashtable = New Dictionary(Of String, String)()
			_fieldsCustomProperties.Add("Yearslived", fieldHashtable)
			fieldHashtable = New Dictionary(Of String, String)()
			_fieldsCustomProperties.Add("Monthlypayment", fieldHashtable)
			fieldHashtable = New Dictionary(Of String, String)()
			_fieldsCustomProperties.Add("Landlordcontact", fieldHashtable)
			fieldHashtable = New Dictionary(Of String, String)()
			_fieldsCustomProperties.Add("Beginningdate", fieldHashtable)
			fieldHashtable = New Dictionary(Of String, String)()
			_fieldsCustomProperties.Add("Endingdate", fieldHashtable)
			fieldHashtable = New Dictionary(Of String, String)()
			_fieldsCustomProperties.Add("Rental", fieldHashtable)
		End Sub
	#End Region
	
		''' <summary> Removes the sync logic for member _contact_</summary>
		''' <param name="signalRelatedEntity">If set to true, it will call the related entity's UnsetRelatedEntity method</param>
		''' <param name="resetFKFields">if set to true it will also reset the FK fields pointing to the related entity</param>
		Private Sub DesetupSyncContact_( ByVal signalRelatedEntity As Boolean, ByVal resetFKFields As Boolean )
			' "Residence" is the name of this link on the contact side. The index array lists the
			' key fields to clear when resetFKFields is True.
			PerformDesetupSyncRelatedEntity( _contact_, New PropertyChangedEventHandler( AddressOf OnContact_PropertyChanged ), "Contact_", ResidenceEntity.Relations.ContactEntityUsingContact, True, signalRelatedEntity, "Residence", resetFKFields, New Integer() { CInt(ResidenceFieldIndex.Contact) } )
			' This is cleared after the base call, which still needs the old contact to unhook its
			' handler.
			_contact_ = Nothing
		End Sub

		''' <summary> setups the sync logic for member _contact_</summary>
		''' <param name="relatedEntity">Instance to set as the related entity of type entityName</param>
		Private Sub SetupSyncContact_(  ByVal relatedEntity As IEntity2)
			' The previous contact is unhooked, signalled and its key field reset before the new
			' one is stored, so a residence never stays registered with two contacts.
			If Not _contact_ Is relatedEntity Then
			DesetupSyncContact_(True, True)
			_contact_ = CType(relatedEntity, ContactEntity)
			' No contact property names are passed, so no contact change is copied into this
			' entity.
			PerformSetupSyncRelatedEntity( _contact_, New PropertyChangedEventHandler( AddressOf OnContact_PropertyChanged ), "Contact_", ResidenceEntity.Relations.ContactEntityUsingContact, True, New String() { } )
			End If
		End Sub
		
		
		''' <summary> Handles property change notifications in case the property "_contact_" changed its value</summary>
		Private Sub OnContact_PropertyChanged( ByVal sender As Object, ByVal e As PropertyChangedEventArgs )
			' Every contact property change ends here with no effect. The handler exists only to
			' be registered and removed.
			Select Case e.PropertyName
					Case Else
						Exit Select
			End Select
		End Sub


		''' <summary>Initializes the class members</summary>
		Protected Overridable Sub InitClassEmpty(ByVal validator As IValidator, ByVal fields As IEntityFields2)
			OnInitializing()
			Me.Fields = fields
			' Every construction path marks the entity as new, including those given a key, until
			' it is fetched or saved.
			Me.IsNew = True
			
			Me.Validator = validator
			' Members are reset after Fields and Validator are assigned, so the hooks run inside
			' InitClassMembers can use both.
			InitClassMembers()
	
			' __LLBLGENPRO_USER_CODE_REGION_START InitClassEmpty
			if Me.Fields.State = SD.LLBLGen.Pro.ORMSupportClasses.EntityState.[New] Then
			' The key is created on the client, with no database generator. Guid.ToString gives 36
			' characters, for example "xxxxxxxx-xxxx-xxxx-xxxx-xxxxxxxxxxxx", which fits the
			' 64-character column.
			Residentid =  Guid.NewGuid.ToString()
			
			' DateTime.Now is local machine time, not UTC.
			Createtimestamp =  DateTime.Now()
			
			End if
			
			' __LLBLGENPRO_USER_CODE_REGION_END
			OnInitialized()
		End Sub

#End Region

#Region "Class Property Declarations"
		''' <summary>The Relations object holding all relations of this entity with other entity classes.</summary>
		Public Shared ReadOnly Property Relations() As RelationClasses.ResidenceRelations
			Get
				' Each read returns a new instance, so keep a local variable instead of reading
				' this in a loop.
				Return New RelationClasses.ResidenceRelations()
			End Get
		End Property

		''' <summary>The custom properties for this entity type.</summary>
		Public Shared ReadOnly Property CustomProperties() As Dictionary(Of String, String)
			Get
				Return ResidenceEntity._customProperties
			End Get
		End Property

		''' <summary>Creates a new PrefetchPathElement2 object which contains all the information to prefetch the related entities of type 'Contact' for this entity.</summary>
		Public Shared ReadOnly Property PrefetchPathContact_() As IPrefetchPathElement2
			Get
				' 76 matches LLBLGenProEntityTypeValue for this entity.
				Return New PrefetchPathElement2(New EntityCollection(EntityFactoryCache2.GetEntityFactory(GetType(ContactEntityFactory))), ResidenceEntity.Relations.ContactEntityUsingContact, CInt(AlneLio.RealEstate.Data.EntityType.ResidenceEntity), CInt(AlneLio.RealEstate.Data.EntityType.ContactEntity), 0, Nothing, Nothing, Nothing, Nothing, "Contact_", RelationType.OneToOne)
			End Get
		End Property

		''' <summary>The custom properties for the type of this entity instance.</summary>
		<Browsable(False), XmlIgnore()>  _
		Public Overrides ReadOnly Property CustomPropertiesOfType() As Dictionary(Of String, String)
			Get
				' This returns the same shared dictionary as CustomProperties, not a copy.
				Return ResidenceEntity.CustomProperties
			End Get
		End Property

		''' <summary>The custom properties for the fields of this entity type. The returned Hashtable contains per fieldname a hashtable of name-value pairs. </summary>
		Public Shared ReadOnly Property FieldsCustomProperties() As Dictionary(Of String, Dictionary(Of String, String))
			Get
				Return ResidenceEntity._fieldsCustomProperties
			End Get
		End Property

		''' <summary>The custom properties for the fields of the type of this entity instance. The returned Hashtable contains per fieldname a hashtable of name-value pairs. </summary>
		<Browsable(False)> _
		<XmlIgnore()>   _
		Public Overrides ReadOnly Property FieldsCustomPropertiesOfType() As Dictionary(Of String, Dictionary(Of String, String))
			Get
				' This returns the same shared dictionary as FieldsCustomProperties, not a copy.
				Return ResidenceEntity.FieldsCustomProperties
			End Get
		End Property

		''' <summary>The Residentid property of the Entity Residence<br/><br/></summary>
		''' <remarks>Mapped on  table field: "Residence"."Residentid"<br/>Table field type characteristics (type, precision, scale, length): VarChar, 0, 0, 64<br/>Table field behavior characteristics (is nullable, is PK, is identity): false, true, false<br/>Char or varchar fields with length greater than 0 will have the IsCharType flag set to true.</remarks>
		Public Overridable Property Residentid() As System.String
			Get
				Return CType(MyBase.GetValue(CInt(ResidenceFieldIndex.Residentid), True), System.String)
			End Get
			Set
				MyBase.SetValue(CInt(ResidenceFieldIndex.Residentid), value)
			End Set
			
		End Property
		
		''' <summary>The Address property of the Entity Residence<br/><br/></summary>
		''' <remarks>Mapped on  table field: "Residence"."Address"<br/>Table field type characteristics (type, precision, scale, length): VarChar, 0, 0, 100<br/>Table field behavior characteristics (is nullable, is PK, is identity): false, false, false<br/>Char or varchar fields with length greater than 0 will have the IsCharType flag set to true.</remarks>
		Public Overridable Property Address() As System.String
			Get
				Return CType(MyBase.GetValue(CInt(ResidenceFieldIndex.Address), True), System.String)
			End Get
			Set
				MyBase.SetValue(CInt(ResidenceFieldIndex.Address), value)
			End Set
			
		End Property
		
		''' <summary>The City property of the Entity Residence<br/><br/></summary>
		''' <remarks>Mapped on  table field: "Residence"."City"<br/>Table field type characteristics (type, precision, scale, length): VarChar, 0, 0, 24<br/>Table field behavior characteristics (is nullable, is PK, is identity): false, false, false<br/>Char or varchar fields with length greater than 0 will have the IsCharType flag set to true.</remarks>
		Public Overridable Property City() As System.String
			Get
				Return CType(MyBase.GetValue(CInt(ResidenceFieldIndex.City), True), System.String)
			End Get
			Set
				MyBase.SetValue(CInt(ResidenceFieldIndex.City), value)
			End Set
			
		End Property
		
		''' <summary>The State property of the Entity Residence<br/><br/></summary>
		''' <remarks>Mapped on  table field: "Residence"."State"<br/>Table field type characteristics (type, precision, scale, length): VarChar, 0, 0, 2<br/>Table field behavior characteristics (is nullable, is PK, is identity): false, false, false<br/>Char or varchar fields with length greater than 0 will have the IsCharType flag set to true.</remarks>
		Public Overridable Property State() As System.String
			Get
				Return CType(MyBase.GetValue(CInt(ResidenceFieldIndex.State), True), System.String)
			End Get
			Set
				MyBase.SetValue(CInt(ResidenceFieldIndex.State), value)
			End Set
			
		End Property
		
		''' <summary>The Zip property of the Entity Residence<br/><br/></summary>
		''' <remarks>Mapped on  table field: "Residence"."Zip"<br/>Table field type characteristics (type, precision, scale, length): VarChar, 0, 0, 5<br/>Table field behavior characteristics (is nullable, is PK, is identity): false, false, false<br/>Char or varchar fields with length greater than 0 will have the IsCharType flag set to true.</remarks>
		Public Overridable Property Zip() As System.String
			Get
				Return CType(MyBase.GetValue(CInt(ResidenceFieldIndex.Zip), True), System.String)
			End Get
			Set
				MyBase.SetValue(CInt(ResidenceFieldIndex.Zip), value)
			End Set
			
		End Property
		
		''' <summary>The County property of the Entity Residence<br/><br/></summary>
		''' <remarks>Mapped on  table field: "Residence"."County"<br/>Table field type characteristics (type, precision, scale, length): VarChar, 0, 0, 24<br/>Table field behavior characteristics (is nullable, is PK, is identity): false, false, false<br/>Char or varchar fields with length greater than 0 will have the IsCharType flag set to true.</remarks>
		Public Overridable Property County() As System.String
			Get
				Return CType(MyBase.GetValue(CInt(ResidenceFieldIndex.County), True), System.String)
			End Get
			Set
				MyBase.SetValue(CInt(ResidenceFieldIndex.County), value)
			End Set
			
		End Property
		
		''' <summary>The Contact property of the Entity Residence<br/><br/></summary>
		''' <remarks>Mapped on  table field: "Residence"."Contact"<br/>Table field type characteristics (type, precision, scale, length): VarChar, 0, 0, 64<br/>Table field behavior characteristics (is nullable, is PK, is identity): false, false, false<br/>Char or varchar fields with length greater than 0 will have the IsCharType flag set to true.</remarks>
		Public Overridable Property Contact() As System.String
			Get
				Return CType(MyBase.GetValue(CInt(ResidenceFieldIndex.Contact), True), System.String)
			End Get
			Set
				MyBase.SetValue(CInt(ResidenceFieldIndex.Contact), value)
			End Set
			
		End Property
		
		''' <summary>The Updatetimestamp property of the Entity Residence<br/><br/></summary>
		''' <remarks>Mapped on  table field: "Residence"."Updatetimestamp"<br/>Table field type characteristics (type, precision, scale, length): TimeStamp, 0, 0, 0<br/>Table field behavior characteristics (is nullable, is PK, is identity): false, false, false<br/></remarks>
		Public Overridable Property Updatetimestamp() As System.DateTime
			Get
				Return CType(MyBase.GetValue(CInt(ResidenceFieldIndex.Updatetimestamp), True), System.DateTime)
			End Get
			Set
				MyBase.SetValue(CInt(ResidenceFieldIndex.Updatetimestamp), value)
			End Set
			
		End Property
		
		''' <summary>The Createtimestamp property of the Entity Residence<br/><br/></summary>
		''' <remarks>Mapped on  table field: "Residence"."Createtimestamp"<br/>Table field type characteristics (type, precision, scale, length): TimeStamp, 0, 0, 0<br/>Table field behavior characteristics (is nullable, is PK, is identity): false, false, false<br/></remarks>
		Public Overridable Property Createtimestamp() As System.DateTime
			Get
				Return CType(MyBase.GetValue(CInt(ResidenceFieldIndex.Createtimestamp), True), System.DateTime)
			End Get
			Set
				MyBase.SetValue(CInt(ResidenceFieldIndex.Createtimestamp), value)
			End Set
			
		End Property
		
		''' <summary>The Createuser property of the Entity Residence<br/><br/></summary>
		''' <remarks>Mapped on  table field: "Residence"."Createuser"<br/>Table field type characteristics (type, precision, scale, length): VarChar, 0, 0, 64<br/>Table field behavior characteristics (is nullable, is PK, is identity): false, false, false<br/>Char or varchar fields with length greater than 0 will have the IsCharType flag set to true.</remarks>
		Public Overridable Property Createuser() As System.String
			Get
				Return CType(MyBase.GetValue(CInt(ResidenceFieldIndex.Createuser), True), System.String)
			End Get
			Set
				MyBase.SetValue(CInt(ResidenceFieldIndex.Createuser), value)
			End Set
			
		End Property
		
		''' <summary>The Updateuser property of the Entity Residence<br/><br/></summary>
		''' <remarks>Mapped on  table field: "Residence"."Updateuser"<br/>Table field type characteristics (type, precision, scale, length): VarChar, 0, 0, 64<br/>Table field behavior characteristics (is nullable, is PK, is identity): false, false, false<br/>Char or varchar fields with length greater than 0 will have the IsCharType flag set to true.</remarks>
		Public Overridable Property Updateuser() As System.String
			Get
				Return CType(MyBase.GetValue(CInt(ResidenceFieldIndex.Updateuser), True), System.String)
			End Get
			Set
				MyBase.SetValue(CInt(ResidenceFieldIndex.Updateuser), value)
			End Set
			
		End Property
		
		''' <summary>The Landlordname property of the Entity Residence<br/><br/></summary>
		''' <remarks>Mapped on  table field: "Residence"."Landlordname"<br/>Table field type characteristics (type, precision, scale, length): VarChar, 0, 0, 64<br/>Table field behavior characteristics (is nullable, is PK, is identity): false, false, false<br/>Char or varchar fields with length greater than 0 will have the IsCharType flag set to true.</remarks>
		Public Overridable Property Landlordname() As System.String
			Get
				Return CType(MyBase.GetValue(CInt(ResidenceFieldIndex.Landlordname), True), System.String)
			End Get
			Set
				MyBase.SetValue(CInt(ResidenceFieldIndex.Landlordname), value)
			End Set
			
		End Property
		
		''' <summary>The Landlordphone property of the Entity Residence<br/><br/></summary>
		''' <remarks>Mapped on  table field: "Residence"."Landlordphone"<br/>Table field type characteristics (type, precision, scale, length): VarChar, 0, 0, 64<br/>Table field behavior characteristics (is nullable, is PK, is identity): false, false, false<br/>Char or varchar fields with length greater than 0 will have the IsCharType flag set to true.</remarks>
		Public Overridable Property Landlordphone() As System.String
			Get
				Return CType(MyBase.GetValue(CInt(ResidenceFieldIndex.Landlordphone), True), System.String)
			End Get
			Set
				MyBase.SetValue(CInt(ResidenceFieldIndex.Landlordphone), value)
			End Set
			
		End Property
		
		''' <summary>The Landlordfax property of the Entity Residence<br/><br/></summary>
		''' <remarks>Mapped on  table field: "Residence"."Landlordfax"<br/>Table field type characteristics (type, precision, scale, length): VarChar, 0, 0, 64<br/>Table field behavior characteristics (is nullable, is PK, is identity): false, false, false<br/>Char or varchar fields with length greater than 0 will have the IsCharType flag set to true.</remarks>
		Public Overridable Property Landlordfax() As System.String
			Get
				Return CType(MyBase.GetValue(CInt(ResidenceFieldIndex.Landlordfax), True), System.String)
			End Get
			Set
				MyBase.SetValue(CInt(ResidenceFieldIndex.Landlordfax), value)
			End Set
			
		End Property
		
		''' <summary>The Yearslived property of the Entity Residence<br/><br/></summary>
		''' <remarks>Mapped on  table field: "Residence"."Yearslived"<br/>Table field type characteristics (type, precision, scale, length): Decimal, 18, 0, 0<br/>Table field behavior characteristics (is nullable, is PK, is identity): false, false, false<br/></remarks>
		Public Overridable Property Yearslived() As System.Decimal
			Get
				Return CType(MyBase.GetValue(CInt(ResidenceFieldIndex.Yearslived), True), System.Decimal)
			End Get
			Set
				MyBase.SetValue(CInt(ResidenceFieldIndex.Yearslived), value)
			End Set
			
		End Property
		
		''' <summary>The Monthlypayment property of the Entity Residence<br/><br/></summary>
		''' <remarks>Mapped on  table field: "Residence"."Monthlypayment"<br/>Table field type characteristics (type, precision, scale, length): Decimal, 18, 2, 0<br/>Table field behavior characteristics (is nullable, is PK, is identity): false, false, false<br/></remarks>
		Public Overridable Property Monthlypayment() As System.Decimal
			Get
				Return CType(MyBase.GetValue(CInt(ResidenceFieldIndex.Monthlypayment), True), System.Decimal)
			End Get
			Set
				MyBase.SetValue(CInt(ResidenceFieldIndex.Monthlypayment), value)
			End Set
			
		End Property
		
		''' <summary>The Landlordcontact property of the Entity Residence<br/><br/></summary>
		''' <remarks>Mapped on  table field: "Residence"."Landlordcontact"<br/>Table field type characteristics (type, precision, scale, length): VarChar, 0, 0, 64<br/>Table field behavior characteristics (is nullable, is PK, is identity): false, false, false<br/>Char or varchar fields with length greater than 0 will have the IsCharType flag set to true.</remarks>
		Public Overridable Property Landlordcontact() As System.String
			Get
				Return CType(MyBase.GetValue(CInt(ResidenceFieldIndex.Landlordcontact), True), System.String)
			End Get
			Set
				MyBase.SetValue(CInt(ResidenceFieldIndex.Landlordcontact), value)
			End Set
			
		End Property
		
		''' <summary>The Beginningdate property of the Entity Residence<br/><br/></summary>
		''' <remarks>Mapped on  table field: "Residence"."Beginningdate"<br/>Table field type characteristics (type, precision, scale, length): TimeStamp, 0, 0, 0<br/>Table field behavior characteristics (is nullable, is PK, is identity): false, false, false<br/></remarks>
		Public Overridable Property Beginningdate() As System.DateTime
			Get
				Return CType(MyBase.GetValue(CInt(ResidenceFieldIndex.Beginningdate), True), System.DateTime)
			End Get
			Set
				MyBase.SetValue(CInt(ResidenceFieldIndex.Beginningdate), value)
			End Set
			
		End Property
		
		''' <summary>The Endingdate property of the Entity Residence<br/><br/></summary>
		''' <remarks>Mapped on  table field: "Residence"."Endingdate"<br/>Table field type characteristics (type, precision, scale, length): TimeStamp, 0, 0, 0<br/>Table field behavior characteristics (is nullable, is PK, is identity): false, false, false<br/></remarks>
		Public Overridable Property Endingdate() As System.DateTime
			Get
				Return CType(MyBase.GetValue(CInt(ResidenceFieldIndex.Endingdate), True), System.DateTime)
			End Get
			Set
				MyBase.SetValue(CInt(ResidenceFieldIndex.Endingdate), value)
			End Set
			
		End Property
		
		''' <summary>The Rental property of the Entity Residence<br/><br/></summary>
		''' <remarks>Mapped on  table field: "Residence"."Rental"<br/>Table field type characteristics (type, precision, scale, length): SmallInt, 0, 0, 0<br/>Table field behavior characteristics (is nullable, is PK, is identity): false, false, false<br/></remarks>
		Public Overridable Property Rental() As System.Boolean
			Get
				Return CType(MyBase.GetValue(CInt(ResidenceFieldIndex.Rental), True), System.Boolean)
			End Get
			Set
				MyBase.SetValue(CInt(ResidenceFieldIndex.Rental), value)
			End Set
			
		End Property
		
		''' <summary>Gets / sets related entity of type 'ContactEntity' which is related to this entity via a relation of type '1:1'.<br/><br/></summary>
		<Browsable(False)> _
		Public Overridable Property Contact_() As ContactEntity
			Get
				Return _contact_
			End Get
			Set
				' During deserialization the link is set directly, because the contact may not be
				' fully restored yet to take a callback.
				If MyBase.IsDeserializing Then
					SetupSyncContact_(value)
				Else
					' Assigning Nothing when no contact is attached does nothing.
					If value Is Nothing Then
						If Not _contact_ is nothing Then
							' The contact's own unset and set calls are used, so both sides of the
							' 1:1 link update.
							_contact_.UnsetRelatedEntity(Me, "Residence")
						End If
					Else
						value.SetRelatedEntity(Me, "Residence")
					End If
				End If
			End Set
			
		End Property
		
		<Browsable(False), XmlIgnore> _
		Protected Overrides ReadOnly Property LLBLGenProIsInHierarchyOfType() As InheritanceHierarchyType
			Get
				Return InheritanceHierarchyType.None
			End Get
		End Property

		<Browsable(False), XmlIgnore> _
		Protected Overrides ReadOnly Property LLBLGenProIsSubType() As Boolean
			Get
				Return False
			End Get
		End Property


		<Browsable(False), XmlIgnore> _
		Public Overrides ReadOnly Property LLBLGenProEntityTypeValue() As Integer
		Get
			' This is the entity type number, also used in PrefetchPathContact_.
			Return 76
		End Get
		End Property
#End Region

		''' <summary>Names of the related members of this entity.</summary>
		Public NotInheritable Class MemberNames
			''' <summary>
			''' This must equal the "Contact_" names used in SetRelatedEntity, UnsetRelatedEntity,
			''' GetRelatedData and the prefetch path.
			''' </summary>
			Public Shared ReadOnly Contact_ As String = "Contact_"

			''' <summary>
			''' The private constructor means the class only carries the shared name.
			''' </summary>
			Private Sub New()
			End Sub
		End Class

	End Class
End namespace
