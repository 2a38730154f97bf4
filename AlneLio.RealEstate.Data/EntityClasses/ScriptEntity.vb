Imports System.Data.Common
Imports System.ComponentModel
Imports System.Xml.Serialization
Imports SD.LLBLGen.Pro.ORMSupportClasses
Imports AlneLio.RealEstate.Data.FactoryClasses
Imports AlneLio.RealEstate.Data.HelperClasses
Imports AlneLio.RealEstate.Data.RelationClasses

Namespace EntityClasses
	''' <summary>Entity class which represents the entity 'Script'.</summary>
	<Serializable()> _
	Public Class ScriptEntity
		Inherits CommonEntityBase

#Region "Class Member Declarations"
		Private WithEvents _document As DocumentEntity
		Private Shared _customProperties As Dictionary(Of String, String)
		Private Shared _fieldsCustomProperties As Dictionary(Of String, Dictionary(Of String, String))
#End Region

		''' <summary>Names of the related entity members of this entity.</summary>
		Public NotInheritable Class MemberNames
			''' <summary>Member name Document</summary>
			Public Shared ReadOnly Document As String = "Document"

			Private Sub New()
			End Sub
		End Class

		''' <summary>CTor</summary>
		Shared Sub New()
			' The shared dictionaries are filled once, before any instance exists, so every
			' instance sees the same tables.
			SetupCustomPropertyHashtables()
		End Sub

		''' <summary>CTor</summary>
		Public Sub New()
			MyBase.New("ScriptEntity")
			InitClassEmpty(Nothing, CreateFields())
		End Sub

		''' <summary>CTor</summary>
		''' <param name="fields">Fields object to set as the Fields property.</param>
		Public Sub New(ByVal fields As IEntityFields2)
			MyBase.New("ScriptEntity")
			Me.SetName("ScriptEntity")
			InitClassEmpty(Nothing, fields)
		End Sub

		''' <summary>CTor</summary>
		''' <param name="validator">The custom validator object for this ScriptEntity</param>
		Public Sub New(ByVal validator As IValidator)
			MyBase.New("ScriptEntity")
			InitClassEmpty(validator, CreateFields())
		End Sub

		''' <summary>CTor - for framework usage. Use with care, as entity is in 'dirty' state. </summary>
		''' <param name="scriptid">PK value for Script which data should be fetched into this Script object</param>
		Public Sub New(ByVal scriptid As String)
			MyBase.New("ScriptEntity")
			InitClassEmpty(Nothing, CreateFields())
			' This replaces the GUID that InitClassEmpty generated, and the entity stays marked as
			' new with a changed key.
			Me.Scriptid = scriptid
		End Sub

		''' <summary>CTor - for framework usage. Use with care, as entity is in 'dirty' state. </summary>
		''' <param name="scriptid">PK value for Script which data should be fetched into this Script object</param>
		''' <param name="validator">The custom validator object for this ScriptEntity</param>
		Public Sub New(ByVal scriptid As String, ByVal validator As IValidator)
			MyBase.New("ScriptEntity")
			InitClassEmpty(validator, CreateFields())
			' This replaces the GUID that InitClassEmpty generated, and the entity stays marked as
			' new with a changed key.
			Me.Scriptid = scriptid
		End Sub

