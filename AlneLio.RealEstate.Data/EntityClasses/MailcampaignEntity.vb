Option Strict On
Option Explicit On
Imports System.ComponentModel
Imports System.Runtime.Serialization
Imports System.Xml.Serialization
Imports SD.LLBLGen.Pro.ORMSupportClasses
Imports AlneLio.RealEstate.Data.FactoryClasses
Imports AlneLio.RealEstate.Data.EntityClasses
Imports AlneLio.RealEstate.Data.HelperClasses
Imports AlneLio.RealEstate.Data.RelationClasses


Namespace EntityClasses
    ''' <summary>
    ''' Entity class which represents the entity 'Mailcampaign'.<br/><br/>
    ''' 
    ''' </summary>
    <Serializable()>
    Public Class MailcampaignEntity
        Inherits CommonEntityBase

#Region "Class Constants"

        ''' <summary>
        ''' These names must match the collection property names, the Case labels in
        ''' SetRelatedEntityProperty and the keys in GetRelatedData. The private constructor
        ''' prevents instances of this class.
        ''' </summary>
        Public NotInheritable Class MemberNames
            Public Shared ReadOnly Mailcampaignletter As String = "Mailcampaignletter"
            Public Shared ReadOnly TemplateCollectionViaMailcampaignletter As String = "TemplateCollectionViaMailcampaignletter"

            Private Sub New()
            End Sub
        End Class

#End Region

#Region "Private EntityCollections"
        Private WithEvents _mailcampaignletter As EntityCollection(Of MailcampaignletterEntity)
        Private WithEvents _templateCollectionViaMailcampaignletter As EntityCollection(Of TemplateEntity)
#End Region

        Private Shared _customProperties As Dictionary(Of String, String)
        Private Shared _fieldsCustomProperties As Dictionary(Of String, Dictionary(Of String, String))

#Region "Custom Property Hashtable Setup"
        ''' <summary>Initializes the hashtables for the entity type and entity field custom properties.</summary>
        Private Shared Sub SetupCustomPropertyHashtables()
            ' These dictionaries are shared by all instances and filled once from the shared
            ' constructor. Each of the seven fields gets an empty dictionary, so
            ' FieldsCustomProperties has a key for every field but no values. The entity-level
            ' dictionary stays empty.
            _customProperties = New Dictionary(Of String, String)()
            _fieldsCustomProperties = New Dictionary(Of String, Dictionary(Of String, String))()

            Dim fieldHashtable As Dictionary(Of String, String) = Nothing
            fieldHashtable = New Dictionary(Of String, String)()
            _fieldsCustomProperties.Add("Mailcampaignid", fieldHashtable)
            fieldHashtable = New Dictionary(Of String, String)()
            _fieldsCustomProperties.Add("Updatetimestamp", fieldHashtable)
            fieldHashtable = New Dictionary(Of String, String)()
            _fieldsCustomProperties.Add("Createtimestamp", fieldHashtable)
            fieldHashtable = New Dictionary(Of String, String)()
            _fieldsCustomProperties.Add("Updateuser", fieldHashtable)
            fieldHashtable = New Dictionary(Of String, String)()
            _fieldsCustomProperties.Add("Createuser", fieldHashtable)
            fieldHashtable = New Dictionary(Of String, String)()
            _fieldsCustomProperties.Add("Name", fieldHashtable)
            fieldHashtable = New Dictionary(Of String, String)()
            _fieldsCustomProperties.Add("Description", fieldHashtable)
        End Sub
#End Region

