Imports System.ComponentModel
Imports System.Runtime.Serialization
Imports System.Xml.Serialization
Imports AlneLio.RealEstate.Data.FactoryClasses
Imports AlneLio.RealEstate.Data.RelationClasses
Imports AlneLio.RealEstate.Data.HelperClasses
Imports SD.LLBLGen.Pro.ORMSupportClasses


Namespace EntityClasses
	''' <summary>Entity class which represents the entity 'Document'.<br/><br/></summary>
	<Serializable()> _
	Public Class DocumentEntity 
		Inherits CommonEntityBase

		''' <summary>
		''' There is one reference per one-to-one relation, and Nothing means unlinked. Change them
		''' through the properties or the SetupSync and DesetupSync methods so both sides stay in
		''' step.
		''' </summary>
		Private WithEvents _file_ As FileEntity
		Private WithEvents _loandocument As LoandocumentEntity
		Private WithEvents _repairbid As RepairbidEntity
		Private WithEvents _script As ScriptEntity
		Private WithEvents _shortsaleform As ShortsaleformEntity
		Private WithEvents _shortsalerequirement As ShortsalerequirementEntity
		Private WithEvents _template As TemplateEntity
		''' <summary>
		''' This is shared by every instance and filled once by the shared constructor.
		''' CustomProperties and FieldsCustomProperties return these same dictionaries, not copies,
		''' so a change by any caller is seen by all instances.
		''' </summary>
		Private Shared _customProperties As Dictionary(Of String, String)
		Private Shared _fieldsCustomProperties As Dictionary(Of String, Dictionary(Of String, String))


		''' <summary>All names of fields mapped onto a relation. Usable for in-memory filtering</summary>
		Public NotInheritable Class MemberNames
			''' <summary>
			''' These strings must match the names used in SetRelatedEntity,
			''' SetRelatedEntityProperty, UnsetRelatedEntity, GetRelatedData and the prefetch paths.
			''' </summary>
			Public Shared ReadOnly File_ As String = "File_"
			Public Shared ReadOnly Loandocument As String = "Loandocument"
			Public Shared ReadOnly Repairbid As String = "Repairbid"
			Public Shared ReadOnly Script As String = "Script"
			Public Shared ReadOnly Shortsaleform As String = "Shortsaleform"
			Public Shared ReadOnly Shortsalerequirement As String = "Shortsalerequirement"
			Public Shared ReadOnly Template As String = "Template"

			''' <summary>
			''' The class is only a holder of names and is never instantiated.
			''' </summary>
			Private Sub New()
			End Sub
		End Class

	
#Region "Static CTor for customproperty hashtables"
		''' <summary>CTor which is used to initialize the custom property hashtables</summary>
		Shared Sub New()
			SetupCustomPropertyHashtables() 
		End Sub	 