#Region "Protected CTor"
		''' <summary>
		''' Protected CTor for deserialization.
		''' </summary>
		<EditorBrowsableAttribute(EditorBrowsableState.Never)> _
		Protected Sub New(ByVal info As System.Runtime.Serialization.SerializationInfo, _
			 ByVal context As System.Runtime.Serialization.StreamingContext)
			MyBase.New(info, context)
			' With fast optimization nothing else is read here, which matches GetObjectData
			' writing nothing extra in that mode. Both sides must stay in step.
			If SerializationHelper.Optimization = SD.LLBLGen.Pro.ORMSupportClasses.SerializationOptimization.Fast Then
				Return
			End If

			' The key "_document" must match the key written in GetObjectData. A deleted entity
			' was written with Nothing, so it comes back without a document.
			_document = CType(info.GetValue("_document", GetType(DocumentEntity)), DocumentEntity)
			If Not _document Is Nothing Then
				' Re-attaches the save notification so that saving the restored document still
				' reaches this entity.
				AddHandler _document.AfterSave, AddressOf OnEntityAfterSave
			End If

			' Runs only after _document is restored, so the fix-up sees the related entity.
			Me.FixupDeserialization(FieldInfoProviderSingleton.GetInstance())
		End Sub
#End Region

		''' <summary>Performs the desync setup when a FK field value is changed, which is mapped onto a PK field in an 1:1 relation.</summary>
		''' <param name="fieldIndex">The fieldindex.</param>
		Protected Overrides Sub PerformDesyncSetupFKFieldChange(ByVal fieldIndex As Integer)
			' No field of this entity needs extra desync handling, so only the base logic runs.
			Dim fieldIndexEnum As ScriptFieldIndex = CType(fieldIndex, ScriptFieldIndex)
			Select Case fieldIndexEnum
				Case Else
			End Select
			MyBase.PerformDesyncSetupFKFieldChange(fieldIndex)
		End Sub

		''' <summary>Method used to sets a related entity as property of this entity. It will be added to the object referenced by propertyName</summary>
		''' <param name="propertyName">Name of the property in which the related entity has to be added</param>
		''' <param name="entity">Entity which is the related entity of this entity. The entity is added to the collection referenced by the property with name propertyName</param>
		<EditorBrowsableAttribute(EditorBrowsableState.Never)> _
		Public Overrides Sub SetRelatedEntityProperty(ByVal propertyName As String, ByVal entity As IEntity2)
			Select Case propertyName
				Case "Document"
					Me.Document = CType(entity, DocumentEntity)
			End Select
		End Sub

		''' <summary>Checks if a one way relation can be set using the property specified with propertyName</summary>
		''' <param name="propertyName">Name of the property which addresses the object which has to be checked. Has to be a valid property name, otherwise an exception is thrown.</param>
		''' <returns>True if setting a relation is allowed, false otherwise</returns>
		<EditorBrowsableAttribute(EditorBrowsableState.Never)> _
		Protected Overrides Function CheckOneWayRelations(ByVal propertyName As String) As Boolean
			Dim numberOfOneWayRelations As Int32 = 0
			Select Case propertyName
				' This entity has no one-way relations, so the answer rests on the base class
				' alone.
				Case Nothing
					Return ((numberOfOneWayRelations > 0) Or MyBase.CheckOneWayRelations(Nothing))
				Case Else
					Return MyBase.CheckOneWayRelations(propertyName)
			End Select
		End Function

		''' <summary>Sets the related entity property to NULL, or sets the related entity collection to empty, depending on what's needed for the relation specified. </summary>
		''' <param name="relatedEntity">Entity to unset as a relation</param>
		''' <param name="fieldName">Name of field to unset the relation with</param>
		<EditorBrowsableAttribute(EditorBrowsableState.Never)> _
		Public Overrides Sub SetRelatedEntity(ByVal relatedEntity As IEntity2, ByVal fieldName As String)
			Select Case fieldName
				Case "Document"
					' This runs when the other side sets the link, so the document is not told
					' again.
					SetupSyncDocument(relatedEntity)
					OnRelatedEntitySet(relatedEntity, fieldName)
			End Select
		End Sub

		''' <summary>Unsets the related entity property, or removes the related entity from the related entity collection, depending on what's needed for the relation specified. </summary>
		''' <param name="relatedEntity">Entity to unset the relation with</param>
		''' <param name="fieldName">Name of field to unset the relation with</param>
		''' <param name="signalRelatedEntityManyToOne">If set to true it will notify a related entity collection that relatedEntity has been removed, applies only to 1:n relationships.</param>
		<EditorBrowsableAttribute(EditorBrowsableState.Never)> _
		Public Overrides Sub UnsetRelatedEntity(ByVal relatedEntity As IEntity2, ByVal fieldName As String, ByVal signalRelatedEntityManyToOne As Boolean)
			Select Case fieldName
				Case "Document"
					' This runs when the other side asks for the unlink, so it does not signal
					' back and a call loop cannot start.
					DesetupSyncDocument(False, True)
					OnRelatedEntityUnset(relatedEntity, fieldName)
			End Select
		End Sub

		''' <summary>Gets a list of all entities this Entity depends on (so entities which have a FK defined in this entity)</summary>
		''' <returns>List of Entity objects</returns>
		Public Overrides Function GetDependingRelatedEntities() As List(Of IEntity2)
			Dim toReturn As List(Of IEntity2) = New List(Of IEntity2)()
			' Only a set document is listed. An empty list means this script depends on nothing
			' that has to be saved first.
			If Not _document Is Nothing Then
				toReturn.Add(_document)
			End If
			Return toReturn
		End Function

		''' <summary>Gets a list of all entities depending on this Entity (so entities which have a FK defined to this entity)</summary>
		''' <returns>List of Entity objects</returns>
		Public Overrides Function GetDependentRelatedEntities() As List(Of IEntity2)
			' No entity holds a foreign key to a script, so this list is always empty.
			Dim toReturn As List(Of IEntity2) = New List(Of IEntity2)()
			Return toReturn
		End Function

		''' <summary>Gets a list of all entity collections stored as member variables in this entity. </summary>
		''' <returns>List of IEntityCollection objects</returns>
		Public Overrides Function GetMemberEntityCollections() As List(Of IEntityCollection2)
			' This entity keeps no member collections, so this list is always empty.
			Dim toReturn As List(Of IEntityCollection2) = New List(Of IEntityCollection2)()
			Return toReturn
		End Function

		''' <summary> Gets the inheritance information for the entity. </summary>
		<EditorBrowsableAttribute(EditorBrowsableState.Never)> _
		Public Overrides Function GetInheritanceInfo() As Global.SD.LLBLGen.Pro.ORMSupportClasses.IInheritanceInfo
			Return InheritanceInfoProviderSingleton.GetInstance().GetInheritanceInfo("ScriptEntity", False)
		End Function

		''' <summary> Gets the inheritance filter. If all values for the current entity are to be fetched, the returned filter will also check for the type ID. </summary>
		Public Shared Function GetEntityTypeFilter() As Global.SD.LLBLGen.Pro.ORMSupportClasses.IPredicateExpression
			Return InheritanceInfoProviderSingleton.GetInstance().GetEntityTypeFilter("ScriptEntity", False)
		End Function

		''' <summary> Gets the inheritance filter. If all values for the current entity are to be fetched, the returned filter will also check for the type ID, optionally negated, otherwise only fields which have no implementation in a subtype will be returned. </summary>
		Public Shared Function GetEntityTypeFilter(ByVal negate As Boolean) As Global.SD.LLBLGen.Pro.ORMSupportClasses.IPredicateExpression
			Return InheritanceInfoProviderSingleton.GetInstance().GetEntityTypeFilter("ScriptEntity", negate)
		End Function

		''' <summary>Gets the object data which is to be serialized for this object.</summary>
		''' <param name="info">Serialization info object</param>
		''' <param name="context">Streaming context </param>
		Public Overrides Sub GetObjectData(ByVal info As System.Runtime.Serialization.SerializationInfo, ByVal context As System.Runtime.Serialization.StreamingContext)
			If SerializationHelper.Optimization <> SD.LLBLGen.Pro.ORMSupportClasses.SerializationOptimization.Fast Then
				Dim activeEntity As IEntity2 = Nothing
				activeEntity = Nothing
				' An entity marked for deletion is serialized without its document, so the deleted
				' link is not carried across.
				If Not MarkedForDeletion Then
					activeEntity = _document
				End If
				info.AddValue("_document", activeEntity)
			End If
			MyBase.GetObjectData(info, context)
		End Sub

		''' <summary>Tests if the original value in the fields collection with fieldIndex is NULL</summary>
		''' <param name="fieldIndex">The index of the field to test</param>
		''' <returns>True if the original value of the field is NULL, false otherwise</returns>
		Public Function TestOriginalFieldValueForNull(ByVal fieldIndex As ScriptFieldIndex) As Boolean
			Return Fields(fieldIndex).IsNull
		End Function

		''' <summary>Tests if the current, in-memory value in the fields collection with fieldIndex is NULL</summary>
		''' <param name="fieldIndex">The index of the field to test</param>
		''' <returns>True if the current field value of the field is NULL, false otherwise</returns>
		Public Function TestCurrentFieldValueForNull(ByVal fieldIndex As ScriptFieldIndex) As Boolean
			Return CheckIfCurrentFieldValueIsNull(fieldIndex)
		End Function

		''' <summary>Checks if this entity is a subtype of the entity represented by EnumValue typeOfEntity </summary>
		<EditorBrowsableAttribute(EditorBrowsableState.Never)> _
		Public Overrides Function CheckIfIsSubTypeOf(ByVal typeOfEntity As Integer) As Boolean
			Return InheritanceInfoProviderSingleton.GetInstance().CheckIfIsSubTypeOf("ScriptEntity", CType(typeOfEntity, EntityType).ToString())
		End Function

		''' <summary>Returns a list of all entity relations defined for this entity</summary>
		Public Overrides Function GetAllRelations() As List(Of IEntityRelation)
			Return (New ScriptRelations()).GetAllRelations()
		End Function

		''' <summary>Returns a new bucket which filters the related Document entity.</summary>
		Public Overridable Function GetRelationInfoDocument() As IRelationPredicateBucket
			Dim toReturn As IRelationPredicateBucket = New RelationPredicateBucket()

			' The document's key is compared with this script's Scriptid, so a script and its
			' document share one key value. A script with Scriptid "abc" matches only the document
			' whose Documentid is "abc".
			toReturn.PredicateExpression.Add(New FieldCompareValuePredicate(DocumentFields.Documentid, Nothing, ComparisonOperator.Equal, Scriptid))

			Return toReturn
		End Function

		''' <summary>Creates the fields object for this entity.</summary>
		Protected Overridable Function CreateFields() As IEntityFields2
			Return EntityFieldsFactory.CreateEntityFieldsObject(EntityType.ScriptEntity)
		End Function

		''' <summary>Creates the entity factory for this type.</summary>
		Protected Overrides Function CreateEntityFactory() As IEntityFactory2
			Return EntityFactoryCache2.GetEntityFactory(GetType(ScriptEntityFactory))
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

		''' <summary>Creates a new instance of the type default value provider.</summary>
		Protected Overrides Function CreateTypeDefaultValueProvider() As ITypeDefaultValue
			Return New TypeDefaultValue()
		End Function

		''' <summary>Gets all related data objects, stored by name.</summary>
		Public Overrides Function GetRelatedData() As Dictionary(Of String, Object)
			Dim toReturn As Dictionary(Of String, Object) = New Dictionary(Of String, Object)()
			' The "Document" key is always present, with Nothing as its value when no document is
			' linked.
			toReturn.Add("Document", _document)
			Return toReturn
		End Function

		''' <summary>Adds the internals to the active context.</summary>
		Protected Overrides Sub AddInternalsToContext()
			' The document joins the context only when one is set.
			If Not _document Is Nothing Then
				_document.ActiveContext = MyBase.ActiveContext
			End If
		End Sub

