Imports System
Imports System.ComponentModel
Imports System.Collections
Imports System.Collections.Generic
Imports System.Runtime.Serialization
Imports System.Xml.Serialization
Imports SD.LLBLGen.Pro.ORMSupportClasses
Imports AlneLio.RealEstate.Data.FactoryClasses
Imports AlneLio.RealEstate.Data.HelperClasses
Imports AlneLio.RealEstate.Data.RelationClasses

Namespace EntityClasses
    ''' <summary>
    ''' Links one comparable property to one property lead. The pair of string keys Propertyid and
    ''' Comparable identifies a row, and each key is also the foreign key of one many-to-one
    ''' relation.
    ''' </summary>
    <Serializable()>
    Public Class ShortsalecomparableEntity
        Inherits CommonEntityBase

#Region " Class Member Declarations "
        ''' <summary>
        ''' Each member is the single related entity on the "one" side. It is kept in step with its
        ''' foreign key field by the SetupSync and DesetupSync methods below.
        ''' </summary>
        Private WithEvents _comparableproperty As ComparablepropertyEntity
        Private WithEvents _propertylead As PropertyleadEntity

		''' <summary>
		''' These are shared by every instance and are filled once by the static constructor.
		''' </summary>
		Private Shared _customProperties As Dictionary(Of String, String)
		Private Shared _fieldsCustomProperties As Dictionary(Of String, Dictionary(Of String, String))

