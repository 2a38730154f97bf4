Imports System.ComponentModel
Imports System.Runtime.Serialization
Imports AlneLio.RealEstate.Data.FactoryClasses
Imports AlneLio.RealEstate.Data.HelperClasses
Imports AlneLio.RealEstate.Data.RelationClasses
Imports system.Xml.Serialization
Imports SD.LLBLGen.Pro.ORMSupportClasses

Namespace EntityClasses
    ''' <summary>Entity class which represents the entity 'Template'.<br/><br/></summary>
    <Serializable()> _
    Public Class TemplateEntity
        Inherits CommonEntityBase


        Private WithEvents _letterschedule As EntityCollection(Of LetterscheduleEntity)
        Private WithEvents _mailcampaignletter As EntityCollection(Of MailcampaignletterEntity)
        Private WithEvents _lettercampaignCollectionViaLetterschedule As EntityCollection(Of LettercampaignEntity)
        Private WithEvents _mailcampaignCollectionViaMailcampaignletter As EntityCollection(Of MailcampaignEntity)
        Private WithEvents _document As DocumentEntity


        Private Shared _customProperties As Dictionary(Of String, String)
        Private Shared _fieldsCustomProperties As Dictionary(Of String, Dictionary(Of String, String))

#Region "Class Constructors"
        ''' <summary>Static CTor for setting up custom property hashtables. Is executed before the first instance creation of this entity class or derived classes.</summary>
        Shared Sub New()
            ' Runs once, before the first instance of this class or a derived class is created.
            SetupCustomPropertyHashtables()
        End Sub
        
        ''' <summary>CTor</summary>
        Public Sub New()
            MyBase.New("TemplateEntity")

            InitClassEmpty(Nothing, CreateFields())
        End Sub

        ''' <summary>CTor</summary>
        ''' <param name="fields">Fields object to set in the new IEntity2 instance</param>
        Public Sub New(ByVal fields As IEntityFields2)
            MyBase.New("TemplateEntity")
            SetName("TemplateEntity")
            InitClassEmpty(Nothing, fields)
        End Sub

        ''' <summary>CTor</summary>
        ''' <param name="validator">The custom validator object for this TemplateEntity</param>
        Public Sub New(ByVal validator As IValidator)
            MyBase.New("TemplateEntity")

            InitClassEmpty(validator, CreateFields())
        End Sub

        ''' <summary>CTor</summary>
        ''' <param name="templateid">PK value for Template which data should be fetched into this Template object</param>
        Public Sub New(ByVal templateid As System.String)
            MyBase.New("TemplateEntity")

            InitClassEmpty(Nothing, CreateFields())
            ' InitClassEmpty has already put a generated GUID into Templateid, and this replaces
            ' it. Nothing is read from storage here: the entity stays IsNew, only with the given
            ' key.
            Me.Templateid = templateid
        End Sub

        ''' <summary>CTor</summary>
        ''' <param name="templateid">PK value for Template which data should be fetched into this Template object</param>
        ''' <param name="validator">The custom validator object for this TemplateEntity</param>
        Public Sub New(ByVal templateid As System.String, ByVal validator As IValidator)
            MyBase.New("TemplateEntity")

            InitClassEmpty(validator, CreateFields())
            ' Same as the templateid-only constructor: the generated GUID is replaced and the
            ' entity stays new.
            Me.Templateid = templateid
        End Sub

        ''' <summary>Private CTor for deserialization</summary>
        <EditorBrowsable(EditorBrowsableState.Never)> _
        Protected Sub New(ByVal info As SerializationInfo, ByVal context As StreamingContext)
            MyBase.New(info, context)

            ' This must mirror GetObjectData: under Fast optimization neither method touches the
            ' related members. The key names here must match the ones written there, because
            ' SerializationInfo.GetValue throws when a name is missing.
            If SerializationHelper.Optimization <> SerializationOptimization.Fast Then
                _letterschedule = DirectCast(info.GetValue("_letterschedule", GetType(EntityCollection(Of LetterscheduleEntity))), EntityCollection(Of LetterscheduleEntity))
                _mailcampaignletter = DirectCast(info.GetValue("_mailcampaignletter", GetType(EntityCollection(Of MailcampaignletterEntity))), EntityCollection(Of MailcampaignletterEntity))
                _lettercampaignCollectionViaLetterschedule = DirectCast(info.GetValue("_lettercampaignCollectionViaLetterschedule", GetType(EntityCollection(Of LettercampaignEntity))), EntityCollection(Of LettercampaignEntity))
                _mailcampaignCollectionViaMailcampaignletter = DirectCast(info.GetValue("_mailcampaignCollectionViaMailcampaignletter", GetType(EntityCollection(Of MailcampaignEntity))), EntityCollection(Of MailcampaignEntity))
                _document = DirectCast(info.GetValue("_document", GetType(DocumentEntity)), DocumentEntity)
                ' Event handlers are not serialized, so the AfterSave subscription on the document
                ' is added again here.
                If (Not _document Is Nothing) Then
                    AddHandler _document.AfterSave, AddressOf OnEntityAfterSave
                End If

                ' Runs only on the non-Fast path, after all related members have been restored.
                Me.FixupDeserialization(FieldInfoProviderSingleton.GetInstance())
            End If
        End Sub
#End Region

        ''' <summary>Sets the fields of a relation to the referred entity to NULL, on a all fields forming an FK to the referred entity.</summary>
        ''' <param name="fieldIndex">Index in the fields collection of the field to SyncNullState.</param>
        ''' <remarks>Called when a relation is dropped. Resets FK fields which point to the current object but are not under control of this object. For example,
        ''' you drop a relation between Customer and Order by setting order.CustomerId to NULL. If CustomerId is not under control of Order, Order won't
        ''' set CustomerId to NULL. The relation is however now dropped, and the customerId (if not under control of the Order object) should be set to NULL as 
        ''' it otherwise still points to an unrelated customer object. This method will do that.</remarks>
        Protected Overrides Sub PerformDesyncSetupFKFieldChange(ByVal fieldIndex As Integer)
            Dim theFieldIndex As TemplateFieldIndex = DirectCast(fieldIndex, TemplateFieldIndex)
            MyBase.PerformDesyncSetupFKFieldChange(fieldIndex)
        End Sub

#Region "Custom Entity code"
        ' __LLBLGENPRO_USER_CODE_REGION_START CustomEntityCode
        ' __LLBLGENPRO_USER_CODE_REGION_END
#End Region

#Region "Related entity management"
        ''' <summary>Sets the related entity property to the entity specified. </summary>
        ''' <param name="propertyName">Name of the property name which holds the related entity.</param>
        ''' <param name="entity">Entity to set as the related entity of this entity.</param>
        ''' <remarks Mode="Exclusive">Needs to be exclusively used inside the inheritance tree.</remarks>
        <EditorBrowsable(EditorBrowsableState.Never)> _
        Public Overrides Sub SetRelatedEntityProperty(ByVal propertyName As String, ByVal entity As SD.LLBLGen.Pro.ORMSupportClasses.IEntity2)
            ' Unlike SetRelatedEntity, this also fills the read-only m:n collections.
            Select Case propertyName
                Case "Letterschedule"
                    Me.Letterschedule.Add(DirectCast(entity, LetterscheduleEntity))
                Case "Mailcampaignletter"
                    Me.Mailcampaignletter.Add(DirectCast(entity, MailcampaignletterEntity))
                Case "LettercampaignCollectionViaLetterschedule"
                    ' The m:n collections are read-only to callers. The flag is lifted only around
                    ' this Add and set back straight after it.
                    DirectCast(Me.LettercampaignCollectionViaLetterschedule, EntityCollection(Of LettercampaignEntity)).IsReadOnly = False
                    Me.LettercampaignCollectionViaLetterschedule.Add(DirectCast(entity, LettercampaignEntity))
                    DirectCast(Me.LettercampaignCollectionViaLetterschedule, EntityCollection(Of LettercampaignEntity)).IsReadOnly = True
                Case "MailcampaignCollectionViaMailcampaignletter"
                    DirectCast(Me.MailcampaignCollectionViaMailcampaignletter, EntityCollection(Of MailcampaignEntity)).IsReadOnly = False
                    Me.MailcampaignCollectionViaMailcampaignletter.Add(DirectCast(entity, MailcampaignEntity))
                    DirectCast(Me.MailcampaignCollectionViaMailcampaignletter, EntityCollection(Of MailcampaignEntity)).IsReadOnly = True
                Case "Document"
                    Me.Document = DirectCast(entity, DocumentEntity)
                Case Else
                    Exit Select
            End Select
        End Sub

        ''' <summary>Check if there are entities Related to this Entity using one-way relations.</summary>
        ''' <param name="propertyName">The name of the property that will cause this check.</param>
        ''' <returns>True if there are any Entities Related through one-way relations to this Entity, false otherwise.</returns>
        ''' <remarks Mode="Exclusive">Needs to be exclusively used inside the inheritance tree.</remarks>
        <EditorBrowsable(EditorBrowsableState.Never)> _
        Protected Overrides Function CheckOneWayRelations(ByVal propertyName As String) As Boolean
            Dim numberOfOneWayRelations As Integer = 0
            Select Case propertyName
                Case Nothing
                    Return numberOfOneWayRelations > 0 Or MyBase.CheckOneWayRelations(Nothing)
                Case Else
                    Return MyBase.CheckOneWayRelations(propertyName)
            End Select
        End Function

        ''' <summary>Sets the related entity property to the entity specified.</summary>
        ''' <param name="relatedEntity">Entity to set as the related entity of this entity.</param>
        ''' <param name="fieldName">Name of the field which represents the related entity.</param>
        ''' <remarks Mode="Exclusive">Needs to be exclusively used inside the inheritance tree.</remarks>
        <EditorBrowsable(EditorBrowsableState.Never)> _
        Public Overrides Sub SetRelatedEntity(ByVal relatedEntity As SD.LLBLGen.Pro.ORMSupportClasses.IEntity2, ByVal fieldName As String)
            ' The m:n collections are not handled here; they are filled only through
            ' SetRelatedEntityProperty.
            Select Case fieldName
                Case "Letterschedule"
                    Me.Letterschedule.Add(DirectCast(relatedEntity, LetterscheduleEntity))
                    OnRelatedEntitySet(relatedEntity, fieldName)
                Case "Mailcampaignletter"
                    Me.Mailcampaignletter.Add(DirectCast(relatedEntity, MailcampaignletterEntity))
                    OnRelatedEntitySet(relatedEntity, fieldName)
                Case "Document"
                    SetupSyncDocument(relatedEntity)
                    OnRelatedEntitySet(relatedEntity, fieldName)

                Case Else
            End Select
        End Sub

        ''' <summary>Unsets the related entity property to the entity specified.</summary>
        ''' <param name="relatedEntity">Entity to unset as the related entity of this entity.</param>
        ''' <param name="fieldName">Name of the field which represents the related entity.</param>
        ''' <param name="signalRelatedEntityManyToOne">Determines if the call to the related entity to unassign this objects related entity property with has to 
        ''' signal the related entity which field to use to signal the change. In many-to-one relations this has to be done, in one-to-one relations
        ''' this is not needed and could lead to a stack overflow.</param>
        ''' <remarks Mode="Exclusive">Needs to be exclusively used inside the inheritance tree.</remarks>
        <EditorBrowsable(EditorBrowsableState.Never)> _
        Public Overrides Sub UnsetRelatedEntity(ByVal relatedEntity As SD.LLBLGen.Pro.ORMSupportClasses.IEntity2, ByVal fieldName As String, ByVal signalRelatedEntityManyToOne As Boolean)
            Select Case fieldName
                Case "Letterschedule"
                    MyBase.PerformRelatedEntityRemoval(DirectCast(Me.Letterschedule, IEntityCollection2), relatedEntity, signalRelatedEntityManyToOne)
                    OnRelatedEntityUnset(relatedEntity, fieldName)
                Case "Mailcampaignletter"
                    MyBase.PerformRelatedEntityRemoval(DirectCast(Me.Mailcampaignletter, IEntityCollection2), relatedEntity, signalRelatedEntityManyToOne)
                    OnRelatedEntityUnset(relatedEntity, fieldName)
                Case "Document"
                    ' This path is reached from the document side, so the document is not
                    ' signalled again; only the local link and the key fields are reset.
                    DesetupSyncDocument(False, True)
                    OnRelatedEntityUnset(relatedEntity, fieldName)

                Case Else
            End Select
        End Sub

        ''' <summary>Gets a list of all entities which depend on this entity directly, the one-side of a many-to-one or a one-to-one.</summary>
        ''' <returns>List of entities which directly depend on this entity instance. </returns>
        Public Overrides Function GetDependingRelatedEntities() As List(Of SD.LLBLGen.Pro.ORMSupportClasses.IEntity2)
            Dim toReturn As New List(Of SD.LLBLGen.Pro.ORMSupportClasses.IEntity2)
            ' Only the 1:1 document is reported here. The 1:n collections are handed over through
            ' GetMemberEntityCollections instead.
            If Not _document Is Nothing Then
                toReturn.Add(_document)
            End If
            Return toReturn
        End Function

        ''' <summary>Gets a list of all entities which are depending on this entity directly, either because this entity is the many-side of a many-to-one or a one-to-one,
        ''' the one-side or the other side of a m:n relation.</summary>
        ''' <returns>List of entities which directly depend on this entity instance.</returns>
        Public Overrides Function GetDependentRelatedEntities() As List(Of SD.LLBLGen.Pro.ORMSupportClasses.IEntity2)
            Dim toReturn As New List(Of SD.LLBLGen.Pro.ORMSupportClasses.IEntity2)
            Return toReturn
        End Function

        ''' <summary>Gets a list of all entity collections stored inside this entity which have been marked as 'circular reference pairs' in the model, plus all 1:1
        ''' related entities. </summary>
        ''' <returns>List of IEntityCollection objects which have to be also persisted for this entity.</returns>
        Public Overrides Function GetMemberEntityCollections() As List(Of IEntityCollection2)
            Dim toReturn As New List(Of SD.LLBLGen.Pro.ORMSupportClasses.IEntityCollection2)
            ' Reading these properties creates the collections if they were Nothing. The read-only
            ' m:n collections are not listed.
            toReturn.Add(Me.Letterschedule)
            toReturn.Add(Me.Mailcampaignletter)
            Return toReturn
        End Function

