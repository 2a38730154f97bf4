Imports System
Imports System.Collections.Generic
Imports System.ComponentModel
Imports System.Runtime.Serialization
Imports System.Xml.Serialization

Imports SD.LLBLGen.Pro.ORMSupportClasses

Imports AlneLio.RealEstate.Data.HelperClasses
Imports AlneLio.RealEstate.Data.FactoryClasses
Imports AlneLio.RealEstate.Data.RelationClasses

Namespace EntityClasses
	''' <summary>
	''' Entity class which represents the entity 'Propertycomparable'.<br/><br/>
	''' </summary>
	<Serializable()> _
	Public Class PropertycomparableEntity 
		Inherits CommonEntityBase

#Region "Class Member Declarations"
		''' <summary>
		''' WithEvents lets these references raise events into this class. They are replaced only
		''' through the SetupSync and DesetupSync methods.
		''' </summary>
		Private WithEvents _comparableproperty As ComparablepropertyEntity
		Private WithEvents _propertylead As PropertyleadEntity

		''' <summary>
		''' These are shared by every instance and are returned by reference, not copied.
		''' </summary>
		Private Shared _customProperties As Dictionary(Of String, String)
		Private Shared _fieldsCustomProperties As Dictionary(Of String, Dictionary(Of String, String))