#End Region

		
		#Region "Class Property Declarations"
		''' <summary>Returns the DocumentEntity relations object.</summary>
		Public Shared ReadOnly Property Relations() As DocumentRelations
			Get
				' A new relations object is built on every call; nothing is cached.
				Return New DocumentRelations()
			End Get
		End Property

		''' <summary>No custom properties for this entity available.</summary>
		Public Shared ReadOnly Property CustomProperties() As Dictionary(Of String, String)
			Get
				Return _customProperties
			End Get
		End Property
		''' <summary>Retrieves the custom properties for a field. No custom properties for this entity available.</summary>
		Public Shared ReadOnly Property FieldsCustomProperties() As Dictionary(Of String, Dictionary(Of String, String))
			Get
				Return _fieldsCustomProperties
			End Get
		End Property

		#Region "PrefetchPath Properties"
		''' <summary>Prefetch path to fetch related entity 'File' to this entity. If set to Nothing, no prefetch path is active</summary>
		Public Shared ReadOnly Property PrefetchPathFile_() As IPrefetchPathElement2
			Get
				' The 22 is the same value LLBLGenProEntityTypeValue returns for this entity. The
				' name "File_" must match MemberNames.File_ and the case in
				' SetRelatedEntityProperty. A new element is built on every call, so changing one
				' does not affect later ones.
				Return New PrefetchPathElement2(New EntityCollection(EntityFactoryCache2.GetEntityFactory(GetType(FileEntityFactory))), Relations.FileEntityUsingDocumentid, CInt(AlneLio.RealEstate.Data.EntityType.DocumentEntity), CInt(AlneLio.RealEstate.Data.EntityType.FileEntity), 0, Nothing, Nothing, Nothing, Nothing, "File_", SD.LLBLGen.Pro.ORMSupportClasses.RelationType.OneToOne)
			End Get
		End Property

		''' <summary>Prefetch path to fetch related entity 'Loandocument' to this entity. If set to Nothing, no prefetch path is active</summary>
		Public Shared ReadOnly Property PrefetchPathLoandocument() As IPrefetchPathElement2
			Get
				' This follows the same pattern as PrefetchPathFile_; only the factory, relation,
				' second number and name differ.
				Return New PrefetchPathElement2(New EntityCollection(EntityFactoryCache2.GetEntityFactory(GetType(LoandocumentEntityFactory))), Relations.LoandocumentEntityUsingDocumentid, CInt(AlneLio.RealEstate.Data.EntityType.DocumentEntity), CInt(AlneLio.RealEstate.Data.EntityType.LoandocumentEntity), 0, Nothing, Nothing, Nothing, Nothing, "Loandocument", SD.LLBLGen.Pro.ORMSupportClasses.RelationType.OneToOne)
			End Get
		End Property

		''' <summary>Prefetch path to fetch related entity 'Repairbid' to this entity. If set to Nothing, no prefetch path is active</summary>
		Public Shared ReadOnly Property PrefetchPathRepairbid() As IPrefetchPathElement2
			Get
				Return New PrefetchPathElement2(New EntityCollection(EntityFactoryCache2.GetEntityFactory(GetType(RepairbidEntityFactory))), Relations.RepairbidEntityUsingDocumentid, CInt(AlneLio.RealEstate.Data.EntityType.DocumentEntity), CInt(AlneLio.RealEstate.Data.EntityType.RepairbidEntity), 0, Nothing, Nothing, Nothing, Nothing, "Repairbid", SD.LLBLGen.Pro.ORMSupportClasses.RelationType.OneToOne)
			End Get
		End Property

		''' <summary>Prefetch path to fetch related entity 'Script' to this entity. If set to Nothing, no prefetch path is active</summary>
		Public Shared ReadOnly Property PrefetchPathScript() As IPrefetchPathElement2
			Get
				Return New PrefetchPathElement2(New EntityCollection(EntityFactoryCache2.GetEntityFactory(GetType(ScriptEntityFactory))), Relations.ScriptEntityUsingDocumentid, CInt(AlneLio.RealEstate.Data.EntityType.DocumentEntity), CInt(AlneLio.RealEstate.Data.EntityType.ScriptEntity), 0, Nothing, Nothing, Nothing, Nothing, "Script", SD.LLBLGen.Pro.ORMSupportClasses.RelationType.OneToOne)
			End Get
		End Property

		''' <summary>Prefetch path to fetch related entity 'Shortsaleform' to this entity. If set to Nothing, no prefetch path is active</summary>
		Public Shared ReadOnly Property PrefetchPathShortsaleform() As IPrefetchPathElement2
			Get
				Return New PrefetchPathElement2(New EntityCollection(EntityFactoryCache2.GetEntityFactory(GetType(ShortsaleformEntityFactory))), Relations.ShortsaleformEntityUsingDocumentid, CInt(AlneLio.RealEstate.Data.EntityType.DocumentEntity), CInt(AlneLio.RealEstate.Data.EntityType.ShortsaleformEntity), 0, Nothing, Nothing, Nothing, Nothing, "Shortsaleform", SD.LLBLGen.Pro.ORMSupportClasses.RelationType.OneToOne)
			End Get
		End Property

		''' <summary>Prefetch path to fetch related entity 'Shortsalerequirement' to this entity. If set to Nothing, no prefetch path is active</summary>
		Public Shared ReadOnly Property PrefetchPathShortsalerequirement() As IPrefetchPathElement2
			Get
				Return New PrefetchPathElement2(New EntityCollection(EntityFactoryCache2.GetEntityFactory(GetType(ShortsalerequirementEntityFactory))), Relations.ShortsalerequirementEntityUsingDocumentid, CInt(AlneLio.RealEstate.Data.EntityType.DocumentEntity), CInt(AlneLio.RealEstate.Data.EntityType.ShortsalerequirementEntity), 0, Nothing, Nothing, Nothing, Nothing, "Shortsalerequirement", SD.LLBLGen.Pro.ORMSupportClasses.RelationType.OneToOne)
			End Get
		End Property

		''' <summary>Prefetch path to fetch related entity 'Template' to this entity. If set to Nothing, no prefetch path is active</summary>
		Public Shared ReadOnly Property PrefetchPathTemplate() As IPrefetchPathElement2
			Get
				Return New PrefetchPathElement2(New EntityCollection(EntityFactoryCache2.GetEntityFactory(GetType(TemplateEntityFactory))), Relations.TemplateEntityUsingDocumentid, CInt(AlneLio.RealEstate.Data.EntityType.DocumentEntity), CInt(AlneLio.RealEstate.Data.EntityType.TemplateEntity), 0, Nothing, Nothing, Nothing, Nothing, "Template", SD.LLBLGen.Pro.ORMSupportClasses.RelationType.OneToOne)
			End Get
		End Property

		#End Region

		#End Region

		#Region "Get Custom Properties"
		''' <summary>
		''' This is kept out of XML output and designers, and it returns the shared dictionary
		''' itself.
		''' </summary>
		<Browsable(false), _
		XmlIgnoreAttribute()> _
		Public Overrides ReadOnly Property CustomPropertiesOfType() As Dictionary(Of String, String)
			Get
				Return CustomProperties
			End Get
		End Property

		<XmlIgnoreAttribute(), _
		Browsable(false)> _
		Public Overrides ReadOnly Property FieldsCustomPropertiesOfType() As Dictionary(Of String, Dictionary(Of String, String))
			Get
				Return FieldsCustomProperties
			End Get
		End Property

		#End Region

		#Region "Property Declarations"
		''' <summary>Gets or sets the Documentid field.<br/><br/></summary>		
		Public Overridable Property Documentid() As System.String
			Get
				Return CType(GetValue(DocumentFieldIndex.Documentid, True), System.String)
			End Get
			Set(Value As System.String)
				SetValue(DocumentFieldIndex.Documentid, Value)
			End Set
		End Property

		''' <summary>Gets or sets the File field.<br/><br/></summary>		
		Public Overridable Property File() As System.Byte()
			Get
				Return CType(GetValue(DocumentFieldIndex.File, True), System.Byte())
			End Get
			Set(Value As System.Byte())
				SetValue(DocumentFieldIndex.File, Value)
			End Set
		End Property

		''' <summary>Gets or sets the Filetype field.<br/><br/></summary>		
		Public Overridable Property Filetype() As System.String
			Get
				Return CType(GetValue(DocumentFieldIndex.Filetype, True), System.String)
			End Get
			Set(Value As System.String)
				SetValue(DocumentFieldIndex.Filetype, Value)
			End Set
		End Property

		''' <summary>Gets or sets the Datecreated field.<br/><br/></summary>		
		Public Overridable Property Datecreated() As System.DateTime
			Get
				' A DateTime cannot hold null, so use TestCurrentFieldValueForNull to tell a null
				' column from a real date.
				Return CType(GetValue(DocumentFieldIndex.Datecreated, True), System.DateTime)
			End Get
			Set(Value As System.DateTime)
				SetValue(DocumentFieldIndex.Datecreated, Value)
			End Set
		End Property


		''' <summary>Represents a reference to the 1to1 optional related entity</summary>
		<Browsable(false)> _
		Public Overridable Property File_() As FileEntity
			Get
				Return _file_
			End Get
			Set(Value As FileEntity)
				' While deserializing, the value is passed to the local setup as is, including
				' Nothing. The related entity is not asked to link back.
				If IsDeserializing Then
					SetupSyncFile_(Value)
				Else
					If Value Is Nothing Then
						' Clearing passes True for signalRelatedEntity, so the previously linked
						' entity has its UnsetRelatedEntity called and drops its side too.
						DesetupSyncFile_(True, True)
					Else 
						Dim relatedEntity As IEntity2 = Value
						' The related entity is told about this document before the local
						' reference is stored, so both ends of the one-to-one link point at each
						' other. This class's own SetRelatedEntity only sets up the local side and
						' raises OnRelatedEntitySet. It does not call back into the related
						' entity.
						relatedEntity.SetRelatedEntity(Me, "Document") 
						SetupSyncFile_(relatedEntity)
					End If
				End If
			End Set
		End Property

		''' <summary>Represents a reference to the 1to1 optional related entity</summary>
		<Browsable(false)> _
		Public Overridable Property Loandocument() As LoandocumentEntity
			Get
				Return _loandocument
			End Get
			Set(Value As LoandocumentEntity)
				If IsDeserializing Then
					SetupSyncLoandocument(Value)
				Else
					If Value Is Nothing Then
						DesetupSyncLoandocument(True, True)
					Else 
						Dim relatedEntity As IEntity2 = Value
						relatedEntity.SetRelatedEntity(Me, "Document") 
						SetupSyncLoandocument(relatedEntity)
					End If
				End If
			End Set
		End Property

		''' <summary>Represents a reference to the 1to1 optional related entity</summary>
		<Browsable(false)> _
		Public Overridable Property Repairbid() As RepairbidEntity
			Get
				Return _repairbid
			End Get
			Set(Value As RepairbidEntity)
				If IsDeserializing Then
					SetupSyncRepairbid(Value)
				Else
					If Value Is Nothing Then
						DesetupSyncRepairbid(True, True)
					Else 
						Dim relatedEntity As IEntity2 = Value
						relatedEntity.SetRelatedEntity(Me, "Document") 
						SetupSyncRepairbid(relatedEntity)
					End If
				End If
			End Set
		End Property

		''' <summary>Represents a reference to the 1to1 optional related entity</summary>
		<Browsable(false)> _
		Public Overridable Property Script() As ScriptEntity
			Get
				Return _script
			End Get
			Set(Value As ScriptEntity)
				If IsDeserializing Then
					SetupSyncScript(Value)
				Else
					If Value Is Nothing Then
						DesetupSyncScript(True, True)
					Else 
						Dim relatedEntity As IEntity2 = Value
						relatedEntity.SetRelatedEntity(Me, "Document") 
						SetupSyncScript(relatedEntity)
					End If
				End If
			End Set
		End Property

		''' <summary>Represents a reference to the 1to1 optional related entity</summary>
		<Browsable(false)> _
		Public Overridable Property Shortsaleform() As ShortsaleformEntity
			Get
				Return _shortsaleform
			End Get
			Set(Value As ShortsaleformEntity)
				If IsDeserializing Then
					SetupSyncShortsaleform(Value)
				Else
					If Value Is Nothing Then
						DesetupSyncShortsaleform(True, True)
					Else 
						Dim relatedEntity As IEntity2 = Value
						relatedEntity.SetRelatedEntity(Me, "Document") 
						SetupSyncShortsaleform(relatedEntity)
					End If
				End If
			End Set
		End Property

		''' <summary>Represents a reference to the 1to1 optional related entity</summary>
		<Browsable(false)> _
		Public Overridable Property Shortsalerequirement() As ShortsalerequirementEntity
			Get
				Return _shortsalerequirement
			End Get
			Set(Value As ShortsalerequirementEntity)
				If IsDeserializing Then
					SetupSyncShortsalerequirement(Value)
				Else
					If Value Is Nothing Then
						DesetupSyncShortsalerequirement(True, True)
					Else 
						Dim relatedEntity As IEntity2 = Value
						relatedEntity.SetRelatedEntity(Me, "Document") 
						SetupSyncShortsalerequirement(relatedEntity)
					End If
				End If
			End Set
		End Property

		''' <summary>Represents a reference to the 1to1 optional related entity</summary>
		<Browsable(false)> _
		Public Overridable Property Template() As TemplateEntity
			Get
				Return _template
			End Get
			Set(Value As TemplateEntity)
				If IsDeserializing Then
					SetupSyncTemplate(Value)
				Else
					If Value Is Nothing Then
						DesetupSyncTemplate(True, True)
					Else 
						Dim relatedEntity As IEntity2 = Value
						relatedEntity.SetRelatedEntity(Me, "Document") 
						SetupSyncTemplate(relatedEntity)
					End If
				End If
			End Set
		End Property

		''' <summary>Gets the type of the hierarchy this entity is in.</summary>
		<Browsable(false), XmlIgnore()> _
		Protected Overrides ReadOnly Property LLBLGenProIsInHierarchyOfType() As InheritanceHierarchyType
			Get
				Return InheritanceHierarchyType.None
			End Get
		End Property

		''' <summary>Gets or sets a value indicating whether this entity is a subtype</summary>
		<XmlIgnore(), Browsable(false)> _
		Protected Overrides ReadOnly Property LLBLGenProIsSubType() As Boolean
			Get
				Return False
			End Get
		End Property

		''' <summary>Returns the EntityType enum value for this entity.</summary>
		<XmlIgnore(), Browsable(false)> _
		Public Overrides ReadOnly Property LLBLGenProEntityTypeValue() As Integer
			Get
				' This must equal the first number passed to each PrefetchPathElement2 in the
				' prefetch path properties.
				Return 22
			End Get
		End Property