#End Region

#Region "IsDirty and Save override"
        ''' <summary>Retrieves the inheritance information for this entity from the Inheritance info provider.</summary>
        <EditorBrowsable(EditorBrowsableState.Never)> _
        Public Overrides Function GetInheritanceInfo() As IInheritanceInfo
            Return InheritanceInfoProviderSingleton.GetInstance().GetInheritanceInfo("TemplateEntity", False)
        End Function
    
        ''' <summary>Returns a predicate class object which can be used to define filter expressions on EntityFactory based objects, which will represent the inheritance filter in an entityset / query.</summary>
        Public Shared Function GetEntityTypeFilter() As IPredicateExpression
            Return InheritanceInfoProviderSingleton.GetInstance().GetEntityTypeFilter("TemplateEntity", False)
        End Function

        ''' <summary>Returns a predicate class object which can be used to define filter expressions on EntityFactory based objects, which will represent the inheritance filter in an entityset / query.</summary>
        ''' <param name="negate">When set to true, the filter is created negated. Not Negated: EntityType = X. Negated: EntityType != X</param>
        Public Shared Function GetEntityTypeFilter(ByVal negate As Boolean) As IPredicateExpression
            Return InheritanceInfoProviderSingleton.GetInstance().GetEntityTypeFilter("TemplateEntity", negate)
        End Function

        ''' <summary>ISerializable member. Does custom serialization so event handlers do not get serialized.</summary>
        Public Overrides Sub GetObjectData(ByVal info As SerializationInfo, ByVal context As StreamingContext)
            If SerializationHelper.Optimization <> SerializationOptimization.Fast Then
                Dim relatedEntity As IEntity2
                Dim relatedEntities As IEntityCollection2 = Nothing
                relatedEntity = Nothing
                relatedEntities = Nothing
                ' Empty collections, and all related data of an entity marked for deletion, are
                ' written as Nothing. After deserialization such members are Nothing, and the
                ' properties create empty collections on first read.
                If (Not _letterschedule Is Nothing) AndAlso (_letterschedule.Count > 0) AndAlso Not Me.MarkedForDeletion Then
                    relatedEntities = _letterschedule
                End If
                ' The key is written even when the value is Nothing, because the deserialization
                ' constructor reads every key unconditionally.
                info.AddValue("_letterschedule", relatedEntities)
                ' The variable is reset before each collection; without this the previous
                ' collection would be written under the next key.
                relatedEntities = Nothing
                If (Not _mailcampaignletter Is Nothing) AndAlso (_mailcampaignletter.Count > 0) AndAlso Not Me.MarkedForDeletion Then
                    relatedEntities = _mailcampaignletter
                End If
                info.AddValue("_mailcampaignletter", relatedEntities)
                relatedEntities = Nothing
                If (Not _lettercampaignCollectionViaLetterschedule Is Nothing) AndAlso (_lettercampaignCollectionViaLetterschedule.Count > 0) AndAlso Not Me.MarkedForDeletion Then
                    relatedEntities = _lettercampaignCollectionViaLetterschedule
                End If
                info.AddValue("_lettercampaignCollectionViaLetterschedule", relatedEntities)
                relatedEntities = Nothing
                If (Not _mailcampaignCollectionViaMailcampaignletter Is Nothing) AndAlso (_mailcampaignCollectionViaMailcampaignletter.Count > 0) AndAlso Not Me.MarkedForDeletion Then
                    relatedEntities = _mailcampaignCollectionViaMailcampaignletter
                End If
                info.AddValue("_mailcampaignCollectionViaMailcampaignletter", relatedEntities)
                relatedEntity = Nothing
                ' An entity marked for deletion serializes no document.
                If Not Me.MarkedForDeletion Then
                    relatedEntity = _document
                End If
                info.AddValue("_document", relatedEntity)
            End If
            MyBase.GetObjectData(info, context)
        End Sub

#End Region

#Region "Custom Serialization code"
        ' __LLBLGENPRO_USER_CODE_REGION_START CustomSerializationCode
        ' __LLBLGENPRO_USER_CODE_REGION_END
#End Region

#Region "Typed Getter/Setter code"
        ''' <summary>Returns true if the original value for the field with the fieldIndex passed in, read from the persistent storage was NULL, false otherwise.</summary>
        ''' <param name="fieldIndex">Index of the field to test if that field was NULL in the persistent storage</param>
        Public Function TestOriginalFieldValueForNull(ByVal fieldIndex As TemplateFieldIndex) As Boolean
            Return MyBase.Fields(CInt(fieldIndex)).IsNull
        End Function

        ''' <summary>Returns true if the current value for the field with the fieldIndex passed in represents null/not defined, false otherwise.</summary>
        ''' <param name="fieldIndex">Index of the field to test if its currentvalue is null/undefined</param>
        Public Function TestCurrentFieldValueForNull(ByVal fieldIndex As TemplateFieldIndex) As Boolean
            Return MyBase.CheckIfCurrentFieldValueIsNull(CInt(fieldIndex))
        End Function

        <EditorBrowsable(EditorBrowsableState.Never)> _
        Public Overrides Function CheckIfIsSubTypeOf(ByVal typeOfEntity As Integer) As Boolean
            ' The integer is cast to EntityType and its name is compared. An undefined number
            ' converts to its digits, which match no type name.
            Return InheritanceInfoProviderSingleton.GetInstance().CheckIfIsSubTypeOf("TemplateEntity", CType(typeOfEntity, EntityType).ToString())
        End Function

        ''' <summary>Gets all relations of this entity with other entity classes.</summary>
        Public Overrides Function GetAllRelations() As System.Collections.Generic.List(Of IEntityRelation)
            Return (New TemplateRelations).GetAllRelations()
        End Function

        ''' <summary>Creates a new IRelationPredicateBucket object which contains the predicate expression and relation collection to fetch the related entity LetterscheduleEntity using a relation of type 1:n</summary>
        ''' <returns>A new IRelationPredicateBucket instance</returns>
        Public Overridable Function GetRelationInfoLetterschedule() As IRelationPredicateBucket
            Dim bucket As IRelationPredicateBucket = New RelationPredicateBucket()

            ' Schedules point to their template through Lettertemplate. The value compared is
            ' Templateid as it stands when the bucket is built.
            bucket.PredicateExpression.Add(New FieldCompareValuePredicate(LetterscheduleFields.Lettertemplate, Nothing, ComparisonOperator.Equal, Me.Templateid))

            Return bucket
        End Function

        ''' <summary>Creates a new IRelationPredicateBucket object which contains the predicate expression and relation collection to fetch the related entity MailcampaignletterEntity using a relation of type 1:n</summary>
        ''' <returns>A new IRelationPredicateBucket instance</returns>
        Public Overridable Function GetRelationInfoMailcampaignletter() As IRelationPredicateBucket
            Dim bucket As IRelationPredicateBucket = New RelationPredicateBucket()

            bucket.PredicateExpression.Add(New FieldCompareValuePredicate(MailcampaignletterFields.Lettertemplate, Nothing, ComparisonOperator.Equal, Me.Templateid))

            Return bucket
        End Function

        ''' <summary>Creates a new IRelationPredicateBucket object which contains the predicate expression and relation collection to fetch the related entity LettercampaignEntity using a relation of type m:n</summary>
        ''' <returns>A new IRelationPredicateBucket instance</returns>
        Public Overridable Function GetRelationInfoLettercampaignCollectionViaLetterschedule() As IRelationPredicateBucket
            Dim bucket As IRelationPredicateBucket = New RelationPredicateBucket()

            ' Uses the same aliases as the matching prefetch path. The filter is on the template
            ' side, so the result holds the campaigns reached through any of this template's
            ' schedules.
            bucket.Relations.Add(TemplateEntity.Relations.LetterscheduleEntityUsingLettertemplate, "__TemplateEntity__", "Letterschedule_", JoinHint.None)
            bucket.Relations.Add(LetterscheduleEntity.Relations.LettercampaignEntityUsingLettercampaign, "Letterschedule_", String.Empty, JoinHint.None)

            bucket.PredicateExpression.Add(New FieldCompareValuePredicate(TemplateFields.Templateid, Nothing, ComparisonOperator.Equal, Me.Templateid))

            Return bucket
        End Function

        ''' <summary>Creates a new IRelationPredicateBucket object which contains the predicate expression and relation collection to fetch the related entity MailcampaignEntity using a relation of type m:n</summary>
        ''' <returns>A new IRelationPredicateBucket instance</returns>
        Public Overridable Function GetRelationInfoMailcampaignCollectionViaMailcampaignletter() As IRelationPredicateBucket
            Dim bucket As IRelationPredicateBucket = New RelationPredicateBucket()

            bucket.Relations.Add(TemplateEntity.Relations.MailcampaignletterEntityUsingLettertemplate, "__TemplateEntity__", "Mailcampaignletter_", JoinHint.None)
            bucket.Relations.Add(MailcampaignletterEntity.Relations.MailcampaignEntityUsingMailcampaign, "Mailcampaignletter_", String.Empty, JoinHint.None)

            bucket.PredicateExpression.Add(New FieldCompareValuePredicate(TemplateFields.Templateid, Nothing, ComparisonOperator.Equal, Me.Templateid))

            Return bucket
        End Function

        ''' <summary>Creates a new IRelationPredicateBucket object which contains the predicate expression and relation collection to fetch the related entity DocumentEntity using a relation of type 1:1</summary>
        ''' <returns>A new IRelationPredicateBucket instance</returns>
        Public Overridable Function GetRelationInfoDocument() As IRelationPredicateBucket
            Dim bucket As IRelationPredicateBucket = New RelationPredicateBucket()

            ' The document's primary key is compared with this template's key, so a template and
            ' its document carry the same id value.
            bucket.PredicateExpression.Add(New FieldCompareValuePredicate(DocumentFields.Documentid, Nothing, ComparisonOperator.Equal, Me.Templateid))

            Return bucket
        End Function


        ''' <summary>Creates new fields object.</summary>
        Protected Overridable Function CreateFields() As IEntityFields2
            Return EntityFieldsFactory.CreateEntityFieldsObject(EntityType.TemplateEntity)
        End Function

        ''' <summary>Creates a new entity factory.</summary>
        Protected Overrides Function CreateEntityFactory() As IEntityFactory2
            Return CType(EntityFactoryCache2.GetEntityFactory(GetType(TemplateEntityFactory)), IEntityFactory2)
        End Function

        Protected Overrides Sub AddToMemberEntityCollectionsQueue(ByVal collectionsQueue As Queue(Of IEntityCollection2))
            MyBase.AddToMemberEntityCollectionsQueue(collectionsQueue)
            ' The order here, in GetFromMemberEntityCollectionsQueue and in
            ' CreateMemberEntityCollectionsQueue must be identical. The base call comes first in
            ' each, so the base's entries stay ahead of this class's four. The document is a
            ' single entity and is not queued.
            collectionsQueue.Enqueue(_letterschedule)
            collectionsQueue.Enqueue(_mailcampaignletter)
            collectionsQueue.Enqueue(_lettercampaignCollectionViaLetterschedule)
            collectionsQueue.Enqueue(_mailcampaignCollectionViaMailcampaignletter)
        End Sub
        Protected Overrides Sub GetFromMemberEntityCollectionsQueue(ByVal collectionsQueue As Queue(Of IEntityCollection2))
            MyBase.GetFromMemberEntityCollectionsQueue(collectionsQueue)
            ' Dequeues in the order AddToMemberEntityCollectionsQueue enqueued; a Nothing entry
            ' leaves the member Nothing.
            _letterschedule = DirectCast(collectionsQueue.Dequeue(), EntityCollection(Of LetterscheduleEntity))
            _mailcampaignletter = DirectCast(collectionsQueue.Dequeue(), EntityCollection(Of MailcampaignletterEntity))
            _lettercampaignCollectionViaLetterschedule = DirectCast(collectionsQueue.Dequeue(), EntityCollection(Of LettercampaignEntity))
            _mailcampaignCollectionViaMailcampaignletter = DirectCast(collectionsQueue.Dequeue(), EntityCollection(Of MailcampaignEntity))
        End Sub

        Protected Overrides Function HasPopulatedMemberEntityCollections() As Boolean
            ' Returns True as soon as any collection object exists, even an empty one. Reading a
            ' collection property creates that object, so a read alone makes this True.
            If _letterschedule IsNot Nothing Then
                Return True
            End If
            If _mailcampaignletter IsNot Nothing Then
                Return True
            End If
            If _lettercampaignCollectionViaLetterschedule IsNot Nothing Then
                Return True
            End If
            If _mailcampaignCollectionViaMailcampaignletter IsNot Nothing Then
                Return True
            End If
            Return MyBase.HasPopulatedMemberEntityCollections()
        End Function

        Protected Overrides Sub CreateMemberEntityCollectionsQueue(ByVal collectionsQueue As Queue(Of IEntityCollection2), ByVal requiredQueue As Queue(Of Boolean))
            MyBase.CreateMemberEntityCollectionsQueue(collectionsQueue, requiredQueue)
            
            Dim toAdd As IEntityCollection2 = Nothing

            ' One flag is taken per collection, in the same order as the enqueues. A False flag
            ' still enqueues Nothing, so the positions stay aligned.
            If requiredQueue.Dequeue() Then
                toAdd = New EntityCollection(Of LetterscheduleEntity)(EntityFactoryCache2.GetEntityFactory(GetType(LetterscheduleEntityFactory)))
            Else
                toAdd = Nothing
            End If
            collectionsQueue.Enqueue(toAdd)
            If requiredQueue.Dequeue() Then
                toAdd = New EntityCollection(Of MailcampaignletterEntity)(EntityFactoryCache2.GetEntityFactory(GetType(MailcampaignletterEntityFactory)))
            Else
                toAdd = Nothing
            End If
            collectionsQueue.Enqueue(toAdd)
            If requiredQueue.Dequeue() Then
                toAdd = New EntityCollection(Of LettercampaignEntity)(EntityFactoryCache2.GetEntityFactory(GetType(LettercampaignEntityFactory)))
            Else
                toAdd = Nothing
            End If
            collectionsQueue.Enqueue(toAdd)
            If requiredQueue.Dequeue() Then
                toAdd = New EntityCollection(Of MailcampaignEntity)(EntityFactoryCache2.GetEntityFactory(GetType(MailcampaignEntityFactory)))
            Else
                toAdd = Nothing
            End If
            collectionsQueue.Enqueue(toAdd)

        End Sub


        ''' <summary>Creates a new ITypeDefaultValue instance to be used as a default value provider for the entity.</summary>
        Protected Overrides Function CreateTypeDefaultValueProvider() As ITypeDefaultValue
            Return New TypeDefaultValue()
        End Function


        Public Overrides Function GetRelatedData() As Dictionary(Of String, Object)
            Dim toReturn As New Dictionary(Of String, Object)()
            ' Members never loaded are returned as Nothing. The keys are the same strings as in
            ' MemberNames.
            toReturn.Add("Letterschedule", _letterschedule)
            toReturn.Add("Mailcampaignletter", _mailcampaignletter)
            toReturn.Add("LettercampaignCollectionViaLetterschedule", _lettercampaignCollectionViaLetterschedule)
            toReturn.Add("MailcampaignCollectionViaMailcampaignletter", _mailcampaignCollectionViaMailcampaignletter)
            toReturn.Add("Document", _document)
            Return toReturn
        End Function

        ''' <summary>Adds the internal objects the active Context. Called by OnActiveContextSet() of this entity.</summary>
        Protected Overrides Sub AddInternalsToContext()
            ' Members that are still Nothing are skipped.
            If Me._letterschedule IsNot Nothing Then
                Me._letterschedule.ActiveContext = Me.ActiveContext
            End If
            If Me._mailcampaignletter IsNot Nothing Then
                Me._mailcampaignletter.ActiveContext = Me.ActiveContext
            End If
            If Me._lettercampaignCollectionViaLetterschedule IsNot Nothing Then
                Me._lettercampaignCollectionViaLetterschedule.ActiveContext = Me.ActiveContext
            End If
            If Me._mailcampaignCollectionViaMailcampaignletter IsNot Nothing Then
                Me._mailcampaignCollectionViaMailcampaignletter.ActiveContext = Me.ActiveContext
            End If
            If Me._document IsNot Nothing Then
                Me._document.ActiveContext = Me.ActiveContext
            End If
        End Sub

        Protected Overridable Sub InitClassMembers()
            _letterschedule = Nothing
            _mailcampaignletter = Nothing
            _lettercampaignCollectionViaLetterschedule = Nothing
            _mailcampaignCollectionViaMailcampaignletter = Nothing
            _document = Nothing

            ' Dependency injection runs after every related member has been reset to Nothing.
            PerformDependencyInjection()

            OnInitClassMembersComplete()
        End Sub