#Region "Class Property Declarations"
		''' <summary>Represents the navigator class which is used to navigate from this entity to other entities</summary>
		Public Shared ReadOnly Property Relations() As ScriptRelations
			Get
				' Each call builds a new relations object, so the result can be changed without
				' side effects on other callers.
				Return New ScriptRelations()
			End Get
		End Property

		''' <summary>Returns the prefetch path element to prefetch association 'Document' </summary>
		Public Shared ReadOnly Property PrefetchPathDocument() As IPrefetchPathElement2
			Get
				' The document is prefetched as a many-to-one relation, giving at most one
				' document for each script.
				Return New PrefetchPathElement2(New EntityCollection(EntityFactoryCache2.GetEntityFactory(GetType(DocumentEntityFactory))), _
					Relations.DocumentEntityUsingDocumentid, _
					CType(EntityType.ScriptEntity, Integer), 22, 0, Nothing, Nothing, Nothing, Nothing, "Document", _
					SD.LLBLGen.Pro.ORMSupportClasses.RelationType.ManyToOne)
			End Get
		End Property

		''' <summary>Returns the static list of custom properties for this type.</summary>
		<XmlIgnoreAttribute(), Browsable(False)> _
		Public Overrides ReadOnly Property CustomPropertiesOfType() As Dictionary(Of String, String)
			Get
				Return CustomProperties
			End Get
		End Property

		''' <summary>Returns the static list of custom properties for the fields of this type.</summary>
		<XmlIgnoreAttribute(), Browsable(False)> _
		Public Overrides ReadOnly Property FieldsCustomPropertiesOfType() As Dictionary(Of String, Dictionary(Of String, String))
			Get
				Return FieldsCustomProperties
			End Get
		End Property

		''' <summary>Gets or sets the scriptid field. </summary>
		Public Overridable Property Scriptid() As String
			Get
				Return CStr(GetValue(ScriptFieldIndex.Scriptid, True))
			End Get
			Set(ByVal value As String)
				SetValue(ScriptFieldIndex.Scriptid, value)
			End Set
		End Property

		''' <summary>Gets or sets the scriptname field. </summary>
		Public Overridable Property Scriptname() As String
			Get
				Return CStr(GetValue(ScriptFieldIndex.Scriptname, True))
			End Get
			Set(ByVal value As String)
				SetValue(ScriptFieldIndex.Scriptname, value)
			End Set
		End Property

		''' <summary>Gets or sets the createtimestamp field. </summary>
		Public Overridable Property Createtimestamp() As Date
			Get
				Return CDate(GetValue(ScriptFieldIndex.Createtimestamp, True))
			End Get
			Set(ByVal value As Date)
				SetValue(ScriptFieldIndex.Createtimestamp, value)
			End Set
		End Property

		''' <summary>Gets or sets the updatetimestamp field. </summary>
		Public Overridable Property Updatetimestamp() As Date
			Get
				Return CDate(GetValue(ScriptFieldIndex.Updatetimestamp, True))
			End Get
			Set(ByVal value As Date)
				SetValue(ScriptFieldIndex.Updatetimestamp, value)
			End Set
		End Property

		''' <summary>Gets or sets the createuser field. </summary>
		Public Overridable Property Createuser() As String
			Get
				Return CStr(GetValue(ScriptFieldIndex.Createuser, True))
			End Get
			Set(ByVal value As String)
				SetValue(ScriptFieldIndex.Createuser, value)
			End Set
		End Property

		''' <summary>Gets or sets the updateuser field. </summary>
		Public Overridable Property Updateuser() As String
			Get
				Return CStr(GetValue(ScriptFieldIndex.Updateuser, True))
			End Get
			Set(ByVal value As String)
				SetValue(ScriptFieldIndex.Updateuser, value)
			End Set
		End Property

		''' <summary>Gets or sets the category field. </summary>
		Public Overridable Property Category() As String
			Get
				Return CStr(GetValue(ScriptFieldIndex.Category, True))
			End Get
			Set(ByVal value As String)
				SetValue(ScriptFieldIndex.Category, value)
			End Set
		End Property

		''' <summary>Gets or sets the discriminator field. </summary>
		Public Overridable Property Discriminator() As Integer
			Get
				Return CInt(GetValue(ScriptFieldIndex.Discriminator, True))
			End Get
			Set(ByVal value As Integer)
				SetValue(ScriptFieldIndex.Discriminator, value)
			End Set
		End Property

		''' <summary>Gets or sets the related entity of type 'DocumentEntity'.</summary>
		<Browsable(False)> _
		Public Overridable Property Document() As DocumentEntity
			Get
				Return _document
			End Get
			Set(ByVal value As DocumentEntity)
				' While deserializing, the document is linked without calling back into it, since
				' the other side is being restored by the same process.
				If IsDeserializing Then
					SetupSyncDocument(value)
				Else
					If value Is Nothing Then
						' Clearing the document signals the old document and resets the foreign
						' key fields.
						DesetupSyncDocument(True, True)
					Else
						Dim relatedEntity As IEntity2 = value
						' The document is told about this script under the name "Script" before
						' the local sync is set up, so both sides point at each other.
						relatedEntity.SetRelatedEntity(Me, "Script")
						SetupSyncDocument(relatedEntity)
					End If
				End If
			End Set
		End Property

		''' <summary>Gets the Inheritance relationship type of the CLR entity type to it's supertype, which can be null</summary>
		<Browsable(False), XmlIgnoreAttribute()> _
		Protected Overrides ReadOnly Property LLBLGenProIsInHierarchyOfType() As InheritanceHierarchyType
			Get
				Return InheritanceHierarchyType.TargetPerEntityHierarchy
			End Get
		End Property

		''' <summary>Checks whether the entity is subtype of another type</summary>
		<Browsable(False), XmlIgnoreAttribute()> _
		Protected Overrides ReadOnly Property LLBLGenProIsSubType() As Boolean
			Get
				Return False
			End Get
		End Property

		''' <summary>Gets the type of this entity instance as a 16-bit signed integer</summary>
		<XmlIgnoreAttribute(), Browsable(False)> _
		Public Overrides ReadOnly Property LLBLGenProEntityTypeValue() As Integer
			Get
				Return CType(EntityType.ScriptEntity, Integer)
			End Get
		End Property
