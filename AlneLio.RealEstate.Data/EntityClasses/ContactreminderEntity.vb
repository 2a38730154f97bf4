Imports System
Imports System.Collections
Imports System.Collections.Generic
Imports System.Collections.ObjectModel
Imports System.ComponentModel
Imports System.ComponentModel.Design
Imports System.Data
Imports System.Runtime.Serialization

Imports SD.LLBLGen.Pro.ORMSupportClasses
Imports System.Linq
Imports System.Xml.Serialization

Imports AlneLio.RealEstate.Data.FactoryClasses
Imports AlneLio.RealEstate.Data.HelperClasses
Imports AlneLio.RealEstate.Data.RelationClasses

Namespace EntityClasses
    ''' <summary> 
    ''' Entity class which represents the entity 'Contactreminder'.<br/><br/>
    ''' </summary>
    <Serializable()> _
    Public Class ContactreminderEntity
        Inherits CommonEntityBase
#Region "Class Property Declarations"

#End Region

#Region "Private Members"

        ' __LLBLGENPRO_USER_CODE_REGION_START PrivateMembers
        ' __LLBLGENPRO_USER_CODE_REGION_END
        Private WithEvents _contact_ As ContactEntity
        Private WithEvents _reminder_ As ReminderEntity
        Private Shared _customProperties As Dictionary(Of String, String)
        Private Shared _fieldsCustomProperties As Dictionary(Of String, Dictionary(Of String, String))

#End Region

#Region "CustomProperty hashtable setup"
        ' __LLBLGENPRO_USER_CODE_REGION_START CustomPropertyHashtable

        ' __LLBLGENPRO_USER_CODE_REGION_END
        ''' <summary>Initializes the hashtables for the entity type and entity field custom properties.</summary>
        Private Shared Sub SetupCustomPropertyHashtables()
            ' Both dictionaries are built once per type in the shared constructor and shared by
            ' all instances. Calling this again would replace them with empty ones.
            _customProperties = New Dictionary(Of String, String)
            _fieldsCustomProperties = New Dictionary(Of String, Dictionary(Of String, String))
            Dim fieldHashtable As Dictionary(Of String, String) = Nothing
            fieldHashtable = New Dictionary(Of String, String)()
            ' There is one empty dictionary per field, keyed by the property name. Add throws on a
            ' duplicate key, so each field name may appear only once.
            _fieldsCustomProperties.Add("Reminder", fieldHashtable)
            fieldHashtable = New Dictionary(Of String, String)()
            _fieldsCustomProperties.Add("Contact", fieldHashtable)
            fieldHashtable = New Dictionary(Of String, String)()
            _fieldsCustomProperties.Add("Updatetimestamp", fieldHashtable)
            fieldHashtable = New Dictionary(Of String, String)()
            _fieldsCustomProperties.Add("Createtimestamp", fieldHashtable)
        End Sub