#End Region

#Region "Custom Entity code"

        ' __LLBLGENPRO_USER_CODE_REGION_START protected
        ' __LLBLGENPRO_USER_CODE_REGION_END
#End Region


#Region "Set/Get CustomProperty and get custom property hashtables code"

        ''' <summary>Initializes the hashtables for the typed view custom property hashtables.</summary>
        Private Shared Sub SetupCustomPropertyHashtables()
            ' _customProperties stays empty. Each field gets its own empty table, keyed by the
            ' property name.
            _customProperties = New Dictionary(Of string, string)()
            _fieldsCustomProperties = New Dictionary(Of String, Dictionary(Of String, String))()

            Dim fieldHashtable As Dictionary(Of String, String) = Nothing
            fieldHashtable = New Dictionary(Of String, String)()
            _fieldsCustomProperties.Add("Templateid", fieldHashtable)
            fieldHashtable = New Dictionary(Of String, String)()
            _fieldsCustomProperties.Add("Name", fieldHashtable)
            fieldHashtable = New Dictionary(Of String, String)()
            _fieldsCustomProperties.Add("Description", fieldHashtable)
            fieldHashtable = New Dictionary(Of String, String)()
            _fieldsCustomProperties.Add("Templatetype", fieldHashtable)
            fieldHashtable = New Dictionary(Of String, String)()
            _fieldsCustomProperties.Add("Createtimestamp", fieldHashtable)
            fieldHashtable = New Dictionary(Of String, String)()
            _fieldsCustomProperties.Add("Updatetimestamp", fieldHashtable)
            fieldHashtable = New Dictionary(Of String, String)()
            _fieldsCustomProperties.Add("Createuser", fieldHashtable)
            fieldHashtable = New Dictionary(Of String, String)()
            _fieldsCustomProperties.Add("Updateuser", fieldHashtable)
            fieldHashtable = New Dictionary(Of String, String)()
            _fieldsCustomProperties.Add("Descriminator", fieldHashtable)

        End Sub

#End Region

#Region "Included Code"

#End Region


#Region "1:1 Related code"
        Private Sub DesetupSyncDocument(ByVal signalRelatedEntity As Boolean, ByVal resetFKFields As Boolean)
            ' Detaching the document and resetting key fields can turn IsDirty or IsNew to True. A
            ' detach alone is not treated as an edit: a flag that was False before is set back to
            ' False afterwards, and a flag that was already True stays as it was.
            Dim wasDirty As Boolean = Me.IsDirty
            Dim wasNew As Boolean = Me.IsNew
            Me.PerformDesetupSyncRelatedEntity(_document, New PropertyChangedEventHandler(AddressOf OnDocumentPropertyChanged), "Document", Relations.DocumentEntityUsingDocumentid, signalRelatedEntity, True, "Template", False, New Integer() { 0})
            _document = Nothing
            If resetFKFields Then
                ' -1 names no single field; the override passes it on to the base unchanged.
                Me.PerformDesyncSetupFKFieldChange(-1)
            End If
            If Not wasDirty Then
                Me.IsDirty = False
            End If
            If Not wasNew Then
                Me.IsNew = False
            End If
        End Sub

        ''' <summary>Sets up the 1:1 related entity DocumentEntity and takes care of the back reference. This method can take care of the following situations: SetupSync for (new) relatedEntity. </summary>
        ''' <param name="relatedEntity">The DocumentEntity to relate to this TemplateEntity</param>
        Private Sub SetupSyncDocument(ByVal relatedEntity As IEntity2)
            ' Any previous document is released first, with its back reference signalled, so its
            ' property-changed handler is removed before the new one is attached. Nothing happens
            ' when the same document is set again.
            If Not _document Is relatedEntity Then
                Me.DesetupSyncDocument(True, True)
                _document = CType(relatedEntity, DocumentEntity)
                Me.PerformSetupSyncRelatedEntity(_document, New PropertyChangedEventHandler(AddressOf OnDocumentPropertyChanged), "Document", Relations.DocumentEntityUsingDocumentid, False, New String() {})
            End If
        End Sub

        ''' <summary>Handles property changed events of related entity of type 'DocumentEntity'</summary>
        Private Sub OnDocumentPropertyChanged(ByVal sender As Object, ByVal e As System.ComponentModel.PropertyChangedEventArgs)
            Select Case e.PropertyName
                Case Else
                    Exit Select
            End Select
        End Sub