#End Region	

		#Region "Custom Property Hashtable Setup"
		''' <summary>Initializes the hashtables for the entity type and entity field custom properties. </summary>
		Private Shared Sub SetupCustomPropertyHashtables()
			' This runs once, from the shared constructor, before the type is first used. Each
			' field gets its own empty dictionary keyed by the field name. Dictionary.Add throws
			' on a duplicate key, so repeating a name would make the type fail to initialize.
			_customProperties = New Dictionary(Of String, String)()
			_fieldsCustomProperties = New Dictionary(Of String, Dictionary(Of String, String))()
			Dim fieldHashtable As Dictionary(Of String, String) = Nothing
	
			fieldHashtable = New Dictionary(Of String, String)()
			_fieldsCustomProperties.Add("Documentid", fieldHashtable)
			fieldHashtable = New Dictionary(Of String, String)()
			_fieldsCustomProperties.Add("File", fieldHashtable)
			fieldHashtable = New Dictionary(Of String, String)()
			_fieldsCustomProperties.Add("Filetype", fieldHashtable)
			fieldHashtable = New Dictionary(Of String, String)()
			_fieldsCustomProperties.Add("Datecreated", fieldHashtable)
		End Sub
		#End Region

		#Region "Constructors"
		''' <summary>CTor</summary>
		Public Sub New()
			MyBase.New("DocumentEntity")
	
			InitClassEmpty(Nothing, CreateFields())
		End Sub

		''' <summary>CTor</summary>
		Public Sub New(fields As IEntityFields2)
			MyBase.New("DocumentEntity") 
			SetName("DocumentEntity")
			InitClassEmpty(Nothing, fields)
		End Sub
	
		''' <summary>CTor</summary>
		Public Sub New(validator As IValidator)
			MyBase.New("DocumentEntity")
			InitClassEmpty(validator, CreateFields())
		End Sub
	

		''' <summary>CTor - will create a new empty Document instance</summary>
		Public Sub New(documentid As System.String)
	
			MyBase.New("DocumentEntity")
	
			InitClassEmpty(Nothing, CreateFields())
			' This is set after InitClassEmpty because the fields collection exists only from then
			' on. The entity stays marked as new and nothing is fetched.
			Me.Documentid = documentid
	
		End Sub


		''' <summary>CTor - will create a new empty Document instance</summary>
		Public Sub New(documentid As System.String, validator As IValidator) 
			MyBase.New("DocumentEntity")
			InitClassEmpty(validator, CreateFields())
			' This follows the same order as the constructor above, with the given validator in
			' place of Nothing.
			Me.Documentid = documentid
	
		End Sub

