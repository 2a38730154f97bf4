Imports System.ComponentModel
Imports System.Runtime.Serialization
Imports System.Data.SqlTypes
Imports System.Xml.Serialization
Imports AlneLio.RealEstate.Data.FactoryClasses
Imports AlneLio.RealEstate.Data.HelperClasses
Imports AlneLio.RealEstate.Data.RelationClasses
Imports SD.LLBLGen.Pro.ORMSupportClasses
Imports SD.LLBLGen.Pro.ORMSupportClasses.SerializationHelper
Namespace EntityClasses
	''' <summary>Entity class which represents the entity 'Shortsaleform'.<br/><br/></summary>
	<Serializable()> _
	Public Class ShortsaleformEntity
		Inherits CommonEntityBase
#Region "Class Member Declarations"
        Private WithEvents _lien As LienEntity
        Private WithEvents _document As DocumentEntity
        ''' <summary>
        ''' Shared by every instance and filled only by the static constructor. Changes made through
        ''' CustomProperties are seen by all ShortsaleformEntity objects.
        ''' </summary>
        Private Shared _customProperties As Dictionary(Of String, String)
        ''' <summary>
        ''' One inner dictionary per field, keyed by the field name. Every inner dictionary starts
        ''' empty.
        ''' </summary>
        Private Shared _fieldsCustomProperties As Dictionary(Of String, Dictionary(Of String, String))
#End Region

		''' <summary>Static CTor for setting up custom property hashtables.</summary>
		Shared Sub New()
			' Runs once per type, before any instance exists, so the shared dictionaries below are
			' filled before the first entity reads them.
			SetupCustomPropertyHashtables()
		End Sub

		''' <summary>CTor</summary>
		Public Sub New()
			MyBase.New("ShortsaleformEntity")

			' Fields must be created here. InitClassEmpty assigns them and then reads their State.
			InitClassEmpty(nothing, CreateFields())
		End Sub
		
		''' <summary>CTor</summary>
		Public Sub New(fields As IEntityFields2)
		    MyBase.New("ShortsaleformEntity")

            Me.SetName("ShortsaleformEntity")
            InitClassEmpty(Nothing, fields)
		End Sub

		''' <summary>CTor</summary>
		''' <param name="validator">The validator object for this ShortsaleformEntity</param>
		Public Sub New(validator As IValidator)
			MyBase.New("ShortsaleformEntity")

			InitClassEmpty(validator, CreateFields())
		End Sub
		

		''' <summary>CTor</summary>
		Public Sub New(shortsaleformid As String)
			MyBase.New("ShortsaleformEntity")

			InitClassEmpty(nothing, CreateFields())
			' Must come after InitClassEmpty, because that call assigns a fresh GUID that this
			' line then overwrites with the caller's id.
			Me.Shortsaleformid = shortsaleformid
		End Sub
		
		''' <summary>CTor</summary>
		''' <param name="validator">The validator object for this ShortsaleformEntity</param>
		Public Sub New(shortsaleformid As String, validator As IValidator)
			MyBase.New("ShortsaleformEntity")

			InitClassEmpty(validator, CreateFields())

			Me.Shortsaleformid = shortsaleformid
		End Sub


		''' <summary>Protected constructor for deserialization.</summary>
		<EditorBrowsable(EditorBrowsableState.Never)> _
		Protected Sub New(info As SerializationInfo, context As StreamingContext)
			MyBase.New(info, context)
			' This check must match the one in GetObjectData. With Fast optimization neither side
			' writes or reads the related entities, so "_lien" and "_document" entries exist only
			' in the non-Fast stream.
			if(Not SerializationHelper.Optimization = SerializationOptimization.Fast) then
				'custom serialization. This doesn't happen with the optimization set to fast.
                _lien = CType(info.GetValue("_lien", GetType(LienEntity)), LienEntity)
                ' Event handlers are not serialized, so AfterSave is re-attached only when a lien
                ' was actually written.
                If Not (_lien Is Nothing) Then
                    AddHandler _lien.AfterSave, AddressOf OnEntityAfterSave
                End If
				_document = CType(info.GetValue("_document", GetType(DocumentEntity)), DocumentEntity)
				if Not (_document is Nothing) Then
					AddHandler _document.AfterSave, AddressOf OnEntityAfterSave
				End If

                ' Runs only after both related members are restored, so the fixup sees the
                ' restored links.
                FixupDeserialization(FieldInfoProviderSingleton.GetInstance())
			End If
		End Sub
