Imports AlneLio.RealEstate.Data.HelperClasses
Imports System
Imports System.Collections
Imports System.Collections.Generic
Imports System.ComponentModel
Imports System.Runtime.Serialization
Imports System.Xml.Serialization
Imports SD.LLBLGen.Pro.ORMSupportClasses

Namespace EntityClasses

    ''' <summary>Entity class which represents the entity 'Calllog'.<br/><br/></summary>
    <Serializable(), _
    System.Diagnostics.CodeAnalysis.SuppressMessage("Microsoft.Design", "CA1053:StaticHolderTypesShouldNotHaveConstructors")> _
    Public Class CalllogEntity
        Inherits CommonEntityBase


#Region "Class Member Declarations"
        Private WithEvents _contact As ContactEntity
        Private WithEvents _lien__ As LienEntity
        Private Shared _customProperties As Dictionary(Of String, String)
        Private Shared _fieldsCustomProperties As Dictionary(Of String, Dictionary(Of String, String))
#End Region

        ''' <summary>
        ''' The per-type custom property tables are built once, before any instance exists. The
        ''' shared properties below return these same dictionary instances to every caller.
        ''' </summary>
        Shared Sub New()
            SetupCustomPropertyHashtables()
        End Sub


        Public Sub New()

            ' This is the same as passing no validator. The fields come from CreateFields.
            Call Me.New(CType(Nothing, IValidator))
        End Sub


        Public Sub New(ByVal fields As IEntityFields2)
            MyBase.New("CalllogEntity")

            Me.SetName("CalllogEntity")

            ' No validator is set, and the supplied fields object is used as given.
            Me.InitClassEmpty(Nothing, fields)
        End Sub


        Public Sub New(ByVal validator As IValidator)
            MyBase.New("CalllogEntity")

            Me.InitClassEmpty(validator, Me.CreateFields())
        End Sub


        Public Sub New(ByVal calllogid As System.String)
            Call Me.New(calllogid, CType(Nothing, IValidator))
        End Sub


        Public Sub New(ByVal calllogid As System.String, ByVal validator As IValidator)
            MyBase.New("CalllogEntity")

            Me.InitClassEmpty(validator, Me.CreateFields())
            ' This must run after InitClassEmpty, which has already stored a generated Guid. The
            ' supplied id replaces it; reversing the two lines would lose the caller's id.
            Me.Calllogid = calllogid
        End Sub


        <EditorBrowsable(EditorBrowsableState.Never)> _
        Protected Sub New(ByVal info As SerializationInfo, ByVal context As StreamingContext)
            MyBase.New(info, context)

            ' This must match the same test in GetObjectData. In Fast mode neither side writes nor
            ' reads the related entities, so the restored copy has no Contact or Lien__.
            If SerializationHelper.Optimization <> SerializationOptimization.Fast Then
                ' The key "_contact" must stay identical to the one written in GetObjectData.
                _contact = CType(info.GetValue("_contact", GetType(ContactEntity)), ContactEntity)
                If Not (Me._contact Is Nothing) Then
                    ' The base class after-save handler is hooked onto the restored contact here,
                    ' because the property setter and its sync setup are not used for this field.
                    AddHandler _contact.AfterSave, AddressOf OnEntityAfterSave
                End If
                ' The key "_lien__" must stay identical to the one written in GetObjectData.
                _lien__ = CType(info.GetValue("_lien__", GetType(LienEntity)), LienEntity)
                If Not (Me._lien__ Is Nothing) Then
                    AddHandler _lien__.AfterSave, AddressOf OnEntityAfterSave
                End If

                ' This runs only after both related members are restored, so the fixup sees them.
                Me.FixupDeserialization(FieldInfoProviderSingleton.GetInstance())
                ' __LLBLGENPRO_USER_CODE_REGION_START DeserializationConstructor
                ' __LLBLGENPRO_USER_CODE_REGION_END
            End If
        End Sub


        ''' <summary>Will perform desync setups on the FK fields used by the currently set up sync related entities. (f.e. For Orders->Customer, the Customer.CustomerId will be desync-ed from the Order.CustomerId field)</summary>
        ''' <remarks>Only performs a desync setup. values are NOT pushed!</remarks>
        Protected Overrides Sub PerformDesyncSetupFKFieldChange(ByVal fieldIndex As Integer)
            ' Index 7 is handled as the Contact foreign key and index 8 as the Lien__ foreign key.
            ' This matches DesetupSyncContact resetting CalllogFieldIndex.Lien and
            ' DesetupSyncLien__ resetting CalllogFieldIndex.Lien_. If the field order changes,
            ' these numbers must change with it.
            Select Case fieldIndex
                Case 7
                    ' The related entity is signalled, but the FK field is not reset, because the
                    ' caller is in the middle of writing a new value into that field.
                    Me.DesetupSyncContact(True, False)
                Case 8
                    Me.DesetupSyncLien__(True, False)
                Case Else
                    MyBase.PerformDesyncSetupFKFieldChange(fieldIndex)
            End Select
        End Sub


        ''' <summary> Sets the related entity property to the entity specified. If the property is a collection, it will add the entity specified to that collection.</summary>
        ''' <remarks>Used by prefetch path logic.</remarks>
        <EditorBrowsable(EditorBrowsableState.Never)> _
        Public Overrides Sub SetRelatedEntityProperty(ByVal propertyName As String, ByVal entity As IEntity2)
            ' Unknown property names are ignored without error. An entity of the wrong type for a
            ' known name fails in the CType cast.
            Select Case propertyName
                ' These names must stay equal to the strings in MemberNames and GetRelatedData.
                Case "Contact"
                    Me.Contact = CType(entity, ContactEntity)
                Case "Lien__"
                    Me.Lien__ = CType(entity, LienEntity)
            End Select
        End Sub


        ''' <summary> Check whether the entity fulfils all one way relations, e.g. when manytoone or onetoone, if so return true, otherwise false.</summary>
        <EditorBrowsable(EditorBrowsableState.Never)> _
        Protected Overrides Function CheckOneWayRelations(ByVal propertyName As String) As Boolean
            ' No relation here has to be persisted first, so the result always comes from the base
            ' class.
            Dim numberOfOneWayRelations As Integer = 0
            Select Case propertyName
                Case Nothing
                    Return (numberOfOneWayRelations > 0) Or MyBase.CheckOneWayRelations(Nothing)
                Case Else
                    Return MyBase.CheckOneWayRelations(propertyName)
            End Select
        End Function


        ''' <summary> Determines which entity to set the relationship in based on the type of entity, and propertyname.</summary>
        ''' <remarks>Used by prefetch path logic.</remarks>
        <EditorBrowsable(EditorBrowsableState.Never)> _
        Public Overrides Sub SetRelatedEntity(ByVal relatedEntity As IEntity2, ByVal fieldName As String)
            ' Field names other than "Contact" and "Lien__" are ignored without error.
            Select Case fieldName
                Case "Contact"
                    ' The member is replaced and synced before OnRelatedEntitySet fires, so
                    ' handlers see the new entity.
                    Me.SetupSyncContact(relatedEntity)
                    Me.OnRelatedEntitySet(relatedEntity, fieldName)
                Case "Lien__"
                    Me.SetupSyncLien__(relatedEntity)
                    Me.OnRelatedEntitySet(relatedEntity, fieldName)
            End Select
        End Sub


        ''' <summary> Removes the relationship in based on the parameters.</summary>
        ''' <remarks>Used during the Delete action in a Unit of Work.</remarks>
        <EditorBrowsable(EditorBrowsableState.Never)> _
        Public Overrides Sub UnsetRelatedEntity(ByVal relatedEntity As IEntity2, ByVal fieldName As String, _
           ByVal signalRelatedEntityManyToOne As Boolean)
            Select Case fieldName
                Case "Contact"
                    ' The related entity is not signalled back, but the FK field is reset. The
                    ' signalRelatedEntityManyToOne argument has no effect here.
                    Me.DesetupSyncContact(False, True)
                    Me.OnRelatedEntityUnset(relatedEntity, fieldName)
                Case "Lien__"
                    Me.DesetupSyncLien__(False, True)
                    Me.OnRelatedEntityUnset(relatedEntity, fieldName)
            End Select
        End Sub


        ''' <summary> Gets all the related entities which have a FK to this entity. Only available for 1:1 or M:1 relations.</summary>
        Public Overrides Function GetDependingRelatedEntities() As List(Of IEntity2)
            ' No other entity holds a foreign key to a call log, so this list is always empty.
            Dim toReturn As New List(Of IEntity2)()
            Return toReturn
        End Function


        ''' <summary> Gets all the entities related to this entity which this entity has FKs to. Only available for 1:1 or M:1 relations.</summary>
        Public Overrides Function GetDependentRelatedEntities() As List(Of IEntity2)
            ' The list holds zero to two entities, with the contact before the lien, and leaves
            ' out whichever is Nothing.
            Dim toReturn As New List(Of IEntity2)()
            If Not (Me._contact Is Nothing) Then
                toReturn.Add(Me._contact)
            End If
            If Not (Me._lien__ Is Nothing) Then
                toReturn.Add(Me._lien__)
            End If

            Return toReturn
        End Function


        ''' <summary> Gets the ISet implementations to add to the set in the set in the DataAccessAdapter which is responsible for saving this entity's direct related entities of type EntityCollection</summary>
        Public Overrides Function GetMemberEntityCollections() As List(Of IEntityCollection2)
            ' This entity owns no entity collections, so nothing is returned for the adapter to
            ' save.
            Dim toReturn As New List(Of IEntityCollection2)()
            Return toReturn
        End Function


        Public Overrides Sub GetObjectData(ByVal info As SerializationInfo, ByVal context As StreamingContext)
            If SerializationHelper.Optimization <> SerializationOptimization.Fast Then
                Dim collectionToSerialize As IEntityCollection2 = Nothing
                Dim relatedEntityToSerialize As IEntity2
                relatedEntityToSerialize = Nothing
                relatedEntityToSerialize = Nothing

                ' An entity marked for deletion is serialized without its related entities. A copy
                ' deserialized from it therefore has Contact and Lien__ as Nothing.
                If Not (Me.MarkedForDeletion) Then
                    relatedEntityToSerialize = Me._contact
                End If
                info.AddValue("_contact", relatedEntityToSerialize)

                relatedEntityToSerialize = Nothing
                If Not (Me.MarkedForDeletion) Then
                    relatedEntityToSerialize = Me._lien__
                End If
                info.AddValue("_lien__", relatedEntityToSerialize)
            End If

            MyBase.GetObjectData(info, context)
            ' __LLBLGENPRO_USER_CODE_REGION_START GetObjectInfo
            ' __LLBLGENPRO_USER_CODE_REGION_END
        End Sub


        Public Function TestOriginalFieldValueForNull(ByVal fieldIndex As CalllogFieldIndex) As Boolean
            Return DirectCast(MyBase.Fields(CInt(fieldIndex)), IEntityFieldCore).IsNull
        End Function

        Public Function TestCurrentFieldValueForNull(ByVal fieldIndex As CalllogFieldIndex) As Boolean
            Return Me.CheckIfCurrentFieldValueIsNull(CInt(fieldIndex))
        End Function

        Public Overrides Function GetAllRelations() As List(Of IEntityRelation)
            Return New RelationClasses.CalllogRelations().GetAllRelations()
        End Function

        ''' <summary>Creates a new IRelationPredicateBucket object which contains the predicate expression and relation collection to fetch the related entity of type 'ContactEntity'</summary>
        Public Overridable Function GetRelationInfoContact() As IRelationPredicateBucket
            Dim bucket As IRelationPredicateBucket = New RelationPredicateBucket()

            ' The Contact row is matched through this entity's Lien field, not through Lien_. The
            ' lien row uses Lien_ in GetRelationInfoLien__.
            bucket.PredicateExpression.Add(New FieldCompareValuePredicate(ContactFields.Contactid, Nothing, ComparisonOperator.Equal, Lien))

            Return bucket
        End Function


        ''' <summary>Creates a new IRelationPredicateBucket object which contains the predicate expression and relation collection to fetch the related entity of type 'LienEntity'</summary>
        Public Overridable Function GetRelationInfoLien__() As IRelationPredicateBucket
            Dim bucket As IRelationPredicateBucket = New RelationPredicateBucket()

            bucket.PredicateExpression.Add(New FieldCompareValuePredicate(LienFields.Lienid, Nothing, ComparisonOperator.Equal, Lien_))

            Return bucket
        End Function


        ''' <summary>Creates a new IEntityFields2 object with the EntityFields2 implementation for the Entity this entity represents.</summary>
        Protected Overridable Function CreateFields() As IEntityFields2
            ' Each call creates a new fields set for this entity type.
            Return FactoryClasses.EntityFieldsFactory.CreateEntityFieldsObject(EntityType.CalllogEntity)
        End Function

        ''' <summary>Creates a new IEntityFactory2 instance which can produce entity objects of the type this entity represents, and is the factory to produce other factories of the entity this entity represents</summary>
        Protected Overrides Function CreateEntityFactory() As IEntityFactory2
            ' The factory is taken from the shared cache rather than created per entity.
            Return EntityFactoryCache2.GetEntityFactory(GetType(FactoryClasses.CalllogEntityFactory))
        End Function

        ''' <summary>Add the member entity collections to the collectionsQueue, so they will be called during GetDependingRelatedEntities</summary>
        Protected Overrides Sub AddToMemberEntityCollectionsQueue(ByVal collectionsQueue As Queue(Of IEntityCollection2))
            MyBase.AddToMemberEntityCollectionsQueue(collectionsQueue)
        End Sub

        ''' <summary>Get from the collectionsQueue all member entity collections. Requires that all collections have been added to the Queue earlier. </summary>
        Protected Overrides Sub GetFromMemberEntityCollectionsQueue(ByVal collectionsQueue As Queue(Of IEntityCollection2))
            MyBase.GetFromMemberEntityCollectionsQueue(collectionsQueue)
        End Sub


        ''' <summary>Determines whether this entity has populated member entity collections.</summary>
        Protected Overrides Function HasPopulatedMemberEntityCollections() As Boolean
            Return MyBase.HasPopulatedMemberEntityCollections()
        End Function

        ''' <summary>Creates the EntityCollections this entity has which should be saved through this entity, e.g. when the entity is the parent entity of the 1:n relationship.
        ''' </summary>
        Protected Overrides Sub CreateMemberEntityCollectionsQueue(ByVal collectionsQueue As Queue(Of IEntityCollection2), ByVal requiredQueue As Queue(Of Boolean))
            ' No collections of its own are added to either queue beyond the base class ones.
            MyBase.CreateMemberEntityCollectionsQueue(collectionsQueue, requiredQueue)

            Dim toAdd As IEntityCollection2 = Nothing
            ' __LLBLGENPRO_USER_CODE_REGION_START CreateMemberEntityCollections

            ' __LLBLGENPRO_USER_CODE_REGION_END


        End Sub


        ''' <summary>Creates a new ITypeDefaultValue object which will provide the types with default values for fields.</summary>
        Protected Overrides Function CreateTypeDefaultValueProvider() As ITypeDefaultValue
            Return New TypeDefaultValue()
        End Function

        ''' <summary>Returns a Dictionary(Of System.String, System.Object) instance containing the related data for the specified relationName, stored in the format fieldname-value.</summary>
        Public Overrides Function GetRelatedData() As Dictionary(Of String, Object)
            ' Both keys are always present. Their values are Nothing when no related entity is
            ' set.
            Dim toReturn As New Dictionary(Of String, Object)()
            toReturn.Add("Contact", _contact)
            toReturn.Add("Lien__", _lien__)
            Return toReturn
        End Function


        ''' <summary> Sets the on this element to this instance all the queues with the added entities so these will be used during the next save
        ''' action of the unit of work the context of this instance is in</summary>
        Protected Overrides Sub AddInternalsToContext()
            ' Each related entity joins the same context as this one, so it takes part in the same
            ' unit of work.
            If Not _contact Is Nothing Then
                Me._contact.ActiveContext = MyBase.ActiveContext
            End If
            If Not _lien__ Is Nothing Then
                Me._lien__.ActiveContext = MyBase.ActiveContext
            End If

            ' __LLBLGENPRO_USER_CODE_REGION_START AddContextInternals
            ' __LLBLGENPRO_USER_CODE_REGION_END
        End Sub


        ''' <summary>Initializes the class members</summary>
        Protected Overridable Sub InitClassMembers()
            ' The members are cleared before dependency injection runs, and
            ' OnInitClassMembersComplete is called last.
            Me._contact = Nothing
            Me._lien__ = Nothing

            ' __LLBLGENPRO_USER_CODE_REGION_START InitClassMembers
            ' __LLBLGENPRO_USER_CODE_REGION_END
            Me.PerformDependencyInjection()

            OnInitClassMembersComplete()
        End Sub


        Private Shared Sub SetupCustomPropertyHashtables()
            _customProperties = New Dictionary(Of String, String)()
            _fieldsCustomProperties = New Dictionary(Of String, Dictionary(Of String, String))()

            ' Each field gets its own empty dictionary, so lookups by any of the nine field names
            ' succeed. The names must match the entity's field names exactly, or Add will throw on
            ' a duplicate.
            Dim fieldHashtable As Dictionary(Of String, String) = Nothing
            fieldHashtable = New Dictionary(Of String, String)()
            _fieldsCustomProperties.Add("Calllogid", fieldHashtable)
            fieldHashtable = New Dictionary(Of String, String)()
            _fieldsCustomProperties.Add("Call", fieldHashtable)
            fieldHashtable = New Dictionary(Of String, String)()
            _fieldsCustomProperties.Add("Calldate", fieldHashtable)
            fieldHashtable = New Dictionary(Of String, String)()
            _fieldsCustomProperties.Add("Updatetimestamp", fieldHashtable)
            fieldHashtable = New Dictionary(Of String, String)()
            _fieldsCustomProperties.Add("Createtimestamp", fieldHashtable)
            fieldHashtable = New Dictionary(Of String, String)()
            _fieldsCustomProperties.Add("Createuser", fieldHashtable)
            fieldHashtable = New Dictionary(Of String, String)()
            _fieldsCustomProperties.Add("Updateuser", fieldHashtable)
            fieldHashtable = New Dictionary(Of String, String)()
            _fieldsCustomProperties.Add("Lien", fieldHashtable)
            fieldHashtable = New Dictionary(Of String, String)()
            _fieldsCustomProperties.Add("Lien_", fieldHashtable)
        End Sub

        ''' <summary>Removes the sync logic for member _contact</summary>
        Private Sub DesetupSyncContact(ByVal signalRelatedEntity As Boolean, ByVal resetFKFields As Boolean)
            ' The FK field reset here is Lien, the same field the Contact relation is keyed on.
            Me.PerformDesetupSyncRelatedEntity(Me._contact, AddressOf OnContactPropertyChanged, "Contact", CalllogEntity.Relations.ContactEntityUsingLien, True, signalRelatedEntity, "Calllog", resetFKFields, New Integer() {CInt(CalllogFieldIndex.Lien)})
            Me._contact = Nothing
        End Sub

        ''' <summary>setups the sync logic for member _contact</summary>
        Private Sub SetupSyncContact(ByVal relatedEntity As IEntity2)
            ' The previous contact is unhooked first, with signalling and FK reset. Otherwise its
            ' change handler and sync would stay attached after the member is replaced.
            DesetupSyncContact(True, True)
            Me._contact = CType(relatedEntity, ContactEntity)
            Me.PerformSetupSyncRelatedEntity(Me._contact, AddressOf OnContactPropertyChanged, "Contact", CalllogEntity.Relations.ContactEntityUsingLien, True, New String() {})
        End Sub


        ''' <summary>Handles property change notifications which are forwarded from the related entity _contact</summary>
        Private Sub OnContactPropertyChanged(ByVal sender As Object, ByVal e As System.ComponentModel.PropertyChangedEventArgs)
            Dim propertyName As String = e.PropertyName
        End Sub

        ''' <summary>Removes the sync logic for member _lien__</summary>
        Private Sub DesetupSyncLien__(ByVal signalRelatedEntity As Boolean, ByVal resetFKFields As Boolean)
            ' For the Lien__ relation the FK field reset is Lien_, not Lien.
            Me.PerformDesetupSyncRelatedEntity(Me._lien__, AddressOf OnLien__PropertyChanged, "Lien__", CalllogEntity.Relations.LienEntityUsingLien_, True, signalRelatedEntity, "Calllog", resetFKFields, New Integer() {CInt(CalllogFieldIndex.Lien_)})
            Me._lien__ = Nothing
        End Sub

        ''' <summary>setups the sync logic for member _lien__</summary>
        Private Sub SetupSyncLien__(ByVal relatedEntity As IEntity2)
            ' The previous lien is unhooked first, for the same reason as in SetupSyncContact.
            DesetupSyncLien__(True, True)
            Me._lien__ = CType(relatedEntity, LienEntity)
            Me.PerformSetupSyncRelatedEntity(Me._lien__, AddressOf OnLien__PropertyChanged, "Lien__", CalllogEntity.Relations.LienEntityUsingLien_, True, New String() {})
        End Sub


        ''' <summary>Handles property change notifications which are forwarded from the related entity _lien__</summary>
        Private Sub OnLien__PropertyChanged(ByVal sender As Object, ByVal e As System.ComponentModel.PropertyChangedEventArgs)
            Dim propertyName As String = e.PropertyName
        End Sub


        ''' <summary>
        ''' Steps run in this order: fields are assigned before InitClassMembers, and the id and
        ''' timestamp defaults are written after it, so the setters work on the new fields object.
        ''' </summary>
        Protected Overridable Sub InitClassEmpty(ByVal validator As IValidator, ByVal fields As IEntityFields2)
            OnInitializing()
            Me.Fields = fields
            Me.IsNew = True
            Me.Validator = validator
            Me.InitClassMembers()

            ' Only a fields object still in the New state gets a fresh id and timestamps. Fields
            ' passed in through the fields-only constructor in any other state keep their existing
            ' values, although IsNew is still set to True above.
            If Me.Fields.State = EntityState.New Then
                ' The id is a Guid in its default string form, for example 36 characters with
                ' hyphens. The constructor that takes a calllogid overwrites it right after this
                ' method returns.
                Calllogid = System.Guid.NewGuid().ToString()
                ' Calldate and Createtimestamp come from two separate DateTime.Now calls in local
                ' time, so they can differ by a few ticks. Updatetimestamp, Createuser and
                ' Updateuser are left unset.
                Calldate = DateTime.Now
                Createtimestamp = DateTime.Now
            End If

            ' __LLBLGENPRO_USER_CODE_REGION_START InitClassEmpty
            ' __LLBLGENPRO_USER_CODE_REGION_END

            OnInitialized()
        End Sub

#Region "Custom Methods"
        ' __LLBLGENPRO_USER_CODE_REGION_START CustomMethods
        ' __LLBLGENPRO_USER_CODE_REGION_END
#End Region

#Region "Custom Properties"
        ''' <summary>Returns the RelationCollection for the relation between this entity and its related entities. </summary>
        Public Shared ReadOnly Property Relations() As RelationClasses.CalllogRelations
            Get
                ' A new relations object is built on every call.
                Return New RelationClasses.CalllogRelations()
            End Get
        End Property


        ''' <summary>Returns custom property hashtable. Needed for DataBinding (ObjectDataSource) which can't call Shared methods</summary>
        Public Shared ReadOnly Property CustomProperties() As Dictionary(Of String, String)

            Get
                Return _customProperties
            End Get
        End Property

#Region "PrefetchPath Properties"

        ''' <summary>Returns a new IPrefetchPathElement2 object which loads the related entity of type 'ContactEntity' which is related to this entity.</summary>
        Public Shared ReadOnly Property PrefetchPathContact() As IPrefetchPathElement2
            Get
                Return New PrefetchPathElement2(New HelperClasses.EntityCollection(EntityFactoryCache2.GetEntityFactory(GetType(FactoryClasses.ContactEntityFactory))), _
                    CalllogEntity.Relations.ContactEntityUsingLien, CInt(AlneLio.RealEstate.Data.EntityType.CalllogEntity), 18, 0, Nothing, Nothing, Nothing, Nothing, _
                    "Contact", SD.LLBLGen.Pro.ORMSupportClasses.RelationType.ManyToOne)
            End Get
        End Property

        ''' <summary>Returns a new IPrefetchPathElement2 object which loads the related entity of type 'LienEntity' which is related to this entity.</summary>
        Public Shared ReadOnly Property PrefetchPathLien__() As IPrefetchPathElement2
            Get
                Return New PrefetchPathElement2(New HelperClasses.EntityCollection(EntityFactoryCache2.GetEntityFactory(GetType(FactoryClasses.LienEntityFactory))), _
                    CalllogEntity.Relations.LienEntityUsingLien_, CInt(AlneLio.RealEstate.Data.EntityType.CalllogEntity), 41, 0, Nothing, Nothing, Nothing, Nothing, _
                    "Lien__", SD.LLBLGen.Pro.ORMSupportClasses.RelationType.ManyToOne)
            End Get
        End Property
#End Region


#Region "Included Code"

#End Region

        ''' <summary>Returns custom property hashtable containing the user specified custom properties. Needed for DataBinding (ObjectDataSource) which can't call Shared methods</summary>
        <System.Xml.Serialization.XmlIgnore(), System.ComponentModel.Browsable(False)> _
        Public Overrides ReadOnly Property CustomPropertiesOfType() As Dictionary(Of String, String)
            Get
                ' Every instance shares the single table built in the shared constructor.
                Return CalllogEntity.CustomProperties
            End Get
        End Property

        ''' <summary>Returns the custom property hashtable per field. Needed for Databinding</summary>
        Public Shared ReadOnly Property FieldsCustomProperties() As Dictionary(Of String, Dictionary(Of String, String))
            Get
                Return _fieldsCustomProperties
            End Get
        End Property


        ''' <summary>Returns the custom property hashtable per field, containing the user specified per field constraints. Needed for Databinding</summary>
        <System.Xml.Serialization.XmlIgnore(), System.ComponentModel.Browsable(False)> _
        Public Overrides ReadOnly Property FieldsCustomPropertiesOfType() As Dictionary(Of String, Dictionary(Of String, String))
            Get
                ' Every instance shares the single table built in the shared constructor.
                Return CalllogEntity.FieldsCustomProperties
            End Get
        End Property