#End Region
#Region "Constructors"

        ''' <summary>Static CTor for setting up custom property hashtables. Is executed before the first instance of this entity class or derived classes is constructed.</summary>
        Shared Sub New()
            ' This runs before the first instance is created, so CustomProperties and
            ' FieldsCustomProperties are never Nothing when an instance reads them.
            SetupCustomPropertyHashtables()
        End Sub

        ''' <summary>CTor</summary>
        Public Sub New()
            MyBase.New("ContactreminderEntity")

            ' InitClassEmpty marks the entity as new, so this constructor stamps Createtimestamp.
            InitClassEmpty(Nothing, CreateFields())
        End Sub

        ''' <summary>CTor</summary>
        ''' <remarks>For framework usage.</remarks>
        Public Sub New(ByVal fields As IEntityFields2)
            MyBase.New("ContactreminderEntity")
            ' The framework constructor sets the name again before using the fields it is given.
            ' Those fields may not be in the New state, so no timestamp is set for them.
            Me.SetName("ContactreminderEntity")
            InitClassEmpty(Nothing, fields)
        End Sub

        ''' <summary>CTor</summary>
        ''' <param name="validator">The custom validator object for this ContactreminderEntity</param>
        Public Sub New(ByVal validator As IValidator)
            MyBase.New("ContactreminderEntity")

            InitClassEmpty(validator, CreateFields())
        End Sub

        ''' <summary>CTor</summary>
        ''' <param name="reminder">PK value for Contactreminder which data should be fetched into this Contactreminder object</param>
        ''' <param name="contact">PK value for Contactreminder which data should be fetched into this Contactreminder object</param>
        Public Sub New(ByVal reminder As System.String, ByVal contact As System.String)
            MyBase.New("ContactreminderEntity")

            ' The key values are assigned only after initialization, so they go through the normal
            ' SetValue path. At that point no related entity is attached, so no desync is needed.
            InitClassEmpty(Nothing, CreateFields())
            Me.Reminder = reminder
            Me.Contact = contact
        End Sub

        ''' <summary>CTor</summary>
        ''' <param name="reminder">PK value for Contactreminder which data should be fetched into this Contactreminder object</param>
        ''' <param name="contact">PK value for Contactreminder which data should be fetched into this Contactreminder object</param>
        ''' <param name="validator">The custom validator object for this ContactreminderEntity</param>
        Public Sub New(ByVal reminder As System.String, ByVal contact As System.String, ByVal validator As IValidator)
            MyBase.New("ContactreminderEntity")

            ' The validator is stored before the key values are set, so it already applies to
            ' those assignments.
            InitClassEmpty(validator, CreateFields())
            Me.Reminder = reminder
            Me.Contact = contact
        End Sub

        ''' <summary>Private CTor for deserialization</summary>
        <EditorBrowsable(EditorBrowsableState.Never)> _
        Protected Sub New(ByVal info As SerializationInfo, ByVal context As StreamingContext)
            MyBase.New(info, context)

            ' Related entities are read back only when serialization is not in Fast mode, matching
            ' GetObjectData, which writes them only in that mode. In Fast mode this block is
            ' skipped and both members stay Nothing.
            If (SerializationHelper.Optimization <> SerializationOptimization.Fast) Then
                ' The key "_contact_" must match the name GetObjectData writes. Event handlers are
                ' not serialized, so the AfterSave handler is attached again here, and only when
                ' an entity was actually stored.
                _contact_ = CType(info.GetValue("_contact_", GetType(ContactEntity)), ContactEntity)
                If (Not _contact_ Is Nothing) Then
                    AddHandler _contact_.AfterSave, AddressOf OnEntityAfterSave
                End If
                ' The key "_reminder_" must match GetObjectData for the same reason. A Nothing
                ' value, which is what a deleted entity writes, leaves the handler unattached.
                _reminder_ = CType(info.GetValue("_reminder_", GetType(ReminderEntity)), ReminderEntity)
                If (Not _reminder_ Is Nothing) Then
                    AddHandler _reminder_.AfterSave, AddressOf OnEntityAfterSave
                End If
                ' __LLBLGENPRO_USER_CODE_REGION_START DeserializationConstructor

                ' __LLBLGENPRO_USER_CODE_REGION_END
                Me.FixupDeserialization(FieldInfoProviderSingleton.GetInstance())
            End If
        End Sub


#End Region

