Imports System.Runtime.Serialization
Imports System.ComponentModel
Imports System.Xml.Serialization
Imports SD.LLBLGen.Pro.ORMSupportClasses
Imports AlneLio.RealEstate.Data.EntityClasses
Imports AlneLio.RealEstate.Data.HelperClasses
Imports AlneLio.RealEstate.Data.FactoryClasses
Imports AlneLio.RealEstate.Data.RelationClasses
Namespace EntityClasses
	''' <summary>
	''' Entity class which represents the entity 'Employment'.<br/><br/>
	''' </summary>
	<Serializable()> _
	Public Class EmploymentEntity
		Inherits CommonEntityBase


#Region "Class Member Declarations"
		''' <summary>
		''' This holds the contact on the many-to-one side. It is Nothing when no contact is linked.
		''' </summary>
		Private WithEvents _contact_ As ContactEntity
		''' <summary>
		''' These are shared per type, not per entity, and are exposed through CustomProperties and
		''' FieldsCustomProperties.
		''' </summary>
		Private Shared _customProperties As Dictionary(Of String, String)
		Private Shared _fieldsCustomProperties As Dictionary(Of String, Dictionary(Of String, String))
#End Region

		''' <summary>
		''' CTor
		''' </summary>
		Shared Sub New()
			' The custom-property tables are shared by all instances and are built before the type
			' is first used.
			SetupCustomPropertyHashtables()
		End Sub


		''' <summary>
		''' CTor
		''' </summary>
		Public Sub New()
			MyBase.New("EmploymentEntity")
			InitClassEmpty(Nothing, CreateFields())
		End Sub

		''' <summary>
		''' CTor
		''' </summary>
		''' <param name="fields">Fields object to use for this entity</param>
		Public Sub New(ByVal fields As IEntityFields2)
			MyBase.New("EmploymentEntity")
			SetName("EmploymentEntity")
			InitClassEmpty(Nothing, fields)
		End Sub

		''' <summary>
		''' CTor
		''' </summary>
		''' <param name="validator">The custom validator implementation to use for this entity.</param>
		Public Sub New(validator As IValidator)
			MyBase.New("EmploymentEntity")
			InitClassEmpty(validator, CreateFields())
		End Sub

		''' <summary>
		''' CTor
		''' </summary>
		''' <param name="employmentid">PK value for Employment which data should be fetched into this Employment object</param>
		Public Sub New(employmentid As String)
			MyBase.New("EmploymentEntity")
			InitClassEmpty(Nothing, CreateFields())
			' This runs after InitClassEmpty, so the supplied key overwrites the GUID generated
			' there. Createtimestamp still holds the construction time. Nothing is fetched here,
			' and the entity stays marked new until something else fills it.
			Me.Employmentid = employmentid
		End Sub

		''' <summary>
		''' CTor
		''' </summary>
		''' <param name="employmentid">PK value for Employment which data should be fetched into this Employment object</param>
		''' <param name="validator">The custom validator implementation to use for this entity.</param>
		Public Sub New(employmentid As String, validator As IValidator)
			MyBase.New("EmploymentEntity")
			InitClassEmpty(validator, CreateFields())
			' Same order as the constructor above: the supplied key replaces the generated GUID,
			' and the validator is already in place when the key is set.
			Me.Employmentid = employmentid
		End Sub


		''' <summary> Protected Constructor for deserialization. </summary>
		''' <param name="info"></param>
		''' <param name="context"></param>
		<EditorBrowsable(EditorBrowsableState.Never)> _
		Protected Sub New(info As System.Runtime.Serialization.SerializationInfo, context As System.Runtime.Serialization.StreamingContext)
			MyBase.New(info, context)
			' The "_contact_" entry exists only when GetObjectData ran with a non-Fast
			' optimization. Writer and reader must use the same SerializationHelper.Optimization
			' setting, because SerializationInfo.GetValue throws when the named entry is missing.
			If SerializationHelper.Optimization <> SerializationOptimization.Fast Then
				Me._contact_ = CType(info.GetValue("_contact_", GetType(ContactEntity)), ContactEntity)
				' A Nothing is stored when the entity was marked for deletion or had no contact,
				' so the handler is attached only to a real contact.
				If Not Me._contact_ Is Nothing Then
					' This constructor bypasses SetupSyncContact_, so the AfterSave subscription
					' is made here by hand, letting OnEntityAfterSave run when the restored
					' contact is saved.
					AddHandler Me._contact_.AfterSave, AddressOf OnEntityAfterSave
				End If

				' Fixup runs last so that it sees the restored contact reference.
				Me.FixupDeserialization(FieldInfoProviderSingleton.GetInstance())
			End If
		End Sub