#Region "Custom Property Hashtable Setup"
        ''' <summary> Initializes the hashtables for the entity type and entity field custom properties. </summary>
        Private Shared Sub SetupCustomPropertyHashtables()
            _customProperties = new Dictionary(Of String, String)()
            _fieldsCustomProperties = new Dictionary(Of String, Dictionary(Of String, String))()
            Dim fieldHashtable As Dictionary(Of String, String) = Nothing

            fieldHashtable = new Dictionary(Of String, String)()
            _fieldsCustomProperties.Add("Shortsale", fieldHashtable)
            fieldHashtable = new Dictionary(Of String, String)()
            _fieldsCustomProperties.Add("Requirementname", fieldHashtable)
            fieldHashtable = new Dictionary(Of String, String)()
            _fieldsCustomProperties.Add("Updateuser", fieldHashtable)
            fieldHashtable = new Dictionary(Of String, String)()
            _fieldsCustomProperties.Add("Createuser", fieldHashtable)
            fieldHashtable = new Dictionary(Of String, String)()
            _fieldsCustomProperties.Add("Shortsaleformid", fieldHashtable)
            fieldHashtable = new Dictionary(Of String, String)()
            _fieldsCustomProperties.Add("Datecompleted", fieldHashtable)
            fieldHashtable = new Dictionary(Of String, String)()
            _fieldsCustomProperties.Add("Createtimestamp", fieldHashtable)
            fieldHashtable = new Dictionary(Of String, String)()
            _fieldsCustomProperties.Add("Updatetimestamp", fieldHashtable)
            fieldHashtable = new Dictionary(Of String, String)()
            _fieldsCustomProperties.Add("Note", fieldHashtable)
        End Sub
#End Region

		''' <summary>Private method offering the possibility to desync a Field based FK when a new value is assigned to it.</summary>
		''' <param name="fieldIndex">Field index which value is changed</param>
		Protected Overrides Sub PerformDesyncSetupFKFieldChange(fieldIndex As Integer)
		    ' Only a direct change of Shortsale, the key that points to the lien, drops the lien
		    ' reference. Other fields go to the base.
		    Dim changedFieldIndex As ShortsaleformFieldIndex = CType(fieldIndex, ShortsaleformFieldIndex)
		    Select Case changedFieldIndex
                Case ShortsaleformFieldIndex.Shortsale
                    ' The lien is told it lost this form, but FK fields are not reset. Resetting
                    ' would wipe the Shortsale value that was just assigned.
                    DesetupSyncLien(True, False)
		        Case Else
                    MyBase.PerformDesyncSetupFKFieldChange(fieldIndex)
		    End Select
		End Sub


        <EditorBrowsable(EditorBrowsableState.Never)> _
		Public Overrides Sub SetRelatedEntityProperty(propertyName As String, entity As IEntity2)
            Select Case propertyName
                Case "Lien"
                    ' The entity must be of the named type, or the CType throws
                    ' InvalidCastException. Unknown property names are ignored.
                    Me.Lien = CType(entity, LienEntity)
		        Case "Document"
                    Me.Document = CType(entity, DocumentEntity)
                Case Else
                    Return
            End Select
		End Sub
		
        <EditorBrowsable(EditorBrowsableState.Never)> _
		Protected Overrides Function CheckOneWayRelations(propertyName As String) As Boolean
            Dim amountOfRelationsMatching As Integer = 0
            Select Case propertyName
                Case Nothing
                    ' This entity declares no one-way relations, so the count stays 0 and the
                    ' answer is the base class's.
                    Return ((amountOfRelationsMatching > 0) or MyBase.CheckOneWayRelations(Nothing))
			    Case Else
		            Return MyBase.CheckOneWayRelations(propertyName)
		    End Select
		End Function
		
		''' <summary>Performs the resync logic for the specified related entity and field. Used by the deserialization constructor. It will set up the event handlers for a newly set related entity.</summary>
		''' <param name="relatedEntity">Related entity to set up the syncing with.</param>
        ''' <param name="fieldName">The nav prop name which relationship will be used for syncing with this related entity</param>
        <EditorBrowsable(EditorBrowsableState.Never)> _
		Public Overrides Sub SetRelatedEntity(relatedEntity As IEntity2, fieldName As String)
			Select Case fieldName
				Case "Lien"
                    SetupSyncLien(relatedEntity)
                    OnRelatedEntitySet(relatedEntity, fieldName)
				Case "Document"
                    SetupSyncDocument(relatedEntity)
                    OnRelatedEntitySet(relatedEntity, fieldName)

                Case Else
                    Return
			End Select
		End Sub
		
		
		''' <summary>Performs the resync logic for the specified related entity and field and related entities.</summary>
        ''' <param name="relatedEntity">Related entity to desync</param>
        ''' <param name="fieldName">The field which will desync the relationship between the two entities specified.</param>
        ''' <param name="signalRelatedEntityManyToOne">if set to true it will notify the manytoone side of the relationship between the two entities</param>
		<EditorBrowsable(EditorBrowsableState.Never)> _
		Public Overrides Sub UnsetRelatedEntity(relatedEntity As IEntity2, fieldName As String, signalRelatedEntityManyToOne As Boolean)
			Select Case fieldName
				Case "Lien"
                    ' The related entity started this unset, so it is not signaled back. FK fields
                    ' are reset, so Shortsale is cleared along with the reference.
                    DesetupSyncLien(False, True)
                    OnRelatedEntityUnset(relatedEntity, fieldName)
				Case "Document"
                    ' Same rule as for Lien. The FK reset here covers Shortsaleformid, the field
                    ' paired with the document.
                    DesetupSyncDocument(False, True)
                    OnRelatedEntityUnset(relatedEntity, fieldName)

                Case Else
                    Return
			End Select
		End Sub
		
		''' <summary>Gets a collection of all related entities of this entity</summary>
		''' <returns>Collection with all depending and none depending entities, where the entity is the target of the relation, related to this entity.</returns>
        Public Overrides Function GetDependingRelatedEntities() As List(Of IEntity2)
			Dim toReturn As List(Of IEntity2) = New List(Of IEntity2)()
            ' The document's Documentid matches this entity's Shortsaleformid (see
            ' GetRelationInfoDocument), so the document is reported as depending on this form.
            If Not (_document Is Nothing) Then
                toReturn.Add(_document)
            End If
			Return toReturn
		End Function

		''' <summary>Gets a collection of the related entities of this entity which this entity depend on.</summary>
		''' <returns>Collection with the related entities this entity depends on.</returns>
		 Public Overrides Function GetDependentRelatedEntities() As List(Of IEntity2)
			Dim toReturn As List(Of IEntity2) = New List(Of IEntity2)()
            ' Shortsale holds the lien's key, so this form depends on the lien.
            If Not (_lien Is Nothing) Then
                toReturn.Add(_lien)
            End If
			Return toReturn
		End Function
			
		''' <summary>Gets a collection of the related entities of this entity which are related by foreign keys inside those entities. Entities returned by this method will pull this entity in for a reverse fetch.</summary>
		''' <returns>Collection with the related entities</returns>
		 Public Overrides Function GetMemberEntityCollections() As List(Of IEntityCollection2)
			' Always an empty list, never Nothing. This entity has no member collections.
			Dim toReturn As List(Of IEntityCollection2) = New List(Of IEntityCollection2)()
			Return toReturn
		End Function

		''' <summary>ISerializable member. Does custom serialization so event handlers do not get serialized. Serializes members of this entity class and uses the base class' implementation to serialize the rest.</summary>
		''' <param name="info"></param>
		''' <param name="context"></param>
		Public Overrides Sub GetObjectData(info As SerializationInfo, context As StreamingContext)
			if(Not SerializationHelper.Optimization = SerializationOptimization.Fast) then
				Dim entity As IEntity2
				Dim collection As IEntityCollection2 = Nothing
                entity = Nothing
                entity = Nothing
                ' A form marked for deletion serializes both links as Nothing. After
                ' deserialization it comes back with no lien or document, and no AfterSave
                ' handlers.
                If Not MarkedForDeletion Then
                    entity = _lien
                End If
                info.AddValue("_lien", entity)
				entity = Nothing
				If Not MarkedForDeletion Then
					entity = _document
				End If
				info.AddValue("_document", entity)
			End If
			MyBase.GetObjectData(info, context)
		End Sub
		
		' __LLBLGENPRO_USER_CODE_REGION_START CustomEntityCode
        Public Function TestOriginalFieldValueForNull(fieldIndex As ShortsaleformFieldIndex) As Boolean
            ' Reads the IsNull flag kept on the field object itself. The next method asks the base
            ' class about the current value instead.
            Return Fields(fieldIndex).IsNull
        End Function
        Public Function TestCurrentFieldValueForNull(fieldIndex As ShortsaleformFieldIndex) As Boolean
            Return CheckIfCurrentFieldValueIsNull(fieldIndex)
        End Function
	    ' __LLBLGENPRO_USER_CODE_REGION_END
	
        ''' <summary>Gets all relations of the ShortsaleformEntity as a list of IEntityRelation objects.</summary>
        ''' <returns>a List(Of IEntityRelation) instance with all entityrelations which exist between ShortsaleformEntity and other entities</returns>
        Public Overrides Function GetAllRelations() As List(Of IEntityRelation)
            Return New RelationClasses.ShortsaleformRelations().GetAllRelations()
        End Function

        ''' <summary>Creates a new IRelationPredicateBucket object which contains the filter for the related entity of type 'LienEntity'.</summary>
        ''' <returns>a new IRelationPredicateBucket object which contains the filter for the related entity of type 'LienEntity'</returns>
        Public Overridable Function GetRelationInfoLien() As IRelationPredicateBucket
            Dim bucket As IRelationPredicateBucket = new RelationPredicateBucket()

            ' Matches the lien whose Lienid equals this form's Shortsale value.
            bucket.PredicateExpression.Add(New FieldCompareValuePredicate(LienFields.Lienid, Nothing, ComparisonOperator.Equal, Shortsale))

            Return bucket
        End Function

        ''' <summary>Creates a new IRelationPredicateBucket object which contains the filter for the related entity of type 'DocumentEntity'.</summary>
        ''' <returns>a new IRelationPredicateBucket object which contains the filter for the related entity of type 'DocumentEntity'</returns>
        Public Overridable Function GetRelationInfoDocument() As IRelationPredicateBucket
            Dim bucket As IRelationPredicateBucket = new RelationPredicateBucket()

            ' The document is found by this form's own primary key: Documentid = Shortsaleformid.
            bucket.PredicateExpression.Add(New FieldCompareValuePredicate(DocumentFields.Documentid, Nothing, ComparisonOperator.Equal, Shortsaleformid))

            Return bucket
        End Function


		''' <summary>Creates the Relations object for the entity ShortsaleformEntity</summary>
		Public Shared ReadOnly Property Relations() As RelationClasses.ShortsaleformRelations
			Get
				' A new relations object on every call.
				Return New RelationClasses.ShortsaleformRelations()
			End Get
		End Property
		
