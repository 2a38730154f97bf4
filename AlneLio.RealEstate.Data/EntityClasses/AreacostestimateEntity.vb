Imports System.Runtime.Serialization
Imports System.ComponentModel
Imports System.Xml.Serialization
Imports SD.LLBLGen.Pro.ORMSupportClasses

Imports AlneLio.RealEstate.Data.FactoryClasses
Imports AlneLio.RealEstate.Data.HelperClasses
Imports AlneLio.RealEstate.Data.RelationClasses

Namespace EntityClasses
	''' <summary>Entity class which represents the entity 'Areacostestimate', a subtype of the entity 'Estimate'.</summary>
	<Serializable()> _
	Public Class AreacostestimateEntity
		Inherits EstimateEntity

		''' <summary>
		''' The related area, kept in step with the Area_ foreign key by SetupSyncArea__ and
		''' DesetupSyncArea__. It is Nothing whenever no area is linked.
		''' </summary>
		Private WithEvents _area__ As AreaEntity

		''' <summary>
		''' Declared again in this subtype, so CustomPropertiesOfType on an area cost estimate
		''' yields this type's set rather than the base type's.
		''' </summary>
		Private Shared _customProperties As Dictionary(Of String, String)
		Private Shared _fieldsCustomProperties As Dictionary(Of String, Dictionary(Of String, String))

#Region "Class Property Declarations"
		Public Shared ReadOnly Property Relations() As AreacostestimateRelations
			Get
				Return New AreacostestimateRelations()
			End Get
		End Property

		''' <summary>The custom properties for this entity type.</summary>
		Public Shared ReadOnly Property CustomProperties() As Dictionary(Of String, String)
			Get
				Return _customProperties
			End Get
		End Property

		''' <summary>Prefetch Path for the 'Area__' field. </summary>
		Public Shared ReadOnly Property PrefetchPathArea__() As IPrefetchPathElement2
			Get
				' A new element is built on each call. The name "Area__" must match the case in
				' SetRelatedEntityProperty, which is where the fetched area is assigned back to
				' this estimate.
				Return New PrefetchPathElement2(New EntityCollection(EntityFactoryCache2.GetEntityFactory(GetType(AreaEntityFactory))), _
					AreacostestimateEntity.Relations.AreaEntityUsingArea_, CInt(AlneLio.RealEstate.Data.EntityType.AreacostestimateEntity), CInt(AlneLio.RealEstate.Data.EntityType.AreaEntity), 0, Nothing, Nothing, Nothing, Nothing, "Area__", SD.LLBLGen.Pro.ORMSupportClasses.RelationType.ManyToOne)
			End Get
		End Property

		''' <summary>The custom properties for this entity type.</summary>
		<System.ComponentModel.Browsable(False), XmlIgnoreAttribute()> _
		Public Overrides ReadOnly Property CustomPropertiesOfType() As Dictionary(Of String, String)
			Get
				Return AreacostestimateEntity.CustomProperties
			End Get
		End Property

		''' <summary>The custom properties for the type of this entity instance.</summary>
		Public Shared ReadOnly Property FieldsCustomProperties() As Dictionary(Of String, Dictionary(Of String, String))
			Get
				Return _fieldsCustomProperties
			End Get
		End Property

		''' <summary>The custom properties for the type of this entity instance.</summary>
		<System.ComponentModel.Browsable(False), XmlIgnoreAttribute()> _
		Public Overrides ReadOnly Property FieldsCustomPropertiesOfType() As Dictionary(Of String, Dictionary(Of String, String))
			Get
				Return AreacostestimateEntity.FieldsCustomProperties
			End Get
		End Property

		''' <summary>The Area_ property of the Entity Areacostestimate<br/><br/></summary>
		Public Overridable Property Area_() As String
			Get
				' Holds the key value that GetRelationInfoArea__ compares with AreaFields.Areaid.
				Return CType(GetValue(AreacostestimateFieldIndex.Area_, True), String)
			End Get
			Set
				SetValue(AreacostestimateFieldIndex.Area_, Value)
			End Set
		End Property

		''' <summary>
		''' The setter never writes _area__ itself outside deserialization. It asks the area entity
		''' to link or unlink this estimate under the name "Areacostestimate_".
		''' </summary>
		<System.ComponentModel.Browsable(False)> _
		Public Overridable Property Area__() As AreaEntity
			Get
				Return _area__
			End Get
			Set
				' While deserializing, the link is set up directly, without going through the area
				' entity.
				If IsDeserializing Then
					SetupSyncArea__(value)
				Else
					' Assigning Nothing when no area is linked does nothing.
					If value Is Nothing Then
						If _area__ IsNot Nothing Then
							_area__.UnsetRelatedEntity(Me, "Areacostestimate_")
						End If
					Else
						value.SetRelatedEntity(Me, "Areacostestimate_")
					End If
				End If
			End Set
		End Property

		<XmlIgnore(), System.ComponentModel.Browsable(False)> _
		Protected Overrides ReadOnly Property LLBLGenProIsInHierarchyOfType() As InheritanceHierarchyType
			Get
				' This is a subtype in a TargetPerEntityHierarchy. The type filters and subtype
				' checks below go through the inheritance info provider under the name
				' "AreacostestimateEntity".
				Return InheritanceHierarchyType.TargetPerEntityHierarchy
			End Get
		End Property

		<XmlIgnore(), System.ComponentModel.Browsable(False)> _
		Protected Overrides ReadOnly Property LLBLGenProIsSubType() As Boolean
			Get
				Return True
			End Get
		End Property
		<XmlIgnore(), System.ComponentModel.Browsable(False)> _
		Public Overrides ReadOnly Property LLBLGenProEntityTypeValue() As Integer
			Get
				Return 4
			End Get
		End Property

		Public NotInheritable Class MemberNames
			''' <summary>
			''' Must stay equal to the "Area__" literals used in SetRelatedEntity,
			''' UnsetRelatedEntity, GetRelatedData and the prefetch path.
			''' </summary>
			Public Shared ReadOnly Area__ As String = "Area__"
			Private Sub New()
				' no code
			End Sub
		End Class
#End Region

		Shared Sub New()
			SetupCustomPropertyHashtables()
		End Sub
		''' <summary> CTor</summary>
		Public Sub New()
			MyBase.New()

			' SetName comes after the base constructor, so this subtype's name replaces whatever
			' name the base set.
			SetName("AreacostestimateEntity")

		End Sub

		''' <summary>Initializes a new instance of the <see cref="AreacostestimateEntity"/> class using the given fields.</summary>
		Public Sub New(ByVal fields As IEntityFields2)
			MyBase.New(fields)
			SetName("AreacostestimateEntity")

		End Sub

		''' <summary>Initializes a new instance of the <see cref="AreacostestimateEntity"/> class using the given validator</summary>
		Public Sub New(ByVal validator As IValidator)
			MyBase.New(validator)
			SetName("AreacostestimateEntity")

		End Sub
		''' <summary> CTor</summary>
		Public Sub New(ByVal estimateid As String)
			MyBase.New(estimateid)
			SetName("AreacostestimateEntity")

		End Sub

		''' <summary> CTor</summary>
		Public Sub New(ByVal estimateid As String, ByVal validator As IValidator)
			MyBase.New(estimateid, validator)
			SetName("AreacostestimateEntity")

		End Sub

		<System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Never)> _
		Protected Sub New(ByVal info As SerializationInfo, ByVal context As StreamingContext)
			MyBase.New(info, context)
			If SerializationHelper.Optimization <> SD.LLBLGen.Pro.ORMSupportClasses.SerializationOptimization.Fast Then
				' The key "_area__" must match the one GetObjectData writes. Both sides skip it in
				' Fast mode.
				_area__ = CType(info.GetValue("_area__", GetType(AreaEntity)), AreaEntity)
				If (_area__ IsNot Nothing) Then
					' The AfterSave handler is attached here by hand. Reading the field from the
					' stream does not hook it.
					AddHandler _area__.AfterSave, AddressOf OnEntityAfterSave
				End If
				' Fixup runs after the area reference is restored.
				MyBase.FixupDeserialization(FieldInfoProviderSingleton.GetInstance())
			End If
		End Sub

		''' <summary> Will perform an update of the fields in this FK field index, which point with FK to fields in the PK field index. Does necessary setup between entities</summary>
		''' <remarks>With this method, a part of the framework can make sure that when the PK side (this entity) is saved, the related fields are going to be updated in
		''' the related entities</remarks>
		Protected Overrides Sub PerformDesyncSetupFKFieldChange(ByVal fieldIndex As Integer)
			Dim FieldIndexValue As AreacostestimateFieldIndex = CType(fieldIndex, AreacostestimateFieldIndex)
			Select Case FieldIndexValue
				Case AreacostestimateFieldIndex.Area_
					' The Area_ key was written directly, so the stale area reference is dropped.
					' The area is signalled, but Area_ is not reset, so the newly written key
					' value stays.
					DesetupSyncArea__(True, False)

				Case Else
					MyBase.PerformDesyncSetupFKFieldChange(fieldIndex)
			End Select
		End Sub


		<System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Never)> _
		Public Overrides Sub SetRelatedEntityProperty(ByVal propertyName As String, ByVal entity As IEntity2)
			Select Case propertyName
				Case "Area__"
					' Goes through the property setter, so the area entity is asked to link this
					' estimate.
					Me.Area__ = CType(entity, AreaEntity)
				Case Else
					MyBase.SetRelatedEntityProperty(propertyName, entity)
			End Select
		End Sub

		<System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Never)> _
		Protected Overrides Function CheckOneWayRelations(ByVal propertyName As String) As Boolean
			Dim numberOfOneWayRelations As Integer = 0
			Select Case propertyName
				Case Nothing
					Return (numberOfOneWayRelations > 0) Or MyBase.CheckOneWayRelations(Nothing)
				Case Else
					Return MyBase.CheckOneWayRelations(propertyName)
			End Select
		End Function

		<System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Never)> _
		Public Overrides Sub SetRelatedEntity(ByVal relatedEntity As IEntity2, ByVal fieldName As String)
			Select Case fieldName
				Case "Area__"
					' The link is set up before OnRelatedEntitySet fires, so handlers see _area__
					' already assigned.
					SetupSyncArea__(relatedEntity)
					OnRelatedEntitySet(relatedEntity, fieldName)
				Case Else
					MyBase.SetRelatedEntity(relatedEntity, fieldName)
			End Select
		End Sub

		<System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Never)> _
		Public Overrides Sub UnsetRelatedEntity(ByVal relatedEntity As IEntity2, ByVal fieldName As String, ByVal signalRelatedEntityManyToOne As Boolean)
			Select Case fieldName
				Case "Area__"
					' The area is not signalled back, and the Area_ foreign key field is reset.
					DesetupSyncArea__(False, True)
					OnRelatedEntityUnset(relatedEntity, fieldName)
				Case Else
					MyBase.UnsetRelatedEntity(relatedEntity, fieldName, signalRelatedEntityManyToOne)
			End Select
		End Sub

		''' <summary>Gets a list of all entities this one depends on (represented by a field which has its FK fields on a different entity (so the entity it depends on)).</summary>
		''' <returns>a Queue with IEntity2 instances</returns>
		Public Overrides Function GetDependingRelatedEntities() As System.Collections.Generic.List(Of SD.LLBLGen.Pro.ORMSupportClasses.IEntity2)
			Dim toReturn As New List(Of SD.LLBLGen.Pro.ORMSupportClasses.IEntity2)()
			toReturn.AddRange(MyBase.GetDependingRelatedEntities())
			Return toReturn
		End Function
		''' <summary>Gets a list of all entities this one is depending on (represented by a field which has its FK fields on a different entity (so the one it depends on)) 
		''' and the related entities of all entities currently in the graph. This list is used to save with so we avoid that FK values which are read to save first, are out of sync because related entities
		''' have to save first.<br/></summary>
		''' <returns>a Queue with IEntity2 instances</returns>
		Public Overrides Function GetDependentRelatedEntities() As System.Collections.Generic.List(Of SD.LLBLGen.Pro.ORMSupportClasses.IEntity2)
			Dim toReturn As New List(Of SD.LLBLGen.Pro.ORMSupportClasses.IEntity2)()
			' The area is placed ahead of the base's entities. Per the summary above, this list is
			' used so the area saves first and Area_ can take its key.
			If Not _area__ Is Nothing Then
				toReturn.Add(_area__)
			End If
			toReturn.AddRange(MyBase.GetDependentRelatedEntities())
			Return toReturn
		End Function
		''' <summary>Gets a list of all entity collections stored as member variables in this entity. </summary>
		''' <returns>a Queue with IEntityCollection2 instances</returns>
		Public Overrides Function GetMemberEntityCollections() As List(Of IEntityCollection2)
			Dim toReturn As New List(Of IEntityCollection2)()
			toReturn.AddRange(MyBase.GetMemberEntityCollections())
			Return toReturn
		End Function

		<System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Never)> _
		Public Overrides Function GetInheritanceInfo() As IInheritanceInfo
			Return InheritanceInfoProviderSingleton.GetInstance().GetInheritanceInfo("AreacostestimateEntity", False)
		End Function

		Public Overloads Shared Function GetEntityTypeFilter() As IPredicateExpression
			Return InheritanceInfoProviderSingleton.GetInstance().GetEntityTypeFilter("AreacostestimateEntity", False)
		End Function

		''' <summary>
		''' negate True yields the predicate that excludes area cost estimates. The parameterless
		''' overload uses False.
		''' </summary>
		Public Overloads Shared Function GetEntityTypeFilter(ByVal negate As Boolean) As IPredicateExpression
			Return InheritanceInfoProviderSingleton.GetInstance().GetEntityTypeFilter("AreacostestimateEntity", negate)
		End Function

		Public Overrides Sub GetObjectData(ByVal info As SerializationInfo, ByVal context As StreamingContext)
			If SerializationHelper.Optimization <> SD.LLBLGen.Pro.ORMSupportClasses.SerializationOptimization.Fast Then
				Dim collectionToSerialize As IEntityCollection2 = Nothing
				Dim entityToSerialize As IEntity2 = Nothing
				entityToSerialize = Nothing
				' An entity marked for deletion does not carry its area along, so Nothing is
				' stored instead.
				If Not MarkedForDeletion Then
					entityToSerialize = _area__
				End If
				' The key is always added, even with Nothing, because the deserializing
				' constructor calls GetValue for it, and GetValue throws SerializationException
				' when the name is absent.
				info.AddValue("_area__", entityToSerialize)
			End If
			MyBase.GetObjectData(info, context)
		End Sub


		''' <summary>Returns true if the original value for the field specified through fieldIndex is null, false otherwise.</summary>
		''' <param name="fieldIndex">Index of the field to test if that field's original value is null</param>
		Public Function TestOriginalFieldValueForNull(ByVal fieldIndex As AreacostestimateFieldIndex) As Boolean
			Return Fields(fieldIndex).IsNull
		End Function

		''' <summary>Returns true if the current value for the field specified through fieldIndex is null, false otherwise</summary>
		''' <param name="fieldIndex">Index of the field to test if that field's current value is null</param>
		Public Function TestCurrentFieldValueForNull(ByVal fieldIndex As AreacostestimateFieldIndex) As Boolean
			Return Me.CheckIfCurrentFieldValueIsNull(fieldIndex)
		End Function

		<System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Never)> _
		Public Overrides Function CheckIfIsSubTypeOf(ByVal typeOfEntity As Integer) As Boolean
			' The integer is turned into an EntityType name. A value that is not a defined member
			' becomes its digits, so it matches no type name.
			Return InheritanceInfoProviderSingleton.GetInstance().CheckIfIsSubTypeOf("AreacostestimateEntity", CType(typeOfEntity, AlneLio.RealEstate.Data.EntityType).ToString())
		End Function
		''' <summary>Gets all relations of the AreacostestimateEntity as a list with IEntityRelation objects.</summary>
		Public Overrides Function GetAllRelations() As List(Of SD.LLBLGen.Pro.ORMSupportClasses.IEntityRelation)
			Return New AreacostestimateRelations().GetAllRelations()
		End Function


		''' <summary> Retrieves a filter bucket for the related entity of type 'AreaEntity', which is related to this entity with a many to one relation.
		''' </summary>
		Public Overridable Function GetRelationInfoArea__() As IRelationPredicateBucket
			Dim bucket As IRelationPredicateBucket = New RelationPredicateBucket()
			' Captures the current Area_ value. Changing Area_ afterwards does not alter a bucket
			' already returned.
			bucket.PredicateExpression.Add(New FieldCompareValuePredicate(AreaFields.Areaid, Nothing, ComparisonOperator.Equal, Area_))
			Return bucket
		End Function


		''' <summary>Creates a new IEntityFields object which is meant to be used for this type of Entity.</summary>
		''' <returns>A new IEntityFields object, typed for this Entity Type</returns>
		Protected Overrides Function CreateFields() As IEntityFields2
			Return EntityFieldsFactory.CreateEntityFieldsObject(EntityType.AreacostestimateEntity)
		End Function

		''' <summary>Creates a new, empty related entity of Type <paramref name="entityFactoryToUse"></paramref></summary>
		Protected Overrides Function CreateEntityFactory() As IEntityFactory2
			Return EntityFactoryCache2.GetEntityFactory(GetType(AreacostestimateEntityFactory))
		End Function
		''' <summary> Adds the member entity collections queue with their Add() method, so they're ready to be saved.
		''' This method is automatically called by LLBLGen Pro runtime library code. </summary>
		''' <param name="collectionsQueue">The collections queue.</param>
		''' <remarks>new one can be calculated. This method is automatically called by LLBLGen pro runtime library.</remarks>
		Protected Overrides Sub AddToMemberEntityCollectionsQueue(ByVal collectionsQueue As System.Collections.Generic.Queue(Of SD.LLBLGen.Pro.ORMSupportClasses.IEntityCollection2))
			MyBase.AddToMemberEntityCollectionsQueue(collectionsQueue)
		End Sub
		''' <summary> Gets the member entity collections queue and calls their model classes's Get method, passing the correct filter/sort/relations. This
		''' method is automatically called by the LLBLGen Pro runtime library.</summary>
		''' <param name="collectionsQueue">The collections queue.</param>
		Protected Overrides Sub GetFromMemberEntityCollectionsQueue(ByVal collectionsQueue As System.Collections.Generic.Queue(Of SD.LLBLGen.Pro.ORMSupportClasses.IEntityCollection2))
			MyBase.GetFromMemberEntityCollectionsQueue(collectionsQueue)
		End Sub

		''' <summary> Determines whether there are any member collections with items in them </summary>
		''' <returns>true if this Entity has any member collections with items in them</returns>
		Protected Overrides Function HasPopulatedMemberEntityCollections() As Boolean
			Return MyBase.HasPopulatedMemberEntityCollections()
		End Function

		''' <summary> Fills the member entity collections queue. Only the collections which have to be fetched too because related data is asked for through prefetch paths.
		''' (collections which are actual populated because of earlier fetches or because they're set by the user aren't added, as they don't have to be fetched again)
		''' These should subsequently be fetched by the caller.</summary>
		''' <param name="collectionsQueue">The collections queue.</param>
		''' <param name="requiredQueue">Bitarray which indicates whether the corresponding entity collection in the MemberCollectionsQueue should be required (true) or 
		''' optional (false)</param>
		''' <remarks>if a certain collection doesn't have to be fetched (already populated), it's emitted from the queue. This method is automatically called by LLBLGen Pro runtime library.</remarks>
		Protected Overrides Sub CreateMemberEntityCollectionsQueue(ByVal collectionsQueue As System.Collections.Generic.Queue(Of SD.LLBLGen.Pro.ORMSupportClasses.IEntityCollection2), ByVal requiredQueue As System.Collections.Generic.Queue(Of Boolean))
			MyBase.CreateMemberEntityCollectionsQueue(collectionsQueue, requiredQueue)
			Dim toAdd As IEntityCollection2 = Nothing
		End Sub

		''' <summary> Creates a new ITypeDefaultValue instance and couples it to this entity.</summary>
		''' <returns>The new ITypeDefaultValue instance.</returns>
		Protected Overrides Function CreateTypeDefaultValueProvider() As ITypeDefaultValue
			Return New TypeDefaultValue()
		End Function

		''' <summary>Creates a new instance of the related data direct dictionary or returns the current one</summary>
		''' <returns>Dictionary with related entities accepted by this entity type.</returns>
		Public Overloads Overrides Function GetRelatedData() As Dictionary(Of String, Object)
			Dim toReturn As Dictionary(Of String, Object) = MyBase.GetRelatedData()
			' Dictionary.Add throws ArgumentException if the base has already added "Area__", so
			' that key must stay unique across the hierarchy.
			toReturn.Add("Area__", _area__)
			Return toReturn
		End Function

		''' <summary>Adds the internal privates to the context. Is a recursive routine.</summary>
		Protected Overrides Sub AddInternalsToContext()
			If Not _area__ Is Nothing Then
				' The area joins this entity's context before the base propagates its own members.
				_area__.ActiveContext = Me.ActiveContext
			End If
			MyBase.AddInternalsToContext()
		End Sub

		Protected Overrides Sub InitClassMembers()
			MyBase.InitClassMembers()
			' Runs after the base initialization, so the area reference always starts as Nothing
			' on a new instance.
			_area__ = Nothing
		End Sub

		Private Shared Sub SetupCustomPropertyHashtables()
			_customProperties = New Dictionary(Of String, String)()
			_fieldsCustomProperties = New Dictionary(Of String, Dictionary(Of String, String))()
			Dim fieldHashtable As Dictionary(Of String, String) = Nothing

			fieldHashtable = New Dictionary(Of String, String)()
			' Only the field this subtype adds gets an entry here.
			_fieldsCustomProperties.Add("Area_", fieldHashtable)
		End Sub

		Private Sub DesetupSyncArea__(ByVal signalRelatedEntity As Boolean, ByVal resetFKFields As Boolean)
			' Detaches the property-changed handler from the current area, if any. The flags
			' decide whether the area is told and whether the Area_ field is reset.
			PerformDesetupSyncRelatedEntity(_area__, New PropertyChangedEventHandler(AddressOf OnArea__PropertyChanged), "Area__", Relations.AreaEntityUsingArea_, True, signalRelatedEntity, "Areacostestimate_", resetFKFields, New Integer() {CInt(AreacostestimateFieldIndex.Area_)})
			' Cleared after the desync call, which still needs the old reference to detach it.
			_area__ = Nothing
		End Sub

		Private Sub SetupSyncArea__(ByVal relatedEntity As IEntity2)
			' The old area is released first, while _area__ still points at it. Assigning before
			' this call would lose that reference and leave its handler attached.
			DesetupSyncArea__(True, True)
			_area__ = CType(relatedEntity, AreaEntity)
			' The handler is attached to the new area, linked through the AreaEntityUsingArea_
			' relation.
			PerformSetupSyncRelatedEntity(_area__, New PropertyChangedEventHandler(AddressOf OnArea__PropertyChanged), "Area__", Relations.AreaEntityUsingArea_, True, New String() {})
		End Sub


		Private Sub OnArea__PropertyChanged(ByVal sender As Object, ByVal e As PropertyChangedEventArgs)
			Select Case e.PropertyName
				Case Else
			End Select
		End Sub

		''' <summary>Initializes the class with empty data, as if it is a new Entity.</summary>
		''' <param name="validatorToUse">The validator object for this AreacostestimateEntity</param>
		''' <param name="fieldsToUse">Fields of this entity</param>
		Protected Overrides Sub InitClassEmpty(ByVal validatorToUse As IValidator, ByVal fieldsToUse As IEntityFields2)
			MyBase.InitClassEmpty(validatorToUse, fieldsToUse)
			' Only fields in the New state are written. Fields handed in with any other state keep
			' their values.
			If (fieldsToUse.State = EntityState.[New]) Then
				' ForcedCurrentValueWrite sets the current value of field 9 to the Int32 value 2.
				Me.Fields(9).ForcedCurrentValueWrite(CType(2, System.Int32))
			End If
		End Sub

	End Class
End Namespace