#Region "Private/Protected methods"


        ''' <summary>Performs the desync setup when a FK field value is changed. This is used for a self-join for example, where the value of the field used for the relation to the parent is changed, so the related parent should now change as well.</summary>
        ''' <param name="fieldIndex">Index of the field which was changed</param>
        ''' <remarks>Gets called from a setter of a field mapped onto a property which is a foreign key field.</remarks>
        Protected Overrides Sub PerformDesyncSetupFKFieldChange(fieldIndex As Integer)
            ' A direct change to an FK field detaches the matching related entity, because it no
            ' longer matches the new key value. resetFKFields is False so the value just assigned
            ' is kept. signalRelatedEntity is True so the old related entity drops its reference
            ' to this one.
            Select Case fieldIndex
                Case CInt(ContactreminderFieldIndex.Reminder)
                    DesetupSyncReminder_(True, False)
                    Exit Select
                Case CInt(ContactreminderFieldIndex.Contact)
                    DesetupSyncContact_(True, False)
                    Exit Select
                ' Fields that are not foreign keys, such as the timestamps, are handled by the
                ' base class.
                Case Else
                    MyBase.PerformDesyncSetupFKFieldChange(fieldIndex)

            End Select
        End Sub

#Region "Class Property Declarations"
        ' __LLBLGENPRO_USER_CODE_REGION_START CustomEntityCode
        ' __LLBLGENPRO_USER_CODE_REGION_END

#End Region


        ''' <summary>Sets the related entity property to the passed entity, which modifies the passed entity, not this entity.</summary>
        ''' <param name="propertyName">Name of the property to set the related entity to</param>
        ''' <param name="entity">Entity to set as an related entity</param>
        ''' <remarks>Used by prefetch path logic.</remarks>
        <EditorBrowsable(EditorBrowsableState.Never)> _
        Public Overrides Sub SetRelatedEntityProperty(ByVal propertyName As String, ByVal entity As IEntity2)
            Select Case propertyName
                Case "Contact_"
                    ' This is used for prefetch results. It goes through the public setter, so the
                    ' normal sync path runs and unknown names are ignored.
                    Me.Contact_ = CType(entity, ContactEntity)
                Case "Reminder_"
                    Me.Reminder_ = CType(entity, ReminderEntity)
                Case Else
                    Exit Select
            End Select
        End Sub

        ''' <param name="propertyName">The name of the foreign key property</param>
        ''' <remarks>Propertyname can be obtained via the MemberName class which is nested in each entity class.</remarks>
        <EditorBrowsable(EditorBrowsableState.Never)> _
        Protected Overrides Function CheckOneWayRelations(ByVal propertyName As String) As Boolean
            ' numberOfOneWayRelations is never incremented, so both branches return exactly what the base class
            ' returns.
            Dim numberOfOneWayRelations As Integer = 0
            Select Case propertyName
                Case Nothing
                    ' A Nothing property name means all one-way relations. This entity adds none
                    ' of its own.
                    Return numberOfOneWayRelations > 0 Or MyBase.CheckOneWayRelations(Nothing)
                Case Else
                    Return MyBase.CheckOneWayRelations(propertyName)
            End Select
        End Function

        ''' <summary>Sets the related entity property to the passed entity, which sets this entity in the actual property of the passed related entity</summary>
        ''' <param name="relatedEntity">Entity to set as an related entity</param>
        ''' <param name="fieldName">Name of the field to set the relation for</param>
        <EditorBrowsable(EditorBrowsableState.Never)> _
        Public Overrides Sub SetRelatedEntity(ByVal relatedEntity As IEntity2, ByVal fieldName As String)
            Select Case fieldName
                Case "Contact_"
                    ' The setup detaches any previous contact before attaching relatedEntity. The
                    ' notification is raised only after the sync is in place.
                    SetupSyncContact_(relatedEntity)
                    OnRelatedEntitySet(relatedEntity, fieldName)
                Case "Reminder_"
                    SetupSyncReminder_(relatedEntity)
                    OnRelatedEntitySet(relatedEntity, fieldName)
                Case Else
                    ' Unknown field names are ignored without error, here and in the matching
                    ' methods.
                    Exit Select
            End Select
        End Sub

        ''' <summary>Unsets the related entity of the referenced entity, if possible. Unsets it to null.</summary>
        ''' <param name="relatedEntity">Entity to unset as an related entity</param>
        ''' <param name="fieldName">Name of the field to unset the relation for</param>
        <EditorBrowsable(EditorBrowsableState.Never)> _
        Public Overrides Sub UnsetRelatedEntity(ByVal relatedEntity As IEntity2, ByVal fieldName As String, ByVal signalRelatedEntityManyToOne As Boolean)
            Select Case fieldName
                Case "Contact_"
                    ' The related entity started this unset, so it is not signalled back, which
                    ' would recurse. The FK field is reset so it no longer points at the removed
                    ' contact.
                    DesetupSyncContact_(False, True)
                    OnRelatedEntityUnset(relatedEntity, fieldName)
                Case "Reminder_"
                    ' This follows the same rule as the contact: no signal back, and the Reminder
                    ' FK field is reset.
                    DesetupSyncReminder_(False, True)
                    OnRelatedEntityUnset(relatedEntity, fieldName)
                Case Else
                    Exit Select
            End Select
        End Sub

        ''' <summary>Gets a list of all entities referenced by this entity, e.g., the entities of which this entity is a subtype of. </summary>
        ''' <remarks>Used by GUI databinding</remarks>
        Public Overrides Function GetDependingRelatedEntities() As System.Collections.Generic.List(Of SD.LLBLGen.Pro.ORMSupportClasses.IEntity2)
            ' This entity has no subtype or supertype, so nothing is listed here.
            Dim toReturn As New List(Of IEntity2)()
            Return toReturn
        End Function

        ''' <summary>Gets an array of all entities depending on this entity, e.g. the entities of which they are a subtype themselves</summary>
        ''' <remarks>Used by GUI databinding</remarks>
        Public Overrides Function GetDependentRelatedEntities() As System.Collections.Generic.List(Of SD.LLBLGen.Pro.ORMSupportClasses.IEntity2)
            Dim toReturn As New List(Of IEntity2)()
            ' Contact and reminder are the entities this row refers to, so they must be saved
            ' before it. Each is listed only when it is set.
            If (Not _contact_ Is Nothing) Then
                toReturn.Add(_contact_)
            End If
            If (Not _reminder_ Is Nothing) Then
                toReturn.Add(_reminder_)
            End If
            Return toReturn
        End Function

        ''' <summary>Gets an array of all related collections</summary>
        ''' <remarks>Used by GUI databinding</remarks>
        Public Overrides Function GetMemberEntityCollections() As System.Collections.Generic.List(Of SD.LLBLGen.Pro.ORMSupportClasses.IEntityCollection2)
            ' This entity holds no related collections. It has only the two single references.
            Dim toReturn As New List(Of IEntityCollection2)()
            Return toReturn
        End Function

#Region "Custom Property Hashtable Setup"
        ''' <summary>ISerializable member. Does custom serialization so event handlers do not get serialized. Serializes members of this entity class and uses the base class' implementation to serialize the rest.</summary>
        Public Overrides Sub GetObjectData(ByVal info As System.Runtime.Serialization.SerializationInfo, ByVal context As System.Runtime.Serialization.StreamingContext)
            ' __LLBLGENPRO_USER_CODE_REGION_START GetObjectInfo
            ' __LLBLGENPRO_USER_CODE_REGION_END
            If SerializationHelper.Optimization <> SerializationOptimization.Fast Then
                Dim entity As IEntity2
                Dim collection As IEntityCollection2 = Nothing
                entity = Nothing
                entity = Nothing
                ' An entity marked for deletion writes Nothing for its related entities, so they
                ' do not travel with it. The key is still added, because the deserialization
                ' constructor reads it unconditionally.
                If Not Me.MarkedForDeletion Then
                    entity = _contact_
                End If
                info.AddValue("_contact_", entity)
                entity = Nothing
                If Not Me.MarkedForDeletion Then
                    entity = _reminder_
                End If
                info.AddValue("_reminder_", entity)
            End If


            ' The base class serializes the fields and remaining state, whichever optimization
            ' mode is active.
            MyBase.GetObjectData(info, context)
        End Sub

