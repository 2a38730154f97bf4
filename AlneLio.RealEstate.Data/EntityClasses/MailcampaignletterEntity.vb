Imports System.ComponentModel
Imports System.Runtime.Serialization
Imports SD.LLBLGen.Pro.ORMSupportClasses
Imports AlneLio.RealEstate.Data.HelperClasses
Imports AlneLio.RealEstate.Data.FactoryClasses
Imports AlneLio.RealEstate.Data.RelationClasses


Namespace EntityClasses
	''' <summary>Entity class which represents the entity 'Mailcampaignletter'.<br/><br/></summary>
	<Serializable()> _
	Public Class MailcampaignletterEntity
		Inherits CommonEntityBase

#Region "Class Member Declarations"
		Private WithEvents _mailcampaign_ As MailcampaignEntity
		Private WithEvents _template As TemplateEntity
		Private Shared _customProperties As Dictionary(Of String, String)
		Private Shared _fieldsCustomProperties As Dictionary(Of String, Dictionary(Of String, String))
#End Region

		''' <summary> Static CTor for setting up custom property hashtables. Is executed before the first instance of this entity class or derived classes is constructed. </summary>
		Shared Sub New()
			' This runs once per type before any instance exists. Both dictionaries are shared by
			' all instances.
			SetupCustomPropertyHashtables()
		End Sub


		''' <summary> CTor</summary>
		Public Sub New()
			MyBase.New("MailcampaignletterEntity")
			InitClassEmpty(Nothing, CreateFields())
		End Sub

		''' <summary> CTor</summary>
		''' <param name="fields">Fields object to set as the fields for this entity.</param>
		Public Sub New(fields As IEntityFields2)
			MyBase.New("MailcampaignletterEntity")
			SetName("MailcampaignletterEntity")
			InitClassEmpty(Nothing, fields)
		End Sub

		''' <summary> CTor</summary>
		''' <param name="validator">The custom validator object for this MailcampaignletterEntity</param>
		Public Sub New(validator As IValidator)
			MyBase.New("MailcampaignletterEntity")
			InitClassEmpty(validator, CreateFields())
		End Sub

		''' <summary> CTor</summary>
		''' <param name="mailcampaignletterid">PK value for Mailcampaignletter which data should be fetched into this Mailcampaignletter object</param>
		Public Sub New(mailcampaignletterid As String)
			MyBase.New("MailcampaignletterEntity")
			InitClassEmpty(Nothing, CreateFields())
			' This assignment runs after InitClassEmpty has generated a GUID, so the given key
			' replaces it. The constructor only sets the key and loads no data.
			Me.Mailcampaignletterid = mailcampaignletterid
		End Sub

		''' <summary> CTor</summary>
		''' <param name="mailcampaignletterid">PK value for Mailcampaignletter which data should be fetched into this Mailcampaignletter object</param>
		''' <param name="validator">The custom validator object for this MailcampaignletterEntity</param>
		Public Sub New(mailcampaignletterid As String, validator As IValidator)
			MyBase.New("MailcampaignletterEntity")
			InitClassEmpty(validator, CreateFields())
			' The given key replaces the GUID generated just above, the same as in the
			' single-argument key constructor.
			Me.Mailcampaignletterid = mailcampaignletterid
		End Sub

		''' <summary> CTor</summary>
		<EditorBrowsable(EditorBrowsableState.Never)> _
		Protected Sub New(info As SerializationInfo, context As StreamingContext)
			MyBase.New(info, context)
			' This check must match the one in GetObjectData. If only one side skipped the related
			' entities, the reader would look for keys that were never written.
			If SerializationHelper.Optimization <> SerializationOptimization.Fast Then
				' The key strings here must match the ones GetObjectData writes exactly, or the
				' value comes back missing.
				Me._mailcampaign_ = CType(info.GetValue("_mailcampaign_", GetType(MailcampaignEntity)), MailcampaignEntity)
				If Not Me._mailcampaign_ Is Nothing Then
					' Event subscriptions do not travel with the serialized object, so the
					' AfterSave handler is attached again to each related entity that came back.
					AddHandler Me._mailcampaign_.AfterSave, AddressOf OnEntityAfterSave
				End If
				Me._template = CType(info.GetValue("_template", GetType(TemplateEntity)), TemplateEntity)
				If Not Me._template Is Nothing Then
					AddHandler Me._template.AfterSave, AddressOf OnEntityAfterSave
				End If

				' This runs only after both related entities have been read back, so the fixup
				' sees the restored graph.
				Me.FixupDeserialization(FieldInfoProviderSingleton.GetInstance())

			End If
		End Sub

		''' <summary>
		''' A foreign key field has changed, so the related entity no longer matches it. The link is
		''' dropped and the related side is signalled, but the FK field itself is not reset because
		''' it already holds the new value.
		''' </summary>
		Protected Overrides Sub PerformDesyncSetupFKFieldChange(fieldIndex As Integer)
			Select Case CType(fieldIndex, MailcampaignletterFieldIndex)
				Case MailcampaignletterFieldIndex.Mailcampaign
					Me.DesetupSyncMailcampaign_(True, False)
				Case MailcampaignletterFieldIndex.Lettertemplate
					Me.DesetupSyncTemplate(True, False)

				Case Else
					MyBase.PerformDesyncSetupFKFieldChange(fieldIndex)
			End Select
		End Sub

		<EditorBrowsable(EditorBrowsableState.Never)> _
		Public Overrides Sub SetRelatedEntityProperty(propertyName As String, entity As IEntity2)
			' An unknown property name is ignored without error.
			Select case propertyName
				Case "Mailcampaign_"
					Me.Mailcampaign_ = DirectCast(entity, MailcampaignEntity)
				Case "Template"
					Me.Template = DirectCast(entity, TemplateEntity)
			End Select
		End Sub

		<EditorBrowsable(EditorBrowsableState.Never)> _
		Protected Overrides Function CheckOneWayRelations(propertyName as String) As Boolean
			Dim numberOfOneWayRelations as Integer = 0
			Select case propertyName
				Case Nothing
					' This entity has no one-way relations, so the count stays 0 and the result
					' comes only from the base class.
					Return (numberOfOneWayRelations > 0) OR MyBase.CheckOneWayRelations(Nothing)
				Case Else 
					Return MyBase.CheckOneWayRelations(propertyName)
			End Select
		End Function

		<EditorBrowsable(EditorBrowsableState.Never)> _
		Public Overrides Sub SetRelatedEntity(relatedEntity As IEntity2, fieldName As String)
			' Only "Mailcampaign_" and "Template" are handled; any other field name leaves both
			' links unchanged.
			Select Case fieldName
				Case "Mailcampaign_"
					Me.SetupSyncMailcampaign_(relatedEntity)
					Me.OnRelatedEntitySet(relatedEntity, fieldName)
				Case "Template"
					Me.SetupSyncTemplate(relatedEntity)
					Me.OnRelatedEntitySet(relatedEntity, fieldName)
			End Select
		End Sub
		<EditorBrowsable(EditorBrowsableState.Never)> _
		Public Overrides Sub UnsetRelatedEntity(relatedEntity As IEntity2, fieldName As String, signalRelatedEntityManyToOne As Boolean)
			Select Case fieldName
				Case "Mailcampaign_"
					' The related entity started this unset, so it is not signalled back, which
					' would call it again. The FK field is reset so it stops pointing at the old
					' entity.
					Me.DesetupSyncMailcampaign_(False, True)
					Me.OnRelatedEntityUnset(relatedEntity, fieldName)
				Case "Template"
					Me.DesetupSyncTemplate(False, True)
					Me.OnRelatedEntityUnset(relatedEntity, fieldName)
			End Select
		End Sub

		Public Overrides Function GetDependingRelatedEntities() As List(Of IEntity2)
			Dim toReturn As New List(Of IEntity2)()
			Return toReturn
		End Function

		Public Overrides Function GetDependentRelatedEntities() As List(Of IEntity2)
			' This entity's foreign keys take the key of each linked campaign and template, so
			' those are the entities listed here. Nothing in this class refers back to this
			' entity, so the depending list and the collection list stay empty.
			Dim toReturn As New List(Of IEntity2)()
			If Not Me._mailcampaign_ Is Nothing Then
				toReturn.Add(Me._mailcampaign_)
			End If
			If Not Me._template Is Nothing Then
				toReturn.Add(Me._template)
			End If
			Return toReturn
		End Function

		Public Overrides Function GetMemberEntityCollections() As List(Of IEntityCollection2)
			Dim toReturn As new List(Of IEntityCollection2)()
			Return toReturn
		End Function

		''' <summary>Responsible for setting the serialization info object with information to serialize. Method is called by .NET Framework if this object is serialized.</summary>
		''' <param name="info">Serialization info object to add serialization values to</param>
		''' <param name="context">Context streaming info</param>
		Public Overrides Sub GetObjectData(info As SerializationInfo, context As StreamingContext)
			If SerializationHelper.Optimization <> SerializationOptimization.Fast Then
				Dim propertyValue As IEntity2 = Nothing
				Dim collectionPropertyValue As IEntityCollection2 = Nothing

				propertyValue = Nothing
				' An entity marked for deletion serializes both links as Nothing, so a copy
				' deserialized from it comes back with no related entities.
				If Not Me.MarkedForDeletion Then
					propertyValue = Me._mailcampaign_
				End If
				info.AddValue("_mailcampaign_", propertyValue)

				propertyValue = Nothing
				If Not Me.MarkedForDeletion Then
					propertyValue = Me._template
				End If
				info.AddValue("_template", propertyValue)
			End If

			MyBase.GetObjectData(info, context)
		End Sub

		''' <summary>Tests whether the original field value in the _fields collection for fieldIndex is null. If the field supports null, it will return the "null" value for that field in the _fields collection</summary>
		''' <param name="fieldIndex">Field to test</param>
		''' <returns>true if original field value is null or if the field doesn't support null and the original value is  the "null value". Not to be used inerror detection </returns>
		Public Function TestOriginalFieldValueForNull(fieldIndex As MailcampaignletterFieldIndex) As Boolean
			' This tests the field's stored value, not a value that has been changed since.
			Return Me.Fields(CInt(fieldIndex)).IsNull
		End Function

		''' <summary>Tests whether the field value is the CLR type null value.
		''' Otherwise, it will return the "null" value for that field in the _fields collection</summary>
		''' <param name="fieldIndex">Field to test</param>
		''' <returns>true if original field value is null, false otherwise </returns>
		Public Function TestCurrentFieldValueForNull(fieldIndex As MailcampaignletterFieldIndex) As Boolean
			' This tests the current value, which may have changed since the fetch.
			Return Me.CheckIfCurrentFieldValueIsNull(CInt(fieldIndex))
		End Function

		''' <summary> Gets all relations of this entity, needed for referential constraint violation checks. </summary>
		Public Overrides Function GetAllRelations() As List(Of IEntityRelation)
			Return (New MailcampaignletterRelations).GetAllRelations()
		End Function



		''' <summary> Gets the Relationinfo for the EntityRelation Mailcampaign_</summary>
		Public Overridable Function GetRelationInfoMailcampaign_() As IRelationPredicateBucket
			Dim toReturn As IRelationPredicateBucket = New RelationPredicateBucket()
			' The predicate selects the campaign whose key equals this entity's current
			' Mailcampaign FK value, so it reflects the FK at call time.
			toReturn.PredicateExpression.Add(New FieldCompareValuePredicate(MailcampaignFields.Mailcampaignid, Nothing, ComparisonOperator.Equal, Me.Mailcampaign))
			Return toReturn		
		End Function

		''' <summary> Gets the Relationinfo for the EntityRelation Template</summary>
		Public Overridable Function GetRelationInfoTemplate() As IRelationPredicateBucket
			Dim toReturn As IRelationPredicateBucket = New RelationPredicateBucket()
			' This selects the template whose key equals the current Lettertemplate FK value.
			toReturn.PredicateExpression.Add(New FieldCompareValuePredicate(TemplateFields.Templateid, Nothing, ComparisonOperator.Equal, Me.Lettertemplate))
			Return toReturn		
		End Function


		
		Protected Overridable Function CreateFields() As IEntityFields2
			Return EntityFieldsFactory.CreateEntityFieldsObject(EntityType.MailcampaignletterEntity)
		End Function


		''' <summary>Creates and returns a new IEntityFactory2 instance which is capable of producing new entity objects for this type of entity. </summary>
		''' <returns></returns>
		Protected Overrides Function CreateEntityFactory() As IEntityFactory2
			Return EntityFactoryCache2.GetEntityFactory(GetType(MailcampaignletterEntityFactory))
		End Function


		Protected Overrides Sub AddToMemberEntityCollectionsQueue(collectionsQueue As Queue(Of IEntityCollection2))
			MyBase.AddToMemberEntityCollectionsQueue(collectionsQueue)
		End Sub

		Protected Overrides Sub GetFromMemberEntityCollectionsQueue(collectionsQueue As Queue(Of IEntityCollection2))
			MyBase.GetFromMemberEntityCollectionsQueue(collectionsQueue)
		End Sub

		Protected Overrides Function HasPopulatedMemberEntityCollections() As Boolean
			Return MyBase.HasPopulatedMemberEntityCollections()
		End Function
		
		Protected Overrides Sub CreateMemberEntityCollectionsQueue(collectionsQueue As Queue(Of IEntityCollection2), requiredQueue As Queue(Of Boolean))
			MyBase.CreateMemberEntityCollectionsQueue(collectionsQueue, requiredQueue)

			Dim collection As IEntityCollection2 = Nothing
		End Sub

		''' <summary>Creates a new instance of a TypeDefaultValue object, responsible for supplying the default values for every field which
		''' has a default value.</summary>
		''' <returns>Fully hooked up ITypeDefaultValue instanceImplementation.</returns>
		Protected Overrides Function CreateTypeDefaultValueProvider() As ITypeDefaultValue
			Return New TypeDefaultValue()
		End Function
		''' <summary>Retrieves the related entities which are mapped onto this entity by a RelatedEntityFieldAttribute attribute</summary>
		Public Overrides Function GetRelatedData() As Dictionary(OF String, Object)
			Dim toReturn As Dictionary(Of String, Object) = new Dictionary(Of String, Object)
			' These keys must match the navigator names used in SetRelatedEntityProperty,
			' SetRelatedEntity and MemberNames.
			toReturn.Add("Mailcampaign_", Me._mailcampaign_)
			toReturn.Add("Template", Me._template)
			Return toReturn
		End Function
		Protected Overrides Sub AddInternalsToContext()
			If Not Me._mailcampaign_ Is Nothing Then
				' Both linked entities are given this entity's context, so the whole graph shares
				' one context.
				Me._mailcampaign_.ActiveContext = MyBase.ActiveContext
			End If
			If Not Me._template Is Nothing Then
				Me._template.ActiveContext = MyBase.ActiveContext
			End If
		End Sub


		
		''' <summary>
		''' Links are cleared before dependency injection runs, and the completion hook fires last.
		''' </summary>
		Protected Overridable Sub InitClassMembers()
			Me._mailcampaign_ = Nothing
			Me._template = Nothing
			Me.PerformDependencyInjection() 
			OnInitClassMembersComplete()
		End Sub

		''' <summary>Creates all the needed custom properties hashtables. Is called by a static ctor, which sets the properties in these hashtables</summary>
		Private Shared Sub SetupCustomPropertyHashtables()
			_customProperties = New Dictionary(Of String, String)
			_fieldsCustomProperties = New Dictionary(Of String, Dictionary(Of String, String))
			Dim fieldHashtable As Dictionary (Of String, String) = nothing
			fieldHashtable = New Dictionary(Of String, String)
			' Each field gets its own empty dictionary keyed by field name. A field added to the
			' entity needs its own entry here, or lookups by that name find nothing.
			_fieldsCustomProperties.Add("Mailcampaign", fieldHashtable)
			fieldHashtable = New Dictionary(Of String, String)
			_fieldsCustomProperties.Add("Lettertemplate", fieldHashtable)
			fieldHashtable = New Dictionary(Of String, String)
			_fieldsCustomProperties.Add("Maildays", fieldHashtable)
			fieldHashtable = New Dictionary(Of String, String)
			_fieldsCustomProperties.Add("Updatetimestamp", fieldHashtable)
			fieldHashtable = New Dictionary(Of String, String)
			_fieldsCustomProperties.Add("Createtimestamp", fieldHashtable)
			fieldHashtable = New Dictionary(Of String, String)
			_fieldsCustomProperties.Add("Updateuser", fieldHashtable)
			fieldHashtable = New Dictionary(Of String, String)
			_fieldsCustomProperties.Add("Createuser", fieldHashtable)
			fieldHashtable = New Dictionary(Of String, String)
			_fieldsCustomProperties.Add("Mailcampaignletterid", fieldHashtable)
		End Sub

		''' <summary>Removes the sync logic for member _mailcampaign_</summary>
		''' <param name="signalRelatedEntity">if set to true, it will call the related entity's UnsetRelatedEntity method</param>
		''' <param name="resetFKFields">if set to true it will also reset the FK fields pointing to the related entity</param>
		Private Sub DesetupSyncMailcampaign_(ByVal signalRelatedEntity As Boolean, ByVal resetFKFields As Boolean)
			Me.PerformDesetupSyncRelatedEntity(Me._mailcampaign_, New PropertyChangedEventHandler(AddressOf OnMailcampaign_PropertyChanged), "Mailcampaign_", MailcampaignletterEntity.Relations.MailcampaignEntityUsingMailcampaign, True, signalRelatedEntity, "Mailcampaignletter", resetFKFields, New Integer() { CInt(MailcampaignletterFieldIndex.Mailcampaign) } )
			Me._mailcampaign_ = Nothing
		End Sub

		''' <summary>setups the sync logic for member _mailcampaign_</summary>
		''' <param name="relatedEntity">Instance to set as the related entity of type entityMailcampaignletterlation of type entityMailcampaign</param>
		Private Sub SetupSyncMailcampaign_(ByVal relatedEntity As IEntity2)
			' The old link is torn down first, with signalling and an FK reset. Without this, the
			' previous entity would keep this entity and its change handler attached.
			Me.DesetupSyncMailcampaign_(True, True)
			Me._mailcampaign_ = DirectCast(relatedEntity, MailcampaignEntity)
			' The empty list means no property change on the campaign is forwarded, which is why
			' OnMailcampaign_PropertyChanged has nothing to handle.
			Me.PerformSetupSyncRelatedEntity( Me._mailcampaign_, New PropertyChangedEventHandler(AddressOf OnMailcampaign_PropertyChanged), "Mailcampaign_", MailcampaignletterEntity.Relations.MailcampaignEntityUsingMailcampaign, True, New String() { } )
		End Sub
	
		''' <summary>Handles property changed events of related entity Mailcampaign. These events are propagated to this entity instance as related entity Mailcampaign_</summary>
		Private Sub OnMailcampaign_PropertyChanged(ByVal sender As Object, ByVal e As PropertyChangedEventArgs)
			Select Case e.PropertyName
				Case Else
			end select
		End Sub
		''' <summary>Removes the sync logic for member _template</summary>
		''' <param name="signalRelatedEntity">if set to true, it will call the related entity's UnsetRelatedEntity method</param>
		''' <param name="resetFKFields">if set to true it will also reset the FK fields pointing to the related entity</param>
		Private Sub DesetupSyncTemplate(ByVal signalRelatedEntity As Boolean, ByVal resetFKFields As Boolean)
			Me.PerformDesetupSyncRelatedEntity(Me._template, New PropertyChangedEventHandler(AddressOf OnTemplatePropertyChanged), "Template", MailcampaignletterEntity.Relations.TemplateEntityUsingLettertemplate, True, signalRelatedEntity, "Mailcampaignletter", resetFKFields, New Integer() { CInt(MailcampaignletterFieldIndex.Lettertemplate) } )
			Me._template = Nothing
		End Sub

		''' <summary>setups the sync logic for member _template</summary>
		''' <param name="relatedEntity">Instance to set as the related entity of type entityMailcampaignletterlation of type entityTemplate</param>
		Private Sub SetupSyncTemplate(ByVal relatedEntity As IEntity2)
			Me.DesetupSyncTemplate(True, True)
			Me._template = DirectCast(relatedEntity, TemplateEntity)
			' "Name" is forwarded from the template. Any new mapped template field must be added
			' both here and in OnTemplatePropertyChanged.
			Me.PerformSetupSyncRelatedEntity( Me._template, New PropertyChangedEventHandler(AddressOf OnTemplatePropertyChanged), "Template", MailcampaignletterEntity.Relations.TemplateEntityUsingLettertemplate, True, New String() {    "Name" } )
		End Sub
	
		''' <summary>Handles property changed events of related entity Template. These events are propagated to this entity instance as related entity Template</summary>
		Private Sub OnTemplatePropertyChanged(ByVal sender As Object, ByVal e As PropertyChangedEventArgs)
			Select Case e.PropertyName
				Case "Name"
					' This re-raises the template's Name change under this entity's own Name
					' property, so anything bound to Name is refreshed.
					Me.OnPropertyChanged("Name")
				Case Else
			end select
		End Sub


		''' <summary>Initializes the class with empty data, as if it is a new Entity.</summary>
		''' <param name="validator">The validator object to use for this entity.</param>
		''' <param name="fields">Fields object to use for this entity</param>
		Protected Overridable Sub InitClassEmpty(validator As IValidator, fields As IEntityFields2)
			Me.OnInitializing()
			' Set fields 
			Me.Fields = fields
			' Set other fields 
			Me.IsNew = True
			' Set validator 
			Me.Validator = validator
			' Members are cleared after Fields and Validator are set, and before defaults are
			' applied.
			Me.InitClassMembers()

			' Initialize Fields To Defaults
			If (Me.Fields.State = SD.LLBLGen.Pro.ORMSupportClasses.EntityState.New) Then
					' Every entity that starts in the New state gets a fresh GUID string as its
					' key and a local-time creation stamp. The update stamp and both user fields
					' are left unset.
					Me.Mailcampaignletterid = System.Guid.NewGuid().ToString
					Me.Createtimestamp = System.DateTime.Now

			End If

			OnInitialized()
			
 		End Sub


		''' <summary>Returns the relations object for this entity type</summary>
		Public Shared ReadOnly Property Relations() As MailcampaignletterRelations
			Get
				' Each call builds a new relations object; none is cached.
				Return New MailcampaignletterRelations()
			End Get
		End Property

#Region "Custom Property Hashtable Setup"
		''' <summary>Returns the Dictionary with custom properties for this entity class</summary>
		Public Shared ReadOnly Property CustomProperties as Dictionary(Of String, String)
			Get
				return _customProperties
			End Get
		End Property
