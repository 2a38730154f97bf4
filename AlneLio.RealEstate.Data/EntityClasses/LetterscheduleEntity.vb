' Represents one letter schedule row as an ORM entity. It holds eight scalar fields, read and
' written by field index. It links many-to-one to a letter campaign and to a template. It also has
' a one-to-many collection of letter recipients and a read-only many-to-many view of the contacts
' reached through those recipients. Every public constructor goes through InitClassEmpty, which
' installs the field set, clears the related members and gives a New entity a GUID string key.
' Related references are kept in step with the foreign-key fields by the SetupSync/DesetupSync
' pairs, which SetRelatedEntity, UnsetRelatedEntity and direct FK field changes route through.
' Serialization writes the related members under fixed keys that the deserializing constructor
' reads back, and the member-collection queue methods must handle the two collections in the same
' order.
Imports System
Imports System.Collections
Imports System.ComponentModel
Imports System.Runtime.Serialization
Imports System.Xml.Serialization
Imports SD.LLBLGen.Pro.ORMSupportClasses
Imports AlneLio.RealEstate.Data.HelperClasses
Imports AlneLio.RealEstate.Data.FactoryClasses
Imports AlneLio.RealEstate.Data.RelationClasses
Imports AlneLio.RealEstate.Data.EntityClasses

