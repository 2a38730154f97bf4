Imports System.ComponentModel
Imports System.Runtime.Serialization
Imports System.Xml.Serialization
Imports SD.LLBLGen.Pro.ORMSupportClasses
Imports AlneLio.RealEstate.Data.FactoryClasses
Imports AlneLio.RealEstate.Data.HelperClasses
Imports AlneLio.RealEstate.Data.RelationClasses

Namespace EntityClasses

    ' __LLBLGENPRO_USER_CODE_REGION_START ImportEntityUsingNamespaces
    ' __LLBLGENPRO_USER_CODE_REGION_END

    ''' <summary>
    ''' Entity class which represents the entity 'Contactlocations'.<br/><br/>
    ''' </summary>
    <Serializable()> _
    Public Class ContactlocationsEntity
        Inherits CommonEntityBase

        ' __LLBLGENPRO_USER_CODE_REGION_START PrivateMembers
        ' __LLBLGENPRO_USER_CODE_REGION_END	

        Private Shared _customProperties As Dictionary(Of String, String)
        Private Shared _fieldsCustomProperties As Dictionary(Of String, Dictionary(Of String, String))

        Private WithEvents _area_ As AreaEntity

        Private WithEvents _contact_ As ContactEntity

        ''' <summary> Static CTor for setting up custom property hashtables. Is executed before the first instance of this entity class or derived classes is constructed. </summary>
        Shared Sub New()
            ' Runs once per type, before any instance exists, so CustomPropertiesOfType and
            ' FieldsCustomPropertiesOfType never return Nothing.
            SetupCustomPropertyHashtables()
        End Sub


        ''' <summary> CTor</summary>
        Public Sub New()
            MyBase.New("ContactlocationsEntity")

            InitClassEmpty(Nothing, CreateFields())
            ' __LLBLGENPRO_USER_CODE_REGION_START DefaultConstructor
            ' __LLBLGENPRO_USER_CODE_REGION_END
        End Sub

        ''' <summary> CTor</summary>
        ''' <param name="fields">Fields object to set as the fields for this entity.</param>
        Public Sub New(ByVal fields As IEntityFields2)
            MyBase.New("ContactlocationsEntity")
            SetName("ContactlocationsEntity")
            InitClassEmpty(Nothing, fields)

            ' __LLBLGENPRO_USER_CODE_REGION_START FieldsBasedConstructor
            ' __LLBLGENPRO_USER_CODE_REGION_END
        End Sub
        ''' <summary> CTor</summary>
        ''' <param name="validator">The custom validator object for this ContactlocationsEntity</param>
        Public Sub New(ByVal validator As IValidator)
            MyBase.New("ContactlocationsEntity")

            InitClassEmpty(validator, CreateFields())
            ' __LLBLGENPRO_USER_CODE_REGION_START ActionValidatorBasedConstructor
            ' __LLBLGENPRO_USER_CODE_REGION_END
        End Sub
        ''' <summary> CTor</summary>
        Public Sub New(ByVal contact As String, ByVal area As String)
            MyBase.New("ContactlocationsEntity")

            InitClassEmpty(Nothing, CreateFields())
            ' The key values are set after InitClassEmpty, because the fields object must exist
            ' before SetValue can be called.
            Me.Contact = contact
            Me.Area = area

            ' __LLBLGENPRO_USER_CODE_REGION_START VarcharPKBasedConstructor
            ' __LLBLGENPRO_USER_CODE_REGION_END
        End Sub
        ''' <summary> CTor</summary>
        Public Sub New(ByVal contact As String, ByVal area As String, ByVal validator As IValidator)
            MyBase.New("ContactlocationsEntity")

            InitClassEmpty(validator, CreateFields())
            Me.Contact = contact
            Me.Area = area

            ' __LLBLGENPRO_USER_CODE_REGION_START VarcharPK,ActionValidatorBasedConstructor
            ' __LLBLGENPRO_USER_CODE_REGION_END
        End Sub
        ''' <summary>Private constructor, for customer initialization code: Deserialization ctor</summary>
        <EditorBrowsable(EditorBrowsableState.Never)> _
        Protected Sub New(ByVal info As SerializationInfo, ByVal context As StreamingContext)
            MyBase.New(info, context)

            ' In Fast mode the related entities are not read back here, so Area_ and Contact_ stay
            ' Nothing after deserialization. The keys "_area_" and "_contact_" must match the ones
            ' GetObjectData writes.
            If SerializationHelper.Optimization <> SerializationOptimization.Fast Then
                _area_ = CType(info.GetValue("_area_", GetType(AreaEntity)), AreaEntity)
                If Not (_area_ Is Nothing) Then
                    ' Event handlers are not serialized, so the AfterSave handler is wired again
                    ' on the restored area. Skip this and saves of that area no longer reach this
                    ' entity.
                    AddHandler _area_.AfterSave, AddressOf OnEntityAfterSave
                End If

                _contact_ = CType(info.GetValue("_contact_", GetType(ContactEntity)), ContactEntity)
                If Not (_contact_ Is Nothing) Then
                    ' Same as for the area: the AfterSave subscription is rebuilt because it was
                    ' not part of the serialized data.
                    AddHandler _contact_.AfterSave, AddressOf OnEntityAfterSave
                End If

                ' This runs only after both related entities are restored, and only outside Fast
                ' mode.
                MyBase.FixupDeserialization(FieldInfoProviderSingleton.GetInstance())
            End If

            ' __LLBLGENPRO_USER_CODE_REGION_START DeserializationConstructor
            ' __LLBLGENPRO_USER_CODE_REGION_END
        End Sub


        ''' <summary>
        ''' Called when a foreign key field changes. The matching related entity reference is
        ''' dropped so it cannot disagree with the new key value. The foreign key fields are not
        ''' reset, since they already hold the value just set.
        ''' </summary>
        Protected Overrides Overloads Sub PerformDesyncSetupFKFieldChange(ByVal fieldIndex As Integer)
            Select Case fieldIndex
                Case ContactlocationsFieldIndex.Contact
                    DesetupSyncContact_(True, False)
                Case ContactlocationsFieldIndex.Area
                    DesetupSyncArea_(True, False)
                Case Else
                    MyBase.PerformDesyncSetupFKFieldChange(fieldIndex)
            End Select
        End Sub


        '''<summary>Sets the related entity property to the entity specified. </summary>
        <EditorBrowsable(EditorBrowsableState.Never)> _
        Public Overrides Sub SetRelatedEntityProperty(ByVal propertyName As String, ByVal entity As IEntity2)
            Select Case propertyName
                Case "Area_"
                    ' This goes through the public property, so outside deserialization the change
                    ' is handed to the related entity rather than set directly. Unknown names are
                    ' ignored.
                    Me.Area_ = CType(entity, AreaEntity)
                Case "Contact_"
                    Me.Contact_ = CType(entity, ContactEntity)
                Case Else
            End Select
        End Sub

        '''<summary>Checks if a particular property has to be marked as changed to signal to the entity that this property has changed indirectly.</summary>
        <EditorBrowsable(EditorBrowsableState.Never)> _
        Protected Overrides Function CheckOneWayRelations(ByVal propertyName As String) As Boolean
            ' This entity has no one-way relations, so the count stays zero and every answer comes
            ' from the base class.
            Dim numberOfOneWayRelations As Integer = 0
            Select Case propertyName
                Case Nothing
                    ' With no one-way relations here, this result is the base class's answer
                    ' alone.
                    Return ((numberOfOneWayRelations > 0) Or MyBase.CheckOneWayRelations(Nothing))
                Case Else
                    Return MyBase.CheckOneWayRelations(propertyName)
            End Select
        End Function

        ''' <summary>Sets the related entity property to the entity specified.</summary>
        <EditorBrowsable(EditorBrowsableState.Never)> _
        Public Overrides Sub SetRelatedEntity(ByVal relatedEntity As IEntity2, ByVal fieldName As String)
            Select Case fieldName
                Case "Area_"
                    ' Sync is set up before OnRelatedEntitySet is raised, so handlers see Area_
                    ' already assigned.
                    SetupSyncArea_(relatedEntity)
                    OnRelatedEntitySet(relatedEntity, fieldName)
                Case "Contact_"
                    SetupSyncContact_(relatedEntity)
                    OnRelatedEntitySet(relatedEntity, fieldName)
                Case Else
            End Select
        End Sub


        ''' <summary>Unsets the related entity property to the entity specified.</summary>
        <EditorBrowsable(EditorBrowsableState.Never)> _
        Public Overrides Sub UnsetRelatedEntity(ByVal relatedEntity As IEntity2, ByVal fieldName As String, ByVal signalRelatedEntityManyToOne As Boolean)
            Select Case fieldName
                Case "Area_"
                    ' The related entity started this unset, so it is not signalled back. The Area
                    ' key field is reset because the link is removed.
                    DesetupSyncArea_(False, True)
                    OnRelatedEntityUnset(relatedEntity, fieldName)
                Case "Contact_"
                    ' As for the area: the contact is not signalled back, and the Contact key
                    ' field is reset.
                    DesetupSyncContact_(False, True)
                    OnRelatedEntityUnset(relatedEntity, fieldName)
                Case Else
            End Select
        End Sub
        ''' <summary>Gets all related data objects, prefetch path element based, but without going recursive. </summary>
        Public Overrides Function GetDependingRelatedEntities() As List(Of IEntity2)
            ' The result is always empty: no entity in this class's relations is on the dependent
            ' side of this one.
            Dim toReturn As New List(Of IEntity2)()
            Return toReturn
        End Function

        ''' <summary>Gets all related data objects, prefetch path element based, but without going recursive. </summary>
        Public Overrides Function GetDependentRelatedEntities() As List(Of IEntity2)
            ' Area and Contact are returned because this entity's Area and Contact key values
            ' refer to them. Unloaded (Nothing) references are skipped.
            Dim toReturn As New List(Of IEntity2)()
            If Not Me._area_ Is Nothing Then
                toReturn.Add(Me._area_)
            End If
            If Not Me._contact_ Is Nothing Then
                toReturn.Add(Me._contact_)
            End If

            Return toReturn
        End Function

        ''' <summary>Gets all related data collections, prefetch path element based.</summary>
        Public Overrides Function GetMemberEntityCollections() As List(Of IEntityCollection2)
            Dim toReturn As New List(Of IEntityCollection2)()
            Return toReturn
        End Function

        ''' <summary>ISerializable member. Does custom serialization so event handlers do not get serialized.</summary>
        Public Overrides Sub GetObjectData(ByVal info As SerializationInfo, ByVal context As StreamingContext)
            If SerializationHelper.Optimization <> SerializationOptimization.Fast Then
                Dim entityToAdd As IEntity2 = Nothing
                entityToAdd = Nothing
                ' A deleted entity serializes Nothing for its related entities, so the related
                ' graph is not carried along with it.
                If Not Me.MarkedForDeletion Then
                    entityToAdd = _area_
                End If
                info.AddValue("_area_", entityToAdd)
                entityToAdd = Nothing
                If Not Me.MarkedForDeletion Then
                    entityToAdd = _contact_
                End If
                info.AddValue("_contact_", entityToAdd)
            End If
            MyBase.GetObjectData(info, context)
        End Sub

        ''' <summary>Returns true if the original value for the field with the fieldIndex passed in, read from the persistent storage was NULL, false otherwise.</summary>
        Public Function TestOriginalFieldValueForNull(ByVal fieldIndex As ContactlocationsFieldIndex) As Boolean
            ' This reads the IsNull flag of the stored field object, not the current value.
            ' Compare with TestCurrentFieldValueForNull below.
            Return MyBase.Fields(CInt(fieldIndex)).IsNull
        End Function

        ''' <summary>Returns true if the current value for the field with the fieldIndex passed in represents null/not defined, false otherwise.</summary>
        Public Function TestCurrentFieldValueForNull(ByVal fieldIndex As ContactlocationsFieldIndex) As Boolean
            Return MyBase.CheckIfCurrentFieldValueIsNull(CInt(fieldIndex))
        End Function

        ''' <summary>Gets a list of all the EntityRelation objects the type of this instance has.</summary>
        Public Overrides Function GetAllRelations() As List(Of IEntityRelation)
            Return New ContactlocationsRelations().GetAllRelations()
        End Function

        ''' <summary>Returns a new predicate bucket to fetch the related entity of type 'AreaEntity'.</summary>
        Public Overridable Function GetRelationInfoArea_() As IRelationPredicateBucket
            Dim bucket As IRelationPredicateBucket = New RelationPredicateBucket()
            ' The filter uses the current Area key value, not the loaded Area_ object. It works
            ' even when Area_ has not been fetched.
            bucket.PredicateExpression.Add(New FieldCompareValuePredicate(AreaFields.Areaid, Nothing, ComparisonOperator.Equal, Me.Area))
            Return bucket
        End Function

        ''' <summary>Returns a new predicate bucket to fetch the related entity of type 'ContactEntity'.</summary>
        Public Overridable Function GetRelationInfoContact_() As IRelationPredicateBucket
            Dim bucket As IRelationPredicateBucket = New RelationPredicateBucket()
            bucket.PredicateExpression.Add(New FieldCompareValuePredicate(ContactFields.Contactid, Nothing, ComparisonOperator.Equal, Me.Contact))
            Return bucket
        End Function

        ''' <summary>Creates entity fields object for this entity.</summary>
        Protected Overridable Function CreateFields() As IEntityFields2
            Return EntityFieldsFactory.CreateEntityFieldsObject(EntityType.ContactlocationsEntity)
        End Function

        ''' <summary>Creates a new instance of the factory related to this entity.</summary>
        Protected Overrides Function CreateEntityFactory() As IEntityFactory2
            Return EntityFactoryCache2.GetEntityFactory(GetType(ContactlocationsEntityFactory))
        End Function

        ''' <summary>Adds the member collections to the collections queue.</summary>
        Protected Overrides Sub AddToMemberEntityCollectionsQueue(ByVal collectionsQueue As Queue(Of IEntityCollection2))
            MyBase.AddToMemberEntityCollectionsQueue(collectionsQueue)
        End Sub

        ''' <summary>Gets the member collections queue from the queue.</summary>
        Protected Overrides Sub GetFromMemberEntityCollectionsQueue(ByVal collectionsQueue As Queue(Of IEntityCollection2))
            MyBase.GetFromMemberEntityCollectionsQueue(collectionsQueue)
        End Sub

        ''' <summary>Determines whether the entity has populated member collections.</summary>
        Protected Overrides Function HasPopulatedMemberEntityCollections() As Boolean
            Return MyBase.HasPopulatedMemberEntityCollections()
        End Function

        ''' <summary>Creates the member entity collections queue.</summary>
        Protected Overrides Sub CreateMemberEntityCollectionsQueue(ByVal collectionsQueue As Queue(Of IEntityCollection2), ByVal requiredQueue As Queue(Of Boolean))
            MyBase.CreateMemberEntityCollectionsQueue(collectionsQueue, requiredQueue)
        End Sub

        ''' <summary>Creates the ITypeDefaultValue instance used to provide default values for value types which aren't of type nullable(of T)</summary>
        Protected Overrides Function CreateTypeDefaultValueProvider() As ITypeDefaultValue
            Return New TypeDefaultValue()
        End Function

        ''' <summary>Gets all related data objects, stored by name.</summary>
        Public Overrides Function GetRelatedData() As Dictionary(Of String, Object)
            Dim toReturn As New Dictionary(Of String, Object)()
            ' Both entries are always present, holding Nothing when the related entity is not
            ' loaded.
            toReturn.Add("Area_", _area_)
            toReturn.Add("Contact_", _contact_)
            Return toReturn
        End Function

        ''' <summary>Adds the internals to the active context.</summary>
        Protected Overrides Sub AddInternalsToContext()
            ' The related entities join the same active context as this entity. Nothing references
            ' are skipped.
            If Not _area_ Is Nothing Then
                _area_.ActiveContext = MyBase.ActiveContext
            End If
            If Not _contact_ Is Nothing Then
                _contact_.ActiveContext = MyBase.ActiveContext
            End If
        End Sub

        ''' <summary>Initializes the class members</summary>
        Protected Overridable Sub InitClassMembers()
            _area_ = Nothing
            _contact_ = Nothing
            ' References are cleared before dependency injection and the completion hook run, so
            ' both see an entity with no related objects.
            PerformDependencyInjection()
            OnInitClassMembersComplete()
        End Sub