#End Region

		''' <summary> Static CTor for setting up all custom property hashtables.</summary>
		Shared Sub New()
			SetupCustomPropertyHashtables()
		End Sub

		''' <summary> CTor</summary>
		Public Sub New()
            MyBase.New("ShortsalecomparableEntity")
			InitClassEmpty(nothing, CreateFields())
		End Sub


		''' <summary> CTor</summary>
		''' <param name="fields">Fields object to set as the fields for this entity.</param>
		''' <remarks>Only used for entity fetch.</remarks>
		Public Sub New(fields As IEntityFields2)
			MyBase.New("ShortsalecomparableEntity")
			' This constructor is the only one that also calls SetName. Like the others, it still
			' runs InitClassEmpty, so Createtimestamp is stamped here too.
			SetName("ShortsalecomparableEntity")
			InitClassEmpty(nothing, fields)
		End Sub


		''' <summary> CTor</summary>
		''' <param name="validator">The custom validator object for this ShortsalecomparableEntity</param>
		Public Sub New(validator As IValidator)
            MyBase.New("ShortsalecomparableEntity")
			InitClassEmpty(validator, CreateFields())
		End Sub

		''' <summary> CTor</summary>
		''' <param name="propertyid">PK value for Shortsalecomparable which data should be fetched into this Shortsalecomparable object</param>
		''' <param name="comparable">PK value for Shortsalecomparable which data should be fetched into this Shortsalecomparable object</param>
		Public Sub New(propertyid As System.String, comparable As System.String)
			MyBase.New("ShortsalecomparableEntity")
			InitClassEmpty(nothing, CreateFields())
			' InitClassEmpty has to run first because it installs the field set these setters
			' write into. Only the key values are assigned here.
			Me.Propertyid = propertyid
			Me.Comparable = comparable
		End Sub

		''' <summary> CTor</summary>
		''' <param name="propertyid">PK value for Shortsalecomparable which data should be fetched into this Shortsalecomparable object</param>
		''' <param name="comparable">PK value for Shortsalecomparable which data should be fetched into this Shortsalecomparable object</param>
		''' <param name="validator">The custom validator object for this ShortsalecomparableEntity</param>
		Public Sub New(propertyid As System.String, comparable As System.String, validator As IValidator)
			MyBase.New("ShortsalecomparableEntity")
			InitClassEmpty(validator, CreateFields())
			Me.Propertyid = propertyid
			Me.Comparable = comparable
		End Sub

		''' <remarks>Serialization constructor. To be used by .NET Serialization only!!</remarks>
		<EditorBrowsable(EditorBrowsableState.Never)>
		Protected Sub New(info As SerializationInfo, context As StreamingContext)
			MyBase.New(info, context)
			' In Fast mode the related entities are neither written nor read. This check has to
			' match the one in GetObjectData, or GetValue would ask for keys that were never
			' written.
			If SerializationHelper.Optimization = SerializationOptimization.[Fast] Then
               Return
            End If

			' GetObjectData writes Nothing when the entity is marked for deletion, so each
			' restored member may be null. The AfterSave handler is attached only when a member is
			' present.
			_comparableproperty = CType(info.GetValue("_comparableproperty", GetType(ComparablepropertyEntity)), ComparablepropertyEntity)
			If (Not (_comparableproperty) Is Nothing) Then
				AddHandler _comparableproperty.AfterSave, AddressOf OnEntityAfterSave
			End If
			_propertylead = CType(info.GetValue("_propertylead", GetType(PropertyleadEntity)), PropertyleadEntity)
			If (Not (_propertylead) Is Nothing) Then
				AddHandler _propertylead.AfterSave, AddressOf OnEntityAfterSave
			End If

			' This runs only after both related members have been restored.
			FixupDeserialization(FieldInfoProviderSingleton.GetInstance())
		End Sub

		''' <summary>Performs the desync setup when an FK field has been changed. The entity referenced based on the FK field will be dereferenced and sync info will be removed.</summary>
		''' <param name="fieldIndex">The fieldindex.</param>
		Protected Overrides Sub PerformDesyncSetupFKFieldChange(fieldIndex As Integer)
			' Changing a key field detaches the entity that the old value pointed to. Propertyid
			' maps to Propertylead, and Comparable maps to Comparableproperty. The foreign key is
			' not reset here, so the value that was just assigned is kept.
			Select Case CType(fieldIndex, ShortsalecomparableFieldIndex)
				Case ShortsalecomparableFieldIndex.Propertyid
					DesetupSyncPropertylead(True, False)
				Case ShortsalecomparableFieldIndex.Comparable
					DesetupSyncComparableproperty(True, False)
				Case Else
					MyBase.PerformDesyncSetupFKFieldChange(fieldIndex)
			End Select
		End Sub

#Region "Custom Entity code"
    
		''' <summary> Sets the related entity property to the entity specified. If the property is a collection, it will add the entity specified to that collection.</summary>
		''' <param name="propertyName">Name of the property.</param>
		''' <param name="entity">Entity to set as an related entity.</param>
		''' <remarks>Used by prefetch path logic.</remarks>
		<EditorBrowsable(EditorBrowsableState.Never)>
		Public Overrides Sub SetRelatedEntityProperty(propertyName As String, entity As IEntity2)
			Select Case propertyName
		
				' The names "Comparableproperty" and "Propertylead" must match the prefetch path
				' element names, SetRelatedEntity, UnsetRelatedEntity, GetRelatedData and
				' MemberNames.
				Case "Comparableproperty"
					Comparableproperty = CType(entity, ComparablepropertyEntity)
					Exit Select
				Case "Propertylead"
					Propertylead = CType(entity, PropertyleadEntity)
					Exit Select
                Case Else

                    Exit Select
			End Select
		End Sub

		''' <summary> Checks whether the relation specified by the passed property name is a one way / single sided relation. If it is, it will set the isDirty when a new related entity
		'''  is set for this entity</summary>
		''' <param name="propertyName">Name of the property.</param>
		''' <returns>True if the call resulted in making this entity dirty, false otherwise.</returns>
		<EditorBrowsable(EditorBrowsableState.Never)>
		Protected Overrides Function CheckOneWayRelations(propertyName As String) As Boolean
				Dim numberOfOneWayRelations As Integer = 0
                Select Case propertyName
                    Case Nothing
                        ' numberOfOneWayRelations is always 0 here, so the result is the base
                        ' class result.
                        Return (numberOfOneWayRelations > 0) Or MyBase.CheckOneWayRelations(Nothing)
                    Case Else
                        Return MyBase.CheckOneWayRelations(propertyName)
                End Select
        End Function

		''' <summary> Sets the related entity property to the entity specified. If the property is a collection, it will add the entity specified to that collection.</summary>
		''' <param name="relatedEntity">Entity to set as an related entity.</param>
		''' <param name="fieldName">Name of the field.</param>
		''' <remarks>Used by prefetch path logic.</remarks>
		<EditorBrowsable(EditorBrowsableState.Never)>
		Public Overrides Sub SetRelatedEntity(relatedEntity As IEntity2, fieldName As String)
			Select Case fieldName
				Case "Comparableproperty"
					' SetupSync detaches and signals any previously linked entity before the new
					' one is stored.
					SetupSyncComparableproperty(relatedEntity)
					OnRelatedEntitySet(relatedEntity, fieldName)
					Exit Select
				Case "Propertylead"
					SetupSyncPropertylead(relatedEntity)
					OnRelatedEntitySet(relatedEntity, fieldName)
					Exit Select
                Case Else

                    Exit Select
            End Select
		End Sub

		''' <summary> Unsets the related entity property equals to the entity specified. If the property is a collection, it will remove the entity specified from that collection.</summary>
		''' <param name="relatedEntity">Entity to unset as an related entity.</param>
		''' <param name="fieldName">Name of the field.</param>
		''' <param name="signalRelatedEntityManyToOne">if set to true, and performing a remove action to a many-to-one relation, it will also call the reverse remove action on the related entity.</param>
		<EditorBrowsable(EditorBrowsableState.Never)>
		Public Overrides Sub UnsetRelatedEntity(relatedEntity As IEntity2, fieldName As String, signalRelatedEntityManyToOne As Boolean)
			Select Case fieldName
				Case "Comparableproperty"
					' The related entity is not signalled back, and the Comparable foreign key
					' field is reset to match the removed link.
					DesetupSyncComparableproperty(False, true)
					OnRelatedEntityUnset(relatedEntity, fieldName)
					Exit Select
				Case "Propertylead"
					DesetupSyncPropertylead(False, true)
					OnRelatedEntityUnset(relatedEntity, fieldName)
					Exit Select
				Case Else

					Exit Select
            End Select
		End Sub

		''' <summary> Gets a list of all entities that DEPEND on this entity.</summary>
		''' <returns>A list with all entities depending on this entity.</returns>
		Public Overrides Function GetDependingRelatedEntities() As List(Of IEntity2)
            ' No entity depends on this one, so the list is always empty.
            Dim toReturn As New List(Of IEntity2)()
			Return toReturn
		End Function

		''' <summary> Gets a list of all entities that this entity DEPENDS on.</summary>
		''' <returns>A list with all entities this entity depends on.</returns>
		Public Overrides Function GetDependentRelatedEntities() As List(Of IEntity2)
            ' Only members that are set are listed. With both navigators unset, this returns an
            ' empty list.
            Dim toReturn As New List(Of IEntity2)()
			If ( Not (_comparableproperty) Is Nothing) Then
				toReturn.Add(_comparableproperty)
			End If
			If ( Not (_propertylead) Is Nothing) Then
				toReturn.Add(_propertylead)
			End If
            Return toReturn
		End Function

		''' <summary> Gets a list of all entity collections stored as member variables in this entity.</summary>
		''' <returns>a list of all entity collections stored as member variables in this entity.</returns>
		Public Overrides Function GetMemberEntityCollections() As List(Of IEntityCollection2)
            Dim toReturn As New List(Of IEntityCollection2)()
                Return toReturn
		End Function

#Region "Custom Entity Serialization"
		''' <summary>Custom .NET serialization routine. GetObjectData doesn' call the baseclass implementation, as it could result into a maximally deep serialization of the graph,
		'''  due to the fact that we can serialize the entire graph. This would result (often silently) in severe performance choke- and bottlenecks which we do not want.
		'''  Instead, all subclasses implement this method for the class-to-serialize-specific members and call the base class implementation to serialize its own stuff.</summary>
		Public Overloads Overrides Sub GetObjectData(info as SerializationInfo, context as StreamingContext)
			If SerializationHelper.Optimization <> SerializationOptimization.[Fast] Then
				Dim entityToSerialize As IEntity2
				entityToSerialize = Nothing

				' We don't serialize Entities of which this entity is a subtype of, as they will serialize this instance (and we save some bandwith ;))
				' We also don't serialize any related data of parent entities in the entity hierarchy. This data will be serialized by them.
				entityToSerialize = Nothing
				' An entity marked for deletion serializes Nothing for its related entities. The
				' key is still written, so the deserialization constructor can always read it.
				If Not  MarkedForDeletion Then
					entityToSerialize = _comparableproperty
				End If
				info.AddValue("_comparableproperty", entityToSerialize)
				entityToSerialize = Nothing
				If Not  MarkedForDeletion Then
					entityToSerialize = _propertylead
				End If
				info.AddValue("_propertylead", entityToSerialize)
			End If

			' The base class serializes its own state after the related members have been added.
			MyBase.GetObjectData(info, context)
		End Sub