#End Region

		''' <summary>
		''' Static CTor for setting up custom property hashtables. Is executed before the first instance of this entity class or derived classes is constructed.
		''' </summary>
		Shared Sub New()
			' The shared tables are filled once, before any instance of this type or a derived
			' type is built.
			SetupCustomPropertyHashtables()
		End Sub
		''' <summary>
		''' CTor
		''' </summary>
		Public Sub New()
			MyBase.New("PropertycomparableEntity")
			InitClassEmpty(Nothing, CreateFields())
		End Sub
		''' <summary> CTor, for when creating a new entity from an entity class derived from this entity class. Not for user-usage.</summary>
		''' <param name="fields">Fields object to set in the new entity object.</param>
		Public Sub New(ByVal fields As IEntityFields2)
			MyBase.New("PropertycomparableEntity")
			SetName("PropertycomparableEntity")
			InitClassEmpty(Nothing, fields)
		End Sub
		''' <summary>
		''' CTor
		''' </summary>
		''' <param name="validator">The validator object for this PropertycomparableEntity</param>
		Public Sub New(ByVal validator As IValidator)
			MyBase.New("PropertycomparableEntity")
			InitClassEmpty(validator, CreateFields())
		End Sub
		
		''' <summary>
		''' CTor
		''' </summary>
		''' <param name="propertyid">Initial value for the Propertyid property.</param>
		''' <param name="comparableid">Initial value for the Comparableid property.</param>
		Public Sub New(ByVal propertyid As System.String, ByVal comparableid As System.String)
			MyBase.New("PropertycomparableEntity")
			InitClassEmpty(Nothing, CreateFields())
			' The key values are assigned only after InitClassEmpty, because the fields object
			' must exist before SetValue can store into it.
			Me.Propertyid = propertyid
			Me.Comparableid = comparableid
		End Sub
		
		''' <summary>
		''' CTor
		''' </summary>
		''' <param name="propertyid">Initial value for the Propertyid property.</param>
		''' <param name="comparableid">Initial value for the Comparableid property.</param>
		''' <param name="validator">The custom validator object for this PropertycomparableEntity</param>
		Public Sub New(ByVal propertyid As System.String, ByVal comparableid As System.String, ByVal validator As IValidator)
			MyBase.New("PropertycomparableEntity")
			InitClassEmpty(validator, CreateFields())
			Me.Propertyid = propertyid
			Me.Comparableid = comparableid

		End Sub

		''' <summary>Protected CTor for deserialization</summary>
		''' <param name="info">The SerializationInfo to use for de-serialization</param>
		''' <param name="context">The StreamingContext to use for de-serialization</param>
		<EditorBrowsable(EditorBrowsableState.Never)> _
		Protected Sub New(ByVal info As System.Runtime.Serialization.SerializationInfo, ByVal context As System.Runtime.Serialization.StreamingContext)
			MyBase.New(info, context)
			' The related entities are read back only when serialization optimization is not Fast.
			' This test must stay the same as the one in GetObjectData, and the key names must
			' match the ones written there; otherwise GetValue will look for entries that were
			' never written.
			If SerializationHelper.Optimization <> SerializationOptimization.Fast Then
				Me._comparableproperty = CType(info.GetValue("_comparableproperty", GetType(ComparablepropertyEntity)), ComparablepropertyEntity)
				if (Not Me._comparableproperty Is Nothing) Then
					' The AfterSave handler is attached again only to a related entity that came
					' back non-null. AddHandler on a Nothing reference would throw.
					AddHandler Me._comparableproperty.AfterSave, AddressOf OnEntityAfterSave
				end if
				Me._propertylead = CType(info.GetValue("_propertylead", GetType(PropertyleadEntity)), PropertyleadEntity)
				if (Not Me._propertylead Is Nothing) Then
					AddHandler Me._propertylead.AfterSave, AddressOf OnEntityAfterSave
				end if

		
				'__LLBLGENPRO_USER_CODE_REGION_START DeserializationConstructor_AdditionalStatements
				'__LLBLGENPRO_USER_CODE_REGION_END
		
				MyBase.FixupDeserialization(FieldInfoProviderSingleton.GetInstance())
			End If
		End Sub
		
		''' <summary>Performs the desync setup when a member of a PK / FK field changes. For example, when CustomerID is changed in an OrderEntity object, it's related OrderDetails objects FK to CustomerID should be changed as well. </summary>
		''' <param name="fieldIndex">PropertycomparableFieldIndex value of the field which is about to change its value in this object.</param>
		Protected Overrides Sub PerformDesyncSetupFKFieldChange(ByVal fieldIndex As Integer)
			' An FK field is about to change, so the related entity it points to is detached. The
			' FK fields are not reset here, because the field is being given a new value anyway.
			Select Case CType(fieldIndex, PropertycomparableFieldIndex)
				Case PropertycomparableFieldIndex.Propertyid
					DesetupSyncPropertylead(True, False)
				Case PropertycomparableFieldIndex.Comparableid
					DesetupSyncComparableproperty(True, False)
				Case Else
					MyBase.PerformDesyncSetupFKFieldChange(fieldIndex)
			End Select
		End Sub
		

		''' <summary>Sets the related entity property to the entity specified. If the property is a collection, it will add the entity specified to that collection.</summary>
		''' <remarks>Used by prefetch path logic.</remarks>
		<EditorBrowsable(EditorBrowsableState.Never)> _
		Public Overrides Sub SetRelatedEntityProperty(ByVal propertyName As String, ByVal entity As IEntity2)
			Select Case propertyName
				' These names must match the prefetch path names and the MemberNames constants. A
				' name that matches no case is silently ignored.
				Case "Comparableproperty"
					Me.Comparableproperty = CType(entity, ComparablepropertyEntity)
				Case "Propertylead"
					Me.Propertylead = CType(entity, PropertyleadEntity)
			End Select
		End Sub
		
		''' <summary>Check to see if FK relations have been set up which require this object to be deleted earlier than the object it has an FK with. </summary>
		''' <remarks>Used by The SelfServicingDataAccessAdapter.DeleteEntity() method.</remarks>
		<EditorBrowsable(EditorBrowsableState.Never)> _
		Protected Overrides Function CheckOneWayRelations(ByVal propertyName as string) as boolean
			' This count is never incremented, so for a Nothing property name the result is
			' decided by the base call.
			dim numberOfOneWayRelationsWithEntitiesWantingToBeSavedAfterThisOne as integer = 0
			Select Case propertyName
				case Nothing
					' The operator is Or rather than OrElse, so the base check always runs, even
					' when the count is non-zero.
					return numberOfOneWayRelationsWithEntitiesWantingToBeSavedAfterThisOne > 0 or MyBase.CheckOneWayRelations(Nothing)
				case else
					return MyBase.CheckOneWayRelations(propertyName)
			End Select
		End Function
		
		''' <summary>Sets the related entity property to the entity specified. If the property is a collection, it will add the entity specified to that collection.</summary>
		<EditorBrowsable(EditorBrowsableState.Never)> _
		Public Overrides Sub SetRelatedEntity(ByVal relatedEntity As IEntity2, ByVal fieldName as string)
			Select Case fieldName
				Case "Comparableproperty"
					SetupSyncComparableproperty(relatedEntity)
					OnRelatedEntitySet(relatedEntity, fieldName)
				Case "Propertylead"
					SetupSyncPropertylead(relatedEntity)
					OnRelatedEntitySet(relatedEntity, fieldName)
			End Select
		End Sub
		
		''' <summary>Unsets the related entity property which relates to the fieldName specified as long as the property is a single property. 
		''' If the property is a collection, it won't unset it.</summary>
		''' <remarks>The reverse relation is also broken by this method, for 1:1 relations.</remarks>
		<EditorBrowsable(EditorBrowsableState.Never)> _
		Public Overrides Sub UnsetRelatedEntity(ByVal relatedEntity As IEntity2, ByVal fieldName as string, ByVal signalRelatedEntityManyToOne as boolean)
			Select Case fieldName
				Case "Comparableproperty"
					' Signalling is off because the related entity started this unset, which
					' avoids a call back into it. The FK field is reset.
					DesetupSyncComparableproperty(False, True)
					OnRelatedEntityUnset(relatedEntity, fieldName)
				Case "Propertylead"
					DesetupSyncPropertylead(False, True)
					OnRelatedEntityUnset(relatedEntity, fieldName)
			End Select
		End Sub
		''' <summary>Gets all related data objects, hierarchical, which are related to this entity and will be deleted when this entity is deleted, directly or indirectly.</summary>
		Public Overrides Function GetDependingRelatedEntities() as List(Of IEntity2)
			' Nothing is deleted along with this entity, so the list is always empty.
			dim toReturn as New List(Of IEntity2)()
			return toReturn
		End Function
		''' <summary>Gets all related data objects, hierarchical, which are related to this entity but will not be deleted when this entity is deleted</summary>
		Public Overrides Function GetDependentRelatedEntities() as List(Of IEntity2)
			dim toReturn as New List(Of IEntity2)()
			' Only related entities that are set are listed. An entity with no related entities
			' returns an empty list.
			If Not _comparableproperty Is Nothing
				toReturn.Add(_comparableproperty)
			End If
			If Not _propertylead Is Nothing
				toReturn.Add(_propertylead)
			End If
			return toReturn
		End Function
		''' <summary>Gets all related data objects, as collections, which are referenced by this entity.</summary>
		Public Overrides Function GetMemberEntityCollections() as List(Of IEntityCollection2)
			' This entity holds no related collections, so the list is always empty.
			dim toReturn as New List(Of IEntityCollection2)()
			return toReturn
		End Function
		
		''' <summary>Performs the serialization of this entity object. Used by framework internals only, not by code using the library.</summary>
		''' <param name="info"><see cref="T:SerializationInfo" /> to write the serialized data of this entity to</param>
		''' <param name="context"><see cref="T:StreamingContext" /> on whose behalf the Serialization is done. Not used.</param>
		''' <remarks>Framework internal method, not for public usage.</remarks>
		Public Overrides Sub GetObjectData(ByVal info As System.Runtime.Serialization.SerializationInfo, ByVal context As System.Runtime.Serialization.StreamingContext)
			' This mirrors the deserialization constructor. Both relation slots are always written
			' in this mode, even as Nothing, so the reader can rely on both keys being present.
			If SerializationHelper.Optimization <> SerializationOptimization.Fast Then
				Dim relatedEntity As IEntity2 = Nothing
				Dim collectionToSerialize as IEntityCollection2 = Nothing

				' The variable is cleared before each relation so a value from the previous
				' relation is never written under the wrong key.
				relatedEntity = Nothing 
				' An entity marked for deletion serializes Nothing for its related entities, so it
				' does not carry them along.
				If Not MarkedForDeletion Then
					relatedEntity = _comparableproperty
				end if
				info.AddValue("_comparableproperty", relatedEntity)
				relatedEntity = Nothing 
				If Not MarkedForDeletion Then
					relatedEntity = _propertylead
				end if
				info.AddValue("_propertylead", relatedEntity)

			End If
			MyBase.GetObjectData(info, context)

			'__LLBLGENPRO_USER_CODE_REGION_START GetObjectInfo
			'__LLBLGENPRO_USER_CODE_REGION_END
		End Sub

		''' <summary>Returns true if the original value for the field with the fieldIndex passed in, read from the persistent storage was NULL, false otherwise.</summary>
		''' <param name="fieldIndex">Index of the field to test if that field was NULL in the persistent storage</param>
		''' <returns>true if the field with the passed in index was NULL in the persistent storage, false otherwise</returns>
		Public Function TestOriginalFieldValueForNull(ByVal fieldIndex As PropertycomparableFieldIndex) As Boolean
			' This reads the field's IsNull flag, which reports the value as it was read from
			' storage, not the current value.
			Return MyBase.Fields(CInt(fieldIndex)).IsNull
		End Function
		
		''' <summary>Returns true if the current value for the field with the fieldIndex passed in represents null/not defined, false otherwise.</summary>
		''' <param name="fieldIndex">Index of the field to test if its currentvalue is null/undefined</param>
		''' <returns>true if the field's value isn't defined yet, false otherwise</returns>
		Public Function TestCurrentFieldValueForNull(ByVal fieldIndex As PropertycomparableFieldIndex) As Boolean
			Return MyBase.CheckIfCurrentFieldValueIsNull(CInt(fieldIndex))
		End Function

		''' <summary>Gets a list of all the EntityRelation objects the type of this instance has.</summary>
		''' <returns>A list of all the EntityRelation objects the type of this instance has.</returns>
		Public Overrides Function GetAllRelations() As List(Of IEntityRelation)
			' A new relations object is built on every call.
			Return New PropertycomparableRelations().GetAllRelations()
		End Function

		''' <summary>Returns a new IRelationPredicateBucket object which contains all the filters and relations to fetch the related entity of type 'Comparableproperty' to this entity.</summary>
		Public Overridable Function GetRelationInfoComparableproperty() As IRelationPredicateBucket
			Dim bucket As IRelationPredicateBucket = New RelationPredicateBucket()
			' The filter matches the related row whose Comparablepropertyid equals this entity's
			' current Comparableid value.
			bucket.PredicateExpression.Add(New FieldCompareValuePredicate(ComparablepropertyFields.Comparablepropertyid, Nothing, ComparisonOperator.Equal, Me.Comparableid))
			Return bucket
		End Function

		''' <summary>Returns a new IRelationPredicateBucket object which contains all the filters and relations to fetch the related entity of type 'Propertylead' to this entity.</summary>
		Public Overridable Function GetRelationInfoPropertylead() As IRelationPredicateBucket
			Dim bucket As IRelationPredicateBucket = New RelationPredicateBucket()
			' The filter matches the related row whose Propertyleadid equals this entity's current
			' Propertyid value.
			bucket.PredicateExpression.Add(New FieldCompareValuePredicate(PropertyleadFields.Propertyleadid, Nothing, ComparisonOperator.Equal, Me.Propertyid))
			Return bucket
		End Function

		''' <summary>Creates entity fields object for this entity. Used in constructor to setup this entity.</summary>
		Protected Overridable Function CreateFields() As IEntityFields2
			Return EntityFieldsFactory.CreateEntityFieldsObject(EntityType.PropertycomparableEntity)
		End Function

		''' <summary>Creates a new instance of the factory related to this entity</summary>
		Protected Overrides Function CreateEntityFactory() As IEntityFactory2
			Return EntityFactoryCache2.GetEntityFactory(GetType(PropertycomparableEntityFactory))
		End Function

		''' <summary>Adds the member collections to the collections queue (base first)</summary>
		Protected Overrides Sub AddToMemberEntityCollectionsQueue(ByVal collectionsQueue As Queue(Of IEntityCollection2))
			MyBase.AddToMemberEntityCollectionsQueue(collectionsQueue)
		End Sub

		''' <summary>Gets the member collections queue from the queue (base first)</summary>
		Protected Overrides Sub GetFromMemberEntityCollectionsQueue(ByVal collectionsQueue As Queue(Of IEntityCollection2))
			MyBase.GetFromMemberEntityCollectionsQueue(collectionsQueue)
		End Sub

		''' <summary>Determines whether the entity has populated member collections</summary>
		Protected Overrides Function HasPopulatedMemberEntityCollections() As Boolean
			Return MyBase.HasPopulatedMemberEntityCollections()
		End Function

		''' <summary>Creates the member entity collections queue.</summary>
		Protected Overrides Sub CreateMemberEntityCollectionsQueue(ByVal collectionsQueue As Queue(Of IEntityCollection2), ByVal requiredQueue As Queue(Of Boolean))
			MyBase.CreateMemberEntityCollectionsQueue(collectionsQueue, requiredQueue)
			' The local variable is never used, so the queue holds only what the base call added.
			Dim toAdd As IEntityCollection2 = Nothing
		End Sub

		''' <summary>Creates the ITypeDefaultValue instance used to provide default values for value types which aren't of type nullable(of T)</summary>
		Protected Overrides Function CreateTypeDefaultValueProvider() As ITypeDefaultValue
			Return New TypeDefaultValue()
		End Function

		''' <summary>Gets all related data objects, stored by name. The name is the field name mapped onto the relation for that particular data element.</summary>
		Public Overrides Function GetRelatedData() As Dictionary(Of String, Object)
			' Both keys are always present, and their values are Nothing when the relation is not
			' set.
			Dim toReturn As New Dictionary(Of String, Object)()
			toReturn.Add("Comparableproperty", _comparableproperty)
			toReturn.Add("Propertylead", _propertylead)
			Return toReturn
		End Function

		''' <summary>Adds the internals to the active context.</summary>
		Protected Overrides Sub AddInternalsToContext()
			' The active context is passed on only to related entities that are set.
			If Not _comparableproperty Is Nothing Then
				_comparableproperty.ActiveContext = MyBase.ActiveContext
			End If
			If Not _propertylead Is Nothing Then
				_propertylead.ActiveContext = MyBase.ActiveContext
			End If
		End Sub

		''' <summary>Initializes the member collections, does not set the parent or related entities.</summary>
		''' <remarks>Used inside the constructor.</remarks>
		Protected Overridable Sub InitClassMembers()
			_comparableproperty = Nothing
			_propertylead = Nothing


			' Dependency injection runs after both related-entity references have been cleared.
			PerformDependencyInjection()

			'__LLBLGENPRO_USER_CODE_REGION_START InitClassMembers
			'__LLBLGENPRO_USER_CODE_REGION_END
			OnInitClassMembersComplete()
		End Sub
		
