Imports System.ComponentModel
Imports System.Runtime.Serialization
Imports System.Xml.Serialization
Imports SD.LLBLGen.Pro.ORMSupportClasses
Imports AlneLio.RealEstate.Data.HelperClasses
Imports AlneLio.RealEstate.Data.RelationClasses
Imports AlneLio.RealEstate.Data.FactoryClasses
Namespace EntityClasses

    ''' <summary>Entity class which represents the entity 'Buyer'.<br/><br/></summary>
    <Serializable()> _
    Public Class BuyerEntity
        Inherits ContactEntity
        
#Region "Class Member Declarations"
        Private WithEvents _buyercriteria As EntityCollection(Of BuyercriteriaEntity)
        Private WithEvents _loanpacket As EntityCollection(Of LoanpacketEntity)
        Private WithEvents _propertybuyer As EntityCollection(Of PropertybuyerEntity)
        Private WithEvents _propertyCollectionViaPropertybuyer As EntityCollection(Of PropertyEntity)
        Private WithEvents _propertyleadCollectionViaLoanpacket As EntityCollection(Of PropertyleadEntity)
        Private Shared _customProperties As Dictionary(Of String, String)
        Private Shared _fieldsCustomProperties As Dictionary(Of String, Dictionary(Of String, String))
#End Region
        
        ''' <summary>Static CTor for setting up custom property hashtables. Is executed before the first instance of this entity class is constructed.</summary>
        Shared Sub New()
            ' VB runs this before the first instance is built or any shared member is read, so
            ' CustomProperties and FieldsCustomProperties are never Nothing when used.
            SetupCustomPropertyHashtables()
        End Sub
        
        ''' <summary>CTor</summary>
        Public Sub New()
            MyBase.New
            ' Placed after MyBase.New so this is the last name set, whatever the base constructor
            ' did. Every constructor repeats it.
            Me.SetName("BuyerEntity")
        End Sub
        
        ''' <summary>CTor</summary>
        ''' <param name="fields">Fields object to set as the fields for this entity.</param>
        Public Sub New(ByVal fields As IEntityFields2)
            MyBase.New(fields)
            Me.SetName("BuyerEntity")
        End Sub
        
        ''' <summary>CTor</summary>
        ''' <param name="validator">The custom validator object for this BuyerEntity</param>
        Public Sub New(ByVal validator As IValidator)
            MyBase.New(validator)
            Me.SetName("BuyerEntity")
        End Sub
        
        ''' <summary>CTor</summary>
        ''' <param name="buyerid">PK value for Buyer which data should be fetched into this Buyer object</param>
        Public Sub New(ByVal buyerid As System.String)
            MyBase.New(buyerid)
            Me.SetName("BuyerEntity")
        End Sub
        
        ''' <summary>CTor</summary>
        ''' <param name="buyerid">PK value for Buyer which data should be fetched into this Buyer object</param>
        ''' <param name="validator">The custom validator object for this BuyerEntity</param>
        Public Sub New(ByVal buyerid As System.String, ByVal validator As IValidator)
            MyBase.New(buyerid, validator)
            Me.SetName("BuyerEntity")
        End Sub
        
        ''' <summary>Protected CTor for deserialization</summary>
        <EditorBrowsable(EditorBrowsableState.Never)>  _
        Protected Sub New(ByVal info As System.Runtime.Serialization.SerializationInfo, ByVal context As System.Runtime.Serialization.StreamingContext)
            MyBase.New(info, context)
            ' This guard must mirror the one in GetObjectData. Under Fast optimization neither
            ' side touches the five collection keys, and a mismatch would make GetValue ask for
            ' names that were never stored. The key strings here must stay identical to the ones
            ' written there.
            If (SerializationHelper.Optimization <> SD.LLBLGen.Pro.ORMSupportClasses.SerializationOptimization.Fast) Then
                Me._buyercriteria = CType(info.GetValue("_buyercriteria", GetType(EntityCollection(Of BuyercriteriaEntity))),EntityCollection(Of BuyercriteriaEntity))
                Me._loanpacket = CType(info.GetValue("_loanpacket", GetType(EntityCollection(Of LoanpacketEntity))),EntityCollection(Of LoanpacketEntity))
                Me._propertybuyer = CType(info.GetValue("_propertybuyer", GetType(EntityCollection(Of PropertybuyerEntity))),EntityCollection(Of PropertybuyerEntity))
                Me._propertyCollectionViaPropertybuyer = CType(info.GetValue("_propertyCollectionViaPropertybuyer", GetType(EntityCollection(Of PropertyEntity))),EntityCollection(Of PropertyEntity))
                Me._propertyleadCollectionViaLoanpacket = CType(info.GetValue("_propertyleadCollectionViaLoanpacket", GetType(EntityCollection(Of PropertyleadEntity))),EntityCollection(Of PropertyleadEntity))
                ' Keep this after the five assignments so every collection field is already set
                ' when it runs.
                Me.FixupDeserialization(FieldInfoProviderSingleton.GetInstance)
            End If
        End Sub
        
        ''' <summary>Performs the fix of an FK field change after the related entity has been saved and its PK value has changed</summary>
        ''' <param name="fieldIndex">Index in the Fields collection of the related entity key field to fix</param>
        Protected Overrides Sub PerformDesyncSetupFKFieldChange(ByVal fieldIndex As Integer)
            Dim fieldIndexEnum As BuyerFieldIndex = CType(fieldIndex,BuyerFieldIndex)
            MyBase.PerformDesyncSetupFKFieldChange(fieldIndex)
        End Sub
        
        ''' <summary>Gets called from the Entity for each Entity contained in fields of this entity and with information about the entity and field. Used in these cases: If an entity was fetched through a prefetchpath, it will be called for every entity which was fetched. In a later stage the framework will use the function to repeat the action on the entity which is returned by the function call, allowing to inspect the related entity for other fetched in entities.<br/><br/>The relations collection and entity parameters can be used to perform mappings / updates based on relations and entities.<br/><br/>Set this value to null to denote that the related entity isn't stored in a field on the calling entity.<br/></summary>
        ''' <param name="entity">the actual related entity object</param>
        ''' <param name="propertyName">The name of the property in which the related entity will be found, or null if none.</param>
        ''' <remarks>For example, if these objects have been fetched with a prefetch path, and the propertyname was &quot;OrderCollection&quot;, and entity would be a OrderEntity instance.</remarks>
        <EditorBrowsable(EditorBrowsableState.Never)>  _
        Public Overrides Sub SetRelatedEntityProperty(ByVal propertyName As String, ByVal entity As SD.LLBLGen.Pro.ORMSupportClasses.IEntity2)
            Dim parameterValue As String = propertyName
            ' These Case labels must equal the strings in MemberNames and the keys used in
            ' GetRelatedData. A property name that no longer matches falls through to the base.
            Select Case parameterValue
                Case "Buyercriteria"
                    ' Going through the property instead of the field creates the collection on
                    ' first use, so a prefetched entity never meets a Nothing field.
                    CType(Me.Buyercriteria,CollectionCore(Of BuyercriteriaEntity)).Add(CType(entity,BuyercriteriaEntity))
                Case "Loanpacket"
                    CType(Me.Loanpacket,CollectionCore(Of LoanpacketEntity)).Add(CType(entity,LoanpacketEntity))
                Case "Propertybuyer"
                    CType(Me.Propertybuyer,CollectionCore(Of PropertybuyerEntity)).Add(CType(entity,PropertybuyerEntity))
                Case "PropertyCollectionViaPropertybuyer"
                    ' The m:n collections are made read-only by their getters. In this class the
                    ' flag is lifted only here, around a single Add, and set back right after.
                    CType(Me.PropertyCollectionViaPropertybuyer,CollectionCore(Of PropertyEntity)).IsReadOnly = false
                    CType(Me.PropertyCollectionViaPropertybuyer,CollectionCore(Of PropertyEntity)).Add(CType(entity,PropertyEntity))
                    CType(Me.PropertyCollectionViaPropertybuyer,CollectionCore(Of PropertyEntity)).IsReadOnly = true
                Case "PropertyleadCollectionViaLoanpacket"
                    CType(Me.PropertyleadCollectionViaLoanpacket,CollectionCore(Of PropertyleadEntity)).IsReadOnly = false
                    CType(Me.PropertyleadCollectionViaLoanpacket,CollectionCore(Of PropertyleadEntity)).Add(CType(entity,PropertyleadEntity))
                    CType(Me.PropertyleadCollectionViaLoanpacket,CollectionCore(Of PropertyleadEntity)).IsReadOnly = true
                ' Any other name is passed up to ContactEntity.
                Case Else
                    MyBase.SetRelatedEntityProperty(propertyName, entity)
            End Select
        End Sub
        
        ''' <summary>Checks one way relations, these of which the referenced entity sets us as FK. </summary>
        ''' <param name="propertyName">Name of the member holding the related entity/entities</param>
        <EditorBrowsable(EditorBrowsableState.Never)>  _
        Protected Overrides Function CheckOneWayRelations(ByVal propertyName As String) As Boolean
            Dim numberOfRecordsRelatedTo As Integer = 0
            Dim parameterValue As String = propertyName
            Select Case parameterValue
                Case Nothing
                    Return ((numberOfRecordsRelatedTo > 0) _
                                Or MyBase.CheckOneWayRelations(Nothing))
                Case Else
                    Return MyBase.CheckOneWayRelations(propertyName)
            End Select
        End Function
        
        ''' <summary>Gets called from the Entity for each Entity contained in fields of this entity and with information about the entity and field. Used to inform an EntityContainer that the fields of this entity contains a reference to the entity to support merging with entity relations. <br/><br/>Set this value to null to denote that the related entity isn't stored in a field on the calling entity.<br/></summary>
        ''' <param name="relatedEntity">the actual related entity object this contains the field with a reference to</param>
        ''' <param name="fieldName">The name of the fieldname in fields which the related entity is kept in. </param>
        ''' <remarks>For example, if these objects have been fetched with a prefetch path, the related entity object is of a different type when the base type is entity of a multi-type or subtype. In a later stage the framework will use the function to repeat the action on the entity which is returned by the function.</remarks>
        <EditorBrowsable(EditorBrowsableState.Never)>  _
        Public Overrides Sub SetRelatedEntity(ByVal relatedEntity As SD.LLBLGen.Pro.ORMSupportClasses.IEntity2, ByVal fieldName As String)
            ' Only the three 1:n collections are handled here. The two m:n names are not listed
            ' and go to the base. Each Add comes before OnRelatedEntitySet, so the item is already
            ' in the collection when the notification is raised.
            Dim parameterValue As String = fieldName
            Select Case parameterValue
                Case "Buyercriteria"
                    CType(Me.Buyercriteria,CollectionCore(Of BuyercriteriaEntity)).Add(CType(relatedEntity,BuyercriteriaEntity))
                    MyBase.OnRelatedEntitySet(relatedEntity, fieldName)
                Case "Loanpacket"
                    CType(Me.Loanpacket,CollectionCore(Of LoanpacketEntity)).Add(CType(relatedEntity,LoanpacketEntity))
                    MyBase.OnRelatedEntitySet(relatedEntity, fieldName)
                Case "Propertybuyer"
                    CType(Me.Propertybuyer,CollectionCore(Of PropertybuyerEntity)).Add(CType(relatedEntity,PropertybuyerEntity))
                    MyBase.OnRelatedEntitySet(relatedEntity, fieldName)
                Case Else
                    MyBase.SetRelatedEntity(relatedEntity, fieldName)
            End Select
        End Sub
        
        ''' <summary>Gets called from the Entity for each Entity contained in fields of this entity and with information about the entity and field. Used to inform an EntityContainer that a relation of the fields has been removed with a partner entity through a relation. <br/><br/>This will let the partner know it's referenced.<br/></summary>
        ''' <param name="relatedEntity">the actual related entity object this contains the field with a reference to</param>
        ''' <param name="fieldName">The name of the fieldname in fields which the related entity is kept in. </param>
        ''' <remarks>For example, if these objects have been fetched with a prefetch path, the related entity object is of a different type when the base type is entity of a multi-type or subtype. In a later stage the framework will use the function to repeat the action on the entity which is returned by the function.</remarks>
        <EditorBrowsable(EditorBrowsableState.Never)>  _
        Public Overrides Sub UnsetRelatedEntity(ByVal relatedEntity As SD.LLBLGen.Pro.ORMSupportClasses.IEntity2, ByVal fieldName As String, ByVal signalRelatedEntityManyToOne As Boolean)
            ' Like SetRelatedEntity, only the 1:n collections are handled. Removal runs before
            ' OnRelatedEntityUnset, and signalRelatedEntityManyToOne is passed unchanged to
            ' PerformRelatedEntityRemoval.
            Dim parameterValue As String = fieldName
            Select Case parameterValue
                Case "Buyercriteria"
                    ' Casting the property rather than the field creates an empty collection if
                    ' none exists yet. Removal from a collection that was never loaded therefore
                    ' works on an empty list.
                    MyBase.PerformRelatedEntityRemoval(CType(Me.Buyercriteria,IEntityCollection2), relatedEntity, signalRelatedEntityManyToOne)
                    MyBase.OnRelatedEntityUnset(relatedEntity, fieldName)
                Case "Loanpacket"
                    MyBase.PerformRelatedEntityRemoval(CType(Me.Loanpacket,IEntityCollection2), relatedEntity, signalRelatedEntityManyToOne)
                    MyBase.OnRelatedEntityUnset(relatedEntity, fieldName)
                Case "Propertybuyer"
                    MyBase.PerformRelatedEntityRemoval(CType(Me.Propertybuyer,IEntityCollection2), relatedEntity, signalRelatedEntityManyToOne)
                    MyBase.OnRelatedEntityUnset(relatedEntity, fieldName)
                Case Else
                    MyBase.UnsetRelatedEntity(relatedEntity, fieldName, signalRelatedEntityManyToOne)
            End Select
        End Sub
        
        ''' <summary>Determines what are the entities that are related to the current entity and are depending on the current entity, meaning they have to be deleted before the current entity can be deleted. Does not take the entity inheritance tree in account, so all relations are managed by this entity. </summary>
        ''' <returns>List of IEntity2 instances which are dependent on the current instance of BuyerEntity.  </returns>
        ''' <remarks>The returned list doesn't contain subtype related entities or entities related to those entities.  </remarks>
        Public Overrides Function GetDependingRelatedEntities() As System.Collections.Generic.List(Of SD.LLBLGen.Pro.ORMSupportClasses.IEntity2)
            Dim toReturn As List(Of SD.LLBLGen.Pro.ORMSupportClasses.IEntity2) = New List(Of SD.LLBLGen.Pro.ORMSupportClasses.IEntity2)()
            ' Buyer adds no entities of its own here. A new list is returned, so a caller can
            ' change it without altering the base's list.
            toReturn.AddRange(MyBase.GetDependingRelatedEntities)
            
            Return toReturn
        End Function
        
        ''' <summary>Determines what are the entities that this entity is related to and are depending on the current entity, meaning they have to be saved before the current entity can be saved. Does not take the entity inheritance tree in account, so all relations are managed by this entity. </summary>
        ''' <returns> List of IEntity2 instances which are depends on this instance of BuyerEntity.</returns>
        ''' <remarks>The returned list doesn't contain subtype related entities or entities related to those entities.  </remarks>
        Public Overrides Function GetDependentRelatedEntities() As System.Collections.Generic.List(Of SD.LLBLGen.Pro.ORMSupportClasses.IEntity2)
            Dim toReturn As List(Of SD.LLBLGen.Pro.ORMSupportClasses.IEntity2) = New List(Of SD.LLBLGen.Pro.ORMSupportClasses.IEntity2)()
            ' As above, only the base's entities are returned, copied into a new list.
            toReturn.AddRange(MyBase.GetDependentRelatedEntities)
            
            Return toReturn
        End Function
        
        ''' <summary>Gets the EntityCollection instances of which this entity (can) function as a container, mapped on this entity's fields. </summary>
        ''' <returns>IList of IEntityCollection2 objects which are mapped on the fields of this entity.</returns>
        Public Overrides Function GetMemberEntityCollections() As System.Collections.Generic.List(Of SD.LLBLGen.Pro.ORMSupportClasses.IEntityCollection2)
            Dim toReturn As List(Of SD.LLBLGen.Pro.ORMSupportClasses.IEntityCollection2) = New List(Of SD.LLBLGen.Pro.ORMSupportClasses.IEntityCollection2)()
            ' Reading the properties here creates any missing 1:n collection as a side effect. The
            ' two m:n collections are not part of the returned list.
            toReturn.Add(Me.Buyercriteria)
            toReturn.Add(Me.Loanpacket)
            toReturn.Add(Me.Propertybuyer)
            toReturn.AddRange(MyBase.GetMemberEntityCollections)
            Return toReturn
        End Function
        
        ''' <summary>Returns the type of this instance as a InheritanceInfo object, which defines its position in the Entity inheritance tree as well as it's filters for Entity-type recognition and more information for other purposes.</summary>
        ''' <returns>Inheritance information object for this instance.</returns>
        <EditorBrowsable(EditorBrowsableState.Never)>  _
        Public Overrides Function GetInheritanceInfo() As SD.LLBLGen.Pro.ORMSupportClasses.IInheritanceInfo
            Return InheritanceInfoProviderSingleton.GetInstance.GetInheritanceInfo("BuyerEntity", false)
        End Function
        
        ''' <summary>Returns the Entity Type specific filter needed to recognize the instances of this Entity type. Only applies to subtypes in a inheritance.</summary>
        ''' <returns>Filter on entity type discriminator column or an empty filter if the entitytype is not involved in a inheritance hierarchy.</returns>
        Public Shared Function GetEntityTypeFilter() As IPredicateExpression
            Return InheritanceInfoProviderSingleton.GetInstance.GetEntityTypeFilter("BuyerEntity", false)
        End Function
        
        ''' <summary>Returns the Entity Type specific filter needed to recognize the instances of this Entity type. Only applies to subtypes in a inheritance.</summary>
        ''' <returns>Filter on entity type discriminator column or an empty filter if the entitytype is not involved in a inheritance hierarchy.</returns>
        Public Shared Function GetEntityTypeFilter(ByVal negate As Boolean) As IPredicateExpression
            ' negate is passed straight through. The overload without arguments is the same call
            ' with False.
            Return InheritanceInfoProviderSingleton.GetInstance.GetEntityTypeFilter("BuyerEntity", negate)
        End Function
        
        ''' <summary>Serializes this entity into the passed stream as well as all the objects this instance references.</summary>
        ''' <param name="info">The serialization info object to serialize this entity objects data into</param>
        ''' <param name="context">The streaming context to use.</param>
        Public Overrides Sub GetObjectData(ByVal info As SerializationInfo, ByVal context As StreamingContext)
            ' Under Fast optimization nothing in this block is written and only the base
            ' serializes. MyBase.GetObjectData runs last in both cases.
            If (SerializationHelper.Optimization <> SD.LLBLGen.Pro.ORMSupportClasses.SerializationOptimization.Fast) Then
                Dim entity As SD.LLBLGen.Pro.ORMSupportClasses.IEntity2
                Dim collection As SD.LLBLGen.Pro.ORMSupportClasses.IEntityCollection2 = Nothing
                entity = Nothing
                collection = Nothing
                If ((Not (Me._buyercriteria) Is Nothing)  _
                            AndAlso ((Me._buyercriteria.Count > 0)  _
                            AndAlso (Not Me.MarkedForDeletion))) Then
                    collection = Me._buyercriteria
                End If
                ' A key is written for every collection even when it is empty or the entity is
                ' marked for deletion, because the deserialization constructor calls info.GetValue
                ' for all five names and SerializationInfo throws when a name is missing. In those
                ' cases Nothing is stored, so the collection comes back as Nothing and its
                ' property getter builds a fresh empty one on next read.
                info.AddValue("_buyercriteria", collection)
                collection = Nothing
                If ((Not (Me._loanpacket) Is Nothing)  _
                            AndAlso ((Me._loanpacket.Count > 0)  _
                            AndAlso (Not Me.MarkedForDeletion))) Then
                    collection = Me._loanpacket
                End If
                info.AddValue("_loanpacket", collection)
                collection = Nothing
                If ((Not (Me._propertybuyer) Is Nothing)  _
                            AndAlso ((Me._propertybuyer.Count > 0)  _
                            AndAlso (Not Me.MarkedForDeletion))) Then
                    collection = Me._propertybuyer
                End If
                info.AddValue("_propertybuyer", collection)
                collection = Nothing
                If ((Not (Me._propertyCollectionViaPropertybuyer) Is Nothing)  _
                            AndAlso ((Me._propertyCollectionViaPropertybuyer.Count > 0)  _
                            AndAlso (Not Me.MarkedForDeletion))) Then
                    collection = Me._propertyCollectionViaPropertybuyer
                End If
                info.AddValue("_propertyCollectionViaPropertybuyer", collection)
                collection = Nothing
                If ((Not (Me._propertyleadCollectionViaLoanpacket) Is Nothing)  _
                            AndAlso ((Me._propertyleadCollectionViaLoanpacket.Count > 0)  _
                            AndAlso (Not Me.MarkedForDeletion))) Then
                    collection = Me._propertyleadCollectionViaLoanpacket
                End If
                info.AddValue("_propertyleadCollectionViaLoanpacket", collection)
            End If
            MyBase.GetObjectData(info, context)
        End Sub
        
        ''' <summary>Tests the original field value of the passed field to see if its value is NULL</summary>
        ''' <param name="fieldIndex">FieldIndex.</param>
        ''' <returns>True if field value is NULL, false otherwise</returns>
        Public Overloads Function TestOriginalFieldValueForNull(ByVal fieldIndex As BuyerFieldIndex) As Boolean
            ' fieldIndex is cast to Integer to index Fields, so it must be a BuyerFieldIndex that
            ' exists in the fields built by CreateFields.
            Return ((CType(Me.Fields(CInt(fieldIndex)),IEntityFieldCore)).IsNull)
        End Function
        
        ''' <summary>Tests the current value of the passed field for NULL. Ifthe current value of the passed fieldindex has the current value NULL (Nothing in VB) then it will return true. </summary>
        ''' <param name="fieldIndex">FieldIndex.</param>
        ''' <returns>true if field value is null, false otherwise</returns>
        Public Overloads Function TestCurrentFieldValueForNull(ByVal fieldIndex As BuyerFieldIndex) As Boolean
            ' The enum is cast to Integer, so it must be a position that exists in this entity's
            ' fields.
            Return MyBase.CheckIfCurrentFieldValueIsNull(CType(fieldIndex,Integer))
        End Function
        
        ''' <summary>Check if this entity is a parent of the entity for the argument 'typeOfEntity' passed in. Is used by the subtype-parent traversal methods in the inheritance related entity classes, in the parent entity of the hierarchy.</summary>
        ''' <param name="typeOfEntity">Type of entity.</param>
        ''' <returns>True if the current type is a parent of (or is the same as) the argument typeOfEntity, otherwise false.</returns>
        <EditorBrowsable(EditorBrowsableState.Never)>  _
        Public Overrides Function CheckIfIsSubTypeOf(ByVal typeOfEntity As Integer) As Boolean
            ' The integer is cast to EntityType and its name is compared with "BuyerEntity". A
            ' value that is not a defined EntityType member still converts, and ToString then
            ' gives the number as text.
            Return InheritanceInfoProviderSingleton.GetInstance.CheckIfIsSubTypeOf("BuyerEntity", CType(typeOfEntity,AlneLio.RealEstate.Data.EntityType).ToString)
        End Function
        
        ''' <summary>Gets all relations of this entity. These includes relations of subtypes, but not of any 
        ''' parent type.</summary>
        ''' <returns>a list of all relations.</returns>
        Public Overrides Function GetAllRelations() As System.Collections.Generic.List(Of SD.LLBLGen.Pro.ORMSupportClasses.IEntityRelation)
            Return New AlneLio.RealEstate.Data.RelationClasses.BuyerRelations().GetAllRelations
        End Function
        
        ''' <summary>Creates a RelationPredicateBucket object which contains the predicate expression and relation collection to fetch all related entities of type 'Buyercriteria' to this entity.</summary>
        ''' <returns>RelationPredicateBucket object</returns>
        Public Overridable Function GetRelationInfoBuyercriteria() As SD.LLBLGen.Pro.ORMSupportClasses.IRelationPredicateBucket
            Dim bucket As IRelationPredicateBucket = New RelationPredicateBucket
            ' Filters the Buyer foreign key of Buyercriteria against this entity's Buyerid. No
            ' relations are added, so no join is needed.
            bucket.PredicateExpression.Add(New FieldCompareValuePredicate(BuyercriteriaFields.Buyer, Nothing, ComparisonOperator.Equal, Me.Buyerid))
            Return bucket
        End Function
        
        ''' <summary>Creates a RelationPredicateBucket object which contains the predicate expression and relation collection to fetch all related entities of type 'Loanpacket' to this entity.</summary>
        ''' <returns>RelationPredicateBucket object</returns>
        Public Overridable Function GetRelationInfoLoanpacket() As SD.LLBLGen.Pro.ORMSupportClasses.IRelationPredicateBucket
            Dim bucket As IRelationPredicateBucket = New RelationPredicateBucket
            bucket.PredicateExpression.Add(New FieldCompareValuePredicate(LoanpacketFields.Buyer, Nothing, ComparisonOperator.Equal, Me.Buyerid))
            Return bucket
        End Function
        
        ''' <summary>Creates a RelationPredicateBucket object which contains the predicate expression and relation collection to fetch all related entities of type 'Propertybuyer' to this entity.</summary>
        ''' <returns>RelationPredicateBucket object</returns>
        Public Overridable Function GetRelationInfoPropertybuyer() As SD.LLBLGen.Pro.ORMSupportClasses.IRelationPredicateBucket
            Dim bucket As IRelationPredicateBucket = New RelationPredicateBucket
            bucket.PredicateExpression.Add(New FieldCompareValuePredicate(PropertybuyerFields.Buyer, Nothing, ComparisonOperator.Equal, Me.Buyerid))
            Return bucket
        End Function
        
        ''' <summary>Creates a RelationPredicateBucket object which contains the predicate expression and relation collection to fetch all related entities of type 'Property' using a relation of type 'm:n' with this entity. It uses a RelationPredicateBucket instance as it will be traversing a relation of type 'm:n'.</summary>
        ''' <returns>RelationPredicateBucket object</returns>
        Public Overridable Function GetRelationInfoPropertyCollectionViaPropertybuyer() As SD.LLBLGen.Pro.ORMSupportClasses.IRelationPredicateBucket
            Dim bucket As IRelationPredicateBucket = New RelationPredicateBucket
            ' The start entity is aliased "__BuyerEntity__" and the link entity "Propertybuyer_".
            ' The second relation must start from the same "Propertybuyer_" alias so the two joins
            ' connect. It leaves Property unaliased as the end of the chain.
            bucket.Relations.Add(Relations.PropertybuyerEntityUsingBuyer, "__BuyerEntity__", "Propertybuyer_", JoinHint.None)
            bucket.Relations.Add(PropertybuyerEntity.Relations.PropertyEntityUsingPropertyLead, "Propertybuyer_", String.Empty, JoinHint.None)
            ' The predicate is on BuyerFields.Buyerid, so it filters the start of the join chain,
            ' not the Property rows.
            bucket.PredicateExpression.Add(New FieldCompareValuePredicate(BuyerFields.Buyerid, Nothing, ComparisonOperator.Equal, Me.Buyerid))
            Return bucket
        End Function
        
        ''' <summary>Creates a RelationPredicateBucket object which contains the predicate expression and relation collection to fetch all related entities of type 'Propertylead' using a relation of type 'm:n' with this entity. It uses a RelationPredicateBucket instance as it will be traversing a relation of type 'm:n'.</summary>
        ''' <returns>RelationPredicateBucket object</returns>
        Public Overridable Function GetRelationInfoPropertyleadCollectionViaLoanpacket() As SD.LLBLGen.Pro.ORMSupportClasses.IRelationPredicateBucket
            Dim bucket As IRelationPredicateBucket = New RelationPredicateBucket
            ' This uses the same alias scheme as the Property path, with "Loanpacket_" as the link
            ' alias shared by both relations.
            bucket.Relations.Add(Relations.LoanpacketEntityUsingBuyer, "__BuyerEntity__", "Loanpacket_", JoinHint.None)
            bucket.Relations.Add(LoanpacketEntity.Relations.PropertyleadEntityUsingPropertylead, "Loanpacket_", String.Empty, JoinHint.None)
            bucket.PredicateExpression.Add(New FieldCompareValuePredicate(BuyerFields.Buyerid, Nothing, ComparisonOperator.Equal, Me.Buyerid))
            Return bucket
        End Function
        
        ''' <summary>CreateFields creates a new fields collection (EntityFields) object with all the fields for this entity as members. Used in constructor and for clone method</summary>
        ''' <returns>New EntityFieldsCore object which contains the field objects of this entity</returns>
        ''' <remarks>Will return a newly created EntityFieldsCore.</remarks>
        Protected Overrides Function CreateFields() As SD.LLBLGen.Pro.ORMSupportClasses.IEntityFields2
            ' The fields come from the factory keyed on EntityType.BuyerEntity. Their positions
            ' must line up with the BuyerFieldIndex values the properties below pass to GetValue
            ' and SetValue.
            Return EntityFieldsFactory.CreateEntityFieldsObject(AlneLio.RealEstate.Data.EntityType.BuyerEntity)
        End Function
        
        ''' <summary>Creates the entity factory to produce entity instances for this entity type</summary>
        ''' <returns>IEntityFactory2 instance</returns>
        Protected Overrides Function CreateEntityFactory() As SD.LLBLGen.Pro.ORMSupportClasses.IEntityFactory2
            Return EntityFactoryCache2.GetEntityFactory(GetType(BuyerEntityFactory))
        End Function
        
        ''' <summary>Add the member entity collections ( 1:n related ) collections to the collectionsQueue, so it can be used in a sequence of fetch actions. </summary>
        ''' <param name="collectionsQueue">The queue to add the member entity collections to.</param>
        Protected Overrides Sub AddToMemberEntityCollectionsQueue(ByVal collectionsQueue As Queue(Of SD.LLBLGen.Pro.ORMSupportClasses.IEntityCollection2))
            ' The order must match GetFromMemberEntityCollectionsQueue and
            ' CreateMemberEntityCollectionsQueue exactly: base collections first, then these five
            ' in this order. Reordering any of the three would hand a queued collection to the
            ' wrong field, and the CType casts on the other side would throw InvalidCastException
            ' for a non-Nothing collection of another element type. Nothing fields are enqueued as
            ' they are, which keeps positions aligned.
            MyBase.AddToMemberEntityCollectionsQueue(collectionsQueue)
            collectionsQueue.Enqueue(Me._buyercriteria)
            collectionsQueue.Enqueue(Me._loanpacket)
            collectionsQueue.Enqueue(Me._propertybuyer)
            collectionsQueue.Enqueue(Me._propertyCollectionViaPropertybuyer)
            collectionsQueue.Enqueue(Me._propertyleadCollectionViaLoanpacket)
        End Sub
        
        ''' <summary>Gets the member entity collections ( 1:n related ) collections from the collectionsQueue, for use after a fetch action. </summary>
        ''' <param name="collectionsQueue">The queue to get the member entity collections from.</param>
        Protected Overrides Sub GetFromMemberEntityCollectionsQueue(ByVal collectionsQueue As Queue(Of SD.LLBLGen.Pro.ORMSupportClasses.IEntityCollection2))
            ' The base dequeues its own collections first, so this class takes the next five in
            ' the order they were enqueued. A Nothing entry sets the field to Nothing.
            MyBase.GetFromMemberEntityCollectionsQueue(collectionsQueue)
            Me._buyercriteria = CType(collectionsQueue.Dequeue,EntityCollection(Of BuyercriteriaEntity))
            Me._loanpacket = CType(collectionsQueue.Dequeue,EntityCollection(Of LoanpacketEntity))
            Me._propertybuyer = CType(collectionsQueue.Dequeue,EntityCollection(Of PropertybuyerEntity))
            Me._propertyCollectionViaPropertybuyer = CType(collectionsQueue.Dequeue,EntityCollection(Of PropertyEntity))
            Me._propertyleadCollectionViaLoanpacket = CType(collectionsQueue.Dequeue,EntityCollection(Of PropertyleadEntity))
        End Sub
        
        ''' <summary>Determines whether there are member entity collections ( 1:n related ) which have populated collections and which are save to use in a delete action</summary>
        ''' <returns>True if there are populated collections safe to use in a delete action, false otherwise.</returns>
        Protected Overrides Function HasPopulatedMemberEntityCollections() As Boolean
            ' Any non-Nothing collection counts, including one with zero items. A field becomes
            ' non-Nothing as soon as its property getter is read once, so merely reading a
            ' property can change this result to True.
            If (Not (Me._buyercriteria) Is Nothing) Then
                Return true
            End If
            If (Not (Me._loanpacket) Is Nothing) Then
                Return true
            End If
            If (Not (Me._propertybuyer) Is Nothing) Then
                Return true
            End If
            If (Not (Me._propertyCollectionViaPropertybuyer) Is Nothing) Then
                Return true
            End If
            If (Not (Me._propertyleadCollectionViaLoanpacket) Is Nothing) Then
                Return true
            End If
            Return MyBase.HasPopulatedMemberEntityCollections
        End Function
        
        ''' <summary>Creates the member entity collection 1:n related in a queue so it can be used in a fetch action. </summary>
        ''' <param name="collectionsQueue">The queue.</param>
        ''' <param name="requiredQueue">Queue which determines which collection to create. If a given dequeue action returns true, the collection should be created, otherwise the collection should be set to null.</param>
        Protected Overrides Sub CreateMemberEntityCollectionsQueue(ByVal collectionsQueue As Queue(Of SD.LLBLGen.Pro.ORMSupportClasses.IEntityCollection2), ByVal requiredQueue As Queue(Of Boolean))
            ' Base collections are created first. Then one Boolean is dequeued per collection in
            ' the fixed order Buyercriteria, Loanpacket, Propertybuyer,
            ' PropertyCollectionViaPropertybuyer, PropertyleadCollectionViaLoanpacket.
            ' requiredQueue must hold at least five entries beyond what the base consumes, because
            ' Queue.Dequeue throws InvalidOperationException when the queue is empty. A False
            ' still enqueues Nothing, so every later position stays in step.
            MyBase.CreateMemberEntityCollectionsQueue(collectionsQueue, requiredQueue)
            Dim toAdd As IEntityCollection2 = Nothing
            If requiredQueue.Dequeue() Then
                toAdd = New EntityCollection(Of BuyercriteriaEntity)(EntityFactoryCache2.GetEntityFactory(GetType(BuyercriteriaEntityFactory)))
            Else
                toAdd = Nothing
            End If
            collectionsQueue.Enqueue(toAdd)
            If requiredQueue.Dequeue() Then
                toAdd = New EntityCollection(Of LoanpacketEntity)(EntityFactoryCache2.GetEntityFactory(GetType(LoanpacketEntityFactory)))
            Else
                toAdd = Nothing
            End If
            collectionsQueue.Enqueue(toAdd)
            If requiredQueue.Dequeue() Then
                toAdd = New EntityCollection(Of PropertybuyerEntity)(EntityFactoryCache2.GetEntityFactory(GetType(PropertybuyerEntityFactory)))
            Else
                toAdd = Nothing
            End If
            collectionsQueue.Enqueue(toAdd)
            If requiredQueue.Dequeue() Then
                toAdd = New EntityCollection(Of PropertyEntity)(EntityFactoryCache2.GetEntityFactory(GetType(PropertyEntityFactory)))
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
        End Sub
        
        ''' <summary>Creates a new instance of the EntityFields class related to this entity</summary>
        ''' <returns>Returns the iTypeDefaultValue object containing the default values for the fields of this entity</returns>
        Protected Overrides Function CreateTypeDefaultValueProvider() As SD.LLBLGen.Pro.ORMSupportClasses.ITypeDefaultValue
            Return New TypeDefaultValue
        End Function
        
        ''' <summary>Gets a list of all entity collections stored as member variables in this entity. The name of the member variable is used as the key, the reference to the entitycollection the value in the dictionary.</summary>
        Public Overrides Function GetRelatedData() As System.Collections.Generic.Dictionary(Of String, Object)
            ' Dictionary.Add throws ArgumentException on a duplicate key, so these five names must
            ' not clash with keys the base has already added. The values are the raw fields, so an
            ' entry is Nothing when its collection was never created.
            Dim toReturn As Dictionary(Of String, Object) = MyBase.GetRelatedData
            toReturn.Add("Buyercriteria", Me._buyercriteria)
            toReturn.Add("Loanpacket", Me._loanpacket)
            toReturn.Add("Propertybuyer", Me._propertybuyer)
            toReturn.Add("PropertyCollectionViaPropertybuyer", Me._propertyCollectionViaPropertybuyer)
            toReturn.Add("PropertyleadCollectionViaLoanpacket", Me._propertyleadCollectionViaLoanpacket)
            Return toReturn
        End Function
        
        ''' <summary>Adds the internals to the context.</summary>
        Protected Overrides Sub AddInternalsToContext()
            ' Only collections that already exist are attached to the context. One created later
            ' by its getter is not touched here.
            If (Not (Me._buyercriteria) Is Nothing) Then
                Me._buyercriteria.ActiveContext = Me.ActiveContext
            End If
            If (Not (Me._loanpacket) Is Nothing) Then
                Me._loanpacket.ActiveContext = Me.ActiveContext
            End If
            If (Not (Me._propertybuyer) Is Nothing) Then
                Me._propertybuyer.ActiveContext = Me.ActiveContext
            End If
            If (Not (Me._propertyCollectionViaPropertybuyer) Is Nothing) Then
                Me._propertyCollectionViaPropertybuyer.ActiveContext = Me.ActiveContext
            End If
            If (Not (Me._propertyleadCollectionViaLoanpacket) Is Nothing) Then
                Me._propertyleadCollectionViaLoanpacket.ActiveContext = Me.ActiveContext
            End If
            MyBase.AddInternalsToContext
        End Sub
        
        ''' <summary>Initializes the class members</summary>
        Protected Overrides Sub InitClassMembers()
            ' Base members are reset first. The five fields then start as Nothing and are created
            ' lazily by their property getters.
            MyBase.InitClassMembers
            Me._buyercriteria = Nothing
            Me._loanpacket = Nothing
            Me._propertybuyer = Nothing
            Me._propertyCollectionViaPropertybuyer = Nothing
            Me._propertyleadCollectionViaLoanpacket = Nothing
        End Sub
        
        ''' <summary>Initializes the hashtables for the entity type and entity field custom properties.</summary>
        Private Shared Sub SetupCustomPropertyHashtables()
            ' This runs once per application domain, so all BuyerEntity instances share these
            ' dictionaries, and a change made through one is seen by every other.
            ' _customProperties is left empty.
            _customProperties = New Dictionary(Of String, String)
            _fieldsCustomProperties = New Dictionary(Of String, Dictionary(Of String, String))
            Dim fieldHashtable As Dictionary(Of String, String) = Nothing
            ' Each field gets its own new dictionary, because reusing one instance would make
            ' fields share custom properties. Field names must be unique: Dictionary.Add would
            ' throw ArgumentException here, failing the type initializer and leaving BuyerEntity
            ' unusable.
            fieldHashtable = New Dictionary(Of String, String)
            _fieldsCustomProperties.Add("Buyerid", fieldHashtable)
            fieldHashtable = New Dictionary(Of String, String)
            _fieldsCustomProperties.Add("Pricerange", fieldHashtable)
            fieldHashtable = New Dictionary(Of String, String)
            _fieldsCustomProperties.Add("Downpayment", fieldHashtable)
            fieldHashtable = New Dictionary(Of String, String)
            _fieldsCustomProperties.Add("Socialsecurity", fieldHashtable)
            fieldHashtable = New Dictionary(Of String, String)
            _fieldsCustomProperties.Add("Creditscore", fieldHashtable)
            fieldHashtable = New Dictionary(Of String, String)
            _fieldsCustomProperties.Add("Fundingtype", fieldHashtable)
            fieldHashtable = New Dictionary(Of String, String)
            _fieldsCustomProperties.Add("Monthlyincome", fieldHashtable)
            fieldHashtable = New Dictionary(Of String, String)
            _fieldsCustomProperties.Add("Monthlypayment", fieldHashtable)
            fieldHashtable = New Dictionary(Of String, String)
            _fieldsCustomProperties.Add("Incometype", fieldHashtable)
            fieldHashtable = New Dictionary(Of String, String)
            _fieldsCustomProperties.Add("Leadtype", fieldHashtable)
            fieldHashtable = New Dictionary(Of String, String)
            _fieldsCustomProperties.Add("Companyname", fieldHashtable)
            fieldHashtable = New Dictionary(Of String, String)
            _fieldsCustomProperties.Add("Mincashflow", fieldHashtable)
            fieldHashtable = New Dictionary(Of String, String)
            _fieldsCustomProperties.Add("Propertyamount", fieldHashtable)
            fieldHashtable = New Dictionary(Of String, String)
            _fieldsCustomProperties.Add("Moveindate", fieldHashtable)
            fieldHashtable = New Dictionary(Of String, String)
            _fieldsCustomProperties.Add("Worktype", fieldHashtable)
            fieldHashtable = New Dictionary(Of String, String)
            _fieldsCustomProperties.Add("Minimumprofit", fieldHashtable)
            fieldHashtable = New Dictionary(Of String, String)
            _fieldsCustomProperties.Add("Discriminator", fieldHashtable)
        End Sub
        
        ''' <summary>Initializes the class with empty data, as if it is a new Entity.</summary>
        ''' <param name="validator">The validator object for this BuyerEntity</param>
        ''' <param name="fields">Fields of this entity</param>
        Protected Overrides Sub InitClassEmpty(ByVal validator As SD.LLBLGen.Pro.ORMSupportClasses.IValidator, ByVal fields As SD.LLBLGen.Pro.ORMSupportClasses.IEntityFields2)
            MyBase.InitClassEmpty(validator, fields)
        End Sub
        
        ''' <summary>Gets the relations of this entity, with respect to TargetPerspective.Single</summary>
        Public Shared ReadOnly Property Relations() As AlneLio.RealEstate.Data.RelationClasses.BuyerRelations
            Get
                ' A new BuyerRelations is built on every read. Callers that use it several times
                ' can keep one instance.
                Return New AlneLio.RealEstate.Data.RelationClasses.BuyerRelations
            End Get
        End Property
        
        ''' <summary>Hashtable of custom properties. The key is the name of the custom property, the value the custom property itself.</summary>
        Public Shared ReadOnly Property CustomProperties() As Dictionary(Of String, String)
            Get
                Return _customProperties
            End Get
        End Property
        
        ''' <summary>Returns a prefetchpath element which contains the relations to walk to perform the a prefetch of the related entities of type 'Buyercriteria' for this entity.</summary>
        Public Shared ReadOnly Property PrefetchPathBuyercriteria() As SD.LLBLGen.Pro.ORMSupportClasses.IPrefetchPathElement2
            Get
                ' Every read builds a new element around a fresh, empty collection.
                Return New SD.LLBLGen.Pro.ORMSupportClasses.PrefetchPathElement2(New EntityCollection(Of BuyercriteriaEntity)(EntityFactoryCache2.GetEntityFactory(GetType(BuyercriteriaEntityFactory))), Relations.BuyercriteriaEntityUsingBuyer, CInt(AlneLio.RealEstate.Data.EntityType.BuyerEntity), CInt(AlneLio.RealEstate.Data.EntityType.BuyercriteriaEntity), 0, Nothing, Nothing, Nothing, Nothing, "Buyercriteria", SD.LLBLGen.Pro.ORMSupportClasses.RelationType.OneToMany)
            End Get
        End Property
        
        ''' <summary>Returns a prefetchpath element which contains the relations to walk to perform the a prefetch of the related entities of type 'Loanpacket' for this entity.</summary>
        Public Shared ReadOnly Property PrefetchPathLoanpacket() As SD.LLBLGen.Pro.ORMSupportClasses.IPrefetchPathElement2
            Get
                Return New SD.LLBLGen.Pro.ORMSupportClasses.PrefetchPathElement2(New EntityCollection(Of LoanpacketEntity)(EntityFactoryCache2.GetEntityFactory(GetType(LoanpacketEntityFactory))), Relations.LoanpacketEntityUsingBuyer, CInt(AlneLio.RealEstate.Data.EntityType.BuyerEntity), CInt(AlneLio.RealEstate.Data.EntityType.LoanpacketEntity), 0, Nothing, Nothing, Nothing, Nothing, "Loanpacket", SD.LLBLGen.Pro.ORMSupportClasses.RelationType.OneToMany)
            End Get
        End Property
        
        ''' <summary>Returns a prefetchpath element which contains the relations to walk to perform the a prefetch of the related entities of type 'Propertybuyer' for this entity.</summary>
        Public Shared ReadOnly Property PrefetchPathPropertybuyer() As SD.LLBLGen.Pro.ORMSupportClasses.IPrefetchPathElement2
            Get
                Return New SD.LLBLGen.Pro.ORMSupportClasses.PrefetchPathElement2(New EntityCollection(Of PropertybuyerEntity)(EntityFactoryCache2.GetEntityFactory(GetType(PropertybuyerEntityFactory))), Relations.PropertybuyerEntityUsingBuyer, CInt(AlneLio.RealEstate.Data.EntityType.BuyerEntity), CInt(AlneLio.RealEstate.Data.EntityType.PropertybuyerEntity), 0, Nothing, Nothing, Nothing, Nothing, "Propertybuyer", SD.LLBLGen.Pro.ORMSupportClasses.RelationType.OneToMany)
            End Get
        End Property
        
        ''' <summary>Returns a prefetchpath element which contains the relations to walk to perform the a prefetch of the related entities of type 'Property' which are related to this entity using a relation of type 'm:n'. Depending on the type of the m:n relation the behavior can be:<br/><br/>- If it uses a RelationEntity, it will assume the left targets the source entity, the right targets the RelationEntity<br/>- If it uses a RelationPredicateBucket, it will assume the RelationPredicateBucket is a construct which follows the path from source directly to the end target.<br/><br/>In both cases, you can provide an alias for the m:1/1:1 relations parsed along the relation collection.</summary>
        Public Shared ReadOnly Property PrefetchPathPropertyCollectionViaPropertybuyer() As SD.LLBLGen.Pro.ORMSupportClasses.IPrefetchPathElement2
            Get
                Dim linkEntityPath As IRelationCollection = New RelationCollection
                Dim targetEntityPath As IEntityRelation = Relations.PropertybuyerEntityUsingBuyer
                ' This alias must match the "Propertybuyer_" alias given to the link entity in
                ' linkEntityPath below.
                targetEntityPath.SetAliases(String.Empty, "Propertybuyer_")
                linkEntityPath.Add(Relations.PropertybuyerEntityUsingBuyer, "__BuyerEntity__", "Propertybuyer_", JoinHint.None)
                linkEntityPath.Add(PropertybuyerEntity.Relations.PropertyEntityUsingPropertyLead, "Propertybuyer_", String.Empty, JoinHint.None)
                Return New SD.LLBLGen.Pro.ORMSupportClasses.PrefetchPathElement2(New EntityCollection(Of PropertyEntity)(EntityFactoryCache2.GetEntityFactory(GetType(PropertyEntityFactory))), targetEntityPath, CInt(AlneLio.RealEstate.Data.EntityType.BuyerEntity), CInt(AlneLio.RealEstate.Data.EntityType.PropertyEntity), 0, Nothing, Nothing, linkEntityPath, Nothing, "PropertyCollectionViaPropertybuyer", SD.LLBLGen.Pro.ORMSupportClasses.RelationType.ManyToMany)
            End Get
        End Property
        
        ''' <summary>Returns a prefetchpath element which contains the relations to walk to perform the a prefetch of the related entities of type 'Propertylead' which are related to this entity using a relation of type 'm:n'. Depending on the type of the m:n relation the behavior can be:<br/><br/>- If it uses a RelationEntity, it will assume the left targets the source entity, the right targets the RelationEntity<br/>- If it uses a RelationPredicateBucket, it will assume the RelationPredicateBucket is a construct which follows the path from source directly to the end target.<br/><br/>In both cases, you can provide an alias for the m:1/1:1 relations parsed along the relation collection.</summary>
        Public Shared ReadOnly Property PrefetchPathPropertyleadCollectionViaLoanpacket() As SD.LLBLGen.Pro.ORMSupportClasses.IPrefetchPathElement2
            Get
                Dim linkEntityPath As IRelationCollection = New RelationCollection
                Dim targetEntityPath As IEntityRelation = Relations.LoanpacketEntityUsingBuyer
                ' This alias must match the "Loanpacket_" alias given to the link entity in
                ' linkEntityPath below.
                targetEntityPath.SetAliases(String.Empty, "Loanpacket_")
                linkEntityPath.Add(Relations.LoanpacketEntityUsingBuyer, "__BuyerEntity__", "Loanpacket_", JoinHint.None)
                linkEntityPath.Add(LoanpacketEntity.Relations.PropertyleadEntityUsingPropertylead, "Loanpacket_", String.Empty, JoinHint.None)
                Return New SD.LLBLGen.Pro.ORMSupportClasses.PrefetchPathElement2(New EntityCollection(Of PropertyleadEntity)(EntityFactoryCache2.GetEntityFactory(GetType(PropertyleadEntityFactory))), targetEntityPath, CInt(AlneLio.RealEstate.Data.EntityType.BuyerEntity), CInt(AlneLio.RealEstate.Data.EntityType.PropertyleadEntity), 0, Nothing, Nothing, linkEntityPath, Nothing, "PropertyleadCollectionViaLoanpacket", SD.LLBLGen.Pro.ORMSupportClasses.RelationType.ManyToMany)
            End Get
        End Property
        
        ''' <summary>Hashtable of custom properties for this Type of entity. The type of the entity is the most outer entity's type, so it knows itself.</summary>
        <XmlIgnoreAttribute(),  _
         Browsable(false)>  _
        Public Overrides ReadOnly Property CustomPropertiesOfType() As Dictionary(Of String, String)
            Get
                ' Returns the Buyer dictionaries rather than ContactEntity's. Code holding a
                ' ContactEntity reference to a Buyer instance still gets Buyer's custom
                ' properties.
                Return BuyerEntity.CustomProperties
            End Get
        End Property
        
        ''' <summary>Hashtable of hashtables which which store the custom properties (key 2nd level) per fieldname (key 1st level).</summary>
        Public Shared ReadOnly Property FieldsCustomProperties() As Dictionary(Of String, Dictionary(Of String, String))
            Get
                Return _fieldsCustomProperties
            End Get
        End Property
        
        ''' <summary>Hashtables of hashtables which store the custom properties (key 2nd level) per fieldname (key 1st level). This Type of entity is the most outer entity's type, so it knows itself.</summary>
        <Browsable(false),  _
         XmlIgnoreAttribute()>  _
        Public Overrides ReadOnly Property FieldsCustomPropertiesOfType() As Dictionary(Of String, Dictionary(Of String, String))
            Get
                ' Returns Buyer's per-field dictionaries for the same reason.
                Return BuyerEntity.FieldsCustomProperties
            End Get
        End Property
        
        ''' <summary>The Buyerid property of the Entity Buyer<br/><br/></summary>
        ''' <remarks>Mapped on column BUYER.BUYERID</remarks>
        Public Overridable Property Buyerid() As System.String
            Get
                ' Every GetRelationInfo bucket in this class filters on this value.
                Return CType(GetValue(BuyerFieldIndex.Buyerid, true),System.String)
            End Get
            Set
                SetValue(BuyerFieldIndex.Buyerid, value)
            End Set
        End Property
        
        ''' <summary>The Pricerange property of the Entity Buyer<br/><br/></summary>
        ''' <remarks>Mapped on column BUYER.PRICERANGE</remarks>
        Public Overridable Property Pricerange() As System.Decimal
            Get
                ' For Decimal, CType turns Nothing into 0. If GetValue yields Nothing, a NULL
                ' column therefore reads as 0; use TestCurrentFieldValueForNull to tell the two
                ' apart. The same holds for the other Decimal properties and for Discriminator as
                ' Int32.
                Return CType(GetValue(BuyerFieldIndex.Pricerange, true),System.Decimal)
            End Get
            Set
                SetValue(BuyerFieldIndex.Pricerange, value)
            End Set
        End Property
        
        ''' <summary>The Downpayment property of the Entity Buyer<br/><br/></summary>
        ''' <remarks>Mapped on column BUYER.DOWNPAYMENT</remarks>
        Public Overridable Property Downpayment() As System.Decimal
            Get
                Return CType(GetValue(BuyerFieldIndex.Downpayment, true),System.Decimal)
            End Get
            Set
                SetValue(BuyerFieldIndex.Downpayment, value)
            End Set
        End Property
        
        ''' <summary>The Socialsecurity property of the Entity Buyer<br/><br/></summary>
        ''' <remarks>Mapped on column BUYER.SOCIALSECURITY</remarks>
        Public Overridable Property Socialsecurity() As System.String
            Get
                Return CType(GetValue(BuyerFieldIndex.Socialsecurity, true),System.String)
            End Get
            Set
                SetValue(BuyerFieldIndex.Socialsecurity, value)
            End Set
        End Property
        
        ''' <summary>The Creditscore property of the Entity Buyer<br/><br/></summary>
        ''' <remarks>Mapped on column BUYER.CREDITSCORE</remarks>
        Public Overridable Property Creditscore() As System.String
            Get
                Return CType(GetValue(BuyerFieldIndex.Creditscore, true),System.String)
            End Get
            Set
                SetValue(BuyerFieldIndex.Creditscore, value)
            End Set
        End Property
        
        ''' <summary>The Fundingtype property of the Entity Buyer<br/><br/></summary>
        ''' <remarks>Mapped on column BUYER.FUNDINGTYPE</remarks>
        Public Overridable Property Fundingtype() As System.String
            Get
                Return CType(GetValue(BuyerFieldIndex.Fundingtype, true),System.String)
            End Get
            Set
                SetValue(BuyerFieldIndex.Fundingtype, value)
            End Set
        End Property
        
        ''' <summary>The Monthlyincome property of the Entity Buyer<br/><br/></summary>
        ''' <remarks>Mapped on column BUYER.MONTHLYINCOME</remarks>
        Public Overridable Property Monthlyincome() As System.Decimal
            Get
                Return CType(GetValue(BuyerFieldIndex.Monthlyincome, true),System.Decimal)
            End Get
            Set
                SetValue(BuyerFieldIndex.Monthlyincome, value)
            End Set
        End Property
        
        ''' <summary>The Monthlypayment property of the Entity Buyer<br/><br/></summary>
        ''' <remarks>Mapped on column BUYER.MONTHLYPAYMENT</remarks>
        Public Overridable Property Monthlypayment() As System.Decimal
            Get
                Return CType(GetValue(BuyerFieldIndex.Monthlypayment, true),System.Decimal)
            End Get
            Set
                SetValue(BuyerFieldIndex.Monthlypayment, value)
            End Set
        End Property
        
        ''' <summary>The Incometype property of the Entity Buyer<br/><br/></summary>
        ''' <remarks>Mapped on column BUYER.INCOMETYPE</remarks>
        Public Overridable Property Incometype() As System.String
            Get
                Return CType(GetValue(BuyerFieldIndex.Incometype, true),System.String)
            End Get
            Set
                SetValue(BuyerFieldIndex.Incometype, value)
            End Set
        End Property
        
        ''' <summary>The Leadtype property of the Entity Buyer<br/><br/></summary>
        ''' <remarks>Mapped on column BUYER.LEADTYPE</remarks>
        Public Overridable Property Leadtype() As System.String
            Get
                Return CType(GetValue(BuyerFieldIndex.Leadtype, true),System.String)
            End Get
            Set
                SetValue(BuyerFieldIndex.Leadtype, value)
            End Set
        End Property
        
        ''' <summary>The Companyname property of the Entity Buyer<br/><br/></summary>
        ''' <remarks>Mapped on column BUYER.COMPANYNAME</remarks>
        Public Overridable Property Companyname() As System.String
            Get
                Return CType(GetValue(BuyerFieldIndex.Companyname, true),System.String)
            End Get
            Set
                SetValue(BuyerFieldIndex.Companyname, value)
            End Set
        End Property
        
        ''' <summary>The Mincashflow property of the Entity Buyer<br/><br/></summary>
        ''' <remarks>Mapped on column BUYER.MINCASHFLOW</remarks>
        Public Overridable Property Mincashflow() As System.Decimal
            Get
                Return CType(GetValue(BuyerFieldIndex.Mincashflow, true),System.Decimal)
            End Get
            Set
                SetValue(BuyerFieldIndex.Mincashflow, value)
            End Set
        End Property
        
        ''' <summary>The Propertyamount property of the Entity Buyer<br/><br/></summary>
        ''' <remarks>Mapped on column BUYER.PROPERTYAMOUNT</remarks>
        Public Overridable Property Propertyamount() As System.Decimal
            Get
                Return CType(GetValue(BuyerFieldIndex.Propertyamount, true),System.Decimal)
            End Get
            Set
                SetValue(BuyerFieldIndex.Propertyamount, value)
            End Set
        End Property
        
        ''' <summary>The Moveindate property of the Entity Buyer<br/><br/></summary>
        ''' <remarks>Mapped on column BUYER.MOVEINDATE</remarks>
        Public Overridable Property Moveindate() As System.DateTime
            Get
                ' For DateTime, CType turns Nothing into DateTime.MinValue rather than leaving it
                ' empty.
                Return CType(GetValue(BuyerFieldIndex.Moveindate, true),System.DateTime)
            End Get
            Set
                SetValue(BuyerFieldIndex.Moveindate, value)
            End Set
        End Property
        
        ''' <summary>The Worktype property of the Entity Buyer<br/><br/></summary>
        ''' <remarks>Mapped on column BUYER.WORKTYPE</remarks>
        Public Overridable Property Worktype() As System.String
            Get
                Return CType(GetValue(BuyerFieldIndex.Worktype, true),System.String)
            End Get
            Set
                SetValue(BuyerFieldIndex.Worktype, value)
            End Set
        End Property
        
        ''' <summary>The Minimumprofit property of the Entity Buyer<br/><br/></summary>
        ''' <remarks>Mapped on column BUYER.MINIMUMPROFIT</remarks>
        Public Overridable Property Minimumprofit() As System.Decimal
            Get
                Return CType(GetValue(BuyerFieldIndex.Minimumprofit, true),System.Decimal)
            End Get
            Set
                SetValue(BuyerFieldIndex.Minimumprofit, value)
            End Set
        End Property
        
        ''' <summary>The Discriminator property of the Entity Buyer<br/><br/></summary>
        ''' <remarks>Mapped on column BUYER.DISCRIMINATOR</remarks>
        Public Overridable Property Discriminator() As System.Int32
            Get
                Return CType(GetValue(BuyerFieldIndex.Discriminator, true),System.Int32)
            End Get
            Set
                SetValue(BuyerFieldIndex.Discriminator, value)
            End Set
        End Property
        
        ''' <summary>Gets (or creates) the entity collection with the 1:n related entities of type 'BuyercriteriaEntity'</summary>
        <TypeContainedAttribute(GetType(BuyercriteriaEntity))>  _
        Public Overridable ReadOnly Property Buyercriteria() As EntityCollection(Of BuyercriteriaEntity)
            Get
                If (Me._buyercriteria Is Nothing) Then
                    ' Created on first read and tied to this entity with "Buyer_"; all three 1:n
                    ' getters pass the same string. Just reading this property is enough to make
                    ' HasPopulatedMemberEntityCollections return True.
                    Me._buyercriteria = New EntityCollection(Of BuyercriteriaEntity)(EntityFactoryCache2.GetEntityFactory(GetType(BuyercriteriaEntityFactory)))
                    Me._buyercriteria.SetContainingEntityInfo(Me, "Buyer_")
                End If
                Return Me._buyercriteria
            End Get
        End Property
        
        ''' <summary>Gets (or creates) the entity collection with the 1:n related entities of type 'LoanpacketEntity'</summary>
        <TypeContainedAttribute(GetType(LoanpacketEntity))>  _
        Public Overridable ReadOnly Property Loanpacket() As EntityCollection(Of LoanpacketEntity)
            Get
                If (Me._loanpacket Is Nothing) Then
                    Me._loanpacket = New EntityCollection(Of LoanpacketEntity)(EntityFactoryCache2.GetEntityFactory(GetType(LoanpacketEntityFactory)))
                    Me._loanpacket.SetContainingEntityInfo(Me, "Buyer_")
                End If
                Return Me._loanpacket
            End Get
        End Property
        
        ''' <summary>Gets (or creates) the entity collection with the 1:n related entities of type 'PropertybuyerEntity'</summary>
        <TypeContainedAttribute(GetType(PropertybuyerEntity))>  _
        Public Overridable ReadOnly Property Propertybuyer() As EntityCollection(Of PropertybuyerEntity)
            Get
                If (Me._propertybuyer Is Nothing) Then
                    Me._propertybuyer = New EntityCollection(Of PropertybuyerEntity)(EntityFactoryCache2.GetEntityFactory(GetType(PropertybuyerEntityFactory)))
                    Me._propertybuyer.SetContainingEntityInfo(Me, "Buyer_")
                End If
                Return Me._propertybuyer
            End Get
        End Property
        
        ''' <summary>Gets (or creates) the entity collection with the m:n related entities of type 'PropertyEntity' using the relation between the the entities 'Buyer' &amp; 'Property'.</summary>
        <TypeContainedAttribute(GetType(PropertyEntity))>  _
        Public Overridable ReadOnly Property PropertyCollectionViaPropertybuyer() As EntityCollection(Of PropertyEntity)
            Get
                If (Me._propertyCollectionViaPropertybuyer Is Nothing) Then
                    ' The m:n collection is read-only from the moment it is created and gets no
                    ' containing-entity info. In this class only SetRelatedEntityProperty lifts
                    ' the flag, and only for one Add at a time.
                    Me._propertyCollectionViaPropertybuyer = New EntityCollection(Of PropertyEntity)(EntityFactoryCache2.GetEntityFactory(GetType(PropertyEntityFactory)))
                    CType(Me._propertyCollectionViaPropertybuyer,CollectionCore(Of PropertyEntity)).IsReadOnly = true
                End If
                Return Me._propertyCollectionViaPropertybuyer
            End Get
        End Property
        
        ''' <summary>Gets (or creates) the entity collection with the m:n related entities of type 'PropertyleadEntity' using the relation between the the entities 'Buyer' &amp; 'Propertylead'.</summary>
        <TypeContainedAttribute(GetType(PropertyleadEntity))>  _
        Public Overridable ReadOnly Property PropertyleadCollectionViaLoanpacket() As EntityCollection(Of PropertyleadEntity)
            Get
                If (Me._propertyleadCollectionViaLoanpacket Is Nothing) Then
                    ' This is read-only from creation, the same as
                    ' PropertyCollectionViaPropertybuyer.
                    Me._propertyleadCollectionViaLoanpacket = New EntityCollection(Of PropertyleadEntity)(EntityFactoryCache2.GetEntityFactory(GetType(PropertyleadEntityFactory)))
                    CType(Me._propertyleadCollectionViaLoanpacket,CollectionCore(Of PropertyleadEntity)).IsReadOnly = true
                End If
                Return Me._propertyleadCollectionViaLoanpacket
            End Get
        End Property
        
        <Browsable(false),  _
         XmlIgnoreAttribute()>  _
        Protected Overrides ReadOnly Property LLBLGenProIsInHierarchyOfType() As SD.LLBLGen.Pro.ORMSupportClasses.InheritanceHierarchyType
            Get
                ' Together with LLBLGenProIsSubType returning True, this places BuyerEntity as a
                ' subtype in its inheritance hierarchy, in line with Inherits ContactEntity.
                Return SD.LLBLGen.Pro.ORMSupportClasses.InheritanceHierarchyType.TargetPerEntity
            End Get
        End Property
        
        <Browsable(false),  _
         XmlIgnoreAttribute()>  _
        Protected Overrides ReadOnly Property LLBLGenProIsSubType() As Boolean
            Get
                Return true
            End Get
        End Property
        
        <Browsable(false),  _
         XmlIgnoreAttribute()>  _
        Public Overrides ReadOnly Property LLBLGenProEntityTypeValue() As Integer
            Get
                Return 7
            End Get
        End Property
        
        ''' <summary>Models the potential relations this entity has as physical properties. Is used as helper class for the RelationPredicateBucket class, to make the code for predicate bucket construction easier.</summary>
        Public NotInheritable Class MemberNames
            ''' <summary>
            ''' These strings are member names for related data. Buyercriteria, Loanpacket,
            ''' Propertybuyer and the two m:n names must stay equal to the Case labels in
            ''' SetRelatedEntityProperty and the keys in GetRelatedData.
            ''' </summary>
            Public Shared ReadOnly Marketing_ As String = "Marketing_"
            Public Shared ReadOnly Buyercriteria As String = "Buyercriteria"
            Public Shared ReadOnly Buyeroffer As String = "Buyeroffer"
            Public Shared ReadOnly Calllog As String = "Calllog"
            Public Shared ReadOnly Contactlocations As String = "Contactlocations"
            Public Shared ReadOnly Contactreminder As String = "Contactreminder"
            Public Shared ReadOnly Employment As String = "Employment"
            Public Shared ReadOnly File As String = "File"
            Public Shared ReadOnly Letterrecipient As String = "Letterrecipient"
            Public Shared ReadOnly Loanpacket As String = "Loanpacket"
            Public Shared ReadOnly Note As String = "Note"
            Public Shared ReadOnly Propertybuyer As String = "Propertybuyer"
            Public Shared ReadOnly Repairbid As String = "Repairbid"
            Public Shared ReadOnly Residence As String = "Residence"
            Public Shared ReadOnly AreaCollectionViaContactlocations As String = "AreaCollectionViaContactlocations"
            Public Shared ReadOnly LetterscheduleCollectionViaLetterrecipient As String = "LetterscheduleCollectionViaLetterrecipient"
            Public Shared ReadOnly PropertyCollectionViaPropertybuyer As String = "PropertyCollectionViaPropertybuyer"
            Public Shared ReadOnly PropertyleadCollectionViaLoanpacket As String = "PropertyleadCollectionViaLoanpacket"
            Public Shared ReadOnly PropertyleadCollectionViaBuyeroffer As String = "PropertyleadCollectionViaBuyeroffer"
            Public Shared ReadOnly ReminderCollectionViaContactreminder As String = "ReminderCollectionViaContactreminder"
            Public Shared ReadOnly RepairCollectionViaRepairbid As String = "RepairCollectionViaRepairbid"
            ''' <summary>
            ''' The private constructor keeps this class from being instantiated; only its shared
            ''' fields are used.
            ''' </summary>
            Private Sub New()
            End Sub
        End Class
    End Class
End Namespace
