' Represents one link row between a buyer-criteria record and an area, stored as two string
' foreign-key fields plus create and update timestamps, with optional cached references to the
' related AreaEntity and BuyercriteriaEntity. Assigning a navigation property passes control to
' the related entity's SetRelatedEntity or UnsetRelatedEntity, which calls back into this class's
' SetRelatedEntity or UnsetRelatedEntity. Those run the SetupSync and DesetupSync helpers, which
' swap the cached reference and its PropertyChanged handler. When a foreign-key field index is
' reported changed, the matching cached reference is dropped so it cannot contradict the new key.
' Custom serialization writes and restores both references unless fast optimization is on, and
' shared dictionaries of custom properties are built once per type.
Option Strict On
Option Explicit On

Imports System
Imports SD.LLBLGen.Pro.ORMSupportClasses
Imports System.Collections.Generic
Imports System.ComponentModel
Imports System.Runtime.Serialization
Imports System.Xml.Serialization

Imports AlneLio.RealEstate.Data.FactoryClasses
Imports AlneLio.RealEstate.Data.HelperClasses
Imports AlneLio.RealEstate.Data.RelationClasses

Namespace EntityClasses
	''' <summary>Entity class which represents the entity 'Buyerarea'.</summary>
	<Serializable()> _
	Public Class BuyerareaEntity
		Inherits CommonEntityBase		
#Region "Class Member Declarations"
		''' <summary>
		''' Cached related Area, Nothing until one is set or deserialized;
		''' GetDependentRelatedEntities, GetRelatedData and AddInternalsToContext all read it and
		''' skip or pass along Nothing.
		''' </summary>
		Private WithEvents _area_ As AreaEntity
		Private WithEvents _buyercriteria_ As BuyercriteriaEntity
		''' <summary>
		''' Shared by every instance and filled once by the shared constructor; for this type it
		''' stays empty.
		''' </summary>
		Private Shared _customProperties As Dictionary(Of String, String)
		''' <summary>
		''' Maps each field name to its own custom-property dictionary;
		''' SetupCustomPropertyHashtables adds one empty inner dictionary for each of the four
		''' fields.
		''' </summary>
		Private Shared _fieldsCustomProperties As Dictionary(Of String, Dictionary(Of String, String))	
		
#End Region

		''' <summary>All names of fields mapped onto a relation.</summary>
		Public NotInheritable Class MemberNames
			Private Sub New()
			End Sub
			Public Shared ReadOnly Area_ As String = "Area_"
			Public Shared ReadOnly Buyercriteria_ As String = "Buyercriteria_"
		End Class

		''' <summary>
		''' Runs before the type is first used, so CustomProperties and FieldsCustomProperties never
		''' return Nothing.
		''' </summary>
		Shared Sub New()
			SetupCustomPropertyHashtables()
		End Sub

		Public Sub New()
			MyBase.New("BuyerareaEntity")
			InitClassEmpty(Nothing, CreateFields())
		End Sub

		''' <summary>
		''' Uses the caller's field set instead of CreateFields and also calls SetName, which the
		''' other constructors leave to the base constructor.
		''' </summary>
		Public Sub New(fieldsToUse As IEntityFields2)
			MyBase.New("BuyerareaEntity")
			SetName("BuyerareaEntity")
			InitClassEmpty(Nothing, fieldsToUse)
		End Sub

		Public Sub New(validatorToUse As IValidator)
			MyBase.New("BuyerareaEntity")
			InitClassEmpty(validatorToUse, CreateFields())
		End Sub

		''' <summary>
		''' Assigns both string fields after InitClassEmpty, so the values go through SetValue like
		''' any later assignment. Createtimestamp has already been stamped at that point.
		''' </summary>
		Public Sub New(buyercriteriaValue As System.String, areaValue As System.String)
			MyBase.New("BuyerareaEntity")
			InitClassEmpty(Nothing, CreateFields())
			Me.Buyercriteria = buyercriteriaValue
			Me.Area = areaValue
		End Sub

		Public Sub New(buyercriteriaValue As System.String, areaValue As System.String, validatorToUse As IValidator)
			MyBase.New("BuyerareaEntity")
			InitClassEmpty(validatorToUse, CreateFields())
			Me.Buyercriteria = buyercriteriaValue
			Me.Area = areaValue
		End Sub

		<EditorBrowsable(EditorBrowsableState.Never)> _
		Protected Sub New(info As SerializationInfo, context As StreamingContext)
			MyBase.New(info, context)
			If SerializationHelper.Optimization <> SerializationOptimization.Fast Then
				_area_ = CType(info.GetValue("_area_", GetType(AreaEntity)), AreaEntity)
				If Not _area_ Is Nothing Then
					AddHandler _area_.AfterSave, AddressOf OnEntityAfterSave
				End If
				_buyercriteria_ = CType(info.GetValue("_buyercriteria_", GetType(BuyercriteriaEntity)), BuyercriteriaEntity)
				If Not _buyercriteria_ Is Nothing Then
					AddHandler _buyercriteria_.AfterSave, AddressOf OnEntityAfterSave
				End If
				MyBase.FixupDeserialization(FieldInfoProviderSingleton.GetInstance())
			End If
		End Sub

		''' <summary>
		''' For a foreign-key field index, the matching reference is detached with signalling on but
		''' resetFKFields off, so the key value just assigned is kept. Any other index goes to the
		''' base class.
		''' </summary>
		Protected Overrides Sub PerformDesyncSetupFKFieldChange(fieldIndex As Integer)
			Select Case CType(fieldIndex, BuyerareaFieldIndex)
				Case BuyerareaFieldIndex.Buyercriteria
					DesetupSyncBuyercriteria_(True, False)
				Case BuyerareaFieldIndex.Area
					DesetupSyncArea_(True, False)
				Case Else
					MyBase.PerformDesyncSetupFKFieldChange(fieldIndex)
			End Select
		End Sub

		<EditorBrowsable(EditorBrowsableState.Never)> _
		Public Overrides Sub SetRelatedEntityProperty(propertyName As String, entity As IEntity2)
			Select Case propertyName
				Case "Area_"
					Me.Area_ = CType(entity, AreaEntity)
				Case "Buyercriteria_"
					Me.Buyercriteria_ = CType(entity, BuyercriteriaEntity)
			End Select
		End Sub

		<EditorBrowsable(EditorBrowsableState.Never)> _
		Protected Overrides Function CheckOneWayRelations(propertyName As String) As Boolean
			Dim numberOfOneWayRelations As Integer = 0
			Select Case propertyName
				Case Nothing
					Return ((numberOfOneWayRelations > 0) Or MyBase.CheckOneWayRelations(Nothing))
				Case Else
					Return MyBase.CheckOneWayRelations(propertyName)
			End Select
		End Function

		<EditorBrowsable(EditorBrowsableState.Never)> _
		Public Overrides Sub SetRelatedEntity(relatedEntity As IEntity2, fieldName As String)
			Select Case fieldName
				Case "Area_"
					SetupSyncArea_(relatedEntity)
					OnRelatedEntitySet(relatedEntity, fieldName)
				Case "Buyercriteria_"
					SetupSyncBuyercriteria_(relatedEntity)
					OnRelatedEntitySet(relatedEntity, fieldName)
			End Select
		End Sub

		<EditorBrowsable(EditorBrowsableState.Never)> _
		Public Overrides Sub UnsetRelatedEntity(relatedEntity As IEntity2, fieldName As String, signalRelatedEntityManyToOne As Boolean)
			Select Case fieldName
				Case "Area_"
					DesetupSyncArea_(False, True)
					OnRelatedEntityUnset(relatedEntity, fieldName)
				Case "Buyercriteria_"
					DesetupSyncBuyercriteria_(False, True)
					OnRelatedEntityUnset(relatedEntity, fieldName)
			End Select
		End Sub

		''' <summary>
		''' Returns an empty list on every call.
		''' </summary>
		Public Overrides Function GetDependingRelatedEntities() As List(Of IEntity2)
			Dim toReturn As New List(Of IEntity2)()
			Return toReturn
		End Function

		''' <summary>
		''' Returns the referenced Area and Buyercriteria entities, skipping Nothing, so the list
		''' holds zero to two items.
		''' </summary>
		Public Overrides Function GetDependentRelatedEntities() As List(Of IEntity2)
			Dim toReturn As New List(Of IEntity2)()
			If Not _area_ Is Nothing Then
				toReturn.Add(_area_)
			End If
			If Not _buyercriteria_ Is Nothing Then
				toReturn.Add(_buyercriteria_)
			End If
			Return toReturn
		End Function

		Public Overrides Function GetMemberEntityCollections() As List(Of IEntityCollection2)
			Dim toReturn As New List(Of IEntityCollection2)()
			Return toReturn
		End Function

		''' <summary>
		''' An entity marked for deletion writes Nothing for both references, so a deserialized copy
		''' comes back without them. The base data is written last in every case, and with fast
		''' optimization it is the only data written.
		''' </summary>
		Public Overrides Sub GetObjectData(info As SerializationInfo, context As StreamingContext)
			If SerializationHelper.Optimization <> SerializationOptimization.Fast Then
				Dim relatedEntityToAdd As IEntity2 = Nothing
				relatedEntityToAdd = Nothing
				If Not Me.MarkedForDeletion Then
					relatedEntityToAdd = _area_
				End If
				info.AddValue("_area_", relatedEntityToAdd)
				relatedEntityToAdd = Nothing
				If Not Me.MarkedForDeletion Then
					relatedEntityToAdd = _buyercriteria_
				End If
				info.AddValue("_buyercriteria_", relatedEntityToAdd)
			End If
			MyBase.GetObjectData(info, context)
		End Sub

		''' <summary>
		''' Reads the IsNull flag of the stored field object, not the current value through the
		''' getter.
		''' </summary>
		Public Function TestOriginalFieldValueForNull(fieldIndex As BuyerareaFieldIndex) As Boolean
			Return MyBase.Fields(CInt(fieldIndex)).IsNull
		End Function

		''' <summary>
		''' Delegates to the base check on the current value for the given index.
		''' </summary>
		Public Function TestCurrentFieldValueForNull(fieldIndex As BuyerareaFieldIndex) As Boolean
			Return MyBase.CheckIfCurrentFieldValueIsNull(CInt(fieldIndex))
		End Function

		Public Overrides Function GetAllRelations() As List(Of IEntityRelation)
			Return New BuyerareaRelations().GetAllRelations()
		End Function

		''' <summary>
		''' Builds a filter matching Area rows whose Areaid equals this row's Area string. For
		''' example, with Area = "N1", it fetches the Area whose Areaid is "N1". If Area is Nothing,
		''' the compared value is Nothing.
		''' </summary>
		Public Overridable Function GetRelationInfoArea_() As IRelationPredicateBucket
			Dim bucket As IRelationPredicateBucket = New RelationPredicateBucket()
			bucket.PredicateExpression.Add(New FieldCompareValuePredicate(AreaFields.Areaid, Nothing, ComparisonOperator.Equal, Me.Area))
			Return bucket
		End Function

		''' <summary>
		''' Same pattern for Buyercriteria, comparing Buyercriteriaid to this row's Buyercriteria
		''' value.
		''' </summary>
		Public Overridable Function GetRelationInfoBuyercriteria_() As IRelationPredicateBucket
			Dim bucket As IRelationPredicateBucket = New RelationPredicateBucket()
			bucket.PredicateExpression.Add(New FieldCompareValuePredicate(BuyercriteriaFields.Buyercriteriaid, Nothing, ComparisonOperator.Equal, Me.Buyercriteria))
			Return bucket
		End Function

		''' <summary>
		''' Field layout comes from the factory keyed by this entity type; the parameterless,
		''' validator and key constructors all use it.
		''' </summary>
		Protected Overridable Function CreateFields() As IEntityFields2
			Return EntityFieldsFactory.CreateEntityFieldsObject(AlneLio.RealEstate.Data.EntityType.BuyerareaEntity)
		End Function

		Protected Overrides Function CreateEntityFactory() As IEntityFactory2
			Return EntityFactoryCache2.GetEntityFactory(GetType(BuyerareaEntityFactory))
		End Function

		Protected Overrides Sub AddToMemberEntityCollectionsQueue(collectionsQueue As Queue(Of IEntityCollection2))
			MyBase.AddToMemberEntityCollectionsQueue(collectionsQueue)
		End Sub

		Protected Overrides Sub GetFromMemberEntityCollectionsQueue(collectionsQueue As Queue(Of IEntityCollection2))
			MyBase.GetFromMemberEntityCollectionsQueue(collectionsQueue)
		End Sub

		''' <summary>
		''' The overrides in this range only forward to the base class, since this entity holds no
		''' member collections.
		''' </summary>
		Protected Overrides Function HasPopulatedMemberEntityCollections() As Boolean
			Return MyBase.HasPopulatedMemberEntityCollections()
		End Function

		Protected Overrides Sub CreateMemberEntityCollectionsQueue(collectionsQueue As Queue(Of IEntityCollection2), requiredQueue As Queue(Of Boolean))
			MyBase.CreateMemberEntityCollectionsQueue(collectionsQueue, requiredQueue)
		End Sub

		Protected Overrides Function CreateTypeDefaultValueProvider() As ITypeDefaultValue
			Return New TypeDefaultValue()
		End Function

		''' <summary>
		''' Both keys are always present even when their values are Nothing, so callers can index
		''' the dictionary without checking for the key.
		''' </summary>
		Public Overrides Function GetRelatedData() As Dictionary(Of String, Object)
			Dim toReturn As New Dictionary(Of String, Object)()
			toReturn.Add("Area_", _area_)
			toReturn.Add("Buyercriteria_", _buyercriteria_)
			Return toReturn
		End Function

		''' <summary>
		''' Passes this entity's active context to each loaded related entity; references that are
		''' Nothing are skipped.
		''' </summary>
		Protected Overrides Sub AddInternalsToContext()
			If Not _area_ Is Nothing Then
				_area_.ActiveContext = MyBase.ActiveContext
			End If
			If Not _buyercriteria_ Is Nothing Then
				_buyercriteria_.ActiveContext = MyBase.ActiveContext
			End If
		End Sub

		''' <summary>
		''' Clears both references before the injection and completion hooks run, so those hooks
		''' never see stale related entities.
		''' </summary>
		Protected Overridable Sub InitClassMembers()
			_area_ = Nothing
			_buyercriteria_ = Nothing
			PerformDependencyInjection()
			OnInitClassMembersComplete()
		End Sub

		''' <summary>
		''' Builds the four empty field entries; the dictionary keys must match the field names
		''' exactly.
		''' </summary>
		Private Shared Sub SetupCustomPropertyHashtables()
			_customProperties = New Dictionary(Of String, String)()
			_fieldsCustomProperties = New Dictionary(Of String, Dictionary(Of String, String))()
			Dim fieldHashtable As Dictionary(Of String, String) = Nothing
			fieldHashtable = New Dictionary(Of String, String)()
			_fieldsCustomProperties.Add("Buyercriteria", fieldHashtable)
			fieldHashtable = New Dictionary(Of String, String)()
			_fieldsCustomProperties.Add("Updatetimestamp", fieldHashtable)
			fieldHashtable = New Dictionary(Of String, String)()
			_fieldsCustomProperties.Add("Createtimestamp", fieldHashtable)
			fieldHashtable = New Dictionary(Of String, String)()
			_fieldsCustomProperties.Add("Area", fieldHashtable)
		End Sub

		''' <summary>
		''' The base call unhooks OnArea_PropertyChanged and, depending on the flags, notifies the
		''' Area and resets the Area foreign-key field given in the index array. Clearing _area_
		''' afterwards leaves no reference behind.
		''' </summary>
		Private Sub DesetupSyncArea_(signalRelatedEntity As Boolean, resetFKFields As Boolean)
			Me.PerformDesetupSyncRelatedEntity(_area_, AddressOf OnArea_PropertyChanged, "Area_", BuyerareaEntity.Relations.AreaEntityUsingArea, True, signalRelatedEntity, "Buyerarea", resetFKFields, New Integer() { CInt(BuyerareaFieldIndex.Area) })
			_area_ = Nothing
		End Sub

		''' <summary>
		''' Always detaches the previous Area first, with signalling and key reset, so no handler
		''' stays on the old entity. Passing Nothing therefore ends with _area_ = Nothing after the
		''' detach.
		''' </summary>
		Private Sub SetupSyncArea_(relatedEntity As IEntity2)
			DesetupSyncArea_(True, True)
			_area_ = CType(relatedEntity, AreaEntity)
			Me.PerformSetupSyncRelatedEntity(_area_, AddressOf OnArea_PropertyChanged, "Area_", BuyerareaEntity.Relations.AreaEntityUsingArea, True, New String() {})
		End Sub

		''' <summary>
		''' The Select has no cases, so no property change on the related Area is mirrored into this
		''' entity.
		''' </summary>
		Private Sub OnArea_PropertyChanged(sender As Object, e As PropertyChangedEventArgs)
			Select Case e.PropertyName
			End Select
		End Sub

		''' <summary>
		''' Same as DesetupSyncArea_, but acting on the Buyercriteria reference and its foreign-key
		''' field.
		''' </summary>
		Private Sub DesetupSyncBuyercriteria_(signalRelatedEntity As Boolean, resetFKFields As Boolean)
			Me.PerformDesetupSyncRelatedEntity(_buyercriteria_, AddressOf OnBuyercriteria_PropertyChanged, "Buyercriteria_", BuyerareaEntity.Relations.BuyercriteriaEntityUsingBuyercriteria, True, signalRelatedEntity, "Buyerarea", resetFKFields, New Integer() { CInt(BuyerareaFieldIndex.Buyercriteria) })
			_buyercriteria_ = Nothing
		End Sub

		''' <summary>
		''' Detach-then-attach, as in SetupSyncArea_, for the Buyercriteria reference.
		''' </summary>
		Private Sub SetupSyncBuyercriteria_(relatedEntity As IEntity2)
			DesetupSyncBuyercriteria_(True, True)
			_buyercriteria_ = CType(relatedEntity, BuyercriteriaEntity)
			Me.PerformSetupSyncRelatedEntity(_buyercriteria_, AddressOf OnBuyercriteria_PropertyChanged, "Buyercriteria_", BuyerareaEntity.Relations.BuyercriteriaEntityUsingBuyercriteria, True, New String() {})
		End Sub

		Private Sub OnBuyercriteria_PropertyChanged(sender As Object, e As PropertyChangedEventArgs)
			Select Case e.PropertyName
			End Select
		End Sub

		''' <summary>
		''' Fields must be assigned before IsNew, the validator and InitClassMembers, because the
		''' state check and timestamp write read them. Createtimestamp gets local DateTime.Now only
		''' when the field state is New, and Updatetimestamp is left unset here.
		''' </summary>
		Protected Overridable Sub InitClassEmpty(validatorToUse As IValidator, fieldsToUse As IEntityFields2)
			OnInitializing()
			MyBase.Fields = fieldsToUse
			MyBase.IsNew = True
			MyBase.Validator = validatorToUse
			InitClassMembers()
			If Me.Fields.State = EntityState.New Then
				Me.Createtimestamp = DateTime.Now
			End If
			OnInitialized()
		End Sub
		
#Region "Custom Methods"

#End Region	
	
#Region "Class Property Declarations"
		''' <summary>
		''' Returns a new relations object on every read; the sync helpers and prefetch paths take
		''' their relation objects from it.
		''' </summary>
		Public Shared ReadOnly Property Relations() As AlneLio.RealEstate.Data.RelationClasses.BuyerareaRelations
			Get
				return new AlneLio.RealEstate.Data.RelationClasses.BuyerareaRelations()
			End Get
		End Property
		Public Shared ReadOnly Property CustomProperties() As Dictionary(Of String, String)
			Get
				return _customProperties
			End Get
		End Property
		''' <summary>
		''' Many-to-one prefetch path that loads Area entities into a new collection each time the
		''' property is read, joined through the Area field.
		''' </summary>
		Public Shared ReadOnly Property PrefetchPathArea_() As IPrefetchPathElement2
			Get
				Return new PrefetchPathElement2(New EntityCollection(EntityFactoryCache2.GetEntityFactory(GetType(AreaEntityFactory))), BuyerareaEntity.Relations.AreaEntityUsingArea, CInt(AlneLio.RealEstate.Data.EntityType.BuyerareaEntity), CInt(AlneLio.RealEstate.Data.EntityType.AreaEntity), 0, Nothing, Nothing, Nothing, Nothing, "Area_", RelationType.ManyToOne)
			End Get
		End Property
		Public Shared ReadOnly Property PrefetchPathBuyercriteria_() As IPrefetchPathElement2
			Get
				Return new PrefetchPathElement2(New EntityCollection(EntityFactoryCache2.GetEntityFactory(GetType(BuyercriteriaEntityFactory))), BuyerareaEntity.Relations.BuyercriteriaEntityUsingBuyercriteria, CInt(AlneLio.RealEstate.Data.EntityType.BuyerareaEntity), CInt(AlneLio.RealEstate.Data.EntityType.BuyercriteriaEntity), 0, Nothing, Nothing, Nothing, Nothing, "Buyercriteria_", RelationType.ManyToOne)
			End Get
		End Property
		''' <summary>
		''' Returns the same shared dictionary as CustomProperties; the attributes hide it from
		''' designers and XML serialization.
		''' </summary>
		<Browsable(False), XmlIgnore> _
		Public Overrides ReadOnly Property CustomPropertiesOfType() As Dictionary(Of String, String)
			Get
				return CustomProperties
			End Get
		End Property
		Public Shared ReadOnly Property FieldsCustomProperties() As Dictionary(Of String, Dictionary(Of String, String))
			Get
				return _fieldsCustomProperties
			End Get
		End Property
		<Browsable(False), XmlIgnore> _
		Public Overrides ReadOnly Property FieldsCustomPropertiesOfType() As Dictionary(Of String, Dictionary(Of String, String))
			Get
				return FieldsCustomProperties
			End Get
		End Property	
		''' <summary>The Buyercriteria property of the Entity Buyerarea<br/><br/></summary>
		Public Overridable Property Buyercriteria() As System.String
			Get
				' Reads through the entity's field storage by index, so values set with SetValue,
				' including from the constructors, show up here.
				Return CType(GetValue(CInt(BuyerareaFieldIndex.Buyercriteria), True), System.String)
			End Get
			Set
				SetValue(CInt(BuyerareaFieldIndex.Buyercriteria), value)
			End Set
		End Property
		''' <summary>The Updatetimestamp property of the Entity Buyerarea<br/><br/></summary>
		Public Overridable Property Updatetimestamp() As System.DateTime
			Get
				Return CType(GetValue(CInt(BuyerareaFieldIndex.Updatetimestamp), True), System.DateTime)
			End Get
			Set
				SetValue(CInt(BuyerareaFieldIndex.Updatetimestamp), value)
			End Set
		End Property
		''' <summary>The Createtimestamp property of the Entity Buyerarea<br/><br/></summary>
		Public Overridable Property Createtimestamp() As System.DateTime
			Get
				Return CType(GetValue(CInt(BuyerareaFieldIndex.Createtimestamp), True), System.DateTime)
			End Get
			Set
				SetValue(CInt(BuyerareaFieldIndex.Createtimestamp), value)
			End Set
		End Property
		''' <summary>The Area property of the Entity Buyerarea<br/><br/></summary>
		Public Overridable Property Area() As System.String
			Get
				Return CType(GetValue(CInt(BuyerareaFieldIndex.Area), True), System.String)
			End Get
			Set
				SetValue(CInt(BuyerareaFieldIndex.Area), value)
			End Set
		End Property		
		''' <summary>
		''' Outside deserialization, the setter does not assign _area_ itself. It asks the Area to
		''' link, and the Area calls back SetRelatedEntity, which sets up the sync. Assigning
		''' Nothing when no Area is cached does nothing.
		''' </summary>
		<Browsable(False)> _
		Public Overridable Property Area_() As AreaEntity
			Get
				Return _area_
			End Get
			Set
				If (Me.IsDeserializing) Then
					Me.SetupSyncArea_(value)
				Else
					If (value Is Nothing) Then
						If Not _area_ Is Nothing Then
							_area_.UnsetRelatedEntity(Me, "Buyerarea")
						End If
					Else
						value.SetRelatedEntity(Me, "Buyerarea")
					End If
				End If
			End Set
		End Property
		''' <summary>
		''' Same set, unset and deserialization branching as Area_, applied to the Buyercriteria
		''' reference.
		''' </summary>
		<Browsable(False)> _
		Public Overridable Property Buyercriteria_() As BuyercriteriaEntity
			Get
				Return _buyercriteria_
			End Get
			Set
				If (Me.IsDeserializing) Then
					Me.SetupSyncBuyercriteria_(value)
				Else
					If (value Is Nothing) Then
						If Not _buyercriteria_ Is Nothing Then
							_buyercriteria_.UnsetRelatedEntity(Me, "Buyerarea")
						End If
					Else
						value.SetRelatedEntity(Me, "Buyerarea")
					End If
				End If
			End Set
		End Property
		''' <summary>
		''' Reports that this entity has no inheritance hierarchy; LLBLGenProIsSubType below returns
		''' False for the same reason.
		''' </summary>
		<Browsable(False), XmlIgnore> _
		Protected Overrides ReadOnly Property LLBLGenProIsInHierarchyOfType() As InheritanceHierarchyType
			Get
				return InheritanceHierarchyType.None
			End Get
		End Property
		<Browsable(False), XmlIgnore> _
		Protected Overrides ReadOnly Property LLBLGenProIsSubType() As Boolean
			Get
				return False
			End Get
		End Property
		<Browsable(False), XmlIgnore> _
		Public Overrides ReadOnly Property LLBLGenProEntityTypeValue() As Integer
			Get
				return 8
			End Get
		End Property
#End Region
		
#Region "Custom Class Code "



#End Region
		
	End Class
End Namespace