#Region "Custom Entity Type and Entity Field Custom Properties"
		''' <summary>This hashtable contains custom attributes for this Entity type</summary>
        Public Shared ReadOnly Property CustomProperties() As Dictionary(Of String, String)
            Get
                Return _customProperties
            End Get
        End Property

#Region "Collection, Prefetch and Prefetch Behavior related methods.Don't use this in the client code."
		''' <summary>Returns prefetch path element of type 'LienEntity' to be used in a prefetch path. Used only for prefetch path definitions.</summary>
        ''' <returns>IPrefetchPathElement instance to be used in a prefetch path</returns>
        Public Shared ReadOnly Property PrefetchPathLien() As IPrefetchPathElement2
            Get
                ' The lien is prefetched as one-to-one over Shortsale. The document below is
                ' prefetched as one-to-one too.
                Return New PrefetchPathElement2(New EntityCollection(EntityFactoryCache2.GetEntityFactory(GetType(LienEntityFactory))), Relations.LienEntityUsingShortsale, CInt(EntityType.ShortsaleformEntity), CInt(EntityType.LienEntity), 0, Nothing, Nothing, Nothing, Nothing, "Lien", SD.LLBLGen.Pro.ORMSupportClasses.RelationType.OneToOne)
            End Get
        End Property

		''' <summary>Returns prefetch path element of type 'DocumentEntity' to be used in a prefetch path. Used only for prefetch path definitions.</summary>
        ''' <returns>IPrefetchPathElement instance to be used in a prefetch path</returns>
        Public Shared ReadOnly Property PrefetchPathDocument() As IPrefetchPathElement2
            Get
                Return New PrefetchPathElement2(New EntityCollection(EntityFactoryCache2.GetEntityFactory(GetType(DocumentEntityFactory))), Relations.DocumentEntityUsingDocumentid, CInt(EntityType.ShortsaleformEntity), CInt(EntityType.DocumentEntity), 0, Nothing, Nothing, Nothing, Nothing, "Document", SD.LLBLGen.Pro.ORMSupportClasses.RelationType.OneToOne)
            End Get
        End Property

#End Region

		''' <summary>Gets the custom properties hashtable per fieldname of this Entity type</summary>
        <Browsable(false), XmlIgnore()> _
        Public Overrides ReadOnly Property CustomPropertiesOfType() As Dictionary(Of String, String)
            Get
                Return ShortsaleformEntity.CustomProperties
            End Get
        End Property

		''' <summary>Gets all custom field properties for the fields of this entity. Contains a collection per fieldname, containing key,value pairs of custom field properties</summary>
        Public Shared ReadOnly Property FieldsCustomProperties() As Dictionary(Of String, Dictionary(Of String, String))
            Get
                Return _fieldsCustomProperties
            End Get
        End Property

		''' <summary>Gets all custom field properties for the fields of this entity. Contains a collection per fieldname, containing key,value pairs of custom field properties</summary>
        <XmlIgnore(), Browsable(false)> _
        Public Overrides ReadOnly Property FieldsCustomPropertiesOfType() As Dictionary(Of String, Dictionary(Of String, String))
            Get
                Return ShortsaleformEntity.FieldsCustomProperties
            End Get
        End Property
		