#End Region

		''' <summary> Tests if the value read from the database for the field represented by the passed in index is NULL. </summary>
		''' <param name="fieldIndex">The field index.</param>
		''' <returns> true if the field value represent by the field is NULL, false otherwise.</returns>
		''' <remarks>Should not be used for testing if the current field value (eg. when IsDirty = true) is null. Use the Is[Field]Null() method for that.</remarks>
		Public Function TestOriginalFieldValueForNull(fieldIndex As ShortsalecomparableFieldIndex) As Boolean
			' This reads the field's null flag rather than its current value. A null assigned
			' after the fetch is detected by TestCurrentFieldValueForNull instead.
			Return Fields(CInt(fieldIndex)).IsNull
		End Function

		''' <summary> Tests if the current value for the field represented by the passed in index is NULL</summary>
		''' <param name="fieldIndex">The field index.</param>
		''' <returns> true if the field value represent by the field is NULL, false otherwise.</returns>
        Public Function TestCurrentFieldValueForNull(fieldIndex As ShortsalecomparableFieldIndex) As Boolean
            Return CheckIfCurrentFieldValueIsNull(CInt(fieldIndex))
        End Function

        ''' <summary> Gets all relations of this entity.</summary>
        ''' <returns>a list of all relations of this entity.</returns>
        Public Overrides Function GetAllRelations() As List(Of IEntityRelation)
            Return New RelationClasses.ShortsalecomparableRelations().GetAllRelations()
        End Function

        ''' <summary> Creates a new IRelationPredicateBucket object which contains the predicate expression and relation collection to fetch the related entity of type 'Comparableproperty'.</summary>
        ''' <returns></returns>
        Public Overridable Function GetRelationInfoComparableproperty() As IRelationPredicateBucket
            Dim comparablepropertyRelationBucket As IRelationPredicateBucket = New RelationPredicateBucket()

            ' This fetches the comparable property whose Comparablepropertyid equals this entity's
            ' Comparable value.
            comparablepropertyRelationBucket.PredicateExpression.Add(New FieldCompareValuePredicate(ComparablepropertyFields.Comparablepropertyid, Nothing, ComparisonOperator.Equal, Me.Comparable))

            Return comparablepropertyRelationBucket
        End Function

        ''' <summary> Creates a new IRelationPredicateBucket object which contains the predicate expression and relation collection to fetch the related entity of type 'Propertylead'.</summary>
        ''' <returns></returns>
        Public Overridable Function GetRelationInfoPropertylead() As IRelationPredicateBucket
            Dim propertyleadRelationBucket As IRelationPredicateBucket = New RelationPredicateBucket()

            ' This fetches the lead whose Propertyleadid equals this entity's Propertyid value.
            propertyleadRelationBucket.PredicateExpression.Add(New FieldCompareValuePredicate(PropertyleadFields.Propertyleadid, Nothing, ComparisonOperator.Equal, Me.Propertyid))

            Return propertyleadRelationBucket
        End Function

	    ''' <summary>Creates a new IEntityFields2 object.</summary>
		''' <returns>Newly created IEntityFields2 object.</returns>
		Protected Overridable Function CreateFields() As IEntityFields2
			return EntityFieldsFactory.CreateEntityFieldsObject(EntityType.ShortsalecomparableEntity)
		End Function

        ''' <summary>Creates the entity factory for this type.</summary>
        ''' <returns>The entity factory for this type.</returns>
        Protected Overrides Function CreateEntityFactory() As IEntityFactory2
			' The factory comes from the shared cache rather than being created for each entity.
			return CType(EntityFactoryCache2.GetEntityFactory(GetType(ShortsalecomparableEntityFactory)), IEntityFactory2)
		End Function
		
		''' <summary>Adds the member collections to the collection queue (SaveMemberQueue, FetchMemberQueue or DeleteMemberQueue).</summary>
		''' <param name="collectionsQueue">The collections queue to add the member collections to.</param>
		Protected Overrides Sub AddToMemberEntityCollectionsQueue(collectionsQueue as Queue(Of IEntityCollection2)) 
			MyBase.AddToMemberEntityCollectionsQueue(collectionsQueue)
		End Sub

		''' <summary>Gets the member collections queue (SaveMemberQueue, FetchMemberQueue or DeleteMemberQueue).</summary>
		''' <param name="collectionsQueue">The collections queue.</param>
		Protected Overrides Sub GetFromMemberEntityCollectionsQueue(collectionsQueue as Queue(Of IEntityCollection2)) 
			MyBase.GetFromMemberEntityCollectionsQueue(collectionsQueue)
		End Sub

		''' <summary>Determines whether this entity has populated member entity collections.</summary>
		''' <returns>true if this instance has dirty member entity collections</returns>
		''' <remarks>Specialized version for this entity</remarks>
		Protected Overrides Function HasPopulatedMemberEntityCollections() As Boolean
			Return MyBase.HasPopulatedMemberEntityCollections()
		End Function

		''' <summary>Creates the member entity collections queue.</summary>
		''' <param name="collectionsQueue">The collections queue.</param>
		''' <param name="requiredQueue">The required queue.</param>
		Protected Overrides Sub CreateMemberEntityCollectionsQueue(collectionsQueue As Queue(Of IEntityCollection2), requiredQueue As Queue(Of Boolean))

			MyBase.CreateMemberEntityCollectionsQueue(collectionsQueue, requiredQueue)
		End Sub

		''' <summary>Initializes the TypeDefault list.</summary>
		''' <returns>Newly instantiated TypeDefaultValue provider class.</returns>
		Protected Overrides Function CreateTypeDefaultValueProvider() As ITypeDefaultValue
			Return New TypeDefaultValue()
		End Function

		''' <summary>Gets all related data objects, which are directly related with this entity based on the fields of this entity. Is usually used in combination with Add/Remove/Set, recursive traversing or with UI-databinding.
		''' This method returns all related entities which are not persisted on this dataobject instance. 
		''' To enforce the explicit fetch of extra entities an Prefetch Path should be passed to the Do fetch method</summary>
        ''' <returns>Name based list of related data objects</returns>
		Public Overrides Function GetRelatedData() As Dictionary(Of String, Object)
			Dim toReturn As New Dictionary(Of String, Object)()
			' Both keys are always present, and their values are null when a navigator is unset.
			toReturn.Add("Comparableproperty", _comparableproperty)
			toReturn.Add("Propertylead", _propertylead)
			Return toReturn
		End Function


		''' <summary> Adds the internals to the active context.</summary>
		Protected Overrides Sub AddInternalsToContext()
			If (Not ( _comparableproperty) Is Nothing) Then
				_comparableproperty.ActiveContext = ActiveContext
			End If
			If (Not ( _propertylead) Is Nothing) Then
				_propertylead.ActiveContext = ActiveContext
			End If
		End Sub

		''' <summary> Initializes the class members</summary>
		Protected Overridable Sub InitClassMembers()
			_comparableproperty = Nothing
			_propertylead = Nothing
			' Dependency injection runs after the members are cleared and before
			' OnInitClassMembersComplete is raised.
			PerformDependencyInjection()

			OnInitClassMembersComplete()
		End Sub

		''' <summary>Initializes the hashtables for the entity type and entity field custom properties.</summary>
		Private Shared Sub SetupCustomPropertyHashtables()
			_customProperties = New Dictionary(Of String, String)()
			_fieldsCustomProperties = New Dictionary(Of String, Dictionary(Of String, String))()

			Dim fieldHashtable As Dictionary(Of String, String) = Nothing
			fieldHashtable = New Dictionary(Of String, String)()
			' There is one empty dictionary per field, and each key must equal a field name.
			_fieldsCustomProperties.Add("Propertyid", fieldHashtable)
			fieldHashtable = New Dictionary(Of String, String)()
			_fieldsCustomProperties.Add("Comparable", fieldHashtable)
			fieldHashtable = New Dictionary(Of String, String)()
			_fieldsCustomProperties.Add("Createtimestamp", fieldHashtable)
			fieldHashtable = New Dictionary(Of String, String)()
			_fieldsCustomProperties.Add("Updatetimestamp", fieldHashtable)
			fieldHashtable = New Dictionary(Of String, String)()
			_fieldsCustomProperties.Add("Createuser", fieldHashtable)
			fieldHashtable = New Dictionary(Of String, String)()
			_fieldsCustomProperties.Add("Updateuser", fieldHashtable)
		End Sub

		''' <summary>Removes the sync logic for member _comparableproperty</summary>
		''' <param name="signalRelatedEntity">if set to true, it will call the related entity's UnsetRelatedEntity method</param>
		''' <param name="resetFKFields">if set to true it will also reset the FK fields pointing to the related entity</param>
        Private Sub DesetupSyncComparableproperty(signalRelatedEntity As Boolean, resetFKFields As Boolean)
			' The integer array names the foreign key field (Comparable) that is cleared when
			' resetFKFields is true. "Shortsalecomparable" is the name the related entity is
			' signalled with.
			PerformDesetupSyncRelatedEntity( _comparableproperty, New PropertyChangedEventHandler( AddressOf OnComparablepropertyPropertyChanged ), "Comparableproperty", Relations.ComparablepropertyEntityUsingComparable, true, signalRelatedEntity, "Shortsalecomparable", resetFKFields, new Integer() { CInt(ShortsalecomparableFieldIndex.Comparable) } )
            ' The member is cleared only after the desync call, because that call needs the old
            ' reference to detach its handler.
            _comparableproperty = Nothing
        End Sub
        ''' <summary>Setups the sync logic for member _comparableproperty</summary>
        ''' <param name="relatedEntity">Instance to set as the related entity of type entityType</param>
        Private Sub SetupSyncComparableproperty(relatedEntity As IEntity2)
			' The old entity must be detached before the member is overwritten. Otherwise its
			' handler and back-reference would stay attached.
			DesetupSyncComparableproperty(true, true)
            _comparableproperty = CType(relatedEntity, ComparablepropertyEntity)
			' No related field names are synced, and OnComparablepropertyPropertyChanged reacts to
			' no property names.
			PerformSetupSyncRelatedEntity( _comparableproperty, New PropertyChangedEventHandler( AddressOf OnComparablepropertyPropertyChanged ), "Comparableproperty", Relations.ComparablepropertyEntityUsingComparable, true, New String() { } )
        End Sub

		''' <summary>Handles property change notifications of a related entity of this entity, which has to be reset on save of this entity.</summary>
		Private Sub OnComparablepropertyPropertyChanged(sender as Object, e as PropertyChangedEventArgs)
			' Every property name falls through to Case Else, so changes on the related entity
			' currently have no effect here.
			Select Case e.PropertyName
		
				Case Else

                    Exit Select
			End Select
		End Sub
		''' <summary>Removes the sync logic for member _propertylead</summary>
		''' <param name="signalRelatedEntity">if set to true, it will call the related entity's UnsetRelatedEntity method</param>
		''' <param name="resetFKFields">if set to true it will also reset the FK fields pointing to the related entity</param>
        Private Sub DesetupSyncPropertylead(signalRelatedEntity As Boolean, resetFKFields As Boolean)
			' Same pattern as DesetupSyncComparableproperty, with Propertyid as the foreign key
			' field to reset.
			PerformDesetupSyncRelatedEntity( _propertylead, New PropertyChangedEventHandler( AddressOf OnPropertyleadPropertyChanged ), "Propertylead", Relations.PropertyleadEntityUsingPropertyid, true, signalRelatedEntity, "Shortsalecomparable", resetFKFields, new Integer() { CInt(ShortsalecomparableFieldIndex.Propertyid) } )
            _propertylead = Nothing
        End Sub
        ''' <summary>Setups the sync logic for member _propertylead</summary>
        ''' <param name="relatedEntity">Instance to set as the related entity of type entityType</param>
        Private Sub SetupSyncPropertylead(relatedEntity As IEntity2)
			' The old lead must be detached before the member is overwritten.
			DesetupSyncPropertylead(true, true)
            _propertylead = CType(relatedEntity, PropertyleadEntity)
			PerformSetupSyncRelatedEntity( _propertylead, New PropertyChangedEventHandler( AddressOf OnPropertyleadPropertyChanged ), "Propertylead", Relations.PropertyleadEntityUsingPropertyid, true, New String() { } )
        End Sub

		''' <summary>Handles property change notifications of a related entity of this entity, which has to be reset on save of this entity.</summary>
		Private Sub OnPropertyleadPropertyChanged(sender as Object, e as PropertyChangedEventArgs)
			' Every property name falls through, so lead changes currently have no effect here.
			Select Case e.PropertyName
		
				Case Else

                    Exit Select
			End Select
		End Sub
		

		''' <summary>Initializes the class with empty data, as if it is a new Entity.</summary>
		''' <param name="validator">The validator object for this ShortsalecomparableEntity</param>
		''' <param name="fields">Fields of this entity</param>
		Protected Overridable Sub InitClassEmpty(validator As IValidator, fields As IEntityFields2) 

			' The order matters. Fields must be set before IsNew, the validator and member
			' initialization, and Createtimestamp can only be written once the fields exist.
			OnInitializing()

			Me.Fields = fields
			IsNew = True

			Me.Validator = validator

			InitClassMembers()


            ' Every constructor passes through here, so Createtimestamp is set to local machine
            ' time, not UTC, at construction.
            Createtimestamp = CDate(System.DateTime.Now) 
            OnInitialized()
		End Sub 

#End Region

#Region "Class Property Declarations"

		''' <summary>Gets the Relations object holding all relations of this entity with other entity classes.</summary>
		Public Shared ReadOnly Property Relations() As RelationClasses.ShortsalecomparableRelations
			Get
				' A new relations object is created on every access.
				Return New RelationClasses.ShortsalecomparableRelations()
			End Get
		End Property		

		''' <summary>Gets the custom properties hashtable of this entity type.</summary>
		Public Shared ReadOnly Property CustomProperties() As Dictionary(Of String, String)
			Get
				Return _customProperties
			End Get
		End Property

		''' <summary>Gets the type of the Entity class which is to be used in the constructed prefetch path for the parameter 'path' for the relation to ComparablepropertyEntity over the m:1 relation between the ShortsalecomparableEntity and the ComparablepropertyEntity</summary>
		Public Shared ReadOnly Property PrefetchPathComparableproperty() As IPrefetchPathElement2
			Get
				' A new prefetch element is built on each access. "Comparableproperty" must match
				' the case in SetRelatedEntityProperty so that fetched entities are assigned.
				Return new PrefetchPathElement2(New EntityCollection(EntityFactoryCache2.GetEntityFactory(GetType(ComparablepropertyEntityFactory))), Relations.ComparablepropertyEntityUsingComparable, CType(EntityType.ShortsalecomparableEntity, Integer), CType(EntityType.ComparablepropertyEntity, Integer), 0, Nothing, Nothing, nothing, Nothing, "Comparableproperty", SD.LLBLGen.Pro.ORMSupportClasses.RelationType.ManyToOne)
			End Get
		End Property 

		''' <summary>Gets the type of the Entity class which is to be used in the constructed prefetch path for the parameter 'path' for the relation to PropertyleadEntity over the m:1 relation between the ShortsalecomparableEntity and the PropertyleadEntity</summary>
		Public Shared ReadOnly Property PrefetchPathPropertylead() As IPrefetchPathElement2
			Get
				' "Propertylead" must match the case in SetRelatedEntityProperty.
				Return new PrefetchPathElement2(New EntityCollection(EntityFactoryCache2.GetEntityFactory(GetType(PropertyleadEntityFactory))), Relations.PropertyleadEntityUsingPropertyid, CType(EntityType.ShortsalecomparableEntity, Integer), CType(EntityType.PropertyleadEntity, Integer), 0, Nothing, Nothing, nothing, Nothing, "Propertylead", SD.LLBLGen.Pro.ORMSupportClasses.RelationType.ManyToOne)
			End Get
		End Property 

		<Browsable(false)>
		<XmlIgnore()>
		Public Overrides ReadOnly Property CustomPropertiesOfType() As Dictionary(Of String, String)		
			Get
				' This exposes the shared type dictionary, not a per-instance copy.
				Return CustomProperties
			End Get
		End Property

        ''' <summary>Gets the custom properties hashtable of this element which belong to the entity type and its fields, specified by Field Custom Property target. The first dictionary level is keyed with the fieldname, the second with the property name.
		''' The entity type CustomProperties are accessible through the regular CustomProperties property</summary>
		Public Shared ReadOnly Property FieldsCustomProperties() As Dictionary(Of String, Dictionary(Of String, String))		
			Get
				Return _fieldsCustomProperties
			End Get
		End Property

		<XmlIgnore()>
		<Browsable(false)>
		Public Overrides ReadOnly Property FieldsCustomPropertiesOfType() As Dictionary(Of String, Dictionary(Of String,String))		
			Get
				Return FieldsCustomProperties
			End Get
		End Property

		Public Overridable Property Propertyid() as System.String
			Get
				' The key is stored as a string. Changing it through SetValue triggers
				' PerformDesyncSetupFKFieldChange.
				Return CType(GetValue(ShortsalecomparableFieldIndex.Propertyid, True), System.String)
			End Get
			Set
				SetValue(ShortsalecomparableFieldIndex.Propertyid, value)
			End Set
		End Property
		Public Overridable Property Comparable() as System.String
			Get
				Return CType(GetValue(ShortsalecomparableFieldIndex.Comparable, True), System.String)
			End Get
			Set
				SetValue(ShortsalecomparableFieldIndex.Comparable, value)
			End Set
		End Property
		''' <summary>
		''' The type is the non-nullable DateTime, so an unset database value cannot be represented
		''' as null through this property.
		''' </summary>
		Public Overridable Property Createtimestamp() as System.DateTime
			Get
				Return CType(GetValue(ShortsalecomparableFieldIndex.Createtimestamp, True), System.DateTime)
			End Get
			Set
				SetValue(ShortsalecomparableFieldIndex.Createtimestamp, value)
			End Set
		End Property
		Public Overridable Property Updatetimestamp() as System.DateTime
			Get
				Return CType(GetValue(ShortsalecomparableFieldIndex.Updatetimestamp, True), System.DateTime)
			End Get
			Set
				SetValue(ShortsalecomparableFieldIndex.Updatetimestamp, value)
			End Set
		End Property
		Public Overridable Property Createuser() as System.String
			Get
				Return CType(GetValue(ShortsalecomparableFieldIndex.Createuser, True), System.String)
			End Get
			Set
				SetValue(ShortsalecomparableFieldIndex.Createuser, value)
			End Set
		End Property
		Public Overridable Property Updateuser() as System.String
			Get
				Return CType(GetValue(ShortsalecomparableFieldIndex.Updateuser, True), System.String)
			End Get
			Set
				SetValue(ShortsalecomparableFieldIndex.Updateuser, value)
			End Set
		End Property

	
		''' <summary> Represents the navigator which is mapped onto the association.</summary>
		<Browsable(false)> 
		Public Overridable Property Comparableproperty() As ComparablepropertyEntity
			Get
				Return _comparableproperty
			End Get
			Set
				' During deserialization the link is set up directly, without calling the related
				' entity. Otherwise the assignment is routed through the related entity using the
				' name "Shortsalecomparable".
				If IsDeserializing Then
                   	SetupSyncComparableproperty(value)
                Else If value Is Nothing Then
                    ' Assigning Nothing when nothing is linked does nothing.
                    If (Not (_comparableproperty) Is Nothing) Then
							_comparableproperty.UnsetRelatedEntity(Me, "Shortsalecomparable")
                    End If
				Else
					CType(value, IEntity2).SetRelatedEntity(Me, "Shortsalecomparable")
				End If
			End Set
		End Property
	
		''' <summary> Represents the navigator which is mapped onto the association.</summary>
		<Browsable(false)> 
		Public Overridable Property Propertylead() As PropertyleadEntity
			Get
				Return _propertylead
			End Get
			Set
				' This follows the same rules as Comparableproperty: direct setup while
				' deserializing, and otherwise routing through the lead.
				If IsDeserializing Then
                   	SetupSyncPropertylead(value)
                Else If value Is Nothing Then
                    ' Assigning Nothing when no lead is linked does nothing.
                    If (Not (_propertylead) Is Nothing) Then
							_propertylead.UnsetRelatedEntity(Me, "Shortsalecomparable")
                    End If
				Else
					CType(value, IEntity2).SetRelatedEntity(Me, "Shortsalecomparable")
				End If
			End Set
		End Property
	
		<XmlIgnore()>
		<Browsable(false)>
		Protected Overrides ReadOnly Property LLBLGenProIsInHierarchyOfType() As InheritanceHierarchyType
			Get
				Return InheritanceHierarchyType.None
			End Get
        End Property

		<Browsable(false)>
		<XmlIgnore()>
		Protected Overrides ReadOnly Property LLBLGenProIsSubType() As Boolean
			Get
				Return False
			End Get
		End Property

		<XmlIgnore()>
		<Browsable(false)>
		Public Overrides ReadOnly Property LLBLGenProEntityTypeValue() As Integer
			Get
				Return CInt(EntityType.ShortsalecomparableEntity)
			End Get
        End Property

#End Region

		''' <summary>All names of fields mapped onto a relation. Usable for in-memory filtering</summary>
		Public NotInheritable Class MemberNames
			''' <summary>
			''' The private constructor keeps this holder of name constants from being instantiated.
			''' </summary>
			Private Sub New()
			End Sub
			''' <summary>Member name Comparableproperty</summary>
			Public Shared ReadOnly Comparableproperty As String = "Comparableproperty"
			''' <summary>Member name Propertylead</summary>
			Public Shared ReadOnly Propertylead As String = "Propertylead"
		End Class

	End Class
End Namespace