#Region "IEntity2 methods to support lazy loading and such"
		''' <summary>
		''' Performs the desync setup when a FK field is changed. For every related entity which is related through a FK field in this entity, the referenced
		''' entity is unset (so the reference is not persisted), except when the reference is set to a new entity, which also causes the exchange of PK values.
		''' </summary>
		''' <param name="fieldIndex">Index of the field which is to be changed</param>
		Protected Overrides Sub PerformDesyncSetupFKFieldChange(ByVal fieldIndex As Integer)
			Select Case DirectCast(fieldIndex, EmploymentFieldIndex)
				Case EmploymentFieldIndex.ContactId
					' A direct change to ContactId drops the in-memory Contact_. The contact is
					' signalled so it forgets this entity. The FK fields are not reset, because
					' resetting them would wipe the ContactId value being assigned.
					DesetupSyncContact_(True, False)
				Case Else
					MyBase.PerformDesyncSetupFKFieldChange(fieldIndex)
			End Select
		End Sub

		''' <summary>	
		''' Sets the related entity property to the entity specified. If the property is a collection, it will add the entity specified to that collection.
		''' </summary>
		''' <param name="propertyName">Name of the one-to-one - m:1 related - field</param>
		''' <param name="entity">Entity to set as an related entity</param>
		''' <remarks>Used byelements in a prefetchPath</remarks>
		<EditorBrowsable(EditorBrowsableState.Never)> _
		Public Overrides Sub SetRelatedEntityProperty(ByVal propertyName As String, entity As IEntity2)
			Select Case propertyName
				' The name must match the "Contact_" given to PrefetchPathContact_ and
				' MemberNames.Contact_. Any other name is ignored without error.
				Case "Contact_"
					Me.Contact_ = CType(entity, ContactEntity)
			End Select
		End Sub

		''' <summary> Checks the consistency of the one-way relations for the current entity and returns the result. </summary>
		''' <remarks>Will only check those relations which are FK on 'this' entity's table.</remarks>
		<EditorBrowsable(EditorBrowsableState.Never)> _
		Protected Overrides Function CheckOneWayRelations(ByVal propertyName As String) As Boolean
			Dim numberOfCheckingRelations As Integer = 0
			Select Case propertyName
				Case Nothing
					Return ((numberOfCheckingRelations > 0) Or MyBase.CheckOneWayRelations(Nothing))
			End Select
			Return MyBase.CheckOneWayRelations(propertyName)
		End Function

		''' <summary>
		''' Sets related entity to field mapping in this entity.
		''' </summary>
		''' <param name="relatedEntity">Entity to set.</param>
		''' <param name="fieldName">Name of the field to map the entity to.</param>
		<EditorBrowsable(EditorBrowsableState.Never)> _
		Public Overrides Sub SetRelatedEntity(ByVal relatedEntity As IEntity2, ByVal fieldName As String)
			Select Case fieldName
				' Only "Contact_" is handled. Other names are silently ignored, and
				' OnRelatedEntitySet is not raised for them.
				Case "Contact_"
					SetupSyncContact_(relatedEntity)
					OnRelatedEntitySet(relatedEntity, fieldName)
			End Select
		End Sub


		''' <summary>
		''' Unsets a related entity to field mapping in this entity.
		''' </summary>
		''' <param name="relatedEntity">Entity to unset.</param>
		''' <param name="fieldName">Name of the field on which the mapped entity is to be unset.</param>
		<EditorBrowsable(EditorBrowsableState.Never)> _
		Public Overrides Sub UnsetRelatedEntity(ByVal relatedEntity As IEntity2, ByVal fieldName As String, ByVal signalRelatedEntityManyToOne As Boolean)
			Select Case fieldName
				Case "Contact_"
					' This is called from the contact's side, so the contact is not signalled
					' back, which avoids a call loop. ContactId is reset because the link is gone.
					DesetupSyncContact_(False, True)
					OnRelatedEntityUnset(relatedEntity, fieldName)
			End Select
		End Sub

		''' <summary> 
		''' Gets all related entities of this entity to which this entity has a mapped relation to.
		''' </summary>
		''' <returns>ArrayList instance with all entities related to this entity. If no related entities are available, the ArrayList object will be empty (not null)</returns>
		Public Overrides Function GetDependingRelatedEntities() As List(Of IEntity2)
			' This is always empty, because no related entity is reached through a mapped relation
			' from this side.
			Dim toReturn As New List(Of IEntity2)()
			Return toReturn
		End Function

		''' <summary> 
		''' Gets all related entities of this entity for which this entity is a related entity of.
		''' </summary>
		''' <returns>ArrayList instance with all entities which depend on this entity object. If no related entities are available, the ArrayList object will be empty (not null)</returns>
		Public Overrides Function GetDependentRelatedEntities() As List(Of IEntity2)
			' This returns the linked contact, or an empty list when none is set. It never returns
			' Nothing.
			Dim toReturn As New List(Of IEntity2)()
			If Not Me._contact_ Is Nothing Then
				toReturn.Add(Me._contact_)
			End If
			Return toReturn
		End Function


		''' <summary> Gets all related entity collections to which this entity has a mapped relation to.</summary>
		''' <returns>ArrayList instance with all collections related to this entity. If no related collections are available, the ArrayList object will be empty (not null).</returns>
		Public Overrides Function GetMemberEntityCollections() As List(Of IEntityCollection2)
			' This is always empty, because this entity maps no related collections.
			Dim toReturn As New List(Of IEntityCollection2)()
			Return toReturn
		End Function


#End Region

#If Not CF Then
		''' <summary>	
		''' The GetObjectData method is called when serialization is needed. The object graph pointed to by this entity is written fully to disk in lazy loaded
		''' or in sync pattern, so the complete object graph pointed to by the instance of this class is persisted, except for object links which aren't mapped
		''' onto this entity, so no expilict many-to-many relations.
		''' </summary>
		''' <param name="info">The serialization info object to add information to.</param>
		''' <param name="context">The streaming context.</param>
		Public Overrides Sub GetObjectData(info As SerializationInfo, context As StreamingContext)
			If SerializationHelper.Optimization <> SerializationOptimization.Fast Then
				Dim contained_ As IEntity2
				Dim containedCollection_ As IEntityCollection2 = Nothing

				contained_ = Nothing

				contained_ = Nothing

				' An entity marked for deletion serializes no contact. The key is still written
				' with Nothing, so the reader always finds "_contact_".
				If Not Me.MarkedForDeletion Then
					contained_ = Me._contact_
				End If
				info.AddValue("_contact_", contained_)
			End If

			MyBase.GetObjectData(info, context)
		End Sub
