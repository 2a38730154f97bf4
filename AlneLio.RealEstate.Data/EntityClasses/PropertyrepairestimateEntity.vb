Imports System.Runtime.Serialization
Imports System.ComponentModel
Imports System.Xml.Serialization

Imports SD.LLBLGen.Pro.ORMSupportClasses

Imports AlneLio.RealEstate.Data.FactoryClasses
Imports AlneLio.RealEstate.Data.RelationClasses
Imports AlneLio.RealEstate.Data.HelperClasses


Namespace EntityClasses
	''' <summary>Entity class which represents the entity 'propertyrepairestimate'.<br/><br/></summary>
	<Serializable()> _
	Public Class PropertyrepairestimateEntity
		Inherits EstimateEntity

		Private WithEvents _propertylead_ As PropertyleadEntity
		#Region "Class Member Declarations"
		Private Shared _customProperties As Dictionary(Of String, String)
		Private Shared _fieldsCustomProperties As Dictionary(Of String, Dictionary(Of String, String))
		#End Region
		
		''' <summary>Static CTor for setting up custom property hashtables. Is executed before the first instance creation.</summary>
		Shared Sub New()
			' Runs once per AppDomain, before any instance exists, so CustomProperties and
			' FieldsCustomProperties are never Nothing when read.
			SetupCustomPropertyHashtables()
		End Sub 
		
		''' <summary>CTor</summary>
		Public Sub New()
			MyBase.New()
			' The name is set after the base constructor, so the base's initialisation runs before
			' this type's name is assigned.
			Me.SetName("PropertyrepairestimateEntity")
		End Sub

		''' <summary>CTor</summary>
		''' <param name="fields">Fields object to set as the fields for this entity.</param>
		Public Sub New(ByVal fields As IEntityFields2)
			MyBase.New(fields)
			Me.SetName("PropertyrepairestimateEntity")
		End Sub

		''' <summary>CTor</summary>
		''' <param name="validator">The custom validator object for this PropertyrepairestimateEntity</param>
		Public Sub New(ByVal validator As IValidator)
			MyBase.New(validator)
			Me.SetName("PropertyrepairestimateEntity")
		End Sub
		
		''' <summary>CTor</summary>
		''' <param name="estimateid">PK value for propertyrepairestimate which data should be fetched into this propertyrepairestimate object</param>
		Public Sub New(ByVal estimateid As System.String)
			MyBase.New(estimateid)
			Me.SetName("PropertyrepairestimateEntity")
		End Sub

		''' <summary>CTor</summary>
		''' <param name="estimateid">PK value for propertyrepairestimate which data should be fetched into this propertyrepairestimate object</param>
		''' <param name="validator">The custom validator object for this PropertyrepairestimateEntity</param>
		Public Sub New(ByVal estimateid As System.String, ByVal validator As IValidator)
			MyBase.New(estimateid, validator)
			Me.SetName("PropertyrepairestimateEntity")
		End Sub


		''' <summary>Protected Constructor for deserialization.</summary>
		<EditorBrowsable(EditorBrowsableState.Never)> _
		Protected Sub New(ByVal info As SerializationInfo, ByVal context As StreamingContext)
			MyBase.New(info, context)
			' In Fast optimization mode the lead is not written to the stream, so nothing is read
			' back here. This check must match the one in GetObjectData, or the stream keys will
			' not line up.
			If SerializationHelper.Optimization <> SerializationOptimization.Fast Then
				' The key "_propertylead_" must match the name GetObjectData writes. The value is
				' Nothing when no lead was set or the estimate was marked for deletion.
				_propertylead_ = DirectCast(info.GetValue("_propertylead_", GetType(PropertyleadEntity)), PropertyleadEntity)
				If (Not _propertylead_ Is Nothing) Then
					' AfterSave is hooked again because event handlers are not kept across
					' serialization. Without it, a lead saved later would not pass its new key to
					' this estimate.
					AddHandler _propertylead_.AfterSave, AddressOf OnEntityAfterSave
				End If
				' Runs after the lead is restored, so the fixup can see the related entity.
				MyBase.FixupDeserialization(FieldInfoProviderSingleton.GetInstance())
			End If
		End Sub


		#Region "Custom Property Hashtable Setup"
		''' <summary>Initializes the hashtables for the entity type and entity field custom properties. </summary>
		Private Shared Sub SetupCustomPropertyHashtables()
			_customProperties = New Dictionary(Of String, String)()
			_fieldsCustomProperties = New Dictionary(Of String, Dictionary(Of String, String))()
			Dim fieldHashtable As Dictionary(Of String, String) = Nothing


			fieldHashtable = New Dictionary(Of String, String)()

			' An empty dictionary is registered for the field, so lookups by "Propertylead" find
			' an entry instead of a missing key.
			_fieldsCustomProperties.Add("Propertylead", fieldHashtable)
		End Sub
		#End Region
		
		#Region "Entity/Field State change handling"

		''' <summary>Performs the logic to desetup entity sync for the FK fields in this entity</summary>
		''' <param name="fieldIndex">Fieldindex of the field which is read only by input and therefor is part of an FK related to this entity.</param>
		Protected Overrides Sub PerformDesyncSetupFKFieldChange(ByVal fieldIndex As Integer)
			Select Case CType(fieldIndex, PropertyrepairestimateFieldIndex)
				Case PropertyrepairestimateFieldIndex.Propertylead
					' The FK value was just written by input, so the old lead is dropped but the
					' FK field is not reset. Resetting it would wipe out the value the caller just
					' set.
					DesetupSyncPropertylead_(True, False)
				Case Else
					MyBase.PerformDesyncSetupFKFieldChange(fieldIndex)
			End Select
		End Sub
		#End Region
		
		#Region "Related entity setters"
		
		''' <summary>Sets a related entity to this entity 
		''' <br/><br/>
		''' <b>Note:</b>Is for internal use only, but can be used in your method overrides (as long as you call the base method), it's recommend to use
		''' the Set Method for the relations if you want to set a related entity to this entity.
		''' </summary>
		''' <param name="propertyName">Name of the property according to role name, which represents this related entity</param>
		''' <param name="entity">Entity which has to be set.</param>
		<EditorBrowsable(EditorBrowsableState.Never)> _
		Public Overrides Sub SetRelatedEntityProperty(ByVal propertyName As String, ByVal entity As IEntity2)
			Select Case propertyName
				Case "Propertylead_"
					Me.Propertylead_ = DirectCast(entity, PropertyleadEntity)
					
				Case Else
					MyBase.SetRelatedEntityProperty(propertyName, entity)
			End Select
		End Sub
		#End Region
		
		#Region "Related entity checking (one-way only)"
		
		''' <summary>
		''' <b>Only for code composition purposes, not for general use</b><br/><br/>PerformCheckOneWayRelations is used for setting up the difference
		''' between new or existing related entities into the FK fields which are part of this entity. 
		''' </summary>
		''' <param name="propertyName">Name of the property which we should handle FK values copying for.</param>
		''' <remarks>Hierarchy: Base class first, then LEAF class.</remarks>
		<EditorBrowsable(EditorBrowsableState.Never)> _
		Protected Overrides Function CheckOneWayRelations(ByVal propertyName As String) As Boolean
			Dim numberOfRelations As Integer = 0
			Select Case propertyName
				Case Nothing
					' This class adds no one-way relations of its own, so only the base result
					' decides the answer.
					Return numberOfRelations > 0 Or MyBase.CheckOneWayRelations(Nothing)
				Case Else
					Return MyBase.CheckOneWayRelations(propertyName)
			End Select
		End Function

		#End Region

		#Region "Related entity setters (Ref/Sync relations)"


		''' <summary>Sets a related entity to this entity 
		''' <br/><br/>
		''' <b>Note:</b>Is for internal use only, but can be used in your method overrides (as long as you call the base method), it's recommend to use
		''' the Set Method for the relations if you want to set a related entity to this entity.
		''' </summary>
		''' <param name="relatedEntity">Entity to set as a related entity</param>
		''' <param name="fieldName">Name of the field which represents this related entity</param>
		<EditorBrowsable(EditorBrowsableState.Never)> _
		Public Overrides Sub SetRelatedEntity(ByVal relatedEntity As IEntity2, ByVal fieldName As String)
			Select Case fieldName
				Case "Propertylead_"
					' The lead is wired before OnRelatedEntitySet is raised, so handlers see the
					' new lead already in place.
					SetupSyncPropertylead_(relatedEntity)
					OnRelatedEntitySet(relatedEntity, fieldName)
				Case Else
					MyBase.SetRelatedEntity(relatedEntity, fieldName)
			End Select
		End Sub

		''' <summary>Unsets a related entity of this entity. 
		''' <br/><br/><b>Note:</b> should never be used in your own code unless you clean up both sides of the relation. It's used by the framework
		''' to break relations which were patched</summary>
		''' <param name="relatedEntity">Entity to remove as a related entity</param>
		''' <param name="fieldName">Name of the property which represents this related entity</param>
		<EditorBrowsable(EditorBrowsableState.Never)> _
		Public Overrides Sub UnsetRelatedEntity(ByVal relatedEntity As IEntity2, ByVal fieldName As String, ByVal signalRelatedEntityManyToOne As Boolean)
			Select Case fieldName
				Case "Propertylead_"
					' The lead started this unset, so it is not signalled back, which would
					' recurse. The FK field is reset so no stale lead key stays behind.
					DesetupSyncPropertylead_(False, True)
					' Raised after the member is cleared and the FK field reset.
					OnRelatedEntityUnset(relatedEntity, fieldName)
				Case Else
					MyBase.UnsetRelatedEntity(relatedEntity, fieldName, signalRelatedEntityManyToOne)
			End Select
		End Sub
		#End Region
		
		#Region "Dependency checking and handling"
		
		''' <summary>
		''' <b>Only for code composition purposes, not for general use</b><br/><br/>
		''' Checks if after deserialization dependent field values should be read from other fields. 
		''' </summary>
		''' <remarks>Hierarchy: leaf class first.</remarks>
		Public Overrides Function GetDependingRelatedEntities() As List(Of IEntity2)
			Dim toReturn As New List(Of IEntity2)()
			toReturn.AddRange(MyBase.GetDependingRelatedEntities())
			Return toReturn
		End Function

		''' <summary>
		''' <b>Only for code composition purposes, not for general use</b><br/><br/>
		''' Checks if after serialization/cloning dependent field values should be read from other fields. 
		''' </summary>
		''' <remarks>Hierarchy: leaf class first.</remarks>
		Public Overrides Function GetDependentRelatedEntities() As List(Of IEntity2)
			Dim toReturn As New List(Of IEntity2)()
			' The lead supplies the value of this entity's FK field. It is listed here so the FK
			' can be read from it again after cloning or serialization. No lead means nothing is
			' added.
			If Not _propertylead_ Is Nothing Then
				toReturn.Add(_propertylead_)
			End If
			' This entity's entries come first, then the base class's, which matches the
			' leaf-first order in the remarks.
			toReturn.AddRange(MyBase.GetDependentRelatedEntities())
			Return toReturn
		End Function
		
		''' <summary>
		''' <b>Only for code composition purposes, not for general use</b><br/><br/>
		''' Checks which entity collections have to be sync'ed / saved in this entity. 
		''' </summary>
		''' <remarks>Hierarchy: leaf class first.</remarks>
		Public Overrides Function GetMemberEntityCollections() As List(Of IEntityCollection2)
			Dim toReturn As New List(Of IEntityCollection2)()
			toReturn.AddRange(MyBase.GetMemberEntityCollections())
			Return toReturn
		End Function
		#End Region

		#Region "Src/Trg Recurse Save Methods"

		#End Region

		#Region "Inheritance Info Override and EntityType methods"
		''' <summary>Gets the inheritance information for the entity based on the concrete entity.</summary>
		''' <remarks>Only useful for entities which are in an inheritance hierarchy. Property is marked as EditorBrowsable Never, so code generators can use
		''' this property even if the model contains a model version lower than 2.5</remarks>
		<EditorBrowsable(EditorBrowsableState.Never)> _
		Public Overrides Function GetInheritanceInfo() As IInheritanceInfo
			' False requests info for this type, not its negation.
			Return InheritanceInfoProviderSingleton.GetInstance().GetInheritanceInfo("PropertyrepairestimateEntity", False)
		End Function
		
		''' <summary>Generates a predicateexpression which filters on this type. Is used for entity collection inheritance, but can be used for
		''' anti-type filtering as well.</summary>
		Public Shared Function GetEntityTypeFilter() As IPredicateExpression
			Return InheritanceInfoProviderSingleton.GetInstance().GetEntityTypeFilter("PropertyrepairestimateEntity", False)
		End Function

		''' <summary>Generates a predicateexpression which filters on this type. Is used for entity collection inheritance, but can be used for
		''' anti-type filtering as well.</summary>
		''' <param name="negate">Flag to produce a NOT filter, (true), or a normal filter (false). </param>
		Public Shared Function GetEntityTypeFilter(ByVal negate As Boolean) As IPredicateExpression
			Return InheritanceInfoProviderSingleton.GetInstance().GetEntityTypeFilter("PropertyrepairestimateEntity", negate)
		End Function
		#End Region

		#Region "Custom Serialization"
		''' <summary>Writes the object state to serialize to the stream</summary>
		Public Overrides Sub GetObjectData(ByVal info As SerializationInfo, ByVal context As StreamingContext)
			' When not in Fast mode, the lead is written under the key the deserialization
			' constructor reads.
			If SerializationHelper.Optimization <> SerializationOptimization.Fast Then
				Dim __entity As IEntity2
				Dim __collection As IEntityCollection2 = Nothing
	
				__entity = Nothing
				__entity = Nothing
				' An estimate marked for deletion is serialized without its lead, so the deleted
				' entity does not carry the lead graph along.
				If Not Me.MarkedForDeletion Then
					__entity = _propertylead_
				End If
				info.AddValue("_propertylead_", __entity)
	
	
			End If
			' The base state is always written, in both optimization modes.
			MyBase.GetObjectData(info, context)
		End Sub
		#End Region
			
		#Region "ISerializable member (depricated)"

		#End Region

		#Region "NON Custom Code Region Start"
	#Region "Validate methods"
		''' <summary>Tests the value of the field in fieldIndex for null. This method is called for all fields
		''' on which new value protection is active when the save is initiated by the DataAccessAdapter.</summary>
		Public Function TestOriginalFieldValueForNull(ByVal fieldIndex As PropertyrepairestimateFieldIndex) As Boolean
			' Reads the null state of the field's stored value. This is checked when a save starts
			' for fields that have new-value protection.
			Return CType(MyBase.Fields(fieldIndex), IEntityFieldCore).IsNull
		End Function

		''' <summary>Tests the current value of the field in fieldIndex for null</summary>
		''' <param name="fieldIndex">Index of the field to test</param>
		Public Function TestCurrentFieldValueForNull(ByVal fieldIndex As PropertyrepairestimateFieldIndex) As Boolean
			Return Me.CheckIfCurrentFieldValueIsNull(fieldIndex)
		End Function

		''' <summary>Is called to validate if a subType can be assigned to the field myType</summary>
		''' <param name="typeOfEntity">Type of entity.</param>
		<EditorBrowsable(EditorBrowsableState.Never)> _
		Public Overrides Function CheckIfIsSubTypeOf(ByVal typeOfEntity As Integer) As Boolean
			' The integer is converted to the EntityType enum name. That name is compared against
			' the hierarchy using type names, not numbers.
			Return InheritanceInfoProviderSingleton.GetInstance().CheckIfIsSubTypeOf("PropertyrepairestimateEntity", CType(typeOfEntity, EntityType).ToString())
		End Function
 	
		''' <summary>Returns all relations of this entity, which donot belong to a specific inheritance hierarchy this entity is part of. (so it returns the relations
		''' for entities which could be used when the <i>direction</i> between this entity and the related entities is user defined. </summary>
		''' <remarks>
		''' Hierarchy; First this entity, and then the base entities.
		''' </remarks>
		Public Overrides Function GetAllRelations() As List(Of IEntityRelation)
			Return (New RelationClasses.PropertyrepairestimateRelations).GetAllRelations()
		End Function

		''' <summary>Returns a new IRelationPredicateBucket object which contains all the filter elements and relations to fetch
		''' the related entity of type 'Propertylead' to this entity.</summary>
		''' <returns></returns>
		Public Overridable Function GetRelationInfoPropertylead_() As IRelationPredicateBucket
			Dim toReturn As IRelationPredicateBucket = New RelationPredicateBucket()
			
			' The filter uses the current Propertylead field value, so it reflects unsaved edits
			' to the FK, not the value that was fetched.
			toReturn.PredicateExpression.Add(New FieldCompareValuePredicate(PropertyleadFields.Propertyleadid, Nothing, ComparisonOperator.Equal, Me.Propertylead))

			Return toReturn
		End Function

		#End Region

		#Region "Protected entity method overrides called by constructors and base class"

		''' <summary>Creates the Fields object for this type.</summary>
		Protected Overrides Function CreateFields() As IEntityFields2
			Return EntityFieldsFactory.CreateEntityFieldsObject(AlneLio.RealEstate.Data.EntityType.PropertyrepairestimateEntity)
		End Function

		''' <summary>Creates a new EntityFactory instance to produce entities of this type.</summary>
		Protected Overrides Function CreateEntityFactory() As IEntityFactory2
			Return EntityFactoryCache2.GetEntityFactory(GetType(PropertyrepairestimateEntityFactory))
		End Function
		''' <summary>Adds the member entity collections queue to the queue passed, which has to be processed after deleting this entity from the persistent storage.</summary>
		''' <param name="collectionsQueue">Queue to add the entity collections to, which have to be deleted by a recursive delete action done by a higher entity in the hierarchy.</param>
		''' <remarks>Is used for recursive saves.
		''' <br/><br/>
		''' Hierarchy: First this entity's member entity collection queue is processed, and then the member entity collection of the base entity.s</remarks>
		Protected Overrides Sub AddToMemberEntityCollectionsQueue(ByVal collectionsQueue As System.Collections.Generic.Queue(Of IEntityCollection2))
			MyBase.AddToMemberEntityCollectionsQueue(collectionsQueue)
		End Sub
		''' <summary>Adds the member entity collections queue to the queue passed, which has to be processed</summary>
		''' <param name="collectionsQueue">Queue to add the entity collections to, which have to be processed by a action done by a higher entity in the hierarchy.</param>
		''' <remarks>Is used for recursive actions like recursive Fetches, recursive Saves, etc.
		''' <br/><br/>
		''' Hierarchy: First this entity's member entity collection queue is processed, and then the member entity collection of the base entity</remarks>
		Protected Overrides Sub GetFromMemberEntityCollectionsQueue(ByVal collectionsQueue As System.Collections.Generic.Queue(Of IEntityCollection2))
			MyBase.GetFromMemberEntityCollectionsQueue(collectionsQueue)
		End Sub
		''' <summary>Determines whether this entity has populated any of its own related collections or member collections</summary>
		''' <returns>True if the entity has any associated collection which is populated.</returns>
		''' <remarks>Is used for recursive actions like recursive Fetches, recursive Saves, etc.</remarks>
		Protected Overrides Function HasPopulatedMemberEntityCollections() As Boolean
			Return MyBase.HasPopulatedMemberEntityCollections()
		End Function
		''' <summary>Creates all entity collections referenced by this entity, which are entity collections with data and are to be persisted in the same transaction as this entity.</summary>
		''' <param name="collectionsQueue">Collection queue to add the references to the queues used by this action.</param>
		''' <param name="requiredQueue">The queue used for checking if the passed collectionsQueue has to be filled, or filled with the required or non-required queue. 
		''' This is downward pattern passing: the types of collections expected are passed to the callee, so each level adds the right requiredQueue queue to
		''' the collectionQueue to process next.</param>
		''' <remarks>Only the relationships with <b>PersistenceBehavior = CascadingPersistent</b> are processed. 
		''' No other member collections are added to the queues.
		''' <br/><br/>
		''' Only required member entity collections are processed. Optional associations are only saved recursively when the entity is already dirty, and not when it's not dirty,
		''' as that would imply a fetch of the optional association which is not allowed for recursive saves.</remarks>
		Protected Overrides Sub CreateMemberEntityCollectionsQueue(ByVal collectionsQueue As System.Collections.Generic.Queue(Of IEntityCollection2), ByVal requiredQueue As System.Collections.Generic.Queue(Of Boolean))
			MyBase.CreateMemberEntityCollectionsQueue(collectionsQueue, requiredQueue)
			Dim toAdd As IEntityCollection2 = Nothing
		End Sub

		''' <summary>Creates the ITypeDefaultValue instance used to produce default values for field which have to be defaulted when InitClassMembers() is called.</summary>
		Protected Overrides Function CreateTypeDefaultValueProvider() As ITypeDefaultValue
			Return New AlneLio.RealEstate.Data.HelperClasses.TypeDefaultValue()
		End Function
		''' <summary>Gets all generated foreignkey related entities. Including the ones which are currently marked as removed from the entity graph and which were 
		''' in there before (so deleted entities) </summary>
		Public Overrides Function GetRelatedData() As Dictionary(Of String, Object)
			Dim toReturn As Dictionary(Of String, Object) = MyBase.GetRelatedData()
			' Dictionary.Add throws if the base class already returned the key "Propertylead_", so
			' related-member names must be unique across the hierarchy.
			toReturn.Add("Propertylead_", _propertylead_)
			Return toReturn
		End Function
		''' <summary>Adds the internal state to the ActiveContext object passed in for all internal member entities</summary>
		''' <remarks>Is required for proper handling of the update rules during a recursive save.</remarks>
		Protected Overrides Sub AddInternalsToContext()
			If Not _propertylead_ Is Nothing Then
				' The lead shares this entity's ActiveContext so update rules apply to it during a
				' recursive save started here.
				_propertylead_.ActiveContext = Me.ActiveContext
			End If
			' The base members are added after this entity's own.
			MyBase.AddInternalsToContext()
		End Sub

		''' <summary>Initializes the class members</summary>
		Protected Overrides Sub InitClassMembers()
			' Base members are set up first, then this class's lead is cleared. A new or
			' reinitialised entity therefore starts with no related lead.
			MyBase.InitClassMembers()
			_propertylead_ = Nothing
		End Sub


		#End Region
		#Region "Private Class members"
		#Region "ReSetup* methods for FK relations and sync"

		''' <summary>Desetups the sync logic for member _propertylead_</summary>
		''' <param name="signalRelatedEntity">if set to true it will call UnsetRelatedEntity on the referenced entity, otherwise it won't. </param>
		''' <param name="resetFKFields">if set to true it will reset the FK fields pointing to the related entity</param>
		Private Sub DesetupSyncPropertylead_(ByVal signalRelatedEntity As Boolean, ByVal resetFKFields As Boolean)
			Dim __entity As IEntity2 = _propertylead_
			' The old reference is passed in before the member is cleared, so the framework can
			' detach the handler from that exact instance.
			Me.PerformDesetupSyncRelatedEntity( _
				__entity, _
				New PropertyChangedEventHandler(AddressOf OnPropertylead_PropertyChanged), _
				"Propertylead_", _
				Relations.PropertyleadEntityUsingPropertylead, _
				True, signalRelatedEntity, "Propertyrepairestimate", resetFKFields, New Integer() { CInt(PropertyrepairestimateFieldIndex.Propertylead)} )
			' Cleared after the call, because PerformDesetupSyncRelatedEntity needs the previous
			' lead.
			_propertylead_ = Nothing
		End Sub
	
		''' <summary>Setups the sync logic for member _propertylead_</summary>
		''' <param name="relatedEntity">Instance to set as the related entity of type entityType</param>
		Private Sub SetupSyncPropertylead_(ByVal relatedEntity As IEntity2)
			' The current lead is released first, with its handler and back-reference removed and
			' the FK field reset. This stops two leads from both tracking this estimate. The new
			' lead's key is then synced in by PerformSetupSyncRelatedEntity.
			DesetupSyncPropertylead_(True, True)
			_propertylead_ = DirectCast(relatedEntity, PropertyleadEntity)
			Me.PerformSetupSyncRelatedEntity( _
				_propertylead_, _
				New PropertyChangedEventHandler(AddressOf OnPropertylead_PropertyChanged), _
				"Propertylead_", _
				Relations.PropertyleadEntityUsingPropertylead, _
				True, New String() { } )

		End Sub
		''' <summary>Handles property changed events of related entity.</summary>
		''' <remarks>If this entity field is part of the PK fields set the related entity field changes to this entity.</remarks>
		Private Sub OnPropertylead_PropertyChanged(ByVal sender As Object, ByVal e As System.ComponentModel.PropertyChangedEventArgs)
			Select Case e.PropertyName
				Case Else
			End Select
		End Sub

		#End Region

		#End Region
		''' <summary>Initializes the class with empty data, as if it is a new Entity.</summary>
		Protected Overrides Sub InitClassEmpty(ByVal validator As IValidator, ByVal fields As IEntityFields2)
			MyBase.InitClassEmpty(validator, fields)

			If fields.State = EntityState.New Then
				' Only entities built as new get this value. Fetched or deserialized entities keep
				' the stored one. Field 9 is a position in the fields object that CreateFields
				' builds, so adding or reordering fields in the hierarchy moves this write onto a
				' different field.
				Fields(9).ForcedCurrentValueWrite(3)
			End If
		End Sub
		
	#End Region

		#Region "Included code"

		#End Region
		
		#Region "Custom Methods"
		#Region "Custom Entity Code"
		#End Region
		#End Region


		#Region "Included Code"

		#End Region
		
		#Region "LLBLGen Pro Designer supplied code region"
		#Region "Relations"
		''' <summary>Gets all relations of the PropertyrepairestimateEntity as a IEntityRelation objects.</summary>
		''' <remarks>This method should not be used to query for information from the database. Use directly the GetMultiManyToMany or GetMulti methods to retrieve entities from the database using a relation.</remarks>
		Public Shared ReadOnly Property Relations() As RelationClasses.PropertyrepairestimateRelations
			Get
				' Each call returns a new Relations object, so callers may change it without
				' affecting others.
				Return New RelationClasses.PropertyrepairestimateRelations()
			End Get
		End Property

		#End Region

		#Region "Custom Properties"
		''' <summary>Gets the custom properties for this entity type.</summary>
		''' <remarks>The data returned from this property should be considered read-only: it is not thread safe to alter this data at runtime.</remarks>
		Public Shared ReadOnly Property CustomProperties() As Dictionary(Of String, String)
			Get
				Return _customProperties
			End Get
		End Property

		''' <summary>Creates a new PrefetchPathElement2 object which contains all the information to prefetch the related entity of type 'Propertylead'
		''' for this entity. Add the object returned by this property to an existing PrefetchPath2 instance.</summary>
		Public Shared ReadOnly Property PrefetchPathPropertylead_()  As IPrefetchPathElement2
			Get
				' The prefetch is many-to-one: each estimate gets at most one lead, matched on the
				' FK field.
				Return New PrefetchPathElement2(New EntityCollection(EntityFactoryCache2.GetEntityFactory(GetType(PropertyleadEntityFactory))), Relations.PropertyleadEntityUsingPropertylead, CInt(AlneLio.RealEstate.Data.EntityType.PropertyrepairestimateEntity), CInt(AlneLio.RealEstate.Data.EntityType.PropertyleadEntity), 0, Nothing, Nothing, Nothing, Nothing, "Propertylead_", SD.LLBLGen.Pro.ORMSupportClasses.RelationType.ManyToOne)
			End Get
		End Property

		''' <summary>Gets the custom properties for the entity type for this entity instance. </summary>
		''' <remarks>The data returned from this property should be considered read-only: it is not thread safe to alter this data at runtime.</remarks>
		<Browsable(False), XmlIgnore()> _
		Public Overrides ReadOnly Property CustomPropertiesOfType() As Dictionary(Of String, String)
			Get
				Return PropertyrepairestimateEntity.CustomProperties
			End Get
		End Property
		''' <summary>Gets the custom properties for the fields of this entity type.</summary>
		''' <remarks>The data returned from this property should be considered read-only: it is not thread safe to alter this data at runtime.<br/>
		''' The returned dictionary contains per field name a dictionary of name-value pairs.</remarks>
		Public Shared ReadOnly Property FieldsCustomProperties() As Dictionary(Of String, Dictionary(Of String, String))
			Get
				Return _fieldsCustomProperties
			End Get
		End Property
		''' <summary>Gets the custom properties for the fields for the entity type for this entity instance.</summary>
		''' <remarks>The data returned from this property should be considered read-only: it is not thread safe to alter this data at runtime.<br/>
		''' The returned dictionary contains per field name a dictionary of name-value pairs.
		''' </remarks>
		<Browsable(False), XmlIgnore()> _
		Public Overrides ReadOnly Property FieldsCustomPropertiesOfType() As Dictionary(Of String, Dictionary(Of String, String))
			Get
				Return PropertyrepairestimateEntity.FieldsCustomProperties
			End Get
		End Property

		#End Region

		#Region "Field Properties"
		''' <summary> The Propertylead property of the Entity Propertyrepairestimate<br/><br/></summary>
		Public Overridable Property Propertylead() As System.String
			Get
				Return CType(GetValue(PropertyrepairestimateFieldIndex.Propertylead, True), System.String)
			End Get
			Set(ByVal value As System.String)
				SetValue(PropertyrepairestimateFieldIndex.Propertylead, value)
			End Set
		End Property

		#End Region

		#Region "Related Entity Properties"
		''' <summary> Represents the navigator which is mapped onto the association between the Entities PropertyrepairestimateEntity and PropertyleadEntity over the m:1 relation they have, using the relation between the fields:
		''' propertyrepairestimate.Propertylead - propertylead.Propertyleadid
		''' </summary>
		<Browsable(False)> _
		Public Overridable Property Propertylead_() As PropertyleadEntity
			Get
				Return _propertylead_ 
			End Get
			Set(ByVal value As PropertyleadEntity)
				' While deserializing, the link is wired directly, because the lead's side of the
				' relation is being rebuilt by the framework at the same time.
				If Me.IsDeserializing Then
					SetupSyncPropertylead_(value)
				Else
					' Outside deserialization the change goes through the lead. Its
					' SetRelatedEntity or UnsetRelatedEntity calls back into this entity's
					' SetRelatedEntity or UnsetRelatedEntity, so both sides and the FK field
					' change together. Setting Nothing when no lead is held does nothing.
					If value Is Nothing Then
						If Not _propertylead_ Is Nothing Then
							_propertylead_.UnsetRelatedEntity(Me, "Propertyrepairestimate")
						End If
					Else
						' "Propertyrepairestimate" is the name this entity is known by on the
						' lead's side. It must match the name used in DesetupSyncPropertylead_.
						value.SetRelatedEntity(Me, "Propertyrepairestimate")
					End If
				End If
			End Set
		End Property
		#End Region

		#Region "Inheritance meta-data related"
		''' <summary>Hierarchy type of this entity.</summary>
		<Browsable(False), XmlIgnore()> _
		Protected Overrides ReadOnly Property LLBLGenProIsInHierarchyOfType() As InheritanceHierarchyType
			Get
				' All types in this hierarchy share one target, and the type value below tells the
				' rows apart.
				Return InheritanceHierarchyType.TargetPerEntityHierarchy
			End Get
		End Property

		''' <summary>IsSubType state</summary>
		<Browsable(False), XmlIgnore()> _
		Protected Overrides ReadOnly Property LLBLGenProIsSubType() As Boolean
			Get
				' Marks this entity as a subtype, so fetches and filters add the type filter for
				' it.
				Return True
			End Get
		End Property
		''' <summary>Gets the value of the field mapped onto the Entity Type field (e.g. MyType) of this entity, as an integer value of the enum EntityType. This is used for discrimination of the
		''' Entity type in the database.</summary>
		<Browsable(False), XmlIgnore()> _
		Public Overrides ReadOnly Property LLBLGenProEntityTypeValue() As Integer
			Get
				' This value is stored as the type discriminator. Changing the enum value would
				' make existing rows load as another type.
				Return CInt(EntityType.PropertyrepairestimateEntity)
			End Get
		End Property
		#End Region

		#Region "Included code"

		#End Region

		#End Region

		''' <summary>Names of the related entity members of this entity.</summary>
		Public NotInheritable Class MemberNames
			''' <summary>
			''' Must match the strings used in SetRelatedEntityProperty, SetRelatedEntity and
			''' GetRelatedData.
			''' </summary>
			Public Shared ReadOnly Propertylead_ As String = "Propertylead_"

			''' <summary>
			''' The private constructor keeps this class as constants only.
			''' </summary>
			Private Sub New()
			End Sub
		End Class

	End Class
End Namespace