#Region "Custom Property Hashtable Setup"
        ''' <summary> Initializes the hashtables for the entity type and entity field custom properties. </summary>
        Private Shared Sub SetupCustomPropertyHashtables()
            ' Every field gets an empty dictionary. The keys must match the field names, and the
            ' entity-level dictionary stays empty.
            _customProperties = New Dictionary(Of String, String)()
            _fieldsCustomProperties = New Dictionary(Of String, Dictionary(Of String, String))()
            Dim fieldHashtable As Dictionary(Of String, String) = Nothing
            fieldHashtable = New Dictionary(Of String, String)()
            _fieldsCustomProperties.Add("Contact", fieldHashtable)
            fieldHashtable = New Dictionary(Of String, String)()
            _fieldsCustomProperties.Add("Updatetimestamp", fieldHashtable)
            fieldHashtable = New Dictionary(Of String, String)()
            _fieldsCustomProperties.Add("Createtimestamp", fieldHashtable)
            fieldHashtable = New Dictionary(Of String, String)()
            _fieldsCustomProperties.Add("Area", fieldHashtable)
        End Sub
#End Region


        ''' <summary> Removes the sync logic for member _area_</summary>
        Private Sub DesetupSyncArea_(ByVal signalRelatedEntity As Boolean, ByVal resetFKFields As Boolean)
            ' The index array names the foreign key field to reset when resetFKFields is True.
            ' Only the Area field is tied to this relation.
            Me.PerformDesetupSyncRelatedEntity(_area_, New System.ComponentModel.PropertyChangedEventHandler(AddressOf OnArea_PropertyChanged), "Area_", Relations.AreaEntityUsingArea, True, signalRelatedEntity, "Contactlocations", resetFKFields, New Integer() {CInt(ContactlocationsFieldIndex.Area)})
            _area_ = Nothing
        End Sub

        ''' <summary> setups the sync logic for member _area_</summary>
        Private Sub SetupSyncArea_(ByVal relatedEntity As IEntity2)
            ' The previous area is detached first, with its handler removed and the key reset.
            ' Without this the old area would keep forwarding property changes after being
            ' replaced.
            DesetupSyncArea_(True, True)

            _area_ = CType(relatedEntity, AreaEntity)
            ' "Areaname" is the one area field mirrored on this entity. Changes to it reach
            ' OnArea_PropertyChanged and are raised again as this entity's own Areaname change.
            Dim fieldIndexes As String() = New String() {"Areaname"}
            Me.PerformSetupSyncRelatedEntity(_area_, New System.ComponentModel.PropertyChangedEventHandler(AddressOf OnArea_PropertyChanged), "Area_", Relations.AreaEntityUsingArea, True, fieldIndexes)
        End Sub

        ''' <summary>Handles property change notifications which have to be handled especially.</summary>
        ''' <param name="sender">The sender object</param>
        ''' <param name="e">The EventArgs instance.</param>
        Private Sub OnArea_PropertyChanged(ByVal sender As Object, ByVal e As System.ComponentModel.PropertyChangedEventArgs)
            Select Case e.PropertyName
                Case "Areaname"
                    OnPropertyChanged("Areaname")
                Case Else
                    ' no-op
            End Select
        End Sub


        ''' <summary> Removes the sync logic for member _contact_</summary>
        Private Sub DesetupSyncContact_(ByVal signalRelatedEntity As Boolean, ByVal resetFKFields As Boolean)
            Me.PerformDesetupSyncRelatedEntity(_contact_, New System.ComponentModel.PropertyChangedEventHandler(AddressOf OnContact_PropertyChanged), "Contact_", Relations.ContactEntityUsingContact, True, signalRelatedEntity, "Contactlocations", resetFKFields, New Integer() {CInt(ContactlocationsFieldIndex.Contact)})
            _contact_ = Nothing
        End Sub

        ''' <summary> setups the sync logic for member _contact_</summary>
        Private Sub SetupSyncContact_(ByVal relatedEntity As IEntity2)
            ' The previous contact is detached before the new one is attached, as for the area.
            DesetupSyncContact_(True, True)

            _contact_ = CType(relatedEntity, ContactEntity)
            ' No contact fields are mirrored, so OnContact_PropertyChanged has nothing to forward.
            Me.PerformSetupSyncRelatedEntity(_contact_, New System.ComponentModel.PropertyChangedEventHandler(AddressOf OnContact_PropertyChanged), "Contact_", Relations.ContactEntityUsingContact, True, New String() {})
        End Sub

        ''' <summary>Handles property change notifications which have to be handled especially.</summary>
        ''' <param name="sender">The sender object</param>
        ''' <param name="e">The EventArgs instance.</param>
        Private Sub OnContact_PropertyChanged(ByVal sender As Object, ByVal e As System.ComponentModel.PropertyChangedEventArgs)
            Select Case e.PropertyName
                Case Else
                    ' no-op
            End Select
        End Sub


        ''' <summary> Empty constructor. Initializes all fields to their default value </summary>
        Protected Overridable Sub InitClassEmpty(ByVal validator As IValidator, ByVal fields As IEntityFields2)
            ' Order matters here: the fields must be set before InitClassMembers and the user code
            ' run, and OnInitialized fires last.
            OnInitializing()
            MyBase.Fields = fields
            ' Every constructor except the deserialization one marks the entity as new, including
            ' those that set key values.
            MyBase.IsNew = True
            MyBase.Validator = validator

            InitClassMembers()


            ' __LLBLGENPRO_USER_CODE_REGION_START InitClassEmpty
            ' __LLBLGENPRO_USER_CODE_REGION_END
            OnInitialized()
        End Sub