#End If

		''' <summary>Returns true if the original value for the field with the fieldIndex passed in, read from the persistent storage was NULL, false otherwise.</summary>
		''' <param name="fieldIndex">Index of the field to test if that field was NULL in the persistent storage</param>
		''' <returns>true if the field with the passed in index was NULL in the persistent storage, false otherwise</returns>
		Public Function TestOriginalFieldValueForNull(fieldIndex As EmploymentFieldIndex) As Boolean
			' This reads the field's IsNull flag. It does not test the current value, which
			' TestCurrentFieldValueForNull does.
			Return MyBase.Fields(CInt(fieldIndex)).IsNull
		End Function

		''' <summary>Returns true if the current value for the field with the fieldIndex passed in represents null/not defined, false otherwise.</summary>
		''' <param name="fieldIndex">Index of the field to test if its currentvalue is null/undefined</param>
		''' <returns>true if the field's value isn't defined yet, false otherwise</returns>
		Public Function TestCurrentFieldValueForNull(fieldIndex As EmploymentFieldIndex) As Boolean
			Return MyBase.CheckIfCurrentFieldValueIsNull(CInt(fieldIndex))
		End Function


		''' <summary>Gets a list of all the EntityRelation objects the type of this instance has.</summary>
		''' <returns>A list of all the EntityRelation objects the type of this instance has.</returns>
		Public Overrides Function GetAllRelations() As List(Of IEntityRelation)
			Return New EmploymentRelations().GetAllRelations()
		End Function

		''' <summary>Returns a new IRelationPredicateBucket object which contains the filter for the related entity of type 'Contact' to this entity.</summary>
		''' <returns></returns>
		Public Overridable Function GetRelationInfoContact_() As IRelationPredicateBucket
			Dim bucket As IRelationPredicateBucket = New RelationPredicateBucket()
			' The filter matches Contact.Contactid against this entity's current ContactId value.
			' It reflects the field as it stands now, not the linked Contact_ object.
			bucket.PredicateExpression.Add(New FieldCompareValuePredicate(ContactFields.Contactid, Nothing, ComparisonOperator.Equal, Me.ContactId))
			Return bucket
		End Function

		''' <summary>Creates a new instance of the EntityFields object this entity uses. It will setup the EntityFields object with all
		''' properties and correct entityname.</summary>
		''' <returns>Fully configured and initialized IEntityFields2 object for this entity.</returns>
		Protected Overridable Function CreateFields() As IEntityFields2
			' Each entity gets its own fields object from the factory.
			Return EntityFieldsFactory.CreateEntityFieldsObject(EntityType.EmploymentEntity)
		End Function

		''' <summary>Creates a new instance of the related EntityFactory object this entity uses for fetch logic.</summary>
		''' <returns>Related EntityFactory object this entity uses for fetch logic</returns>
		Protected Overrides Function CreateEntityFactory() As IEntityFactory2
			' The factory comes from a shared cache, keyed by factory type.
			Return EntityFactoryCache2.GetEntityFactory(GetType(EmploymentEntityFactory))
		End Function


		''' <summary>Creates a queue which should contain all the collections of related entities to pass to the recursive fetch logic.</summary>
		''' <param name="collectionsQueue">Queue with related collections. The signature of this method has to match the code in LLBLGenProSaveRelatedEntities(queue)</param>
		Protected Overrides Sub AddToMemberEntityCollectionsQueue(collectionsQueue As Queue(Of IEntityCollection2))
			MyBase.AddToMemberEntityCollectionsQueue(collectionsQueue)

		End Sub


		''' <summary>Will feed the entities gathered in the queue to save to the proper collections.</summary>
		''' <param name="collectionsQueue">Queue with related collections. The signature of this method has to match the code in LLBLGenProSaveRelatedEntities(queue)</param>
		Protected Overrides Sub GetFromMemberEntityCollectionsQueue(collectionsQueue As Queue(Of IEntityCollection2))
			MyBase.GetFromMemberEntityCollectionsQueue(collectionsQueue)

		End Sub


		''' <summary>Determines whether one or more entity collections contain items.</summary>
		''' <returns>True if one or more collections contain items, false otherwise.</returns>
		Protected Overrides Function HasPopulatedMemberEntityCollections() As Boolean
			Return MyBase.HasPopulatedMemberEntityCollections()

		End Function

		''' <summary>Creates a queue with references to related collections of related entities which also will do a recursive save.</summary>
		''' <param name="collectionsQueue">Queue with related collections to save. The signature of this method has to match the code in LLBLGenProSaveRelatedEntities(queue)</param>
		''' <param name="requiredQueue">Queue with collections which have to be saved before the collections in collectionsQueue are saved.</param>
		Protected Overrides Sub CreateMemberEntityCollectionsQueue(ByVal collectionsQueue As Queue(Of IEntityCollection2), requiredQueue As Queue(Of Boolean))
			MyBase.CreateMemberEntityCollectionsQueue(collectionsQueue, requiredQueue)
			Dim toAdd As IEntityCollection2 = Nothing
		End Sub


		''' <summary>Creates the ITypeDefaultValue object to use when creating new entities / refetching new entities.</summary>
		Protected Overrides Function CreateTypeDefaultValueProvider() As ITypeDefaultValue
			Return New TypeDefaultValue()
		End Function

		''' <summary>Creates and returns a Dictionary of contained entities, which are related to this entity through a m:1 or 1:1 and which have been
		''' modified. For 1:1 relations, it will only return a related entity if that entity is new, so the PK of this entity could be the FK of the 
		''' related entity.</summary>
		''' <returns></returns>
		Public Overrides Function GetRelatedData() As Dictionary(Of String, Object)
			Dim toReturn As New Dictionary(Of String, Object)()
			' The "Contact_" key is present even when no contact is linked, in which case its
			' value is Nothing.
			toReturn.Add("Contact_", Me._contact_)
			Return toReturn
		End Function

		''' <summary> Adds any available FieldInfo object implementations for this entity to the context where neccessary (espcolially ObjectAlias usage in projections). </summary>
		Protected Overrides Sub AddInternalsToContext()
			' Without a contact there is nothing to move into the active context.
			If Not Me._contact_ Is Nothing Then
				Me._contact_.ActiveContext = MyBase.ActiveContext
			End If
		End Sub

		''' <summary> Initializes the class members</summary>
		Protected Overridable Sub InitClassMembers()
			Me._contact_ = Nothing


			PerformDependencyInjection()


			OnInitClassMembersComplete()
		End Sub

		''' <summary> Initializes the hashtables for the entity type and entity field custom properties. </summary>
		Private Shared Sub SetupCustomPropertyHashtables()
			_customProperties = New Dictionary(Of String, String)()
			_fieldsCustomProperties = New Dictionary(Of String, Dictionary(Of String, String))()

			' Dictionary with custom properties for the Employmentid field
			Dim dictionaryForField As Dictionary(Of String, String) = Nothing
			dictionaryForField = New Dictionary(Of String, String)()
			_fieldsCustomProperties.Add("Employmentid", dictionaryForField)

			' Dictionary with custom properties for the Companyname field
			dictionaryForField = New Dictionary(Of String, String)()
			_fieldsCustomProperties.Add("Companyname", dictionaryForField)

			' Dictionary with custom properties for the Address field
			dictionaryForField = New Dictionary(Of String, String)()
			_fieldsCustomProperties.Add("Address", dictionaryForField)

			' Dictionary with custom properties for the City field
			dictionaryForField = New Dictionary(Of String, String)()
			_fieldsCustomProperties.Add("City", dictionaryForField)

			' Dictionary with custom properties for the State field
			dictionaryForField = New Dictionary(Of String, String)()
			_fieldsCustomProperties.Add("State", dictionaryForField)

			' Dictionary with custom properties for the Zip field
			dictionaryForField = New Dictionary(Of String, String)()
			_fieldsCustomProperties.Add("Zip", dictionaryForField)

			' Dictionary with custom properties for the Phone field
			dictionaryForField = New Dictionary(Of String, String)()
			_fieldsCustomProperties.Add("Phone", dictionaryForField)

			' Dictionary with custom properties for the Fax field
			dictionaryForField = New Dictionary(Of String, String)()
			_fieldsCustomProperties.Add("Fax", dictionaryForField)

			' Dictionary with custom properties for the Updatetimestamp field
			dictionaryForField = New Dictionary(Of String, String)()
			_fieldsCustomProperties.Add("Updatetimestamp", dictionaryForField)

			' Dictionary with custom properties for the Createtimestamp field
			dictionaryForField = New Dictionary(Of String, String)()
			_fieldsCustomProperties.Add("Createtimestamp", dictionaryForField)

			' Dictionary with custom properties for the Updateuser field
			dictionaryForField = New Dictionary(Of String, String)()
			_fieldsCustomProperties.Add("Updateuser", dictionaryForField)

			' Dictionary with custom properties for the Createuser field
			dictionaryForField = New Dictionary(Of String, String)()
			_fieldsCustomProperties.Add("Createuser", dictionaryForField)

			' Dictionary with custom properties for the Startdate field
			dictionaryForField = New Dictionary(Of String, String)()
			_fieldsCustomProperties.Add("Startdate", dictionaryForField)

			' Dictionary with custom properties for the Enddate field
			dictionaryForField = New Dictionary(Of String, String)()
			_fieldsCustomProperties.Add("Enddate", dictionaryForField)

			' Dictionary with custom properties for the Monthlyincome field
			dictionaryForField = New Dictionary(Of String, String)()
			_fieldsCustomProperties.Add("Monthlyincome", dictionaryForField)

			' Dictionary with custom properties for the Position field
			dictionaryForField = New Dictionary(Of String, String)()
			_fieldsCustomProperties.Add("Position", dictionaryForField)

			' Dictionary with custom properties for the ContactId field
			dictionaryForField = New Dictionary(Of String, String)()
			_fieldsCustomProperties.Add("ContactId", dictionaryForField)

			' Dictionary with custom properties for the Yearsemployed field
			dictionaryForField = New Dictionary(Of String, String)()
			_fieldsCustomProperties.Add("Yearsemployed", dictionaryForField)

		End Sub

		''' <summary> Removes the sync logic for member _contact_</summary>
		''' <param name="signalRelatedEntity">If set to true, it will call the related entity's UnsetRelatedEntity method</param>
		''' <param name="resetFKFields">if set to true it will also reset the FK fields pointing to the related entity</param>
		Private Sub DesetupSyncContact_(ByVal signalRelatedEntity As Boolean, ByVal resetFKFields As Boolean)
			Me.PerformDesetupSyncRelatedEntity(Me._contact_, New PropertyChangedEventHandler(AddressOf OnContact_PropertyChanged), "Contact_", EmploymentEntity.Relations.ContactEntityUsingContactId, True, signalRelatedEntity, "Employment", resetFKFields, New Integer() {CInt(EmploymentFieldIndex.ContactId)})
			' The field is cleared only after PerformDesetupSyncRelatedEntity, because that call
			' needs the old reference to unhook OnContact_PropertyChanged and to signal it.
			Me._contact_ = Nothing
		End Sub

		''' <summary> setups the sync logic for member _contact_</summary>
		''' <param name="relatedEntity">Instance to set as the related entity of type entityType</param>
		Private Sub SetupSyncContact_(ByVal relatedEntity As IEntity2)
			' Any previous contact is detached first, and signalled with its FK reset, before the
			' new one is stored. Without this the old contact would keep this entity and its
			' property-changed handler would stay hooked.
			DesetupSyncContact_(True, True)

			Me._contact_ = CType(relatedEntity, ContactEntity)
			Me.PerformSetupSyncRelatedEntity(Me._contact_, New PropertyChangedEventHandler(AddressOf OnContact_PropertyChanged), "Contact_", EmploymentEntity.Relations.ContactEntityUsingContactId, True, New String() {})
		End Sub

		''' <summary>Handles property changed events of related entities, to support entity synchronization</summary>
		''' <param name="sender"></param>
		''' <param name="e"></param>
		Private Sub OnContact_PropertyChanged(sender As Object, e As PropertyChangedEventArgs)
			Select Case e.PropertyName
				Case Else
					' No action
			End Select
		End Sub

		''' <summary> Initializes the class with empty data, as if it is a new Entity.</summary>
		''' <param name="validator">The validator object for this EmploymentEntity</param>
		''' <param name="fields">Fields of this entity</param>
		Protected Overridable Sub InitClassEmpty(validator As IValidator, fields As IEntityFields2)
			OnInitializing()
			' Fields must be assigned before anything reads or writes a field value. The validator
			' is set before InitClassMembers, so injected members see it.
			Me.Fields = fields
			Me.IsNew = True
			Me.Validator = validator


			' This runs before the key and timestamp defaults, which leaves _contact_ at Nothing
			' and completes dependency injection on a fully assigned entity.
			InitClassMembers()

			If Me.Fields.State = EntityState.New Then
				Me.Employmentid = System.Guid.NewGuid().ToString()
				' DateTime.Now is the local clock of the machine that builds the entity. It is
				' neither UTC nor database server time, so entities made on machines in different
				' time zones are not directly comparable.
				Me.Createtimestamp = System.DateTime.Now()
			End If

			OnInitialized()
		End Sub

#Region "Class Property Declarations"

		''' <summary> The relations object holding all relations of this entity with other entity classes.</summary>
		Public Shared ReadOnly Property Relations() As EmploymentRelations
			Get
				' Each access builds a new EmploymentRelations instance, so no shared instance is
				' kept between calls.
				Return New EmploymentRelations()
			End Get
		End Property

		''' <summary>Gets the custom properties for this entity type.</summary>
		''' <remarks>Only useful for entity types, not for entities.</remarks>
		Public Shared ReadOnly Property CustomProperties() As Dictionary(Of String, String)
			Get
				Return _customProperties
			End Get
		End Property

		''' <summary> Creates a new PrefetchPathElement2 object which contains all the information to prefetch the related entities of type 'Contact' for this entity. </summary>
		''' <returns>Ready to use IPrefetchPathElement2 implementation.</returns>
		Public Shared ReadOnly Property PrefetchPathContact_() As IPrefetchPathElement2
			Get
				' The property name "Contact_" passed here is how fetched contacts come back
				' through SetRelatedEntityProperty, so the two strings must stay equal.
				Return New PrefetchPathElement2(New AlneLio.RealEstate.Data.HelperClasses.EntityCollection(EntityFactoryCache2.GetEntityFactory(GetType(ContactEntityFactory))), EmploymentEntity.Relations.ContactEntityUsingContactId, CInt(AlneLio.RealEstate.Data.EntityType.EmploymentEntity), CInt(AlneLio.RealEstate.Data.EntityType.ContactEntity), 0, Nothing, Nothing, Nothing, Nothing, "Contact_", RelationType.ManyToOne)
			End Get
		End Property

		''' <summary>The CustomProperties of this entity type</summary>
		<Browsable(False), XmlIgnore()> _
		Public Overrides ReadOnly Property CustomPropertiesOfType() As Dictionary(Of String, String)
			Get
				Return EmploymentEntity.CustomProperties
			End Get
		End Property

		''' <summary>Gets the field custom properties for this entity type.</summary>
		''' <remarks>Only useful for entity types, not for entities.</remarks>
		Public Shared ReadOnly Property FieldsCustomProperties() As Dictionary(Of String, Dictionary(Of String, String))
			Get
				Return _fieldsCustomProperties
			End Get
		End Property

		''' <summary>The FieldsCustomProperties of this entity type</summary>
		<XmlIgnore(), Browsable(False)> _
		Public Overrides ReadOnly Property FieldsCustomPropertiesOfType() As Dictionary(Of String, Dictionary(Of String, String))
			Get
				Return EmploymentEntity.FieldsCustomProperties
			End Get
		End Property


		''' <summary> Returns the value of the entity's Employmentid property</summary>
		''' <remarks>It will not replace a Null value with 0 in case of a Integer field for instance. If the field's value is Null, it will return Null. <br/><br/>
		''' <b>Mapping:</b><br/>
		''' <i>This property has no mapping. It's a field of type 'Guid' and is always readable and writable in this entity. </i></remarks>
		Public Overridable Property Employmentid As String
			Get
				' A generated key is Guid.ToString() in its default form: 36 characters, 32 hex
				' digits in groups of 8-4-4-4-12 joined by hyphens. Any string assigned later
				' replaces it unchanged.
				Return CType(GetValue(EmploymentFieldIndex.Employmentid, True), String)
			End Get
			Set
				SetValue(EmploymentFieldIndex.Employmentid, value)
			End Set
		End Property

		''' <summary> Returns the value of the entity's Companyname property</summary>
		''' <remarks>It will not replace a Null value with 0 in case of a Integer field for instance. If the field's value is Null, it will return Null. <br/><br/>
		''' <b>Mapping:</b><br/>
		''' <i>This property has no mapping. It's a field of type 'String' and is always readable and writable in this entity. </i></remarks>
		Public Overridable Property Companyname As String
			Get
				Return CType(GetValue(EmploymentFieldIndex.Companyname, True), String)
			End Get
			Set
				SetValue(EmploymentFieldIndex.Companyname, value)
			End Set
		End Property

		''' <summary> Returns the value of the entity's Address property</summary>
		''' <remarks>It will not replace a Null value with 0 in case of a Integer field for instance. If the field's value is Null, it will return Null. <br/><br/>
		''' <b>Mapping:</b><br/>
		''' <i>This property has no mapping. It's a field of type 'String' and is always readable and writable in this entity. </i></remarks>
		Public Overridable Property Address As String
			Get
				Return CType(GetValue(EmploymentFieldIndex.Address, True), String)
			End Get
			Set
				SetValue(EmploymentFieldIndex.Address, value)
			End Set
		End Property

		''' <summary> Returns the value of the entity's City property</summary>
		''' <remarks>It will not replace a Null value with 0 in case of a Integer field for instance. If the field's value is Null, it will return Null. <br/><br/>
		''' <b>Mapping:</b><br/>
		''' <i>This property has no mapping. It's a field of type 'String' and is always readable and writable in this entity. </i></remarks>
		Public Overridable Property City As String
			Get
				Return CType(GetValue(EmploymentFieldIndex.City, True), String)
			End Get
			Set
				SetValue(EmploymentFieldIndex.City, value)
			End Set
		End Property

		''' <summary> Returns the value of the entity's State property</summary>
		''' <remarks>It will not replace a Null value with 0 in case of a Integer field for instance. If the field's value is Null, it will return Null. <br/><br/>
		''' <b>Mapping:</b><br/>
		''' <i>This property has no mapping. It's a field of type 'String' and is always readable and writable in this entity. </i></remarks>
		Public Overridable Property State As String
			Get
				Return CType(GetValue(EmploymentFieldIndex.State, True), String)
			End Get
			Set
				SetValue(EmploymentFieldIndex.State, value)
			End Set
		End Property

		''' <summary> Returns the value of the entity's Zip property</summary>
		''' <remarks>It will not replace a Null value with 0 in case of a Integer field for instance. If the field's value is Null, it will return Null. <br/><br/>
		''' <b>Mapping:</b><br/>
		''' <i>This property has no mapping. It's a field of type 'String' and is always readable and writable in this entity. </i></remarks>
		Public Overridable Property Zip As String
			Get
				Return CType(GetValue(EmploymentFieldIndex.Zip, True), String)
			End Get
			Set
				SetValue(EmploymentFieldIndex.Zip, value)
			End Set
		End Property

		''' <summary> Returns the value of the entity's Phone property</summary>
		''' <remarks>It will not replace a Null value with 0 in case of a Integer field for instance. If the field's value is Null, it will return Null. <br/><br/>
		''' <b>Mapping:</b><br/>
		''' <i>This property has no mapping. It's a field of type 'String' and is always readable and writable in this entity. </i></remarks>
		Public Overridable Property Phone As String
			Get
				Return CType(GetValue(EmploymentFieldIndex.Phone, True), String)
			End Get
			Set
				SetValue(EmploymentFieldIndex.Phone, value)
			End Set
		End Property

		''' <summary> Returns the value of the entity's Fax property</summary>
		''' <remarks>It will not replace a Null value with 0 in case of a Integer field for instance. If the field's value is Null, it will return Null. <br/><br/>
		''' <b>Mapping:</b><br/>
		''' <i>This property has no mapping. It's a field of type 'String' and is always readable and writable in this entity. </i></remarks>
		Public Overridable Property Fax As String
			Get
				Return CType(GetValue(EmploymentFieldIndex.Fax, True), String)
			End Get
			Set
				SetValue(EmploymentFieldIndex.Fax, value)
			End Set
		End Property

		''' <summary> Returns the value of the entity's Updatetimestamp property</summary>
		''' <remarks>It will not replace a Null value with 0 in case of a Integer field for instance. If the field's value is Null, it will return Null. <br/><br/>
		''' <b>Mapping:</b><br/>
		''' <i>This property has no mapping. It's a field of type 'DateTime' and is always readable and writable in this entity. </i></remarks>
		Public Overridable Property Updatetimestamp As Date
			Get
				Return CType(GetValue(EmploymentFieldIndex.Updatetimestamp, True), Date)
			End Get
			Set
				SetValue(EmploymentFieldIndex.Updatetimestamp, value)
			End Set
		End Property

		''' <summary> Returns the value of the entity's Createtimestamp property</summary>
		''' <remarks>It will not replace a Null value with 0 in case of a Integer field for instance. If the field's value is Null, it will return Null. <br/><br/>
		''' <b>Mapping:</b><br/>
		''' <i>This property has no mapping. It's a field of type 'DateTime' and is always readable and writable in this entity. </i></remarks>
		Public Overridable Property Createtimestamp As Date
			Get
				Return CType(GetValue(EmploymentFieldIndex.Createtimestamp, True), Date)
			End Get
			Set
				SetValue(EmploymentFieldIndex.Createtimestamp, value)
			End Set
		End Property

		''' <summary> Returns the value of the entity's Updateuser property</summary>
		''' <remarks>It will not replace a Null value with 0 in case of a Integer field for instance. If the field's value is Null, it will return Null. <br/><br/>
		''' <b>Mapping:</b><br/>
		''' <i>This property has no mapping. It's a field of type 'String' and is always readable and writable in this entity. </i></remarks>
		Public Overridable Property Updateuser As String
			Get
				Return CType(GetValue(EmploymentFieldIndex.Updateuser, True), String)
			End Get
			Set
				SetValue(EmploymentFieldIndex.Updateuser, value)
			End Set
		End Property

		''' <summary> Returns the value of the entity's Createuser property</summary>
		''' <remarks>It will not replace a Null value with 0 in case of a Integer field for instance. If the field's value is Null, it will return Null. <br/><br/>
		''' <b>Mapping:</b><br/>
		''' <i>This property has no mapping. It's a field of type 'String' and is always readable and writable in this entity. </i></remarks>
		Public Overridable Property Createuser As String
			Get
				Return CType(GetValue(EmploymentFieldIndex.Createuser, True), String)
			End Get
			Set
				SetValue(EmploymentFieldIndex.Createuser, value)
			End Set
		End Property

		''' <summary> Returns the value of the entity's Startdate property</summary>
		''' <remarks>It will not replace a Null value with 0 in case of a Integer field for instance. If the field's value is Null, it will return Null. <br/><br/>
		''' <b>Mapping:</b><br/>
		''' <i>This property has no mapping. It's a field of type 'DateTime' and is always readable and writable in this entity. </i></remarks>
		Public Overridable Property Startdate As Date
			Get
				Return CType(GetValue(EmploymentFieldIndex.Startdate, True), Date)
			End Get
			Set
				SetValue(EmploymentFieldIndex.Startdate, value)
			End Set
		End Property

		''' <summary> Returns the value of the entity's Enddate property</summary>
		''' <remarks>It will not replace a Null value with 0 in case of a Integer field for instance. If the field's value is Null, it will return Null. <br/><br/>
		''' <b>Mapping:</b><br/>
		''' <i>This property has no mapping. It's a field of type 'DateTime' and is always readable and writable in this entity. </i></remarks>
		Public Overridable Property Enddate As Date
			Get
				' Date is a value type, so an unset end date cannot come back as Nothing. Use
				' TestCurrentFieldValueForNull(EmploymentFieldIndex.Enddate) to tell a missing
				' date from a real one.
				Return CType(GetValue(EmploymentFieldIndex.Enddate, True), Date)
			End Get
			Set
				SetValue(EmploymentFieldIndex.Enddate, value)
			End Set
		End Property

		''' <summary> Returns the value of the entity's Monthlyincome property</summary>
		''' <remarks>It will not replace a Null value with 0 in case of a Integer field for instance. If the field's value is Null, it will return Null. <br/><br/>
		''' <b>Mapping:</b><br/>
		''' <i>This property has no mapping. It's a field of type 'Decimal' and is always readable and writable in this entity. </i></remarks>
		Public Overridable Property Monthlyincome As Decimal
			Get
				' Decimal is a value type, so a missing income cannot be told apart from 0 through
				' this getter alone. Check TestCurrentFieldValueForNull first.
				Return CType(GetValue(EmploymentFieldIndex.Monthlyincome, True), Decimal)
			End Get
			Set
				SetValue(EmploymentFieldIndex.Monthlyincome, value)
			End Set
		End Property

		''' <summary> Returns the value of the entity's Position property</summary>
		''' <remarks>It will not replace a Null value with 0 in case of a Integer field for instance. If the field's value is Null, it will return Null. <br/><br/>
		''' <b>Mapping:</b><br/>
		''' <i>This property has no mapping. It's a field of type 'String' and is always readable and writable in this entity. </i></remarks>
		Public Overridable Property Position As String
			Get
				Return CType(GetValue(EmploymentFieldIndex.Position, True), String)
			End Get
			Set
				SetValue(EmploymentFieldIndex.Position, value)
			End Set
		End Property

		''' <summary> Returns the value of the entity's ContactId property</summary>
		''' <remarks>It will not replace a Null value with 0 in case of a Integer field for instance. If the field's value is Null, it will return Null. <br/><br/>
		''' <b>Mapping:</b><br/>
		''' <i>This property has no mapping. It's a field of type 'String' and is always readable and writable in this entity. </i></remarks>
		Public Overridable Property ContactId As String
			Get
				Return CType(GetValue(EmploymentFieldIndex.ContactId, True), String)
			End Get
			Set
				SetValue(EmploymentFieldIndex.ContactId, value)
			End Set
		End Property

		''' <summary> Returns the value of the entity's Yearsemployed property</summary>
		''' <remarks>It will not replace a Null value with 0 in case of a Integer field for instance. If the field's value is Null, it will return Null. <br/><br/>
		''' <b>Mapping:</b><br/>
		''' <i>This property has no mapping. It's a field of type 'Decimal' and is always readable and writable in this entity. </i></remarks>
		Public Overridable Property Yearsemployed As Decimal
			Get
				' The same applies here: read through this getter, a null Yearsemployed and 0
				' years look identical.
				Return CType(GetValue(EmploymentFieldIndex.Yearsemployed, True), Decimal)
			End Get
			Set
				SetValue(EmploymentFieldIndex.Yearsemployed, value)
			End Set
		End Property

		''' <summary> Returns the related entity of type 'ContactEntity' which is related to this entity.</summary>
		<Browsable(False)> _
		Public Overridable Property Contact_() As ContactEntity
			Get
				Return Me._contact_
			End Get
			Set
				' During deserialization the link is wired locally without calling into the
				' contact. In every other case this setter never assigns _contact_ itself. It
				' hands off to the contact's SetRelatedEntity or UnsetRelatedEntity with the name
				' "Employment", and that name must match what the contact expects.
				If Me.IsDeserializing Then
					SetupSyncContact_(value)
				Else
					' Setting Nothing when no contact is linked does nothing.
					If value Is Nothing Then
						If Not Me._contact_ Is Nothing Then
							Me._contact_.UnsetRelatedEntity(Me, "Employment")
						End If
					Else
						value.SetRelatedEntity(Me, "Employment")
					End If
				End If
			End Set
		End Property

		''' <summary> Gets the InheritanceInfoProvider of the hierarchy this entity is in. The InheritanceInfoProvider is contains all meta-data of the hierarchy for entities to function.</summary>
		''' <returns>Always NULL</returns>
		<XmlIgnore(), Browsable(False)> _
		Protected Overrides ReadOnly Property LLBLGenProIsInHierarchyOfType() As InheritanceHierarchyType
			Get
				Return InheritanceHierarchyType.None
			End Get
		End Property

		''' <summary> Determines whether this entity is a subtype</summary>
		''' <returns>False</returns>
		<Browsable(False), XmlIgnore()> _
		Protected Overrides ReadOnly Property LLBLGenProIsSubType() As Boolean
			Get
				Return False
			End Get
		End Property

		''' <summary>Returns the EntityType enum value for this entity.</summary>
		<Browsable(False), XmlIgnore()> _
		Public Overrides ReadOnly Property LLBLGenProEntityTypeValue() As Integer
			Get
				Return 26
			End Get
		End Property

#End Region

		''' <summary>Names of the members which map related entities.</summary>
		Public NotInheritable Class MemberNames
			''' <summary>Member name Contact_</summary>
			Public Shared ReadOnly Contact_ As String = "Contact_"

			''' <summary>
			''' A private constructor means the class cannot be instantiated. It exists only to hold
			''' the name constant.
			''' </summary>
			Private Sub New()
			End Sub
		End Class

	End Class
End Namespace