#End Region

        ''' <summary>Initializes the class members</summary>
        Protected Overridable Sub InitClassEmpty(ByVal validator As IValidator, ByVal fields As IEntityFields2)
            OnInitializing()
    
            ' Fields are in place before InitClassMembers and before any field is read or written
            ' below. The validator is also assigned before those writes.
            Me.Fields = fields
            Me.IsNew = True
            Me.Validator = validator
            InitClassMembers()

            If fields.State = EntityState.New Then
                ' New field sets get "0" in Descriminator, written straight into the field rather
                ' than through the property setter. Field sets that are not new keep what they
                ' hold.
                Me.Fields(CInt(TemplateFieldIndex.Descriminator)).ForcedCurrentValueWrite("0")

            End If

            ' New entities get a fresh GUID string as key and the local time (DateTime.Now, not
            ' UTC) as creation time. Field sets whose State is not New keep their stored values.
            ' The templateid constructors overwrite this GUID afterwards, so their own assignment
            ' has to stay after InitClassEmpty.
            If Me.Fields.State = EntityState.New Then
                Me.Templateid = System.Guid.NewGuid.ToString
                Me.Createtimestamp = DateTime.Now

            End If

            OnInitialized()
        End Sub


#Region "Custom Property Hashtable Setup"

#End Region

#Region "Class Property Declarations"
        ''' <summary>
        ''' Returns a new TemplateRelations on every call.
        ''' </summary>
        Public Shared Shadows ReadOnly Property Relations() As TemplateRelations
            Get
                Return New TemplateRelations()
            End Get
        End Property

        ''' <summary>
        ''' Returns the shared dictionary itself, so a change made through it is seen by every
        ''' instance.
        ''' </summary>
        Public Shared Shadows ReadOnly Property CustomProperties() As Dictionary(Of String, String)
            Get
                Return _customProperties
            End Get
        End Property

        Public Shared ReadOnly Property PrefetchPathLetterschedule() As IPrefetchPathElement2
            Get
                ' 92 is the same value LLBLGenProEntityTypeValue returns for this entity.
                Return New PrefetchPathElement2(New EntityCollection(Of LetterscheduleEntity)(EntityFactoryCache2.GetEntityFactory(GetType(LetterscheduleEntityFactory))), _
                    CType(TemplateEntity.Relations.LetterscheduleEntityUsingLettertemplate, IEntityRelation), 92, 39, 0, Nothing, Nothing, Nothing, Nothing, "Letterschedule", RelationType.OneToMany)
            End Get
        End Property

        Public Shared ReadOnly Property PrefetchPathMailcampaignletter() As IPrefetchPathElement2
            Get
                Return New PrefetchPathElement2(New EntityCollection(Of MailcampaignletterEntity)(EntityFactoryCache2.GetEntityFactory(GetType(MailcampaignletterEntityFactory))), _
                    CType(TemplateEntity.Relations.MailcampaignletterEntityUsingLettertemplate, IEntityRelation), 92, 45, 0, Nothing, Nothing, Nothing, Nothing, "Mailcampaignletter", RelationType.OneToMany)
            End Get
        End Property

        Public Shared ReadOnly Property PrefetchPathLettercampaignCollectionViaLetterschedule() As IPrefetchPathElement2
            Get
                Dim myRelation As IEntityRelation
                Dim pathRelations As IRelationCollection = New RelationCollection()
                myRelation = TemplateEntity.Relations.LetterscheduleEntityUsingLettertemplate
                myRelation.SetAliases(String.Empty, "Letterschedule_")
                ' Both joins and myRelation use the alias "Letterschedule_" for the intermediate
                ' table, so they name one join of it. The campaign side stays unaliased.
                pathRelations.Add(TemplateEntity.Relations.LetterscheduleEntityUsingLettertemplate, "__TemplateEntity__", "Letterschedule_", JoinHint.None)
                pathRelations.Add(LetterscheduleEntity.Relations.LettercampaignEntityUsingLettercampaign, "Letterschedule_", String.Empty, JoinHint.None)

                ' The campaigns are reached through Letterschedule via pathRelations, and
                ' myRelation links that path back to this template.
                Return New PrefetchPathElement2(New EntityCollection(Of LettercampaignEntity)(EntityFactoryCache2.GetEntityFactory(GetType(LettercampaignEntityFactory))), _
                    myRelation, 92, 37, 0, Nothing, Nothing, pathRelations, Nothing, "LettercampaignCollectionViaLetterschedule", RelationType.ManyToMany)
            End Get
        End Property

        Public Shared ReadOnly Property PrefetchPathMailcampaignCollectionViaMailcampaignletter() As IPrefetchPathElement2
            Get
                Dim myRelation As IEntityRelation
                Dim pathRelations As IRelationCollection = New RelationCollection()
                myRelation = TemplateEntity.Relations.MailcampaignletterEntityUsingLettertemplate
                myRelation.SetAliases(String.Empty, "Mailcampaignletter_")
                ' Same alias scheme as the letter campaign path, with "Mailcampaignletter_" as the
                ' intermediate table.
                pathRelations.Add(TemplateEntity.Relations.MailcampaignletterEntityUsingLettertemplate, "__TemplateEntity__", "Mailcampaignletter_", JoinHint.None)
                pathRelations.Add(MailcampaignletterEntity.Relations.MailcampaignEntityUsingMailcampaign, "Mailcampaignletter_", String.Empty, JoinHint.None)

                Return New PrefetchPathElement2(New EntityCollection(Of MailcampaignEntity)(EntityFactoryCache2.GetEntityFactory(GetType(MailcampaignEntityFactory))), _
                    myRelation, 92, 44, 0, Nothing, Nothing, pathRelations, Nothing, "MailcampaignCollectionViaMailcampaignletter", RelationType.ManyToMany)
            End Get
        End Property

        Public Shared ReadOnly Property PrefetchPathDocument() As IPrefetchPathElement2
            Get
                ' Uses a non-generic collection with RelationType.OneToOne. The document is
                ' matched on the shared key used in GetRelationInfoDocument.
                Return New PrefetchPathElement2(New EntityCollection(EntityFactoryCache2.GetEntityFactory(GetType(DocumentEntityFactory))), _
                    CType(TemplateEntity.Relations.DocumentEntityUsingDocumentid, IEntityRelation), 92, 22, 0, Nothing, Nothing, Nothing, Nothing, "Document", RelationType.OneToOne)
            End Get
        End Property

        <Browsable(False), XmlIgnore()> _
        Public Overrides ReadOnly Property CustomPropertiesOfType() As Dictionary(Of String, String)
            Get
                Return CustomProperties
            End Get
        End Property

        Public Shared ReadOnly Property FieldsCustomProperties() As Dictionary(Of String, Dictionary(Of String, String))
            Get
                Return _fieldsCustomProperties
            End Get
        End Property

        <Browsable(False), XmlIgnore()> _
        Public Overrides ReadOnly Property FieldsCustomPropertiesOfType() As Dictionary(Of String, Dictionary(Of String, String))
            Get
                Return FieldsCustomProperties
            End Get
        End Property


        ''' <summary>The Templateid property of the Entity Template<br/><br/></summary>
        Public Overridable Property Templateid As System.String
            Get
                Return CType(GetValue(TemplateFieldIndex.Templateid, true), System.String)
            End Get
            Set(ByVal value As System.String)
                SetValue(TemplateFieldIndex.Templateid, value)
            End Set
        End Property
        ''' <summary>The Name property of the Entity Template<br/>
        ''' </summary>
        Public Overridable Property Name As System.String
            Get
                Return CType(GetValue(TemplateFieldIndex.Name, true), System.String)
            End Get
            Set(ByVal value As System.String)
                SetValue(TemplateFieldIndex.Name, value)
            End Set
        End Property
        ''' <summary>The Description property of the Entity Template<br/>
        ''' </summary>
        Public Overridable Property Description As System.String
            Get
                Return CType(GetValue(TemplateFieldIndex.Description, true), System.String)
            End Get
            Set(ByVal value As System.String)
                SetValue(TemplateFieldIndex.Description, value)
            End Set
        End Property
        ''' <summary>The Templatetype property of the Entity Template<br/>
        ''' </summary>
        Public Overridable Property Templatetype As System.String
            Get
                Return CType(GetValue(TemplateFieldIndex.Templatetype, true), System.String)
            End Get
            Set(ByVal value As System.String)
                SetValue(TemplateFieldIndex.Templatetype, value)
            End Set
        End Property
        ''' <summary>The Createtimestamp property of the Entity Template<br/>
        ''' </summary>
        Public Overridable Property Createtimestamp As System.DateTime
            Get
                ' A Nothing from GetValue converts to DateTime's default value rather than
                ' failing. Use TestCurrentFieldValueForNull to tell a null apart.
                Return CType(GetValue(TemplateFieldIndex.Createtimestamp, true), System.DateTime)
            End Get
            Set(ByVal value As System.DateTime)
                SetValue(TemplateFieldIndex.Createtimestamp, value)
            End Set
        End Property
        ''' <summary>The Updatetimestamp property of the Entity Template<br/>
        ''' </summary>
        Public Overridable Property Updatetimestamp As System.DateTime
            Get
                ' Same conversion as Createtimestamp. InitClassEmpty sets only the create time, so
                ' this field is unset on new entities.
                Return CType(GetValue(TemplateFieldIndex.Updatetimestamp, true), System.DateTime)
            End Get
            Set(ByVal value As System.DateTime)
                SetValue(TemplateFieldIndex.Updatetimestamp, value)
            End Set
        End Property
        ''' <summary>The Createuser property of the Entity Template<br/>
        ''' </summary>
        Public Overridable Property Createuser As System.String
            Get
                Return CType(GetValue(TemplateFieldIndex.Createuser, true), System.String)
            End Get
            Set(ByVal value As System.String)
                SetValue(TemplateFieldIndex.Createuser, value)
            End Set
        End Property
        ''' <summary>The Updateuser property of the Entity Template<br/>
        ''' </summary>
        Public Overridable Property Updateuser As System.String
            Get
                Return CType(GetValue(TemplateFieldIndex.Updateuser, true), System.String)
            End Get
            Set(ByVal value As System.String)
                SetValue(TemplateFieldIndex.Updateuser, value)
            End Set
        End Property
        ''' <summary>The Descriminator property of the Entity Template<br/>
        ''' </summary>
        Public Overridable Property Descriminator As System.String
            Get
                Return CType(GetValue(TemplateFieldIndex.Descriminator, true), System.String)
            End Get
            Set(ByVal value As System.String)
                SetValue(TemplateFieldIndex.Descriminator, value)
            End Set
        End Property

        ''' <summary>Represents the navigator which is mapped onto the association between the <see cref="TemplateEntity"/> and the <see cref="LetterscheduleEntity"/> entity (1:n).</summary>
        <TypeContainedAttribute(GetType(LetterscheduleEntity))> _
        Public Overridable ReadOnly Property Letterschedule() As EntityCollection(Of LetterscheduleEntity)
            Get
                ' Created on first read and registered with this entity as container under
                ' "Template", so entities added here are tied back to this template.
                If _letterschedule Is Nothing Then
                    _letterschedule = New EntityCollection(Of LetterscheduleEntity)(EntityFactoryCache2.GetEntityFactory(GetType(LetterscheduleEntityFactory)))
                    _letterschedule.SetContainingEntityInfo(Me, "Template")
                End If
                Return _letterschedule
            End Get
        End Property

        ''' <summary>Represents the navigator which is mapped onto the association between the <see cref="TemplateEntity"/> and the <see cref="MailcampaignletterEntity"/> entity (1:n).</summary>
        <TypeContainedAttribute(GetType(MailcampaignletterEntity))> _
        Public Overridable ReadOnly Property Mailcampaignletter() As EntityCollection(Of MailcampaignletterEntity)
            Get
                If _mailcampaignletter Is Nothing Then
                    _mailcampaignletter = New EntityCollection(Of MailcampaignletterEntity)(EntityFactoryCache2.GetEntityFactory(GetType(MailcampaignletterEntityFactory)))
                    _mailcampaignletter.SetContainingEntityInfo(Me, "Template")
                End If
                Return _mailcampaignletter
            End Get
        End Property

        ''' <summary>Holds the collection of related entities of type 'LettercampaignEntity' which are related to this entity via a relation of type 'm:n'. The other side of this relation is the 'Template' field of the 'Letterschedule' relation of type '1:n'</summary>
        <TypeContainedAttribute(GetType(LettercampaignEntity))> _
        Public Overridable ReadOnly Property LettercampaignCollectionViaLetterschedule As EntityCollection(Of LettercampaignEntity)
            Get
                ' Created read-only and, unlike the 1:n collections, not registered with this
                ' entity as container. Entries arrive only through SetRelatedEntityProperty.
                If _lettercampaignCollectionViaLetterschedule Is Nothing Then
                    _lettercampaignCollectionViaLetterschedule = New EntityCollection(Of LettercampaignEntity)(EntityFactoryCache2.GetEntityFactory(GetType(LettercampaignEntityFactory)))
                    _lettercampaignCollectionViaLetterschedule.IsReadOnly = True
                End If
                Return _lettercampaignCollectionViaLetterschedule
            End Get
        End Property

        ''' <summary>Holds the collection of related entities of type 'MailcampaignEntity' which are related to this entity via a relation of type 'm:n'. The other side of this relation is the 'Template' field of the 'Mailcampaignletter' relation of type '1:n'</summary>
        <TypeContainedAttribute(GetType(MailcampaignEntity))> _
        Public Overridable ReadOnly Property MailcampaignCollectionViaMailcampaignletter As EntityCollection(Of MailcampaignEntity)
            Get
                If _mailcampaignCollectionViaMailcampaignletter Is Nothing Then
                    _mailcampaignCollectionViaMailcampaignletter = New EntityCollection(Of MailcampaignEntity)(EntityFactoryCache2.GetEntityFactory(GetType(MailcampaignEntityFactory)))
                    _mailcampaignCollectionViaMailcampaignletter.IsReadOnly = True
                End If
                Return _mailcampaignCollectionViaMailcampaignletter
            End Get
        End Property

        ''' <summary>Represents the link to the entity 'Document' over the 1:1 relation which is represented by the navigator 'Document'</summary>
        <Browsable(False)> _
        Public Overridable Property Document() As DocumentEntity
            Get
                Return _document
            End Get
            Set(value As DocumentEntity)
                ' During deserialization only the local link is rebuilt, and the document is not
                ' called back here.
                If IsDeserializing Then
                    SetupSyncDocument(Value)
                Else
                    ' Nothing detaches the current document, signals it to drop its back reference
                    ' and resets this entity's key fields.
                    If value Is Nothing Then
                        DesetupSyncDocument(True, True)
                    Else
                        Dim relatedEntity As IEntity2 = value
                        ' The document receives its back reference to this template before the
                        ' local link is set up.
                        relatedEntity.SetRelatedEntity(Me, "Template")


                        SetupSyncDocument(relatedEntity)

                    End If
                End If
            End Set
        End Property


        <XmlIgnore()> _
        <Browsable(False)> _
        Protected Overrides ReadOnly Property LLBLGenProIsInHierarchyOfType() As InheritanceHierarchyType
            Get
                ' All types of this hierarchy share one table, and this entity is its root, since
                ' LLBLGenProIsSubType returns False.
                Return InheritanceHierarchyType.TargetPerEntityHierarchy
            End Get
        End Property

        ''' <summary>Returns a value indicating if this entity is a subtype in its hierarchy.</summary>
        <XmlIgnore()> _
        <Browsable(False)> _
        Protected Overrides ReadOnly Property LLBLGenProIsSubType() As Boolean
            Get
                Return False
            End Get
        End Property

        <XmlIgnore()> _
        <Browsable(False)> _
        Public Overrides ReadOnly Property LLBLGenProEntityTypeValue() As Integer
            Get
                ' This is the same number passed first to every PrefetchPathElement2 in this
                ' class.
                Return 92
            End Get
        End Property

#End Region

        ''' <summary>
        ''' The values equal the names used as keys in SetRelatedEntityProperty, SetRelatedEntity,
        ''' UnsetRelatedEntity and GetRelatedData.
        ''' </summary>
        Public NotInheritable Class MemberNames
            ''' <summary>Member name Letterschedule</summary>
            Public Shared ReadOnly Letterschedule As String = "Letterschedule"
            ''' <summary>Member name Mailcampaignletter</summary>
            Public Shared ReadOnly Mailcampaignletter As String = "Mailcampaignletter"
            ''' <summary>Member name LettercampaignCollectionViaLetterschedule</summary>
            Public Shared ReadOnly LettercampaignCollectionViaLetterschedule As String = "LettercampaignCollectionViaLetterschedule"
            ''' <summary>Member name MailcampaignCollectionViaMailcampaignletter</summary>
            Public Shared ReadOnly MailcampaignCollectionViaMailcampaignletter As String = "MailcampaignCollectionViaMailcampaignletter"
            ''' <summary>Member name Document</summary>
            Public Shared ReadOnly Document As String = "Document"
            Private Sub New()
            End Sub
        End Class
    End Class
End Namespace
