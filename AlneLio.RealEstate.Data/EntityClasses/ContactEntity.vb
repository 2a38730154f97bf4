' Represents one Contact record as an object whose scalar values live in a field collection held
' by the base class, indexed by ContactFieldIndex and read and written through GetValue and
' SetValue. Around those fields it keeps three kinds of relation. Ten lazily created collections
' hold related entities that point back to the contact. Five read-only collections hold entities
' reached through a link entity. One Marketing reference is kept in step with the Marketing
' foreign-key field by the SetupSync and DesetupSync helpers. Every public constructor ends in
' InitClassEmpty, which gives a new record a GUID string key and a creation time. Binary
' serialization writes the members by name in GetObjectData and reads them back in the protected
' constructor, while the three collection-queue overrides pass the fifteen collections by
' position, so their orders must stay identical.
Imports System
Imports System.ComponentModel
Imports System.Runtime.Serialization
Imports System.Collections
Imports System.Collections.Generic
Imports System.Xml.Serialization
Imports SD.LLBLGen.Pro.ORMSupportClasses
Imports AlneLio.RealEstate.Data.FactoryClasses
Imports AlneLio.RealEstate.Data.HelperClasses
Imports AlneLio.RealEstate.Data.RelationClasses

Namespace EntityClasses
    ''' <summary>
    ''' Entity class which represents the entity 'Contact'.
    ''' </summary>
    <Serializable()> _
    Public Class ContactEntity
        Inherits CommonEntityBase
        Implements Global.DevExpress.Data.IDataDictionary


        ''' <summary>
        ''' Supplies the label for this entity as a whole through the DevExpress data-dictionary
        ''' interface; the text is fixed and does not depend on any field value or instance state.
        ''' </summary>
        Public Function GetDataSourceDisplayName() As String Implements Global.DevExpress.Data.IDataDictionary.GetDataSourceDisplayName
            Return "Contact Fields"
        End Function
        ''' <summary>
        ''' Maps a data member name to a readable label by comparing it with the Name of each field
        ''' entry in Fields, so the match follows the field collection rather than a copied literal.
        ''' The Case expressions are evaluated top to bottom and the first equal one wins; string
        ''' equality follows the project's Option Compare setting. For example, when dataMember
        ''' equals the name of the Workphone field, the result is "Work Phone".
        ''' </summary>
        Public Function GetObjectDisplayName(ByVal dataMember As String) As String Implements Global.DevExpress.Data.IDataDictionary.GetObjectDisplayName
            Select Case dataMember
                Case Fields(ContactFieldIndex.Address).Name
                    Return "Address"
                Case Fields(ContactFieldIndex.City).Name
                    Return "City"
                Case Fields(ContactFieldIndex.County).Name
                    Return "County"
                Case Fields(ContactFieldIndex.Email).Name
                    Return "Email"
                Case Fields(ContactFieldIndex.Fax).Name
                    Return "Fax"
                Case Fields(ContactFieldIndex.Firstname).Name
                    Return "First Name"
                Case Fields(ContactFieldIndex.Lastname).Name
                    Return "Last Name"
                Case Fields(ContactFieldIndex.Mobile).Name
                    Return "Mobile"
                ' The combined Name field gets its own label, distinct from the separate first and
                ' last name fields above and below it.
                Case Fields(ContactFieldIndex.Name).Name
                    Return "Full Name"
                Case Fields(ContactFieldIndex.Phone).Name
                    Return "Phone"
                Case Fields(ContactFieldIndex.State).Name
                    Return "State"
                Case Fields(ContactFieldIndex.Website).Name
                    Return "Website"
                Case Fields(ContactFieldIndex.Workphone).Name
                    Return "Work Phone"
                Case Fields(ContactFieldIndex.Zip).Name
                    Return "Zip Code"
            End Select
            ' Members with no case here get Nothing. This covers the key, the create/update
            ' timestamp and user fields, the Marketing key and every related-entity member, and it
            ' leaves the caller to fall back on its own naming.
            Return Nothing
        End Function