#End Region

#Region "Relationship Property"

		''' <summary>Returns the prefetch path to fetch related entity 'Mailcampaign_'</summary>
		Public Shared ReadOnly Property PrefetchPathMailcampaign_() As IPrefetchPathElement2
			Get
				Return New PrefetchPathElement2(New EntityCollection(EntityFactoryCache2.GetEntityFactory(GetType(MailcampaignEntityFactory))), Relations.MailcampaignEntityUsingMailcampaign, CInt(AlneLio.RealEstate.Data.EntityType.MailcampaignletterEntity), CInt(AlneLio.RealEstate.Data.EntityType.MailcampaignEntity), 0, Nothing, Nothing, Nothing, Nothing, "Mailcampaign_", SD.LLBLGen.Pro.ORMSupportClasses.RelationType.ManyToOne)
			End Get
		End Property 

		''' <summary>Returns the prefetch path to fetch related entity 'Template'</summary>
		Public Shared ReadOnly Property PrefetchPathTemplate() As IPrefetchPathElement2
			Get
				Return New PrefetchPathElement2(New EntityCollection(EntityFactoryCache2.GetEntityFactory(GetType(TemplateEntityFactory))), Relations.TemplateEntityUsingLettertemplate, CInt(AlneLio.RealEstate.Data.EntityType.MailcampaignletterEntity), CInt(AlneLio.RealEstate.Data.EntityType.TemplateEntity), 0, Nothing, Nothing, Nothing, Nothing, "Template", SD.LLBLGen.Pro.ORMSupportClasses.RelationType.ManyToOne)
			End Get
		End Property 