Namespace EntityClasses
    ''' <summary>
    ''' Serializable so the entity and its related members can travel through GetObjectData and the
    ''' SerializationInfo constructor below; both sides must agree on the member keys.
    ''' </summary>
    <Serializable()> _
    Public Class LetterscheduleEntity
        Inherits CommonEntityBase

        ''' <summary>
        ''' Lazily created by the Letterrecipient property; it stays Nothing until first read,
        ''' deserialized or taken from the collections queue, which is why several methods test it
        ''' for Nothing.
        ''' </summary>
        Private WithEvents _letterrecipient As AlneLio.RealEstate.Data.HelperClasses.EntityCollection(Of LetterrecipientEntity)
        ''' <summary>
        ''' Read-only view of contacts linked through letter recipients; only
        ''' SetRelatedEntityProperty lifts the read-only flag, and only for a single Add.
        ''' </summary>
        Private WithEvents _contactCollectionViaLetterrecipient As AlneLio.RealEstate.Data.HelperClasses.EntityCollection(Of ContactEntity)
        ''' <summary>
        ''' Related campaign matched by the Lettercampaign foreign-key field; the trailing
        ''' underscore separates the reference from the string property Lettercampaign that holds
        ''' the key.
        ''' </summary>
        Private WithEvents _lettercampaign_ As LettercampaignEntity
        ''' <summary>
        ''' Related template matched by the Lettertemplate foreign-key field; its Name is surfaced
        ''' through TemplateName.
        ''' </summary>
        Private WithEvents _template As TemplateEntity
        ''' <summary>
        ''' Type-wide tables shared by all instances and filled once by the shared constructor;
        ''' _customProperties stays empty and each scalar field gets its own empty dictionary.
        ''' </summary>
        Private Shared _customProperties As Dictionary(Of String, String)
        Private Shared _fieldsCustomProperties As Dictionary(Of String, Dictionary(Of String, String))


        ''' <summary>
        ''' Runs once per type before first use, so the static tables exist before any instance or
        ''' static property reads them.
        ''' </summary>
        Shared Sub New()
            Call SetupCustomPropertyHashtables()
        End Sub

        ''' <summary>
        ''' New entity with a fresh field set; InitClassEmpty gives it a GUID string key.
        ''' </summary>
        Public Sub New()
            MyBase.New("LetterscheduleEntity")

            Call InitClassEmpty(Nothing, CreateFields())
        End Sub

        ''' <summary>
        ''' Adopts a caller-supplied field set. If those fields are in the New state, InitClassEmpty
        ''' overwrites Letterscheduleid with a fresh GUID, so a key already in the fields survives
        ''' only when their state is not New.
        ''' </summary>
        Public Sub New(ByVal fields As IEntityFields2)
            MyBase.New("LetterscheduleEntity")

            Me.SetName("LetterscheduleEntity")
            Call InitClassEmpty(Nothing, fields)
        End Sub

        ''' <summary>
        ''' Same as the parameterless constructor, but the validator is installed before the related
        ''' members are initialised.
        ''' </summary>
        Public Sub New(ByVal validator As IValidator)
            MyBase.New("LetterscheduleEntity")

            Call InitClassEmpty(validator, CreateFields())
        End Sub

        ''' <summary>
        ''' The caller's key is assigned after InitClassEmpty, so it replaces the GUID generated
        ''' there; passing "A1" leaves Letterscheduleid equal to "A1".
        ''' </summary>
        Public Sub New(ByVal letterscheduleid As System.String)
            MyBase.New("LetterscheduleEntity")

            Call InitClassEmpty(Nothing, CreateFields())
            Me.Letterscheduleid = letterscheduleid
        End Sub

        Public Sub New(ByVal letterscheduleid As System.String, ByVal validator As IValidator)
            MyBase.New("LetterscheduleEntity")

            Call InitClassEmpty(validator, CreateFields())
            Me.Letterscheduleid = letterscheduleid
        End Sub

        ''' <summary>
        ''' Deserialization path: it does not call InitClassEmpty, and under Fast optimization it
        ''' reads none of the related members, leaving all four Nothing.
        ''' </summary>
        <EditorBrowsable(EditorBrowsableState.Never)> _
        Protected Sub New(ByVal info As System.Runtime.Serialization.SerializationInfo, ByVal context As System.Runtime.Serialization.StreamingContext)
            MyBase.New(info, context)
            If (SerializationHelper.Optimization <> SerializationOptimization.Fast) Then
                _letterrecipient = DirectCast(info.GetValue("_letterrecipient", GetType(AlneLio.RealEstate.Data.HelperClasses.EntityCollection(Of LetterrecipientEntity))), AlneLio.RealEstate.Data.HelperClasses.EntityCollection(Of LetterrecipientEntity))
                _contactCollectionViaLetterrecipient = DirectCast(info.GetValue("_contactCollectionViaLetterrecipient", GetType(AlneLio.RealEstate.Data.HelperClasses.EntityCollection(Of ContactEntity))), AlneLio.RealEstate.Data.HelperClasses.EntityCollection(Of ContactEntity))
                _lettercampaign_ = DirectCast(info.GetValue("_lettercampaign_", GetType(LettercampaignEntity)), LettercampaignEntity)
                If (Not _lettercampaign_ Is Nothing) Then
                    ' Only the single related entities get an AfterSave handler here; the two
                    ' collections are restored without one.
                    AddHandler _lettercampaign_.AfterSave, AddressOf OnEntityAfterSave
                End If
                _template = DirectCast(info.GetValue("_template", GetType(TemplateEntity)), TemplateEntity)
                If (Not _template Is Nothing) Then
                    AddHandler _template.AfterSave, AddressOf OnEntityAfterSave
                End If
                ' Runs last, after all four members are restored, so the fix-up sees the complete
                ' related set.
                Me.FixupDeserialization(FieldInfoProviderSingleton.GetInstance())
            End If
        End Sub

        ''' <summary>
        ''' Handles a direct change of a foreign-key field by dropping the now stale reference for
        ''' that field. signalRelatedEntity is True, but resetFKFields is False, so the key value
        ''' just set stays. For example, setting Lettertemplate detaches _template, and any other
        ''' index goes to the base class.
        ''' </summary>
        Protected Overrides Sub PerformDesyncSetupFKFieldChange(ByVal fieldIndex As Integer)
            Select Case fieldIndex
                Case LetterscheduleFieldIndex.Lettertemplate
                    DesetupSyncTemplate(True, False)
                    Exit Select
                Case LetterscheduleFieldIndex.Lettercampaign
                    DesetupSyncLettercampaign_(True, False)
                    Exit Select
                Case Else
                    MyBase.PerformDesyncSetupFKFieldChange(fieldIndex)
                    Exit Select
            End Select
        End Sub

        <EditorBrowsable(EditorBrowsableState.Never)> _
        Public Overrides Sub SetRelatedEntityProperty(ByVal propertyName As String, ByVal entity As IEntity2)
            Select Case propertyName
                Case "Lettercampaign_"
                    Me.Lettercampaign_ = CType(entity, LettercampaignEntity)
                    Exit Select
                Case "Template"
                    Me.Template = CType(entity, TemplateEntity)
                    Exit Select
                Case "Letterrecipient"
                    Me.Letterrecipient.Add(CType(entity, LetterrecipientEntity))
                    Exit Select
                Case "ContactCollectionViaLetterrecipient"
                    ' The contact view is read-only, so the flag is lifted for this one Add and
                    ' restored immediately after.
                    Me.ContactCollectionViaLetterrecipient.IsReadOnly = False
                    Me.ContactCollectionViaLetterrecipient.Add(CType(entity, ContactEntity))
                    Me.ContactCollectionViaLetterrecipient.IsReadOnly = True
                    Exit Select
                Case Else
                    Exit Select
            End Select
        End Sub


        <System.ComponentModel.EditorBrowsable(System.ComponentModel.EditorBrowsableState.Never)> _
        Protected Overrides Function CheckOneWayRelations(ByVal propertyName As String) As Boolean
            Dim hasRelations As Integer = 0
            Select Case propertyName
                Case Nothing
                    Return ((hasRelations > 0) Or MyBase.CheckOneWayRelations(Nothing))
                Case Else
                    Return MyBase.CheckOneWayRelations(propertyName)
            End Select
        End Function

        <EditorBrowsable(EditorBrowsableState.Never)> _
        Public Overrides Sub SetRelatedEntity(ByVal relatedEntity As IEntity2, ByVal fieldName As String)
            Select Case fieldName
                Case "Lettercampaign_"
                    SetupSyncLettercampaign_(relatedEntity)
                    OnRelatedEntitySet(relatedEntity, fieldName)
                    Exit Select
                Case "Template"
                    SetupSyncTemplate(relatedEntity)
                    OnRelatedEntitySet(relatedEntity, fieldName)
                    Exit Select
                Case "Letterrecipient"
                    Me.Letterrecipient.Add(CType(relatedEntity, LetterrecipientEntity))
                    OnRelatedEntitySet(relatedEntity, fieldName)
                    Exit Select
                Case Else
                    Exit Select
            End Select
        End Sub

        <EditorBrowsable(EditorBrowsableState.Never)> _
        Public Overrides Sub UnsetRelatedEntity(ByVal relatedEntity As IEntity2, ByVal fieldName As String, ByVal signalRelatedEntityManyToOne As Boolean)
            Select Case fieldName
                Case "Lettercampaign_"
                    DesetupSyncLettercampaign_(False, True)
                    OnRelatedEntityUnset(relatedEntity, fieldName)
                    Exit Select
                Case "Template"
                    DesetupSyncTemplate(False, True)
                    OnRelatedEntityUnset(relatedEntity, fieldName)
                    Exit Select
                Case "Letterrecipient"
                    MyBase.PerformRelatedEntityRemoval(Me.Letterrecipient, relatedEntity, signalRelatedEntityManyToOne)
                    OnRelatedEntityUnset(relatedEntity, fieldName)
                    Exit Select
                Case Else
                    Exit Select
            End Select
        End Sub

        ''' <summary>
        ''' Always returns an empty list; this entity names no related entities here.
        ''' </summary>
        Public Overrides Function GetDependingRelatedEntities() As System.Collections.Generic.List(Of IEntity2)
            Dim toReturn As System.Collections.Generic.List(Of IEntity2) = New System.Collections.Generic.List(Of IEntity2)
            Return toReturn
        End Function

        ''' <summary>
        ''' Lists whichever of campaign and template are currently loaded, campaign first; with
        ''' neither loaded the list is empty.
        ''' </summary>
        Public Overrides Function GetDependentRelatedEntities() As System.Collections.Generic.List(Of IEntity2)
            Dim toReturn As System.Collections.Generic.List(Of IEntity2) = New System.Collections.Generic.List(Of IEntity2)
            If (Not _lettercampaign_ Is Nothing) Then
                toReturn.Add(_lettercampaign_)
            End If
            If (Not _template Is Nothing) Then
                toReturn.Add(_template)
            End If
            Return toReturn
        End Function

        ''' <summary>
        ''' Reading the Letterrecipient property creates the collection if needed, so the list
        ''' always holds exactly one item; the contact view is not included.
        ''' </summary>
        Public Overrides Function GetMemberEntityCollections() As System.Collections.Generic.List(Of IEntityCollection2)
            Dim toReturn As System.Collections.Generic.List(Of IEntityCollection2) = New System.Collections.Generic.List(Of IEntityCollection2)
            toReturn.Add(Me.Letterrecipient)
            Return toReturn
        End Function

        ''' <summary>
        ''' Writes the four related members under the same keys the deserializing constructor reads.
        ''' A member is written as Nothing when it is absent, when a collection is empty, or when
        ''' this entity is marked for deletion, so a deleted entity travels without its related
        ''' data. Base data is written in every case.
        ''' </summary>
        Public Overrides Sub GetObjectData(ByVal info As System.Runtime.Serialization.SerializationInfo, ByVal context As System.Runtime.Serialization.StreamingContext)
            If (SerializationHelper.Optimization <> SerializationOptimization.Fast) Then
                Dim entity As IEntity2 = Nothing
                Dim collection As IEntityCollection2 = Nothing
                entity = Nothing
                collection = Nothing
                If ((Not _letterrecipient Is Nothing) AndAlso (_letterrecipient.Count > 0) AndAlso (Not Me.MarkedForDeletion)) Then
                    collection = _letterrecipient
                End If
                info.AddValue("_letterrecipient", collection)
                collection = Nothing
                If ((Not _contactCollectionViaLetterrecipient Is Nothing) AndAlso (_contactCollectionViaLetterrecipient.Count > 0) AndAlso (Not Me.MarkedForDeletion)) Then
                    collection = _contactCollectionViaLetterrecipient
                End If
                info.AddValue("_contactCollectionViaLetterrecipient", collection)
                entity = Nothing
                If (Not Me.MarkedForDeletion) Then
                    entity = _lettercampaign_
                End If
                info.AddValue("_lettercampaign_", entity)
                entity = Nothing
                If (Not Me.MarkedForDeletion) Then
                    entity = _template
                End If
                info.AddValue("_template", entity)

            End If
            MyBase.GetObjectData(info, context)
        End Sub

        ''' <summary>
        ''' Reads IsNull from the field object in Fields, whereas TestCurrentFieldValueForNull asks
        ''' the base class to check the current value.
        ''' </summary>
        Public Function TestOriginalFieldValueForNull(ByVal fieldIndex As LetterscheduleFieldIndex) As Boolean
            Return MyBase.Fields(fieldIndex).IsNull
        End Function

        Public Function TestCurrentFieldValueForNull(ByVal fieldIndex As LetterscheduleFieldIndex) As Boolean
            Return MyBase.CheckIfCurrentFieldValueIsNull(fieldIndex)
        End Function

        ''' <summary>
        ''' Builds a new relations object on each call and returns all of its relations.
        ''' </summary>
        Public Overrides Function GetAllRelations() As System.Collections.Generic.List(Of IEntityRelation)
            Return (New LetterscheduleRelations()).GetAllRelations()
        End Function

        ''' <summary>
        ''' Filter for this schedule's recipients: Letterrecipient.Letterschedule equal to this
        ''' entity's key. The key is captured when the bucket is built, so a later key change needs
        ''' a new bucket.
        ''' </summary>
        Public Overridable Function GetRelationInfoLetterrecipient() As IRelationPredicateBucket
            Dim toReturn As IRelationPredicateBucket = New RelationPredicateBucket()
            toReturn.PredicateExpression.Add(New FieldCompareValuePredicate(LetterrecipientFields.Letterschedule, Nothing, ComparisonOperator.Equal, Me.Letterscheduleid))
            Return toReturn
        End Function

        ''' <summary>
        ''' Filter for contacts reached through recipients. It joins this entity (alias
        ''' __LetterscheduleEntity__) to recipients (alias Letterrecipient_) and on to contacts,
        ''' then filters on the aliased schedule key. The aliases in the joins and in the predicate
        ''' must match each other.
        ''' </summary>
        Public Overridable Function GetRelationInfoContactCollectionViaLetterrecipient() As IRelationPredicateBucket
            Dim toReturn As IRelationPredicateBucket = New RelationPredicateBucket()
            toReturn.Relations.Add(Relations.LetterrecipientEntityUsingLetterschedule, "__LetterscheduleEntity__", "Letterrecipient_", JoinHint.None)
            toReturn.Relations.Add(LetterrecipientEntity.Relations.ContactEntityUsingContact, "Letterrecipient_", String.Empty, JoinHint.None)
            toReturn.PredicateExpression.Add(New FieldCompareValuePredicate(LetterscheduleFields.Letterscheduleid, Nothing, ComparisonOperator.Equal, Me.Letterscheduleid, "__LetterscheduleEntity__"))
            Return toReturn
        End Function

        ''' <summary>
        ''' Filter for the campaign whose Lettercampaignid equals this entity's Lettercampaign
        ''' foreign-key value, read at call time.
        ''' </summary>
        Public Overridable Function GetRelationInfoLettercampaign_() As IRelationPredicateBucket
            Dim toReturn As IRelationPredicateBucket = New RelationPredicateBucket()
            toReturn.PredicateExpression.Add(New FieldCompareValuePredicate(LettercampaignFields.Lettercampaignid, Nothing, ComparisonOperator.Equal, Me.Lettercampaign))
            Return toReturn
        End Function

        ''' <summary>
        ''' Filter for the template whose Templateid equals this entity's Lettertemplate foreign-key
        ''' value, read at call time.
        ''' </summary>
        Public Overridable Function GetRelationInfoTemplate() As IRelationPredicateBucket
            Dim toReturn As IRelationPredicateBucket = New RelationPredicateBucket()
            toReturn.PredicateExpression.Add(New FieldCompareValuePredicate(TemplateFields.Templateid, Nothing, ComparisonOperator.Equal, Me.Lettertemplate))
            Return toReturn
        End Function

        ''' <summary>
        ''' Used by the parameterless, validator and key constructors; the fields constructor
        ''' bypasses it.
        ''' </summary>
        Protected Overridable Function CreateFields() As IEntityFields2
            Return EntityFieldsFactory.CreateEntityFieldsObject(EntityType.LetterscheduleEntity)
        End Function

        Protected Overrides Function CreateEntityFactory() As IEntityFactory2
            Return EntityFactoryCache2.GetEntityFactory(GetType(LetterscheduleEntityFactory))
        End Function

        ''' <summary>
        ''' Base collections go first, then recipients, then contacts.
        ''' GetFromMemberEntityCollectionsQueue and CreateMemberEntityCollectionsQueue must use the
        ''' same order, or collections land in the wrong field and the DirectCasts fail.
        ''' </summary>
        Protected Overrides Sub AddToMemberEntityCollectionsQueue(ByVal collectionsQueue As System.Collections.Generic.Queue(Of IEntityCollection2))
            MyBase.AddToMemberEntityCollectionsQueue(collectionsQueue)
            collectionsQueue.Enqueue(_letterrecipient)
            collectionsQueue.Enqueue(_contactCollectionViaLetterrecipient)
        End Sub

        ''' <summary>
        ''' Dequeues in the same order as enqueued, after the base has taken its own share.
        ''' </summary>
        Protected Overrides Sub GetFromMemberEntityCollectionsQueue(ByVal collectionsQueue As System.Collections.Generic.Queue(Of IEntityCollection2))
            MyBase.GetFromMemberEntityCollectionsQueue(collectionsQueue)
            _letterrecipient = DirectCast(collectionsQueue.Dequeue(), Global.AlneLio.RealEstate.Data.HelperClasses.EntityCollection(Of Global.AlneLio.RealEstate.Data.EntityClasses.LetterrecipientEntity))
            _contactCollectionViaLetterrecipient = DirectCast(collectionsQueue.Dequeue(), Global.AlneLio.RealEstate.Data.HelperClasses.EntityCollection(Of Global.AlneLio.RealEstate.Data.EntityClasses.ContactEntity))
        End Sub

        ''' <summary>
        ''' True as soon as either collection object exists, even if it is empty; only when both are
        ''' Nothing does the base decide.
        ''' </summary>
        Protected Overrides Function HasPopulatedMemberEntityCollections() As Boolean
            If (_letterrecipient IsNot Nothing) Then
                Return True
            End If
            If (_contactCollectionViaLetterrecipient IsNot Nothing) Then
                Return True
            End If
            Return MyBase.HasPopulatedMemberEntityCollections()
        End Function

        ''' <summary>
        ''' For each of the two collections, in the fixed order, one flag is taken from
        ''' requiredQueue: True yields a new empty collection and False yields Nothing. For example,
        ''' flags True, False enqueue a recipient collection and then Nothing for contacts.
        ''' </summary>
        Protected Overrides Sub CreateMemberEntityCollectionsQueue(ByVal collectionsQueue As System.Collections.Generic.Queue(Of IEntityCollection2), ByVal requiredQueue As System.Collections.Generic.Queue(Of Boolean))
            MyBase.CreateMemberEntityCollectionsQueue(collectionsQueue, requiredQueue)
            Dim collection As IEntityCollection2 = Nothing
            If (requiredQueue.Dequeue()) Then
                collection = New AlneLio.RealEstate.Data.HelperClasses.EntityCollection(Of LetterrecipientEntity)(EntityFactoryCache2.GetEntityFactory(GetType(LetterrecipientEntityFactory)))
            Else
                collection = Nothing
            End If
            collectionsQueue.Enqueue(collection)
            If (requiredQueue.Dequeue()) Then
                collection = New AlneLio.RealEstate.Data.HelperClasses.EntityCollection(Of ContactEntity)(EntityFactoryCache2.GetEntityFactory(GetType(ContactEntityFactory)))
            Else
                collection = Nothing
            End If
            collectionsQueue.Enqueue(collection)
        End Sub

        ''' <summary>
        ''' The same TypeDefaultValue helper supplies the empty-template fallback in TemplateName.
        ''' </summary>
        Protected Overrides Function CreateTypeDefaultValueProvider() As ITypeDefaultValue
            Return New AlneLio.RealEstate.Data.HelperClasses.TypeDefaultValue()
        End Function

        ''' <summary>
        ''' Reads the fields, not the properties, so absent members appear as Nothing rather than
        ''' being created; the keys equal the MemberNames values.
        ''' </summary>
        Public Overrides Function GetRelatedData() As System.Collections.Generic.Dictionary(Of String, Object)
            Dim toReturn As System.Collections.Generic.Dictionary(Of String, Object) = New Dictionary(Of String, Object)
            toReturn.Add("Lettercampaign_", _lettercampaign_)
            toReturn.Add("Template", _template)
            toReturn.Add("Letterrecipient", _letterrecipient)
            toReturn.Add("ContactCollectionViaLetterrecipient", _contactCollectionViaLetterrecipient)
            Return toReturn
        End Function

        ''' <summary>
        ''' Shares this entity's ActiveContext with each member that already exists; unloaded
        ''' members are skipped rather than created.
        ''' </summary>
        Protected Overrides Sub AddInternalsToContext()
            If _letterrecipient IsNot Nothing Then
                _letterrecipient.ActiveContext = MyBase.ActiveContext
            End If
            If _contactCollectionViaLetterrecipient IsNot Nothing Then
                _contactCollectionViaLetterrecipient.ActiveContext = MyBase.ActiveContext
            End If
            If Not _lettercampaign_ Is Nothing Then
                _lettercampaign_.ActiveContext = MyBase.ActiveContext
            End If
            If Not _template Is Nothing Then
                _template.ActiveContext = MyBase.ActiveContext
            End If
        End Sub

        ''' <summary>
        ''' Resets all four related members before the dependency-injection and completion hooks
        ''' run; InitClassEmpty calls it after Fields is set, so the hooks can already read the
        ''' fields.
        ''' </summary>
        Protected Overridable Sub InitClassMembers()
            _letterrecipient = Nothing    'EntityCollection(Of LetterrecipientEntity)
            _contactCollectionViaLetterrecipient = Nothing    'EntityCollection(Of ContactEntity)
            _lettercampaign_ = Nothing
            _template = Nothing
            PerformDependencyInjection()
            OnInitClassMembersComplete()
        End Sub

        ''' <summary>
        ''' Creates one empty dictionary per scalar field, keyed by property name, for all eight
        ''' fields; _customProperties itself gets no entries.
        ''' </summary>
        Private Shared Sub SetupCustomPropertyHashtables()
            _customProperties = New Dictionary(Of String, String)
            _fieldsCustomProperties = New Dictionary(Of String, Dictionary(Of String, String))
            Dim fieldHashtable As Dictionary(Of String, String) = Nothing
            fieldHashtable = New Dictionary(Of String, String)
            _fieldsCustomProperties.Add("Letterscheduleid", fieldHashtable)
            fieldHashtable = New Dictionary(Of String, String)
            _fieldsCustomProperties.Add("Lettertemplate", fieldHashtable)
            fieldHashtable = New Dictionary(Of String, String)
            _fieldsCustomProperties.Add("Sheduledate", fieldHashtable)
            fieldHashtable = New Dictionary(Of String, String)
            _fieldsCustomProperties.Add("Updatetimestamp", fieldHashtable)
            fieldHashtable = New Dictionary(Of String, String)
            _fieldsCustomProperties.Add("Updateuser", fieldHashtable)
            fieldHashtable = New Dictionary(Of String, String)
            _fieldsCustomProperties.Add("Createuser", fieldHashtable)
            fieldHashtable = New Dictionary(Of String, String)
            _fieldsCustomProperties.Add("Lettercampaign", fieldHashtable)
            fieldHashtable = New Dictionary(Of String, String)
            _fieldsCustomProperties.Add("Printdate", fieldHashtable)
        End Sub

        ''' <summary>
        ''' Detaches the current campaign and its PropertyChanged handler, then clears the field.
        ''' signalRelatedEntity controls whether the campaign is told, and resetFKFields controls
        ''' whether the Lettercampaign field is reset.
        ''' </summary>
        Private Sub DesetupSyncLettercampaign_(ByVal signalRelatedEntity As Boolean, ByVal resetFKFields As Boolean)
            Me.PerformDesetupSyncRelatedEntity(_lettercampaign_, New PropertyChangedEventHandler(AddressOf OnLettercampaign_PropertyChanged), "Lettercampaign_", Relations.LettercampaignEntityUsingLettercampaign, True, signalRelatedEntity, "Letterschedule", resetFKFields, New Integer() {CInt(LetterscheduleFieldIndex.Lettercampaign)})
            _lettercampaign_ = Nothing
        End Sub

        ''' <summary>
        ''' Setting the same object again is a no-op, which avoids detaching and rewiring the same
        ''' handler. Otherwise the old campaign is fully detached (signalled, key reset) before the
        ''' new one is stored and wired, with no dependent property names.
        ''' </summary>
        Private Sub SetupSyncLettercampaign_(ByVal relatedEntity As IEntity2)
            If (_lettercampaign_ Is relatedEntity) Then
                Return
            End If
            DesetupSyncLettercampaign_(True, True)
            _lettercampaign_ = CType(relatedEntity, LettercampaignEntity)
            Me.PerformSetupSyncRelatedEntity(_lettercampaign_, New PropertyChangedEventHandler(AddressOf OnLettercampaign_PropertyChanged), "Lettercampaign_", Relations.LettercampaignEntityUsingLettercampaign, True, New String() {})
        End Sub

        ''' <summary>
        ''' Has no named cases, so property changes on the campaign raise nothing on this entity.
        ''' </summary>
        Private Sub OnLettercampaign_PropertyChanged(ByVal sender As Object, ByVal e As PropertyChangedEventArgs)
            Select Case e.PropertyName
                Case Else
                    Exit Select
            End Select
        End Sub

        ''' <summary>
        ''' Same as DesetupSyncLettercampaign_, but for the template and the Lettertemplate field.
        ''' </summary>
        Private Sub DesetupSyncTemplate(ByVal signalRelatedEntity As Boolean, ByVal resetFKFields As Boolean)
            Me.PerformDesetupSyncRelatedEntity(_template, New PropertyChangedEventHandler(AddressOf OnTemplatePropertyChanged), "Template", Relations.TemplateEntityUsingLettertemplate, True, signalRelatedEntity, "Letterschedule", resetFKFields, New Integer() {CInt(LetterscheduleFieldIndex.Lettertemplate)})
            _template = Nothing
        End Sub

        ''' <summary>
        ''' Same flow as SetupSyncLettercampaign_, but TemplateName is passed as the dependent
        ''' property name because its value comes from the template.
        ''' </summary>
        Private Sub SetupSyncTemplate(ByVal relatedEntity As IEntity2)
            If (_template Is relatedEntity) Then
                Return
            End If
            DesetupSyncTemplate(True, True)
            _template = CType(relatedEntity, TemplateEntity)
            Me.PerformSetupSyncRelatedEntity(_template, New PropertyChangedEventHandler(AddressOf OnTemplatePropertyChanged), "Template", Relations.TemplateEntityUsingLettertemplate, True, New String() {"TemplateName"})
        End Sub

        ''' <summary>
        ''' Relays only changes of the template's Name, re-raised as TemplateName so listeners on
        ''' this entity see the derived value change.
        ''' </summary>
        Private Sub OnTemplatePropertyChanged(ByVal sender As Object, ByVal e As PropertyChangedEventArgs)
            Select Case e.PropertyName
                Case "Name"
                    Me.OnPropertyChanged("TemplateName")
                    Exit Select
                Case Else
                    Exit Select
            End Select
        End Sub

        ''' <summary>
        ''' Order matters here. Fields must be set before InitClassMembers and the state check, and
        ''' the GUID key is assigned only while the field set is New, before OnInitialized runs. A
        ''' fresh entity therefore already has a non-empty key, which the key constructors then
        ''' overwrite.
        ''' </summary>
        Protected Overridable Sub InitClassEmpty(ByVal validator As IValidator, ByVal fields As IEntityFields2)
            Me.OnInitializing()
            Me.Fields = fields
            Me.IsNew = True
            Me.Validator = validator
            InitClassMembers()
            If (Me.Fields.State = EntityState.New) Then
                Me.Letterscheduleid = System.Guid.NewGuid().ToString()
            End If
            Me.OnInitialized()
        End Sub