#End Region

#Region "Custom Entity properties"

        ''' <summary>Gets or sets the Calllogid field. </summary>
        Public Overridable Property Calllogid() As System.String
            Get
                Return CType(GetValue(CInt(CalllogFieldIndex.Calllogid), True), System.String)
            End Get
            Set(ByVal value As System.String)
                SetValue(CInt(CalllogFieldIndex.Calllogid), value)
            End Set
        End Property

        ''' <summary>Gets or sets the Call field. </summary>
        Public Overridable Property [Call]() As System.String
            Get
                Return CType(GetValue(CInt(CalllogFieldIndex.Call), True), System.String)
            End Get
            Set(ByVal value As System.String)
                SetValue(CInt(CalllogFieldIndex.Call), value)
            End Set
        End Property

        ''' <summary>Gets or sets the Calldate field. </summary>
        Public Overridable Property Calldate() As System.DateTime
            Get
                Return CType(GetValue(CInt(CalllogFieldIndex.Calldate), True), System.DateTime)
            End Get
            Set(ByVal value As System.DateTime)
                SetValue(CInt(CalllogFieldIndex.Calldate), value)
            End Set
        End Property

        ''' <summary>Gets or sets the Updatetimestamp field. </summary>
        Public Overridable Property Updatetimestamp() As System.DateTime
            Get
                Return CType(GetValue(CInt(CalllogFieldIndex.Updatetimestamp), True), System.DateTime)
            End Get
            Set(ByVal value As System.DateTime)
                SetValue(CInt(CalllogFieldIndex.Updatetimestamp), value)
            End Set
        End Property

        ''' <summary>Gets or sets the Createtimestamp field. </summary>
        Public Overridable Property Createtimestamp() As System.DateTime
            Get
                Return CType(GetValue(CInt(CalllogFieldIndex.Createtimestamp), True), System.DateTime)
            End Get
            Set(ByVal value As System.DateTime)
                SetValue(CInt(CalllogFieldIndex.Createtimestamp), value)
            End Set
        End Property

        ''' <summary>Gets or sets the Createuser field. </summary>
        Public Overridable Property Createuser() As System.String
            Get
                Return CType(GetValue(CInt(CalllogFieldIndex.Createuser), True), System.String)
            End Get
            Set(ByVal value As System.String)
                SetValue(CInt(CalllogFieldIndex.Createuser), value)
            End Set
        End Property

        ''' <summary>Gets or sets the Updateuser field. </summary>
        Public Overridable Property Updateuser() As System.String
            Get
                Return CType(GetValue(CInt(CalllogFieldIndex.Updateuser), True), System.String)
            End Get
            Set(ByVal value As System.String)
                SetValue(CInt(CalllogFieldIndex.Updateuser), value)
            End Set
        End Property

        ''' <summary>Gets or sets the Lien field. </summary>
        Public Overridable Property Lien() As System.String
            Get
                Return CType(GetValue(CInt(CalllogFieldIndex.Lien), True), System.String)
            End Get
            Set(ByVal value As System.String)
                SetValue(CInt(CalllogFieldIndex.Lien), value)
            End Set
        End Property

        ''' <summary>Gets or sets the Lien_ field. </summary>
        Public Overridable Property Lien_() As System.String
            Get
                Return CType(GetValue(CInt(CalllogFieldIndex.Lien_), True), System.String)
            End Get
            Set(ByVal value As System.String)
                SetValue(CInt(CalllogFieldIndex.Lien_), value)
            End Set
        End Property

#End Region

#Region "Custom Entity properties related to the 1:1 / M:1 fields only"

        ''' <summary>Gets or sets related entity of type 'ContactEntity', related by fields: Calllog.Lien - Contact.Contactid (m:1)</summary>
        <System.ComponentModel.Browsable(False)> _
        Public Overridable Property Contact() As ContactEntity
            Get
                ' This is Nothing until a contact is set or restored.
                Return Me._contact
            End Get
            Set(ByVal value As ContactEntity)
                ' While deserializing, the sync is set up directly on this side without calling
                ' into the related entity.
                If Me.IsDeserializing Then
                    SetupSyncContact(value)
                Else
                    ' Assigning Nothing when no contact is set does nothing. Otherwise the current
                    ' contact is asked to remove this entity under the "Calllog" name.
                    If value Is Nothing Then
                        If Not Me._contact Is Nothing Then
                            Me._contact.UnsetRelatedEntity(Me, "Calllog")
                        End If
                    Else
                        ' The link is made from the contact's side using the "Calllog" name, not
                        ' by writing _contact here.
                        value.SetRelatedEntity(Me, "Calllog")
                    End If
                End If
            End Set
        End Property

        ''' <summary>Gets or sets related entity of type 'LienEntity', related by fields: Calllog.Lien_ - Lien.Lienid (m:1)</summary>
        <System.ComponentModel.Browsable(False)> _
        Public Overridable Property Lien__() As LienEntity
            Get
                ' This is Nothing until a lien is set or restored.
                Return Me._lien__
            End Get
            Set(ByVal value As LienEntity)
                ' While deserializing, the sync is set up directly on this side without calling
                ' into the related entity.
                If Me.IsDeserializing Then
                    SetupSyncLien__(value)
                Else
                    ' Assigning Nothing when no lien is set does nothing. Otherwise the current
                    ' lien is asked to remove this entity under the "Calllog" name.
                    If value Is Nothing Then
                        If Not Me._lien__ Is Nothing Then
                            Me._lien__.UnsetRelatedEntity(Me, "Calllog")
                        End If
                    Else
                        ' The link is made from the lien's side using the "Calllog" name, not by
                        ' writing _lien__ here.
                        value.SetRelatedEntity(Me, "Calllog")
                    End If
                End If
            End Set
        End Property
#End Region

#Region "Designer Hierarchy Information"
        <System.Xml.Serialization.XmlIgnore(), _
         System.ComponentModel.Browsable(False)> _
        Protected Overrides ReadOnly Property LLBLGenProIsInHierarchyOfType() As InheritanceHierarchyType
            Get
                ' The entity is not part of any inheritance hierarchy, so no subtype handling
                ' applies.
                Return InheritanceHierarchyType.None
            End Get
        End Property

        <System.Xml.Serialization.XmlIgnore(), _
         System.ComponentModel.Browsable(False)> _
        Protected Overrides ReadOnly Property LLBLGenProIsSubType() As Boolean
            Get
                Return False
            End Get
        End Property


        <System.Xml.Serialization.XmlIgnore(), _
         System.ComponentModel.Browsable(False)> _
        Public Overrides ReadOnly Property LLBLGenProEntityTypeValue() As Integer
            Get
                Return CInt(AlneLio.RealEstate.Data.EntityType.CalllogEntity)
            End Get
        End Property
#End Region

#Region "Included Code"


#End Region

        ''' <summary>
        ''' Member name declarations, to make it a bit easier to work with the IEntityCore interface and to make it a bit easier to port code using IEntity to IEntityCore.
        ''' </summary>
        Public NotInheritable Class MemberNames
            ''' <summary>
            ''' These strings are the names used by SetRelatedEntityProperty, SetRelatedEntity and
            ''' GetRelatedData.
            ''' </summary>
            Public Shared ReadOnly Contact As String = "Contact"
            Public Shared ReadOnly Lien__ As String = "Lien__"

            ''' <summary>
            ''' The private constructor keeps this class a holder of shared names only.
            ''' </summary>
            Private Sub New()
            End Sub
        End Class

    End Class

End Namespace