#Region "Private Members"

        ''' <summary>
        ''' Backing fields for the ten one-to-many collections, _buyeroffer through _residence. Each
        ''' stays Nothing until its property getter creates it or deserialization or the collection
        ''' queue supplies one. The Nothing-versus-allocated state matters to
        ''' HasPopulatedMemberEntityCollections, AddInternalsToContext and GetObjectData.
        ''' </summary>
        Private WithEvents _buyeroffer As EntityCollection(Of BuyerofferEntity)
        Private WithEvents _calllog As EntityCollection(Of CalllogEntity)
        Private WithEvents _contactlocations As EntityCollection(Of ContactlocationsEntity)
        Private WithEvents _contactreminder As EntityCollection(Of ContactreminderEntity)
        Private WithEvents _employment As EntityCollection(Of EmploymentEntity)
        Private WithEvents _file As EntityCollection(Of FileEntity)
        Private WithEvents _letterrecipient As EntityCollection(Of LetterrecipientEntity)
        Private WithEvents _note As EntityCollection(Of NoteEntity)
        Private WithEvents _repairbid As EntityCollection(Of RepairbidEntity)
        Private WithEvents _residence As EntityCollection(Of ResidenceEntity)
        ''' <summary>
        ''' Backing fields for the five collections reached through a link entity. Their getters
        ''' mark them read-only, so items enter them only through the unlock-add-relock sequence in
        ''' SetRelatedEntityProperty.
        ''' </summary>
        Private WithEvents _areaCollectionViaContactlocations As EntityCollection(Of AreaEntity)
        Private WithEvents _letterscheduleCollectionViaLetterrecipient As EntityCollection(Of LetterscheduleEntity)
        Private WithEvents _propertyleadCollectionViaBuyeroffer As EntityCollection(Of PropertyleadEntity)
        Private WithEvents _reminderCollectionViaContactreminder As EntityCollection(Of ReminderEntity)
        Private WithEvents _repairCollectionViaRepairbid As EntityCollection(Of RepairEntity)
        ''' <summary>
        ''' Single many-to-one reference. It is changed within this class by SetupSyncMarketing_ and
        ''' DesetupSyncMarketing_, and directly by the deserializing constructor.
        ''' </summary>
        Private WithEvents _marketing_ As MarketingEntity
#End Region

        ''' <summary>
        ''' Shared by all instances and filled once by the static constructor.
        ''' SetupCustomPropertyHashtables creates this dictionary but adds no entries to it, so it
        ''' is empty.
        ''' </summary>
        Private Shared _customProperties As Dictionary(Of String, String)
        ''' <summary>
        ''' Keyed by field name. Each of the twenty field names maps to its own empty inner
        ''' dictionary, created in SetupCustomPropertyHashtables.
        ''' </summary>
        Private Shared _fieldsCustomProperties As Dictionary(Of String, Dictionary(Of String, String))

        ''' <summary> Static constructor, sets up the custom property tables.</summary>
        Shared Sub New()
            ' The shared constructor runs before any shared or instance member of the type is
            ' first used, so CustomProperties and FieldsCustomProperties are already set when any
            ' code reads them.
            SetupCustomPropertyHashtables()
        End Sub

        ''' <summary> Initializes class with empty data, as if it is a new Entity. </summary>
        ''' <remarks> Uses a default field collection, already accessible through Fields property </remarks>
        Public Sub New()
            ' Each public constructor passes the same entity name to the base and then delegates
            ' to InitClassEmpty. They differ only in which field set and validator they supply,
            ' and in whether a key is assigned afterwards.
            MyBase.New("ContactEntity")

            ' No validator is given, and the default field set comes from CreateFields, so the
            ' entity starts as a new record with a generated key.
            InitClassEmpty(Nothing, CreateFields())
        End Sub

        ''' <summary> Initializes class with empty data, as if it is a new Entity. </summary>
        ''' <param name="fieldsToUse">Fields object to set in context. Ready for use.</param>
        ''' <remarks>Fields object must match the fields for the entity. </remarks>
        Public Sub New(ByVal fieldsToUse As IEntityFields2)
            MyBase.New("ContactEntity")

            ' Only this overload calls SetName as well. The supplied fields must follow the
            ' Contact layout, because every property indexes them by ContactFieldIndex. If their
            ' state is not New, InitClassEmpty generates no key or timestamp.
            SetName("ContactEntity")
            InitClassEmpty(Nothing, fieldsToUse)
        End Sub

        ''' <summary> Initializes class with empty data, as if it is a new Entity. </summary>
        ''' <param name="validatorToUse">The custom validator object for this ContactEntity</param>
        ''' <remarks> Uses a default field collection, already accessible through Fields property </remarks>
        Public Sub New(ByVal validatorToUse As IValidator)
            MyBase.New("ContactEntity")

            ' Same as the parameterless constructor except that the given validator is stored on
            ' the base before the members are initialized.
            InitClassEmpty(validatorToUse, CreateFields())
        End Sub


        ''' <summary> Initializes class with the passed in PK value. If the PK value isn't found in the persistent storage, the entity will
        ''' have to be saved to make it persist.</summary>
        ''' <param name="contactidValue"></param>
        ''' <remarks> Uses a default field collection, already accessible through Fields property </remarks>
        Public Sub New(ByVal contactidValue As String)
            MyBase.New("ContactEntity")

            ' InitClassEmpty has already put a fresh GUID into Contactid, and the next line
            ' overwrites it with the caller's value. The entity is still flagged IsNew, so nothing
            ' is read from storage here.
            InitClassEmpty(Nothing, CreateFields())
            Me.Contactid = contactidValue

        End Sub

        ''' <summary> Initializes class with the passed in PK value. If the PK value isn't found in the persistent storage, the entity will
        ''' have to be saved to make it persist.</summary>
        ''' <param name="contactidValue"></param>
        ''' <param name="validatorToUse">The custom validator object for this ContactEntity</param>
        ''' <remarks> Uses a default field collection, already accessible through Fields property </remarks>
        Public Sub New(ByVal contactidValue As String, ByVal validatorToUse As IValidator)
            MyBase.New("ContactEntity")

            InitClassEmpty(validatorToUse, CreateFields())
            ' As in the single-argument overload, the generated key is replaced by the supplied
            ' one after the validator has been set, and the entity remains marked as new.
            Me.Contactid = contactidValue

        End Sub

        ''' <summary> Protected constructor, only used by the serialization framework for deserialization.</summary>
        <EditorBrowsable(EditorBrowsableState.Never)> _
        Protected Sub New(ByVal info As SerializationInfo, ByVal context As StreamingContext)
            ' The base restores its own state, including the fields, before this class reads its
            ' related members.
            MyBase.New(info, context)

            ' In Fast mode GetObjectData writes none of these keys, so they are not read here
            ' either and every related member stays Nothing. Both sides depend on the same
            ' SerializationHelper setting, and a mismatch would make GetValue look for names that
            ' were never written.
            If SerializationHelper.Optimization <> SerializationOptimization.Fast Then
                ' Each key string must match the one written in GetObjectData;
                ' SerializationInfo.GetValue throws when a name is absent. A collection that was
                ' empty or skipped because the entity was marked for deletion was written as
                ' Nothing, comes back as Nothing here, and is recreated empty by its property
                ' getter on first access.
                _buyeroffer = CType(info.GetValue("_buyeroffer", GetType(EntityCollection(Of BuyerofferEntity))), EntityCollection(Of BuyerofferEntity))
                _calllog = CType(info.GetValue("_calllog", GetType(EntityCollection(Of CalllogEntity))), EntityCollection(Of CalllogEntity))
                _contactlocations = CType(info.GetValue("_contactlocations", GetType(EntityCollection(Of ContactlocationsEntity))), EntityCollection(Of ContactlocationsEntity))
                _contactreminder = CType(info.GetValue("_contactreminder", GetType(EntityCollection(Of ContactreminderEntity))), EntityCollection(Of ContactreminderEntity))
                _employment = CType(info.GetValue("_employment", GetType(EntityCollection(Of EmploymentEntity))), EntityCollection(Of EmploymentEntity))
                _file = CType(info.GetValue("_file", GetType(EntityCollection(Of FileEntity))), EntityCollection(Of FileEntity))
                _letterrecipient = CType(info.GetValue("_letterrecipient", GetType(EntityCollection(Of LetterrecipientEntity))), EntityCollection(Of LetterrecipientEntity))
                _note = CType(info.GetValue("_note", GetType(EntityCollection(Of NoteEntity))), EntityCollection(Of NoteEntity))
                _repairbid = CType(info.GetValue("_repairbid", GetType(EntityCollection(Of RepairbidEntity))), EntityCollection(Of RepairbidEntity))
                _residence = CType(info.GetValue("_residence", GetType(EntityCollection(Of ResidenceEntity))), EntityCollection(Of ResidenceEntity))
                _areaCollectionViaContactlocations = CType(info.GetValue("_areaCollectionViaContactlocations", GetType(EntityCollection(Of AreaEntity))), EntityCollection(Of AreaEntity))
                _letterscheduleCollectionViaLetterrecipient = CType(info.GetValue("_letterscheduleCollectionViaLetterrecipient", GetType(EntityCollection(Of LetterscheduleEntity))), EntityCollection(Of LetterscheduleEntity))
                _propertyleadCollectionViaBuyeroffer = CType(info.GetValue("_propertyleadCollectionViaBuyeroffer", GetType(EntityCollection(Of PropertyleadEntity))), EntityCollection(Of PropertyleadEntity))
                _reminderCollectionViaContactreminder = CType(info.GetValue("_reminderCollectionViaContactreminder", GetType(EntityCollection(Of ReminderEntity))), EntityCollection(Of ReminderEntity))
                _repairCollectionViaRepairbid = CType(info.GetValue("_repairCollectionViaRepairbid", GetType(EntityCollection(Of RepairEntity))), EntityCollection(Of RepairEntity))

                ' The reference is assigned straight to the field without going through the
                ' Marketing_ setter or SetupSyncMarketing_, so the only wiring done here is the
                ' AfterSave subscription below, and only when an instance was stored.
                _marketing_ = CType(info.GetValue("_marketing_", GetType(MarketingEntity)), MarketingEntity)
                If Not _marketing_ Is Nothing Then
                    AddHandler _marketing_.AfterSave, AddressOf OnEntityAfterSave
                End If

                ' Runs only after all sixteen related members have been restored, using the shared
                ' field-info provider, and it is skipped entirely in Fast mode along with the
                ' member reads.
                MyBase.FixupDeserialization(FieldInfoProviderSingleton.GetInstance())
            End If
        End Sub

        ''' <summary>Performs the desync setup when a FK field changed.</summary>
        ''' <param name="fieldIndex">The index of the FK field which value changed.</param>
        Protected Overrides Sub PerformDesyncSetupFKFieldChange(ByVal fieldIndex As Integer)
            ' When the Marketing foreign-key value changes, the loaded Marketing_ entity may no
            ' longer match it, so it is detached. The marketing side is signalled, but
            ' resetFKFields is False so the value that was just set is not wiped. Any other field
            ' index is handed to the base unchanged.
            Select Case CType(fieldIndex, ContactFieldIndex)
                Case ContactFieldIndex.Marketing
                    DesetupSyncMarketing_(True, False)
                Case Else
                    MyBase.PerformDesyncSetupFKFieldChange(fieldIndex)
            End Select
        End Sub

#Region "Related Entity setters/getters"

        ''' <summary>Sets the related entity property to the entity specified. If the property is a collection, it will add the entity specified to that collection.</summary>
        ''' <param name="propertyName">Name of the property.</param>
        ''' <param name="entity">Entity to set as an related entity</param>
        <EditorBrowsable(EditorBrowsableState.Never)> _
        Public Overrides Sub SetRelatedEntityProperty(ByVal propertyName As String, ByVal entity As Global.SD.LLBLGen.Pro.ORMSupportClasses.IEntity2)
            ' Routes by property name. Marketing_ goes through its property setter, which in turn
            ' asks the marketing entity to attach this contact. The ten direct collections simply
            ' receive the entity. Names with no case, including misspellings, are ignored without
            ' error.
            Select Case propertyName
                Case "Marketing_"
                    Me.Marketing_ = DirectCast(entity, MarketingEntity)
                Case "Buyeroffer"
                    Me.Buyeroffer.Add(DirectCast(entity, BuyerofferEntity))
                Case "Calllog"
                    Me.Calllog.Add(DirectCast(entity, CalllogEntity))
                Case "Contactlocations"
                    Me.Contactlocations.Add(DirectCast(entity, ContactlocationsEntity))
                Case "Contactreminder"
                    Me.Contactreminder.Add(DirectCast(entity, ContactreminderEntity))
                Case "Employment"
                    Me.Employment.Add(DirectCast(entity, EmploymentEntity))
                Case "File"
                    Me.File.Add(DirectCast(entity, FileEntity))
                Case "Letterrecipient"
                    Me.Letterrecipient.Add(DirectCast(entity, LetterrecipientEntity))
                Case "Note"
                    Me.Note.Add(DirectCast(entity, NoteEntity))
                Case "Repairbid"
                    Me.Repairbid.Add(DirectCast(entity, RepairbidEntity))
                Case "Residence"
                    Me.Residence.Add(DirectCast(entity, ResidenceEntity))
                Case "AreaCollectionViaContactlocations"
                    ' The link-entity collections are created read-only by their getters, so the
                    ' flag is cleared just for this Add and set again right after. If Add throws,
                    ' the collection stays writable.
                    Me.AreaCollectionViaContactlocations.IsReadOnly = False
                    Me.AreaCollectionViaContactlocations.Add(DirectCast(entity, AreaEntity))
                    Me.AreaCollectionViaContactlocations.IsReadOnly = True
                Case "LetterscheduleCollectionViaLetterrecipient"
                    Me.LetterscheduleCollectionViaLetterrecipient.IsReadOnly = False
                    Me.LetterscheduleCollectionViaLetterrecipient.Add(DirectCast(entity, LetterscheduleEntity))
                    Me.LetterscheduleCollectionViaLetterrecipient.IsReadOnly = True
                Case "PropertyleadCollectionViaBuyeroffer"
                    Me.PropertyleadCollectionViaBuyeroffer.IsReadOnly = False
                    Me.PropertyleadCollectionViaBuyeroffer.Add(DirectCast(entity, PropertyleadEntity))
                    Me.PropertyleadCollectionViaBuyeroffer.IsReadOnly = True
                Case "ReminderCollectionViaContactreminder"
                    Me.ReminderCollectionViaContactreminder.IsReadOnly = False
                    Me.ReminderCollectionViaContactreminder.Add(DirectCast(entity, ReminderEntity))
                    Me.ReminderCollectionViaContactreminder.IsReadOnly = True
                Case "RepairCollectionViaRepairbid"
                    Me.RepairCollectionViaRepairbid.IsReadOnly = False
                    Me.RepairCollectionViaRepairbid.Add(DirectCast(entity, RepairEntity))
                    Me.RepairCollectionViaRepairbid.IsReadOnly = True

                Case Else

            End Select
        End Sub

        ''' <summary>Checks whether the one-way relations of this entity for the property specified are set.</summary>
        ''' <param name="propertyName">Name of the property, or Nothing for all properties.</param>
        <EditorBrowsable(EditorBrowsableState.Never)> _
        Protected Overrides Function CheckOneWayRelations(ByVal propertyName As String) As Boolean
            ' The local count is never raised above zero in this class, so the Nothing case
            ' (meaning all properties) and the named case both reduce to the base result.
            Dim numberOfOneWayRelations As Integer = 0
            Select Case propertyName
                Case Nothing
                    Return (numberOfOneWayRelations > 0) Or MyBase.CheckOneWayRelations(Nothing)
                Case Else
                    Return MyBase.CheckOneWayRelations(propertyName)
            End Select
        End Function

        ''' <summary>Sets the related entity property to the entity specified. If the property is a collection, it will add the entity specified to that collection.</summary>
        ''' <param name="relatedEntity">Entity to set as an related entity</param>
        ''' <param name="fieldName">Name of the field.</param>
        <EditorBrowsable(EditorBrowsableState.Never)> _
        Public Overrides Sub SetRelatedEntity(ByVal relatedEntity As IEntity2, ByVal fieldName As String)
            ' Attaches an entity under this contact's member named by fieldName and then raises
            ' OnRelatedEntitySet. Marketing_ replaces the single reference through
            ' SetupSyncMarketing_, while the ten direct collections gain an item. The five
            ' link-entity collection names fall into Case Else, so nothing is added and no event
            ' is raised for them.
            Select Case fieldName
                Case "Marketing_"
                    SetupSyncMarketing_(relatedEntity)
                    OnRelatedEntitySet(relatedEntity, fieldName)
                Case "Buyeroffer"
                    Me.Buyeroffer.Add(CType(relatedEntity, BuyerofferEntity))
                    OnRelatedEntitySet(relatedEntity, fieldName)
                Case "Calllog"
                    Me.Calllog.Add(CType(relatedEntity, CalllogEntity))
                    OnRelatedEntitySet(relatedEntity, fieldName)
                Case "Contactlocations"
                    Me.Contactlocations.Add(CType(relatedEntity, ContactlocationsEntity))
                    OnRelatedEntitySet(relatedEntity, fieldName)
                Case "Contactreminder"
                    Me.Contactreminder.Add(CType(relatedEntity, ContactreminderEntity))
                    OnRelatedEntitySet(relatedEntity, fieldName)
                Case "Employment"
                    Me.Employment.Add(CType(relatedEntity, EmploymentEntity))
                    OnRelatedEntitySet(relatedEntity, fieldName)
                Case "File"
                    Me.File.Add(CType(relatedEntity, FileEntity))
                    OnRelatedEntitySet(relatedEntity, fieldName)
                Case "Letterrecipient"
                    Me.Letterrecipient.Add(CType(relatedEntity, LetterrecipientEntity))
                    OnRelatedEntitySet(relatedEntity, fieldName)
                Case "Note"
                    Me.Note.Add(CType(relatedEntity, NoteEntity))
                    OnRelatedEntitySet(relatedEntity, fieldName)
                Case "Repairbid"
                    Me.Repairbid.Add(CType(relatedEntity, RepairbidEntity))
                    OnRelatedEntitySet(relatedEntity, fieldName)
                Case "Residence"
                    Me.Residence.Add(CType(relatedEntity, ResidenceEntity))
                    OnRelatedEntitySet(relatedEntity, fieldName)
                Case Else
            End Select
        End Sub

        ''' <summary>Unsets / removes the related entity property which equals to the entity specified. If the property is a collection, it will remove the entity specified from that collection.</summary>
        ''' <param name="relatedEntity">Entity to unset as an related entity</param>
        ''' <param name="fieldName">Name of the field.</param>
        ''' <param name="signalRelatedEntityManyToOne">Flag indicating that the manytoone side in a onetoone relation should emit a 
        ''' signalling event handler call (true) or not (false)</param>
        <EditorBrowsable(EditorBrowsableState.Never)> _
        Public Overrides Sub UnsetRelatedEntity(ByVal relatedEntity As IEntity2, ByVal fieldName As String, ByVal signalRelatedEntityManyToOne As Boolean)
            ' Reverses SetRelatedEntity. For Marketing_ the related side is not signalled again
            ' (signalRelatedEntity False), because this call is itself the notification, and the
            ' Marketing foreign-key field is reset. For the collections the removal and the
            ' signalling flag are passed to the base PerformRelatedEntityRemoval before
            ' OnRelatedEntityUnset is raised.
            Select Case fieldName
                Case "Marketing_"
                    DesetupSyncMarketing_(False, True)
                    OnRelatedEntityUnset(relatedEntity, fieldName)
                Case "Buyeroffer"
                    MyBase.PerformRelatedEntityRemoval(Me.Buyeroffer, relatedEntity, signalRelatedEntityManyToOne)
                    OnRelatedEntityUnset(relatedEntity, fieldName)
                Case "Calllog"
                    MyBase.PerformRelatedEntityRemoval(Me.Calllog, relatedEntity, signalRelatedEntityManyToOne)
                    OnRelatedEntityUnset(relatedEntity, fieldName)
                Case "Contactlocations"
                    MyBase.PerformRelatedEntityRemoval(Me.Contactlocations, relatedEntity, signalRelatedEntityManyToOne)
                    OnRelatedEntityUnset(relatedEntity, fieldName)
                Case "Contactreminder"
                    MyBase.PerformRelatedEntityRemoval(Me.Contactreminder, relatedEntity, signalRelatedEntityManyToOne)
                    OnRelatedEntityUnset(relatedEntity, fieldName)
                Case "Employment"
                    MyBase.PerformRelatedEntityRemoval(Me.Employment, relatedEntity, signalRelatedEntityManyToOne)
                    OnRelatedEntityUnset(relatedEntity, fieldName)
                Case "File"
                    MyBase.PerformRelatedEntityRemoval(Me.File, relatedEntity, signalRelatedEntityManyToOne)
                    OnRelatedEntityUnset(relatedEntity, fieldName)
                Case "Letterrecipient"
                    MyBase.PerformRelatedEntityRemoval(Me.Letterrecipient, relatedEntity, signalRelatedEntityManyToOne)
                    OnRelatedEntityUnset(relatedEntity, fieldName)
                Case "Note"
                    MyBase.PerformRelatedEntityRemoval(Me.Note, relatedEntity, signalRelatedEntityManyToOne)
                    OnRelatedEntityUnset(relatedEntity, fieldName)
                Case "Repairbid"
                    MyBase.PerformRelatedEntityRemoval(Me.Repairbid, relatedEntity, signalRelatedEntityManyToOne)
                    OnRelatedEntityUnset(relatedEntity, fieldName)
                Case "Residence"
                    MyBase.PerformRelatedEntityRemoval(Me.Residence, relatedEntity, signalRelatedEntityManyToOne)
                    OnRelatedEntityUnset(relatedEntity, fieldName)
                Case Else
            End Select
        End Sub

        ''' <summary>Gets a list of all the EntityBase2 instances which this entity depends on for its own saving.</summary>
        Public Overrides Function GetDependingRelatedEntities() As List(Of Global.SD.LLBLGen.Pro.ORMSupportClasses.IEntity2)
            ' Returns a new, empty list on each call; this class adds no entities to it.
            Dim toReturn As List(Of IEntity2) = New List(Of IEntity2)()

            Return toReturn
        End Function

        ''' <summary>Gets a list of all the EntityBase2 instances which are related to this entity as dependents.</summary>
        Public Overrides Function GetDependentRelatedEntities() As List(Of Global.SD.LLBLGen.Pro.ORMSupportClasses.IEntity2)
            ' Holds at most one entry, the loaded Marketing_ entity, and is empty when no
            ' marketing reference is set.
            Dim toReturn As List(Of IEntity2) = New List(Of IEntity2)()
            If Not Me._marketing_ Is Nothing Then
                toReturn.Add(Me._marketing_)
            End If

            Return toReturn
        End Function

        ''' <summary>Gets a list of all the entity collections stored as member variables in this entity.</summary>
        Public Overrides Function GetMemberEntityCollections() As List(Of Global.SD.LLBLGen.Pro.ORMSupportClasses.IEntityCollection2)
            ' Reads through the properties rather than the fields, so calling this allocates any
            ' of the ten direct collections that were still Nothing. The five link-entity
            ' collections are not included.
            Dim toReturn As List(Of IEntityCollection2) = New List(Of IEntityCollection2)()
            toReturn.Add(Me.Buyeroffer)
            toReturn.Add(Me.Calllog)
            toReturn.Add(Me.Contactlocations)
            toReturn.Add(Me.Contactreminder)
            toReturn.Add(Me.Employment)
            toReturn.Add(Me.File)
            toReturn.Add(Me.Letterrecipient)
            toReturn.Add(Me.Note)
            toReturn.Add(Me.Repairbid)
            toReturn.Add(Me.Residence)

            Return toReturn
        End Function
#End Region

        ''' <summary>Gets the inheritance info provider instance of the project this entity instance is located in.</summary>
        <EditorBrowsable(EditorBrowsableState.Never)> _
        Public Overrides Function GetInheritanceInfo() As IInheritanceInfo
            ' Looks up inheritance data by the entity name; the False argument is passed the same
            ' way in both GetEntityTypeFilter overloads below.
            Return InheritanceInfoProviderSingleton.GetInstance().GetInheritanceInfo("ContactEntity", False)
        End Function

        ''' <summary>Returns a new predicate expression which contains the type filter for this entity.</summary>
        Public Shared Function GetEntityTypeFilter() As IPredicateExpression
            ' Same lookup as the overload below with negate fixed to False.
            Return InheritanceInfoProviderSingleton.GetInstance().GetEntityTypeFilter("ContactEntity", False)
        End Function

        ''' <summary>Returns a new predicate expression which contains the type filter for this entity.</summary>
        ''' <param name="negate">Flag to produce a NOT filter (True) or a normal filter (False).</param>
        Public Shared Function GetEntityTypeFilter(ByVal negate As Boolean) As IPredicateExpression
            ' With negate True the returned filter selects rows that are not of this entity's
            ' type.
            Return InheritanceInfoProviderSingleton.GetInstance().GetEntityTypeFilter("ContactEntity", negate)
        End Function

        ''' <summary>Serialization member, adds the member data to the serialization info.</summary>
        Public Overrides Sub GetObjectData(ByVal info As SerializationInfo, ByVal context As StreamingContext)
            ' Writes the fifteen collections and the marketing reference under fixed names that
            ' the protected constructor reads back. A collection is stored only when it is
            ' allocated, holds at least one item, and the entity is not marked for deletion;
            ' otherwise Nothing is stored under the same name, so every key is present. For
            ' example, an allocated _note with a Count of 0 is written as Nothing.
            If SerializationHelper.Optimization <> SerializationOptimization.Fast Then
                Dim toAdd As IEntity2
                Dim toAddCollection As IEntityCollection2 = Nothing
                toAdd = Nothing
                ' The holder is cleared before each member's check so that a collection chosen for
                ' one key can never be written again under the next key when that member's own
                ' condition fails.
                toAddCollection = Nothing
                If (Not _buyeroffer Is Nothing) AndAlso (_buyeroffer.Count > 0) AndAlso Not Me.MarkedForDeletion Then
                    toAddCollection = _buyeroffer
                End If
                info.AddValue("_buyeroffer", toAddCollection)
                toAddCollection = Nothing
                If (Not _calllog Is Nothing) AndAlso (_calllog.Count > 0) AndAlso Not Me.MarkedForDeletion Then
                    toAddCollection = _calllog
                End If
                info.AddValue("_calllog", toAddCollection)
                toAddCollection = Nothing
                If (Not _contactlocations Is Nothing) AndAlso (_contactlocations.Count > 0) AndAlso Not Me.MarkedForDeletion Then
                    toAddCollection = _contactlocations
                End If
                info.AddValue("_contactlocations", toAddCollection)
                toAddCollection = Nothing
                If (Not _contactreminder Is Nothing) AndAlso (_contactreminder.Count > 0) AndAlso Not Me.MarkedForDeletion Then
                    toAddCollection = _contactreminder
                End If
                info.AddValue("_contactreminder", toAddCollection)
                toAddCollection = Nothing
                If (Not _employment Is Nothing) AndAlso (_employment.Count > 0) AndAlso Not Me.MarkedForDeletion Then
                    toAddCollection = _employment
                End If
                info.AddValue("_employment", toAddCollection)
                toAddCollection = Nothing
                If (Not _file Is Nothing) AndAlso (_file.Count > 0) AndAlso Not Me.MarkedForDeletion Then
                    toAddCollection = _file
                End If
                info.AddValue("_file", toAddCollection)
                toAddCollection = Nothing
                If (Not _letterrecipient Is Nothing) AndAlso (_letterrecipient.Count > 0) AndAlso Not Me.MarkedForDeletion Then
                    toAddCollection = _letterrecipient
                End If
                info.AddValue("_letterrecipient", toAddCollection)
                toAddCollection = Nothing
                If (Not _note Is Nothing) AndAlso (_note.Count > 0) AndAlso Not Me.MarkedForDeletion Then
                    toAddCollection = _note
                End If
                info.AddValue("_note", toAddCollection)
                toAddCollection = Nothing
                If (Not _repairbid Is Nothing) AndAlso (_repairbid.Count > 0) AndAlso Not Me.MarkedForDeletion Then
                    toAddCollection = _repairbid
                End If
                info.AddValue("_repairbid", toAddCollection)
                toAddCollection = Nothing
                If (Not _residence Is Nothing) AndAlso (_residence.Count > 0) AndAlso Not Me.MarkedForDeletion Then
                    toAddCollection = _residence
                End If
                info.AddValue("_residence", toAddCollection)
                toAddCollection = Nothing
                ' The link-entity collections are written under the same rule as the direct ones,
                ' even though their contents came in through the read-only unlock path.
                If (Not _areaCollectionViaContactlocations Is Nothing) AndAlso (_areaCollectionViaContactlocations.Count > 0) AndAlso Not Me.MarkedForDeletion Then
                    toAddCollection = _areaCollectionViaContactlocations
                End If
                info.AddValue("_areaCollectionViaContactlocations", toAddCollection)
                toAddCollection = Nothing
                If (Not _letterscheduleCollectionViaLetterrecipient Is Nothing) AndAlso (_letterscheduleCollectionViaLetterrecipient.Count > 0) AndAlso Not Me.MarkedForDeletion Then
                    toAddCollection = _letterscheduleCollectionViaLetterrecipient
                End If
                info.AddValue("_letterscheduleCollectionViaLetterrecipient", toAddCollection)
                toAddCollection = Nothing
                If (Not _propertyleadCollectionViaBuyeroffer Is Nothing) AndAlso (_propertyleadCollectionViaBuyeroffer.Count > 0) AndAlso Not Me.MarkedForDeletion Then
                    toAddCollection = _propertyleadCollectionViaBuyeroffer
                End If
                info.AddValue("_propertyleadCollectionViaBuyeroffer", toAddCollection)
                toAddCollection = Nothing
                If (Not _reminderCollectionViaContactreminder Is Nothing) AndAlso (_reminderCollectionViaContactreminder.Count > 0) AndAlso Not Me.MarkedForDeletion Then
                    toAddCollection = _reminderCollectionViaContactreminder
                End If
                info.AddValue("_reminderCollectionViaContactreminder", toAddCollection)
                toAddCollection = Nothing
                If (Not _repairCollectionViaRepairbid Is Nothing) AndAlso (_repairCollectionViaRepairbid.Count > 0) AndAlso Not Me.MarkedForDeletion Then
                    toAddCollection = _repairCollectionViaRepairbid
                End If
                info.AddValue("_repairCollectionViaRepairbid", toAddCollection)
                ' Unlike the collections, the marketing reference needs no null or count test: it
                ' is dropped only when the entity is marked for deletion, and a Nothing reference
                ' simply writes Nothing.
                toAdd = Nothing
                If Not Me.MarkedForDeletion Then
                    toAdd = _marketing_
                End If
                info.AddValue("_marketing_", toAdd)
            End If
            ' The base writes its own data after the members, and it does so in Fast mode as well,
            ' when this method adds nothing.
            MyBase.GetObjectData(info, context)
        End Sub

        ''' <summary>Returns true if the original value for the field with the fieldIndex passed in, read from the persistent storage was NULL, false otherwise.</summary>
        Public Function TestOriginalFieldValueForNull(ByVal fieldIndex As ContactFieldIndex) As Boolean
            ' Reads the IsNull flag held on the field object itself, rather than testing the
            ' current value, so a value assigned after loading does not change the result.
            Return MyBase.Fields(CInt(fieldIndex)).IsNull
        End Function

        ''' <summary>Returns true if the current value for the field with the fieldIndex passed in represents null/not defined, false otherwise.</summary>
        Public Function TestCurrentFieldValueForNull(ByVal fieldIndex As ContactFieldIndex) As Boolean
            ' Delegates to the base check on the current value, which can differ from the
            ' original-value test above once a field has been assigned.
            Return MyBase.CheckIfCurrentFieldValueIsNull(CInt(fieldIndex))
        End Function

        ''' <summary>Determines whether this entity is a subType of the entity represented by the passed in enum value.</summary>
        <EditorBrowsable(EditorBrowsableState.Never)> _
        Public Overrides Function CheckIfIsSubTypeOf(ByVal typeOfEntity As Integer) As Boolean
            ' Converts the integer to an EntityType enum and uses its name as text; for example,
            ' CInt(EntityType.ContactEntity) becomes "ContactEntity". The provider then compares
            ' that name with this entity's name.
            Return InheritanceInfoProviderSingleton.GetInstance().CheckIfIsSubTypeOf("ContactEntity", CType(typeOfEntity, EntityType).ToString())
        End Function

        ''' <summary>Gets all relations of the ContactEntity.</summary>
        Public Overrides Function GetAllRelations() As List(Of IEntityRelation)
            ' Builds a new ContactRelations instance on each call and returns its full relation
            ' list.
            Return New ContactRelations().GetAllRelations()
        End Function

        ''' <summary>Returns a new IRelationPredicateBucket object which contains all the filters to fetch the related entities of type 'Buyeroffer'.</summary>
        Public Overridable Function GetRelationInfoBuyeroffer() As IRelationPredicateBucket
            ' The filter compares the related entity's Contact field with this entity's Contactid
            ' as it is at the time of the call. The predicate keeps that string value, so a later
            ' change to Contactid does not change an existing bucket.
            Dim bucket As IRelationPredicateBucket = New RelationPredicateBucket()
            bucket.PredicateExpression.Add(New FieldCompareValuePredicate(BuyerofferFields.Contact, Nothing, ComparisonOperator.Equal, Me.Contactid))
            Return bucket
        End Function

        ''' <summary>Returns a new IRelationPredicateBucket object which contains all the filters to fetch the related entities of type 'Calllog'.</summary>
        Public Overridable Function GetRelationInfoCalllog() As IRelationPredicateBucket
            Dim bucket As IRelationPredicateBucket = New RelationPredicateBucket()
            ' Call logs point at the contact through their Lien field, the same field named by the
            ' CalllogEntityUsingLien relation that the Calllog prefetch path uses.
            bucket.PredicateExpression.Add(New FieldCompareValuePredicate(CalllogFields.Lien, Nothing, ComparisonOperator.Equal, Me.Contactid))
            Return bucket
        End Function

        ''' <summary>Returns a new IRelationPredicateBucket object which contains all the filters to fetch the related entities of type 'Contactlocations'.</summary>
        Public Overridable Function GetRelationInfoContactlocations() As IRelationPredicateBucket
            Dim bucket As IRelationPredicateBucket = New RelationPredicateBucket()
            bucket.PredicateExpression.Add(New FieldCompareValuePredicate(ContactlocationsFields.Contact, Nothing, ComparisonOperator.Equal, Me.Contactid))
            Return bucket
        End Function

        ''' <summary>Returns a new IRelationPredicateBucket object which contains all the filters to fetch the related entities of type 'Contactreminder'.</summary>
        Public Overridable Function GetRelationInfoContactreminder() As IRelationPredicateBucket
            Dim bucket As IRelationPredicateBucket = New RelationPredicateBucket()
            bucket.PredicateExpression.Add(New FieldCompareValuePredicate(ContactreminderFields.Contact, Nothing, ComparisonOperator.Equal, Me.Contactid))
            Return bucket
        End Function

        ''' <summary>Returns a new IRelationPredicateBucket object which contains all the filters to fetch the related entities of type 'Employment'.</summary>
        Public Overridable Function GetRelationInfoEmployment() As IRelationPredicateBucket
            Dim bucket As IRelationPredicateBucket = New RelationPredicateBucket()
            ' Employment rows use a field named ContactId, unlike the Contact field used by the
            ' other direct relations.
            bucket.PredicateExpression.Add(New FieldCompareValuePredicate(EmploymentFields.ContactId, Nothing, ComparisonOperator.Equal, Me.Contactid))
            Return bucket
        End Function

        ''' <summary>Returns a new IRelationPredicateBucket object which contains all the filters to fetch the related entities of type 'File'.</summary>
        Public Overridable Function GetRelationInfoFile() As IRelationPredicateBucket
            Dim bucket As IRelationPredicateBucket = New RelationPredicateBucket()
            bucket.PredicateExpression.Add(New FieldCompareValuePredicate(FileFields.Contact, Nothing, ComparisonOperator.Equal, Me.Contactid))
            Return bucket
        End Function

        ''' <summary>Returns a new IRelationPredicateBucket object which contains all the filters to fetch the related entities of type 'Letterrecipient'.</summary>
        Public Overridable Function GetRelationInfoLetterrecipient() As IRelationPredicateBucket
            Dim bucket As IRelationPredicateBucket = New RelationPredicateBucket()
            bucket.PredicateExpression.Add(New FieldCompareValuePredicate(LetterrecipientFields.Contact, Nothing, ComparisonOperator.Equal, Me.Contactid))
            Return bucket
        End Function

        ''' <summary>Returns a new IRelationPredicateBucket object which contains all the filters to fetch the related entities of type 'Note'.</summary>
        Public Overridable Function GetRelationInfoNote() As IRelationPredicateBucket
            Dim bucket As IRelationPredicateBucket = New RelationPredicateBucket()
            bucket.PredicateExpression.Add(New FieldCompareValuePredicate(NoteFields.Contact, Nothing, ComparisonOperator.Equal, Me.Contactid))
            Return bucket
        End Function

        ''' <summary>Returns a new IRelationPredicateBucket object which contains all the filters to fetch the related entities of type 'Repairbid'.</summary>
        Public Overridable Function GetRelationInfoRepairbid() As IRelationPredicateBucket
            Dim bucket As IRelationPredicateBucket = New RelationPredicateBucket()
            bucket.PredicateExpression.Add(New FieldCompareValuePredicate(RepairbidFields.Contact, Nothing, ComparisonOperator.Equal, Me.Contactid))
            Return bucket
        End Function

        ''' <summary>Returns a new IRelationPredicateBucket object which contains all the filters to fetch the related entities of type 'Residence'.</summary>
        Public Overridable Function GetRelationInfoResidence() As IRelationPredicateBucket
            Dim bucket As IRelationPredicateBucket = New RelationPredicateBucket()
            bucket.PredicateExpression.Add(New FieldCompareValuePredicate(ResidenceFields.Contact, Nothing, ComparisonOperator.Equal, Me.Contactid))
            Return bucket
        End Function

        ''' <summary>Returns a new IRelationPredicateBucket object which contains all the filters to fetch the related entities of type 'Area'.</summary>
        Public Overridable Function GetRelationInfoAreaCollectionViaContactlocations() As IRelationPredicateBucket
            ' The join goes from Contact, aliased "__ContactEntity__", to the link table aliased
            ' "Contactlocations_", and from that alias on to Area without an alias. The filter
            ' sits on the contact's own key rather than on a link-table field. The alias text must
            ' be the same in both Add calls for the two joins to chain.
            Dim bucket As IRelationPredicateBucket = New RelationPredicateBucket()
            bucket.Relations.Add(ContactEntity.Relations.ContactlocationsEntityUsingContact, "__ContactEntity__", "Contactlocations_", JoinHint.None)
            bucket.Relations.Add(ContactlocationsEntity.Relations.AreaEntityUsingArea, "Contactlocations_", String.Empty, JoinHint.None)
            bucket.PredicateExpression.Add(New FieldCompareValuePredicate(ContactFields.Contactid, Nothing, ComparisonOperator.Equal, Me.Contactid))
            Return bucket
        End Function

        ''' <summary>Returns a new IRelationPredicateBucket object which contains all the filters to fetch the related entities of type 'Letterschedule'.</summary>
        Public Overridable Function GetRelationInfoLetterscheduleCollectionViaLetterrecipient() As IRelationPredicateBucket
            ' Same two-step join pattern as the area bucket, with Letterrecipient as the link
            ' table under the alias "Letterrecipient_".
            Dim bucket As IRelationPredicateBucket = New RelationPredicateBucket()
            bucket.Relations.Add(ContactEntity.Relations.LetterrecipientEntityUsingContact, "__ContactEntity__", "Letterrecipient_", JoinHint.None)
            bucket.Relations.Add(LetterrecipientEntity.Relations.LetterscheduleEntityUsingLetterschedule, "Letterrecipient_", String.Empty, JoinHint.None)
            bucket.PredicateExpression.Add(New FieldCompareValuePredicate(ContactFields.Contactid, Nothing, ComparisonOperator.Equal, Me.Contactid))
            Return bucket
        End Function

        ''' <summary>Returns a new IRelationPredicateBucket object which contains all the filters to fetch the related entities of type 'Propertylead'.</summary>
        Public Overridable Function GetRelationInfoPropertyleadCollectionViaBuyeroffer() As IRelationPredicateBucket
            ' Reaches property leads through this contact's buyer offers, using the alias
            ' "Buyeroffer_" for the link table in both joins.
            Dim bucket As IRelationPredicateBucket = New RelationPredicateBucket()
            bucket.Relations.Add(ContactEntity.Relations.BuyerofferEntityUsingContact, "__ContactEntity__", "Buyeroffer_", JoinHint.None)
            bucket.Relations.Add(BuyerofferEntity.Relations.PropertyleadEntityUsingPropertylead, "Buyeroffer_", String.Empty, JoinHint.None)
            bucket.PredicateExpression.Add(New FieldCompareValuePredicate(ContactFields.Contactid, Nothing, ComparisonOperator.Equal, Me.Contactid))
            Return bucket
        End Function

        ''' <summary>Returns a new IRelationPredicateBucket object which contains all the filters to fetch the related entities of type 'Reminder'.</summary>
        Public Overridable Function GetRelationInfoReminderCollectionViaContactreminder() As IRelationPredicateBucket
            ' Reaches reminders through the contact-reminder link rows, aliased "Contactreminder_"
            ' in both joins.
            Dim bucket As IRelationPredicateBucket = New RelationPredicateBucket()
            bucket.Relations.Add(ContactEntity.Relations.ContactreminderEntityUsingContact, "__ContactEntity__", "Contactreminder_", JoinHint.None)
            bucket.Relations.Add(ContactreminderEntity.Relations.ReminderEntityUsingReminder, "Contactreminder_", String.Empty, JoinHint.None)
            bucket.PredicateExpression.Add(New FieldCompareValuePredicate(ContactFields.Contactid, Nothing, ComparisonOperator.Equal, Me.Contactid))
            Return bucket
        End Function

        ''' <summary>Returns a new IRelationPredicateBucket object which contains all the filters to fetch the related entities of type 'Repair'.</summary>
        Public Overridable Function GetRelationInfoRepairCollectionViaRepairbid() As IRelationPredicateBucket
            ' Reaches repairs through repair bids, aliased "Repairbid_" in both joins.
            Dim bucket As IRelationPredicateBucket = New RelationPredicateBucket()
            bucket.Relations.Add(ContactEntity.Relations.RepairbidEntityUsingContact, "__ContactEntity__", "Repairbid_", JoinHint.None)
            bucket.Relations.Add(RepairbidEntity.Relations.RepairEntityUsingRepair, "Repairbid_", String.Empty, JoinHint.None)
            bucket.PredicateExpression.Add(New FieldCompareValuePredicate(ContactFields.Contactid, Nothing, ComparisonOperator.Equal, Me.Contactid))
            Return bucket
        End Function

        ''' <summary>Returns a new IRelationPredicateBucket object which contains all the filters to fetch the related entity of type 'Marketing'.</summary>
        Public Overridable Function GetRelationInfoMarketing_() As IRelationPredicateBucket
            Dim bucket As IRelationPredicateBucket = New RelationPredicateBucket()
            ' For the many-to-one side the filter runs the other way: the marketing key is
            ' compared with this contact's Marketing foreign-key value, not with Contactid.
            bucket.PredicateExpression.Add(New FieldCompareValuePredicate(MarketingFields.Marketingid, Nothing, ComparisonOperator.Equal, Me.Marketing))
            Return bucket
        End Function

        ''' <summary>Creates entity fields object for this entity.</summary>
        Protected Overridable Function CreateFields() As IEntityFields2
            ' Creates a new, unshared field set for the Contact type on each call. The
            ' constructors that take no fields depend on it.
            Return EntityFieldsFactory.CreateEntityFieldsObject(EntityType.ContactEntity)
        End Function

        ''' <summary>Creates a new instance of the factory related to this entity.</summary>
        Protected Overrides Function CreateEntityFactory() As IEntityFactory2
            ' The factory comes from the shared cache keyed by factory type, so repeated calls do
            ' not build new factories.
            Return EntityFactoryCache2.GetEntityFactory(GetType(ContactEntityFactory))
        End Function

        ''' <summary>Adds the member collections to the collections queue (base first).</summary>
        Protected Overrides Sub AddToMemberEntityCollectionsQueue(ByVal collectionsQueue As Queue(Of IEntityCollection2))
            ' The base enqueues its own collections first, then these fifteen in a fixed order.
            ' GetFromMemberEntityCollectionsQueue and CreateMemberEntityCollectionsQueue read the
            ' queue by position with the same order, so swapping two lines here would hand a
            ' collection to the wrong member and make its CType fail. The raw fields are enqueued,
            ' so Nothing slots are preserved and no collection is created; _marketing_ is not part
            ' of the queue.
            MyBase.AddToMemberEntityCollectionsQueue(collectionsQueue)
            collectionsQueue.Enqueue(_buyeroffer)
            collectionsQueue.Enqueue(_calllog)
            collectionsQueue.Enqueue(_contactlocations)
            collectionsQueue.Enqueue(_contactreminder)
            collectionsQueue.Enqueue(_employment)
            collectionsQueue.Enqueue(_file)
            collectionsQueue.Enqueue(_letterrecipient)
            collectionsQueue.Enqueue(_note)
            collectionsQueue.Enqueue(_repairbid)
            collectionsQueue.Enqueue(_residence)
            collectionsQueue.Enqueue(_areaCollectionViaContactlocations)
            collectionsQueue.Enqueue(_letterscheduleCollectionViaLetterrecipient)
            collectionsQueue.Enqueue(_propertyleadCollectionViaBuyeroffer)
            collectionsQueue.Enqueue(_reminderCollectionViaContactreminder)
            collectionsQueue.Enqueue(_repairCollectionViaRepairbid)
        End Sub

        ''' <summary>Gets the member collections queue from the queue (base first).</summary>
        Protected Overrides Sub GetFromMemberEntityCollectionsQueue(ByVal collectionsQueue As Queue(Of IEntityCollection2))
            ' The base dequeues its own entries first, leaving this class's fifteen at the head of
            ' the queue in the order AddToMemberEntityCollectionsQueue wrote them. A Nothing entry
            ' passes through CType unchanged.
            MyBase.GetFromMemberEntityCollectionsQueue(collectionsQueue)
            _buyeroffer = CType(collectionsQueue.Dequeue(), EntityCollection(Of BuyerofferEntity))
            _calllog = CType(collectionsQueue.Dequeue(), EntityCollection(Of CalllogEntity))
            _contactlocations = CType(collectionsQueue.Dequeue(), EntityCollection(Of ContactlocationsEntity))
            _contactreminder = CType(collectionsQueue.Dequeue(), EntityCollection(Of ContactreminderEntity))
            _employment = CType(collectionsQueue.Dequeue(), EntityCollection(Of EmploymentEntity))
            _file = CType(collectionsQueue.Dequeue(), EntityCollection(Of FileEntity))
            _letterrecipient = CType(collectionsQueue.Dequeue(), EntityCollection(Of LetterrecipientEntity))
            _note = CType(collectionsQueue.Dequeue(), EntityCollection(Of NoteEntity))
            _repairbid = CType(collectionsQueue.Dequeue(), EntityCollection(Of RepairbidEntity))
            _residence = CType(collectionsQueue.Dequeue(), EntityCollection(Of ResidenceEntity))
            _areaCollectionViaContactlocations = CType(collectionsQueue.Dequeue(), EntityCollection(Of AreaEntity))
            _letterscheduleCollectionViaLetterrecipient = CType(collectionsQueue.Dequeue(), EntityCollection(Of LetterscheduleEntity))
            _propertyleadCollectionViaBuyeroffer = CType(collectionsQueue.Dequeue(), EntityCollection(Of PropertyleadEntity))
            _reminderCollectionViaContactreminder = CType(collectionsQueue.Dequeue(), EntityCollection(Of ReminderEntity))
            _repairCollectionViaRepairbid = CType(collectionsQueue.Dequeue(), EntityCollection(Of RepairEntity))
        End Sub

        ''' <summary>Determines whether the entity has populated member collections.</summary>
        Protected Overrides Function HasPopulatedMemberEntityCollections() As Boolean
            ' Tests only whether each field is allocated, not whether it holds items. Reading the
            ' Note property once on a contact with no notes is enough to make this return True.
            If Not _buyeroffer Is Nothing Then
                Return True
            End If
            If Not _calllog Is Nothing Then
                Return True
            End If
            If Not _contactlocations Is Nothing Then
                Return True
            End If
            If Not _contactreminder Is Nothing Then
                Return True
            End If
            If Not _employment Is Nothing Then
                Return True
            End If
            If Not _file Is Nothing Then
                Return True
            End If
            If Not _letterrecipient Is Nothing Then
                Return True
            End If
            If Not _note Is Nothing Then
                Return True
            End If
            If Not _repairbid Is Nothing Then
                Return True
            End If
            If Not _residence Is Nothing Then
                Return True
            End If
            If Not _areaCollectionViaContactlocations Is Nothing Then
                Return True
            End If
            If Not _letterscheduleCollectionViaLetterrecipient Is Nothing Then
                Return True
            End If
            If Not _propertyleadCollectionViaBuyeroffer Is Nothing Then
                Return True
            End If
            If Not _reminderCollectionViaContactreminder Is Nothing Then
                Return True
            End If
            If Not _repairCollectionViaRepairbid Is Nothing Then
                Return True
            End If
            Return MyBase.HasPopulatedMemberEntityCollections()
        End Function

        ''' <summary>Creates the member entity collections queue.</summary>
        Protected Overrides Sub CreateMemberEntityCollectionsQueue(ByVal collectionsQueue As Queue(Of IEntityCollection2), ByVal requiredQueue As Queue(Of Boolean))
            ' requiredQueue supplies one Boolean per slot, after the base has taken its own, in
            ' the same order as the other queue methods. Each True enqueues a new empty collection
            ' and each False enqueues Nothing, so exactly fifteen entries are added. Queue.Dequeue
            ' throws InvalidOperationException if fewer Booleans remain.
            MyBase.CreateMemberEntityCollectionsQueue(collectionsQueue, requiredQueue)
            ' One variable is reused for every slot. Each branch assigns it before the Enqueue, so
            ' no earlier collection is carried into a later slot.
            Dim toAdd As IEntityCollection2 = Nothing
            If requiredQueue.Dequeue() Then
                toAdd = New EntityCollection(Of BuyerofferEntity)(EntityFactoryCache2.GetEntityFactory(GetType(BuyerofferEntityFactory)))
            Else
                toAdd = Nothing
            End If
            collectionsQueue.Enqueue(toAdd)
            If requiredQueue.Dequeue() Then
                toAdd = New EntityCollection(Of CalllogEntity)(EntityFactoryCache2.GetEntityFactory(GetType(CalllogEntityFactory)))
            Else
                toAdd = Nothing
            End If
            collectionsQueue.Enqueue(toAdd)
            If requiredQueue.Dequeue() Then
                toAdd = New EntityCollection(Of ContactlocationsEntity)(EntityFactoryCache2.GetEntityFactory(GetType(ContactlocationsEntityFactory)))
            Else
                toAdd = Nothing
            End If
            collectionsQueue.Enqueue(toAdd)
            If requiredQueue.Dequeue() Then
                toAdd = New EntityCollection(Of ContactreminderEntity)(EntityFactoryCache2.GetEntityFactory(GetType(ContactreminderEntityFactory)))
            Else
                toAdd = Nothing
            End If
            collectionsQueue.Enqueue(toAdd)
            If requiredQueue.Dequeue() Then
                toAdd = New EntityCollection(Of EmploymentEntity)(EntityFactoryCache2.GetEntityFactory(GetType(EmploymentEntityFactory)))
            Else
                toAdd = Nothing
            End If
            collectionsQueue.Enqueue(toAdd)
            If requiredQueue.Dequeue() Then
                toAdd = New EntityCollection(Of FileEntity)(EntityFactoryCache2.GetEntityFactory(GetType(FileEntityFactory)))
            Else
                toAdd = Nothing
            End If
            collectionsQueue.Enqueue(toAdd)
            If requiredQueue.Dequeue() Then
                toAdd = New EntityCollection(Of LetterrecipientEntity)(EntityFactoryCache2.GetEntityFactory(GetType(LetterrecipientEntityFactory)))
            Else
                toAdd = Nothing
            End If
            collectionsQueue.Enqueue(toAdd)
            If requiredQueue.Dequeue() Then
                toAdd = New EntityCollection(Of NoteEntity)(EntityFactoryCache2.GetEntityFactory(GetType(NoteEntityFactory)))
            Else
                toAdd = Nothing
            End If
            collectionsQueue.Enqueue(toAdd)
            If requiredQueue.Dequeue() Then
                toAdd = New EntityCollection(Of RepairbidEntity)(EntityFactoryCache2.GetEntityFactory(GetType(RepairbidEntityFactory)))
            Else
                toAdd = Nothing
            End If
            collectionsQueue.Enqueue(toAdd)
            If requiredQueue.Dequeue() Then
                toAdd = New EntityCollection(Of ResidenceEntity)(EntityFactoryCache2.GetEntityFactory(GetType(ResidenceEntityFactory)))
            Else
                toAdd = Nothing
            End If
            collectionsQueue.Enqueue(toAdd)
            If requiredQueue.Dequeue() Then
                toAdd = New EntityCollection(Of AreaEntity)(EntityFactoryCache2.GetEntityFactory(GetType(AreaEntityFactory)))
            Else
                toAdd = Nothing
            End If
            collectionsQueue.Enqueue(toAdd)
            If requiredQueue.Dequeue() Then
                toAdd = New EntityCollection(Of LetterscheduleEntity)(EntityFactoryCache2.GetEntityFactory(GetType(LetterscheduleEntityFactory)))
            Else
                toAdd = Nothing
            End If
            collectionsQueue.Enqueue(toAdd)
            If requiredQueue.Dequeue() Then
                toAdd = New EntityCollection(Of PropertyleadEntity)(EntityFactoryCache2.GetEntityFactory(GetType(PropertyleadEntityFactory)))
            Else
                toAdd = Nothing
            End If
            collectionsQueue.Enqueue(toAdd)
            If requiredQueue.Dequeue() Then
                toAdd = New EntityCollection(Of ReminderEntity)(EntityFactoryCache2.GetEntityFactory(GetType(ReminderEntityFactory)))
            Else
                toAdd = Nothing
            End If
            collectionsQueue.Enqueue(toAdd)
            If requiredQueue.Dequeue() Then
                toAdd = New EntityCollection(Of RepairEntity)(EntityFactoryCache2.GetEntityFactory(GetType(RepairEntityFactory)))
            Else
                toAdd = Nothing
            End If
            collectionsQueue.Enqueue(toAdd)
        End Sub

        ''' <summary>Creates the ITypeDefaultValue instance used to provide default values for value types.</summary>
        Protected Overrides Function CreateTypeDefaultValueProvider() As ITypeDefaultValue
            ' Returns a new provider instance on each call.
            Return New TypeDefaultValue()
        End Function

        ''' <summary>Gets all related data objects, stored by name.</summary>
        Public Overrides Function GetRelatedData() As Dictionary(Of String, Object)
            ' Sixteen entries keyed by the same names as MemberNames and the Case labels above.
            ' The raw fields are stored, so unloaded collections and an unset marketing reference
            ' appear as Nothing instead of being created. Dictionary.Add would throw on a repeated
            ' key, so each name must stay unique.
            Dim toReturn As Dictionary(Of String, Object) = New Dictionary(Of String, Object)()
            toReturn.Add("Marketing_", _marketing_)
            toReturn.Add("Buyeroffer", _buyeroffer)
            toReturn.Add("Calllog", _calllog)
            toReturn.Add("Contactlocations", _contactlocations)
            toReturn.Add("Contactreminder", _contactreminder)
            toReturn.Add("Employment", _employment)
            toReturn.Add("File", _file)
            toReturn.Add("Letterrecipient", _letterrecipient)
            toReturn.Add("Note", _note)
            toReturn.Add("Repairbid", _repairbid)
            toReturn.Add("Residence", _residence)
            toReturn.Add("AreaCollectionViaContactlocations", _areaCollectionViaContactlocations)
            toReturn.Add("LetterscheduleCollectionViaLetterrecipient", _letterscheduleCollectionViaLetterrecipient)
            toReturn.Add("PropertyleadCollectionViaBuyeroffer", _propertyleadCollectionViaBuyeroffer)
            toReturn.Add("ReminderCollectionViaContactreminder", _reminderCollectionViaContactreminder)
            toReturn.Add("RepairCollectionViaRepairbid", _repairCollectionViaRepairbid)
            Return toReturn
        End Function

        ''' <summary>Adds the internals to the active context.</summary>
        Protected Overrides Sub AddInternalsToContext()
            ' Passes the base's ActiveContext to each allocated collection and to the marketing
            ' entity. Members that are still Nothing are skipped, so a collection created later by
            ' its getter does not receive the context through this method.
            If Not _buyeroffer Is Nothing Then
                _buyeroffer.ActiveContext = MyBase.ActiveContext
            End If
            If Not _calllog Is Nothing Then
                _calllog.ActiveContext = MyBase.ActiveContext
            End If
            If Not _contactlocations Is Nothing Then
                _contactlocations.ActiveContext = MyBase.ActiveContext
            End If
            If Not _contactreminder Is Nothing Then
                _contactreminder.ActiveContext = MyBase.ActiveContext
            End If
            If Not _employment Is Nothing Then
                _employment.ActiveContext = MyBase.ActiveContext
            End If
            If Not _file Is Nothing Then
                _file.ActiveContext = MyBase.ActiveContext
            End If
            If Not _letterrecipient Is Nothing Then
                _letterrecipient.ActiveContext = MyBase.ActiveContext
            End If
            If Not _note Is Nothing Then
                _note.ActiveContext = MyBase.ActiveContext
            End If
            If Not _repairbid Is Nothing Then
                _repairbid.ActiveContext = MyBase.ActiveContext
            End If
            If Not _residence Is Nothing Then
                _residence.ActiveContext = MyBase.ActiveContext
            End If
            If Not _areaCollectionViaContactlocations Is Nothing Then
                _areaCollectionViaContactlocations.ActiveContext = MyBase.ActiveContext
            End If
            If Not _letterscheduleCollectionViaLetterrecipient Is Nothing Then
                _letterscheduleCollectionViaLetterrecipient.ActiveContext = MyBase.ActiveContext
            End If
            If Not _propertyleadCollectionViaBuyeroffer Is Nothing Then
                _propertyleadCollectionViaBuyeroffer.ActiveContext = MyBase.ActiveContext
            End If
            If Not _reminderCollectionViaContactreminder Is Nothing Then
                _reminderCollectionViaContactreminder.ActiveContext = MyBase.ActiveContext
            End If
            If Not _repairCollectionViaRepairbid Is Nothing Then
                _repairCollectionViaRepairbid.ActiveContext = MyBase.ActiveContext
            End If
            If Not _marketing_ Is Nothing Then
                _marketing_.ActiveContext = MyBase.ActiveContext
            End If
        End Sub

        ''' <summary>Initializes the class members.</summary>
        Protected Overridable Sub InitClassMembers()
            ' Clears all sixteen related members before PerformDependencyInjection and the
            ' completion hook run. InitClassEmpty calls this after fields, IsNew and the validator
            ' are set, and before the default key and timestamp are assigned.
            _buyeroffer = Nothing
            _calllog = Nothing
            _contactlocations = Nothing
            _contactreminder = Nothing
            _employment = Nothing
            _file = Nothing
            _letterrecipient = Nothing
            _note = Nothing
            _repairbid = Nothing
            _residence = Nothing
            _areaCollectionViaContactlocations = Nothing
            _letterscheduleCollectionViaLetterrecipient = Nothing
            _propertyleadCollectionViaBuyeroffer = Nothing
            _reminderCollectionViaContactreminder = Nothing
            _repairCollectionViaRepairbid = Nothing
            _marketing_ = Nothing
            PerformDependencyInjection()
            OnInitClassMembersComplete()
        End Sub

        ''' <summary>Initializes the hashtables for the entity type and entity field custom properties.</summary>
        Private Shared Sub SetupCustomPropertyHashtables()
            ' Both dictionaries are rebuilt from scratch. The entity-level one stays empty, and
            ' twenty field names each receive an empty dictionary. A repeated name would make Add
            ' throw inside the shared constructor, which would leave the type unusable through a
            ' TypeInitializationException.
            _customProperties = New Dictionary(Of String, String)()
            _fieldsCustomProperties = New Dictionary(Of String, Dictionary(Of String, String))()

            Dim fieldHashtable As Dictionary(Of String, String) = Nothing
            ' A new dictionary is created before every Add so that no two fields share one inner
            ' dictionary; reusing a single instance would make an entry added for one field appear
            ' under all of them.
            fieldHashtable = New Dictionary(Of String, String)()
            _fieldsCustomProperties.Add("Contactid", fieldHashtable)
            fieldHashtable = New Dictionary(Of String, String)()
            _fieldsCustomProperties.Add("Name", fieldHashtable)
            fieldHashtable = New Dictionary(Of String, String)()
            _fieldsCustomProperties.Add("Address", fieldHashtable)
            fieldHashtable = New Dictionary(Of String, String)()
            _fieldsCustomProperties.Add("City", fieldHashtable)
            fieldHashtable = New Dictionary(Of String, String)()
            _fieldsCustomProperties.Add("State", fieldHashtable)
            fieldHashtable = New Dictionary(Of String, String)()
            _fieldsCustomProperties.Add("Zip", fieldHashtable)
            fieldHashtable = New Dictionary(Of String, String)()
            _fieldsCustomProperties.Add("County", fieldHashtable)
            fieldHashtable = New Dictionary(Of String, String)()
            _fieldsCustomProperties.Add("Phone", fieldHashtable)
            fieldHashtable = New Dictionary(Of String, String)()
            _fieldsCustomProperties.Add("Fax", fieldHashtable)
            fieldHashtable = New Dictionary(Of String, String)()
            _fieldsCustomProperties.Add("Workphone", fieldHashtable)
            fieldHashtable = New Dictionary(Of String, String)()
            _fieldsCustomProperties.Add("Mobile", fieldHashtable)
            fieldHashtable = New Dictionary(Of String, String)()
            _fieldsCustomProperties.Add("Email", fieldHashtable)
            fieldHashtable = New Dictionary(Of String, String)()
            _fieldsCustomProperties.Add("Updatetimestamp", fieldHashtable)
            fieldHashtable = New Dictionary(Of String, String)()
            _fieldsCustomProperties.Add("Createtimestamp", fieldHashtable)
            fieldHashtable = New Dictionary(Of String, String)()
            _fieldsCustomProperties.Add("Updateuser", fieldHashtable)
            fieldHashtable = New Dictionary(Of String, String)()
            _fieldsCustomProperties.Add("Createuser", fieldHashtable)
            fieldHashtable = New Dictionary(Of String, String)()
            _fieldsCustomProperties.Add("Firstname", fieldHashtable)
            fieldHashtable = New Dictionary(Of String, String)()
            _fieldsCustomProperties.Add("Lastname", fieldHashtable)
            fieldHashtable = New Dictionary(Of String, String)()
            _fieldsCustomProperties.Add("Website", fieldHashtable)
            fieldHashtable = New Dictionary(Of String, String)()
            _fieldsCustomProperties.Add("Marketing", fieldHashtable)
        End Sub

        ''' <summary>Removes the sync logic for member _marketing_</summary>
        ''' <param name="signalRelatedEntity">If set to true, it will call the related entity's UnsetRelatedEntity method</param>
        ''' <param name="resetFKFields">if set to true it will also reset the FK fields pointing to the related entity</param>
        Private Sub DesetupSyncMarketing_(ByVal signalRelatedEntity As Boolean, ByVal resetFKFields As Boolean)
            ' Hands the current reference, the same handler used in setup, this side's member
            ' name, the relation, the opposite-side name "Contact", both flags and the index of
            ' the Marketing foreign-key field to the base. The field is then cleared whether or
            ' not a reference was present.
            MyBase.PerformDesetupSyncRelatedEntity(_marketing_, New PropertyChangedEventHandler(AddressOf OnMarketing_PropertyChanged), "Marketing_", ContactEntity.Relations.MarketingEntityUsingMarketing, True, signalRelatedEntity, "Contact", resetFKFields, New Integer() {CInt(ContactFieldIndex.Marketing)})
            _marketing_ = Nothing
        End Sub

        ''' <summary>Sets up the sync logic for member _marketing_</summary>
        ''' <param name="relatedEntity">Instance to set as the related entity of type entityType</param>
        Private Sub SetupSyncMarketing_(ByVal relatedEntity As IEntity2)
            ' The old reference is detached first, with both the old marketing entity signalled
            ' and the foreign key reset, before the new one is assigned and wired to the same
            ' handler. Setting the same instance again therefore detaches and reattaches it. The
            ' empty string array passes no property names.
            DesetupSyncMarketing_(True, True)
            _marketing_ = CType(relatedEntity, MarketingEntity)
            MyBase.PerformSetupSyncRelatedEntity(_marketing_, New PropertyChangedEventHandler(AddressOf OnMarketing_PropertyChanged), "Marketing_", ContactEntity.Relations.MarketingEntityUsingMarketing, True, New String() {})
        End Sub

        ''' <summary>Handles property change events of properties in a related entity.</summary>
        Private Sub OnMarketing_PropertyChanged(ByVal sender As Object, ByVal e As PropertyChangedEventArgs)
            ' The handler has only an empty Case Else, so property-change notifications from the
            ' attached marketing entity lead to no action in this class.
            Select Case e.PropertyName
                Case Else
            End Select
        End Sub

        ''' <summary> Initializes the class with empty data, as if it is a new Entity.</summary>
        ''' <param name="validatorToUse">The validator object for this ContactEntity</param>
        ''' <param name="fieldsToUse">Fields of this entity</param>
        Protected Overridable Sub InitClassEmpty(ByVal validatorToUse As IValidator, ByVal fieldsToUse As IEntityFields2)
            ' The order matters. Fields must be assigned before anything goes through GetValue or
            ' SetValue, and the members are cleared by InitClassMembers before the defaults below
            ' are written through the Contactid and Createtimestamp setters. OnInitializing runs
            ' first and OnInitialized runs last.
            OnInitializing()
            MyBase.Fields = fieldsToUse
            MyBase.IsNew = True
            MyBase.Validator = validatorToUse
            InitClassMembers()

            ' Defaults are applied only when the field set is in the New state; fields passed to
            ' the IEntityFields2 constructor in another state keep their values. Guid.ToString
            ' gives the 36-character hyphenated form, and the timestamp is local time from
            ' DateTime.Now.
            If Fields.State = EntityState.[New] Then
                Contactid = Guid.NewGuid().ToString()
                Createtimestamp = DateTime.Now
            End If
            OnInitialized()
        End Sub

        ''' <summary>
        ''' Shadows the base member of the same name and returns a new ContactRelations on each
        ''' access. The bucket and prefetch code below read relations through it.
        ''' </summary>
        Public Shared Shadows ReadOnly Property Relations() As ContactRelations
            Get
                Return New ContactRelations()
            End Get
        End Property

        ''' <summary>
        ''' Returns the shared dictionary itself, which is empty. Any change a caller makes to it is
        ''' seen by every instance.
        ''' </summary>
        Public Shared ReadOnly Property CustomProperties As Dictionary(Of String, String)
            Get
                Return _customProperties
            End Get
        End Property

        ''' <summary>
        ''' Each access builds a new prefetch element around a new empty collection, the relation
        ''' from Contact to buyer offers, both entity types and the member name "Buyeroffer". That
        ''' name matches a case in SetRelatedEntityProperty, which adds each fetched entity to the
        ''' contact's collection. The remaining Nothing and numeric arguments are passed as shown.
        ''' </summary>
        Public Shared ReadOnly Property PrefetchPathBuyeroffer() As IPrefetchPathElement2
            Get
                Dim relation As IEntityRelation = ContactEntity.Relations.BuyerofferEntityUsingContact
                Return New PrefetchPathElement2(New EntityCollection(Of BuyerofferEntity)(EntityFactoryCache2.GetEntityFactory(GetType(BuyerofferEntityFactory))), relation, Global.AlneLio.RealEstate.Data.EntityType.ContactEntity, Global.AlneLio.RealEstate.Data.EntityType.BuyerofferEntity, 0, Nothing, Nothing, Nothing, Nothing, "Buyeroffer", SD.LLBLGen.Pro.ORMSupportClasses.RelationType.OneToMany)
            End Get
        End Property

        Public Shared ReadOnly Property PrefetchPathCalllog() As IPrefetchPathElement2
            Get
                ' Uses the Lien-based relation, matching the Lien filter in
                ' GetRelationInfoCalllog.
                Dim relation As IEntityRelation = ContactEntity.Relations.CalllogEntityUsingLien
                Return New PrefetchPathElement2(New EntityCollection(Of CalllogEntity)(EntityFactoryCache2.GetEntityFactory(GetType(CalllogEntityFactory))), relation, Global.AlneLio.RealEstate.Data.EntityType.ContactEntity, Global.AlneLio.RealEstate.Data.EntityType.CalllogEntity, 0, Nothing, Nothing, Nothing, Nothing, "Calllog", SD.LLBLGen.Pro.ORMSupportClasses.RelationType.OneToMany)
            End Get
        End Property

        Public Shared ReadOnly Property PrefetchPathContactlocations() As IPrefetchPathElement2
            Get
                Dim relation As IEntityRelation = ContactEntity.Relations.ContactlocationsEntityUsingContact
                Return New PrefetchPathElement2(New EntityCollection(Of ContactlocationsEntity)(EntityFactoryCache2.GetEntityFactory(GetType(ContactlocationsEntityFactory))), relation, Global.AlneLio.RealEstate.Data.EntityType.ContactEntity, Global.AlneLio.RealEstate.Data.EntityType.ContactlocationsEntity, 0, Nothing, Nothing, Nothing, Nothing, "Contactlocations", SD.LLBLGen.Pro.ORMSupportClasses.RelationType.OneToMany)
            End Get
        End Property

        Public Shared ReadOnly Property PrefetchPathContactreminder() As IPrefetchPathElement2
            Get
                Dim relation As IEntityRelation = ContactEntity.Relations.ContactreminderEntityUsingContact
                Return New PrefetchPathElement2(New EntityCollection(Of ContactreminderEntity)(EntityFactoryCache2.GetEntityFactory(GetType(ContactreminderEntityFactory))), relation, Global.AlneLio.RealEstate.Data.EntityType.ContactEntity, Global.AlneLio.RealEstate.Data.EntityType.ContactreminderEntity, 0, Nothing, Nothing, Nothing, Nothing, "Contactreminder", SD.LLBLGen.Pro.ORMSupportClasses.RelationType.OneToMany)
            End Get
        End Property

        Public Shared ReadOnly Property PrefetchPathEmployment() As IPrefetchPathElement2
            Get
                ' Uses the ContactId-based relation, matching the field used in
                ' GetRelationInfoEmployment.
                Dim relation As IEntityRelation = ContactEntity.Relations.EmploymentEntityUsingContactId
                Return New PrefetchPathElement2(New EntityCollection(Of EmploymentEntity)(EntityFactoryCache2.GetEntityFactory(GetType(EmploymentEntityFactory))), relation, Global.AlneLio.RealEstate.Data.EntityType.ContactEntity, Global.AlneLio.RealEstate.Data.EntityType.EmploymentEntity, 0, Nothing, Nothing, Nothing, Nothing, "Employment", SD.LLBLGen.Pro.ORMSupportClasses.RelationType.OneToMany)
            End Get
        End Property

        Public Shared ReadOnly Property PrefetchPathFile() As IPrefetchPathElement2
            Get
                Dim relation As IEntityRelation = ContactEntity.Relations.FileEntityUsingContact
                Return New PrefetchPathElement2(New EntityCollection(Of FileEntity)(EntityFactoryCache2.GetEntityFactory(GetType(FileEntityFactory))), relation, Global.AlneLio.RealEstate.Data.EntityType.ContactEntity, Global.AlneLio.RealEstate.Data.EntityType.FileEntity, 0, Nothing, Nothing, Nothing, Nothing, "File", SD.LLBLGen.Pro.ORMSupportClasses.RelationType.OneToMany)
            End Get
        End Property

        Public Shared ReadOnly Property PrefetchPathLetterrecipient() As IPrefetchPathElement2
            Get
                Dim relation As IEntityRelation = ContactEntity.Relations.LetterrecipientEntityUsingContact
                Return New PrefetchPathElement2(New EntityCollection(Of LetterrecipientEntity)(EntityFactoryCache2.GetEntityFactory(GetType(LetterrecipientEntityFactory))), relation, Global.AlneLio.RealEstate.Data.EntityType.ContactEntity, Global.AlneLio.RealEstate.Data.EntityType.LetterrecipientEntity, 0, Nothing, Nothing, Nothing, Nothing, "Letterrecipient", SD.LLBLGen.Pro.ORMSupportClasses.RelationType.OneToMany)
            End Get
        End Property

        Public Shared ReadOnly Property PrefetchPathNote() As IPrefetchPathElement2
            Get
                Dim relation As IEntityRelation = ContactEntity.Relations.NoteEntityUsingContact
                Return New PrefetchPathElement2(New EntityCollection(Of NoteEntity)(EntityFactoryCache2.GetEntityFactory(GetType(NoteEntityFactory))), relation, Global.AlneLio.RealEstate.Data.EntityType.ContactEntity, Global.AlneLio.RealEstate.Data.EntityType.NoteEntity, 0, Nothing, Nothing, Nothing, Nothing, "Note", SD.LLBLGen.Pro.ORMSupportClasses.RelationType.OneToMany)
            End Get
        End Property

        Public Shared ReadOnly Property PrefetchPathRepairbid() As IPrefetchPathElement2
            Get
                Dim relation As IEntityRelation = ContactEntity.Relations.RepairbidEntityUsingContact
                Return New PrefetchPathElement2(New EntityCollection(Of RepairbidEntity)(EntityFactoryCache2.GetEntityFactory(GetType(RepairbidEntityFactory))), relation, Global.AlneLio.RealEstate.Data.EntityType.ContactEntity, Global.AlneLio.RealEstate.Data.EntityType.RepairbidEntity, 0, Nothing, Nothing, Nothing, Nothing, "Repairbid", SD.LLBLGen.Pro.ORMSupportClasses.RelationType.OneToMany)
            End Get
        End Property

        Public Shared ReadOnly Property PrefetchPathResidence() As IPrefetchPathElement2
            Get
                Dim relation As IEntityRelation = ContactEntity.Relations.ResidenceEntityUsingContact
                Return New PrefetchPathElement2(New EntityCollection(Of ResidenceEntity)(EntityFactoryCache2.GetEntityFactory(GetType(ResidenceEntityFactory))), relation, Global.AlneLio.RealEstate.Data.EntityType.ContactEntity, Global.AlneLio.RealEstate.Data.EntityType.ResidenceEntity, 0, Nothing, Nothing, Nothing, Nothing, "Residence", SD.LLBLGen.Pro.ORMSupportClasses.RelationType.OneToMany)
            End Get
        End Property

        Public Shared ReadOnly Property PrefetchPathAreaCollectionViaContactlocations() As IPrefetchPathElement2
            Get
                ' For link-entity paths, the main relation is the contact-to-link relation with
                ' its end aliased as the link table. The intermediate collection repeats the
                ' two-step join with the same aliases used in the matching GetRelationInfo bucket,
                ' and the element is flagged ManyToMany. The aliases in these three places must
                ' agree.
                Dim intermediateRelations As IRelationCollection = New RelationCollection()
                Dim relation As IEntityRelation = ContactEntity.Relations.ContactlocationsEntityUsingContact
                relation.SetAliases(String.Empty, "Contactlocations_")
                intermediateRelations.Add(ContactEntity.Relations.ContactlocationsEntityUsingContact, "__ContactEntity__", "Contactlocations_", JoinHint.None)
                intermediateRelations.Add(ContactlocationsEntity.Relations.AreaEntityUsingArea, "Contactlocations_", String.Empty, JoinHint.None)

                Return New PrefetchPathElement2(New EntityCollection(Of AreaEntity)(EntityFactoryCache2.GetEntityFactory(GetType(AreaEntityFactory))), relation, Global.AlneLio.RealEstate.Data.EntityType.ContactEntity, Global.AlneLio.RealEstate.Data.EntityType.AreaEntity, 0, Nothing, Nothing, intermediateRelations, Nothing, "AreaCollectionViaContactlocations", SD.LLBLGen.Pro.ORMSupportClasses.RelationType.ManyToMany)
            End Get
        End Property

        Public Shared ReadOnly Property PrefetchPathLetterscheduleCollectionViaLetterrecipient() As IPrefetchPathElement2
            Get
                Dim intermediateRelations As IRelationCollection = New RelationCollection()
                Dim relation As IEntityRelation = ContactEntity.Relations.LetterrecipientEntityUsingContact
                ' Same construction as the area path, with "Letterrecipient_" as the link-table
                ' alias.
                relation.SetAliases(String.Empty, "Letterrecipient_")
                intermediateRelations.Add(ContactEntity.Relations.LetterrecipientEntityUsingContact, "__ContactEntity__", "Letterrecipient_", JoinHint.None)
                intermediateRelations.Add(LetterrecipientEntity.Relations.LetterscheduleEntityUsingLetterschedule, "Letterrecipient_", String.Empty, JoinHint.None)

                Return New PrefetchPathElement2(New EntityCollection(Of LetterscheduleEntity)(EntityFactoryCache2.GetEntityFactory(GetType(LetterscheduleEntityFactory))), relation, Global.AlneLio.RealEstate.Data.EntityType.ContactEntity, Global.AlneLio.RealEstate.Data.EntityType.LetterscheduleEntity, 0, Nothing, Nothing, intermediateRelations, Nothing, "LetterscheduleCollectionViaLetterrecipient", SD.LLBLGen.Pro.ORMSupportClasses.RelationType.ManyToMany)
            End Get
        End Property

        Public Shared ReadOnly Property PrefetchPathPropertyleadCollectionViaBuyeroffer() As IPrefetchPathElement2
            Get
                Dim intermediateRelations As IRelationCollection = New RelationCollection()
                Dim relation As IEntityRelation = ContactEntity.Relations.BuyerofferEntityUsingContact
                ' Same construction with "Buyeroffer_" as the link-table alias, ending at property
                ' leads.
                relation.SetAliases(String.Empty, "Buyeroffer_")
                intermediateRelations.Add(ContactEntity.Relations.BuyerofferEntityUsingContact, "__ContactEntity__", "Buyeroffer_", JoinHint.None)
                intermediateRelations.Add(BuyerofferEntity.Relations.PropertyleadEntityUsingPropertylead, "Buyeroffer_", String.Empty, JoinHint.None)

                Return New PrefetchPathElement2(New EntityCollection(Of PropertyleadEntity)(EntityFactoryCache2.GetEntityFactory(GetType(PropertyleadEntityFactory))), relation, Global.AlneLio.RealEstate.Data.EntityType.ContactEntity, Global.AlneLio.RealEstate.Data.EntityType.PropertyleadEntity, 0, Nothing, Nothing, intermediateRelations, Nothing, "PropertyleadCollectionViaBuyeroffer", SD.LLBLGen.Pro.ORMSupportClasses.RelationType.ManyToMany)
            End Get
        End Property

        Public Shared ReadOnly Property PrefetchPathReminderCollectionViaContactreminder() As IPrefetchPathElement2
            Get
                Dim intermediateRelations As IRelationCollection = New RelationCollection()
                Dim relation As IEntityRelation = ContactEntity.Relations.ContactreminderEntityUsingContact
                ' Same construction with "Contactreminder_" as the link-table alias, ending at
                ' reminders.
                relation.SetAliases(String.Empty, "Contactreminder_")
                intermediateRelations.Add(ContactEntity.Relations.ContactreminderEntityUsingContact, "__ContactEntity__", "Contactreminder_", JoinHint.None)
                intermediateRelations.Add(ContactreminderEntity.Relations.ReminderEntityUsingReminder, "Contactreminder_", String.Empty, JoinHint.None)

                Return New PrefetchPathElement2(New EntityCollection(Of ReminderEntity)(EntityFactoryCache2.GetEntityFactory(GetType(ReminderEntityFactory))), relation, Global.AlneLio.RealEstate.Data.EntityType.ContactEntity, Global.AlneLio.RealEstate.Data.EntityType.ReminderEntity, 0, Nothing, Nothing, intermediateRelations, Nothing, "ReminderCollectionViaContactreminder", SD.LLBLGen.Pro.ORMSupportClasses.RelationType.ManyToMany)
            End Get
        End Property

        Public Shared ReadOnly Property PrefetchPathRepairCollectionViaRepairbid() As IPrefetchPathElement2
            Get
                Dim intermediateRelations As IRelationCollection = New RelationCollection()
                Dim relation As IEntityRelation = ContactEntity.Relations.RepairbidEntityUsingContact
                ' Same construction with "Repairbid_" as the link-table alias, ending at repairs.
                relation.SetAliases(String.Empty, "Repairbid_")
                intermediateRelations.Add(ContactEntity.Relations.RepairbidEntityUsingContact, "__ContactEntity__", "Repairbid_", JoinHint.None)
                intermediateRelations.Add(RepairbidEntity.Relations.RepairEntityUsingRepair, "Repairbid_", String.Empty, JoinHint.None)

                Return New PrefetchPathElement2(New EntityCollection(Of RepairEntity)(EntityFactoryCache2.GetEntityFactory(GetType(RepairEntityFactory))), relation, Global.AlneLio.RealEstate.Data.EntityType.ContactEntity, Global.AlneLio.RealEstate.Data.EntityType.RepairEntity, 0, Nothing, Nothing, intermediateRelations, Nothing, "RepairCollectionViaRepairbid", SD.LLBLGen.Pro.ORMSupportClasses.RelationType.ManyToMany)
            End Get
        End Property

        Public Shared ReadOnly Property PrefetchPathMarketing_() As IPrefetchPathElement2
            Get
                Dim relation As IEntityRelation = ContactEntity.Relations.MarketingEntityUsingMarketing
                ' The single-entity path uses a non-generic collection and is flagged ManyToOne.
                ' Its name "Marketing_" sends fetched data through the Marketing_ setter in
                ' SetRelatedEntityProperty.
                Return New PrefetchPathElement2(New EntityCollection(EntityFactoryCache2.GetEntityFactory(GetType(MarketingEntityFactory))), relation, Global.AlneLio.RealEstate.Data.EntityType.ContactEntity, Global.AlneLio.RealEstate.Data.EntityType.MarketingEntity, 0, Nothing, Nothing, Nothing, Nothing, "Marketing_", SD.LLBLGen.Pro.ORMSupportClasses.RelationType.ManyToOne)
            End Get
        End Property

        ''' <summary>
        ''' An instance-level view of the shared dictionary. XmlIgnore and Browsable(False) keep it
        ''' out of XML serialization and property grids.
        ''' </summary>
        <Browsable(False), XmlIgnore()> _
        Public Overrides ReadOnly Property CustomPropertiesOfType As Dictionary(Of String, String)
            Get
                Return CustomProperties
            End Get
        End Property

        ''' <summary>
        ''' Returns the shared dictionary itself, so all instances see the same per-field entries.
        ''' </summary>
        Public Shared ReadOnly Property FieldsCustomProperties As Dictionary(Of String, Dictionary(Of String, String))
            Get
                Return _fieldsCustomProperties
            End Get
        End Property

        ''' <summary>
        ''' An instance-level view of the shared per-field dictionary, hidden from XML serialization
        ''' and property grids like CustomPropertiesOfType.
        ''' </summary>
        <Browsable(False), XmlIgnore()> _
        Public Overrides ReadOnly Property FieldsCustomPropertiesOfType As Dictionary(Of String, Dictionary(Of String, String))
            Get
                Return FieldsCustomProperties
            End Get
        End Property

        ''' <summary> The Contactid property of the Entity Contact</summary>
        Public Overridable Property Contactid() As String
            Get
                ' The scalar properties all read by ContactFieldIndex through the base GetValue
                ' with True and cast the result. The index used must match the property, because
                ' the field collection is positional.
                Return CType(MyBase.GetValue(ContactFieldIndex.Contactid, True), String)
            End Get
            Set
                ' This is the key that the GetRelationInfo buckets compare against. Assigning it
                ' through SetValue is how the key-taking constructors replace the generated GUID.
                MyBase.SetValue(ContactFieldIndex.Contactid, Value)
            End Set
        End Property

        ''' <summary> The Name property of the Entity Contact</summary>
        Public Overridable Property Name() As String
            Get
                Return CType(MyBase.GetValue(ContactFieldIndex.Name, True), String)
            End Get
            Set
                MyBase.SetValue(ContactFieldIndex.Name, Value)
            End Set
        End Property

        ''' <summary> The Address property of the Entity Contact</summary>
        Public Overridable Property Address() As String
            Get
                Return CType(MyBase.GetValue(ContactFieldIndex.Address, True), String)
            End Get
            Set
                MyBase.SetValue(ContactFieldIndex.Address, Value)
            End Set
        End Property

        ''' <summary> The City property of the Entity Contact</summary>
        Public Overridable Property City() As String
            Get
                Return CType(MyBase.GetValue(ContactFieldIndex.City, True), String)
            End Get
            Set
                MyBase.SetValue(ContactFieldIndex.City, Value)
            End Set
        End Property

        ''' <summary> The State property of the Entity Contact</summary>
        Public Overridable Property State() As String
            Get
                Return CType(MyBase.GetValue(ContactFieldIndex.State, True), String)
            End Get
            Set
                MyBase.SetValue(ContactFieldIndex.State, Value)
            End Set
        End Property

        ''' <summary> The Zip property of the Entity Contact</summary>
        Public Overridable Property Zip() As String
            Get
                Return CType(MyBase.GetValue(ContactFieldIndex.Zip, True), String)
            End Get
            Set
                MyBase.SetValue(ContactFieldIndex.Zip, Value)
            End Set
        End Property

        ''' <summary> The County property of the Entity Contact</summary>
        Public Overridable Property County() As String
            Get
                Return CType(MyBase.GetValue(ContactFieldIndex.County, True), String)
            End Get
            Set
                MyBase.SetValue(ContactFieldIndex.County, Value)
            End Set
        End Property

        ''' <summary> The Phone property of the Entity Contact</summary>
        Public Overridable Property Phone() As String
            Get
                Return CType(MyBase.GetValue(ContactFieldIndex.Phone, True), String)
            End Get
            Set
                MyBase.SetValue(ContactFieldIndex.Phone, Value)
            End Set
        End Property

        ''' <summary> The Fax property of the Entity Contact</summary>
        Public Overridable Property Fax() As String
            Get
                Return CType(MyBase.GetValue(ContactFieldIndex.Fax, True), String)
            End Get
            Set
                MyBase.SetValue(ContactFieldIndex.Fax, Value)
            End Set
        End Property

        ''' <summary> The Workphone property of the Entity Contact</summary>
        Public Overridable Property Workphone() As String
            Get
                Return CType(MyBase.GetValue(ContactFieldIndex.Workphone, True), String)
            End Get
            Set
                MyBase.SetValue(ContactFieldIndex.Workphone, Value)
            End Set
        End Property

        ''' <summary> The Mobile property of the Entity Contact</summary>
        Public Overridable Property Mobile() As String
            Get
                Return CType(MyBase.GetValue(ContactFieldIndex.Mobile, True), String)
            End Get
            Set
                MyBase.SetValue(ContactFieldIndex.Mobile, Value)
            End Set
        End Property

        ''' <summary> The Email property of the Entity Contact</summary>
        Public Overridable Property Email() As String
            Get
                Return CType(MyBase.GetValue(ContactFieldIndex.Email, True), String)
            End Get
            Set
                MyBase.SetValue(ContactFieldIndex.Email, Value)
            End Set
        End Property

        ''' <summary> The Updatetimestamp property of the Entity Contact</summary>
        Public Overridable Property Updatetimestamp() As System.DateTime
            Get
                ' As a value type, this property cannot show a null field as Nothing. Use
                ' TestCurrentFieldValueForNull with ContactFieldIndex.Updatetimestamp to tell an
                ' unset field from a real date.
                Return CType(MyBase.GetValue(ContactFieldIndex.Updatetimestamp, True), System.DateTime)
            End Get
            Set
                MyBase.SetValue(ContactFieldIndex.Updatetimestamp, Value)
            End Set
        End Property

        ''' <summary> The Createtimestamp property of the Entity Contact</summary>
        Public Overridable Property Createtimestamp() As System.DateTime
            Get
                ' InitClassEmpty fills this in from DateTime.Now for entities whose field set
                ' starts in the New state.
                Return CType(MyBase.GetValue(ContactFieldIndex.Createtimestamp, True), System.DateTime)
            End Get
            Set
                MyBase.SetValue(ContactFieldIndex.Createtimestamp, Value)
            End Set
        End Property

        ''' <summary> The Updateuser property of the Entity Contact</summary>
        Public Overridable Property Updateuser() As String
            Get
                Return CType(MyBase.GetValue(ContactFieldIndex.Updateuser, True), String)
            End Get
            Set
                MyBase.SetValue(ContactFieldIndex.Updateuser, Value)
            End Set
        End Property

        ''' <summary> The Createuser property of the Entity Contact</summary>
        Public Overridable Property Createuser() As String
            Get
                Return CType(MyBase.GetValue(ContactFieldIndex.Createuser, True), String)
            End Get
            Set
                MyBase.SetValue(ContactFieldIndex.Createuser, Value)
            End Set
        End Property

        ''' <summary> The Firstname property of the Entity Contact</summary>
        Public Overridable Property Firstname() As String
            Get
                Return CType(MyBase.GetValue(ContactFieldIndex.Firstname, True), String)
            End Get
            Set
                MyBase.SetValue(ContactFieldIndex.Firstname, Value)
            End Set
        End Property

        ''' <summary> The Lastname property of the Entity Contact</summary>
        Public Overridable Property Lastname() As String
            Get
                Return CType(MyBase.GetValue(ContactFieldIndex.Lastname, True), String)
            End Get
            Set
                MyBase.SetValue(ContactFieldIndex.Lastname, Value)
            End Set
        End Property

        ''' <summary> The Website property of the Entity Contact</summary>
        Public Overridable Property Website() As String
            Get
                Return CType(MyBase.GetValue(ContactFieldIndex.Website, True), String)
            End Get
            Set
                MyBase.SetValue(ContactFieldIndex.Website, Value)
            End Set
        End Property

        ''' <summary> The Marketing property of the Entity Contact</summary>
        Public Overridable Property Marketing() As String
            Get
                ' Foreign key to the marketing entity, also used as the filter value in
                ' GetRelationInfoMarketing_.
                Return CType(MyBase.GetValue(ContactFieldIndex.Marketing, True), String)
            End Get
            Set
                ' A change to this field goes through the foreign-key path handled in
                ' PerformDesyncSetupFKFieldChange, which detaches a loaded Marketing_ reference
                ' while keeping the new value.
                MyBase.SetValue(ContactFieldIndex.Marketing, Value)
            End Set
        End Property

        ''' <summary> Gets the Buyeroffer collection</summary>
        <TypeContainedAttribute(GetType(BuyerofferEntity))> _
        Public Overridable ReadOnly Property Buyeroffer() As EntityCollection(Of BuyerofferEntity)
            Get
                ' Created on first read with the cached factory, and then tied to this contact
                ' under the related side's member name "Contact_", so the same instance is
                ' returned on every later read.
                If (_buyeroffer Is Nothing) Then
                    _buyeroffer = New EntityCollection(Of BuyerofferEntity)(EntityFactoryCache2.GetEntityFactory(GetType(BuyerofferEntityFactory)))
                    _buyeroffer.SetContainingEntityInfo(Me, "Contact_")

                End If
                Return _buyeroffer
            End Get
        End Property

        ''' <summary> Gets the Calllog collection</summary>
        <TypeContainedAttribute(GetType(CalllogEntity))> _
        Public Overridable ReadOnly Property Calllog() As EntityCollection(Of CalllogEntity)
            Get
                If (_calllog Is Nothing) Then
                    _calllog = New EntityCollection(Of CalllogEntity)(EntityFactoryCache2.GetEntityFactory(GetType(CalllogEntityFactory)))
                    ' Call logs are tied back under the member name "Contact", while the other
                    ' nine direct collections use "Contact_".
                    _calllog.SetContainingEntityInfo(Me, "Contact")

                End If
                Return _calllog
            End Get
        End Property

        ''' <summary> Gets the Contactlocations collection</summary>
        <TypeContainedAttribute(GetType(ContactlocationsEntity))> _
        Public Overridable ReadOnly Property Contactlocations() As EntityCollection(Of ContactlocationsEntity)
            Get
                If (_contactlocations Is Nothing) Then
                    _contactlocations = New EntityCollection(Of ContactlocationsEntity)(EntityFactoryCache2.GetEntityFactory(GetType(ContactlocationsEntityFactory)))
                    _contactlocations.SetContainingEntityInfo(Me, "Contact_")

                End If
                Return _contactlocations
            End Get
        End Property

        ''' <summary> Gets the Contactreminder collection</summary>
        <TypeContainedAttribute(GetType(ContactreminderEntity))> _
        Public Overridable ReadOnly Property Contactreminder() As EntityCollection(Of ContactreminderEntity)
            Get
                If (_contactreminder Is Nothing) Then
                    _contactreminder = New EntityCollection(Of ContactreminderEntity)(EntityFactoryCache2.GetEntityFactory(GetType(ContactreminderEntityFactory)))
                    _contactreminder.SetContainingEntityInfo(Me, "Contact_")

                End If
                Return _contactreminder
            End Get
        End Property

        ''' <summary> Gets the Employment collection</summary>
        <TypeContainedAttribute(GetType(EmploymentEntity))> _
        Public Overridable ReadOnly Property Employment() As EntityCollection(Of EmploymentEntity)
            Get
                If (_employment Is Nothing) Then
                    _employment = New EntityCollection(Of EmploymentEntity)(EntityFactoryCache2.GetEntityFactory(GetType(EmploymentEntityFactory)))
                    _employment.SetContainingEntityInfo(Me, "Contact_")

                End If
                Return _employment
            End Get
        End Property

        ''' <summary> Gets the File collection</summary>
        <TypeContainedAttribute(GetType(FileEntity))> _
        Public Overridable ReadOnly Property File() As EntityCollection(Of FileEntity)
            Get
                If (_file Is Nothing) Then
                    _file = New EntityCollection(Of FileEntity)(EntityFactoryCache2.GetEntityFactory(GetType(FileEntityFactory)))
                    _file.SetContainingEntityInfo(Me, "Contact_")

                End If
                Return _file
            End Get
        End Property

        ''' <summary> Gets the Letterrecipient collection</summary>
        <TypeContainedAttribute(GetType(LetterrecipientEntity))> _
        Public Overridable ReadOnly Property Letterrecipient() As EntityCollection(Of LetterrecipientEntity)
            Get
                If (_letterrecipient Is Nothing) Then
                    _letterrecipient = New EntityCollection(Of LetterrecipientEntity)(EntityFactoryCache2.GetEntityFactory(GetType(LetterrecipientEntityFactory)))
                    _letterrecipient.SetContainingEntityInfo(Me, "Contact_")

                End If
                Return _letterrecipient
            End Get
        End Property

        ''' <summary> Gets the Note collection</summary>
        <TypeContainedAttribute(GetType(NoteEntity))> _
        Public Overridable ReadOnly Property Note() As EntityCollection(Of NoteEntity)
            Get
                If (_note Is Nothing) Then
                    _note = New EntityCollection(Of NoteEntity)(EntityFactoryCache2.GetEntityFactory(GetType(NoteEntityFactory)))
                    _note.SetContainingEntityInfo(Me, "Contact_")

                End If
                Return _note
            End Get
        End Property

        ''' <summary> Gets the Repairbid collection</summary>
        <TypeContainedAttribute(GetType(RepairbidEntity))> _
        Public Overridable ReadOnly Property Repairbid() As EntityCollection(Of RepairbidEntity)
            Get
                If (_repairbid Is Nothing) Then
                    _repairbid = New EntityCollection(Of RepairbidEntity)(EntityFactoryCache2.GetEntityFactory(GetType(RepairbidEntityFactory)))
                    _repairbid.SetContainingEntityInfo(Me, "Contact_")

                End If
                Return _repairbid
            End Get
        End Property

        ''' <summary> Gets the Residence collection</summary>
        <TypeContainedAttribute(GetType(ResidenceEntity))> _
        Public Overridable ReadOnly Property Residence() As EntityCollection(Of ResidenceEntity)
            Get
                If (_residence Is Nothing) Then
                    _residence = New EntityCollection(Of ResidenceEntity)(EntityFactoryCache2.GetEntityFactory(GetType(ResidenceEntityFactory)))
                    _residence.SetContainingEntityInfo(Me, "Contact_")

                End If
                Return _residence
            End Get
        End Property

        ''' <summary> Gets the AreaCollectionViaContactlocations collection (read-only).</summary>
        <TypeContainedAttribute(GetType(AreaEntity))> _
        Public Overridable ReadOnly Property AreaCollectionViaContactlocations() As EntityCollection(Of AreaEntity)
            Get
                ' The link-entity collections get no containing-entity link and are marked
                ' read-only, so callers cannot add to them directly. SetRelatedEntityProperty
                ' briefly unlocks them to add fetched entities.
                If (_areaCollectionViaContactlocations Is Nothing) Then
                    _areaCollectionViaContactlocations = New EntityCollection(Of AreaEntity)(EntityFactoryCache2.GetEntityFactory(GetType(AreaEntityFactory)))
                    _areaCollectionViaContactlocations.IsReadOnly = True
                End If
                Return _areaCollectionViaContactlocations
            End Get
        End Property

        ''' <summary> Gets the LetterscheduleCollectionViaLetterrecipient collection (read-only).</summary>
        <TypeContainedAttribute(GetType(LetterscheduleEntity))> _
        Public Overridable ReadOnly Property LetterscheduleCollectionViaLetterrecipient() As EntityCollection(Of LetterscheduleEntity)
            Get
                If (_letterscheduleCollectionViaLetterrecipient Is Nothing) Then
                    _letterscheduleCollectionViaLetterrecipient = New EntityCollection(Of LetterscheduleEntity)(EntityFactoryCache2.GetEntityFactory(GetType(LetterscheduleEntityFactory)))
                    _letterscheduleCollectionViaLetterrecipient.IsReadOnly = True
                End If
                Return _letterscheduleCollectionViaLetterrecipient
            End Get
        End Property

        ''' <summary> Gets the PropertyleadCollectionViaBuyeroffer collection (read-only).</summary>
        <TypeContainedAttribute(GetType(PropertyleadEntity))> _
        Public Overridable ReadOnly Property PropertyleadCollectionViaBuyeroffer() As EntityCollection(Of PropertyleadEntity)
            Get
                If (_propertyleadCollectionViaBuyeroffer Is Nothing) Then
                    _propertyleadCollectionViaBuyeroffer = New EntityCollection(Of PropertyleadEntity)(EntityFactoryCache2.GetEntityFactory(GetType(PropertyleadEntityFactory)))
                    _propertyleadCollectionViaBuyeroffer.IsReadOnly = True
                End If
                Return _propertyleadCollectionViaBuyeroffer
            End Get
        End Property

        ''' <summary> Gets the ReminderCollectionViaContactreminder collection (read-only).</summary>
        <TypeContainedAttribute(GetType(ReminderEntity))> _
        Public Overridable ReadOnly Property ReminderCollectionViaContactreminder() As EntityCollection(Of ReminderEntity)
            Get
                If (_reminderCollectionViaContactreminder Is Nothing) Then
                    _reminderCollectionViaContactreminder = New EntityCollection(Of ReminderEntity)(EntityFactoryCache2.GetEntityFactory(GetType(ReminderEntityFactory)))
                    _reminderCollectionViaContactreminder.IsReadOnly = True
                End If
                Return _reminderCollectionViaContactreminder
            End Get
        End Property

        ''' <summary> Gets the RepairCollectionViaRepairbid collection (read-only).</summary>
        <TypeContainedAttribute(GetType(RepairEntity))> _
        Public Overridable ReadOnly Property RepairCollectionViaRepairbid() As EntityCollection(Of RepairEntity)
            Get
                If (_repairCollectionViaRepairbid Is Nothing) Then
                    _repairCollectionViaRepairbid = New EntityCollection(Of RepairEntity)(EntityFactoryCache2.GetEntityFactory(GetType(RepairEntityFactory)))
                    _repairCollectionViaRepairbid.IsReadOnly = True
                End If
                Return _repairCollectionViaRepairbid
            End Get
        End Property


        ''' <summary> Gets / sets related entity of type 'MarketingEntity'. If no related entity is set for this property, Nothing is returned. </summary>
        <Browsable(False)> _
        Public Overridable Property Marketing_() As MarketingEntity
            Get
                ' Returns the field directly and does not load anything, so Nothing means no
                ' marketing entity is attached in memory, whatever the Marketing key holds.
                Return _marketing_
            End Get
            Set(value As MarketingEntity)
                ' During deserialization the reference is wired directly, without notifying the
                ' marketing entity. Otherwise the setter does not assign _marketing_ itself. It
                ' asks the current or the new marketing entity to unset or set this contact under
                ' "Contact", and within this class the field changes only when SetRelatedEntity or
                ' UnsetRelatedEntity is called with "Marketing_". Assigning Nothing while no
                ' reference is held does nothing.
                If Me.IsDeserializing Then
                    SetupSyncMarketing_(value)
                Else
                    If value Is Nothing Then
                        If Not _marketing_ Is Nothing Then
                            _marketing_.UnsetRelatedEntity(Me, "Contact")
                        End If
                    Else
                        value.SetRelatedEntity(Me, "Contact")
                    End If
                End If
            End Set
        End Property


        ''' <summary> Returns the hierarchy type on how the type of this instance is in a hierarchy</summary>
        <Browsable(False), XmlIgnore()> _
        Protected Overrides ReadOnly Property LLBLGenProIsInHierarchyOfType() As InheritanceHierarchyType
            Get
                ' Contact takes part in no inheritance hierarchy, which fits the False flags
                ' passed to the inheritance lookups above.
                Return InheritanceHierarchyType.None
            End Get
        End Property

        ''' <summary> Returns true if this instance of the entity is a subtype</summary>
        <Browsable(False), XmlIgnore()> _
        Protected Overrides ReadOnly Property LLBLGenProIsSubType() As Boolean
            Get
                ' Never a subtype, for the same reason as the hierarchy value above.
                Return False
            End Get
        End Property


        ''' <summary>Returns the EntityType enum value of this entity as an integer</summary>
        <Browsable(False), XmlIgnore()> _
        Public Overrides ReadOnly Property LLBLGenProEntityTypeValue() As Integer
            Get
                ' The integer form of this entity's EntityType value; CheckIfIsSubTypeOf turns
                ' such integers back into enum names.
                Return CInt(EntityType.ContactEntity)
            End Get
        End Property

        ''' <summary>Names of the related entity members of this entity.</summary>
        Public NotInheritable Class MemberNames
            ''' <summary>
            ''' The private constructor prevents instances; the class exists only to hold the shared
            ''' name strings.
            ''' </summary>
            Private Sub New()
            End Sub

            ''' <summary>
            ''' These sixteen strings must stay equal to the Case labels in
            ''' SetRelatedEntityProperty, SetRelatedEntity and UnsetRelatedEntity and to the keys in
            ''' GetRelatedData. Code that uses these names instead of literals depends on that
            ''' match.
            ''' </summary>
            Public Shared ReadOnly Marketing_ As String = "Marketing_"
            Public Shared ReadOnly Buyeroffer As String = "Buyeroffer"
            Public Shared ReadOnly Calllog As String = "Calllog"
            Public Shared ReadOnly Contactlocations As String = "Contactlocations"
            Public Shared ReadOnly Contactreminder As String = "Contactreminder"
            Public Shared ReadOnly Employment As String = "Employment"
            Public Shared ReadOnly File As String = "File"
            Public Shared ReadOnly Letterrecipient As String = "Letterrecipient"
            Public Shared ReadOnly Note As String = "Note"
            Public Shared ReadOnly Repairbid As String = "Repairbid"
            Public Shared ReadOnly Residence As String = "Residence"
            Public Shared ReadOnly AreaCollectionViaContactlocations As String = "AreaCollectionViaContactlocations"
            Public Shared ReadOnly LetterscheduleCollectionViaLetterrecipient As String = "LetterscheduleCollectionViaLetterrecipient"
            Public Shared ReadOnly PropertyleadCollectionViaBuyeroffer As String = "PropertyleadCollectionViaBuyeroffer"
            Public Shared ReadOnly ReminderCollectionViaContactreminder As String = "ReminderCollectionViaContactreminder"
            Public Shared ReadOnly RepairCollectionViaRepairbid As String = "RepairCollectionViaRepairbid"
        End Class

    End Class
End Namespace
