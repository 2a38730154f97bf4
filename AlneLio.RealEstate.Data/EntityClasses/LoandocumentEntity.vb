Imports System.ComponentModel
Imports System.Runtime.Serialization
Imports System.Xml.Serialization
Imports AlneLio.RealEstate.Data.RelationClasses
Imports AlneLio.RealEstate.Data.FactoryClasses
Imports AlneLio.RealEstate.Data.HelperClasses
Imports SD.LLBLGen.Pro.ORMSupportClasses

Namespace EntityClasses
	''' <summary>Entity class which represents the entity 'Loandocument'.<br/><br/></summary>
	<Serializable()> _
	Public Class LoandocumentEntity
		Inherits CommonEntityBase

#Region "Class Member Declarations"
		Private WithEvents _loanpacket_ As LoanpacketEntity
		Private WithEvents _document As DocumentEntity
		Private Shared _customProperties As Dictionary(Of String, String)
		Private Shared _fieldsCustomProperties As Dictionary(Of String, Dictionary(Of String, String))
#End Region

		''' <summary>Static CTor for setting up custom property hashtables. Is executed before the first instance of this entity class is constructed.</summary>
		Shared Sub New()
			' Runs once per AppDomain before any instance exists. If it throws, for example on a
			' duplicate field key, the type cannot be used for the rest of the AppDomain's
			' lifetime.
			SetupCustomPropertyHashtables()
		End Sub

		''' <summary>CTor</summary>
		Public Sub New()
			MyBase.New("LoandocumentEntity")
			Me.InitClassEmpty(Nothing, CreateFields())
		End Sub

		''' <summary>CTor</summary>
		''' <param name="fields">Fields object to set as the Fields property.</param>
		Public Sub New(fields As IEntityFields2)
			MyBase.New("LoandocumentEntity")
			' The name is set again after the base constructor, and before the supplied fields are
			' applied.
			Me.SetName("LoandocumentEntity")
			Me.InitClassEmpty(Nothing, fields)
		End Sub

		''' <summary>CTor</summary>
		''' <param name="validator">The validator object for this LoandocumentEntity</param>
		Public Sub New(validator As IValidator)
			MyBase.New("LoandocumentEntity")
			Me.InitClassEmpty(validator, CreateFields())
		End Sub

		''' <summary>CTor</summary>
		''' <param name="loandocumentid">PK value for Loandocument which data should be fetched into this Loandocument object</param>
		Public Sub New(loandocumentid As String)
			MyBase.New("LoandocumentEntity")
			Me.InitClassEmpty(Nothing, CreateFields())
			' This runs after InitClassEmpty, so the given id replaces the GUID generated there.
			Me.Loandocumentid = loandocumentid
		End Sub

		''' <summary>CTor</summary>
		''' <param name="loandocumentid">PK value for Loandocument which data should be fetched into this Loandocument object</param>
		''' <param name="validator">The custom validator object for this LoandocumentEntity</param>
		Public Sub New(loandocumentid As String, validator As IValidator)
			MyBase.New("LoandocumentEntity")
			Me.InitClassEmpty(validator, CreateFields())
			' This runs after InitClassEmpty, so the given id replaces the GUID generated there.
			Me.Loandocumentid = loandocumentid
		End Sub

		''' <summary>Protected constructor for deserialization.</summary>
		''' <param name="info"></param>
		''' <param name="context"></param>
		<EditorBrowsable(EditorBrowsableState.Never)> _
		Protected Sub New(info As SerializationInfo, context As StreamingContext)
			MyBase.New(info, context)
			' With Fast optimization the related entities were never written (see GetObjectData),
			' so reading them here would fail. The two methods must keep the same keys and the
			' same condition.
			If (SerializationHelper.Optimization = SerializationOptimization.Fast) Then
				Return
			End If
			_loanpacket_ = CType(info.GetValue("_loanpacket_", GetType(LoanpacketEntity)), LoanpacketEntity)
			If Not _loanpacket_ Is Nothing Then
				' Event handlers are not serialized, so AfterSave has to be hooked again on every
				' related entity that comes back.
				AddHandler _loanpacket_.AfterSave, AddressOf OnEntityAfterSave
			End If
			_document = CType(info.GetValue("_document", GetType(DocumentEntity)), DocumentEntity)
			If Not _document Is Nothing Then
				AddHandler _document.AfterSave, AddressOf OnEntityAfterSave
			End If
			' This must run last, after both related members are restored.
			MyBase.FixupDeserialization(FieldInfoProviderSingleton.GetInstance())
		End Sub

		''' <summary>Performs the desync setup when an FK field has been changed. The entity referenced based on the FK field will be dereferenced and sync info will be removed.</summary>
		''' <param name="fieldIndex">The fieldindex.</param>
		Protected Overrides Sub PerformDesyncSetupFKFieldChange(fieldIndex As Integer)
			Select Case CType(fieldIndex, LoandocumentFieldIndex)
				Case LoandocumentFieldIndex.Loanpacket
					' Only Loanpacket is a foreign key field here. The cached packet is dropped
					' and signalled, but the FK field is not reset, so the value the caller just
					' assigned stays in place.
					DesetupSyncLoanpacket_(True, False)

				Case Else
					MyBase.PerformDesyncSetupFKFieldChange(fieldIndex)
			End Select
		End Sub

		''' <summary>Sets the related entity property to the entity specified. If the property is a collection, it will add the entity specified to that collection.</summary>
		''' <param name="propertyName">Name of the property.</param>
		''' <param name="entity">Entity to set as an related entity</param>
		<EditorBrowsable(EditorBrowsableState.Never)> _
		Public Overrides Sub SetRelatedEntityProperty(propertyName As String, entity As IEntity2)
			Select Case propertyName
				' Names that match neither navigator are ignored without error.
				Case "Loanpacket_"
					Me.Loanpacket_ = CType(entity, LoanpacketEntity)
				Case "Document"
					Me.Document = CType(entity, DocumentEntity)
			End Select
		End Sub

		''' <summary>Checks if the relation mapped by the property with the name specified is a one way / single sided relation.</summary>
		''' <param name="propertyName">Name of the property which is mapped onto the relation to check</param>
		''' <returns>true if the relation is a single sided relation, false otherwise</returns>
		<EditorBrowsable(EditorBrowsableState.Never)> _
		Protected Overrides Function CheckOneWayRelations(propertyName As String) As Boolean
			' This entity adds no one-way relations, so the answer always comes from the base
			' class.
			Dim numberOfOneWayRelations As Integer = 0
			Select Case propertyName
				Case Nothing
					Return (numberOfOneWayRelations > 0) Or MyBase.CheckOneWayRelations(Nothing)
				Case Else
					Return MyBase.CheckOneWayRelations(propertyName)
			End Select
		End Function

		''' <summary>Sets the internal parameter related to the fieldname passed to the instance relatedEntity.</summary>
		''' <param name="relatedEntity">Instance to set as the related entity of type entityType</param>
		''' <param name="fieldName">Name of field mapped onto the relation which resolves in the instance relatedEntity</param>
		<EditorBrowsable(EditorBrowsableState.Never)> _
		Public Overrides Sub SetRelatedEntity(relatedEntity As IEntity2, fieldName As String)
			' Unknown field names are ignored. Each known name syncs first and then raises
			' OnRelatedEntitySet, so handlers see the member already set.
			Select Case fieldName
				Case "Loanpacket_"
					SetupSyncLoanpacket_(relatedEntity)
					OnRelatedEntitySet(relatedEntity, fieldName)

				Case "Document"
					SetupSyncDocument(relatedEntity)
					OnRelatedEntitySet(relatedEntity, fieldName)
			End Select
		End Sub

		''' <summary>Unsets the internal parameter related to the fieldname passed to the instance relatedEntity. Reverses the actions taken by SetRelatedEntity()</summary>
		''' <param name="relatedEntity">Instance to unset as the related entity of type entityType</param>
		''' <param name="fieldName">Name of field mapped onto the relation which resolves in the instance relatedEntity</param>
		''' <param name="signalRelatedEntityManyToOne">if set to true it will notify the manytoone side, if applicable.</param>
		<EditorBrowsable(EditorBrowsableState.Never)> _
		Public Overrides Sub UnsetRelatedEntity(relatedEntity As IEntity2, fieldName As String, signalRelatedEntityManyToOne As Boolean)
			Select Case fieldName
				Case "Loanpacket_"
					' FK fields are reset but the related entity is not signalled again, because
					' this call comes from that side. The signalRelatedEntityManyToOne argument is
					' not used.
					DesetupSyncLoanpacket_(False, True)
					OnRelatedEntityUnset(relatedEntity, fieldName)
				Case "Document"
					DesetupSyncDocument(False, True)
					OnRelatedEntityUnset(relatedEntity, fieldName)
			End Select
		End Sub

		''' <summary>Gets a collection of related entities referenced by this entity which depend on this entity (this entity is the PK side of their FK fields).</summary>
		''' <returns>Collection with 0 or more IEntity2 objects, referenced by this entity</returns>
		Public Overrides Function GetDependingRelatedEntities() As List(Of IEntity2)
			' Document is listed as depending on this entity because its key refers to
			' Loandocumentid, so this record is the primary key side of that link.
			Dim toReturn As New List(Of IEntity2)()
			If Not _document Is Nothing Then
				toReturn.Add(_document)
			End If
			Return toReturn
		End Function

		''' <summary>Gets a collection of related entities referenced by this entity which this entity depends on (this entity is the FK side of their PK fields).</summary>
		''' <returns>Collection with 0 or more IEntity2 objects, referenced by this entity</returns>
		Public Overrides Function GetDependentRelatedEntities() As List(Of IEntity2)
			' The packet is the side this entity depends on, because this entity holds the
			' Loanpacket foreign key.
			Dim toReturn As New List(Of IEntity2)()
			If Not _loanpacket_ Is Nothing Then
				toReturn.Add(_loanpacket_)
			End If
			Return toReturn
		End Function

		''' <summary>Gets a list of all entity collections stored as member variables in this entity.</summary>
		''' <returns>List of IEntityCollection2 instances.</returns>
		Public Overrides Function GetMemberEntityCollections() As List(Of IEntityCollection2)
			' This entity has no collection navigators, so the list is always empty.
			Dim toReturn As New List(Of IEntityCollection2)()
			Return toReturn
		End Function

		''' <summary>ISerializable member. Does custom serialization so event handlers do not get serialized.</summary>
		''' <param name="info"></param>
		''' <param name="context"></param>
		Public Overrides Sub GetObjectData(info As SerializationInfo, context As StreamingContext)
			If SerializationHelper.Optimization <> SerializationOptimization.Fast Then
				Dim relatedEntity As IEntity2
				Dim toAdd As IEntityCollection2 = Nothing
				relatedEntity = Nothing
				relatedEntity = Nothing
				' A record marked for deletion is written with no related entities, so it
				' deserializes unlinked.
				If Not Me.MarkedForDeletion Then
					relatedEntity = _loanpacket_
				End If
				info.AddValue("_loanpacket_", relatedEntity)
				relatedEntity = Nothing
				If Not Me.MarkedForDeletion Then
					relatedEntity = _document
				End If
				info.AddValue("_document", relatedEntity)
			End If
			MyBase.GetObjectData(info, context)
		End Sub

		''' <summary>Returns true if the original value for the field with the fieldIndex passed in, read from the persistent storage was NULL, false otherwise.</summary>
		''' <param name="fieldIndex">Index of the field to test if that field was NULL in the persistent storage</param>
		''' <returns>true if the field with the passed in index was NULL in the persistent storage, false otherwise</returns>
		Public Function TestOriginalFieldValueForNull(fieldIndex As LoandocumentFieldIndex) As Boolean
			' This reads the field's IsNull flag, which reflects the value as loaded, not any
			' value assigned since.
			Return MyBase.Fields(CInt(fieldIndex)).IsNull
		End Function

		''' <summary>Returns true if the current value for the field with the fieldIndex passed in represents null/not defined, false otherwise.</summary>
		''' <param name="fieldIndex">Index of the field to test if its currentvalue is null/undefined</param>
		''' <returns>true if the field's value isn't defined yet, false otherwise</returns>
		Public Function TestCurrentFieldValueForNull(fieldIndex As LoandocumentFieldIndex) As Boolean
			Return MyBase.CheckIfCurrentFieldValueIsNull(CInt(fieldIndex))
		End Function

		''' <summary>Gets all relations of the LoandocumentEntity</summary>
		''' <returns>List of IEntityRelation objects</returns>
		Public Overrides Function GetAllRelations() As List(Of IEntityRelation)
			Return New LoandocumentRelations().GetAllRelations()
		End Function

		''' <summary>Returns a new IRelationPredicateBucket object which contains all the filter and relation elements to fetch the related entity of type 'Loanpacket' to this entity.</summary>
		''' <returns></returns>
		Public Overridable Function GetRelationInfoLoanpacket_() As IRelationPredicateBucket
			Dim bucket As IRelationPredicateBucket = New RelationPredicateBucket()
			' The filter uses the Loanpacket value at the time of the call. Later changes to that
			' field do not affect a bucket already returned.
			bucket.PredicateExpression.Add(New FieldCompareValuePredicate(LoanpacketFields.Loanpacketid, Nothing, ComparisonOperator.Equal, Me.Loanpacket))
			Return bucket
		End Function

		''' <summary>Returns a new IRelationPredicateBucket object which contains all the filter and relation elements to fetch the related entity of type 'Document' to this entity.</summary>
		''' <returns></returns>
		Public Overridable Function GetRelationInfoDocument() As IRelationPredicateBucket
			Dim bucket As IRelationPredicateBucket = New RelationPredicateBucket()
			' Document shares this entity's key: the filter matches DocumentFields.Documentid
			' against Loandocumentid, not against any separate foreign key field.
			bucket.PredicateExpression.Add(New FieldCompareValuePredicate(DocumentFields.Documentid, Nothing, ComparisonOperator.Equal, Me.Loandocumentid))
			Return bucket
		End Function

		''' <summary>Creates entity fields object for this entity. Used in constructor to setup this entity in a polymorphic scenario.</summary>
		Protected Overridable Function CreateFields() As IEntityFields2
			Return EntityFieldsFactory.CreateEntityFieldsObject(EntityType.LoandocumentEntity)
		End Function

		''' <summary>Creates a new instance of the factory related to this entity</summary>
		Protected Overrides Function CreateEntityFactory() As IEntityFactory2
			Return EntityFactoryCache2.GetEntityFactory(GetType(LoandocumentEntityFactory))
		End Function

		''' <summary>Initializes the Queue instance, does nothing more (no member entity (collection) initialization)</summary>
		''' <param name="collectionsQueue">Queue instance to enqueue member entity collections into.</param>
		Protected Overrides Sub AddToMemberEntityCollectionsQueue(ByVal collectionsQueue As Queue(Of IEntityCollection2))
			MyBase.AddToMemberEntityCollectionsQueue(collectionsQueue)
		End Sub

		''' <summary>Try to populate the member entity collections form the passed queue.</summary>
		''' <param name="collectionsQueue">Queue instance with entity collections to re-attach to member variables.</param>
		Protected Overrides Sub GetFromMemberEntityCollectionsQueue(ByVal collectionsQueue As Queue(Of IEntityCollection2))
			MyBase.GetFromMemberEntityCollectionsQueue(collectionsQueue)
		End Sub

		''' <summary>Returns true if there are populated member entity collections, false otherwise. Is used by TransactionalSaveGraph().</summary>
		''' <returns>true if there are populated member entity collections, false otherwise.</returns>
		Protected Overrides Function HasPopulatedMemberEntityCollections() As Boolean
			Return MyBase.HasPopulatedMemberEntityCollections()
		End Function

		''' <summary>Creates the member entity collections (if they have to be persisted) and adds the collections to the passed queue, so they can 
		''' be persisted to the persistent storage.</summary>
		''' <param name="collectionsQueue">Queue instance to enqueue member entity collections into.</param>
		''' <param name="requiredQueue">Queue instance to enqueue flags which indicate if an associated member entity collection has to</param>
		Protected Overrides Sub CreateMemberEntityCollectionsQueue(ByVal collectionsQueue As Queue(Of IEntityCollection2), ByVal requiredQueue As Queue(Of Boolean))
			MyBase.CreateMemberEntityCollectionsQueue(collectionsQueue, requiredQueue)
			Dim toAdd As IEntityCollection2 = Nothing
		End Sub

		''' <summary>Creates a new TypeDefaultValue instance and returns it. Override to inject your own implementation of ITypeDefaultValue, which can be used to
		''' determine default values for field of different types than the ones configured by the LLBLGen Pro code generator.</summary>
		''' <returns>A new TypeDefaultValue instance or a new instance of a derived class.</returns>
		Protected Overrides Function CreateTypeDefaultValueProvider() As ITypeDefaultValue
			' A new provider is returned on each call.
			Return New TypeDefaultValue()
		End Function

		''' <summary>Get all related data of this Entity, contained in related entities, in a dictionary where the key is the name of the related field and the value the related Entity or EntityCollection.</summary>
		''' <returns>Dictionary with as Key the Property name and as value the related Entity or EntityCollection</returns>
		Public Overrides Function GetRelatedData() As Dictionary(Of String, Object)
			Dim toReturn As New Dictionary(Of String, Object)
			' Both keys are always present. A value is Nothing when that navigator is not loaded.
			toReturn.Add("Loanpacket_", _loanpacket_)
			toReturn.Add("Document", _document)
			Return toReturn
		End Function

		''' <summary>Adds the internals to the active context.</summary>
		Protected Overrides Sub AddInternalsToContext()
			If Not _loanpacket_ Is Nothing Then
				' Related entities join the same context as this one.
				_loanpacket_.ActiveContext = MyBase.ActiveContext
			End If
			If Not _document Is Nothing Then
				_document.ActiveContext = MyBase.ActiveContext
			End If
		End Sub

		''' <summary>Initializes the class members</summary>
		Protected Overridable Sub InitClassMembers()
			' Members are cleared before dependency injection runs, so injected code never sees
			' stale related entities.
			_loanpacket_ = Nothing
			_document = Nothing
			PerformDependencyInjection()
			OnInitClassMembersComplete()
		End Sub

		''' <summary>Initializes the hashtables for the entity type and entity field custom properties.</summary>
		Private Shared Sub SetupCustomPropertyHashtables()
			' The entity-level dictionary stays empty. No entity custom properties are defined.
			_customProperties = New Dictionary(Of String, String)()
			_fieldsCustomProperties = New Dictionary(Of String, Dictionary(Of String, String))()
			' Each mapped field gets its own empty dictionary, keyed by field name. A name added
			' twice would throw here.
			Dim fieldHashtable As Dictionary(Of String, String) = Nothing
			fieldHashtable = New Dictionary(Of String, String)()
			_fieldsCustomProperties.Add("Loanpacket", fieldHashtable)
			fieldHashtable = New Dictionary(Of String, String)()
			_fieldsCustomProperties.Add("Documentname", fieldHashtable)
			fieldHashtable = New Dictionary(Of String, String)()
			_fieldsCustomProperties.Add("Note", fieldHashtable)
			fieldHashtable = New Dictionary(Of String, String)()
			_fieldsCustomProperties.Add("Createtimestamp", fieldHashtable)
			fieldHashtable = New Dictionary(Of String, String)()
			_fieldsCustomProperties.Add("Updatetimestamp", fieldHashtable)
			fieldHashtable = New Dictionary(Of String, String)()
			_fieldsCustomProperties.Add("Createuser", fieldHashtable)
			fieldHashtable = New Dictionary(Of String, String)()
			_fieldsCustomProperties.Add("Updateuser", fieldHashtable)
			fieldHashtable = New Dictionary(Of String, String)()
			_fieldsCustomProperties.Add("Loandocumentid", fieldHashtable)
		End Sub

		''' <summary>Removes the sync logic for member _loanpacket_</summary>
		''' <param name="signalRelatedEntity">If set to true, it will call the related entity's UnsetRelatedEntity method</param>
		''' <param name="resetFKFields">if set to true it will also reset the FK fields pointing to the related entity</param>
		Private Sub DesetupSyncLoanpacket_(signalRelatedEntity As Boolean, resetFKFields As Boolean)
			MyBase.PerformDesetupSyncRelatedEntity(_loanpacket_, New PropertyChangedEventHandler(AddressOf OnLoanpacket_PropertyChanged), "Loanpacket_", Relations.LoanpacketEntityUsingLoanpacket, True, signalRelatedEntity, "Loandocument", resetFKFields, New Integer() {CInt(LoandocumentFieldIndex.Loanpacket)})
			' The member is cleared only after the base call, which still needs the old instance
			' to unhook its handler.
			_loanpacket_ = Nothing
		End Sub

		''' <summary>Setup the sync logic for member _loanpacket_</summary>
		''' <param name="relatedEntity">Instance to set as the related entity of type entityType</param>
		Private Sub SetupSyncLoanpacket_(relatedEntity As IEntity2)
			' The previous packet is detached, signalled and its FK field reset before the new one
			' is stored. Setting the same packet again still goes through this full detach and
			' attach.
			DesetupSyncLoanpacket_(True, True)
			_loanpacket_ = CType(relatedEntity, LoanpacketEntity)
			MyBase.PerformSetupSyncRelatedEntity(_loanpacket_, New PropertyChangedEventHandler(AddressOf OnLoanpacket_PropertyChanged), "Loanpacket_", Relations.LoanpacketEntityUsingLoanpacket, True, New String() {})
		End Sub

		''' <summary>Handles property change events of properties in a related entity.</summary>
		''' <param name="sender"></param>
		''' <param name="e"></param>
		Private Sub OnLoanpacket_PropertyChanged(sender As Object, e As PropertyChangedEventArgs)
			Select Case e.PropertyName
				Case Else
			End Select
		End Sub

		''' <summary>Removes the sync logic for member _document</summary>
		''' <param name="signalRelatedEntity">If set to true, it will call the related entity's UnsetRelatedEntity method</param>
		''' <param name="resetFKFields">if set to true it will also reset the FK fields pointing to the related entity</param>
		Private Sub DesetupSyncDocument(signalRelatedEntity As Boolean, resetFKFields As Boolean)
			' The resetFKFields argument is not passed on and False is used instead, because the
			' linking field is this entity's own primary key (Loandocumentid); clearing it would
			' wipe the key of this record.
			MyBase.PerformDesetupSyncRelatedEntity(_document, New PropertyChangedEventHandler(AddressOf OnDocumentPropertyChanged), "Document", Relations.DocumentEntityUsingDocumentid, False, signalRelatedEntity, "Loandocument", False, New Integer() {CInt(LoandocumentFieldIndex.Loandocumentid)})
			_document = Nothing
		End Sub

		''' <summary>Setup the sync logic for member _document</summary>
		''' <param name="relatedEntity">Instance to set as the related entity of type entityType</param>
		Private Sub SetupSyncDocument(relatedEntity As IEntity2)
			' When a different document is given, the previous one is detached and signalled before the new one is stored.
			If Not _document Is relatedEntity Then
				DesetupSyncDocument(True, True)
				_document = CType(relatedEntity, DocumentEntity)
				MyBase.PerformSetupSyncRelatedEntity(_document, New PropertyChangedEventHandler(AddressOf OnDocumentPropertyChanged), "Document", Relations.DocumentEntityUsingDocumentid, False, New String() {})
			End If
		End Sub

		''' <summary>Handles property change events of properties in a related entity.</summary>
		''' <param name="sender"></param>
		''' <param name="e"></param>
		Private Sub OnDocumentPropertyChanged(sender As Object, e As PropertyChangedEventArgs)
			Select Case e.PropertyName
				Case Else
			End Select
		End Sub

		''' <summary>Initializes the class with empty data, as if it is a new Entity.</summary>
		''' <param name="validator">The validator object for this LoandocumentEntity</param>
		''' <param name="fields">Fields of this entity</param>
		Protected Overridable Sub InitClassEmpty(validator As IValidator, fields As IEntityFields2)
			OnInitializing()
			MyBase.Fields = fields
			MyBase.IsNew = True
			MyBase.Validator = validator
			InitClassMembers()
			' Only a record in New state gets generated values. A fields object passed in with
			' another state keeps its own key and timestamp.
			If Me.Fields.State = EntityState.[New] Then
				' The key is a GUID in its 36-character text form (32 hex digits and 4 hyphens),
				' which fits the VARCHAR key column.
				Loandocumentid = Guid.NewGuid().ToString()
				' Local time, not UTC.
				Createtimestamp = DateTime.Now
			End If
			OnInitialized()
		End Sub