#End Region

				
		#Region "Deserialization Constructor"
		''' <summary>CTor for deserialization</summary>	
		''' <param name="info">serialization info instance, filled with serialized data</param>
		''' <param name="context">context info</param>
		<EditorBrowsable(EditorBrowsableState.Never)> _
		Protected Sub New(info As SerializationInfo, context As StreamingContext)
			MyBase.New(info, context)

			' This must test the same SerializationHelper.Optimization setting that GetObjectData
			' used. Otherwise keys are read that were never written.
			If SerializationHelper.Optimization = SerializationOptimization.Fast Then
				' nop
			Else
				' A key written as Nothing comes back as Nothing and gets no handler. Event
				' handlers are not serialized, so the AfterSave hook to OnEntityAfterSave is
				' attached again here for each restored entity.
				_file_ = CType(info.GetValue("_file_", GetType(FileEntity)), FileEntity)
				If Not (_file_ Is Nothing) Then
					AddHandler _file_.AfterSave, AddressOf OnEntityAfterSave
				End If
				_loandocument = CType(info.GetValue("_loandocument", GetType(LoandocumentEntity)), LoandocumentEntity)
				If Not (_loandocument Is Nothing) Then
					AddHandler _loandocument.AfterSave, AddressOf OnEntityAfterSave
				End If
				_repairbid = CType(info.GetValue("_repairbid", GetType(RepairbidEntity)), RepairbidEntity)
				If Not (_repairbid Is Nothing) Then
					AddHandler _repairbid.AfterSave, AddressOf OnEntityAfterSave
				End If
				_script = CType(info.GetValue("_script", GetType(ScriptEntity)), ScriptEntity)
				If Not (_script Is Nothing) Then
					AddHandler _script.AfterSave, AddressOf OnEntityAfterSave
				End If
				_shortsaleform = CType(info.GetValue("_shortsaleform", GetType(ShortsaleformEntity)), ShortsaleformEntity)
				If Not (_shortsaleform Is Nothing) Then
					AddHandler _shortsaleform.AfterSave, AddressOf OnEntityAfterSave
				End If
				_shortsalerequirement = CType(info.GetValue("_shortsalerequirement", GetType(ShortsalerequirementEntity)), ShortsalerequirementEntity)
				If Not (_shortsalerequirement Is Nothing) Then
					AddHandler _shortsalerequirement.AfterSave, AddressOf OnEntityAfterSave
				End If
				_template = CType(info.GetValue("_template", GetType(TemplateEntity)), TemplateEntity)
				If Not (_template Is Nothing) Then
					AddHandler _template.AfterSave, AddressOf OnEntityAfterSave
				End If

				' This is called only after all seven references are restored, and only in the
				' non-Fast branch.
				MyBase.FixupDeserialization(FieldInfoProviderSingleton.GetInstance())
			End If
		End Sub
		#End Region


		#Region "IEntity2 methods to support DesyncFKFields on FK field changes, prefetch, sorting,filtering and syncing"	
		''' <summary>Performs the desync setup when an FK field has been changed. The entity referenced based on the FK field will be dereferenced and sync info will be removed.</summary>
		''' <param name="fieldIndex">The fieldindex.</param>
		Protected Overrides Sub PerformDesyncSetupFKFieldChange(fieldIndex As Integer)
			Dim typedIndex As DocumentFieldIndex = CType(fieldIndex, DocumentFieldIndex)
			Select Case typedIndex
				' Every relation of this entity is keyed on Documentid, so a new value makes all
				' seven linked entities stale. Each one is dropped and signalled.
				Case DocumentFieldIndex.Documentid
					DesetupSyncFile_(True, False)
					DesetupSyncTemplate(True, False)
					DesetupSyncShortsaleform(True, False)
					DesetupSyncLoandocument(True, False)
					DesetupSyncRepairbid(True, False)
					DesetupSyncShortsalerequirement(True, False)
					DesetupSyncScript(True, False)
				Case Else
					MyBase.PerformDesyncSetupFKFieldChange(fieldIndex)
			End Select
		End Sub

		<EditorBrowsable(EditorBrowsableState.Never)> _
		Public Overrides Sub SetRelatedEntityProperty(propertyName As String, entity As IEntity2)
			' Names must match MemberNames. An unknown name matches no case and is ignored without
			' error.
			Select Case propertyName
				Case "File_"
					Me.File_ = CType(entity, FileEntity)
				Case "Loandocument"
					Me.Loandocument = CType(entity, LoandocumentEntity)
				Case "Repairbid"
					Me.Repairbid = CType(entity, RepairbidEntity)
				Case "Script"
					Me.Script = CType(entity, ScriptEntity)
				Case "Shortsaleform"
					Me.Shortsaleform = CType(entity, ShortsaleformEntity)
				Case "Shortsalerequirement"
					Me.Shortsalerequirement = CType(entity, ShortsalerequirementEntity)
				Case "Template"
					Me.Template = CType(entity, TemplateEntity)
			End Select
		End Sub

		<EditorBrowsable(EditorBrowsableState.Never)> _
		Protected Overrides Function CheckOneWayRelations(propertyName As String) As Boolean
			Dim numActiveElements As Integer = 0
			Select Case propertyName
				Case Nothing
					' numActiveElements is never raised above 0, so the result is whatever the
					' base class returns.
					Return numActiveElements > 0 Or MyBase.CheckOneWayRelations(Nothing)				
				Case Else
					Return MyBase.CheckOneWayRelations(propertyName)
			End Select
		End Function

		<EditorBrowsable(EditorBrowsableState.Never)> _
		Public Overrides Sub SetRelatedEntity(relatedEntity As IEntity2, fieldName As String)

			' An unknown fieldName does nothing, and OnRelatedEntitySet is not raised for it.
			Select Case fieldName
				Case "File_"
					SetupSyncFile_(relatedEntity)
					OnRelatedEntitySet(relatedEntity, fieldName)
				Case "Loandocument"
					SetupSyncLoandocument(relatedEntity)
					OnRelatedEntitySet(relatedEntity, fieldName)
				Case "Repairbid"
					SetupSyncRepairbid(relatedEntity)
					OnRelatedEntitySet(relatedEntity, fieldName)
				Case "Script"
					SetupSyncScript(relatedEntity)
					OnRelatedEntitySet(relatedEntity, fieldName)
				Case "Shortsaleform"
					SetupSyncShortsaleform(relatedEntity)
					OnRelatedEntitySet(relatedEntity, fieldName)
				Case "Shortsalerequirement"
					SetupSyncShortsalerequirement(relatedEntity)
					OnRelatedEntitySet(relatedEntity, fieldName)
				Case "Template"
					SetupSyncTemplate(relatedEntity)
					OnRelatedEntitySet(relatedEntity, fieldName)
			End Select

		End Sub


		<EditorBrowsable(EditorBrowsableState.Never)> _
		Public Overrides Sub UnsetRelatedEntity(relatedEntity As IEntity2, fieldName As String, signalRelatedEntityManyToOne As Boolean)
			Select Case fieldName
				Case "File_"
					' The call comes from the related entity itself, so signalRelatedEntity is
					' False and that entity is not called back with an unset.
					DesetupSyncFile_(False, True)
					OnRelatedEntityUnset(relatedEntity, fieldName)
				Case "Loandocument"
					DesetupSyncLoandocument(False, True)
					OnRelatedEntityUnset(relatedEntity, fieldName)
				Case "Repairbid"
					DesetupSyncRepairbid(False, True)
					OnRelatedEntityUnset(relatedEntity, fieldName)
				Case "Script"
					DesetupSyncScript(False, True)
					OnRelatedEntityUnset(relatedEntity, fieldName)
				Case "Shortsaleform"
					DesetupSyncShortsaleform(False, True)
					OnRelatedEntityUnset(relatedEntity, fieldName)
				Case "Shortsalerequirement"
					DesetupSyncShortsalerequirement(False, True)
					OnRelatedEntityUnset(relatedEntity, fieldName)
				Case "Template"
					DesetupSyncTemplate(False, True)
					OnRelatedEntityUnset(relatedEntity, fieldName)
			End Select

		End Sub

		''' <summary>Gets a list of all entities this entity depends on: the entities which have to be saved before this entity.</summary>
		Public Overrides Function GetDependingRelatedEntities() As List(Of IEntity2)
			' Nothing is listed because this entity takes no key from any related entity, so
			' nothing has to be saved before it.
			Dim toReturn As List(Of IEntity2) = New List(Of IEntity2)()

			Return toReturn
		End Function


		''' <summary>Gets a list of all entities which depend on this entity: the entities which have to be saved after this entity.</summary>
		Public Overrides Function GetDependentRelatedEntities() As List(Of IEntity2)
			' Each related entity's key is matched to Documentid, as the GetRelationInfo methods
			' show. They are therefore returned as entities to save after this one. The list holds
			' only the references that are set, in the order checked here.
			Dim toReturn As List(Of IEntity2) = New List(Of IEntity2)()
			If Not (_file_ Is Nothing) Then
				toReturn.Add(_file_)
			End If
			If Not (_loandocument Is Nothing) Then
				toReturn.Add(_loandocument)
			End If
			If Not (_repairbid Is Nothing) Then
				toReturn.Add(_repairbid)
			End If
			If Not (_script Is Nothing) Then
				toReturn.Add(_script)
			End If
			If Not (_shortsaleform Is Nothing) Then
				toReturn.Add(_shortsaleform)
			End If
			If Not (_shortsalerequirement Is Nothing) Then
				toReturn.Add(_shortsalerequirement)
			End If
			If Not (_template Is Nothing) Then
				toReturn.Add(_template)
			End If

			Return toReturn
		End Function

		<EditorBrowsable(EditorBrowsableState.Never)> _
		Public Overrides Function GetMemberEntityCollections() As List(Of IEntityCollection2)
			' Empty because every relation here is one-to-one, so there are no member collections.
			Dim toReturn As List(Of IEntityCollection2) = New List(Of IEntityCollection2)()
	
			Return toReturn
		End Function

		''' <summary>Gets all related data objects, stored by name. The name is the field name mapped onto the relation for that particular data element.</summary>
		''' <returns>Dictionary with per name the related referenced data element, which can be an entity collection or an entity or null</returns>
		Public Overrides Function GetRelatedData() As Dictionary(Of String, Object)
			Dim toReturn As Dictionary(Of String, Object) = New Dictionary(Of String, Object)()
			' Every relation is listed even when it is not set, with Nothing as the value. The
			' keys are the MemberNames strings.
			toReturn.Add("File_", _file_)
			toReturn.Add("Loandocument", _loandocument)
			toReturn.Add("Repairbid", _repairbid)
			toReturn.Add("Script", _script)
			toReturn.Add("Shortsaleform", _shortsaleform)
			toReturn.Add("Shortsalerequirement", _shortsalerequirement)
			toReturn.Add("Template", _template)

			Return toReturn
		End Function

		''' <summary>ISerializable member. Does custom serialization so event handlers do not get serialized.</summary>
		Public Overrides Sub GetObjectData(info As SerializationInfo, context As StreamingContext)
			' In Fast mode no related entity is written here, and the comment below says they are
			' relinked once deserialization finishes. The deserialization constructor tests the
			' same setting, so both sides must see the same value.
			If SerializationHelper.Optimization = SerializationOptimization.Fast Then
				' nop
			Else
				Dim nonNullEntity As IEntity2
	
				Dim entityCollectionsForPostProcessing As IEntityCollection2 = Nothing 
				' in fast serialization these elements are not serialized, they will be resynchronized with their 'partner' when deserialization is done and FixupDeserialization()
				' is called.
				nonNullEntity = Nothing 
				nonNullEntity = Nothing 
				' An entity marked for deletion writes Nothing for every related entity, so after
				' a round trip it comes back unlinked.
				If Not MarkedForDeletion Then
					nonNullEntity = _file_
				End If
				' The key strings written here must match those read in the deserialization
				' constructor exactly. SerializationInfo.GetValue throws a SerializationException
				' for a name that was never added.
				info.AddValue("_file_", nonNullEntity)

				nonNullEntity = Nothing 
				If Not MarkedForDeletion Then
					nonNullEntity = _loandocument
				End If
				info.AddValue("_loandocument", nonNullEntity)

				nonNullEntity = Nothing 
				If Not MarkedForDeletion Then
					nonNullEntity = _repairbid
				End If
				info.AddValue("_repairbid", nonNullEntity)

				nonNullEntity = Nothing 
				If Not MarkedForDeletion Then
					nonNullEntity = _script
				End If
				info.AddValue("_script", nonNullEntity)

				nonNullEntity = Nothing 
				If Not MarkedForDeletion Then
					nonNullEntity = _shortsaleform
				End If
				info.AddValue("_shortsaleform", nonNullEntity)

				nonNullEntity = Nothing 
				If Not MarkedForDeletion Then
					nonNullEntity = _shortsalerequirement
				End If
				info.AddValue("_shortsalerequirement", nonNullEntity)

				nonNullEntity = Nothing 
				If Not MarkedForDeletion Then
					nonNullEntity = _template
				End If
				info.AddValue("_template", nonNullEntity)

			End If

			' The base data is written in both modes, after this entity's own values.
			MyBase.GetObjectData(info, context)
		End Sub
	