#Region "Custom Property Hashtable Setup"
		''' <summary> Initializes the hashtables for the entity type and entity field custom properties. </summary>
		Private Shared Sub SetupCustomPropertyHashtables()
			' Both per-field dictionaries start empty. Their keys must match the field names
			' Propertyid and Comparableid.
			_customProperties = New Dictionary(Of String, String)()
			_fieldsCustomProperties = New Dictionary(Of String, Dictionary(Of String, String))()
			Dim fieldHashtable As Dictionary(Of String, String) = Nothing
			fieldHashtable = New Dictionary(Of String, String)()
			_fieldsCustomProperties.Add("Propertyid", fieldHashtable)
			fieldHashtable = New Dictionary(Of String, String)()
			_fieldsCustomProperties.Add("Comparableid", fieldHashtable)
		End Sub
#End Region

		''' <summary>Removes the sync logic for member _comparableproperty</summary>
		''' <param name="signalRelatedEntity">If set to true, it will call the related entity's UnsetRelatedEntity method</param>
		''' <param name="resetFKFields">if set to true it will also reset the FK fields pointing to the related entity</param>
		Private Sub DesetupSyncComparableproperty(ByVal signalRelatedEntity As Boolean, ByVal resetFKFields As Boolean)
			Me.PerformDesetupSyncRelatedEntity( _comparableproperty, New PropertyChangedEventHandler(AddressOf OnComparablepropertyPropertyChanged), "Comparableproperty", PropertycomparableEntity.Relations.ComparablepropertyEntityUsingComparableid, True, signalRelatedEntity, "Propertycomparable", resetFKFields, New Integer() { CInt(PropertycomparableFieldIndex.Comparableid) } )		
			' The field is cleared only after PerformDesetupSyncRelatedEntity has received the old
			' reference, which it needs in order to detach.
			Me._comparableproperty = Nothing
		End Sub

		''' <summary>setups the sync logic for member _comparableproperty</summary>
		''' <param name="relatedEntity">Instance to set as the related entity of type entityType</param>
		Private Sub SetupSyncComparableproperty(ByVal relatedEntity As IEntity2)
			' A different current related entity is detached first, with signalling and FK reset both on.
			' The old entity is told about the change before the new one takes its place.
			If Not _comparableproperty Is relatedEntity Then
				DesetupSyncComparableproperty(True, True)
				Me._comparableproperty = CType(relatedEntity, ComparablepropertyEntity)
				Me.PerformSetupSyncRelatedEntity( _comparableproperty, New PropertyChangedEventHandler(AddressOf OnComparablepropertyPropertyChanged), "Comparableproperty", PropertycomparableEntity.Relations.ComparablepropertyEntityUsingComparableid, True, New String() { } )
			End If
		End Sub

		''' <summary>Handles property changed events of related entity of type 'ComparablepropertyEntity'. These events are always forwarded by the entity that's set in _comparableproperty</summary>
		Private Sub OnComparablepropertyPropertyChanged(ByVal sender as Object, ByVal e as PropertyChangedEventArgs )
			' Property changes on the related entity are received but currently cause no action.
			Select Case e.PropertyName
				Case Else
			End Select
		End Sub
		''' <summary>Removes the sync logic for member _propertylead</summary>
		''' <param name="signalRelatedEntity">If set to true, it will call the related entity's UnsetRelatedEntity method</param>
		''' <param name="resetFKFields">if set to true it will also reset the FK fields pointing to the related entity</param>
		Private Sub DesetupSyncPropertylead(ByVal signalRelatedEntity As Boolean, ByVal resetFKFields As Boolean)
			Me.PerformDesetupSyncRelatedEntity( _propertylead, New PropertyChangedEventHandler(AddressOf OnPropertyleadPropertyChanged), "Propertylead", PropertycomparableEntity.Relations.PropertyleadEntityUsingPropertyid, True, signalRelatedEntity, "Propertycomparable", resetFKFields, New Integer() { CInt(PropertycomparableFieldIndex.Propertyid) } )		
			Me._propertylead = Nothing
		End Sub

		''' <summary>setups the sync logic for member _propertylead</summary>
		''' <param name="relatedEntity">Instance to set as the related entity of type entityType</param>
		Private Sub SetupSyncPropertylead(ByVal relatedEntity As IEntity2)
			If Not _propertylead Is relatedEntity Then
				DesetupSyncPropertylead(True, True)
				Me._propertylead = CType(relatedEntity, PropertyleadEntity)
				Me.PerformSetupSyncRelatedEntity( _propertylead, New PropertyChangedEventHandler(AddressOf OnPropertyleadPropertyChanged), "Propertylead", PropertycomparableEntity.Relations.PropertyleadEntityUsingPropertyid, True, New String() { } )
			End If
		End Sub

		''' <summary>Handles property changed events of related entity of type 'PropertyleadEntity'. These events are always forwarded by the entity that's set in _propertylead</summary>
		Private Sub OnPropertyleadPropertyChanged(ByVal sender as Object, ByVal e as PropertyChangedEventArgs )
			' Property changes on the related entity are received but currently cause no action.
			Select Case e.PropertyName
				Case Else
			End Select
		End Sub

		''' <summary>Initializes this entity with the user supplied information.</summary>
		''' <param name="validator">IValidator instance to set in this entity.</param>
		''' <param name="fields">Fields object to set in the this entity.</param>
		''' <remarks>Uses the validator if specified.</remarks>
		Protected Overridable Overloads Sub InitClassEmpty(ByVal validator As IValidator, ByVal fields As IEntityFields2)
			OnInitializing()

			' The fields are set first, then the entity is marked new and given its validator.
			' InitClassMembers runs after that, and OnInitialized runs last, once everything is in
			' place.
			Me.Fields = fields
			Me.IsNew = True
			Me.Validator = validator
			InitClassMembers()

			'__LLBLGENPRO_USER_CODE_REGION_START InitClassEmpty
			'__LLBLGENPRO_USER_CODE_REGION_END
			OnInitialized()
		End Sub

#Region "Class Property Declarations"
		''' <summary>The relations object holding all relations of this entity with other entity classes.</summary>
		Public Shared ReadOnly Property Relations() As PropertycomparableRelations
			Get
				' A new relations object is created on every access, so callers do not share one
				' instance.
				Return New PropertycomparableRelations()
			End Get
		End Property