#Region "Class Constructors"
        ''' <summary> Static CTor for setting up custom property hashtables. Is executed before the first instance creation of this entity class or a derived class.</summary>
        Shared Sub New()
            ' Runs once, before the first instance is created or a shared member is used, so
            ' CustomProperties and FieldsCustomProperties are set by the time they are read.
            SetupCustomPropertyHashtables()
        End Sub
        ''' <summary>Initializes a new instance of the <see cref="MailcampaignEntity"/> class.</summary>
        Public Sub New()
            MyBase.New("MailcampaignEntity")
            InitClassEmpty(Nothing, CreateFields())
        End Sub

        ''' <summary> Initializes a new instance of the <see cref="MailcampaignEntity"/> class.</summary>
        ''' <param name="fields">Fields object to set as the EntityFields object of this entity.</param>
        Public Sub New(ByVal fields As IEntityFields2)
            MyBase.New("MailcampaignEntity")
            SetName("MailcampaignEntity")
            ' The passed fields are used as they are. A key and a creation time are added only if
            ' their state is New.
            InitClassEmpty(Nothing, fields)
        End Sub

        ''' <summary> Initializes a new instance of the <see cref="MailcampaignEntity"/> class, using a validator</summary>
        ''' <param name="validator">The custom validator object for this MailcampaignEntity</param>
        Public Sub New(ByVal validator As IValidator)
            MyBase.New("MailcampaignEntity")

            InitClassEmpty(validator, CreateFields())
        End Sub

        ''' <summary> Initializes a new instance of the <see cref="MailcampaignEntity"/> class.</summary>
        ''' <param name="mailcampaignid">PK value for Mailcampaign which data should be fetched into this Mailcampaign object</param>
        Public Sub New(ByVal mailcampaignid As System.String)
            MyBase.New("MailcampaignEntity")
            InitClassEmpty(Nothing, CreateFields())
            ' This runs after InitClassEmpty, so the given key replaces the generated Guid. Only
            ' the key is set here; no data is fetched.
            Me.Mailcampaignid = mailcampaignid
        End Sub

        ''' <summary> Initializes a new instance of the <see cref="MailcampaignEntity"/> class using a validator.</summary>
        ''' <param name="mailcampaignid">PK value for Mailcampaign which data should be fetched into this Mailcampaign object</param>
        ''' <param name="validator">The custom validator object for this MailcampaignEntity</param>
        Public Sub New(ByVal mailcampaignid As System.String, ByVal validator As IValidator)
            MyBase.New("MailcampaignEntity")
            InitClassEmpty(validator, CreateFields())
            ' As in the constructor above, the caller's key overwrites the Guid generated in
            ' InitClassEmpty.
            Me.Mailcampaignid = mailcampaignid
        End Sub

        ''' <summary> Protected CTor for deserialization</summary>
        <EditorBrowsable(EditorBrowsableState.Never)>
        Protected Sub New(ByVal info As SerializationInfo, ByVal context As StreamingContext)
            MyBase.New(info, context)

            ' Under Fast optimization the collections are not read here, just as GetObjectData
            ' writes them only when the mode is not Fast. The key strings must stay identical to
            ' the ones used there.
            If SerializationHelper.Optimization <> SerializationOptimization.Fast Then
                _mailcampaignletter = CType(info.GetValue("_mailcampaignletter", GetType(EntityCollection(Of MailcampaignletterEntity))), EntityCollection(Of MailcampaignletterEntity))
                _templateCollectionViaMailcampaignletter = CType(info.GetValue("_templateCollectionViaMailcampaignletter", GetType(EntityCollection(Of TemplateEntity))), EntityCollection(Of TemplateEntity))
                ' Fixup runs only on the non-Fast path, and only after both collections have been
                ' assigned.
                MyBase.FixupDeserialization(FieldInfoProviderSingleton.GetInstance())
            End If
        End Sub

        Protected Overrides Sub PerformDesyncSetupFKFieldChange(ByVal fieldIndex As Integer)
            ' Every index falls to Case Else, so only the base handling runs.
            Select Case CType(fieldIndex, MailcampaignFieldIndex)
                Case Else
                    ' no operation
            End Select

            MyBase.PerformDesyncSetupFKFieldChange(fieldIndex)
        End Sub

#End Region