#Region "Class Property Declarations"
        ''' <summary> The relations object holding all relations of this entity with other entity classes.</summary>
        Public Shared ReadOnly Property Relations() As ContactlocationsRelations
            Get
                ' A new relations object is created on every access. Callers should not rely on
                ' getting the same instance back.
                Return New ContactlocationsRelations()
            End Get
        End Property


        ''' <summary> The custom properties for this entity type.</summary>
        Public Shared ReadOnly Property CustomProperties() As Dictionary(Of String, String)
            Get
                Return _customProperties
            End Get
        End Property

        ''' <summary>Creates a new IPrefetchPathElement2 object which contains all the information to prefetch the related entities of type 'AreaEntity' for this entity.</summary>
        Public Shared ReadOnly Property PrefetchPathArea_() As IPrefetchPathElement2
            Get
                ' A new prefetch element is built on each access, so changes to it do not carry
                ' over to other queries.
                Return New PrefetchPathElement2(New EntityCollection(EntityFactoryCache2.GetEntityFactory(GetType(AreaEntityFactory))), CType(ContactlocationsEntity.Relations.AreaEntityUsingArea, IEntityRelation), CType(EntityType.ContactlocationsEntity, Integer), CType(EntityType.AreaEntity, Integer), 0, Nothing, Nothing, Nothing, Nothing, "Area_", SD.LLBLGen.Pro.ORMSupportClasses.RelationType.ManyToOne)
            End Get
        End Property

        ''' <summary>Creates a new IPrefetchPathElement2 object which contains all the information to prefetch the related entities of type 'ContactEntity' for this entity.</summary>
        Public Shared ReadOnly Property PrefetchPathContact_() As IPrefetchPathElement2
            Get
                Return New PrefetchPathElement2(New EntityCollection(EntityFactoryCache2.GetEntityFactory(GetType(ContactEntityFactory))), CType(ContactlocationsEntity.Relations.ContactEntityUsingContact, IEntityRelation), CType(EntityType.ContactlocationsEntity, Integer), CType(EntityType.ContactEntity, Integer), 0, Nothing, Nothing, Nothing, Nothing, "Contact_", SD.LLBLGen.Pro.ORMSupportClasses.RelationType.ManyToOne)
            End Get
        End Property

        <System.Xml.Serialization.XmlIgnore()> _
        <Browsable(False)> _
        Public Overrides ReadOnly Property CustomPropertiesOfType() As Dictionary(Of String, String)
            Get
                ' This returns the shared, type-wide dictionary. Changes made through any instance
                ' affect all ContactlocationsEntity objects.
                Return ContactlocationsEntity.CustomProperties
            End Get
        End Property

        ''' <summary> The custom properties for the type of this entity instance.</summary>
        Public Shared ReadOnly Property FieldsCustomProperties() As Dictionary(Of String, Dictionary(Of String, String))
            Get
                Return _fieldsCustomProperties
            End Get
        End Property

        ''' <summary> The custom properties for the type of this entity instance.</summary>
        <Browsable(False)> _
        <System.Xml.Serialization.XmlIgnore()> _
        Public Overrides ReadOnly Property FieldsCustomPropertiesOfType() As Dictionary(Of String, Dictionary(Of String, String))
            Get
                Return ContactlocationsEntity.FieldsCustomProperties
            End Get
        End Property


        ' __LLBLGENPRO_USER_CODE_REGION_START CustomEntityProperties
        ' __LLBLGENPRO_USER_CODE_REGION_END


        ''' <summary>The Contact property of the Entity Contactlocations<br/><br/></summary>
        ''' <remarks>Mapped on  table field: "CONTACTLOCATIONS"."CONTACT", character varying(20), primary key field</remarks>
        Public Overridable Property Contact() As String
            Get
                ' Contact is part of the primary key, varchar(20). A change to it drops the
                ' Contact_ reference through PerformDesyncSetupFKFieldChange.
                Return CType(GetValue(ContactlocationsFieldIndex.Contact, True), String)
            End Get
            Set(ByVal value As String)
                SetValue(ContactlocationsFieldIndex.Contact, value)
            End Set
        End Property

        ''' <summary>The Updatetimestamp property of the Entity Contactlocations<br/><br/></summary>
        ''' <remarks>Mapped on  table field: "CONTACTLOCATIONS"."UPDATETIMESTAMP", timestamp without time zone, not nullable field</remarks>
        Public Overridable Property Updatetimestamp() As Date
            Get
                ' Date is a value type, so a null field cannot be returned as Nothing. Use
                ' TestCurrentFieldValueForNull to tell null from a real date.
                Return CType(GetValue(ContactlocationsFieldIndex.Updatetimestamp, True), Date)
            End Get
            Set(ByVal value As Date)
                SetValue(ContactlocationsFieldIndex.Updatetimestamp, value)
            End Set
        End Property

        ''' <summary>The Createtimestamp property of the Entity Contactlocations<br/><br/></summary>
        ''' <remarks>Mapped on  table field: "CONTACTLOCATIONS"."CREATETIMESTAMP", timestamp without time zone, not nullable field</remarks>
        Public Overridable Property Createtimestamp() As Date
            Get
                ' As with Updatetimestamp, a null value is not visible through this Date property.
                Return CType(GetValue(ContactlocationsFieldIndex.Createtimestamp, True), Date)
            End Get
            Set(ByVal value As Date)
                SetValue(ContactlocationsFieldIndex.Createtimestamp, value)
            End Set
        End Property

        ''' <summary>The Area property of the Entity Contactlocations<br/><br/></summary>
        ''' <remarks>Mapped on  table field: "CONTACTLOCATIONS"."AREA", character varying(20), primary key field, foreign key field</remarks>
        Public Overridable Property Area() As String
            Get
                ' Area is both part of the primary key and the foreign key to AreaEntity. A change
                ' to it drops the Area_ reference.
                Return CType(GetValue(ContactlocationsFieldIndex.Area, True), String)
            End Get
            Set(ByVal value As String)
                SetValue(ContactlocationsFieldIndex.Area, value)
            End Set
        End Property


        <Browsable(False)> _
        Public Overridable Property Area_() As AreaEntity
            Get
                Return _area_
            End Get
            Set(ByVal value As AreaEntity)
                ' While deserializing, sync is set up locally without calling into the related
                ' entity. Otherwise the change goes through the related entity, so both sides of
                ' the relation update together.
                If Me.IsDeserializing Then
                    SetupSyncArea_(value)
                Else
                    ' Setting Nothing when no area is loaded does nothing.
                    If value Is Nothing Then
                        If Not _area_ Is Nothing Then
                            _area_.UnsetRelatedEntity(Me, "Contactlocations")
                        End If
                    Else
                        value.SetRelatedEntity(Me, "Contactlocations")
                    End If
                End If
            End Set
        End Property

        <Browsable(False)> _
        Public Overridable Property Contact_() As ContactEntity
            Get
                Return _contact_
            End Get
            Set(ByVal value As ContactEntity)
                If Me.IsDeserializing Then
                    SetupSyncContact_(value)
                Else
                    ' Setting Nothing when no contact is loaded does nothing.
                    If value Is Nothing Then
                        If Not _contact_ Is Nothing Then
                            _contact_.UnsetRelatedEntity(Me, "Contactlocations")
                        End If
                    Else
                        value.SetRelatedEntity(Me, "Contactlocations")
                    End If
                End If
            End Set
        End Property


        Public Overridable Property Areaname() As String
            Get
                ' With no area loaded this returns the default String value rather than throwing.
                If Me.Area_ Is Nothing Then
                    Return CType(TypeDefaultValue.GetDefaultValue(GetType(String)), String)
                Else
                    Return Me.Area_.Areaname
                End If
            End Get
            Set(ByVal value As String)
                ' The value is written to the loaded area itself, not to this entity. With no area
                ' loaded the assignment is silently dropped.
                If Not Me.Area_ Is Nothing Then
                    Me.Area_.Areaname = value
                End If
            End Set
        End Property