#End Region

        Protected Overridable Function CreateFields() As IEntityFields2
            ' Called by every constructor except deserialization, which restores fields through
            ' the base class.
            Return EntityFieldsFactory.CreateEntityFieldsObject(EntityType.ShortsaleformEntity)
        End Function

        Protected Overrides Function CreateEntityFactory() as IEntityFactory2
            Return EntityFactoryCache2.GetEntityFactory(GetType(ShortsaleformEntityFactory))
        End Function

        Protected Overrides Sub AddToMemberEntityCollectionsQueue(ByVal collectionsQueue As Queue(Of IEntityCollection2))
            MyBase.AddToMemberEntityCollectionsQueue(collectionsQueue)
        End Sub

        Protected Overrides Sub GetFromMemberEntityCollectionsQueue(ByVal collectionsQueue As Queue(Of IEntityCollection2))
            MyBase.GetFromMemberEntityCollectionsQueue(collectionsQueue)
        End Sub

        Protected Overrides Function HasPopulatedMemberEntityCollections() As Boolean
            Return MyBase.HasPopulatedMemberEntityCollections()
        End Function

        Protected Overrides Sub CreateMemberEntityCollectionsQueue(ByVal collectionsQueue As Queue(Of IEntityCollection2), ByVal requiredQueue As Queue(Of Boolean))
            MyBase.CreateMemberEntityCollectionsQueue(collectionsQueue, requiredQueue)
            Dim toAdd As IEntityCollection2 = Nothing
        End Sub

        Protected Overrides Function CreateTypeDefaultValueProvider() As ITypeDefaultValue
            Return New TypeDefaultValue()
        End Function

        Public Overrides Function GetRelatedData() As Dictionary(Of String, Object)
            Dim toReturn As Dictionary(Of String, Object) = New Dictionary(Of String, Object)()
            ' Both keys are always present. A value is Nothing when that link is not set.
            toReturn.Add("Lien", _lien)
            toReturn.Add("Document", _document)
            Return toReturn
        End Function

        Protected Overrides Sub AddInternalsToContext()
            ' The active context is passed only to related entities that are set. An entity linked
            ' later does not get the context from this call.
            If (Not _lien Is Nothing) Then         
                _lien.ActiveContext = MyBase.ActiveContext
            End If
            if(Not _document Is Nothing) Then         
                _document.ActiveContext = MyBase.ActiveContext
            End If	

        End Sub
		
		''' <summary> Initiates the ShortsaleformEntity members </summary>
        Protected Overridable Sub InitClassMembers()
            ' Links are cleared before dependency injection and before OnInitClassMembersComplete,
            ' so those steps see an entity with no related objects.
            _lien = Nothing
            _document = Nothing
            Me.PerformDependencyInjection()
            OnInitClassMembersComplete()
        End Sub

		''' <summary>Removes the sync logic for member _lien</summary>
		''' <param name="signalRelatedEntity">If set to true, it will call the related entity's UnsetRelatedEntity method</param>
		''' <param name="resetFKFields">if set to true it will also reset the FK fields pointing to the related entity</param>
        Private Sub DesetupSyncLien(ByVal signalRelatedEntity As Boolean, ByVal resetFKFields As Boolean)
			' Shortsale is the only FK field reset when resetFKFields is True. _lien is cleared
			' only after the base call, which still needs the old reference.
			MyBase.PerformDesetupSyncRelatedEntity(_lien, new PropertyChangedEventHandler(AddressOf OnLienPropertyChanged), "Lien", Relations.LienEntityUsingShortsale, True, signalRelatedEntity, "Shortsaleform", resetFKFields, New Integer() { CInt(ShortsaleformFieldIndex.Shortsale) } )		
            _lien = Nothing
        End Sub
		
		''' <summary>Setups the sync logic for member _lien</summary>
		''' <param name="relatedEntity">Instance to set as the related entity of type LienEntity</param>
        Private Sub SetupSyncLien(ByVal relatedEntity As IEntity2)
		    ' The previous lien is detached first, with its handler removed, the lien signaled and
		    ' Shortsale reset. Then the new one is stored. Passing Nothing leaves the lien link
		    ' cleared.
		    Me.DesetupSyncLien(True, True)
            _lien = CType(relatedEntity, LienEntity)
            ' The empty string array means no lien property changes are watched here.
            MyBase.PerformSetupSyncRelatedEntity(_lien, new PropertyChangedEventHandler(AddressOf OnLienPropertyChanged), "Lien", Relations.LienEntityUsingShortsale, True, new String() { })
        End Sub

        ''' <summary>Handles property changed events on "Lien".</summary>
        ''' <param name="sender">sender which emitted the event</param>
        ''' <param name="e">event data object</param>
        Private Sub OnLienPropertyChanged(sender As Object, e As PropertyChangedEventArgs)
			Select Case e.PropertyName
            	Case Else
                    Return
			End Select
		End Sub

		''' <summary>Removes the sync logic for member _document</summary>
		''' <param name="signalRelatedEntity">If set to true, it will call the related entity's UnsetRelatedEntity method</param>
		''' <param name="resetFKFields">if set to true it will also reset the FK fields pointing to the related entity</param>
        Private Sub DesetupSyncDocument(ByVal signalRelatedEntity As Boolean, ByVal resetFKFields As Boolean)
			' The FK field listed for the document is Shortsaleformid, this entity's key. With
			' resetFKFields True, that is the field the base resets.
			MyBase.PerformDesetupSyncRelatedEntity(_document, new PropertyChangedEventHandler(AddressOf OnDocumentPropertyChanged), "Document", Relations.DocumentEntityUsingDocumentid, False, signalRelatedEntity, "Shortsaleform", resetFKFields, New Integer() { CInt(ShortsaleformFieldIndex.Shortsaleformid) } )		
            _document = Nothing
        End Sub
		
		''' <summary>Setups the sync logic for member _document</summary>
		''' <param name="relatedEntity">Instance to set as the related entity of type DocumentEntity</param>
        Private Sub SetupSyncDocument(ByVal relatedEntity As IEntity2)
		    ' Detaches and signals the current document before the new one is stored, so one form
		    ' never holds handlers on two documents.
		    Me.DesetupSyncDocument(True, True)
            _document = CType(relatedEntity, DocumentEntity)
            MyBase.PerformSetupSyncRelatedEntity(_document, new PropertyChangedEventHandler(AddressOf OnDocumentPropertyChanged), "Document", Relations.DocumentEntityUsingDocumentid, False, new String() { })
        End Sub

        ''' <summary>Handles property changed events on "Document".</summary>
        ''' <param name="sender">sender which emitted the event</param>
        ''' <param name="e">event data object</param>
        Private Sub OnDocumentPropertyChanged(sender As Object, e As PropertyChangedEventArgs)
			Select Case e.PropertyName
            	Case Else
                    Return
			End Select
		End Sub
		
		''' <summary> Initializes the class with empty data, as if it is a new Entity.</summary>
		''' <param name="validator">The validator object for this ShortsaleformEntity</param>
        Protected Overridable Sub InitClassEmpty(ByVal validator As IValidator, ByVal fields As IEntityFields2) 
            OnInitializing()
            ' Fields must be assigned before IsNew and the members, because the State check below
            ' reads Me.Fields.
            Me.Fields = fields
            Me.IsNew = True
 
            Me.Validator = validator
            InitClassMembers()

			If Me.Fields.State = EntityState.New Then
                ' Only entities whose fields are in the New state get a generated key and create
                ' stamp. Fields passed in with another state keep their stored values. The key is
                ' the 36-character hyphenated GUID form, e.g.
                ' "3f2504e0-4f89-11d3-9a0c-0305e82c3301".
                Me.Shortsaleformid = System.Guid.NewGuid().ToString()
                ' Local machine time, not UTC.
                Me.Createtimestamp = DateTime.Now 
			End If
            OnInitialized()
		End Sub

#Region "Class Property Declarations"

        ''' <summary>The Shortsale property of the Entity Shortsaleform</summary>
        Public Overridable Property Shortsale() As String
            Get
                ' All property getters and setters go through the field index, so
                ' ShortsaleformFieldIndex must stay in step with the fields created by
                ' CreateFields.
                Return CStr(GetValue(CInt(ShortsaleformFieldIndex.Shortsale), True))
            End Get
            Set
                SetValue(CInt(ShortsaleformFieldIndex.Shortsale), value)
            End Set
        End Property

        ''' <summary>The Requirementname property of the Entity Shortsaleform</summary>
        Public Overridable Property Requirementname() As String
            Get
                Return CStr(GetValue(CInt(ShortsaleformFieldIndex.Requirementname), True))
            End Get
            Set
                SetValue(CInt(ShortsaleformFieldIndex.Requirementname), value)
            End Set
        End Property

        ''' <summary>The Updateuser property of the Entity Shortsaleform</summary>
        Public Overridable Property Updateuser() As String
            Get
                Return CStr(GetValue(CInt(ShortsaleformFieldIndex.Updateuser), True))
            End Get
            Set
                SetValue(CInt(ShortsaleformFieldIndex.Updateuser), value)
            End Set
        End Property

        ''' <summary>The Createuser property of the Entity Shortsaleform</summary>
        Public Overridable Property Createuser() As String
            Get
                Return CStr(GetValue(CInt(ShortsaleformFieldIndex.Createuser), True))
            End Get
            Set
                SetValue(CInt(ShortsaleformFieldIndex.Createuser), value)
            End Set
        End Property

        ''' <summary>The Shortsaleformid property of the Entity Shortsaleform</summary>
        Public Overridable Property Shortsaleformid() As String
            Get
                Return CStr(GetValue(CInt(ShortsaleformFieldIndex.Shortsaleformid), True))
            End Get
            Set
                SetValue(CInt(ShortsaleformFieldIndex.Shortsaleformid), value)
            End Set
        End Property

        ''' <summary>The Datecompleted property of the Entity Shortsaleform</summary>
        Public Overridable Property Datecompleted() As DateTime
            Get
                Return CDate(GetValue(CInt(ShortsaleformFieldIndex.Datecompleted), True))
            End Get
            Set
                SetValue(CInt(ShortsaleformFieldIndex.Datecompleted), value)
            End Set
        End Property

        ''' <summary>The Createtimestamp property of the Entity Shortsaleform</summary>
        Public Overridable Property Createtimestamp() As DateTime
            Get
                Return CDate(GetValue(CInt(ShortsaleformFieldIndex.Createtimestamp), True))
            End Get
            Set
                SetValue(CInt(ShortsaleformFieldIndex.Createtimestamp), value)
            End Set
        End Property

        ''' <summary>The Updatetimestamp property of the Entity Shortsaleform</summary>
        Public Overridable Property Updatetimestamp() As DateTime
            Get
                Return CDate(GetValue(CInt(ShortsaleformFieldIndex.Updatetimestamp), True))
            End Get
            Set
                SetValue(CInt(ShortsaleformFieldIndex.Updatetimestamp), value)
            End Set
        End Property

        ''' <summary>The Note property of the Entity Shortsaleform</summary>
        Public Overridable Property Note() As String
            Get
                Return CStr(GetValue(CInt(ShortsaleformFieldIndex.Note), True))
            End Get
            Set
                SetValue(CInt(ShortsaleformFieldIndex.Note), value)
            End Set
        End Property