#Region "Class Property Declarations"
		''' <summary>Gets the <see cref="RelationClasses.LoandocumentRelations">LoandocumentRelations</see> instance with all available relations for this entity.</summary>
		Public Shared ReadOnly Property Relations() As LoandocumentRelations
			Get
				' A new instance is returned on each call.
				Return New Global.AlneLio.RealEstate.Data.RelationClasses.LoandocumentRelations()
			End Get
		End Property

		''' <summary>Returns the hash hashtable with custom properties for this Entity.</summary>
		Public Shared ReadOnly Property CustomProperties() As Dictionary(Of String, String)
			Get
				Return _customProperties
			End Get
		End Property

		''' <summary>Gets the relationinfo for the PrefetchPath with key: Loanpacket_</summary>
		Public Shared ReadOnly Property PrefetchPathLoanpacket_() As IPrefetchPathElement2
			Get
				' A new element is built on each call, so one caller's changes to it do not affect
				' others. 42 is this entity's type value, the same as LLBLGenProEntityTypeValue.
				Dim toReturn As IPrefetchPathElement2 = New PrefetchPathElement2(New EntityCollection(EntityFactoryCache2.GetEntityFactory(GetType(LoanpacketEntityFactory))), Relations.LoanpacketEntityUsingLoanpacket, CInt(AlneLio.RealEstate.Data.EntityType.LoandocumentEntity), CInt(AlneLio.RealEstate.Data.EntityType.LoanpacketEntity), 0, Nothing, Nothing, Nothing, Nothing, "Loanpacket_", SD.LLBLGen.Pro.ORMSupportClasses.RelationType.OneToOne)
				Return toReturn
			End Get
		End Property

		''' <summary>Gets the relationinfo for the PrefetchPath with key: Document</summary>
		Public Shared ReadOnly Property PrefetchPathDocument() As IPrefetchPathElement2
			Get
				' A new element is built on each call. 42 is this entity's type value, the same as
				' LLBLGenProEntityTypeValue.
				Dim toReturn As IPrefetchPathElement2 = New PrefetchPathElement2(New EntityCollection(EntityFactoryCache2.GetEntityFactory(GetType(DocumentEntityFactory))), Relations.DocumentEntityUsingDocumentid, CInt(AlneLio.RealEstate.Data.EntityType.LoandocumentEntity), CInt(AlneLio.RealEstate.Data.EntityType.DocumentEntity), 0, Nothing, Nothing, Nothing, Nothing, "Document", SD.LLBLGen.Pro.ORMSupportClasses.RelationType.ManyToOne)
				Return toReturn
			End Get
		End Property

		''' <summary>The custom properties for this entity type.</summary>
		<Browsable(False), XmlIgnore()> _
		Public Overrides ReadOnly Property CustomPropertiesOfType() As Dictionary(Of String, String)
			Get
				Return LoandocumentEntity.CustomProperties
			End Get
		End Property

		''' <summary>Returns the hashtable with the field custom properties for this Entity.</summary>
		Public Shared ReadOnly Property FieldsCustomProperties() As Dictionary(Of String, Dictionary(Of String, String))
			Get
				Return _fieldsCustomProperties
			End Get
		End Property

		''' <summary>The custom properties for the type of this entity instance.</summary>
		<XmlIgnore(), Browsable(False)> _
		Public Overrides ReadOnly Property FieldsCustomPropertiesOfType() As Dictionary(Of String, Dictionary(Of String, String))
			Get
				Return LoandocumentEntity.FieldsCustomProperties
			End Get
		End Property

		''' <summary>The Loanpacket property of the Entity Loandocument<br/><br/></summary>
		''' <remarks>Mapped on  table field: "LOANDOCUMENT"."LOANPACKET".<br/>Table field type characteristics (type, precision, scale, length): VARCHAR, 5000, 0, 0.<br/>Table field behavior characteristics (is nullable, is PK, is identity): true, false, false</remarks>
		Public Overridable Property Loanpacket() As String
			Get
				Return CType(GetValue(LoandocumentFieldIndex.Loanpacket, True), String)
			End Get
			Set
				SetValue(LoandocumentFieldIndex.Loanpacket, value)
			End Set
		End Property

		''' <summary>The Documentname property of the Entity Loandocument<br/><br/></summary>
		''' <remarks>Mapped on  table field: "LOANDOCUMENT"."DOCUMENTNAME".<br/>Table field type characteristics (type, precision, scale, length): VARCHAR, 5000, 0, 0.<br/>Table field behavior characteristics (is nullable, is PK, is identity): true, false, false</remarks>
		Public Overridable Property Documentname() As String
			Get
				Return CType(GetValue(LoandocumentFieldIndex.Documentname, True), String)
			End Get
			Set
				SetValue(LoandocumentFieldIndex.Documentname, value)
			End Set
		End Property

		''' <summary>The Note property of the Entity Loandocument<br/><br/></summary>
		''' <remarks>Mapped on  table field: "LOANDOCUMENT"."NOTE".<br/>Table field type characteristics (type, precision, scale, length): VARCHAR, 5000, 0, 0.<br/>Table field behavior characteristics (is nullable, is PK, is identity): true, false, false</remarks>
		Public Overridable Property Note() As String
			Get
				Return CType(GetValue(LoandocumentFieldIndex.Note, True), String)
			End Get
			Set
				SetValue(LoandocumentFieldIndex.Note, value)
			End Set
		End Property

		''' <summary>The Createtimestamp property of the Entity Loandocument<br/><br/></summary>
		''' <remarks>Mapped on  table field: "LOANDOCUMENT"."CREATETIMESTAMP".<br/>Table field type characteristics (type, precision, scale, length): TIMESTAMP, 0, 0, 0.<br/>Table field behavior characteristics (is nullable, is PK, is identity): true, false, false</remarks>
		Public Overridable Property Createtimestamp() As System.DateTime
			Get
				' CType of Nothing to DateTime gives DateTime.MinValue, so a NULL column and
				' MinValue look the same here. Use TestCurrentFieldValueForNull to tell them
				' apart.
				Return CType(GetValue(LoandocumentFieldIndex.Createtimestamp, True), System.DateTime)
			End Get
			Set
				SetValue(LoandocumentFieldIndex.Createtimestamp, value)
			End Set
		End Property

		''' <summary>The Updatetimestamp property of the Entity Loandocument<br/><br/></summary>
		''' <remarks>Mapped on  table field: "LOANDOCUMENT"."UPDATETIMESTAMP".<br/>Table field type characteristics (type, precision, scale, length): TIMESTAMP, 0, 0, 0.<br/>Table field behavior characteristics (is nullable, is PK, is identity): true, false, false</remarks>
		Public Overridable Property Updatetimestamp() As System.DateTime
			Get
				' CType of Nothing to DateTime gives DateTime.MinValue, so a NULL column and
				' MinValue look the same here. Use TestCurrentFieldValueForNull to tell them
				' apart.
				Return CType(GetValue(LoandocumentFieldIndex.Updatetimestamp, True), System.DateTime)
			End Get
			Set
				SetValue(LoandocumentFieldIndex.Updatetimestamp, value)
			End Set
		End Property

		''' <summary>The Createuser property of the Entity Loandocument<br/><br/></summary>
		''' <remarks>Mapped on  table field: "LOANDOCUMENT"."CREATEUSER".<br/>Table field type characteristics (type, precision, scale, length): VARCHAR, 5000, 0, 0.<br/>Table field behavior characteristics (is nullable, is PK, is identity): true, false, false</remarks>
		Public Overridable Property Createuser() As String
			Get
				Return CType(GetValue(LoandocumentFieldIndex.Createuser, True), String)
			End Get
			Set
				SetValue(LoandocumentFieldIndex.Createuser, value)
			End Set
		End Property

		''' <summary>The Updateuser property of the Entity Loandocument<br/><br/></summary>
		''' <remarks>Mapped on  table field: "LOANDOCUMENT"."UPDATEUSER".<br/>Table field type characteristics (type, precision, scale, length): VARCHAR, 5000, 0, 0.<br/>Table field behavior characteristics (is nullable, is PK, is identity): true, false, false</remarks>
		Public Overridable Property Updateuser() As String
			Get
				Return CType(GetValue(LoandocumentFieldIndex.Updateuser, True), String)
			End Get
			Set
				SetValue(LoandocumentFieldIndex.Updateuser, value)
			End Set
		End Property

		''' <summary>The Loandocumentid property of the Entity Loandocument<br/><br/></summary>
		''' <remarks>Mapped on  table field: "LOANDOCUMENT"."LOANDOCUMENTID".<br/>Table field type characteristics (type, precision, scale, length): VARCHAR, 5000, 0, 0.<br/>Table field behavior characteristics (is nullable, is PK, is identity): false, true, false</remarks>
		Public Overridable Property Loandocumentid() As String
			Get
				Return CType(GetValue(LoandocumentFieldIndex.Loandocumentid, True), String)
			End Get
			Set
				SetValue(LoandocumentFieldIndex.Loandocumentid, value)
			End Set
		End Property

		''' <summary>Represents the navigator which is mapped onto the association: Loandocument - Loanpacket (one2one).</summary>
		<Browsable(False)> _
		Public Overridable Property Loanpacket_() As LoanpacketEntity
			Get
				Return _loanpacket_
			End Get
			Set
				' This setter never assigns _loanpacket_ directly. Outside deserialization the
				' field only changes when the packet calls back into SetRelatedEntity or
				' UnsetRelatedEntity here.
				If Me.IsDeserializing Then
					SetupSyncLoanpacket_(value)
				Else
					If value Is Nothing Then
						If Not _loanpacket_ Is Nothing Then
							_loanpacket_.UnsetRelatedEntity(Me, "Loandocument")
						End If
					Else
						value.SetRelatedEntity(Me, "Loandocument")
					End If
				End If
			End Set
		End Property

		''' <summary>Represents the navigator which is mapped onto the association: Loandocument - Document (many2one). Shortcut for being able to write Document</summary>
		<Browsable(False)> _
		Public Overridable Property Document() As DocumentEntity
			Get
				Return _document
			End Get
			Set
				' While deserializing, the related entity is wired up locally without calling its
				' SetRelatedEntity, because the other side is being rebuilt from the same stream.
				If Me.IsDeserializing Then
					SetupSyncDocument(value)
				Else
					If value Is Nothing Then
						DesetupSyncDocument(True, True)
					Else
						Dim relatedEntity As IEntity2 = value
						' The document is attached on its side first and then synced here. Unlike
						' Loanpacket_, this setter does not rely on a callback to fill _document.
						relatedEntity.SetRelatedEntity(Me, "Loandocument")
						SetupSyncDocument(relatedEntity)
					End If
				End If
			End Set
		End Property

#End Region

		''' <summary>Is the entity a subtype in the inheritance hierarchy</summary>
		<Browsable(False), XmlIgnore()> _
		Protected Overrides ReadOnly Property LLBLGenProIsInHierarchyOfType() As InheritanceHierarchyType
			Get
				Return InheritanceHierarchyType.None
			End Get
		End Property

		''' <summary>Is the entity a subtype in the inheritance hierarchy</summary>
		<Browsable(False), XmlIgnore()> _
		Protected Overrides ReadOnly Property LLBLGenProIsSubType() As Boolean
			Get
				Return False
			End Get
		End Property

		''' <summary>Returns the integer value of the entity type of this entity.</summary>
		<Browsable(False), XmlIgnore()> _
		Public Overrides ReadOnly Property LLBLGenProEntityTypeValue() As Integer
			Get
				' This value must match the first numeric argument in the prefetch path elements
				' above.
				Return 42
			End Get
		End Property

		''' <summary>Member names class. Is used by the IEntity.SetRelatedEntity and IEntity.UnSetRelatedEntity methods.</summary>
		Public NotInheritable Class MemberNames
			''' <summary>Member name Loanpacket_</summary>
			Public Shared ReadOnly Loanpacket_ As String = "Loanpacket_"
			''' <summary>Member name Document</summary>
			Public Shared ReadOnly Document As String = "Document"

			''' <summary>Private Constructor, no instatiation possible.</summary>
			Private Sub New()
			End Sub
		End Class
	End Class
End Namespace