#End Region

        <System.Xml.Serialization.XmlIgnore()> _
        <Browsable(False)> _
        Protected Overrides ReadOnly Property LLBLGenProIsInHierarchyOfType() As InheritanceHierarchyType
            Get
                Return InheritanceHierarchyType.None
            End Get
        End Property
        <System.Xml.Serialization.XmlIgnore()> _
        <Browsable(False)> _
        Protected Overrides ReadOnly Property LLBLGenProIsSubType() As Boolean
            Get
                Return False
            End Get
        End Property
        <Browsable(False)> _
        <System.Xml.Serialization.XmlIgnore()> _
        Public Overrides ReadOnly Property LLBLGenProEntityTypeValue() As Integer
            Get
                Return CType(AlneLio.RealEstate.Data.EntityType.ContactlocationsEntity, Integer)
            End Get
        End Property


        ''' <summary>
        ''' These strings must match the "Area_" and "Contact_" labels used in SetRelatedEntity,
        ''' UnsetRelatedEntity, SetRelatedEntityProperty and GetRelatedData.
        ''' </summary>
        Public NotInheritable Class MemberNames
            Public Shared ReadOnly Area_ As String = "Area_"
            Public Shared ReadOnly Contact_ As String = "Contact_"
            Private Sub New()
            End Sub
        End Class

        ' __LLBLGENPRO_USER_CODE_REGION_START CustomEntityCode
        ' __LLBLGENPRO_USER_CODE_REGION_END


    End Class
End Namespace