#End Region

#Region "Custom Properties"
		''' <summary>Returns the Dictionary with custom properties for this entity class</summary>
		<Xml.Serialization.XmlIgnore()> _
		<Browsable(false)> _
		Public Overrides ReadOnly Property CustomPropertiesOfType As Dictionary(Of String, String)
			Get
				return CustomProperties
			End Get
		End Property

		''' <summary>Returns the Dictionary with per fieldname a Dictionary with custom properties for this entity class</summary>
		Public Shared ReadOnly Property FieldsCustomProperties As Dictionary(Of String, Dictionary(Of String, String))
			Get
				Return _fieldsCustomProperties
			End Get
		End Property

		''' <summary> The custom properties for the type of this entity instance.</summary>
		<Browsable(false)> _
		<Xml.Serialization.XmlIgnore()> _
		Public Overrides ReadOnly Property FieldsCustomPropertiesOfType As Dictionary(Of String, Dictionary(Of String, String))
			Get
				Return FieldsCustomProperties
			End Get
		End Property
#End Region

#Region "Field Properties"
		''' <summary> The Mailcampaign property of the Entity Mailcampaignletter<br/><br/></summary>
		Public Overridable Property Mailcampaign() as String 
			Get
				Return CType(GetValue(MailcampaignletterFieldIndex.Mailcampaign, True), String)
			End Get
			Set
				SetValue(MailcampaignletterFieldIndex.Mailcampaign, value)
			End Set
		End Property

		''' <summary> The Lettertemplate property of the Entity Mailcampaignletter<br/><br/></summary>
		Public Overridable Property Lettertemplate() as String 
			Get
				Return CType(GetValue(MailcampaignletterFieldIndex.Lettertemplate, True), String)
			End Get
			Set
				SetValue(MailcampaignletterFieldIndex.Lettertemplate, value)
			End Set
		End Property

		''' <summary> The Maildays property of the Entity Mailcampaignletter<br/><br/></summary>
		Public Overridable Property Maildays() as Integer 
			Get
				Return CType(GetValue(MailcampaignletterFieldIndex.Maildays, True), Integer)
			End Get
			Set
				SetValue(MailcampaignletterFieldIndex.Maildays, value)
			End Set
		End Property

		''' <summary> The Updatetimestamp property of the Entity Mailcampaignletter<br/><br/></summary>
		Public Overridable Property Updatetimestamp() as DateTime 
			Get
				Return CType(GetValue(MailcampaignletterFieldIndex.Updatetimestamp, True), DateTime)
			End Get
			Set
				SetValue(MailcampaignletterFieldIndex.Updatetimestamp, value)
			End Set
		End Property

		''' <summary> The Createtimestamp property of the Entity Mailcampaignletter<br/><br/></summary>
		Public Overridable Property Createtimestamp() as DateTime 
			Get
				Return CType(GetValue(MailcampaignletterFieldIndex.Createtimestamp, True), DateTime)
			End Get
			Set
				SetValue(MailcampaignletterFieldIndex.Createtimestamp, value)
			End Set
		End Property

		''' <summary> The Updateuser property of the Entity Mailcampaignletter<br/><br/></summary>
		Public Overridable Property Updateuser() as String 
			Get
				Return CType(GetValue(MailcampaignletterFieldIndex.Updateuser, True), String)
			End Get
			Set
				SetValue(MailcampaignletterFieldIndex.Updateuser, value)
			End Set
		End Property

		''' <summary> The Createuser property of the Entity Mailcampaignletter<br/><br/></summary>
		Public Overridable Property Createuser() as String 
			Get
				Return CType(GetValue(MailcampaignletterFieldIndex.Createuser, True), String)
			End Get
			Set
				SetValue(MailcampaignletterFieldIndex.Createuser, value)
			End Set
		End Property

		''' <summary> The Mailcampaignletterid property of the Entity Mailcampaignletter<br/><br/></summary>
		Public Overridable Property Mailcampaignletterid() as String 
			Get
				Return CType(GetValue(MailcampaignletterFieldIndex.Mailcampaignletterid, True), String)
			End Get
			Set
				SetValue(MailcampaignletterFieldIndex.Mailcampaignletterid, value)
			End Set
		End Property


#End Region


		''' <summary>Represents the navigator which is mapped onto the association 'Mailcampaignletter.Mailcampaign - Mailcampaign.Mailcampaignletter (m:1)'</summary>
		<Browsable(False)> _
		Public Overridable Property Mailcampaign_() As MailcampaignEntity
			Get
				Return Me._mailcampaign_
			End Get
			Set
				' While deserializing, the link is wired directly. Otherwise the setter never
				' assigns the field itself and hands the change to the related entity under the
				' name "Mailcampaignletter".
				If Me.IsDeserializing Then
					Me.SetupSyncMailcampaign_(value)
				Else
						' Setting Nothing when no campaign is linked does nothing.
						If value Is Nothing Then
							If Not Me._mailcampaign_ Is Nothing Then
								Me._mailcampaign_.UnsetRelatedEntity(Me, "Mailcampaignletter")
							End If
						Else
							value.SetRelatedEntity(Me, "Mailcampaignletter")
						End If
				End If
			End Set
		End Property

		''' <summary>Represents the navigator which is mapped onto the association 'Mailcampaignletter.Lettertemplate - Template.Template (m:1)'</summary>
		<Browsable(False)> _
		Public Overridable Property Template() As TemplateEntity
			Get
				Return Me._template
			End Get
			Set
				' The template link follows the same rule: it is wired directly only during
				' deserialization, and otherwise the change goes through the related entity.
				If Me.IsDeserializing Then
					Me.SetupSyncTemplate(value)
				Else
						If value Is Nothing Then
							If Not Me._template Is Nothing Then
								Me._template.UnsetRelatedEntity(Me, "Mailcampaignletter")
							End If
						Else
							value.SetRelatedEntity(Me, "Mailcampaignletter")
						End If
				End If
			End Set
		End Property

		''' <summary>Represents the navigator which is mapped onto the association 'Mailcampaignletter.Name - Template.Name (1:1)' </summary>
		Public Overridable Property Name() As String 
			Get
				' Name reads through to the linked template. With no template, it returns the
				' String type default.
				Dim entity As TemplateEntity = Me.Template
				If Not entity Is Nothing Then
					Return entity.Name
				Else
					Return CType(TypeDefaultValue.GetDefaultValue(GetType(System.String)), System.String)
				End If
			End Get
			Set
				Dim entity As TemplateEntity = Me.Template
				' With no template linked, an assigned Name is dropped without error.
				If Not entity Is Nothing Then
					entity.Name = value
				End If
			End Set 
		End Property