#Region "Class Methods"

        ''' <summary>Sets the related entity property to the entity specified. If the property is a collection, it will add the entity specified to that collection.</summary>
        ''' <param name="propertyName">Name of the property.</param>
        ''' <param name="entity">Entity to set as an related entity</param>
        <EditorBrowsable(EditorBrowsableState.Never)>
        Public Overrides Sub SetRelatedEntityProperty(ByVal propertyName As String, ByVal entity As IEntity2)
            Select Case propertyName
                Case "Mailcampaignletter"
                    ' Unknown property names fall through the empty Case Else and are ignored. The
                    ' cast throws InvalidCastException if entity is not of the expected type.
                    Me.Mailcampaignletter.Add(CType(entity, MailcampaignletterEntity))
                Case "TemplateCollectionViaMailcampaignletter"
                    ' The template collection is kept read-only. The flag is lifted only around
                    ' this Add, so callers still see a read-only collection afterwards.
                    Me.TemplateCollectionViaMailcampaignletter.IsReadOnly = False
                    Me.TemplateCollectionViaMailcampaignletter.Add(CType(entity, TemplateEntity))
                    Me.TemplateCollectionViaMailcampaignletter.IsReadOnly = True
                Case Else
            End Select
        End Sub

        ''' <summary>Checks if the relation mapped by the property with the name specified is a one way / single sided relation.</summary>
        ''' <param name="propertyName">Name of the property which is mapped onto the relation to check</param>
        ''' <returns>true if the relation is a one way / single sided relation, false otherwise</returns>
        <EditorBrowsable(EditorBrowsableState.Never)>
        Protected Overrides Function CheckOneWayRelations(ByVal propertyName As String) As Boolean
            ' The count stays 0, so the result always comes from the base class, with Nothing
            ' passed through when the property name is Nothing.
            Dim numberOfOneWayRelations As Integer = 0
            Select Case propertyName
                Case Nothing
                    Return ((numberOfOneWayRelations > 0) Or MyBase.CheckOneWayRelations(Nothing))
                Case Else
                    Return MyBase.CheckOneWayRelations(propertyName)
            End Select
        End Function

        ''' <summary>Sets the internal parameter related to the fieldname passed to the instance relatedEntity.</summary>
        ''' <param name="relatedEntity">Instance to set as the related entity of type entityType</param>
        ''' <param name="fieldName">Name of field mapped onto the relation which resolves in the instance relatedEntity</param>
        <EditorBrowsable(EditorBrowsableState.Never)>
        Public Overrides Sub SetRelatedEntity(ByVal relatedEntity As IEntity2, ByVal fieldName As String)
            Select Case fieldName
                ' Only the letter relation is handled. Templates cannot be set through this
                ' method, and other names are ignored without error.
                Case "Mailcampaignletter"
                    Me.Mailcampaignletter.Add(CType(relatedEntity, MailcampaignletterEntity))
                    OnRelatedEntitySet(relatedEntity, fieldName)
                Case Else
            End Select
        End Sub

        ''' <summary>Unsets the internal parameter related to the fieldname passed to the instance relatedEntity. Reverses the actions taken by SetRelatedEntity()</summary>
        ''' <param name="relatedEntity">Instance to unset as the related entity of type entityType</param>
        ''' <param name="fieldName">Name of field mapped onto the relation which resolves in the instance relatedEntity</param>
        ''' <param name="signalRelatedEntityManyToOne">if set to true it will notify the manytoone side, if applicable.</param>
        <EditorBrowsable(EditorBrowsableState.Never)>
        Public Overrides Sub UnsetRelatedEntity(ByVal relatedEntity As IEntity2, ByVal fieldName As String, ByVal signalRelatedEntityManyToOne As Boolean)
            Select Case fieldName
                Case "Mailcampaignletter"
                    ' Removal goes through the base class, which is told to notify the many-to-one
                    ' side when signalRelatedEntityManyToOne is True.
                    MyBase.PerformRelatedEntityRemoval(Me.Mailcampaignletter, relatedEntity, signalRelatedEntityManyToOne)
                    OnRelatedEntityUnset(relatedEntity, fieldName)
                Case Else
            End Select
        End Sub

        ''' <summary>Gets a collection of related entities referenced by this entity which depend on this entity (this entity is the PK side of their FK fields).</summary>
        ''' <returns>Collection with 0 or more IEntity2 objects, referenced by this entity</returns>
        Public Overrides Function GetDependingRelatedEntities() As List(Of IEntity2)
            ' Always returns a new, empty list.
            Dim toReturn As List(Of IEntity2) = New List(Of IEntity2)()
            Return toReturn
        End Function

        ''' <summary>Gets a collection of related entities referenced by this entity which this entity depends on (this entity is the FK side of their PK fields).</summary>
        ''' <returns>Collection with 0 or more IEntity2 objects, referenced by this entity</returns>
        Public Overrides Function GetDependentRelatedEntities() As List(Of IEntity2)
            ' Always returns a new, empty list.
            Dim toReturn As List(Of IEntity2) = New List(Of IEntity2)()
            Return toReturn
        End Function

        ''' <summary>Gets a list of all entity collections stored as member variables in this entity.</summary>
        ''' <returns>Collection with 0 or more IEntityCollection2 objects, referenced by this entity</returns>
        Public Overrides Function GetMemberEntityCollections() As List(Of IEntityCollection2)
            Dim toReturn As List(Of IEntityCollection2) = New List(Of IEntityCollection2)()
            ' Only the letter collection is returned. The read-only template collection is not
            ' listed.
            toReturn.Add(Me.Mailcampaignletter)
            Return toReturn
        End Function

#Region "Object Serialization"
        ''' <summary>Fills the SerializationInfo object passed in with the data necessary (including the NonSerialized collections) to serialize/deserialize this instance.</summary>
        ''' <param name="info">The SerializationInfo object to write serialization data to.</param>
        ''' <param name="context">The context of the serialization-action.</param>
        Public Overrides Sub GetObjectData(ByVal info As SerializationInfo, ByVal context As StreamingContext)
            If SerializationHelper.Optimization <> SerializationOptimization.Fast Then
                Dim _nestedInfo As IEntity2 = Nothing
                Dim toSerialize As IEntityCollection2 = Nothing

                _nestedInfo = Nothing
                toSerialize = Nothing
                ' An empty collection is written as Nothing, and so is any collection of an entity
                ' marked for deletion. After deserialization the field can therefore be Nothing,
                ' and the getter then creates an empty collection on first read.
                If Me._mailcampaignletter IsNot Nothing AndAlso Me._mailcampaignletter.Count > 0 AndAlso Not Me.MarkedForDeletion Then
                    toSerialize = Me._mailcampaignletter
                End If
                info.AddValue("_mailcampaignletter", toSerialize)
                toSerialize = Nothing
                If Me._templateCollectionViaMailcampaignletter IsNot Nothing AndAlso Me._templateCollectionViaMailcampaignletter.Count > 0 AndAlso Not Me.MarkedForDeletion Then
                    toSerialize = Me._templateCollectionViaMailcampaignletter
                End If
                info.AddValue("_templateCollectionViaMailcampaignletter", toSerialize)
            End If
            ' Base data is added in both modes. Only the member collections depend on the
            ' optimization setting.
            MyBase.GetObjectData(info, context)
        End Sub

