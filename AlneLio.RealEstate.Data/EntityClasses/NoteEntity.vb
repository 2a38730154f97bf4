Imports System.Runtime.Serialization
Imports System.ComponentModel
Imports System.Xml.Serialization
Imports SD.LLBLGen.Pro.ORMSupportClasses
Imports AlneLio.RealEstate.Data.HelperClasses
Imports AlneLio.RealEstate.Data.FactoryClasses
Imports AlneLio.RealEstate.Data.RelationClasses
Namespace EntityClasses
    ''' <summary>Entity class which represents the entity 'Note'.</summary>
    <Serializable()> _
    Public Class NoteEntity
        Inherits CommonEntityBase

#Region "Private Members"

        Private WithEvents _contact_ As ContactEntity
        Private WithEvents _lien_ As LienEntity
        Private WithEvents _property_ As PropertyEntity
        Private WithEvents _repair_ As RepairEntity
        Private Shared _customProperties As Dictionary(Of String, String)
        Private Shared _fieldsCustomProperties As Dictionary(Of String, Dictionary(Of String, String))

#End Region

        ''' <summary>Static CTor for setting up custom property hashtables. Is executed before the first instance of this entity class or derived classes is constructed.</summary>
        Shared Sub New()
            ' Runs once, before the first instance or shared member is used, so the shared
            ' dictionaries are never Nothing when read.
            SetupCustomPropertyHashtables()
        End Sub

        ''' <summary>CTor</summary>
        Public Sub New()
            MyBase.New("NoteEntity")

            InitClassEmpty(Nothing, Me.CreateFields())
        End Sub

        ''' <summary>CTor</summary>
        ''' <param name="fields">Fields object to use for this entity.</param>
        ''' <remarks>Only useful in entity inheritance scenarios.</remarks>
        Public Sub New(ByVal fields As IEntityFields2)
            MyBase.New("NoteEntity")
            ' Only this constructor calls SetName after the base constructor. The fields object is
            ' used exactly as given.
            Me.SetName("NoteEntity")

            InitClassEmpty(Nothing, fields)
        End Sub

        ''' <summary>CTor</summary>
        ''' <param name="validator">The custom validator object for this NoteEntity</param>
        Public Sub New(ByVal validator As IValidator)
            MyBase.New("NoteEntity")

            InitClassEmpty(validator, Me.CreateFields())
        End Sub

        ''' <summary>CTor</summary>
        ''' <param name="noteid">PK value for Note which data should be fetched into this Note object.</param>
        Public Sub New(ByVal noteid As System.String)
            MyBase.New("NoteEntity")

            InitClassEmpty(Nothing, Me.CreateFields())
            ' Assigned after InitClassEmpty, replacing the generated GUID.
            Me.Noteid = noteid
        End Sub

        ''' <summary>CTor</summary>
        ''' <param name="noteid">PK value for Note which data should be fetched into this Note object.</param>
        ''' <param name="validator">The custom validator object for this NoteEntity</param>
        Public Sub New(ByVal noteid As System.String, ByVal validator As IValidator)
            MyBase.New("NoteEntity")

            InitClassEmpty(validator, Me.CreateFields())
            ' Assigned after InitClassEmpty, replacing the generated GUID.
            Me.Noteid = noteid
        End Sub

#Region "Class Property Declarations"

#Region "Custom Properties"
        ''' <summary>Returns a Dictionary(Of String, String) instance which contains the custom properties for this entity object. The entries are of the form Key: name of custom property, Value: value of custom property</summary>
        <Browsable(False), XmlIgnoreAttribute()> _
        Public Overrides ReadOnly Property CustomPropertiesOfType() As Generic.Dictionary(Of String, String)
            Get
                ' The shared dictionary is returned, so a change made through one note is seen by
                ' every NoteEntity.
                Return CustomProperties
            End Get
        End Property

        ''' <summary>Returns a Dictionary(Of String, Dictionary(Of String, String) instance which contains the custom properties (the value) per field (the key) for this entity object.</summary>
        <Browsable(False), XmlIgnoreAttribute()> _
        Public Overrides ReadOnly Property FieldsCustomPropertiesOfType() As Generic.Dictionary(Of String, Dictionary(Of String, String))
            Get
                Return FieldsCustomProperties
            End Get
        End Property

#End Region

        ''' <summary>The Noteid property of the Entity Note<br/><br/></summary>
        Public Overridable Property Noteid() As System.String
            Get
                Return CStr(GetValue(NoteFieldIndex.Noteid, True))
            End Get
            Set(ByVal value As System.String)
                SetValue(NoteFieldIndex.Noteid, value)
            End Set
        End Property

        ''' <summary>The Note property of the Entity Note<br/><br/></summary>
        Public Overridable Property Note() As System.String
            Get
                Return CStr(GetValue(NoteFieldIndex.Note, True))
            End Get
            Set(ByVal value As System.String)
                SetValue(NoteFieldIndex.Note, value)
            End Set
        End Property

        ''' <summary>The Notedate property of the Entity Note<br/><br/></summary>
        Public Overridable Property Notedate() As System.DateTime
            Get
                ' Date is a value type, so a null column cannot come back as Nothing here. Use
                ' TestCurrentFieldValueForNull to tell a null from a stored date.
                Return CDate(GetValue(NoteFieldIndex.Notedate, True))
            End Get
            Set(ByVal value As System.DateTime)
                SetValue(NoteFieldIndex.Notedate, value)
            End Set
        End Property

        ''' <summary>The Updatetimestamp property of the Entity Note<br/><br/></summary>
        Public Overridable Property Updatetimestamp() As System.DateTime
            Get
                ' Same as Notedate: a null value cannot be told apart from a stored date through
                ' this getter alone.
                Return CDate(GetValue(NoteFieldIndex.Updatetimestamp, True))
            End Get
            Set(ByVal value As System.DateTime)
                SetValue(NoteFieldIndex.Updatetimestamp, value)
            End Set
        End Property

        ''' <summary>The Createtimestamp property of the Entity Note<br/><br/></summary>
        Public Overridable Property Createtimestamp() As System.DateTime
            Get
                ' Same as Notedate: a null value cannot be told apart from a stored date through
                ' this getter alone.
                Return CDate(GetValue(NoteFieldIndex.Createtimestamp, True))
            End Get
            Set(ByVal value As System.DateTime)
                SetValue(NoteFieldIndex.Createtimestamp, value)
            End Set
        End Property

        ''' <summary>The Createuser property of the Entity Note<br/><br/></summary>
        Public Overridable Property Createuser() As System.String
            Get
                Return CStr(GetValue(NoteFieldIndex.Createuser, True))
            End Get
            Set(ByVal value As System.String)
                SetValue(NoteFieldIndex.Createuser, value)
            End Set
        End Property

        ''' <summary>The Updateuser property of the Entity Note<br/><br/></summary>
        Public Overridable Property Updateuser() As System.String
            Get
                Return CStr(GetValue(NoteFieldIndex.Updateuser, True))
            End Get
            Set(ByVal value As System.String)
                SetValue(NoteFieldIndex.Updateuser, value)
            End Set
        End Property

        ''' <summary>The Contact property of the Entity Note<br/><br/></summary>
        Public Overridable Property Contact() As System.String
            Get
                Return CStr(GetValue(NoteFieldIndex.Contact, True))
            End Get
            Set(ByVal value As System.String)
                ' Contact is the FK behind Contact_. A change to it reaches
                ' PerformDesyncSetupFKFieldChange, which drops the loaded contact.
                SetValue(NoteFieldIndex.Contact, value)
            End Set
        End Property

        ''' <summary>The Propertyid property of the Entity Note<br/><br/></summary>
        Public Overridable Property Propertyid() As System.String
            Get
                Return CStr(GetValue(NoteFieldIndex.Propertyid, True))
            End Get
            Set(ByVal value As System.String)
                ' Propertyid is the FK behind Property_, and a change drops the loaded property
                ' the same way.
                SetValue(NoteFieldIndex.Propertyid, value)
            End Set
        End Property

        ''' <summary>The Repair property of the Entity Note<br/><br/></summary>
        Public Overridable Property Repair() As System.String
            Get
                Return CStr(GetValue(NoteFieldIndex.Repair, True))
            End Get
            Set(ByVal value As System.String)
                ' Repair is the FK behind Repair_, and a change drops the loaded repair the same
                ' way.
                SetValue(NoteFieldIndex.Repair, value)
            End Set
        End Property

        ''' <summary>The Lien property of the Entity Note<br/><br/></summary>
        Public Overridable Property Lien() As System.String
            Get
                Return CStr(GetValue(NoteFieldIndex.Lien, True))
            End Get
            Set(ByVal value As System.String)
                ' Lien is the FK behind Lien_, and a change drops the loaded lien the same way.
                SetValue(NoteFieldIndex.Lien, value)
            End Set
        End Property

        ''' <summary>Gets / sets related entity of type 'ContactEntity' which has to be set using a fetch action earlier. If no related entity is set for this property, Nothing is returned. </summary>
        <Browsable(False)> _
        Public Overridable Property Contact_() As ContactEntity
            Get
                Return _contact_
            End Get
            Set(ByVal value As ContactEntity)
                ' While deserializing, the link is set up directly on this side, and the related
                ' entity's SetRelatedEntity is not called.
                If Me.IsDeserializing Then
                    Me.SetupSyncContact_(value)
                Else
                    ' Assigning Nothing when no contact is linked does nothing. Otherwise the
                    ' unlink goes through the contact's UnsetRelatedEntity rather than clearing
                    ' _contact_ here.
                    If value Is Nothing Then
                        If Not _contact_ Is Nothing Then
                            Me._contact_.UnsetRelatedEntity(Me, "Note")
                        End If
                    Else
                        ' Linking is likewise driven through the related entity, which is passed
                        ' "Note" as the name of this side.
                        value.SetRelatedEntity(Me, "Note")
                    End If
                End If
            End Set

        End Property


        ''' <summary>Gets / sets related entity of type 'LienEntity' which has to be set using a fetch action earlier. If no related entity is set for this property, Nothing is returned. </summary>
        <Browsable(False)> _
        Public Overridable Property Lien_() As LienEntity
            Get
                Return _lien_
            End Get
            Set(ByVal value As LienEntity)
                ' Same pattern as Contact_: a direct setup while deserializing, otherwise linking
                ' and unlinking go through the lien.
                If Me.IsDeserializing Then
                    Me.SetupSyncLien_(value)
                Else
                    If value Is Nothing Then
                        If Not _lien_ Is Nothing Then
                            Me._lien_.UnsetRelatedEntity(Me, "Note")
                        End If
                    Else
                        value.SetRelatedEntity(Me, "Note")
                    End If
                End If
            End Set

        End Property


        ''' <summary>Gets / sets related entity of type 'PropertyEntity' which has to be set using a fetch action earlier. If no related entity is set for this property, Nothing is returned. </summary>
        <Browsable(False)> _
        Public Overridable Property Property_() As PropertyEntity
            Get
                Return _property_
            End Get
            Set(ByVal value As PropertyEntity)
                ' Same pattern as Contact_: a direct setup while deserializing, otherwise linking
                ' and unlinking go through the property.
                If Me.IsDeserializing Then
                    Me.SetupSyncProperty_(value)
                Else
                    If value Is Nothing Then
                        If Not _property_ Is Nothing Then
                            Me._property_.UnsetRelatedEntity(Me, "Note")
                        End If
                    Else
                        value.SetRelatedEntity(Me, "Note")
                    End If
                End If
            End Set

        End Property


        ''' <summary>Gets / sets related entity of type 'RepairEntity' which has to be set using a fetch action earlier. If no related entity is set for this property, Nothing is returned. </summary>
        <Browsable(False)> _
        Public Overridable Property Repair_() As RepairEntity
            Get
                Return _repair_
            End Get
            Set(ByVal value As RepairEntity)
                ' Same pattern as Contact_: a direct setup while deserializing, otherwise linking
                ' and unlinking go through the repair.
                If Me.IsDeserializing Then
                    Me.SetupSyncRepair_(value)
                Else
                    If value Is Nothing Then
                        If Not _repair_ Is Nothing Then
                            Me._repair_.UnsetRelatedEntity(Me, "Note")
                        End If
                    Else
                        value.SetRelatedEntity(Me, "Note")
                    End If
                End If
            End Set

        End Property