#End Region


        ''' <summary>Returns true if the original value for the field indicated through the passed field index passed was null</summary>
        Public Function TestOriginalFieldValueForNull(ByVal fieldIndex As ContactreminderFieldIndex) As Boolean
            ' This reads the stored field value's null state. The method below reads the current
            ' value, which may have been changed since the fetch.
            Return Me.Fields(CInt(fieldIndex)).IsNull
        End Function

        ''' <summary>Returns true if the current value for the field indicated through the passed field index passed was null</summary>
        Public Function TestCurrentFieldValueForNull(ByVal fieldIndex As ContactreminderFieldIndex) As Boolean
            Return Me.CheckIfCurrentFieldValueIsNull(CInt(fieldIndex))
        End Function

        ''' <summary>Returns all related entities of this entity in a list. This method won't return related entities of this entity's subtype, use the overload without parameter instead. </summary>
        Public Overrides Function GetAllRelations() As List(Of IEntityRelation)
            Return New ContactreminderRelations().GetAllRelations()
        End Function

        ''' <summary>Creates a new IRelationPredicateBucket object which contains the predicate expression and relation collection to fetch the related entity of type 'Contact_' to this entity.</summary>
        ''' <returns></returns>
        Public Overridable Function GetRelationInfoContact_() As IRelationPredicateBucket
            Dim bucket As IRelationPredicateBucket = New RelationPredicateBucket()
            ' The predicate compares Contactid with the current FK value, so a changed Contact
            ' field fetches the new contact, not the one held in _contact_.
            bucket.PredicateExpression.Add(New FieldCompareValuePredicate(ContactFields.Contactid, Nothing, ComparisonOperator.Equal, Me.Contact))
            Return bucket
        End Function

        ''' <summary>Creates a new IRelationPredicateBucket object which contains the predicate expression and relation collection to fetch the related entity of type 'Reminder_' to this entity.</summary>
        ''' <returns></returns>
        Public Overridable Function GetRelationInfoReminder_() As IRelationPredicateBucket
            Dim bucket As IRelationPredicateBucket = New RelationPredicateBucket()
            ' This matches Reminderid against the current value of the Reminder FK field.
            bucket.PredicateExpression.Add(New FieldCompareValuePredicate(ReminderFields.Reminderid, Nothing, ComparisonOperator.Equal, Me.Reminder))
            Return bucket
        End Function


        ''' <summary>Creates new fields collection for this entity.</summary>
        Protected Overridable Function CreateFields() As IEntityFields2
            Return EntityFieldsFactory.CreateEntityFieldsObject(AlneLio.RealEstate.Data.EntityType.ContactreminderEntity)
        End Function

        ''' <summary>Creates new EntityFactory for this entity.</summary>
        Protected Overrides Function CreateEntityFactory() As IEntityFactory2
            Return CType(EntityFactoryCache2.GetEntityFactory(GetType(ContactreminderEntityFactory)), IEntityFactory2)
        End Function

        ''' <summary>Adds this entity's sub-types to the collectionsQueue, so these collections will be processed as well in all operations which recursively traverse sub-type related elements. </summary>
        ''' <param name="collectionsQueue">Queue to enqueue collections into which are uninitialized but are to be fetched or refetched.</param>
        Protected Overrides Sub AddToMemberEntityCollectionsQueue(collectionsQueue As System.Collections.Generic.Queue(Of SD.LLBLGen.Pro.ORMSupportClasses.IEntityCollection2))
            MyBase.AddToMemberEntityCollectionsQueue(collectionsQueue)
        End Sub

        ''' <summary>Will try to get sub-types of this entity from the collectionsQueue, in the hopes sub-type collections are in the queue. </summary>
        ''' <param name="collectionsQueue">Queue to enqueue collections into which are uninitialized but are to be fetched or refetched.</param>
        Protected Overrides Sub GetFromMemberEntityCollectionsQueue(collectionsQueue As Queue(Of IEntityCollection2))
            MyBase.GetFromMemberEntityCollectionsQueue(collectionsQueue)
        End Sub

        ''' <summary>Creates the queue and adds itself to the queue and lets the base implementation do the rest of the work.</summary>
        Protected Overrides Function HasPopulatedMemberEntityCollections() As Boolean
            Return MyBase.HasPopulatedMemberEntityCollections()
        End Function
        ''' <summary>Creates the collectionsQueue and requiredQueue containers (.Clear()'s them if not empty) and calls the L2L method 
        ''' of the base class. </summary>
        ''' <param name="collectionsQueue">Queue to enqueue collections into which are uninitialized but are to be fetched or refetched.</param>
        ''' <param name="requiredQueue">Queue to enqueue bools which indicate whether the collections have to be fetched or refetched (true), or omitted (false)</param>
        Protected Overrides Sub CreateMemberEntityCollectionsQueue(collectionsQueue As Queue(Of IEntityCollection2), requiredQueue As Queue(Of Boolean))
            MyBase.CreateMemberEntityCollectionsQueue(collectionsQueue, requiredQueue)
        End Sub

        ''' <summary>Creates the provider of the default values for the field types.</summary>
        Protected Overrides Function CreateTypeDefaultValueProvider() As ITypeDefaultValue
            Return New AlneLio.RealEstate.Data.HelperClasses.TypeDefaultValue()
        End Function

        Public Overrides Function GetRelatedData() As System.Collections.Generic.Dictionary(Of String, Object)
            Dim toReturn As New Dictionary(Of String, Object)()
            ' Both keys are always present, even when the related entity is Nothing.
            toReturn.Add("Contact_", _contact_)
            toReturn.Add("Reminder_", _reminder_)
            Return toReturn
        End Function

        ''' <summary>Adds the internals to the context passed</summary>
        Protected Overrides Sub AddInternalsToContext()
            ' The active context is passed on only to related entities that are set, so they join
            ' the same context as this entity.
            If Not _contact_ Is Nothing Then
                _contact_.ActiveContext = Me.ActiveContext
            End If
            If Not _reminder_ Is Nothing Then
                _reminder_.ActiveContext = Me.ActiveContext
            End If
        End Sub


        ''' <summary>Initializes the class members</summary>
        Protected Overridable Sub InitClassMembers()
            _contact_ = Nothing
            _reminder_ = Nothing


            ' Injection runs after the related members are cleared and before
            ' OnInitClassMembersComplete, so injected services can be used by completion handlers.
            PerformDependencyInjection()

            ' __LLBLGENPRO_USER_CODE_REGION_START InitClassMembers
            ' __LLBLGENPRO_USER_CODE_REGION_END

            OnInitClassMembersComplete()
        End Sub

        ''' <summary>Removes the sync logic for member _contact_</summary>
        ''' <param name="signalRelatedEntity">If set to true, it will call the related entity's UnsetRelatedEntity method</param>
        ''' <param name="resetFKFields">if set to true it will also reset the FK fields pointing to the related entity</param>
        Private Sub DesetupSyncContact_(ByVal signalRelatedEntity As Boolean, ByVal resetFKFields As Boolean)
            ' The FK field list holds only the Contact field index, so only that column is reset
            ' when resetFKFields is True. _contact_ is cleared afterwards, whatever the base call
            ' does.
            MyBase.PerformDesetupSyncRelatedEntity(_contact_, AddressOf OnContact_PropertyChanged, "Contact_", ContactreminderEntity.Relations.ContactEntityUsingContact, True, signalRelatedEntity, "Contactreminder", resetFKFields, New Integer() {CInt(ContactreminderFieldIndex.Contact)})
            _contact_ = Nothing
        End Sub

        ''' <summary>Setup the sync logic for member _contact_</summary>
        ''' <param name="relatedEntity">Instance to set as the related entity of type entityType</param>
        Private Sub SetupSyncContact_(ByVal relatedEntity As IEntity2)
            ' The old entity is detached first, with a signal to it and a reset of the FK field,
            ' so this entity never stays registered with two contacts. Setting the same instance
            ' again leaves the existing sync in place.
            If Not _contact_ Is relatedEntity Then
                DesetupSyncContact_(True, True)
                _contact_ = CType(relatedEntity, ContactEntity)
                ' Sync is registered under the name "Contact_". That name must match the case labels
                ' in SetRelatedEntity, UnsetRelatedEntity and SetRelatedEntityProperty, and
                ' MemberNames.Contact_.
                MyBase.PerformSetupSyncRelatedEntity(_contact_, AddressOf OnContact_PropertyChanged, "Contact_", ContactreminderEntity.Relations.ContactEntityUsingContact, True, New String() {})
            End If
        End Sub

        ''' <summary>Handles property change events of properties in a related entity.</summary>
        ''' <param name="sender"></param>
        ''' <param name="e"></param>
        Private Sub OnContact_PropertyChanged(ByVal sender As Object, ByVal e As PropertyChangedEventArgs)
            Select Case e.PropertyName
                Case Else
            End Select
        End Sub

        ''' <summary>Removes the sync logic for member _reminder_</summary>
        ''' <param name="signalRelatedEntity">If set to true, it will call the related entity's UnsetRelatedEntity method</param>
        ''' <param name="resetFKFields">if set to true it will also reset the FK fields pointing to the related entity</param>
        Private Sub DesetupSyncReminder_(ByVal signalRelatedEntity As Boolean, ByVal resetFKFields As Boolean)
            ' Only the Reminder field index is reset here. _reminder_ is cleared after the base
            ' call.
            MyBase.PerformDesetupSyncRelatedEntity(_reminder_, AddressOf OnReminder_PropertyChanged, "Reminder_", ContactreminderEntity.Relations.ReminderEntityUsingReminder, True, signalRelatedEntity, "Contactreminder", resetFKFields, New Integer() {CInt(ContactreminderFieldIndex.Reminder)})
            _reminder_ = Nothing
        End Sub

        ''' <summary>Setup the sync logic for member _reminder_</summary>
        ''' <param name="relatedEntity">Instance to set as the related entity of type entityType</param>
        Private Sub SetupSyncReminder_(ByVal relatedEntity As IEntity2)
            ' The old reminder is detached and the FK field reset before the new one is stored,
            ' the same way as for the contact.
            If Not _reminder_ Is relatedEntity Then
                DesetupSyncReminder_(True, True)
                _reminder_ = CType(relatedEntity, ReminderEntity)
                MyBase.PerformSetupSyncRelatedEntity(_reminder_, AddressOf OnReminder_PropertyChanged, "Reminder_", ContactreminderEntity.Relations.ReminderEntityUsingReminder, True, New String() {})
            End If
        End Sub

        ''' <summary>Handles property change events of properties in a related entity.</summary>
        ''' <param name="sender"></param>
        ''' <param name="e"></param>
        Private Sub OnReminder_PropertyChanged(ByVal sender As Object, ByVal e As PropertyChangedEventArgs)
            Select Case e.PropertyName
                Case Else
            End Select
        End Sub

        ''' <summary>
        ''' Initializes the class by using the passed in validator (if not null). Automatically called from the Create method of ContactreminderEntity if the validator argument is not null.
        ''' </summary>
        ''' <param name="validator">The validator to use for this entity</param>
        ''' <param name="fields">Fields to initialize the entity with. Can be empty but can't be null.</param>
        Protected Overridable Sub InitClassEmpty(ByVal validator As IValidator, ByVal fields As IEntityFields2)
            ' Fields must be assigned before InitClassMembers and the timestamp below, because
            ' both read or write through Me.Fields. A null fields argument is not allowed.
            OnInitializing()
            Me.Fields = fields
            Me.IsNew = True
            Me.Validator = validator

            ' Related members are reset to Nothing on every initialization, before dependency
            ' injection and the user code region run.
            InitClassMembers()

            ' Createtimestamp is stamped only while the fields are in the New state. Fields handed
            ' in by the framework in another state keep their stored value. DateTime.Now is local
            ' time, not UTC.
            If Me.Fields.State = EntityState.New Then
                Me.Createtimestamp = DateTime.Now
            End If

            OnInitialized()
        End Sub