#Region "Class Property Declarations"

        ''' <summary>
        ''' Returns a new relations object on each call, so a caller can set aliases on a returned
        ''' relation without affecting others, as PrefetchPathContactCollectionViaLetterrecipient
        ''' does.
        ''' </summary>
        Public Shared ReadOnly Property Relations() As LetterscheduleRelations
            Get
                Return New LetterscheduleRelations()
            End Get
        End Property

        Public Shared ReadOnly Property CustomProperties As Dictionary(Of String, String)
            Get
                Return _customProperties
            End Get
        End Property

        ''' <summary>
        ''' Builds a new prefetch element on each call: a one-to-many path from this entity to its
        ''' recipients, stored under the Letterrecipient member name.
        ''' </summary>
        Public Shared ReadOnly Property PrefetchPathLetterrecipient() As IPrefetchPathElement2
            Get
                Return New PrefetchPathElement2(New AlneLio.RealEstate.Data.HelperClasses.EntityCollection(Of LetterrecipientEntity)(EntityFactoryCache2.GetEntityFactory(GetType(LetterrecipientEntityFactory))), Relations.LetterrecipientEntityUsingLetterschedule, CInt(AlneLio.RealEstate.Data.EntityType.LetterscheduleEntity), CInt(AlneLio.RealEstate.Data.EntityType.LetterrecipientEntity), 0, Nothing, Nothing, Nothing, Nothing, "Letterrecipient", SD.LLBLGen.Pro.ORMSupportClasses.RelationType.OneToMany)
            End Get
        End Property

        ''' <summary>
        ''' Many-to-many path to contacts. The main relation is aliased to Letterrecipient_, and the
        ''' helper joins repeat the same aliases (schedule to recipient to contact) so the
        ''' intermediate recipients line up with both ends.
        ''' </summary>
        Public Shared ReadOnly Property PrefetchPathContactCollectionViaLetterrecipient() As IPrefetchPathElement2
            Get
                Dim objectRelation As IEntityRelation
                Dim relationHelpers As IRelationCollection = New RelationCollection()
                objectRelation = Relations.LetterrecipientEntityUsingLetterschedule
                objectRelation.SetAliases(String.Empty, "Letterrecipient_")
                relationHelpers.Add(Relations.LetterrecipientEntityUsingLetterschedule, "__LetterscheduleEntity__", "Letterrecipient_", JoinHint.None)
                relationHelpers.Add(LetterrecipientEntity.Relations.ContactEntityUsingContact, "Letterrecipient_", String.Empty, JoinHint.None)
                Return New PrefetchPathElement2(New AlneLio.RealEstate.Data.HelperClasses.EntityCollection(Of ContactEntity)(EntityFactoryCache2.GetEntityFactory(GetType(ContactEntityFactory))), objectRelation, CInt(AlneLio.RealEstate.Data.EntityType.LetterscheduleEntity), CInt(AlneLio.RealEstate.Data.EntityType.ContactEntity), 0, Nothing, Nothing, relationHelpers, Nothing, "ContactCollectionViaLetterrecipient", SD.LLBLGen.Pro.ORMSupportClasses.RelationType.ManyToMany)
            End Get
        End Property

        ''' <summary>
        ''' Many-to-one paths use an untyped collection built from the related entity's factory; the
        ''' member name must match a SetRelatedEntityProperty case.
        ''' </summary>
        Public Shared ReadOnly Property PrefetchPathLettercampaign_() As IPrefetchPathElement2
            Get
                Return New PrefetchPathElement2(New AlneLio.RealEstate.Data.HelperClasses.EntityCollection(EntityFactoryCache2.GetEntityFactory(GetType(LettercampaignEntityFactory))), Relations.LettercampaignEntityUsingLettercampaign, CInt(AlneLio.RealEstate.Data.EntityType.LetterscheduleEntity), CInt(AlneLio.RealEstate.Data.EntityType.LettercampaignEntity), 0, Nothing, Nothing, Nothing, Nothing, "Lettercampaign_", SD.LLBLGen.Pro.ORMSupportClasses.RelationType.ManyToOne)
            End Get
        End Property

        Public Shared ReadOnly Property PrefetchPathTemplate() As IPrefetchPathElement2
            Get
                Return New PrefetchPathElement2(New AlneLio.RealEstate.Data.HelperClasses.EntityCollection(EntityFactoryCache2.GetEntityFactory(GetType(TemplateEntityFactory))), Relations.TemplateEntityUsingLettertemplate, CInt(AlneLio.RealEstate.Data.EntityType.LetterscheduleEntity), CInt(AlneLio.RealEstate.Data.EntityType.TemplateEntity), 0, Nothing, Nothing, Nothing, Nothing, "Template", SD.LLBLGen.Pro.ORMSupportClasses.RelationType.ManyToOne)
            End Get
        End Property

        <System.ComponentModel.Browsable(False), XmlIgnore()> _
        Public Overrides ReadOnly Property CustomPropertiesOfType As Dictionary(Of System.String, System.String)
            Get
                Return LetterscheduleEntity.CustomProperties
            End Get
        End Property

        Public Shared ReadOnly Property FieldsCustomProperties As Dictionary(Of String, Dictionary(Of String, String))
            Get
                Return _fieldsCustomProperties
            End Get
        End Property

        <System.ComponentModel.Browsable(False), XmlIgnore()> _
        Public Overrides ReadOnly Property FieldsCustomPropertiesOfType As Dictionary(Of String, Dictionary(Of String, String))
            Get
                Return LetterscheduleEntity.FieldsCustomProperties
            End Get
        End Property

        ''' <summary>
        ''' Primary key stored as a string; new entities get a GUID string from InitClassEmpty.
        ''' </summary>
        Public Overridable Property Letterscheduleid() As System.String
            Get
                Return CStr(GetValue(LetterscheduleFieldIndex.Letterscheduleid, True))    'System.String 
            End Get
            Set(ByVal value As System.String)
                SetValue(LetterscheduleFieldIndex.Letterscheduleid, value)
            End Set
        End Property

        ''' <summary>
        ''' Foreign key to the template; its field index is one of the two handled by
        ''' PerformDesyncSetupFKFieldChange.
        ''' </summary>
        Public Overridable Property Lettertemplate() As System.String
            Get
                Return CStr(GetValue(LetterscheduleFieldIndex.Lettertemplate, True))    'System.String 
            End Get
            Set(ByVal value As System.String)
                SetValue(LetterscheduleFieldIndex.Lettertemplate, value)
            End Set
        End Property

        Public Overridable Property Sheduledate() As System.DateTime
            Get
                Return CDate(GetValue(LetterscheduleFieldIndex.Sheduledate, True))    'System.DateTime 
            End Get
            Set(ByVal value As System.DateTime)
                SetValue(LetterscheduleFieldIndex.Sheduledate, value)
            End Set
        End Property

        Public Overridable Property Updatetimestamp() As System.DateTime
            Get
                Return CDate(GetValue(LetterscheduleFieldIndex.Updatetimestamp, True))    'System.DateTime 
            End Get
            Set(ByVal value As System.DateTime)
                SetValue(LetterscheduleFieldIndex.Updatetimestamp, value)
            End Set
        End Property

        Public Overridable Property Updateuser() As System.String
            Get
                Return CStr(GetValue(LetterscheduleFieldIndex.Updateuser, True))    'System.String 
            End Get
            Set(ByVal value As System.String)
                SetValue(LetterscheduleFieldIndex.Updateuser, value)
            End Set
        End Property

        Public Overridable Property Createuser() As System.String
            Get
                Return CStr(GetValue(LetterscheduleFieldIndex.Createuser, True))    'System.String 
            End Get
            Set(ByVal value As System.String)
                SetValue(LetterscheduleFieldIndex.Createuser, value)
            End Set
        End Property

        ''' <summary>
        ''' Foreign key to the campaign; PerformDesyncSetupFKFieldChange maps its index to
        ''' DesetupSyncLettercampaign_.
        ''' </summary>
        Public Overridable Property Lettercampaign() As System.String
            Get
                Return CStr(GetValue(LetterscheduleFieldIndex.Lettercampaign, True))    'System.String 
            End Get
            Set(ByVal value As System.String)
                SetValue(LetterscheduleFieldIndex.Lettercampaign, value)
            End Set
        End Property

        Public Overridable Property Printdate() As System.DateTime
            Get
                Return CDate(GetValue(LetterscheduleFieldIndex.Printdate, True))    'System.DateTime 
            End Get
            Set(ByVal value As System.DateTime)
                SetValue(LetterscheduleFieldIndex.Printdate, value)
            End Set
        End Property

        ''' <summary>
        ''' Created on first read, with this entity recorded as container under the Letterschedule_
        ''' name, so readers of this property always get a collection, never Nothing.
        ''' </summary>
        <TypeContainedAttribute(GetType(LetterrecipientEntity))> _
        Public Overridable ReadOnly Property Letterrecipient() As AlneLio.RealEstate.Data.HelperClasses.EntityCollection(Of LetterrecipientEntity)
            Get
                If _letterrecipient Is Nothing Then
                    _letterrecipient = New AlneLio.RealEstate.Data.HelperClasses.EntityCollection(Of LetterrecipientEntity)(EntityFactoryCache2.GetEntityFactory(GetType(LetterrecipientEntityFactory)))
                    _letterrecipient.SetContainingEntityInfo(Me, "Letterschedule_")
                End If
                Return _letterrecipient
            End Get
        End Property

        ''' <summary>
        ''' Created on first read and locked read-only; in this class only SetRelatedEntityProperty
        ''' adds to it.
        ''' </summary>
        <TypeContainedAttribute(GetType(ContactEntity))> _
        Public Overridable ReadOnly Property ContactCollectionViaLetterrecipient() As AlneLio.RealEstate.Data.HelperClasses.EntityCollection(Of ContactEntity)
            Get
                If _contactCollectionViaLetterrecipient Is Nothing Then
                    _contactCollectionViaLetterrecipient = New AlneLio.RealEstate.Data.HelperClasses.EntityCollection(Of ContactEntity)(EntityFactoryCache2.GetEntityFactory(GetType(ContactEntityFactory)))
                    _contactCollectionViaLetterrecipient.IsReadOnly = True
                End If
                Return _contactCollectionViaLetterrecipient
            End Get
        End Property

        ''' <summary>
        ''' During deserialization the reference is synced directly. Otherwise the change is handed
        ''' to the campaign through SetRelatedEntity or UnsetRelatedEntity, naming this entity's
        ''' member there as Letterschedule. Assigning Nothing while no campaign is set does nothing.
        ''' </summary>
        <Browsable(False)> _
         Public Overridable Property Lettercampaign_() As LettercampaignEntity
            Get
                Return _lettercampaign_
            End Get
            Set(ByVal value As LettercampaignEntity)
                If Me.IsDeserializing Then
                    SetupSyncLettercampaign_(value)
                Else
                    If value Is Nothing Then
                        If _lettercampaign_ IsNot Nothing Then
                            _lettercampaign_.UnsetRelatedEntity(Me, "Letterschedule")
                        End If
                    Else
                        value.SetRelatedEntity(Me, "Letterschedule")
                    End If
                End If
            End Set
        End Property

        ''' <summary>
        ''' Same pattern as Lettercampaign_: direct sync while deserializing, otherwise delegated to
        ''' the template, and a Nothing assignment with no template set is ignored.
        ''' </summary>
        <Browsable(False)> _
         Public Overridable Property Template() As TemplateEntity
            Get
                Return _template
            End Get
            Set(ByVal value As TemplateEntity)
                If Me.IsDeserializing Then
                    SetupSyncTemplate(value)
                Else
                    If value Is Nothing Then
                        If _template IsNot Nothing Then
                            _template.UnsetRelatedEntity(Me, "Letterschedule")
                        End If
                    Else
                        value.SetRelatedEntity(Me, "Letterschedule")
                    End If
                End If
            End Set
        End Property

        ''' <summary>
        ''' Passes through to the template's Name. Without a template, the getter returns the String
        ''' type default and the setter ignores the value.
        ''' </summary>
        Public Overridable Property TemplateName() As System.String
            Get
                If _template Is Nothing Then
                    Return CType(AlneLio.RealEstate.Data.HelperClasses.TypeDefaultValue.GetDefaultValue(GetType(System.String)), String)
                Else
                    Return _template.Name
                End If
            End Get
            Set(ByVal value As System.String)
                if _template IsNot Nothing Then
                    _template.Name = value
                End If
            End Set
        End Property

        <Xml.Serialization.XmlIgnore(),  _
         System.ComponentModel.Browsable(false)>  _
        Protected Overrides ReadOnly Property LLBLGenProIsInHierarchyOfType() As SD.LLBLGen.Pro.ORMSupportClasses.InheritanceHierarchyType
            Get
                Return  CType(SD.LLBLGen.Pro.ORMSupportClasses.InheritanceHierarchyType.None,SD.LLBLGen.Pro.ORMSupportClasses.InheritanceHierarchyType)
            End Get
        End Property

        <Xml.Serialization.XmlIgnore(),  _
         System.ComponentModel.Browsable(false)>  _
        Protected Overrides ReadOnly Property LLBLGenProIsSubType() As Boolean
            Get
                Return  False
            End Get
        End Property

        <System.ComponentModel.Browsable(false), XmlIgnore()>  _
        Public Overrides ReadOnly Property LLBLGenProEntityTypeValue As Integer
            Get
                Return CInt(39)
            End Get
        End Property

#End Region


        ''' <summary>
        ''' Member-name constants; each value matches a case label in SetRelatedEntityProperty and a
        ''' key in GetRelatedData.
        ''' </summary>
        Public NotInheritable Class MemberNames
            Public Shared ReadOnly Lettercampaign_ As String = "Lettercampaign_"
            Public Shared ReadOnly Template As String = "Template"
            Public Shared ReadOnly Letterrecipient As String = "Letterrecipient"
            Public Shared ReadOnly ContactCollectionViaLetterrecipient As String = "ContactCollectionViaLetterrecipient"
            Private Sub New()
                ' No instances required
            End Sub
        End Class
    End Class
End Namespace