#End Region

#Region "Custom Property Hashtable Setup"
        ''' <summary>Initializes the hashtables for the entity type and entity field custom properties. </summary>
        Private Shared Sub SetupCustomPropertyHashtables()
            _customProperties = New Dictionary(Of String, String)()
            _fieldsCustomProperties = New Dictionary(Of String, Dictionary(Of String, String))()

            Dim fieldHashtable As Dictionary(Of String, String) = Nothing

            fieldHashtable = New Dictionary(Of String, String)()
            ' Each field gets its own empty dictionary, keyed by the field name. Dictionary.Add
            ' throws on a repeated key, which would fail the type initializer and make the class
            ' unusable.
            _fieldsCustomProperties.Add("Noteid", fieldHashtable)
            fieldHashtable = New Dictionary(Of String, String)()
            _fieldsCustomProperties.Add("Note", fieldHashtable)
            fieldHashtable = New Dictionary(Of String, String)()
            _fieldsCustomProperties.Add("Notedate", fieldHashtable)
            fieldHashtable = New Dictionary(Of String, String)()
            _fieldsCustomProperties.Add("Updatetimestamp", fieldHashtable)
            fieldHashtable = New Dictionary(Of String, String)()
            _fieldsCustomProperties.Add("Createtimestamp", fieldHashtable)
            fieldHashtable = New Dictionary(Of String, String)()
            _fieldsCustomProperties.Add("Createuser", fieldHashtable)
            fieldHashtable = New Dictionary(Of String, String)()
            _fieldsCustomProperties.Add("Updateuser", fieldHashtable)
            fieldHashtable = New Dictionary(Of String, String)()
            _fieldsCustomProperties.Add("Contact", fieldHashtable)
            fieldHashtable = New Dictionary(Of String, String)()
            _fieldsCustomProperties.Add("Propertyid", fieldHashtable)
            fieldHashtable = New Dictionary(Of String, String)()
            _fieldsCustomProperties.Add("Repair", fieldHashtable)
            fieldHashtable = New Dictionary(Of String, String)()
            _fieldsCustomProperties.Add("Lien", fieldHashtable)
        End Sub
#End Region

#Region "Related Entity Methods"
        Private Sub DesetupSyncContact_(ByVal signalRelatedEntity As Boolean, ByVal resetFKFields As Boolean)
            ' A new delegate for the same method and instance compares equal under .NET delegate
            ' equality, so it matches the handler added in SetupSyncContact_. resetFKFields
            ' decides whether the Contact FK field is cleared along with the link.
            Me.PerformDesetupSyncRelatedEntity(Me._contact_, New PropertyChangedEventHandler(AddressOf OnContact_PropertyChanged), "Contact_", Relations.ContactEntityUsingContact, True, signalRelatedEntity, "Note", resetFKFields, New Integer() {NoteFieldIndex.Contact})
            ' Cleared only after the library call, which still needs the old reference to detach
            ' it.
            Me._contact_ = Nothing
        End Sub

        ''' <summary>setups the sync logic for member _contact_</summary>
        ''' <param name="relatedEntity">Instance to set as the related entity of type entityType</param>
        Private Sub SetupSyncContact_(ByVal relatedEntity As IEntity2)
            ' The current link is released first, with its FK reset and its change handler
            ' removed. This keeps at most one contact wired to this note. The sync setup below
            ' then attaches the new one.
            Me.DesetupSyncContact_(True, True)
            Me._contact_ = CType(relatedEntity, ContactEntity)
            ' The empty array means no note field is copied from the contact. That is why
            ' OnContact_PropertyChanged has no cases.
            Me.PerformSetupSyncRelatedEntity(Me._contact_, New PropertyChangedEventHandler(AddressOf OnContact_PropertyChanged), "Contact_", Relations.ContactEntityUsingContact, True, New String() {})
        End Sub


        ''' <summary>Handles property change notifications which have to be handled synchronously. It sets the fields on this entity which of related entities are the source for the data. </summary>
        Private Sub OnContact_PropertyChanged(ByVal sender As Object, ByVal e As System.ComponentModel.PropertyChangedEventArgs)
            ' No case labels, because no note field mirrors a contact field. Add a case here only
            ' together with a field name in the array passed in SetupSyncContact_.
            Select Case e.PropertyName
            End Select
        End Sub


        Private Sub DesetupSyncLien_(ByVal signalRelatedEntity As Boolean, ByVal resetFKFields As Boolean)
            Me.PerformDesetupSyncRelatedEntity(Me._lien_, New PropertyChangedEventHandler(AddressOf OnLien_PropertyChanged), "Lien_", Relations.LienEntityUsingLien, True, signalRelatedEntity, "Note", resetFKFields, New Integer() {NoteFieldIndex.Lien})
            Me._lien_ = Nothing
        End Sub

        ''' <summary>setups the sync logic for member _lien_</summary>
        ''' <param name="relatedEntity">Instance to set as the related entity of type entityType</param>
        Private Sub SetupSyncLien_(ByVal relatedEntity As IEntity2)
            ' Same order as SetupSyncContact_: release the old lien, then attach the new one with
            ' no mapped fields.
            Me.DesetupSyncLien_(True, True)
            Me._lien_ = CType(relatedEntity, LienEntity)
            Me.PerformSetupSyncRelatedEntity(Me._lien_, New PropertyChangedEventHandler(AddressOf OnLien_PropertyChanged), "Lien_", Relations.LienEntityUsingLien, True, New String() {})
        End Sub


        ''' <summary>Handles property change notifications which have to be handled synchronously. It sets the fields on this entity which of related entities are the source for the data. </summary>
        Private Sub OnLien_PropertyChanged(ByVal sender As Object, ByVal e As System.ComponentModel.PropertyChangedEventArgs)
            Select Case e.PropertyName
            End Select
        End Sub


        Private Sub DesetupSyncProperty_(ByVal signalRelatedEntity As Boolean, ByVal resetFKFields As Boolean)
            Me.PerformDesetupSyncRelatedEntity(Me._property_, New PropertyChangedEventHandler(AddressOf OnProperty_PropertyChanged), "Property_", Relations.PropertyEntityUsingPropertyid, True, signalRelatedEntity, "Note", resetFKFields, New Integer() {NoteFieldIndex.Propertyid})
            Me._property_ = Nothing
        End Sub

        ''' <summary>setups the sync logic for member _property_</summary>
        ''' <param name="relatedEntity">Instance to set as the related entity of type entityType</param>
        Private Sub SetupSyncProperty_(ByVal relatedEntity As IEntity2)
            ' Same order as SetupSyncContact_: release the old property, then attach the new one
            ' with no mapped fields.
            Me.DesetupSyncProperty_(True, True)
            Me._property_ = CType(relatedEntity, PropertyEntity)
            Me.PerformSetupSyncRelatedEntity(Me._property_, New PropertyChangedEventHandler(AddressOf OnProperty_PropertyChanged), "Property_", Relations.PropertyEntityUsingPropertyid, True, New String() {})
        End Sub


        ''' <summary>Handles property change notifications which have to be handled synchronously. It sets the fields on this entity which of related entities are the source for the data. </summary>
        Private Sub OnProperty_PropertyChanged(ByVal sender As Object, ByVal e As System.ComponentModel.PropertyChangedEventArgs)
            Select Case e.PropertyName
            End Select
        End Sub


        Private Sub DesetupSyncRepair_(ByVal signalRelatedEntity As Boolean, ByVal resetFKFields As Boolean)
            Me.PerformDesetupSyncRelatedEntity(Me._repair_, New PropertyChangedEventHandler(AddressOf OnRepair_PropertyChanged), "Repair_", Relations.RepairEntityUsingRepair, True, signalRelatedEntity, "Note", resetFKFields, New Integer() {NoteFieldIndex.Repair})
            Me._repair_ = Nothing
        End Sub

        ''' <summary>setups the sync logic for member _repair_</summary>
        ''' <param name="relatedEntity">Instance to set as the related entity of type entityType</param>
        Private Sub SetupSyncRepair_(ByVal relatedEntity As IEntity2)
            ' Same order as SetupSyncContact_: release the old repair, then attach the new one
            ' with no mapped fields.
            Me.DesetupSyncRepair_(True, True)
            Me._repair_ = CType(relatedEntity, RepairEntity)
            Me.PerformSetupSyncRelatedEntity(Me._repair_, New PropertyChangedEventHandler(AddressOf OnRepair_PropertyChanged), "Repair_", Relations.RepairEntityUsingRepair, True, New String() {})
        End Sub


        ''' <summary>Handles property change notifications which have to be handled synchronously. It sets the fields on this entity which of related entities are the source for the data. </summary>
        Private Sub OnRepair_PropertyChanged(ByVal sender As Object, ByVal e As System.ComponentModel.PropertyChangedEventArgs)
            Select Case e.PropertyName
            End Select
        End Sub
#End Region


        ''' <summary>Empty CTor for deserialization code use. It doesn't initialize any of the class's member variables</summary>
        <EditorBrowsable(EditorBrowsableState.Never)> _
        Protected Sub New(ByVal info As SerializationInfo, ByVal context As StreamingContext)
            MyBase.New(info, context)

            ' Runs only when the optimization is not Fast, matching GetObjectData. Both sides must
            ' use the same mode and key names, otherwise GetValue throws on a missing key.
            If SerializationHelper.Optimization <> SerializationOptimization.Fast Then
                Me._contact_ = DirectCast(info.GetValue("_contact_", GetType(ContactEntity)), ContactEntity)
                If (Not Me._contact_ Is Nothing) Then
                    ' The AfterSave handler is attached only to a related entity that came back
                    ' non-null.
                    AddHandler Me._contact_.AfterSave, AddressOf Me.OnEntityAfterSave
                End If
                Me._lien_ = DirectCast(info.GetValue("_lien_", GetType(LienEntity)), LienEntity)
                If (Not Me._lien_ Is Nothing) Then
                    AddHandler Me._lien_.AfterSave, AddressOf Me.OnEntityAfterSave
                End If
                Me._property_ = DirectCast(info.GetValue("_property_", GetType(PropertyEntity)), PropertyEntity)
                If (Not Me._property_ Is Nothing) Then
                    AddHandler Me._property_.AfterSave, AddressOf Me.OnEntityAfterSave
                End If
                Me._repair_ = DirectCast(info.GetValue("_repair_", GetType(RepairEntity)), RepairEntity)
                If (Not Me._repair_ Is Nothing) Then
                    AddHandler Me._repair_.AfterSave, AddressOf Me.OnEntityAfterSave
                End If
                ' Runs after all four related members have been restored.
                MyBase.FixupDeserialization(FieldInfoProviderSingleton.GetInstance())
            End If
        End Sub

        ''' <summary>Resets the 1:1 related entities using Relations. See remarks for more information.</summary>
        ''' <param name="fieldIndex">The field of the FK field in this entity which has been changed and will be reset.</param>
        Protected Overrides Sub PerformDesyncSetupFKFieldChange(ByVal fieldIndex As Integer)
            Select Case fieldIndex
                ' By this point the FK field already holds its new value. The link is therefore
                ' dropped with resetFKFields False, because True would wipe the value just
                ' assigned.
                Case NoteFieldIndex.Contact
                    Me.DesetupSyncContact_(True, False)
                    Exit Select
                Case NoteFieldIndex.Propertyid
                    Me.DesetupSyncProperty_(True, False)
                    Exit Select
                Case NoteFieldIndex.Repair
                    Me.DesetupSyncRepair_(True, False)
                    Exit Select
                Case NoteFieldIndex.Lien
                    Me.DesetupSyncLien_(True, False)
                    Exit Select
                Case Else
                    ' Fields that are not one of the four FKs go to the base class.
                    MyBase.PerformDesyncSetupFKFieldChange(fieldIndex)
            End Select
        End Sub

        ''' <summary>Sets the related entity property to the entity specified. For internal use only. </summary>
        ''' <param name="propertyName">Name of the property where the related entity should go.</param>
        ''' <param name="entity">The entity which has to be related to this entity.</param>
        <EditorBrowsable(EditorBrowsableState.Never)> _
        Public Overrides Sub SetRelatedEntityProperty(ByVal propertyName As System.String, ByVal entity As IEntity2)
            Select Case propertyName
                ' An unknown name matches no case and is ignored without error.
                Case "Contact_"
                    Me.Contact_ = CType(entity, ContactEntity)
                    Exit Select
                Case "Lien_"
                    Me.Lien_ = CType(entity, LienEntity)
                    Exit Select
                Case "Property_"
                    Me.Property_ = CType(entity, PropertyEntity)
                    Exit Select
                Case "Repair_"
                    Me.Repair_ = CType(entity, RepairEntity)
                    Exit Select
            End Select
        End Sub

        ''' <summary>Checks for one-way relations in the already fetched related entities and sets the opposite related entities on those related entities, which is set to the 'Me' instance. For internal use only. </summary>
        ''' <param name="propertyName">Name of the last property for the graph to be fetched, for internal use. Pass Nothing (null in c#) to have all one-way relations set.</param>
        ''' <remarks>For 1:1 and m:1 relations, setting the relation can't always be done on the entity which has the FK. So for all 1:1 and m:1 relations in this entity, if one-way, will be set on its related entity if that's the only side we can set it on. For m:1, the other side can't be set as it's a 1:m relation and that information isn't available on this entity.</remarks>
        <EditorBrowsable(EditorBrowsableState.Never)> _
        Protected Overrides Function CheckOneWayRelations(ByVal propertyName As System.String) As Boolean
            ' Never incremented, so for Nothing the result is the base class result alone.
            Dim fieldsSet As Int32 = 0

            Select Case propertyName
                Case Nothing
                    ' Or evaluates both operands, so the base call always runs.
                    Return fieldsSet > 0 Or MyBase.CheckOneWayRelations(Nothing)
                Case Else
                    Return MyBase.CheckOneWayRelations(propertyName)
            End Select
        End Function

        ''' <summary>Sets the related entity property to the entity specified. For internal use only. </summary>
        ''' <param name="relatedEntity">Instance to set as a related entity.</param>
        ''' <param name="fieldName">Name of the field where the entity is related to, so mostly the FK field name.</param>
        <EditorBrowsable(EditorBrowsableState.Never)> _
        Public Overrides Sub SetRelatedEntity(ByVal relatedEntity As IEntity2, ByVal fieldName As System.String)
            Select Case fieldName
                ' Setup runs before OnRelatedEntitySet, so handlers see the link already in place.
                ' A name outside the four cases is ignored.
                Case "Contact_"
                    Me.SetupSyncContact_(relatedEntity)
                    Me.OnRelatedEntitySet(relatedEntity, fieldName)
                    Exit Select
                Case "Lien_"
                    Me.SetupSyncLien_(relatedEntity)
                    Me.OnRelatedEntitySet(relatedEntity, fieldName)
                    Exit Select
                Case "Property_"
                    Me.SetupSyncProperty_(relatedEntity)
                    Me.OnRelatedEntitySet(relatedEntity, fieldName)
                    Exit Select
                Case "Repair_"
                    Me.SetupSyncRepair_(relatedEntity)
                    Me.OnRelatedEntitySet(relatedEntity, fieldName)
                    Exit Select
            End Select
        End Sub

        ''' <summary>Unsets the related entity property which points to the entity specified by relatedEntity. If fieldname is specified, this field is set to null. If not specified, all fields which are mapped onto the entity specified through relatedEntity through field mappings are set to null. For internal use only.</summary>
        ''' <param name="relatedEntity">Entity to unset as a related entity.</param>
        ''' <param name="fieldName">Name of the field where the entity is released from, so mostly the FK field name.</param>
        ''' <param name="signalRelatedEntityManyToOne">if set to true it will notify the manytoone side, if applicable.</param>
        <EditorBrowsable(EditorBrowsableState.Never)> _
        Public Overrides Sub UnsetRelatedEntity(ByVal relatedEntity As IEntity2, ByVal fieldName As System.String, ByVal signalRelatedEntityManyToOne As Boolean)
            Select Case fieldName
                ' signalRelatedEntity False keeps this call from signalling the related entity
                ' back. resetFKFields True clears the FK field. The signalRelatedEntityManyToOne
                ' argument is not read.
                Case "Contact_"
                    Me.DesetupSyncContact_(False, True)
                    Me.OnRelatedEntityUnset(relatedEntity, fieldName)
                    Exit Select
                Case "Lien_"
                    Me.DesetupSyncLien_(False, True)
                    Me.OnRelatedEntityUnset(relatedEntity, fieldName)
                    Exit Select
                Case "Property_"
                    Me.DesetupSyncProperty_(False, True)
                    Me.OnRelatedEntityUnset(relatedEntity, fieldName)
                    Exit Select
                Case "Repair_"
                    Me.DesetupSyncRepair_(False, True)
                    Me.OnRelatedEntityUnset(relatedEntity, fieldName)
                    Exit Select
            End Select
        End Sub

        ''' <summary>Gets a List of all entity objects which this entity references through its foreign keys. The entities returned are the targets of the FK fields, coming from this entity. </summary>
        ''' <returns>List of entities referenced by the FK fields of this entity</returns>
        Public Overrides Function GetDependingRelatedEntities() As List(Of IEntity2)
            ' No entities are listed here. The four related entities set on this note are returned
            ' by GetDependentRelatedEntities.
            Dim toReturn As New List(Of IEntity2)()
            Return toReturn
        End Function

        ''' <summary>Gets a List of all entity objects which reference this entity through their foreign keys. The entities returned point to this entity. </summary>
        ''' <returns>List of entities pointing to this entity through their FK fields</returns>
        Public Overrides Function GetDependentRelatedEntities() As List(Of IEntity2)
            ' Unset links are skipped, so the list holds zero to four entities, in the order
            ' contact, lien, property, repair.
            Dim toReturn As New List(Of IEntity2)()
            If (Not Me._contact_ Is Nothing) Then
                toReturn.Add(Me._contact_)
            End If
            If (Not Me._lien_ Is Nothing) Then
                toReturn.Add(Me._lien_)
            End If
            If (Not Me._property_ Is Nothing) Then
                toReturn.Add(Me._property_)
            End If
            If (Not Me._repair_ Is Nothing) Then
                toReturn.Add(Me._repair_)
            End If
            Return toReturn
        End Function

        ''' <summary>Gets a list of all entity collections stored as member variables in this entity. </summary>
        ''' <returns>List with entity collections</returns>
        Public Overrides Function GetMemberEntityCollections() As List(Of IEntityCollection2)
            ' This entity holds no member collections, so the list is always empty.
            Dim toReturn As New List(Of IEntityCollection2)()
            Return toReturn
        End Function

        ''' <summary>Serializes this entity using the .NET Framework serialization routines</summary>
        ''' <param name="info">The SerializationInfo into which the object data is stored.</param>
        ''' <param name="context">The StreamingContext for the current serialization process.</param>
        ''' <remarks>Used for .NET Binary and Soap serialization</remarks>
        Public Overrides Sub GetObjectData(ByVal info As SerializationInfo, ByVal context As StreamingContext)

            ' The four keys are written only in this mode. The deserialization constructor reads
            ' them under the same condition.
            If SerializationHelper.Optimization <> SerializationOptimization.Fast Then
                Dim entityToSerialize As IEntity2 = Nothing
                Dim collectionToSerialize As IEntityCollection2 = Nothing
                ' Serializes all related entities which have a FK field on this entity, so both PK/FK and FK/PK related
                entityToSerialize = Nothing
                ' A note marked for deletion writes Nothing for each link, so its related entities
                ' are left out of the stream. The key is still written, which the deserialization
                ' constructor relies on.
                If Not Me.MarkedForDeletion Then
                    entityToSerialize = Me._contact_
                End If
                info.AddValue("_contact_", entityToSerialize)
                entityToSerialize = Nothing
                If Not Me.MarkedForDeletion Then
                    entityToSerialize = Me._lien_
                End If
                info.AddValue("_lien_", entityToSerialize)
                entityToSerialize = Nothing
                If Not Me.MarkedForDeletion Then
                    entityToSerialize = Me._property_
                End If
                info.AddValue("_property_", entityToSerialize)
                entityToSerialize = Nothing
                If Not Me.MarkedForDeletion Then
                    entityToSerialize = Me._repair_
                End If
                info.AddValue("_repair_", entityToSerialize)

            End If

            ' Called in both modes, after the related entities have been added.
            MyBase.GetObjectData(info, context)
        End Sub

        ''' <summary>Returns true if the original value for the field with the fieldIndex passed in represents null/not set in the database. For fields which represent the primary key of this entity a check is made if the field is part of the PK of the row in the database. </summary>
        ''' <param name="fieldIndex">Index of the field to test if that field represents a null value in the database.</param>
        ''' <returns>true if the field with the index passed in represents null in the database</returns>
        Public Function TestOriginalFieldValueForNull(ByVal fieldIndex As NoteFieldIndex) As Boolean
            ' Reads the IsNull flag of the field object itself, while TestCurrentFieldValueForNull
            ' asks the entity about the current value.
            Return DirectCast(Me.Fields(fieldIndex), IEntityFieldCore).IsNull
        End Function

        ''' <summary>Returns true if the current value for the field with the fieldIndex passed in represents null/not set in the database. For fields which represent the primary key of this entity a check is made if the field is part of the PK of the row in the database. </summary>
        ''' <param name="fieldIndex">Index of the field to test if that field represents a null value in the database.</param>
        ''' <returns>true if the field with the index passed in represents null in the database</returns>
        Public Function TestCurrentFieldValueForNull(ByVal fieldIndex As NoteFieldIndex) As Boolean
            Return Me.CheckIfCurrentFieldValueIsNull(fieldIndex)
        End Function

        ''' <summary>Retrieves the all the relations this entity type has, whether they're directly or indirectly (via an other entity) related to this entity. </summary>
        ''' <returns>All relations of this entity, whether they're directly or indirectly related to this entity.</returns>
        Public Overrides Function GetAllRelations() As List(Of IEntityRelation)
            ' Builds a new NoteRelations on every call.
            Return (New NoteRelations()).GetAllRelations()
        End Function

        ''' <summary>Returns a new IRelationPredicateBucket object which contains the filter to fetch the related entity of type 'ContactEntity'</summary>
        Public Overridable Function GetRelationInfoContact_() As IRelationPredicateBucket
            Dim bucket As IRelationPredicateBucket = New RelationPredicateBucket()


            ' Matches the contact's PK against this note's current Contact value. Each call builds
            ' a new bucket, so a caller can add predicates without affecting other calls.
            bucket.PredicateExpression.Add(New FieldCompareValuePredicate(ContactFields.Contactid, Nothing, ComparisonOperator.Equal, Me.Contact))
            Return bucket
        End Function

        ''' <summary>Returns a new IRelationPredicateBucket object which contains the filter to fetch the related entity of type 'LienEntity'</summary>
        Public Overridable Function GetRelationInfoLien_() As IRelationPredicateBucket
            Dim bucket As IRelationPredicateBucket = New RelationPredicateBucket()


            ' Same pattern as GetRelationInfoContact_, matching Lienid against the Lien field.
            bucket.PredicateExpression.Add(New FieldCompareValuePredicate(LienFields.Lienid, Nothing, ComparisonOperator.Equal, Me.Lien))
            Return bucket
        End Function

        ''' <summary>Returns a new IRelationPredicateBucket object which contains the filter to fetch the related entity of type 'PropertyEntity'</summary>
        Public Overridable Function GetRelationInfoProperty_() As IRelationPredicateBucket
            Dim bucket As IRelationPredicateBucket = New RelationPredicateBucket()


            ' Same pattern as GetRelationInfoContact_, matching the property's Propertyid against
            ' this note's Propertyid.
            bucket.PredicateExpression.Add(New FieldCompareValuePredicate(PropertyFields.Propertyid, Nothing, ComparisonOperator.Equal, Me.Propertyid))
            Return bucket
        End Function

        ''' <summary>Returns a new IRelationPredicateBucket object which contains the filter to fetch the related entity of type 'RepairEntity'</summary>
        Public Overridable Function GetRelationInfoRepair_() As IRelationPredicateBucket
            Dim bucket As IRelationPredicateBucket = New RelationPredicateBucket()


            ' Same pattern as GetRelationInfoContact_, matching Repairid against the Repair field.
            bucket.PredicateExpression.Add(New FieldCompareValuePredicate(RepairFields.Repairid, Nothing, ComparisonOperator.Equal, Me.Repair))
            Return bucket
        End Function


        ''' <summary>Gets all related data objects, related to this entity with a relationtype of value 1:1 or m:1, which are mapped on this entity's addressable members. Is a utility routine for the databinding engine and others. The name of the member is the key in the hashtable returned.</summary>
        ''' <returns>Hashtable which contains all available related data elements (currently loaded), related to this entity through a 1:1 or m:1 releationtype.</returns>
        ''' <remarks>Can be used to get related data for the Databinding.</remarks>
        Public Overrides Function GetRelatedData() As Dictionary(Of String, Object)
            Dim toReturn As New Dictionary(Of String, Object)()
            ' All four keys are always present, and an unset link gives a Nothing value.
            toReturn.Add("Contact_", _contact_)
            toReturn.Add("Lien_", _lien_)
            toReturn.Add("Property_", _property_)
            toReturn.Add("Repair_", _repair_)
            Return toReturn
        End Function

        ''' <summary>Passes the active context of this entity on to the related entities which are set.</summary>
        Protected Overrides Sub AddInternalsToContext()
            If Not _contact_ Is Nothing Then
                ' Only links that are set receive this entity's context.
                _contact_.ActiveContext = ActiveContext
            End If
            If Not _lien_ Is Nothing Then
                _lien_.ActiveContext = ActiveContext
            End If
            If Not _property_ Is Nothing Then
                _property_.ActiveContext = ActiveContext
            End If
            If Not _repair_ Is Nothing Then
                _repair_.ActiveContext = ActiveContext
            End If
        End Sub

        ''' <summary>Initializes the members of this entity and its collections and performs other initialization tasks.</summary>
        Protected Overridable Sub InitClassMembers()
            ' member initialization code
            _contact_ = Nothing
            ' Links are cleared before dependency injection, so injected code starts from an
            ' entity with no related entities.
            _lien_ = Nothing
            _property_ = Nothing
            _repair_ = Nothing
            ' Init dependency injection
            Me.PerformDependencyInjection()

            ' Runs last, after the links are cleared and dependencies injected.
            OnInitClassMembersComplete()
        End Sub

        ''' <summary>Initializes this entity with empty values.</summary>
        Protected Overridable Sub InitClassEmpty(ByVal validator As IValidator, ByVal fields As IEntityFields2)
            Me.OnInitializing()
            ' Fields must be assigned before InitClassMembers and before the state check below,
            ' since the check and the property setters both work on this field set.
            Me.Fields = fields
            Me.IsNew = True
            Me.Validator = validator
            Me.InitClassMembers()

            ' Defaults are filled in only when the field set is in the New state. A field set
            ' passed in through the inheritance constructor in any other state keeps its values
            ' untouched.
            If Me.Fields.State = EntityState.New Then
                ' initialize PK fields with a new value if they're not set. 
                Me.Noteid = System.Guid.NewGuid().ToString()
                ' Notedate and Createtimestamp come from two separate reads of local time, so they
                ' can differ by a few ticks. Updatetimestamp, Createuser and Updateuser are left
                ' unset here.
                Me.Notedate = Date.Now
                Me.Createtimestamp = Date.Now
            End If

            Me.OnInitialized()
        End Sub

#Region "Custom Property Hashtable Getters"
        <Browsable(False)> _
        Public Shared ReadOnly Property CustomProperties() As Dictionary(Of String, String)
            Get
                Return _customProperties
            End Get
        End Property

        <Browsable(False)> _
        Public Shared ReadOnly Property FieldsCustomProperties() As Dictionary(Of String, Dictionary(Of String, String))
            Get
                Return _fieldsCustomProperties
            End Get
        End Property

#End Region

        ''' <summary>Gets an IPrefetchPathElement2 object which contains the information for an object graph which is to be fetched related to the current entity. </summary>
        ''' <returns>An IPrefetchPathElement2 instance which contains directives how to fetch a part of an object graph.</returns>
        Public Shared ReadOnly Property PrefetchPathContact_() As IPrefetchPathElement2
            Get
                ' A new element and collection are built on every call, so a caller can adjust one
                ' without affecting other fetches.
                Return New PrefetchPathElement2(New EntityCollection(EntityFactoryCache2.GetEntityFactory(GetType(ContactEntityFactory))), _
                    Relations.ContactEntityUsingContact, _
                     CInt(EntityType.NoteEntity), CInt(EntityType.ContactEntity), 0, Nothing, Nothing, Nothing, Nothing, "Contact_", RelationType.ManyToOne)
            End Get

        End Property

        ''' <summary>Gets an IPrefetchPathElement2 object which contains the information for an object graph which is to be fetched related to the current entity. </summary>
        ''' <returns>An IPrefetchPathElement2 instance which contains directives how to fetch a part of an object graph.</returns>
        Public Shared ReadOnly Property PrefetchPathLien_() As IPrefetchPathElement2
            Get
                Return New PrefetchPathElement2(New EntityCollection(EntityFactoryCache2.GetEntityFactory(GetType(LienEntityFactory))), _
                    Relations.LienEntityUsingLien, _
                     CInt(EntityType.NoteEntity), CInt(EntityType.LienEntity), 0, Nothing, Nothing, Nothing, Nothing, "Lien_", RelationType.ManyToOne)
            End Get

        End Property

        ''' <summary>Gets an IPrefetchPathElement2 object which contains the information for an object graph which is to be fetched related to the current entity. </summary>
        ''' <returns>An IPrefetchPathElement2 instance which contains directives how to fetch a part of an object graph.</returns>
        Public Shared ReadOnly Property PrefetchPathProperty_() As IPrefetchPathElement2
            Get
                Return New PrefetchPathElement2(New EntityCollection(EntityFactoryCache2.GetEntityFactory(GetType(PropertyEntityFactory))), _
                    Relations.PropertyEntityUsingPropertyid, _
                     CInt(EntityType.NoteEntity), CInt(EntityType.PropertyEntity), 0, Nothing, Nothing, Nothing, Nothing, "Property_", RelationType.ManyToOne)
            End Get

        End Property

        ''' <summary>Gets an IPrefetchPathElement2 object which contains the information for an object graph which is to be fetched related to the current entity. </summary>
        ''' <returns>An IPrefetchPathElement2 instance which contains directives how to fetch a part of an object graph.</returns>
        Public Shared ReadOnly Property PrefetchPathRepair_() As IPrefetchPathElement2
            Get
                Return New PrefetchPathElement2(New EntityCollection(EntityFactoryCache2.GetEntityFactory(GetType(RepairEntityFactory))), _
                    Relations.RepairEntityUsingRepair, _
                     CInt(EntityType.NoteEntity), CInt(EntityType.RepairEntity), 0, Nothing, Nothing, Nothing, Nothing, "Repair_", RelationType.ManyToOne)
            End Get

        End Property


        ''' <summary>Returns a new instance of the relations object of this entity</summary>
        ''' <returns>a NoteRelations instance</returns>
        Public Shared ReadOnly Property Relations() As NoteRelations
            Get
                ' A new instance on every call, so callers never share one relations object.
                Return New NoteRelations()
            End Get
        End Property

        ''' <summary>Gets the type of the hierarchy this entity is in.</summary>
        <Browsable(False), XmlIgnoreAttribute()> _
        Protected Overrides ReadOnly Property LLBLGenProIsInHierarchyOfType() As InheritanceHierarchyType
            Get
                Return InheritanceHierarchyType.None
            End Get
        End Property

        ''' <summary>Gets a value indicating whether this entity is a subtype</summary>
        <XmlIgnoreAttribute(), Browsable(False)> _
        Protected Overrides ReadOnly Property LLBLGenProIsSubType() As Boolean
            Get
                Return False
            End Get
        End Property

        ''' <summary>Returns the EntityType enum value for this entity.</summary>
        <XmlIgnoreAttribute(), Browsable(False)> _
        Public Overrides ReadOnly Property LLBLGenProEntityTypeValue() As Integer
            Get
                Return CInt(EntityType.NoteEntity)
            End Get
        End Property


        ''' <summary>Creates the IEntityFields2 object used for internal purposes.</summary>
        ''' <returns>IEntityFields2 object.</returns>
        Protected Overridable Function CreateFields() As IEntityFields2
            Return EntityFieldsFactory.CreateEntityFieldsObject(EntityType.NoteEntity)
        End Function

        ''' <summary>Creates the IEntityFactory2 object which is used to construct instances of this entity and other Entities.</summary>
        ''' <returns>IEntityFactory2 object</returns>
        Protected Overrides Function CreateEntityFactory() As IEntityFactory2
            Return EntityFactoryCache2.GetEntityFactory(GetType(NoteEntityFactory))
        End Function

        ''' <summary>Adds any member entity collections to the Queue specified.</summary>
        ''' <param name="collectionsQueue">The collections queue.</param>
        Protected Overrides Sub AddToMemberEntityCollectionsQueue(ByVal collectionsQueue As Queue(Of IEntityCollection2))
            MyBase.AddToMemberEntityCollectionsQueue(collectionsQueue)
        End Sub

        ''' <summary>Gets the member entity collections with a fetch depth > 0, and adds them to the Queue specified.</summary>
        ''' <param name="collectionsQueue">The collections queue.</param>
        Protected Overrides Sub GetFromMemberEntityCollectionsQueue(ByVal collectionsQueue As Queue(Of IEntityCollection2))
            MyBase.GetFromMemberEntityCollectionsQueue(collectionsQueue)
        End Sub

        ''' <summary>Determines whether there are populated member entity collections (having at least one entity).</summary>
        ''' <returns>true if populated, false otherwise</returns>
        Protected Overrides Function HasPopulatedMemberEntityCollections() As Boolean
            Return MyBase.HasPopulatedMemberEntityCollections()
        End Function

        ''' <summary>Creates the member entity collections and adds them to the Queue specified, if they should be fetched inside a transaction.</summary>
        ''' <param name="collectionsQueue">The collections queue.</param>
        ''' <param name="requiredQueue">The required queue.</param>
        Protected Overrides Sub CreateMemberEntityCollectionsQueue(ByVal collectionsQueue As Queue(Of IEntityCollection2), ByVal requiredQueue As Queue(Of Boolean))
            MyBase.CreateMemberEntityCollectionsQueue(collectionsQueue, requiredQueue)
            Dim toAdd As IEntityCollection2 = Nothing
        End Sub

        ''' <summary>Creates a new instance of the TypeDefaultValue type</summary>
        Protected Overrides Function CreateTypeDefaultValueProvider() As ITypeDefaultValue
            Return New TypeDefaultValue()
        End Function

        ''' <summary>Names of the members which hold the related entities of this entity.</summary>
        Public NotInheritable Class MemberNames
            ''' <summary>
            ''' These strings must equal the case labels in SetRelatedEntityProperty,
            ''' SetRelatedEntity and UnsetRelatedEntity, and the names given to the prefetch paths.
            ''' </summary>
            Public Shared ReadOnly Contact_ As String = "Contact_"
            Public Shared ReadOnly Lien_ As String = "Lien_"
            Public Shared ReadOnly Property_ As String = "Property_"
            Public Shared ReadOnly Repair_ As String = "Repair_"

            ''' <summary>
            ''' The private constructor keeps this class from being instantiated, since it only
            ''' holds shared names.
            ''' </summary>
            Private Sub New()
            End Sub
        End Class
    End Class
End Namespace