#Region "Custom Entity code"

#End Region

		''' <summary>Gets the type of the hierarchy this entity is in. Mailcampaignletter entities are not in a hierarchy (yet) so it will always return InheritanceHierarchyType.None.
		''' </summary>
		<Xml.Serialization.XmlIgnore()> _
		<Browsable(false)> _
		Protected Overrides ReadOnly Property LLBLGenProIsInHierarchyOfType() As InheritanceHierarchyType
			Get
				Return InheritanceHierarchyType.None
			End Get
		End Property

		''' <summary>Gets a value indicating whether this entity is a subtype</summary>
		<Xml.Serialization.XmlIgnore()> _
		<Browsable(false)> _
		Protected Overrides ReadOnly Property LLBLGenProIsSubType() As Boolean
			Get
				Return False
			End Get
		End Property

		''' <summary> Returns the EntityType of this Entity.</summary>
		<Xml.Serialization.XmlIgnore()> _
		<Browsable(False)> _
		Public Overrides ReadOnly Property LLBLGenProEntityTypeValue() as Integer
			Get 
					Return CInt(AlneLio.RealEstate.Data.EntityType.MailcampaignletterEntity)
			End Get
		End Property

		''' <summary>
		''' These strings are the navigator names that SetRelatedEntityProperty and SetRelatedEntity
		''' match on.
		''' </summary>
		Public NotInheritable Class MemberNames
			Public Shared ReadOnly Mailcampaign_ As String = "Mailcampaign_"
			Public Shared ReadOnly Template As String = "Template"

			Private Sub New()
			End Sub
		End Class
	End Class
End Namespace