#End Region

        ''' <summary>Returns true if the original value for the field with the fieldIndex passed in was NULL, false otherwise.</summary>
        ''' <param name="fieldIndex">Field to test</param>
        Public Function TestOriginalFieldValueForNull(ByVal fieldIndex As MailcampaignFieldIndex) As Boolean
            ' Reads IsNull from the field object. TestCurrentFieldValueForNull instead asks the
            ' base class about the current value.
            Return MyBase.Fields(fieldIndex).IsNull
        End Function
        ''' <summary>Returns true if the current value for the field with the fieldIndex passed in represents null/not defined, false otherwise.</summary>
        ''' <param name="fieldIndex">Field to test</param>
        Public Function TestCurrentFieldValueForNull(ByVal fieldIndex As MailcampaignFieldIndex) As Boolean
            Return MyBase.CheckIfCurrentFieldValueIsNull(fieldIndex)
        End Function


        ''' <summary>Gets a list of all the relations for this Entity.</summary>
        Public Overrides Function GetAllRelations() As List(Of IEntityRelation)
            Return (New MailcampaignRelations()).GetAllRelations()
        End Function


        ''' <summary>Returns a new IRelationPredicateBucket object which contains the filter to fetch the related entities of type 'Mailcampaignletter' of this entity.</summary>
        ''' <returns>The filter for the related entities.</returns>
        Public Overridable Function GetRelationInfoMailcampaignletter() As IRelationPredicateBucket

            Dim filter As IRelationPredicateBucket = New RelationPredicateBucket()


            ' Matches letters whose Mailcampaign field equals this entity's key, as read when the
            ' method is called.
            filter.PredicateExpression.Add(New FieldCompareValuePredicate(MailcampaignletterFields.Mailcampaign, Nothing, ComparisonOperator.Equal, Mailcampaignid))

            Return filter
        End Function

        ''' <summary>Returns a new IRelationPredicateBucket object which contains the filter and relations to fetch the related entities of type 'Template' of this entity via 'Mailcampaignletter'.</summary>
        ''' <returns>The filter for the related entities.</returns>
        Public Overridable Function GetRelationInfoTemplateCollectionViaMailcampaignletter() As IRelationPredicateBucket

            Dim filter As IRelationPredicateBucket = New RelationPredicateBucket()

            ' The alias "Mailcampaignletter_" links the two relations: it is the end alias of the
            ' first and the start alias of the second. The campaign side uses
            ' "__MailcampaignEntity__", and the predicate below applies to that side.
            filter.Relations.Add(MailcampaignEntity.Relations.MailcampaignletterEntityUsingMailcampaign, "__MailcampaignEntity__", "Mailcampaignletter_", JoinHint.None)
            filter.Relations.Add(MailcampaignletterEntity.Relations.TemplateEntityUsingLettertemplate, "Mailcampaignletter_", String.Empty, JoinHint.None)

            ' Compares against this entity's key as it is at call time. A later change to
            ' Mailcampaignid does not affect a bucket that has already been returned.
            filter.PredicateExpression.Add(New FieldCompareValuePredicate(MailcampaignFields.Mailcampaignid, Nothing, ComparisonOperator.Equal, Mailcampaignid, "__MailcampaignEntity__"))

            Return filter
        End Function

        ''' <summary>Creates new fields with every call to this property.</summary>
        Protected Overridable Function CreateFields() As IEntityFields2
            ' Returns a new fields object on every call, so instances never share field storage.
            Return EntityFieldsFactory.CreateEntityFieldsObject(AlneLio.RealEstate.Data.EntityType.MailcampaignEntity)
        End Function

        ''' <summary>Creates a new Factory for this type of entity.</summary>
        ''' <returns>new instance of the Factory this entity uses</returns>
        Protected Overrides Function CreateEntityFactory() As IEntityFactory2
            Return EntityFactoryCache2.GetEntityFactory(GetType(MailcampaignEntityFactory))
        End Function

        ''' <summary>Adds the member entity collections of this entity to the collectionsQueue.</summary>
        ''' <param name="collectionsQueue">The collectionsQueue object to add the related entities to.</param>
        Protected Overrides Sub AddToMemberEntityCollectionsQueue(ByVal collectionsQueue As Queue(Of IEntityCollection2))
            ' Base collections go in first. The two enqueues below set the order that
            ' GetFromMemberEntityCollectionsQueue and CreateMemberEntityCollectionsQueue depend
            ' on. Either collection may be enqueued as Nothing.
            MyBase.AddToMemberEntityCollectionsQueue(collectionsQueue)
            collectionsQueue.Enqueue(Me._mailcampaignletter)
            collectionsQueue.Enqueue(Me._templateCollectionViaMailcampaignletter)
        End Sub

        ''' <summary>Takes the collections in the collectionQueue and assigns them to the appropriate member collections in this entity.</summary>
        ''' <param name="collectionsQueue">The collectionsQueue to get the collection from.</param>
        Protected Overrides Sub GetFromMemberEntityCollectionsQueue(ByVal collectionsQueue As Queue(Of IEntityCollection2))
            ' Dequeues in the order AddToMemberEntityCollectionsQueue enqueued: base members
            ' first, then letters, then templates. A Nothing taken from the queue leaves that
            ' member Nothing, and its getter creates a new collection on the next read.
            MyBase.GetFromMemberEntityCollectionsQueue(collectionsQueue)
            Me._mailcampaignletter = CType(collectionsQueue.Dequeue(), EntityCollection(Of MailcampaignletterEntity))
            Me._templateCollectionViaMailcampaignletter = CType(collectionsQueue.Dequeue(), EntityCollection(Of TemplateEntity))
        End Sub

        ''' <summary>Determines whether this entity has populated member entity collections.</summary>
        ''' <returns>true if this entity has member entity collections which are populated, false otherwise</returns>
        Protected Overrides Function HasPopulatedMemberEntityCollections() As Boolean
            ' Returns True as soon as either collection exists, even if it is empty. Reading
            ' either collection property creates it, so a read alone makes this return True.
            If Me._mailcampaignletter IsNot Nothing Then
                Return True
            End If
            If Me._templateCollectionViaMailcampaignletter IsNot Nothing Then
                Return True
            End If
            Return MyBase.HasPopulatedMemberEntityCollections()
        End Function


        ''' <summary>Creates the collections queue of member entity collections to use
        ''' for a fetch action for this entity. It also sets which of the collections have to be fetched from the persistent
        ''' storage. </summary>
        ''' <param name="collectionsQueue">The queue of collections to put the member collections in</param>
        ''' <param name="requiredQueue">The queue of boolean keeping track of which collections in the collectionsQueue have to be fetched.</param>
        Protected Overrides Sub CreateMemberEntityCollectionsQueue(ByVal collectionsQueue As Queue(Of IEntityCollection2), ByVal requiredQueue As Queue(Of Boolean))
            ' The base class takes its own flags first, so these two Dequeue calls must stay in
            ' the same order as AddToMemberEntityCollectionsQueue and
            ' GetFromMemberEntityCollectionsQueue: letters, then templates. If the order is
            ' swapped, each flag and each collection goes to the wrong member.
            MyBase.CreateMemberEntityCollectionsQueue(collectionsQueue, requiredQueue)
            Dim toAdd As IEntityCollection2 = Nothing

            If requiredQueue.Dequeue() Then
                toAdd = New EntityCollection(Of MailcampaignletterEntity)(EntityFactoryCache2.GetEntityFactory(GetType(MailcampaignletterEntityFactory)))
            Else
                toAdd = Nothing
            End If

            collectionsQueue.Enqueue(toAdd)
            If requiredQueue.Dequeue() Then
                toAdd = New EntityCollection(Of TemplateEntity)(EntityFactoryCache2.GetEntityFactory(GetType(TemplateEntityFactory)))
            Else
                toAdd = Nothing
            End If

            collectionsQueue.Enqueue(toAdd)
        End Sub
        ''' <summary>Creates the object which supplies the default values for the types of the fields of this entity.</summary>
        Protected Overrides Function CreateTypeDefaultValueProvider() As ITypeDefaultValue
            Return New HelperClasses.TypeDefaultValue()
        End Function

        ''' <summary> Gets all related data objects which are properties in this entity</summary>
        ''' <returns>Returns a dictionary with all filled related entities in this entity. The key is the member name of the related
        ''' entity member in this entity.</returns>
        Public Overrides Function GetRelatedData() As Dictionary(Of String, Object)
            Dim toReturn As Dictionary(Of String, Object) = New Dictionary(Of String, Object)()

            ' Reads the fields directly, so a collection that was never touched comes back as
            ' Nothing rather than being created. The keys match MemberNames.
            toReturn.Add("Mailcampaignletter", Me._mailcampaignletter)
            toReturn.Add("TemplateCollectionViaMailcampaignletter", Me._templateCollectionViaMailcampaignletter)

            Return toReturn
        End Function


        ''' <summary>Adds the internal member(s) of this entity to context.</summary>
        ''' <remarks>Internal use only.</remarks>
        Protected Overrides Sub AddInternalsToContext()
            ' Only collections that already exist get the context; none are created here. A
            ' collection created later by its getter does not get the context from this call.
            If Me._mailcampaignletter IsNot Nothing Then
                Me._mailcampaignletter.ActiveContext = MyBase.ActiveContext
            End If
            If Me._templateCollectionViaMailcampaignletter IsNot Nothing Then
                Me._templateCollectionViaMailcampaignletter.ActiveContext = MyBase.ActiveContext
            End If
        End Sub

        ''' <summary>Initializes the collections members and references members and other member objects to their empty value. Called by all constructors.</summary>
        Protected Overridable Sub InitClassMembers()
            ' Both collections start as Nothing and are created on first read. Dependency
            ' injection runs after they are reset.
            Me._mailcampaignletter = Nothing
            Me._templateCollectionViaMailcampaignletter = Nothing
            PerformDependencyInjection()
            OnInitClassMembersComplete()
        End Sub

        ''' <summary>Initializes the class members</summary>
        Protected Overridable Sub InitClassEmpty(ByVal validator As IValidator, ByVal fields As IEntityFields2)
            OnInitializing()

            ' Fields must be assigned before InitClassMembers runs and before the key and
            ' timestamp are set below, because those setters write into these fields. IsNew is set
            ' to True whatever fields were passed.
            MyBase.Fields = fields
            MyBase.IsNew = True

            MyBase.Validator = validator
            InitClassMembers()


            ' Only an entity whose fields are in the New state gets a key and a creation time.
            ' Fields passed in with any other state keep their values. The key is a Guid in its
            ' default text form, which is 36 characters: 32 hex digits and 4 hyphens. The time is
            ' local time from DateTime.Now.
            If Me.Fields.State = SD.LLBLGen.Pro.ORMSupportClasses.EntityState.New Then
                Me.Mailcampaignid = System.Guid.NewGuid().ToString()
                Me.Createtimestamp = DateTime.Now
            End If
            OnInitialized()
        End Sub
#End Region

#Region "Class Property Declarations"
        ''' <summary> The relationships for the Mailcampaign which represent relationships to underlying entities. These also resolve to Related data in the form of Entity objects.</summary>
        Public Shared ReadOnly Property Relations() As MailcampaignRelations
            Get
                ' Returns a new relations object on every read.
                Return New MailcampaignRelations()
            End Get
        End Property

        ''' <summary> The custom properties for this entity type.</summary>
        Public Shared ReadOnly Property CustomProperties() As Dictionary(Of String, String)
            Get
                Return _customProperties
            End Get
        End Property

        ''' <summary>Creates a new PrefetchPathElement2 object which contains all the information to prefetch the related entities of type 'Mailcampaignletter' for this entity.</summary>
        Public Shared ReadOnly Property PrefetchPathMailcampaignletter() As IPrefetchPathElement2
            Get
                ' The 44 is the same value LLBLGenProEntityTypeValue returns for this entity. A
                ' new collection and a new element are built on every read.
                Return New PrefetchPathElement2(New EntityCollection(Of MailcampaignletterEntity)(EntityFactoryCache2.GetEntityFactory(GetType(MailcampaignletterEntityFactory))), Relations.MailcampaignletterEntityUsingMailcampaign, CInt(AlneLio.RealEstate.Data.EntityType.MailcampaignEntity), CInt(AlneLio.RealEstate.Data.EntityType.MailcampaignletterEntity), 0, Nothing, Nothing, Nothing, Nothing, "Mailcampaignletter", RelationType.OneToMany)
            End Get
        End Property

        ''' <summary>Creates a new PrefetchPathElement2 object which contains all the information to prefetch the related entities of type 'Template' via 'Mailcampaignletter' for this entity.</summary>
        Public Shared ReadOnly Property PrefetchPathTemplateCollectionViaMailcampaignletter() As IPrefetchPathElement2
            Get
                Dim relationsToGoDownTheGraph As IRelationCollection = New RelationCollection()
                Dim controllingRelationEntityUsingMailcampaignletter As IEntityRelation = Relations.MailcampaignletterEntityUsingMailcampaign
                ' The alias set here, "Mailcampaignletter_", is the one used for the letter entity
                ' in the join path built below.
                controllingRelationEntityUsingMailcampaignletter.SetAliases(String.Empty, "Mailcampaignletter_")


                relationsToGoDownTheGraph.Add(MailcampaignEntity.Relations.MailcampaignletterEntityUsingMailcampaign, "__MailcampaignEntity__", "Mailcampaignletter_", JoinHint.None)
                relationsToGoDownTheGraph.Add(MailcampaignletterEntity.Relations.TemplateEntityUsingLettertemplate, "Mailcampaignletter_", String.Empty, JoinHint.None)

                ' The first number is again this entity's type value, 44. The relation type is
                ' many-to-many, through the letters.
                Return New PrefetchPathElement2(New EntityCollection(Of TemplateEntity)(EntityFactoryCache2.GetEntityFactory(GetType(TemplateEntityFactory))), controllingRelationEntityUsingMailcampaignletter, CInt(AlneLio.RealEstate.Data.EntityType.MailcampaignEntity), CInt(AlneLio.RealEstate.Data.EntityType.TemplateEntity), 0, Nothing, Nothing, relationsToGoDownTheGraph, Nothing, "TemplateCollectionViaMailcampaignletter", RelationType.ManyToMany)
            End Get
        End Property

        ''' <summary>Gets the custom properties hashtable per type of this entity instance.</summary>
        ''' <remarks>Direct use of this property is not recommended. Use getCustomProperty() instead. Use this property if you want to get a clone of the entity's custom property hashtable.</remarks>
        <System.ComponentModel.Browsable(False), System.Xml.Serialization.XmlIgnore()>
        Public Overrides ReadOnly Property CustomPropertiesOfType() As Dictionary(Of String, String)
            Get
                Return CustomProperties
            End Get
        End Property

        ''' <summary> The custom properties for the fields of this entity type. The returned Hashtable contains per fieldname a hashtable of name-value pairs. </summary>
        Public Shared ReadOnly Property FieldsCustomProperties() As Dictionary(Of String, Dictionary(Of String, String))
            Get
                Return _fieldsCustomProperties
            End Get
        End Property

        ''' <summary>Gets the custom properties hashtable, per field, per type of this entity instance.</summary>
        ''' <remarks>Direct use of this property is not recommended. Use getCustomPropertyOfField() instead.</remarks>
        <System.ComponentModel.Browsable(False), System.Xml.Serialization.XmlIgnore()>
        Public Overrides ReadOnly Property FieldsCustomPropertiesOfType() As Dictionary(Of String, Dictionary(Of String, String))
            Get
                Return FieldsCustomProperties
            End Get

        End Property

        ''' <summary>Gets or sets the value of the property Updatetimestamp. </summary>
        Public Overridable Property Updatetimestamp() As System.DateTime
            Get
                Return CType(GetValue(1, True), System.DateTime)
            End Get
            Set(ByVal value As System.DateTime)
                SetValue(1, value)
            End Set
        End Property

        ''' <summary>Gets or sets the value of the property Createtimestamp. </summary>
        Public Overridable Property Createtimestamp() As System.DateTime
            Get
                Return CType(GetValue(2, True), System.DateTime)
            End Get
            Set(ByVal value As System.DateTime)
                SetValue(2, value)
            End Set
        End Property

        ''' <summary>Gets or sets the value of the property Updateuser. </summary>
        Public Overridable Property Updateuser() As System.String
            Get
                Return CType(GetValue(3, True), System.String)
            End Get
            Set(ByVal value As System.String)
                SetValue(3, value)
            End Set
        End Property

        ''' <summary>Gets or sets the value of the property Createuser. </summary>
        Public Overridable Property Createuser() As System.String
            Get
                Return CType(GetValue(4, True), System.String)
            End Get
            Set(ByVal value As System.String)
                SetValue(4, value)
            End Set
        End Property

        ''' <summary>Gets or sets the value of the property Name. </summary>
        Public Overridable Property Name() As System.String
            Get
                Return CType(GetValue(5, True), System.String)
            End Get
            Set(ByVal value As System.String)
                SetValue(5, value)
            End Set
        End Property

        ''' <summary>Gets or sets the value of the property Description. </summary>
        Public Overridable Property Description() As System.String
            Get
                Return CType(GetValue(6, True), System.String)
            End Get
            Set(ByVal value As System.String)
                SetValue(6, value)
            End Set
        End Property

        ''' <summary>Gets or sets the value of the property Mailcampaignid. </summary>
        Public Overridable Property Mailcampaignid() As System.String
            Get
                ' Index 0 is the key. The indices 0 to 6 used by these properties must stay in
                ' step with MailcampaignFieldIndex and with the field order CreateFields produces.
                Return CType(GetValue(0, True), System.String)
            End Get
            Set(ByVal value As System.String)
                SetValue(0, value)
            End Set
        End Property

        ''' <summary>Gets the EntityCollection with the related entities of type 'MailcampaignletterEntity'.</summary>
        <TypeContainedAttribute(GetType(MailcampaignletterEntity))>
        Public Overridable ReadOnly Property Mailcampaignletter() As AlneLio.RealEstate.Data.HelperClasses.EntityCollection(Of MailcampaignletterEntity)
            Get
                ' Created on first read. SetContainingEntityInfo ties the collection to this
                ' campaign under the name "Mailcampaign_".
                If Me._mailcampaignletter Is Nothing Then
                    Me._mailcampaignletter = New EntityCollection(Of MailcampaignletterEntity)(EntityFactoryCache2.GetEntityFactory(GetType(MailcampaignletterEntityFactory)))
                    Me._mailcampaignletter.SetContainingEntityInfo(Me, "Mailcampaign_")
                End If
                Return Me._mailcampaignletter
            End Get
        End Property

        ''' <summary>Gets the read-only EntityCollection with the related entities of type 'TemplateEntity' which are related to this entity via 'Mailcampaignletter'.</summary>
        <TypeContainedAttribute(GetType(TemplateEntity))>
        Public Overridable ReadOnly Property TemplateCollectionViaMailcampaignletter() As AlneLio.RealEstate.Data.HelperClasses.EntityCollection(Of TemplateEntity)
            Get
                ' Created on first read and marked read-only. Unlike the letter collection, no
                ' containing-entity info is set.
                If Me._templateCollectionViaMailcampaignletter Is Nothing Then
                    Me._templateCollectionViaMailcampaignletter = New EntityCollection(Of TemplateEntity)(EntityFactoryCache2.GetEntityFactory(GetType(TemplateEntityFactory)))
                    Me._templateCollectionViaMailcampaignletter.IsReadOnly = True
                End If
                Return Me._templateCollectionViaMailcampaignletter
            End Get
        End Property

        ''' <summary> Gets the type of the hierarchy this entity is in. </summary>
        <System.Xml.Serialization.XmlIgnore(), System.ComponentModel.Browsable(False)>
        Protected Overrides ReadOnly Property LLBLGenProIsInHierarchyOfType() As InheritanceHierarchyType
            Get
                Return InheritanceHierarchyType.None
            End Get
        End Property

        ''' <summary> Gets or sets a value indicating whether this entity is a subtype</summary>
        <System.ComponentModel.Browsable(False), System.Xml.Serialization.XmlIgnore()>
        Protected Overrides ReadOnly Property LLBLGenProIsSubType() As Boolean
            Get
                Return False
            End Get
        End Property

        ''' <summary>Returns the EntityType value for this entity.</summary>
        <System.Xml.Serialization.XmlIgnore(), System.ComponentModel.Browsable(False)>
        Public Overrides ReadOnly Property LLBLGenProEntityTypeValue() As Integer
            Get
                ' The same 44 is passed to both prefetch path elements.
                Return 44
            End Get
        End Property

#End Region

    End Class
End Namespace