#End Region

#Region "Class Related Properties"

        ''' <summary>Represents the relationfactory to retrieve the relations which are defined in the RelationClasses namespace.</summary>
        Public Shared ReadOnly Property Relations() As ContactreminderRelations
            Get
                ' A new relations object is created on every access. Callers get their own
                ' instance.
                Return New ContactreminderRelations()
            End Get
        End Property



        ''' <summary>Returns the hashtable with the custom properties for this entity-type. Needed for SilverLight databinding</summary>
        Public Shared ReadOnly Property CustomProperties As Dictionary(Of String, String)
            Get
                Return _customProperties
            End Get
        End Property

        ''' <summary>Returns the prefetch path element which will retrieve the related entities of type 'ContactEntity'. This related entity is accessible through the property 'Contact_' </summary>
        Public Shared ReadOnly Property PrefetchPathContact_() As IPrefetchPathElement2
            Get
                ' A new element is created on each access, so callers can add filters or sub-paths
                ' without affecting others. The relation is many-to-one: one contact for each
                ' Contactreminder row.
                Return New PrefetchPathElement2(New EntityCollection(EntityFactoryCache2.GetEntityFactory(GetType(ContactEntityFactory))), ContactreminderEntity.Relations.ContactEntityUsingContact, CInt(AlneLio.RealEstate.Data.EntityType.ContactreminderEntity), CInt(AlneLio.RealEstate.Data.EntityType.ContactEntity), 0, Nothing, Nothing, Nothing, Nothing, "Contact_", SD.LLBLGen.Pro.ORMSupportClasses.RelationType.ManyToOne)
            End Get
        End Property

        ''' <summary>Returns the prefetch path element which will retrieve the related entities of type 'ReminderEntity'. This related entity is accessible through the property 'Reminder_' </summary>
        Public Shared ReadOnly Property PrefetchPathReminder_() As IPrefetchPathElement2
            Get
                ' The same applies here: a new many-to-one element is returned each time, and it
                ' fills Reminder_.
                Return New PrefetchPathElement2(New EntityCollection(EntityFactoryCache2.GetEntityFactory(GetType(ReminderEntityFactory))), ContactreminderEntity.Relations.ReminderEntityUsingReminder, CInt(AlneLio.RealEstate.Data.EntityType.ContactreminderEntity), CInt(AlneLio.RealEstate.Data.EntityType.ReminderEntity), 0, Nothing, Nothing, Nothing, Nothing, "Reminder_", SD.LLBLGen.Pro.ORMSupportClasses.RelationType.ManyToOne)
            End Get
        End Property

        ''' <summary>Returns the hashtable with custom properties for this entity-instance. Needed for SilverLight databinding. </summary>
        <Browsable(False), XmlIgnore()> _
        Public Overrides ReadOnly Property CustomPropertiesOfType As Dictionary(Of String, String)
            Get
                Return ContactreminderEntity.CustomProperties
            End Get
        End Property

        ''' <summary>Returns the hashtable with the field custom properties for this entity-type. Needed for SilverLight databinding</summary>
        Public Shared ReadOnly Property FieldsCustomProperties() As Dictionary(Of String, Dictionary(Of String, String))
            Get
                Return _fieldsCustomProperties
            End Get
        End Property

        ''' <summary>Returns the hashtable with the fieldcustom properties for this entity-instance. Needed for SilverLight databinding</summary>
        <Browsable(False), XmlIgnore()> _
        Public Overrides ReadOnly Property FieldsCustomPropertiesOfType() As Dictionary(Of String, Dictionary(Of String, String))
            Get
                Return ContactreminderEntity.FieldsCustomProperties
            End Get
        End Property

        ''' <summary>The Reminder property of the Entity Contactreminder<br/><br/></summary>
        ''' <remarks>Mapped on  table field: "Contactreminder"."Reminder". Character string.</remarks>
        ''' <remarks>In an inheritance hierarchy this field is mapped on. Table: "Contactreminder" as: 'Contactreminder'. Character string.</remarks>
        Public Overridable Property Reminder() As System.String
            Get
                ' The key fields are strings, and together Reminder and Contact make up the
                ' primary key, as the two-key constructors show.
                Return CStr(Me.GetValue(CInt(ContactreminderFieldIndex.Reminder), True))
            End Get
            Set
                Me.SetValue(CInt(ContactreminderFieldIndex.Reminder), Value)
            End Set
        End Property

        ''' <summary>The Contact property of the Entity Contactreminder<br/><br/></summary>
        ''' <remarks>Mapped on  table field: "Contactreminder"."Contact". Character string.</remarks>
        ''' <remarks>In an inheritance hierarchy this field is mapped on. Table: "Contactreminder" as: 'Contactreminder'. Character string.</remarks>
        Public Overridable Property Contact() As System.String
            Get
                Return CStr(Me.GetValue(CInt(ContactreminderFieldIndex.Contact), True))
            End Get
            Set
                Me.SetValue(CInt(ContactreminderFieldIndex.Contact), Value)
            End Set
        End Property

        ''' <summary>The Updatetimestamp property of the Entity Contactreminder<br/><br/></summary>
        ''' <remarks>Mapped on  table field: "Contactreminder"."UPDATETIMESTAMP". Timestamp.</remarks>
        ''' <remarks>In an inheritance hierarchy this field is mapped on. Table: "Contactreminder" as: 'Contactreminder'. Timestamp.</remarks>
        Public Overridable Property Updatetimestamp() As System.DateTime
            Get
                ' CDate turns the boxed value into a DateTime. The value comes from GetValue with
                ' True, so a null field gives whatever that call returns for null.
                Return CDate(Me.GetValue(CInt(ContactreminderFieldIndex.Updatetimestamp), True))
            End Get
            Set
                Me.SetValue(CInt(ContactreminderFieldIndex.Updatetimestamp), Value)
            End Set
        End Property

        ''' <summary>The Createtimestamp property of the Entity Contactreminder<br/><br/></summary>
        ''' <remarks>Mapped on  table field: "Contactreminder"."CREATETIMESTAMP". Timestamp.</remarks>
        ''' <remarks>In an inheritance hierarchy this field is mapped on. Table: "Contactreminder" as: 'Contactreminder'. Timestamp.</remarks>
        Public Overridable Property Createtimestamp() As System.DateTime
            Get
                Return CDate(Me.GetValue(CInt(ContactreminderFieldIndex.Createtimestamp), True))
            End Get
            Set
                Me.SetValue(CInt(ContactreminderFieldIndex.Createtimestamp), Value)
            End Set
        End Property

        ''' <summary>Gets / sets related entity of type 'ContactEntity' which has to be set using a fetch action earlier. If no related entity is set for this property, Nothing is returned.<br/><br/></summary>
        <Browsable(False)> _
        Public Overridable Property Contact_() As ContactEntity
            Get
                Return _contact_
            End Get
            Set
                ' During deserialization the value is attached directly, without calling into the
                ' related entity, whose state may still be incomplete.
                If Me.IsDeserializing Then
                    SetupSyncContact_(value)
                Else
                    ' Assigning Nothing when no contact is set does nothing. Otherwise the related
                    ' entity performs the unset under the name "Contactreminder".
                    If value Is Nothing Then
                        If _contact_ IsNot Nothing Then
                            _contact_.UnsetRelatedEntity(Me, "Contactreminder")
                        End If
                    Else
                        ' A non-null assignment goes through the related entity's SetRelatedEntity
                        ' with the name "Contactreminder". _contact_ is not assigned in this
                        ' setter.
                        value.SetRelatedEntity(Me, "Contactreminder")
                    End If
                End If
            End Set
        End Property

        ''' <summary>Gets / sets related entity of type 'ReminderEntity' which has to be set using a fetch action earlier. If no related entity is set for this property, Nothing is returned.<br/><br/></summary>
        <Browsable(False)> _
        Public Overridable Property Reminder_() As ReminderEntity
            Get
                Return _reminder_
            End Get
            Set
                ' During deserialization the reminder is attached directly, the same way as in
                ' Contact_.
                If Me.IsDeserializing Then
                    SetupSyncReminder_(value)
                Else
                    ' Assigning Nothing when no reminder is set does nothing. Otherwise the
                    ' current reminder performs the unset.
                    If value Is Nothing Then
                        If _reminder_ IsNot Nothing Then
                            _reminder_.UnsetRelatedEntity(Me, "Contactreminder")
                        End If
                    Else
                        ' The assignment is routed through the reminder entity, not stored here.
                        value.SetRelatedEntity(Me, "Contactreminder")
                    End If
                End If
            End Set
        End Property

        ''' <summary>Returns None as this entity is not part of an inheritance hierarchy</summary>
        <Browsable(False), XmlIgnore()> _
        Protected Overrides ReadOnly Property LLBLGenProIsInHierarchyOfType As SD.LLBLGen.Pro.ORMSupportClasses.InheritanceHierarchyType
            Get
                Return InheritanceHierarchyType.None
            End Get
        End Property

        ''' <summary>Returns false as this entity is not a subtype of any entity in the inheritance hierarchy</summary>
        <Browsable(False), XmlIgnore()> _
        Protected Overrides ReadOnly Property LLBLGenProIsSubType As Boolean
            Get
                Return False
            End Get
        End Property

        ''' <summary>Gets the EntityType enum value of this entity. Is used for entity-type specific processing</summary>
        <Browsable(False), XmlIgnore()> _
        Public Overrides ReadOnly Property LLBLGenProEntityTypeValue() As Integer
            Get
                Return CInt(AlneLio.RealEstate.Data.EntityType.ContactreminderEntity)
            End Get
        End Property

#End Region

#Region "Custom Entity Property Declarations"

#End Region

#Region "Included Code"

#End Region

        ''' <summary>Names of the related entity members of this entity.</summary>
        Public NotInheritable Class MemberNames
            ''' <summary>
            ''' These strings must equal the case labels used in SetRelatedEntityProperty,
            ''' SetRelatedEntity and UnsetRelatedEntity, or the calls are silently ignored.
            ''' </summary>
            Public Shared ReadOnly Contact_ As String = "Contact_"
            Public Shared ReadOnly Reminder_ As String = "Reminder_"

            ''' <summary>
            ''' The private constructor keeps this holder of constants from being created.
            ''' </summary>
            Private Sub New()
            End Sub
        End Class

    End Class

End Namespace