#End Region

#Region "Custom Property Hashtable Setup"
		''' <summary>Property which provides direct access to the (generated code only) customproperty hashtable of this entity, mapped onto this entity</summary>
		Public Shared ReadOnly Property CustomProperties() as Dictionary(Of String, String)
			Get
				return _customProperties
			End Get
		End Property
#End Region

		''' <summary>Creates a new PrefetchPathElement2 object which contains all the information to prefetch the related entities of type 'Comparableproperty' for this entity.</summary>
		''' <returns>Ready to use IPrefetchPathElement2 implementation.</returns>
		Public Shared ReadOnly Property PrefetchPathComparableproperty() As IPrefetchPathElement2
			Get
				' The first number, 58, is the same value LLBLGenProEntityTypeValue returns for
				' this entity. The relation and the name "Comparableproperty" must match the cases
				' handled in SetRelatedEntityProperty.
				Return New PrefetchPathElement2(New HelperClasses.EntityCollection(EntityFactoryCache2.GetEntityFactory(GetType(ComparablepropertyEntityFactory))), _
					PropertycomparableEntity.Relations.ComparablepropertyEntityUsingComparableid, _
					58, 16, 0, Nothing, Nothing, Nothing, Nothing, "Comparableproperty", SD.LLBLGen.Pro.ORMSupportClasses.RelationType.ManyToOne)
			End Get
		End Property

		''' <summary>Creates a new PrefetchPathElement2 object which contains all the information to prefetch the related entities of type 'Propertylead' for this entity.</summary>
		''' <returns>Ready to use IPrefetchPathElement2 implementation.</returns>
		Public Shared ReadOnly Property PrefetchPathPropertylead() As IPrefetchPathElement2
			Get
				' As above; the name "Propertylead" must match a case in SetRelatedEntityProperty.
				Return New PrefetchPathElement2(New HelperClasses.EntityCollection(EntityFactoryCache2.GetEntityFactory(GetType(PropertyleadEntityFactory))), _
					PropertycomparableEntity.Relations.PropertyleadEntityUsingPropertyid, _
					58, 60, 0, Nothing, Nothing, Nothing, Nothing, "Propertylead", SD.LLBLGen.Pro.ORMSupportClasses.RelationType.ManyToOne)
			End Get
		End Property

		''' <summary>The custom properties for the type of this entity instance.</summary>
		<XmlIgnore()> _
		<Browsable(False)> _
		Public Overrides ReadOnly Property CustomPropertiesOfType() As Dictionary(Of String, String)
			Get
				Return PropertycomparableEntity.CustomProperties
			End Get
		End Property