#End Region

#Region "Entity fields property"
		''' <summary>Tests if the original value of a field which is mapped to the field with the passed in fieldIndex is null</summary>
		Public Function TestOriginalFieldValueForNull(fieldIndex As DocumentFieldIndex) As Boolean
			Return Me.Fields(fieldIndex).IsNull
		End Function

		''' <summary>Tests if the current value of a field which is mapped to the field with the passed in fieldIndex is null</summary>
		Public Function TestCurrentFieldValueForNull(fieldIndex As DocumentFieldIndex) As Boolean
			Return MyBase.CheckIfCurrentFieldValueIsNull(fieldIndex)
		End Function

#End Region


#Region "Relationship routines"
		''' <summary>Gets all the EntityRelation objects of the relations this entity has with other entities.</summary>
		Public Overrides Function GetAllRelations() As List(Of IEntityRelation)
			' This is also built fresh on every call.
			Return New DocumentRelations().GetAllRelations()
		End Function

		''' <summary>Retrieves in a bucket all the relation info required to generate a predicate expression (JOINS/filters) in code for a related Entity which
		''' is related to this entity, referenced by this entity itself (so the foreign keys come from other entities) </summary>
		Public Overridable Function GetRelationInfoFile_() As IRelationPredicateBucket
			Dim bucket As IRelationPredicateBucket = New RelationPredicateBucket()

			' The related entity shares this document's key, so its ID column must equal
			' Documentid. The other GetRelationInfo methods compare their own ID column the same
			' way.
			bucket.PredicateExpression.Add(New FieldCompareValuePredicate(FileFields.Fileid, Nothing, ComparisonOperator.Equal, Me.Documentid))

			Return bucket
		End Function

		''' <summary>Retrieves in a bucket all the relation info required to generate a predicate expression (JOINS/filters) in code for a related Entity which
		''' is related to this entity, referenced by this entity itself (so the foreign keys come from other entities) </summary>
		Public Overridable Function GetRelationInfoLoandocument() As IRelationPredicateBucket
			Dim bucket As IRelationPredicateBucket = New RelationPredicateBucket()

			bucket.PredicateExpression.Add(New FieldCompareValuePredicate(LoandocumentFields.Loandocumentid, Nothing, ComparisonOperator.Equal, Me.Documentid))

			Return bucket
		End Function

		''' <summary>Retrieves in a bucket all the relation info required to generate a predicate expression (JOINS/filters) in code for a related Entity which
		''' is related to this entity, referenced by this entity itself (so the foreign keys come from other entities) </summary>
		Public Overridable Function GetRelationInfoRepairbid() As IRelationPredicateBucket
			Dim bucket As IRelationPredicateBucket = New RelationPredicateBucket()

			bucket.PredicateExpression.Add(New FieldCompareValuePredicate(RepairbidFields.Bidid, Nothing, ComparisonOperator.Equal, Me.Documentid))

			Return bucket
		End Function

		''' <summary>Retrieves in a bucket all the relation info required to generate a predicate expression (JOINS/filters) in code for a related Entity which
		''' is related to this entity, referenced by this entity itself (so the foreign keys come from other entities) </summary>
		Public Overridable Function GetRelationInfoScript() As IRelationPredicateBucket
			Dim bucket As IRelationPredicateBucket = New RelationPredicateBucket()

			bucket.PredicateExpression.Add(New FieldCompareValuePredicate(ScriptFields.Scriptid, Nothing, ComparisonOperator.Equal, Me.Documentid))

			Return bucket
		End Function

		''' <summary>Retrieves in a bucket all the relation info required to generate a predicate expression (JOINS/filters) in code for a related Entity which
		''' is related to this entity, referenced by this entity itself (so the foreign keys come from other entities) </summary>
		Public Overridable Function GetRelationInfoShortsaleform() As IRelationPredicateBucket
			Dim bucket As IRelationPredicateBucket = New RelationPredicateBucket()

			bucket.PredicateExpression.Add(New FieldCompareValuePredicate(ShortsaleformFields.Shortsaleformid, Nothing, ComparisonOperator.Equal, Me.Documentid))

			Return bucket
		End Function

		''' <summary>Retrieves in a bucket all the relation info required to generate a predicate expression (JOINS/filters) in code for a related Entity which
		''' is related to this entity, referenced by this entity itself (so the foreign keys come from other entities) </summary>
		Public Overridable Function GetRelationInfoShortsalerequirement() As IRelationPredicateBucket
			Dim bucket As IRelationPredicateBucket = New RelationPredicateBucket()

			bucket.PredicateExpression.Add(New FieldCompareValuePredicate(ShortsalerequirementFields.Shortsalerequirementid, Nothing, ComparisonOperator.Equal, Me.Documentid))

			Return bucket
		End Function

		''' <summary>Retrieves in a bucket all the relation info required to generate a predicate expression (JOINS/filters) in code for a related Entity which
		''' is related to this entity, referenced by this entity itself (so the foreign keys come from other entities) </summary>
		Public Overridable Function GetRelationInfoTemplate() As IRelationPredicateBucket
			Dim bucket As IRelationPredicateBucket = New RelationPredicateBucket()

			bucket.PredicateExpression.Add(New FieldCompareValuePredicate(TemplateFields.Templateid, Nothing, ComparisonOperator.Equal, Me.Documentid))

			Return bucket
		End Function

#End Region

#Region "Private Methods"

		''' <summary>Creates the Fields collection and the Field objects inside it which are related to the fields of this Entity.</summary>
		Protected Overridable Function CreateFields() As IEntityFields2
			Return EntityFieldsFactory.CreateEntityFieldsObject(EntityType.DocumentEntity)
		End Function

		''' <summary>Creates the entity factory for this type.</summary>
		Protected Overrides Function CreateEntityFactory() As IEntityFactory2
			Return EntityFactoryCache2.GetEntityFactory(GetType(DocumentEntityFactory))			
		End Function


		''' <summary>Adds the member collections to the collections queue (base first)</summary>
		Protected Overrides Sub AddToMemberEntityCollectionsQueue(collectionsQueue As Queue(Of IEntityCollection2))
			' No member collections exist here, so only the base class's queue work is done.
			MyBase.AddToMemberEntityCollectionsQueue(collectionsQueue)
		End Sub

		''' <summary>Gets the member collections queue from the queue (base first)</summary>
		Protected Overrides Sub GetFromMemberEntityCollectionsQueue(collectionsQueue As Queue(Of IEntityCollection2))
			MyBase.GetFromMemberEntityCollectionsQueue(collectionsQueue)
		End Sub


		''' <summary>Determines whether the entity has populated member collections</summary>
		Protected Overrides Function HasPopulatedMemberEntityCollections() As Boolean
			Return MyBase.HasPopulatedMemberEntityCollections()
		End Function


		''' <summary>Creates the member entity collections queue.</summary>
		''' <param name="collectionsQueue">The collections queue.</param>
		''' <param name="requiredQueue">The required queue.</param>
		Protected Overrides Sub CreateMemberEntityCollectionsQueue(collectionsQueue As Queue(Of IEntityCollection2), requiredQueue As Queue(Of Boolean))
			MyBase.CreateMemberEntityCollectionsQueue(collectionsQueue, requiredQueue)
			Dim toAdd As IEntityCollection2 = Nothing

		End Sub

		''' <summary>Creates a type default value provider and returns to the caller. </summary>
		Protected Overrides Function CreateTypeDefaultValueProvider() As ITypeDefaultValue
			Return New TypeDefaultValue()
		End Function

		''' <summary>Adds the internals to the active context.</summary>
		Protected Overrides Sub AddInternalsToContext()
			' This hands the current context to each linked entity so the whole one-to-one graph
			' shares it. References that are not set are skipped.
			If Not (_file_ Is Nothing) Then
				_file_.ActiveContext = MyBase.ActiveContext
			End If
			If Not (_loandocument Is Nothing) Then
				_loandocument.ActiveContext = MyBase.ActiveContext
			End If
			If Not (_repairbid Is Nothing) Then
				_repairbid.ActiveContext = MyBase.ActiveContext
			End If
			If Not (_script Is Nothing) Then
				_script.ActiveContext = MyBase.ActiveContext
			End If
			If Not (_shortsaleform Is Nothing) Then
				_shortsaleform.ActiveContext = MyBase.ActiveContext
			End If
			If Not (_shortsalerequirement Is Nothing) Then
				_shortsalerequirement.ActiveContext = MyBase.ActiveContext
			End If
			If Not (_template Is Nothing) Then
				_template.ActiveContext = MyBase.ActiveContext
			End If
		End Sub

		''' <summary>Initializes the class members</summary>
		Protected Overridable Sub InitClassMembers()
			' References are set directly without releasing any sync. That fits only a fresh
			' instance, as built by InitClassEmpty.
			_file_ = Nothing
			_loandocument = Nothing
			_repairbid = Nothing
			_script = Nothing
			_shortsaleform = Nothing
			_shortsalerequirement = Nothing
			_template = Nothing
			PerformDependencyInjection()
			OnInitClassMembersComplete()
		End Sub

		''' <summary>Removes the sync logic for member _file_</summary>
		''' <param name="signalRelatedEntity">If set to true, it will call the related entity's UnsetRelatedEntity method</param>
		''' <param name="resetFKFields">if set to true it will also reset the FK fields pointing to the related entity</param>
		Private Sub DesetupSyncFile_(signalRelatedEntity As Boolean, resetFKFields As Boolean)
			' "Document" names the property on the related side. The index array names Documentid
			' as the field the relation is keyed on.
			MyBase.PerformDesetupSyncRelatedEntity(_file_, AddressOf OnFile_PropertyChanged, "File_", Relations.FileEntityUsingDocumentid, True, signalRelatedEntity, "Document", False, New Integer() {CInt(DocumentFieldIndex.Documentid)})
			_file_ = Nothing
		End Sub

		''' <summary>Setup the sync logic for member _file_</summary>
		''' <param name="relatedEntity">Instance to set as the related entity of type entityType</param>
		Private Sub SetupSyncFile_(relatedEntity As IEntity2)
			' Any current entity is released and signalled before the new one is stored, so at
			' most one is linked. Assigning the same instance again still goes through a full
			' release and re-link.
			DesetupSyncFile_(True, True)
			_file_ = CType(relatedEntity, FileEntity)
			MyBase.PerformSetupSyncRelatedEntity(_file_, AddressOf OnFile_PropertyChanged, "File_", Relations.FileEntityUsingDocumentid, True, New String() {})
		End Sub

		''' <summary>Handles property change events of properties in a related entity.</summary>
		Private Sub OnFile_PropertyChanged(sender As Object, e As PropertyChangedEventArgs)
			' No property of the related entity is handled. The method exists because the sync
			' setup and release calls each take a handler to attach and detach.
			Select Case e.PropertyName
				Case Else
			End Select
		End Sub

		''' <summary>Removes the sync logic for member _loandocument</summary>
		''' <param name="signalRelatedEntity">If set to true, it will call the related entity's UnsetRelatedEntity method</param>
		''' <param name="resetFKFields">if set to true it will also reset the FK fields pointing to the related entity</param>
		Private Sub DesetupSyncLoandocument(signalRelatedEntity As Boolean, resetFKFields As Boolean)
			MyBase.PerformDesetupSyncRelatedEntity(_loandocument, AddressOf OnLoandocumentPropertyChanged, "Loandocument", Relations.LoandocumentEntityUsingDocumentid, True, signalRelatedEntity, "Document", False, New Integer() {CInt(DocumentFieldIndex.Documentid)})
			_loandocument = Nothing
		End Sub

		''' <summary>Setup the sync logic for member _loandocument</summary>
		''' <param name="relatedEntity">Instance to set as the related entity of type entityType</param>
		Private Sub SetupSyncLoandocument(relatedEntity As IEntity2)
			DesetupSyncLoandocument(True, True)
			_loandocument = CType(relatedEntity, LoandocumentEntity)
			MyBase.PerformSetupSyncRelatedEntity(_loandocument, AddressOf OnLoandocumentPropertyChanged, "Loandocument", Relations.LoandocumentEntityUsingDocumentid, True, New String() {})
		End Sub

		''' <summary>Handles property change events of properties in a related entity.</summary>
		Private Sub OnLoandocumentPropertyChanged(sender As Object, e As PropertyChangedEventArgs)
			Select Case e.PropertyName
				Case Else
			End Select
		End Sub

		''' <summary>Removes the sync logic for member _repairbid</summary>
		''' <param name="signalRelatedEntity">If set to true, it will call the related entity's UnsetRelatedEntity method</param>
		''' <param name="resetFKFields">if set to true it will also reset the FK fields pointing to the related entity</param>
		Private Sub DesetupSyncRepairbid(signalRelatedEntity As Boolean, resetFKFields As Boolean)
			MyBase.PerformDesetupSyncRelatedEntity(_repairbid, AddressOf OnRepairbidPropertyChanged, "Repairbid", Relations.RepairbidEntityUsingDocumentid, True, signalRelatedEntity, "Document", False, New Integer() {CInt(DocumentFieldIndex.Documentid)})
			_repairbid = Nothing
		End Sub

		''' <summary>Setup the sync logic for member _repairbid</summary>
		''' <param name="relatedEntity">Instance to set as the related entity of type entityType</param>
		Private Sub SetupSyncRepairbid(relatedEntity As IEntity2)
			DesetupSyncRepairbid(True, True)
			_repairbid = CType(relatedEntity, RepairbidEntity)
			MyBase.PerformSetupSyncRelatedEntity(_repairbid, AddressOf OnRepairbidPropertyChanged, "Repairbid", Relations.RepairbidEntityUsingDocumentid, True, New String() {})
		End Sub

		''' <summary>Handles property change events of properties in a related entity.</summary>
		Private Sub OnRepairbidPropertyChanged(sender As Object, e As PropertyChangedEventArgs)
			Select Case e.PropertyName
				Case Else
			End Select
		End Sub

		''' <summary>Removes the sync logic for member _script</summary>
		''' <param name="signalRelatedEntity">If set to true, it will call the related entity's UnsetRelatedEntity method</param>
		''' <param name="resetFKFields">if set to true it will also reset the FK fields pointing to the related entity</param>
		Private Sub DesetupSyncScript(signalRelatedEntity As Boolean, resetFKFields As Boolean)
			MyBase.PerformDesetupSyncRelatedEntity(_script, AddressOf OnScriptPropertyChanged, "Script", Relations.ScriptEntityUsingDocumentid, True, signalRelatedEntity, "Document", False, New Integer() {CInt(DocumentFieldIndex.Documentid)})
			_script = Nothing
		End Sub

		''' <summary>Setup the sync logic for member _script</summary>
		''' <param name="relatedEntity">Instance to set as the related entity of type entityType</param>
		Private Sub SetupSyncScript(relatedEntity As IEntity2)
			DesetupSyncScript(True, True)
			_script = CType(relatedEntity, ScriptEntity)
			MyBase.PerformSetupSyncRelatedEntity(_script, AddressOf OnScriptPropertyChanged, "Script", Relations.ScriptEntityUsingDocumentid, True, New String() {})
		End Sub

		''' <summary>Handles property change events of properties in a related entity.</summary>
		Private Sub OnScriptPropertyChanged(sender As Object, e As PropertyChangedEventArgs)
			Select Case e.PropertyName
				Case Else
			End Select
		End Sub

		''' <summary>Removes the sync logic for member _shortsaleform</summary>
		''' <param name="signalRelatedEntity">If set to true, it will call the related entity's UnsetRelatedEntity method</param>
		''' <param name="resetFKFields">if set to true it will also reset the FK fields pointing to the related entity</param>
		Private Sub DesetupSyncShortsaleform(signalRelatedEntity As Boolean, resetFKFields As Boolean)
			MyBase.PerformDesetupSyncRelatedEntity(_shortsaleform, AddressOf OnShortsaleformPropertyChanged, "Shortsaleform", Relations.ShortsaleformEntityUsingDocumentid, True, signalRelatedEntity, "Document", False, New Integer() {CInt(DocumentFieldIndex.Documentid)})
			_shortsaleform = Nothing
		End Sub

		''' <summary>Setup the sync logic for member _shortsaleform</summary>
		''' <param name="relatedEntity">Instance to set as the related entity of type entityType</param>
		Private Sub SetupSyncShortsaleform(relatedEntity As IEntity2)
			DesetupSyncShortsaleform(True, True)
			_shortsaleform = CType(relatedEntity, ShortsaleformEntity)
			MyBase.PerformSetupSyncRelatedEntity(_shortsaleform, AddressOf OnShortsaleformPropertyChanged, "Shortsaleform", Relations.ShortsaleformEntityUsingDocumentid, True, New String() {})
		End Sub

		''' <summary>Handles property change events of properties in a related entity.</summary>
		Private Sub OnShortsaleformPropertyChanged(sender As Object, e As PropertyChangedEventArgs)
			Select Case e.PropertyName
				Case Else
			End Select
		End Sub

		''' <summary>Removes the sync logic for member _shortsalerequirement</summary>
		''' <param name="signalRelatedEntity">If set to true, it will call the related entity's UnsetRelatedEntity method</param>
		''' <param name="resetFKFields">if set to true it will also reset the FK fields pointing to the related entity</param>
		Private Sub DesetupSyncShortsalerequirement(signalRelatedEntity As Boolean, resetFKFields As Boolean)
			MyBase.PerformDesetupSyncRelatedEntity(_shortsalerequirement, AddressOf OnShortsalerequirementPropertyChanged, "Shortsalerequirement", Relations.ShortsalerequirementEntityUsingDocumentid, True, signalRelatedEntity, "Document", False, New Integer() {CInt(DocumentFieldIndex.Documentid)})
			_shortsalerequirement = Nothing
		End Sub

		''' <summary>Setup the sync logic for member _shortsalerequirement</summary>
		''' <param name="relatedEntity">Instance to set as the related entity of type entityType</param>
		Private Sub SetupSyncShortsalerequirement(relatedEntity As IEntity2)
			DesetupSyncShortsalerequirement(True, True)
			_shortsalerequirement = CType(relatedEntity, ShortsalerequirementEntity)
			MyBase.PerformSetupSyncRelatedEntity(_shortsalerequirement, AddressOf OnShortsalerequirementPropertyChanged, "Shortsalerequirement", Relations.ShortsalerequirementEntityUsingDocumentid, True, New String() {})
		End Sub

		''' <summary>Handles property change events of properties in a related entity.</summary>
		Private Sub OnShortsalerequirementPropertyChanged(sender As Object, e As PropertyChangedEventArgs)
			Select Case e.PropertyName
				Case Else
			End Select
		End Sub

		''' <summary>Removes the sync logic for member _template</summary>
		''' <param name="signalRelatedEntity">If set to true, it will call the related entity's UnsetRelatedEntity method</param>
		''' <param name="resetFKFields">if set to true it will also reset the FK fields pointing to the related entity</param>
		Private Sub DesetupSyncTemplate(signalRelatedEntity As Boolean, resetFKFields As Boolean)
			MyBase.PerformDesetupSyncRelatedEntity(_template, AddressOf OnTemplatePropertyChanged, "Template", Relations.TemplateEntityUsingDocumentid, True, signalRelatedEntity, "Document", False, New Integer() {CInt(DocumentFieldIndex.Documentid)})
			_template = Nothing
		End Sub

		''' <summary>Setup the sync logic for member _template</summary>
		''' <param name="relatedEntity">Instance to set as the related entity of type entityType</param>
		Private Sub SetupSyncTemplate(relatedEntity As IEntity2)
			DesetupSyncTemplate(True, True)
			_template = CType(relatedEntity, TemplateEntity)
			MyBase.PerformSetupSyncRelatedEntity(_template, AddressOf OnTemplatePropertyChanged, "Template", Relations.TemplateEntityUsingDocumentid, True, New String() {})
		End Sub

		''' <summary>Handles property change events of properties in a related entity.</summary>
		Private Sub OnTemplatePropertyChanged(sender As Object, e As PropertyChangedEventArgs)
			Select Case e.PropertyName
				Case Else
			End Select
		End Sub

		''' <summary>Initializes the class with empty data, as if it is a new Entity.</summary>
		''' <param name="validator">The validator object for this DocumentEntity</param>
		''' <param name="fields">Fields of this entity</param>
		Protected Overridable Sub InitClassEmpty(validator As IValidator, fields As IEntityFields2)
			' OnInitializing runs before any fields exist. Fields are assigned before IsNew, the
			' validator and the member setup, so InitClassMembers and OnInitialized already see
			' the field set.
			OnInitializing()
			Me.Fields = fields
			Me.IsNew = True
			Me.Validator = validator
			InitClassMembers()
			OnInitialized()
		End Sub
#End Region

	End Class
End Namespace