#End Region

#Region "Custom Properties"
		''' <summary>Represents the list of custom properties for this type.</summary>
		Public Shared ReadOnly Property CustomProperties() As Dictionary(Of String, String)
			Get
				Return _customProperties
			End Get
		End Property

		''' <summary>Represents the list of custom properties for the fields for this type.</summary>
		Public Shared ReadOnly Property FieldsCustomProperties() As Dictionary(Of String, Dictionary(Of String, String))
			Get
				Return _fieldsCustomProperties
			End Get
		End Property

		''' <summary>Sets the custom properties hashtables.</summary>
		Private Shared Sub SetupCustomPropertyHashtables()
			_customProperties = New Dictionary(Of String, String)
			_fieldsCustomProperties = New Dictionary(Of String, Dictionary(Of String, String))
			Dim fieldHashtable As Dictionary(Of String, String) = Nothing
			fieldHashtable = New Dictionary(Of String, String)()
			' Each field gets its own empty table. Sharing one instance would make a property
			' added to one field show up on all of them. The keys match the property names.
			_fieldsCustomProperties.Add("Scriptid", fieldHashtable)
			fieldHashtable = New Dictionary(Of String, String)()
			_fieldsCustomProperties.Add("Scriptname", fieldHashtable)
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
			fieldHashtable = New Dictionary(Of String, String)()
			_fieldsCustomProperties.Add("Discriminator", fieldHashtable)
		End Sub
#End Region

		''' <summary>Removes the sync logic for member _document</summary>
		''' <param name="signalRelatedEntity">If set to true, it will call the related entity's UnsetRelatedEntity method</param>
		''' <param name="resetFKFields">if set to true it will reset the FK fields to the default value</param>
		Private Sub DesetupSyncDocument(ByVal signalRelatedEntity As Boolean, ByVal resetFKFields As Boolean)
			' The flag after "Script" is False whatever resetFKFields says: field 0 is Scriptid, this
			' script's own key, which the document shares; clearing it would wipe the script's key.
			Me.PerformDesetupSyncRelatedEntity( _
					_document, New PropertyChangedEventHandler(AddressOf OnDocumentPropertyChanged), "Document", _
					Relations.DocumentEntityUsingDocumentid, False, signalRelatedEntity, "Script", False, New Integer() {0})
			_document = Nothing
		End Sub

		''' <summary>setups the sync logic for member _document</summary>
		''' <param name="relatedEntity">Instance to set as the related entity of type entityType</param>
		Private Sub SetupSyncDocument(ByVal relatedEntity As IEntity2)
			' Any previous document is unhooked first, so its change handler and back-reference do
			' not stay attached when a new one is set.
			If Not _document Is relatedEntity Then
				DesetupSyncDocument(True, True)

				_document = CType(relatedEntity, DocumentEntity)
				Me.PerformSetupSyncRelatedEntity( _
					_document, New PropertyChangedEventHandler(AddressOf OnDocumentPropertyChanged), "Document", _
					Relations.DocumentEntityUsingDocumentid, False, New String() {})
			End If
		End Sub

		''' <summary>Handles property change notifications which are forwarded from the related entity of type Document</summary>
		Private Sub OnDocumentPropertyChanged(ByVal sender As Object, ByVal e As System.ComponentModel.PropertyChangedEventArgs)
			' No property of the document needs handling here, so its change notices cause no
			' action.
			Select Case e.PropertyName
			End Select
		End Sub

#Region "Class Member Initialization code"
		''' <summary> Initializes the class with empty data, as if it is a new Entity.</summary>
		Protected Overridable Sub InitClassEmpty(ByVal validator As IValidator, ByVal fields As IEntityFields2)
			' The steps run in this order because Fields must be assigned before any default is
			' written into it, and the members are reset before the defaults are set.
			OnInitializing()
			Me.Fields = fields
			Me.IsNew = True
			Me.Validator = validator
			InitClassMembers()

			If fields.State = SD.LLBLGen.Pro.ORMSupportClasses.EntityState.[New] Then
				' A new entity has its type marker written straight to 0, because the hierarchy
				' below is target-per-entity-hierarchy and the marker column tells the types
				' apart.
				Me.Fields(CInt(ScriptFieldIndex.Discriminator)).ForcedCurrentValueWrite(0)
			End If
			If fields.State = SD.LLBLGen.Pro.ORMSupportClasses.EntityState.[New] Then
				' new row in db. set default PK value
				Me.Scriptid = System.Guid.NewGuid().ToString()
				Me.Createtimestamp = Date.Now
			End If
			OnInitialized()
		End Sub

		''' <summary> Initializes the class members</summary>
		Protected Overridable Sub InitClassMembers()
			' The link is cleared before injection runs, so no document carries over from earlier
			' state.
			_document = Nothing
			PerformDependencyInjection()
			OnInitClassMembersComplete()
		End Sub
#End Region

	End Class
End Namespace