#Region "Custom Property Hashtable per field Setup"
		''' <summary>Property which provides direct access to the (generated code only) fields custom properties hashtable, mapped onto this entity</summary>
		Public Shared ReadOnly Property FieldsCustomProperties() as Dictionary(Of String, Dictionary(Of String, String))
			Get
				return _fieldsCustomProperties
			End Get
		End Property
#End Region

		''' <summary>The custom properties for the fields of the type of this entity instance.</summary>
		<XmlIgnore()> _
		<Browsable(False)> _
		Public Overrides ReadOnly Property FieldsCustomPropertiesOfType() As Dictionary(Of String, Dictionary(Of String, String))
			Get
				Return PropertycomparableEntity.FieldsCustomProperties
			End Get
		End Property

		''' <summary>The Propertyid property of the Entity Propertycomparable</summary>
		Public Overridable Property Propertyid() As System.String
			Get
				Return CType(GetValue(CInt(PropertycomparableFieldIndex.Propertyid), True), System.String)
			End Get
			Set(ByVal value As System.String)
				SetValue(CInt(PropertycomparableFieldIndex.Propertyid), value)
			End Set
		End Property

		''' <summary>The Comparableid property of the Entity Propertycomparable</summary>
		Public Overridable Property Comparableid() As System.String
			Get
				Return CType(GetValue(CInt(PropertycomparableFieldIndex.Comparableid), True), System.String)
			End Get
			Set(ByVal value As System.String)
				SetValue(CInt(PropertycomparableFieldIndex.Comparableid), value)
			End Set
		End Property

		''' <summary>Gets / sets related entity of type 'ComparablepropertyEntity'.</summary>
		<Browsable(False)> _
		Public Overridable Property Comparableproperty() As ComparablepropertyEntity
			Get
				Return _comparableproperty
			End Get
			Set(ByVal value As ComparablepropertyEntity)
				' During deserialization the sync is set up directly on this side instead of being
				' routed through the related entity.
				If MyBase.IsDeserializing Then
					SetupSyncComparableproperty(value)
				Else
					' Assigning Nothing when no related entity is set does nothing.
					If value Is Nothing Then
						If Not _comparableproperty Is Nothing Then
							_comparableproperty.UnsetRelatedEntity(Me, "Propertycomparable")
						End If
					Else
						' Outside deserialization this setter never writes _comparableproperty
						' itself. The assignment goes through the related entity under the name
						' "Propertycomparable", so both sides of the relation are updated by that
						' route.
						CType(value, IEntity2).SetRelatedEntity(Me, "Propertycomparable")
					End If
				End If
			End Set
		End Property

		''' <summary>Gets / sets related entity of type 'PropertyleadEntity'.</summary>
		<Browsable(False)> _
		Public Overridable Property Propertylead() As PropertyleadEntity
			Get
				Return _propertylead
			End Get
			Set(ByVal value As PropertyleadEntity)
				If MyBase.IsDeserializing Then
					SetupSyncPropertylead(value)
				Else
					If value Is Nothing Then
						If Not _propertylead Is Nothing Then
							_propertylead.UnsetRelatedEntity(Me, "Propertycomparable")
						End If
					Else
						CType(value, IEntity2).SetRelatedEntity(Me, "Propertycomparable")
					End If
				End If
			End Set
		End Property

		''' <summary>Gets the type of the hierarchy this entity is in.</summary>
		<XmlIgnore()> _
		<Browsable(False)> _
		Protected Overrides ReadOnly Property LLBLGenProIsInHierarchyOfType() As InheritanceHierarchyType
			Get
				Return InheritanceHierarchyType.None
			End Get
		End Property

		''' <summary>Gets or sets a value indicating whether this entity is a subtype</summary>
		<Browsable(False)> _
		<XmlIgnore()> _
		Protected Overrides ReadOnly Property LLBLGenProIsSubType() As Boolean
			Get
				Return False
			End Get
		End Property

		''' <summary>Returns the EntityType enum value for this entity.</summary>
		<Browsable(False)> _
		<XmlIgnore()> _
		Public Overrides ReadOnly Property LLBLGenProEntityTypeValue() As Integer
			Get
				' This value must stay the same as the entity type number used in the prefetch
				' paths.
				Return 58
			End Get
		End Property

		''' <summary>All names of fields mapped onto a relation. Usable for in-memory filtering</summary>
		Public NotInheritable Class MemberNames
			''' <summary>
			''' These strings must stay the same as the relation names used in SetRelatedEntity and
			''' SetRelatedEntityProperty, because in-memory filtering looks members up by name.
			''' </summary>
			Public Shared ReadOnly Comparableproperty As String = "Comparableproperty"
			Public Shared ReadOnly Propertylead As String = "Propertylead"

			Private Sub New()
			End Sub
		End Class


#Region "Included Code"

#End Region
	End Class
End Namespace
