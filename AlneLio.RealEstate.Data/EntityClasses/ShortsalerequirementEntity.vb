Imports System.ComponentModel
Imports System.Runtime.Serialization
Imports AlneLio.RealEstate.Data.FactoryClasses
Imports AlneLio.RealEstate.Data.HelperClasses
Imports AlneLio.RealEstate.Data.RelationClasses
Imports SD.LLBLGen.Pro.ORMSupportClasses

Namespace EntityClasses
    
    <System.Serializable()> _
    Public Class ShortsalerequirementEntity 
            Inherits CommonEntityBase 
    
    
        #Region "Class Member Declarations"
        Private WithEvents _lender_ As LenderEntity
		Private WithEvents _document As DocumentEntity
        Private Shared _customProperties As Dictionary(Of String, String)
        Private Shared _fieldsCustomProperties As Dictionary(Of String, Dictionary(Of String, String))
    
        #End Region
        
        
        #Region "Statics"
        ''' <summary>CTor</summary>
        Shared Sub New() 
            ' The shared constructor runs once before the type is first used, so CustomProperties
            ' and FieldsCustomProperties are never Nothing when read.
            SetupCustomPropertyHashtables()
        End Sub
        
        #End Region
        
        
        #Region "Class Constants"
    
    
        #End Region
        
        
        #Region "Constructors"
            
        ''' <summary> CTor</summary>
        Public Sub New() 
            MyBase.New("ShortsalerequirementEntity")
    

            InitClassEmpty(Nothing, CreateFields())
        End Sub
        ''' <summary> CTor</summary>
        ''' <param name="fields">Fields object to set in the IEntity2 instance</param>
        Public Sub New(ByVal fields As IEntityFields2) 
            MyBase.New("ShortsalerequirementEntity")
            SetName("ShortsalerequirementEntity")

            InitClassEmpty(Nothing, fields)
        End Sub
    
        ''' <summary> CTor</summary>
        ''' <param name="validator">The custom validator object for this ShortsalerequirementEntity</param>
        Public Sub New(ByVal validator As IValidator) 
            MyBase.New("ShortsalerequirementEntity")

            InitClassEmpty(validator, CreateFields())

        End Sub

		''' <summary>Initializes a new instance of the <see cref="ShortsalerequirementEntity"/> class.</summary>
		''' <param name="shortsalerequirementid">PK value for Shortsalerequirement which data should be fetched into this Shortsalerequirement object</param>
		Public Sub New(ByVal shortsalerequirementid As System.String) 
			MyBase.New("ShortsalerequirementEntity")
			' InitClassEmpty already stores a generated GUID; the next line overwrites it with the
			' given key. The entity is still marked new, and no row is fetched here.
			InitClassEmpty(Nothing, CreateFields())
			' The key is assigned after InitClassEmpty because InitClassEmpty replaces the fields
			' object and would discard an earlier value.
			Me.Shortsalerequirementid = shortsalerequirementid
		End Sub

		''' <summary> CTor</summary>
		''' <param name="shortsalerequirementid">PK value for Shortsalerequirement which data should be fetched into this Shortsalerequirement object</param>
		''' <param name="validator">The custom validator object for this ShortsalerequirementEntity</param>
		Public Sub New(ByVal shortsalerequirementid As System.String, ByVal validator As IValidator) 
			MyBase.New("ShortsalerequirementEntity")
			InitClassEmpty(validator, CreateFields())
			Me.Shortsalerequirementid = shortsalerequirementid
		End Sub
    
        #End Region
        
        
        #Region "Deserialization Constructor"
    
        ''' <summary>Required for binary serialization support</summary>
        ''' <param name="info">The serialization info.</param>
        ''' <param name="context">The streaming context.</param>
        ''' <exception cref="System.Runtime.Serialization.SerializationException">Thrown when deserialization fails.</exception>
        <EditorBrowsable(EditorBrowsableState.Never)> _
        Protected Sub New(ByVal info As SerializationInfo, ByVal context As StreamingContext) 
            MyBase.New(info, context)

            ' With Fast optimization the related lender and document are not read back. Both sides
            ' must use the same setting, because GetObjectData writes these entries only under the
            ' same condition.
            if(SerializationHelper.Optimization <> SerializationOptimization.Fast) then
                ' The related entities are read straight into the fields rather than through the
                ' properties, so the sync logic is not run. The AfterSave handlers below are
                ' attached by hand instead.
                _lender_ = CType(info.GetValue("_lender_", GetType(LenderEntity)), LenderEntity)
                if(Not _lender_ Is Nothing) Then
                    AddHandler _lender_.AfterSave, AddressOf OnEntityAfterSave
                End If
                _document = CType(info.GetValue("_document", GetType(DocumentEntity)), DocumentEntity)
                if(Not _document Is Nothing) Then
                    AddHandler _document.AfterSave, AddressOf OnEntityAfterSave
                End If

                ' Runs only after both related members are restored, so the fixup sees the
                ' complete graph.
                Me.FixupDeserialization(FieldInfoProviderSingleton.GetInstance())
            End if
        End Sub
    
        #End Region
        
        
        #Region "Private Methods"
        ''' <summary>
        ''' Runs when a foreign key field is written directly. Only a change to Lender detaches the
        ''' in-memory lender object. That call passes False for resetFKFields so the value just
        ''' written stays in place.
        ''' </summary>
        Protected Overrides Sub PerformDesyncSetupFKFieldChange(ByVal fieldIndex As Integer)
            Dim relatedEntityField As ShortsalerequirementFieldIndex = DirectCast(fieldIndex, ShortsalerequirementFieldIndex)
    		Select Case relatedEntityField
		        Case ShortsalerequirementFieldIndex.Lender
					DesetupSyncLender_(true, false)
			    Case Else
    				MyBase.PerformDesyncSetupFKFieldChange(fieldIndex)
		    End Select		
        End Sub
    
        #End Region

    
        #Region "Property Set Related Entity Methods"

		<System.ComponentModel.EditorBrowsable(System.ComponentModel.EditorBrowsableState.Never)> _
		Public Overrides Sub SetRelatedEntityProperty(ByVal propertyName As String, ByVal entity As IEntity2)		
			Select Case propertyName
				Case "Lender_"
					Me.Lender_ = CType(entity, LenderEntity)
				Case "Document"
					Me.Document = CType(entity, DocumentEntity)
			End Select		
        End Sub

		''' <summary>Gets whether the relation with the given name is a one-way relation.</summary>
		''' <param name="propertyName">Name of the related entity property</param>
		<System.ComponentModel.EditorBrowsable(System.ComponentModel.EditorBrowsableState.Never)> _
		Protected Overrides Function CheckOneWayRelations(ByVal propertyName As String) As Boolean
			' No one-way relations are declared here, so the result always comes from the base
			' class.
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
		<System.ComponentModel.EditorBrowsable(System.ComponentModel.EditorBrowsableState.Never)> _
		Public Overrides Sub SetRelatedEntity(ByVal relatedEntity As IEntity2, ByVal fieldName As String)
			Select Case fieldName
				Case "Lender_"
					SetupSyncLender_(relatedEntity)
					OnRelatedEntitySet(relatedEntity, fieldName)
				Case "Document"
					SetupSyncDocument(relatedEntity)
					OnRelatedEntitySet(relatedEntity, fieldName)
			End Select
		End Sub

		''' <summary>Unsets the internal parameter related to the fieldname passed to the instance relatedEntity.</summary>
		''' <param name="relatedEntity">Instance to unset as the related entity of type entityType</param>
		''' <param name="fieldName">Name of field mapped onto the relation which resolves in the instance relatedEntity</param>
		''' <param name="signalRelatedEntityManyToOne">if set to true it will notify the manytoone side, if applicable.</param>
		<System.ComponentModel.EditorBrowsable(System.ComponentModel.EditorBrowsableState.Never)> _
		Public Overrides Sub UnsetRelatedEntity(ByVal relatedEntity As IEntity2, ByVal fieldName As String, ByVal signalRelatedEntityManyToOne As Boolean)
			Select Case fieldName
				Case "Lender_"
					' The request comes from the related side, so the related entity is not
					' signalled again. The Lender field is cleared. The
					' signalRelatedEntityManyToOne argument is not used.
					DesetupSyncLender_(False, True)
					OnRelatedEntityUnset(relatedEntity, fieldName)
				Case "Document"
					DesetupSyncDocument(False, True)
					OnRelatedEntityUnset(relatedEntity, fieldName)
			End Select
		End Sub

        ''' <summary>
        ''' Agreggates all the related entities which depend on the actual entity. These entities will be saved after this entity gets saved, if they are also dirty and the relation setup of this entity and a related entity is marked cascading.
        ''' </summary>
        ''' <returns>A list of IEntity2 objects which are all depending on the actual entity. </returns>
        Public Overrides Function GetDependingRelatedEntities() As List(Of IEntity2)
            ' The document is saved after this entity, because the document's key is this entity's
            ' key and the row must exist first.
            Dim toReturn As New List(Of IEntity2)()
            If Not Me._document Is Nothing Then
                toReturn.Add(Me._document)
            End If

            Return toReturn
        End Function

    
        ''' <summary>
        ''' Agreggates all the related entities which the actual entity depends on. These entities will be saved before this entity gets saved, if they are also dirty and the relation setup of this entity and a related entity is marked cascading.
        ''' </summary>
        ''' <returns>A list of IEntity2 objects which the actual entity depends on. </returns>
        Public Overrides Function GetDependentRelatedEntities() As List(Of IEntity2)
            ' The lender is saved before this entity, because this row holds the lender's key in
            ' its Lender field.
            Dim toReturn As New List(Of IEntity2)()
            If Not Me._lender_ Is Nothing Then
                toReturn.Add(Me._lender_)
            End If

            Return toReturn
        End Function
    
		''' <summary>
		''' Agreggates all the related collections which have matching entities with this entity instance by means of a RelationPredicateBucket instance containing predicates
		''' which hold the current field values of this entity as the comparison values for the predicates. Only 1:n related collections are returned.
		''' </summary>
		''' <returns>A list of IEntityCollection objects which are all related with this entity instance. Hence, these are 'member' collections, collections which are
		''' related to this entity.</returns>
        Public Overrides Function GetMemberEntityCollections() As List(Of IEntityCollection2)
            ' This entity has no 1:n member collections, so the list is always empty.
            Dim toReturn As New List(Of IEntityCollection2)()
  
            Return toReturn
        End Function
    
        #End Region
        
        
        #Region "ISerializable Members"
        
        ''' <summary>Required for binary serialization support</summary>
        ''' <param name="info">The serialization info.</param>
        ''' <param name="context">The streaming context.</param>
        ''' <exception cref="System.Runtime.Serialization.SerializationException">Thrown when serialization fails.</exception>
        Public Overrides Sub GetObjectData(ByVal info As SerializationInfo, ByVal context As StreamingContext)
            
        
            ' Mirrors the deserialization constructor: the entry names "_lender_" and "_document"
            ' must match on both sides.
            if(SerializationHelper.Optimization <> SerializationOptimization.Fast) then

                Dim toSerialize As IEntity2
                Dim collectionToSerialize As IEntityCollection2 = Nothing
                toSerialize = Nothing
                toSerialize = Nothing
                ' An entity marked for deletion serializes Nothing for its related entities, so
                ' they are not carried along with a row that is being removed.
                If(Not Me.MarkedForDeletion)Then
                    toSerialize = _lender_
                End If
                info.AddValue("_lender_", toSerialize)
                toSerialize = Nothing
                If(Not Me.MarkedForDeletion)Then
                    toSerialize = _document
                End If
                info.AddValue("_document", toSerialize)
            End If

            ' The base data is written after the related members. The deserialization constructor
            ' reads the base first through MyBase.New; named entries make the order irrelevant.
            MyBase.GetObjectData(info, context)
        End Sub
            
        #End Region
        
        
        #Region "IsDirty, TestOriginalFieldValueForNull and TestCurrentFieldValueForNull Methods"
    
        ''' <summary>
        ''' Determines whether the original value of the field with the passed in index is null.
        ''' </summary>
        ''' <param name="fieldIndex">Index of the field to test if that field's original value is NULL</param>
        ''' <returns>True if the field's original value is null, false otherwise.</returns>
        Public Function TestOriginalFieldValueForNull(ByVal fieldIndex As ShortsalerequirementFieldIndex) As Boolean
            Return Me.Fields(CInt(fieldIndex)).IsNull
        End Function
        
        ''' <summary>
        ''' Determines whether the current value of the field with the passed in index is null.
        ''' </summary>
        ''' <param name="fieldIndex">Index of the field to test if that field's current value is NULL</param>
        ''' <returns>True if the field's current value is null, false otherwise.</returns>
        Public Function TestCurrentFieldValueForNull(ByVal fieldIndex As ShortsalerequirementFieldIndex) As Boolean
            ' Tests the current value, which may differ from the value loaded from the database;
            ' see TestOriginalFieldValueForNull for the other case.
            Return Me.CheckIfCurrentFieldValueIsNull(CInt(fieldIndex))
        End Function

        #End Region
        
        
        #Region "Relation selector methods"

		''' <summary>Retrieves all related entities having a relation to this entity.</summary>
		''' <returns>All related entities.</returns>
		<System.Diagnostics.CodeAnalysis.SuppressMessage("Microsoft.Performance", "CA1820:TestForEmptyStringsUsingStringLength")> _
		Public Overrides Function GetAllRelations() As List(Of IEntityRelation)
			Return New ShortsalerequirementRelations().GetAllRelations()
		End Function
	
 
		''' <summary> Returns the relationinfo based on a relation of type m:1 to target a Lender</summary>
		Public Overridable Function GetRelationInfoLender_() As IRelationPredicateBucket
			Dim bucket As IRelationPredicateBucket = new RelationPredicateBucket()
			' Matches the lender by the current value of the Lender field, not by the linked
			' _lender_ object. The two can differ until a save or a resync.
			bucket.PredicateExpression.Add(New FieldCompareValuePredicate(LenderFields.Lenderid, Nothing, ComparisonOperator.Equal, Me.Lender))
			return bucket
		End Function

		''' <summary> Returns the relationinfo based on a relation of type 1:1 to target a Document</summary>
		Public Overridable Function GetRelationInfoDocument() As IRelationPredicateBucket
			Dim bucket As IRelationPredicateBucket = new RelationPredicateBucket()
			' This 1:1 relation is keyed on this entity's own primary key: a document belongs to
			' this requirement when its Documentid equals Shortsalerequirementid. Changing
			' Shortsalerequirementid therefore moves which document is found.
			bucket.PredicateExpression.Add(New FieldCompareValuePredicate(DocumentFields.Documentid, Nothing, ComparisonOperator.Equal, Me.Shortsalerequirementid))
			return bucket
		End Function
	
        #End Region
        
        
        #Region "Custom Property Hashtable Setup"
    
        ''' <summary> Initializes the hashtables for the entity type and entity field custom properties. </summary>
        Private Shared Sub SetupCustomPropertyHashtables() 
            ' Entity-level custom properties are left empty.
            _customProperties = New Dictionary(Of String, String)()
            _fieldsCustomProperties = New Dictionary(Of String, Dictionary(Of String, String))()

            Dim fieldHashtable As Dictionary(Of String, String) = Nothing
        
            fieldHashtable = New Dictionary(Of String, String)()
            ' Every field gets its own empty dictionary. The keys must match the property names
            ' exactly, and Dictionary.Add throws if a name is added twice.
            _fieldsCustomProperties.Add("Requirementname", fieldHashtable)
            fieldHashtable = New Dictionary(Of String, String)()
            _fieldsCustomProperties.Add("Description", fieldHashtable)
            fieldHashtable = New Dictionary(Of String, String)()
            _fieldsCustomProperties.Add("Shortsalerequirementid", fieldHashtable)
            fieldHashtable = New Dictionary(Of String, String)()
            _fieldsCustomProperties.Add("Lender", fieldHashtable)
            fieldHashtable = New Dictionary(Of String, String)()
            _fieldsCustomProperties.Add("Filelocation", fieldHashtable)
            fieldHashtable = New Dictionary(Of String, String)()
            _fieldsCustomProperties.Add("Createtimestamp", fieldHashtable)
            fieldHashtable = New Dictionary(Of String, String)()
            _fieldsCustomProperties.Add("Updatetimestamp", fieldHashtable)
            fieldHashtable = New Dictionary(Of String, String)()
            _fieldsCustomProperties.Add("Updateuser", fieldHashtable)
            fieldHashtable = New Dictionary(Of String, String)()
            _fieldsCustomProperties.Add("Createuser", fieldHashtable)
        End Sub
    
        #End Region
        
        
        #Region "Table Relations Desync logic"
        ''' <summary>
        ''' If the current FK fields are referencing a related entity of this entity, it will unset that relation, so FK fields will be set to null for those fields
        ''' and the relation will be broken. If enforceCascadeDeleteFromPKSide is set, the unset logic will delete the related entity as well.
        ''' </summary>
        ''' <param name="signalRelatedEntity">If set to true, it will call SignalRelatedEntity on the related entity, otherwise it will call SignalRelatedEntityManyToOne</param>
        ''' <param name="resetFKFields">if set to true it will also reset the FK fields pointing to the related entity.</param>
        Private Sub DesetupSyncLender_(ByVal signalRelatedEntity As Boolean, ByVal resetFKFields As Boolean)
            ' The Lender link is carried by the Lender field, so resetFKFields is passed through.
            ' When it is True, detaching the lender object also clears that foreign key field.
            Me.PerformDesetupSyncRelatedEntity(Me._lender_, New System.ComponentModel.PropertyChangedEventHandler(AddressOf OnLender_PropertyChanged), "Lender_", Relations.LenderEntityUsingLender, True, signalRelatedEntity, "Shortsalerequirement", resetFKFields, New Integer() { CInt(ShortsalerequirementFieldIndex.Lender) })
            Me._lender_ = Nothing
        End Sub

		''' <summary>setups the sync logic for member _lender_ </summary>
		Private Sub SetupSyncLender_(ByVal relatedEntity As IEntity2)
            ' Any previously linked lender is detached first, signalling it and clearing the
            ' Lender field, before the new one is stored. Passing the same lender again leaves
            ' the link as it is.
            If Not Me._lender_ Is relatedEntity Then
            DesetupSyncLender_(true, True)
            Me._lender_ = CType(relatedEntity, LenderEntity)

			Me.PerformSetupSyncRelatedEntity( _lender_, new System.ComponentModel.PropertyChangedEventHandler(AddressOf OnLender_PropertyChanged), "Lender_", Relations.LenderEntityUsingLender, True, New String() {})
            End If
		End Sub

		''' <summary>Handles property changed events of _lender_</summary>
        ''' <param name="sender">The sender of the event</param>
        ''' <param name="e">The property changed event arguments</param>
        Private Sub OnLender_PropertyChanged(ByVal sender As Object, ByVal e As System.ComponentModel.PropertyChangedEventArgs)
			' Lender property changes require no local action; the handler exists so setup and
			' teardown can attach and detach the same delegate.
			Select Case e.PropertyName			
				Case Else
					' no action required
			End Select
		End Sub
    
        #End Region
        
        
        #Region "Table Relations Desync logic"
        ''' <summary>
        ''' If the current FK fields are referencing a related entity of this entity, it will unset that relation, so FK fields will be set to null for those fields
        ''' and the relation will be broken. If enforceCascadeDeleteFromPKSide is set, the unset logic will delete the related entity as well.
        ''' </summary>
        ''' <param name="signalRelatedEntity">If set to true, it will call SignalRelatedEntity on the related entity, otherwise it will call SignalRelatedEntityManyToOne</param>
        ''' <param name="resetFKFields">if set to true it will also reset the FK fields pointing to the related entity.</param>
        Private Sub DesetupSyncDocument(ByVal signalRelatedEntity As Boolean, ByVal resetFKFields As Boolean)
            ' The Document link is carried by this entity's primary key, so resetFKFields is
            ' always passed as False here whatever the caller asks. Unlinking a document never
            ' clears Shortsalerequirementid.
            Me.PerformDesetupSyncRelatedEntity(Me._document, New System.ComponentModel.PropertyChangedEventHandler(AddressOf OnDocumentPropertyChanged), "Document", Relations.DocumentEntityUsingDocumentid, False, signalRelatedEntity, "Shortsalerequirement", False, New Integer() { CInt(ShortsalerequirementFieldIndex.Shortsalerequirementid) })
            Me._document = Nothing
        End Sub

		''' <summary>setups the sync logic for member _document </summary>
		Private Sub SetupSyncDocument(ByVal relatedEntity As IEntity2)
            ' Detaches any current document before storing the new one. Because of the fixed False
            ' above, the key is not cleared by this step.
            If Not Me._document Is relatedEntity Then
            DesetupSyncDocument(true, True)
            Me._document = CType(relatedEntity, DocumentEntity)

			Me.PerformSetupSyncRelatedEntity( _document, new System.ComponentModel.PropertyChangedEventHandler(AddressOf OnDocumentPropertyChanged), "Document", Relations.DocumentEntityUsingDocumentid, False, New String() {})
            End If
		End Sub

		''' <summary>Handles property changed events of _document</summary>
        ''' <param name="sender">The sender of the event</param>
        ''' <param name="e">The property changed event arguments</param>
        Private Sub OnDocumentPropertyChanged(ByVal sender As Object, ByVal e As System.ComponentModel.PropertyChangedEventArgs)
			Select Case e.PropertyName			
				Case Else
					' no action required
			End Select
		End Sub
    
        #End Region
        
        
        #Region "Create a DAO instance"
        Protected Overrides Function CreateEntityFactory() As IEntityFactory2
            ' The factory comes from a shared cache, so all instances use the same factory object.
            Return EntityFactoryCache2.GetEntityFactory(GetType(ShortsalerequirementEntityFactory))
        End Function
    
        #End Region
        
        
        #Region "Create fields information for the entity"
        ''' <summary>
        ''' Creates the entity fields object for this entity.
        ''' </summary>
        ''' <returns>Fully initialized entity fields collection</returns>
        Protected Overridable Function CreateFields() As IEntityFields2
            Return EntityFieldsFactory.CreateEntityFieldsObject(EntityType.ShortsalerequirementEntity)
        End Function
    
        #End Region
        
        
        #Region "Entity Collections creation"
        
        ''' <summary>
        ''' Adds the member collections to the collections queue.
        ''' </summary>
        ''' <param name="collectionsQueue">The collections queue.</param>
        Protected Overrides Sub AddToMemberEntityCollectionsQueue(ByVal collectionsQueue As Queue(Of IEntityCollection2))
        
            MyBase.AddToMemberEntityCollectionsQueue(collectionsQueue)
        End Sub
        ''' <summary>
        ''' Gets the member collections queue from the collections queue.
        ''' </summary>
        ''' <param name="collectionsQueue">The collections queue.</param>
        Protected Overrides Sub GetFromMemberEntityCollectionsQueue(ByVal collectionsQueue As Queue(Of IEntityCollection2))
        
            MyBase.GetFromMemberEntityCollectionsQueue(collectionsQueue)
        End Sub
        ''' <summary>
        ''' Determines whether this entity has member collections with associated entities in the database, using the active transaction
        ''' if an active transaction is running. This method will execute one or more queries. It is called from IsDirty.
        ''' </summary>
        ''' <returns>true if one of the member collections has one or more entities in the database related to this instance</returns>
        Protected Overrides Function HasPopulatedMemberEntityCollections() As Boolean
            return MyBase.HasPopulatedMemberEntityCollections()
        End Function
        ''' <summary>
        ''' Determines which collections are actually required inside the collections queue. Will create the collections using the
        ''' EntityFactory of the actual entity and add these collections to the queue if required.
        ''' </summary>
        ''' <param name="collectionsQueue">The collections queue.</param>
        ''' <param name="requiredQueue">The required queue.</param>
        Protected Overrides Sub CreateMemberEntityCollectionsQueue(ByVal collectionsQueue As Queue(Of IEntityCollection2), ByVal requiredQueue As Queue(Of Boolean))
            MyBase.CreateMemberEntityCollectionsQueue(collectionsQueue, requiredQueue)
            Dim collectionToAdd As IEntityCollection2 = Nothing
        End Sub
        #End Region
        
        
        #Region "Default value provider creation"
        ''' <summary>
        ''' Creates the provider which supplies the default values of the field types.
        ''' </summary>
        ''' <returns>
        ''' A new TypeDefaultValue instance
        ''' </returns>
        Protected Overrides Function CreateTypeDefaultValueProvider() As ITypeDefaultValue
            Return new TypeDefaultValue()
        End Function
        
        #End Region
        
        
        #Region "Get Multiple and Related entity collections from the entity"
		''' <summary> Retrieve a dictionary with related data of this instance. If requested type is included in the graph, the instance will be returned in the dictionary.</summary>
		Public Overrides Function GetRelatedData() As Dictionary(Of String, Object)
			Dim toReturn As Dictionary(Of String, Object) = new Dictionary(Of String, Object)()
			' Unlinked relations appear with a value of Nothing, so both keys are always present.
			toReturn.Add("Lender_", _lender_)
			toReturn.Add("Document", _document)
			return toReturn
		End Function

		#End Region
  
        #Region "Included code"

        #End Region
        
        
        #Region "Custom Methods"

            protected Overrides Sub AddInternalsToContext()
				' Propagates the active context to already-loaded related entities so they share
				' it with this entity. Unlinked relations are skipped.
				If _lender_ IsNot Nothing Then
					_lender_.ActiveContext = MyBase.ActiveContext
				End If
				If _document IsNot Nothing Then
					_document.ActiveContext = MyBase.ActiveContext
				End If

            End Sub
    
        #End Region
        
        
        #Region "Custom Property Hashtable Getters"
		''' <summary>The custom properties for this entity type.</summary>
		Public Shared ReadOnly Property CustomProperties() As Dictionary(Of String, String)
			Get
				Return _customProperties
			End Get
		End Property

		''' <summary>Contains custom properties, which are properties not mapped on fields but on the entity itself</summary>
		<System.ComponentModel.Browsable(False), System.Xml.Serialization.XmlIgnoreAttribute()> _
		Public Overrides ReadOnly Property CustomPropertiesOfType() as Dictionary(Of String, String)
            Get
                return ShortsalerequirementEntity.CustomProperties
            End Get
        End Property

		''' <summary>The custom properties for the fields of this entity type.</summary>
		Public Shared ReadOnly Property FieldsCustomProperties() As Dictionary(Of String, Dictionary(Of String, String))
			Get
				Return _fieldsCustomProperties
			End Get
		End Property

		''' <summary>Contains custom properties for fields, which are fields which have customproperties set in the DB and added to the code in the form of a dictionary per field.</summary>
		<System.Xml.Serialization.XmlIgnoreAttribute(), System.ComponentModel.Browsable(False)> _
		Public Overrides ReadOnly Property FieldsCustomPropertiesOfType() as Dictionary(Of String, Dictionary(Of String, String))
			Get
				return ShortsalerequirementEntity.FieldsCustomProperties
			End Get
        End Property

        #End Region
        
        
        #Region "Custom Private Methods"
        ''' <summary>
        ''' Initializes the collections and members of the entity which haven't been initialized yet. This method is called
        ''' from InitClassEmpty
        ''' </summary>
        Protected Overridable Sub InitClassMembers() 
        
            _lender_ = Nothing
			_document = Nothing


			' Runs after the related members are reset, so injected members are not overwritten
			' here.
			PerformDependencyInjection() 

			OnInitClassMembersComplete() 
        End Sub
    
        
        ''' <summary>
        ''' Initializes the entity as a new instance.
        ''' </summary>
        ''' <param name="fields">Fields object to set in the IEntity2 instance</param>
        ''' <param name="validator">The validator.</param>
        Protected Overridable Sub InitClassEmpty(ByVal validator As IValidator, ByVal fields As IEntityFields2) 
            OnInitializing() 
            ' Fields must be assigned before InitClassMembers and before the key and timestamp
            ' setters run, because those setters write into this fields object.
            Me.Fields = fields
            Me.IsNew = True
            Me.Validator = validator

            InitClassMembers()

            ' Only a fields object still in the New state gets a fresh key and creation time. A
            ' fields object passed in with another state keeps the values it already holds.
            If Me.Fields.State = EntityState.New Then
                ' The key is a string GUID in the default format: 32 hex digits and 4 hyphens, 36
                ' characters in all. The Document relation reuses this same value as the
                ' document's key, so it must be set before a document is linked.
                Shortsalerequirementid = System.Guid.NewGuid().ToString()
                ' Date.Now is local machine time, not UTC. Updatetimestamp is never set here and
                ' stays unset until assigned.
                Createtimestamp = Date.Now
            End If

            OnInitialized()
        End Sub
        
        #End Region
        
        
        #Region "Class Property Declarations"

		''' <summary>The relations object holding all relations of this entity with other entity classes.</summary>
		Public Shared ReadOnly Property Relations() As ShortsalerequirementRelations
			Get
				' Returns a new relations object on every call, so the returned instance carries
				' no shared state between callers.
				Return New ShortsalerequirementRelations()
			End Get
		End Property

		''' <summary>Creates a new PrefetchPathElement2 object which contains all the information to prefetch the related entities of type 'Lender' for this entity.</summary>
		Public Shared ReadOnly Property PrefetchPathLender_() As IPrefetchPathElement2
			Get
				' The 87 matches LLBLGenProEntityTypeValue of this entity. Each call builds a new
				' element and a new empty collection.
				Return New PrefetchPathElement2(New EntityCollection(EntityFactoryCache2.GetEntityFactory(GetType(LenderEntityFactory))), _
					Relations.LenderEntityUsingLender, 87, 34, 0, Nothing, Nothing, Nothing, Nothing, "Lender_", RelationType.ManyToOne)
			End Get
		End Property

		''' <summary>Creates a new PrefetchPathElement2 object which contains all the information to prefetch the related entities of type 'Document' for this entity.</summary>
		Public Shared ReadOnly Property PrefetchPathDocument() As IPrefetchPathElement2
			Get
				Return New PrefetchPathElement2(New EntityCollection(EntityFactoryCache2.GetEntityFactory(GetType(DocumentEntityFactory))), _
					Relations.DocumentEntityUsingDocumentid, 87, 22, 0, Nothing, Nothing, Nothing, Nothing, "Document", RelationType.OneToOne)
			End Get
		End Property

		''' <summary>The Requirementname property of the Entity Shortsalerequirement</summary>
		Public Overridable Property Requirementname() As System.String
			Get
				' The hard-coded indexes 0 to 8 must stay in step with the field order produced by
				' CreateFields and with ShortsalerequirementFieldIndex.
				Return CType(GetValue(0, True), System.String)
			End Get
			Set(ByVal value As System.String)
				SetValue(0, value)
			End Set
		End Property

		''' <summary>The Description property of the Entity Shortsalerequirement</summary>
		Public Overridable Property Description() As System.String
			Get
				Return CType(GetValue(1, True), System.String)
			End Get
			Set(ByVal value As System.String)
				SetValue(1, value)
			End Set
		End Property

		''' <summary>The Shortsalerequirementid property of the Entity Shortsalerequirement</summary>
		Public Overridable Property Shortsalerequirementid() As System.String
			Get
				Return CType(GetValue(2, True), System.String)
			End Get
			Set(ByVal value As System.String)
				SetValue(2, value)
			End Set
		End Property

		''' <summary>The Lender property of the Entity Shortsalerequirement</summary>
		Public Overridable Property Lender() As System.String
			Get
				Return CType(GetValue(3, True), System.String)
			End Get
			Set(ByVal value As System.String)
				SetValue(3, value)
			End Set
		End Property

		''' <summary>The Filelocation property of the Entity Shortsalerequirement</summary>
		Public Overridable Property Filelocation() As System.String
			Get
				Return CType(GetValue(4, True), System.String)
			End Get
			Set(ByVal value As System.String)
				SetValue(4, value)
			End Set
		End Property

		''' <summary>The Createtimestamp property of the Entity Shortsalerequirement</summary>
		Public Overridable Property Createtimestamp() As System.DateTime
			Get
				' DateTime cannot hold Nothing, so a null column does not come back as Nothing.
				' Use TestCurrentFieldValueForNull to tell a null apart from a real date.
				Return CType(GetValue(5, True), System.DateTime)
			End Get
			Set(ByVal value As System.DateTime)
				SetValue(5, value)
			End Set
		End Property

		''' <summary>The Updatetimestamp property of the Entity Shortsalerequirement</summary>
		Public Overridable Property Updatetimestamp() As System.DateTime
			Get
				' Stays unset on a new entity, because only Createtimestamp is filled in at
				' construction.
				Return CType(GetValue(6, True), System.DateTime)
			End Get
			Set(ByVal value As System.DateTime)
				SetValue(6, value)
			End Set
		End Property

		''' <summary>The Updateuser property of the Entity Shortsalerequirement</summary>
		Public Overridable Property Updateuser() As System.String
			Get
				Return CType(GetValue(7, True), System.String)
			End Get
			Set(ByVal value As System.String)
				SetValue(7, value)
			End Set
		End Property

		''' <summary>The Createuser property of the Entity Shortsalerequirement</summary>
		Public Overridable Property Createuser() As System.String
			Get
				Return CType(GetValue(8, True), System.String)
			End Get
			Set(ByVal value As System.String)
				SetValue(8, value)
			End Set
		End Property

        #End Region
        
        
        #Region "Entity relation properties"
		
		''' <summary> The _relationInfoLender_ relation to the type LenderEntity is m:1 so a single entity is expected. Testing this property is faster than testing RelatedEntityData</summary>
		<System.ComponentModel.Browsable(false)> _
		Public Overridable Property Lender_() As LenderEntity
			Get
				Return _lender_
			End Get
			Set( value As LenderEntity )
				' While deserializing, the link is wired locally without calling into the lender,
				' whose state may still be partly restored.
				If me.IsDeserializing Then
					SetupSyncLender_(value)
				Else
					' Assigning Nothing when no lender is linked does nothing.
					If value Is Nothing Then
						If _lender_ IsNot Nothing then
							' "Shortsalerequirement" is the name of this relation on the lender's
							' side and must match the name passed to
							' PerformDesetupSyncRelatedEntity above.
							_lender_.UnSetRelatedEntity(Me, "Shortsalerequirement")
						End If
					Else
						' This branch does not assign _lender_ itself; it asks the lender to link
						' this entity.
						value.SetRelatedEntity(Me, "Shortsalerequirement")
					End If
				End If
			End Set
		End Property
		 
		''' <summary> The _relationInfoDocument relation to the type DocumentEntity is a 1:1 so a single entity is expected. Testing this property is faster than testing RelatedEntityData</summary>
		<System.ComponentModel.Browsable(false)> _
		Public Overridable Property Document() As DocumentEntity
			Get
				Return _document
			End Get
			Set( value As DocumentEntity )
				If me.IsDeserializing Then
					SetupSyncDocument(value)
				Else
					If value Is Nothing Then
						' Detaching a document leaves Shortsalerequirementid unchanged; see
						' DesetupSyncDocument.
						DesetupSyncDocument(True, True)
					Else
						Dim relatedEntity As IEntity2 = value
						' The document is told first, and then the local link is set up. Unlike
						' Lender_, this setter always wires the local side itself.
						relatedEntity.SetRelatedEntity(Me, "Shortsalerequirement")
						SetupSyncDocument(relatedEntity)
					End If
				End If
			End Set
		End Property
		
        #End Region
        
        
        #Region "Base class overrides"
        
        <System.ComponentModel.Browsable(False), System.Xml.Serialization.XmlIgnore()> _
        Protected Overrides ReadOnly Property LLBLGenProIsInHierarchyOfType() As InheritanceHierarchyType 
            Get
                Return InheritanceHierarchyType.None
            End Get
        End Property

        ''' <summary>Gets whether this entity is a subtype.</summary>
        <System.ComponentModel.Browsable(False), System.Xml.Serialization.XmlIgnore()> _
        Protected Overrides ReadOnly Property LLBLGenProIsSubType() As Boolean
            Get
                Return False
            End Get
        End Property

        ''' <summary>Returns the entity type value of this entity.</summary>
        <System.Xml.Serialization.XmlIgnore(), System.ComponentModel.Browsable(False)> _
        Public Overrides ReadOnly Property LLBLGenProEntityTypeValue() As Integer
            Get
                ' This type value also appears as the first number in both prefetch path elements
                ' and must stay equal to it.
                Return 87
            End Get
        End Property

 		#End Region


        ''' <summary>The names of the related entity members of this entity.</summary>
        Public NotInheritable Class MemberNames
            ''' <summary>
            ''' These strings must match the names handled in SetRelatedEntity, UnsetRelatedEntity
            ''' and GetRelatedData.
            ''' </summary>
            Public Shared ReadOnly Lender_ As String = "Lender_"
            Public Shared ReadOnly Document As String = "Document"

            Private Sub New()
            End Sub
        End Class

    End Class

End Namespace
