Imports System.ComponentModel
Imports System.Xml.Serialization
Imports System.Runtime.Serialization
Imports SD.LLBLGen.Pro.ORMSupportClasses
Imports AlneLio.RealEstate.Data.FactoryClasses
Imports AlneLio.RealEstate.Data.HelperClasses
Imports AlneLio.RealEstate.Data.RelationClasses


Namespace EntityClasses
	''' <summary>
	''' Entity class which represents the entity 'Arearepairestimate'.<br/><br/>
	''' </summary>
	<Serializable()> _
	Public Class ArearepairestimateEntity
		Inherits EstimateEntity

		''' <summary>
		''' Holds the referenced area, or Nothing when none is set. It is changed only through
		''' SetupSyncArea__ and DesetupSyncArea__, and InitClassMembers and the deserializing
		''' constructor also set it.
		''' </summary>
		Private WithEvents _area__ As AreaEntity

		''' <summary>
		''' Shared across all instances and filled once in the shared constructor.
		''' </summary>
		Private Shared _customProperties As Dictionary(Of String, String)
		Private Shared _fieldsCustomProperties As Dictionary(Of String, Dictionary(Of String, String))

		''' <summary>
		''' Static CTor for setting up custom property hashtables.
		''' </summary>
		Shared Sub New()
			SetupCustomPropertyHashtables()
		End Sub

		''' <summary> CTor</summary>
		Public Sub New()
			MyBase.New()
			' Every constructor sets this name after the base constructor. It is the same string
			' used for the inheritance lookups and the type filter below.
			Me.SetName("ArearepairestimateEntity")
		End Sub

		''' <summary> CTor</summary>
		''' <param name="fields">Fields object to set as the fields for this entity.</param>
		Public Sub New(ByVal fields As IEntityFields2)
			MyBase.New(fields)
			Me.SetName("ArearepairestimateEntity")
		End Sub

		''' <summary> CTor</summary>
		''' <param name="validator">The custom validator object for this ArearepairestimateEntity</param>
		Public Sub New(ByVal validator As IValidator)
			MyBase.New(validator)
			Me.SetName("ArearepairestimateEntity")
		End Sub

		''' <summary> CTor</summary>
		Public Sub New(ByVal estimateid As System.String)
			MyBase.New(estimateid)
			Me.SetName("ArearepairestimateEntity")
		End Sub

		''' <summary> CTor</summary>
		Public Sub New(ByVal estimateid As System.String, ByVal validator As IValidator)
			MyBase.New(estimateid, validator)
			Me.SetName("ArearepairestimateEntity")
		End Sub

		''' <summary>Protected Constructor for deserialization.</summary>
		<EditorBrowsable(EditorBrowsableState.Never)> _
		Protected Sub New(ByVal info As SerializationInfo, ByVal context As StreamingContext)
			MyBase.New(info, context)

			' Under Fast optimization GetObjectData writes no "_area__" entry, so this early
			' return must stay in step with it. Reading the key here in that mode would fail
			' because it is not in the stream.
			If(SerializationHelper.Optimization = SerializationOptimization.Fast) Then
				Return
			End If
			_area__ = CType(info.GetValue("_area__", GetType(AreaEntity)), AreaEntity)
			If Not (_area__ Is Nothing) Then
				' Re-attaches the AfterSave handler so that saving the deserialized area still
				' notifies this entity, as it would after a normal SetupSync.
				AddHandler _area__.AfterSave, AddressOf OnEntityAfterSave
			End If
			' __LLBLGENPRO_USER_CODE_REGION_START DeserializationConstructor
			' __LLBLGENPRO_USER_CODE_REGION_END
			Me.FixupDeserialization(FieldInfoProviderSingleton.GetInstance())
			' __LLBLGENPRO_USER_CODE_REGION_START DeserializationConstructorAdditionalCode
			' __LLBLGENPRO_USER_CODE_REGION_END

		End Sub

		''' <summary>Performs the desync setup when a FieldsCustomProperty is set on a fk field, so the references in related entities can be updated (in case of a PK/UQ change)</summary>
		Protected Overrides Sub PerformDesyncSetupFKFieldChange(ByVal fieldIndex As Integer)
			Select Case CType(fieldIndex, ArearepairestimateFieldIndex)
				Case ArearepairestimateFieldIndex.Area_
					' Signals the old area but keeps the FK fields, so the Area_ value just set
					' survives while the stale reference is dropped.
					DesetupSyncArea__(True, False)

				Case Else
					MyBase.PerformDesyncSetupFKFieldChange(fieldIndex)
			End Select
		End Sub

		''' <summary>Sets the related entity property to the entity specified. For netTiers integration.</summary>
		<EditorBrowsable(EditorBrowsableState.Never)> _
		Public Overrides Sub SetRelatedEntityProperty(ByVal propertyName As String, ByVal entity As IEntity2)
			Select Case propertyName
				Case "Area__"
					Me.Area__ = CType(entity, AreaEntity)

				Case Else
					Call MyBase.SetRelatedEntityProperty(propertyName, entity)

			End Select 
		End Sub

		''' <summary>Checks the relations of this entity which are set as FK on this entity's table. Throws an exception if not met.</summary>
		''' <param name="propertyName">propertyName to check FK relations for. If string.Empty or Nothing, checks all FK relations. </param>
		<EditorBrowsable(EditorBrowsableState.Never)> _
		Protected Overrides Function CheckOneWayRelations(ByVal propertyName As String) As Boolean
			Dim numberOfRelations As Integer = 0
			Select Case propertyName
				Case Nothing
					' This type adds no one-way relations of its own, so with the count at 0 the
					' answer for all relations is the base type's.
					Return (numberOfRelations > 0) Or MyBase.CheckOneWayRelations(Nothing)

				Case Else
					Return MyBase.CheckOneWayRelations(propertyName)

			End Select
		End Function		

		''' <summary>Sets the internal member variable associated at fieldName passed to the related entity specified, it also subscribes to events if applicable</summary>
		<EditorBrowsable(EditorBrowsableState.Never)> _
		Public Overrides Sub SetRelatedEntity(ByVal relatedEntity As IEntity2, ByVal fieldName As String)
			Select Case fieldName
				Case "Area__"
					' The reference is wired before OnRelatedEntitySet fires, so listeners already
					' see the new area.
					Me.SetupSyncArea__(relatedEntity)
					Me.OnRelatedEntitySet(relatedEntity, fieldName)

				Case Else
					Call MyBase.SetRelatedEntity(relatedEntity, fieldName)
			End Select
		End Sub

		''' <summary>Unsets the internal member variable associated at fieldName passed to the related entity specified, it also unsubscribes from events if applicable</summary>
		<EditorBrowsable(EditorBrowsableState.Never)> _
		Public Overrides Sub UnsetRelatedEntity(ByVal relatedEntity As IEntity2, ByVal fieldName As String, ByVal signalRelatedEntityManyToOne As Boolean)
			Select Case fieldName
				Case "Area__"
					' The area side started the unset, so it is not signalled back. The FK fields
					' are reset so Area_ no longer points at the removed area.
					Me.DesetupSyncArea__(False, True)
					Me.OnRelatedEntityUnset(relatedEntity, fieldName)

				Case Else
					Call MyBase.UnsetRelatedEntity(relatedEntity, fieldName, signalRelatedEntityManyToOne)
			End Select
		End Sub

		''' <summary>Gets all related entities of this entity. In some cases, this actually fills member variables of this entity.</summary>
		''' <returns>A List with all related entities.</returns>
		Public Overrides Function GetDependingRelatedEntities() As List(Of IEntity2)
			Dim toReturn As New List(Of IEntity2)()
			toReturn.AddRange(MyBase.GetDependingRelatedEntities())

			Return toReturn
		End Function

		''' <summary>Gets all related entities of this entity which are depending on this entity, meaning entities where this entity is the PK in the relation and the other entity has an FK. Not all related entities might be returned, only those which have to be saved ahead of this entity.</summary>
		''' <returns>A List with all related entities.</returns>
		Public Overrides Function GetDependentRelatedEntities() As List(Of IEntity2)
			Dim toReturn As New List(Of IEntity2)()
			' The area is on the PK side of the relation, so it is listed for saving ahead of this
			' entity, whose Area_ holds its id.
			If Not (Me._area__ Is Nothing) Then
				toReturn.Add(Me._area__)
			End If

			toReturn.AddRange(MyBase.GetDependentRelatedEntities())

			Return toReturn
		End Function

		''' <summary>Gets a list of all entity collections stored as member variables in this entity</summary>
		''' <returns>A List of all EntityCollections this entity has stored in member variables.</returns>
		Public Overrides Function GetMemberEntityCollections() As List(Of IEntityCollection2)
			Dim collections As New List(Of IEntityCollection2)()
			collections.AddRange(MyBase.GetMemberEntityCollections())

			Return collections
		End Function

		''' <summary>Reads and returns inheritance info as instance of InheritanceInfo for this entity, or Nothing if this entity doesn't have an inheritance definition</summary>
		<EditorBrowsable(EditorBrowsableState.Never)> _
		Public Overrides Function GetInheritanceInfo() As IInheritanceInfo
			' False selects the non-negated filter or info for this type.
			Return InheritanceInfoProviderSingleton.GetInstance().GetInheritanceInfo("ArearepairestimateEntity", False)
		End Function

		''' <summary> Creates and returns a new filter to filter on the inheritance column of this entity's table, the discriminator column</summary>
		Public Shared Function GetEntityTypeFilter() As IPredicateExpression
			Return InheritanceInfoProviderSingleton.GetInstance().GetEntityTypeFilter("ArearepairestimateEntity", False)
		End Function

		''' <summary> Creates and returns a new filter to filter on the inheritance column of this entity's table, the discriminator column</summary>
		''' <param name="negate">Flag to produce a negated filter (! equal), ConstraintOperator.NotEqual instead of ConstraintOperator.Equal</param>
		Public Shared Function GetEntityTypeFilter(negate as Boolean) As IPredicateExpression
			Return InheritanceInfoProviderSingleton.GetInstance().GetEntityTypeFilter("ArearepairestimateEntity", negate)
		End Function

		''' <summary>
		''' Serialization code.
		''' </summary>
		Public Overrides Sub GetObjectData(ByVal info As SerializationInfo, ByVal context As StreamingContext)
			If SerializationHelper.Optimization = SerializationOptimization.Fast Then
				MyBase.GetObjectData(info, context)
				Return
			End If
			' __LLBLGENPRO_USER_CODE_REGION_START GetObjectInfo
			' __LLBLGENPRO_USER_CODE_REGION_END
			Dim toSerialize As IEntity2
			Dim collectionToSerialize As IEntityCollection2
			toSerialize = Nothing
			collectionToSerialize = Nothing
			toSerialize = Nothing

			' An entity marked for deletion is serialized without its area reference.
			If Not MarkedForDeletion Then
				toSerialize = Me._area__
			End If
			' Always writes the key, even as Nothing, because the deserializing constructor reads
			' "_area__" unconditionally outside Fast mode. The key name must match that read.
			info.AddValue("_area__", toSerialize)
			' __LLBLGENPRO_USER_CODE_REGION_START PreAddToInfo
			' __LLBLGENPRO_USER_CODE_REGION_END

			MyBase.GetObjectData(info, context)
		End Sub

		''' <summary>Tests the original value of the property with the index specified for null. </summary>
		''' <param name="fieldIndex">Index of the field to test for null</param>
		''' <returns>true if original value is null, false otherwise</returns>
		Public Function TestOriginalFieldValueForNull(ByVal fieldIndex As ArearepairestimateFieldIndex) As Boolean
			Return Me.Fields(CInt(fieldIndex)).IsNull
		End Function

		''' <summary>Tests the current value of the property with the index specified for null. </summary>
		''' <param name="fieldIndex">Index of the field to test for null</param>
		''' <returns>true if current field value is null, false otherwise</returns>
		Public Function TestCurrentFieldValueForNull(ByVal fieldIndex As ArearepairestimateFieldIndex) As Boolean
			Return Me.CheckIfCurrentFieldValueIsNull(CInt(fieldIndex))
		End Function

		''' <summary>Checks if the entity specified is a subtype of this type</summary>
		''' <param name="typeOfEntity">type of entity, member of the EntityType enum</param>
		''' <returns>true if the entity specified is a subtype of this entity, false otherwise.</returns>
		<EditorBrowsable(EditorBrowsableState.Never)> _
		Public Overrides Function CheckIfIsSubTypeOf(ByVal typeOfEntity as Integer) As Boolean
			' The integer is cast to EntityType and passed by its enum name, so it must be a
			' defined EntityType value for the lookup to match.
			Return InheritanceInfoProviderSingleton.GetInstance().CheckIfIsSubTypeOf("ArearepairestimateEntity", CType(typeOfEntity, EntityType).ToString())
		End Function

		''' <summary>Returns a list of RelationInfo mapping object which represent the relations the entity supports. Used by prefetch path code, in low level api use.</summary>
		Public Overrides Function GetAllRelations() As List(Of IEntityRelation)
			Return New ArearepairestimateRelations().GetAllRelations()
		End Function

		''' <summary>Gets prefilled bucket containing all parameters necessary to retrieve the related entity of Area__ one-to-one</summary>
		''' <returns>Filled bucket with predicate parameters to fetch related entity</returns>
		Public Overridable Function GetRelationInfoArea__() As IRelationPredicateBucket
			Dim toReturn As IRelationPredicateBucket = New RelationPredicateBucket()
			' Matches AreaFields.Areaid against the current Area_ value of this entity, so the
			' bucket reflects Area_ at the time of the call.
			toReturn.PredicateExpression.Add(New FieldCompareValuePredicate(AreaFields.Areaid, Nothing, ComparisonOperator.Equal, Me.Area_))

			Return toReturn
		End Function

		''' <summary> Creates a new IEntityFields object which has the structure of this entity.</summary>
		Protected Overrides Function CreateFields() As IEntityFields2
			Return EntityFieldsFactory.CreateEntityFieldsObject(EntityType.ArearepairestimateEntity)
		End Function

		''' <summary> Creates a new, empty related entity of the type specified. Used for deserialize</summary>
		Protected Overrides Function CreateEntityFactory() As IEntityFactory2
			Return EntityFactoryCache2.GetEntityFactory(GetType(ArearepairestimateEntityFactory))
		End Function

		Protected Overrides Sub AddToMemberEntityCollectionsQueue(ByVal collectionsQueue As Queue(Of IEntityCollection2))
			MyBase.AddToMemberEntityCollectionsQueue(collectionsQueue)
		End Sub

		Protected Overrides Sub GetFromMemberEntityCollectionsQueue(ByVal collectionsQueue As Queue(Of IEntityCollection2))
			MyBase.GetFromMemberEntityCollectionsQueue(collectionsQueue)
		End Sub

		Protected Overrides Function HasPopulatedMemberEntityCollections() As Boolean
			Return MyBase.HasPopulatedMemberEntityCollections()
		End Function

		Protected Overrides Sub CreateMemberEntityCollectionsQueue(ByVal collectionsQueue As Queue(Of IEntityCollection2), ByVal requiredQueue As Queue(Of Boolean))
			MyBase.CreateMemberEntityCollectionsQueue(collectionsQueue, requiredQueue)

		End Sub

		''' <summary> Creates a new object which stores the default values of the type of this entity.</summary>
		Protected Overrides Function CreateTypeDefaultValueProvider() As ITypeDefaultValue
			Return New TypeDefaultValue()
		End Function

		''' <summary>Gets the relevant data for related entities which have to be watched as fields which are set typed, not passed to the context.</summary>
		''' <returns>Dictionary with the relevant data for the relation. Keys used are fieldnames.</returns>
		Public Overrides Function GetRelatedData() As Dictionary(Of String, Object)
			Dim toReturn As Dictionary(Of String, Object) = MyBase.GetRelatedData()
			' The key must equal the member name "Area__". The value is Nothing when no area is
			' referenced.
			toReturn.Add("Area__", Me._area__)

			Return toReturn
		End Function

		Protected Overrides Sub AddInternalsToContext()
			If Not (Me._area__ Is Nothing) Then
				' Puts the referenced area into the same context before the base type adds its own
				' members.
				Me._area__.ActiveContext = Me.ActiveContext
			End If
			MyBase.AddInternalsToContext()
		End Sub

		Protected Overrides Sub InitClassMembers()
			MyBase.InitClassMembers()
			Me._area__ = Nothing

			' __LLBLGENPRO_USER_CODE_REGION_START InitClassMembers
			' __LLBLGENPRO_USER_CODE_REGION_END
		End Sub

		''' <summary>
		''' Runs once, from the shared constructor. The dictionaries it builds are shared by all
		''' instances.
		''' </summary>
		Private Shared Sub SetupCustomPropertyHashtables()
			_customProperties = New Dictionary(Of String, String)()
			_fieldsCustomProperties = New Dictionary(Of String, Dictionary(Of String, String))()
			Dim fieldHashtable As Dictionary(Of String, String) = Nothing

			fieldHashtable = New Dictionary(Of String, String)()
			' Area_ is the only field of this type with an entry, and its property dictionary
			' starts empty.
			_fieldsCustomProperties.Add("Area_", fieldHashtable)
		End Sub

		''' <summary>Removes the sync logic for member _area__</summary>
		Private Sub DesetupSyncArea__(ByVal signalRelatedEntity As Boolean, ByVal resetFKFields As Boolean)
			Me.PerformDesetupSyncRelatedEntity(_area__, New System.ComponentModel.PropertyChangedEventHandler(AddressOf OnArea__PropertyChanged), "Area__", ArearepairestimateEntity.Relations.AreaEntityUsingArea_, True, signalRelatedEntity, "Arearepairestimate_", resetFKFields, New Integer() { CInt(ArearepairestimateFieldIndex.Area_) } )
			Me._area__ = Nothing
		End Sub

		''' <summary>setups the sync logic for member _area__</summary>
		Private Sub SetupSyncArea__(ByVal relatedEntity As IEntity2)
			' Detaches the previous area first, removing its handler and resetting Area_, so two
			' areas never hold this entity at once. Nothing is done when the same area is set again.
			If Not (_area__ Is relatedEntity) Then
			DesetupSyncArea__(True, True)

			Me._area__ = CType(relatedEntity, AreaEntity)
			' The empty array names no fields to sync, and OnArea__PropertyChanged handles no
			' property.
			Me.PerformSetupSyncRelatedEntity(_area__, New System.ComponentModel.PropertyChangedEventHandler(AddressOf OnArea__PropertyChanged), "Area__", ArearepairestimateEntity.Relations.AreaEntityUsingArea_, True, New String() {  } )
			End If
			
		End Sub


		''' <summary>Handles property changed events of referenced entities.</summary>
		Private Sub OnArea__PropertyChanged(ByVal sender As Object, ByVal e As System.ComponentModel.PropertyChangedEventArgs)
			Select Case e.PropertyName

				Case Else
					Exit Select
			End Select
		End Sub

		''' <summary> Initializes the class with empty data, as if it is a new Entity.</summary>
		''' <param name="validator">The validator object for this ArearepairestimateEntity</param>
		Protected Overrides Sub InitClassEmpty(ByVal validator As IValidator, ByVal fields As IEntityFields2)
			MyBase.InitClassEmpty(validator, fields)
			' __LLBLGENPRO_USER_CODE_REGION_START InitClassEmpty
			' __LLBLGENPRO_USER_CODE_REGION_END

			If fields.State = EntityState.New Then
				' Forced only for entities in the New state. Fetched entities keep the value they
				' were loaded with.
				Me.Fields(9).ForcedCurrentValueWrite(CType(1, System.Int32))

			End If

		End Sub

		''' <summary>
		''' Static property to define prefetch paths against the IDataAccessAdapter, so no instance is necessary.
		''' </summary>
		Public Shared ReadOnly Property Relations() As ArearepairestimateRelations
			Get
				' Builds a new relations object on every access.
				Return New ArearepairestimateRelations()
			End Get
		End Property

		''' <summary>Gets the custom properties for this entity type</summary>
		Public Shared ReadOnly Property CustomProperties() As Dictionary(Of String, String)
			Get
				Return _customProperties
			End Get
		End Property

		''' <summary>Creates a new prefetch path element which contains the prefetch elements object to prefetch the related entity of Area__ one-to-one</summary>
		''' <returns>Newly created prefetch path to use in the prefetch path</returns>
		Public Shared ReadOnly Property PrefetchPathArea__() As IPrefetchPathElement2
			Get
				' The member name "Area__" must match the property and MemberNames.Area__.
				Return New PrefetchPathElement2(New EntityCollection(EntityFactoryCache2.GetEntityFactory(GetType(AreaEntityFactory))), ArearepairestimateEntity.Relations.AreaEntityUsingArea_, CType(5, Integer), CType(3, Integer), 0, Nothing, Nothing, Nothing, Nothing, "Area__", CType(2, Integer))
			End Get
		End Property

		''' <summary>Gets a collection of custom properties for the fields of this entity.</summary>
		<System.ComponentModel.Browsable(False)> _
		<XmlIgnore()> _
		Public Overrides ReadOnly Property CustomPropertiesOfType() As Dictionary(Of String, String)
			Get
				Return ArearepairestimateEntity.CustomProperties
			End Get
		End Property

		''' <summary>Gets the custom properties for the entity fields for this entity type</summary>
		Public Shared ReadOnly Property FieldsCustomProperties() As Dictionary(Of String, Dictionary(Of String, String))
			Get
				Return _fieldsCustomProperties
			End Get
		End Property

		''' <summary>Gets a collection of custom properties for the fields of this entity.</summary>
		<System.ComponentModel.Browsable(False)> _
		<XmlIgnore()> _
		Public Overrides ReadOnly Property FieldsCustomPropertiesOfType() As Dictionary(Of String, Dictionary(Of String, String))
			Get
				Return ArearepairestimateEntity.FieldsCustomProperties
			End Get
		End Property

		''' <summary>The Area_ property of the Entity Arearepairestimate<br/><br/></summary>
		Public Overridable Property Area_() As String
			Get
				Return CType(MyBase.GetValue(CInt(ArearepairestimateFieldIndex.Area_), True), String)
			End Get
			Set
				MyBase.SetValue(CInt(ArearepairestimateFieldIndex.Area_), Value)
			End Set
		End Property

		''' <summary>Gets / sets related entity of type 'AreaEntity' which has to be set using a fetch action earlier. If no related entity is set for this property, Nothing is returned. 
		''' If you need to test if the related entity is set without triggering an exception, use TestIfPropertyReferencesRelatedEntity("Area__")</summary>
		<System.ComponentModel.Browsable(False)> _
		Public Overridable Property Area__() As AreaEntity
			Get
				Return _area__
			End Get
			Set
				' During deserialization the reference is wired locally only. Otherwise the change
				' goes through the area's side of the relation, named Arearepairestimate_, rather
				' than assigning _area__ here.
				If MyBase.IsDeserializing Then
					Call SetupSyncArea__(value)
				Else
					If value Is Nothing Then
						' Setting Nothing when no area is referenced does nothing.
						If Not _area__ Is Nothing Then
							_area__.UnsetRelatedEntity(Me, "Arearepairestimate_")
						End If
					Else
						CType(value, IEntity2).SetRelatedEntity(Me, "Arearepairestimate_")
					End If
				End If
			End Set
		End Property

		''' <summary> The InheritanceHierarchyType value for the entity hierarchy this Entity instance is in.</summary>
		<XmlIgnore()> _
		<System.ComponentModel.Browsable(False)> _
		Protected Overrides ReadOnly Property LLBLGenProIsInHierarchyOfType() As InheritanceHierarchyType
			Get
				' Each type in this hierarchy maps to its own table.
				Return InheritanceHierarchyType.TargetPerEntity
			End Get
		End Property

		''' <summary> Indicates whether this entity is a subtype</summary>
		<XmlIgnore()> _
		<System.ComponentModel.Browsable(False)> _
		Protected Overrides ReadOnly Property LLBLGenProIsSubType() As Boolean
			Get
				' Always a subtype; the supertype is EstimateEntity.
				Return True
			End Get
		End Property

		''' <summary>Returns the value of a discriminator column of the hierarchy this entity maps to. For non-hierarchical entities zero (0) is returned. Subclasses overriding this property should return the value for the discriminator column of that particular subtype. </summary>
		<XmlIgnore()> _
		<System.ComponentModel.Browsable(False)> _
		Public Overrides ReadOnly Property LLBLGenProEntityTypeValue() As Integer
			Get
				' The discriminator value for this subtype is its EntityType member.
				Return CInt(EntityType.ArearepairestimateEntity)
			End Get
		End Property

		''' <summary>Names of the related entity members of this entity.</summary>
		Public NotInheritable Class MemberNames
			''' <summary>
			''' Must equal the property name and the "Area__" strings used in the Select Case blocks
			''' above.
			''' </summary>
			Public Shared ReadOnly Area__ As String = "Area__"

			Private Sub New()
			End Sub
		End Class

	End Class
End Namespace