#End Region

#Region "ShortsaleformEntity Foreign Key Property accessors"

        ''' <summary>Gets the related entity of type LienEntity</summary>
        <Browsable(False)> _
        Public Overridable Property Lien() As LienEntity
            Get
                Return _lien
            End Get
            Set
                ' During deserialization the reference is wired directly, with no call into the
                ' lien.
                If MyBase.IsDeserializing Then
                    Me.SetupSyncLien(Value)
                Else
                    ' Outside deserialization, _lien is never assigned here. The change goes
                    ' through the lien's SetRelatedEntity or UnsetRelatedEntity with the role name
                    ' "Shortsaleform". Setting Nothing with no current lien does nothing.
                    If Value Is Nothing Then
                        If Not _lien Is Nothing Then
                            _lien.UnsetRelatedEntity(Me, "Shortsaleform")
                        End If
                    Else
                        CType(Value, IEntity2).SetRelatedEntity(Me, "Shortsaleform")
                    End If
                End If
            End Set
        End Property		

        ''' <summary>Gets the related entity of type DocumentEntity</summary>
        <Browsable(False)> _
        Public Overridable Property Document() As DocumentEntity
            Get
                Return _document
            End Get
            Set
                If MyBase.IsDeserializing Then
                    Me.SetupSyncDocument(Value)
                Else
                    If Value Is Nothing Then
                        ' Clearing signals the old document and resets the paired FK field.
                        Me.DesetupSyncDocument(True, True)
                    Else
                        Dim relatedEntityToSet As IEntity2 = CType(Value, IEntity2)
                        ' The document is told about this form first. Then the local sync is set
                        ' up, which first detaches any previous document.
                        relatedEntityToSet.SetRelatedEntity(Me, "Shortsaleform")
                        Me.SetupSyncDocument(relatedEntityToSet)
                    End If
                End If
            End Set
        End Property		
#End Region

#Region "Custom Entity Properties"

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
		Public Overrides ReadOnly Property LLBLGenProEntityTypeValue() As Int32
			Get
				' Used by the framework to pick the factory and relations for this type. It must
				' match the EntityType used in CreateFields.
				Return CInt(EntityType.ShortsaleformEntity)
			End Get
		End Property
#End Region

		''' <summary>The names of the related entity members of this entity.</summary>
		Public NotInheritable Class MemberNames
			''' <summary>
			''' These strings must match the names used in SetRelatedEntityProperty,
			''' SetRelatedEntity, UnsetRelatedEntity and GetRelatedData.
			''' </summary>
			Public Shared ReadOnly Lien As String = "Lien"
			Public Shared ReadOnly Document As String = "Document"

			Private Sub New()
			End Sub
		End Class
	End Class
End Namespace
