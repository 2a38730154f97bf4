Imports System.Collections.ObjectModel
Imports System.Runtime.Serialization
Imports System.Xml.Serialization
Imports System.ComponentModel
Imports SD.LLBLGen.Pro.ORMSupportClasses
Imports SD.LLBLGen.Pro.ORMSupportClasses.HelperClasses

Imports AlneLio.RealEstate.Data.FactoryClasses
Imports AlneLio.RealEstate.Data.HelperClasses
Imports AlneLio.RealEstate.Data.RelationClasses

Namespace EntityClasses
	''' <summary>
	''' Entity class which represents the entity 'Purchaseoffer'.<br/><br/>
	''' </summary>
	<Serializable()> _
	Public Class PurchaseofferEntity
		Inherits OfferEntity

#Region "Class Member Declarations"
		Private WithEvents _propertylead_ As PropertyleadEntity
#End Region

		Private Shared _customProperties As Dictionary(Of String, String)
		Private Shared _fieldsCustomProperties As Dictionary(Of String, Dictionary(Of String, String))

#Region "Class Constants"
		''' <summary>All names of fields mapped onto a relation. Usable for in-memory filtering</summary>
		Public NotInheritable Class MemberNames
			''' <summary>Member name Propertylead_</summary>
			Public Shared ReadOnly Propertylead_ As String = "Propertylead_"

			''' <summary>
			''' The private constructor keeps this holder of name constants from being instantiated.
			''' </summary>
			Private Sub New()
			End Sub
		End Class
#End Region

		''' <summary> CTor</summary>
		Shared Sub New()
			' The shared constructor runs once before the type is first used, so both custom
			' property dictionaries are never Nothing when read.
			SetupCustomPropertyHashtables()
		End Sub

		''' <summary> CTor</summary>
		Public Sub New()
			MyBase.New()
			' Every constructor sets the same name. It must match the "PurchaseofferEntity" string
			' used for the inheritance lookups below.
			Me.SetName("PurchaseofferEntity")

		End Sub

		''' <summary> CTor</summary>
		''' <param name="fields">Fields object to set as the fields for this entity.</param>
		Public Sub New(ByVal fields As IEntityFields2)
			MyBase.New(fields)
			Me.SetName("PurchaseofferEntity")

		End Sub

		''' <summary> CTor</summary>
		''' <param name="validator">The custom validator object for this PurchaseofferEntity</param>
		Public Sub New(ByVal validator As IValidator)
			MyBase.New(validator)
			Me.SetName("PurchaseofferEntity")

		End Sub

		''' <summary> CTor</summary>
		''' <param name="purchaseofferid"></param>
		Public Sub New(ByVal purchaseofferid As System.String)
			MyBase.New(purchaseofferid)
			Me.SetName("PurchaseofferEntity")

		End Sub

		''' <summary> CTor</summary>
		''' <param name="purchaseofferid"></param>
		''' <param name="validator">The custom validator object for this PurchaseofferEntity</param>
		Public Sub New(ByVal purchaseofferid As System.String, ByVal validator As IValidator)
			MyBase.New(purchaseofferid, validator)
			Me.SetName("PurchaseofferEntity")

		End Sub

		''' <summary> Protected constructor for deserialization.</summary>
		''' <param name="info"></param>
		''' <param name="context"></param>
		<EditorBrowsable(EditorBrowsableState.Never)> _
		Protected Sub New(ByVal info As SerializationInfo, ByVal context As StreamingContext)
			MyBase.New(info, context)
			' With Fast optimization, GetObjectData writes no "_propertylead_" entry, so reading
			' it here would fail. The base class handles everything in that mode.
			If SerializationHelper.Optimization = SerializationOptimization.Fast Then
				Return
			End If

			' The key "_propertylead_" must match the one written in GetObjectData. The lead may
			' be Nothing if none was referenced or if this entity was marked for deletion when it
			' was serialized.
			Me._propertylead_ = CType(info.GetValue("_propertylead_", GetType(PropertyleadEntity)), PropertyleadEntity)
			If Not Me._propertylead_ Is Nothing Then
				' A deserialized lead is not subscribed to anything yet, so the AfterSave handler
				' is attached here. Saving the lead then still reaches this entity.
				AddHandler Me._propertylead_.AfterSave, AddressOf OnEntityAfterSave
			End If


			' This comes after the lead is restored so the fixup sees the complete related data.
			Me.FixupDeserialization(FieldInfoProviderSingleton.GetInstance())
		End Sub

		''' <summary>Performs the desync setup when a FK field changes value.</summary>
		''' <param name="fieldIndex">The field index.</param>
		Protected Overrides Sub PerformDesyncSetupFKFieldChange(ByVal fieldIndex As Integer)
			Select Case CType(fieldIndex, PurchaseofferFieldIndex)
				Case PurchaseofferFieldIndex.Propertylead
					' The FK field already holds its new value, so it is not reset. The lead still
					' gets the signal and is detached, because it no longer matches the key.
					DesetupSyncPropertylead_(True, False)
					Exit Select
				Case Else
					MyBase.PerformDesyncSetupFKFieldChange(fieldIndex)
					Exit Select
			End Select
		End Sub


		''' <summary>Sets the related entity property to the entity specified.</summary>
		''' <param name="propertyName">Name of the property.</param>
		''' <param name="entity">Related entity.</param>
		<EditorBrowsable(EditorBrowsableState.Never)> _
		Public Overrides Sub SetRelatedEntityProperty(ByVal propertyName As String, ByVal entity As IEntity2)
			Select Case propertyName
				Case "Propertylead_"
					' Exit Sub keeps this name from also reaching the base class. Every other name
					' falls through to the base call below.
					Me.Propertylead_ = DirectCast(entity, PropertyleadEntity)
					Exit Sub
				Case Else
					Exit Select
			End Select

			MyBase.SetRelatedEntityProperty(propertyName, entity)
		End Sub

		''' <summary>Checks if the relation mapped by the property with the name specified is a one way / single sided relation. If the passed in name is null, it&#39;ll
		''' check if the entity has any single sided relation</summary>
		''' <param name="propertyName"></param>
		''' <returns>true if the relation is single sided / one way (so the opposite relation isn&#39;t present), false otherwise</returns>
		<EditorBrowsable(EditorBrowsableState.Never)> _
		Protected Overrides Function CheckOneWayRelations(ByVal propertyName As String) As Boolean
			Dim numberOfOneWayRelations As Integer = 0

			Select Case propertyName
				Case Nothing
					' This entity adds no one-way relations of its own, so the answer for Nothing
					' comes entirely from the base.
					Return numberOfOneWayRelations > 0 Or MyBase.CheckOneWayRelations(Nothing)
				Case Else
					Exit Select
			End Select

			Return MyBase.CheckOneWayRelations(propertyName)
		End Function

		''' <summary>Sets the related entity property to the entity specified.
		''' <br/><b>
		''' This method is for internal usage only
		''' </b></summary>
		''' <param name="relatedEntity"></param>
		''' <param name="fieldName"></param>
		<EditorBrowsable(EditorBrowsableState.Never)> _
		Public Overrides Sub SetRelatedEntity(ByVal relatedEntity As IEntity2, ByVal fieldName As String)
			Select Case fieldName
				Case "Propertylead_"
					Me.SetupSyncPropertylead_(relatedEntity)
					' The notification comes after the sync, so listeners see the new lead already
					' in place.
					Me.OnRelatedEntitySet(relatedEntity, fieldName)
					Exit Select
				Case Else
					MyBase.SetRelatedEntity(relatedEntity, fieldName)
					Exit Select
			End Select
		End Sub

		''' <summary>Unsets the related entity property to null</summary>
		''' <param name="relatedEntity"></param>
		''' <param name="fieldName"></param>
		''' <param name="signalRelatedEntityManyToOne">flag to signal the other side ( the <see>SyncEntityChange</see> from the related entity)</param>
		''' <remarks>Relations need to be set up with the relation manager before this method signals the
		''' related entity via the  <see>SyncEntityChange</see> callback.
		''' <br/><b>This method is for internal usage only.</b></remarks>
		<EditorBrowsable(EditorBrowsableState.Never)> _
		Public Overrides Sub UnsetRelatedEntity(ByVal relatedEntity As IEntity2, ByVal fieldName As String, ByVal signalRelatedEntityManyToOne As Boolean)
			Select Case fieldName
				Case "Propertylead_"
					' This call comes from the lead's side, so the lead is not signalled back. The
					' FK field is reset, since the relation is being removed.
					Me.DesetupSyncPropertylead_(False, True)
					Me.OnRelatedEntityUnset(relatedEntity, fieldName)
					Exit Select
				Case Else
					MyBase.UnsetRelatedEntity(relatedEntity, fieldName, signalRelatedEntityManyToOne)
					Exit Select
			End Select

		End Sub

		''' <summary>Gets all related entities, of type EntityBase, which are related to this entity with a relation of type "1:1" or "m:1", where the foreign key is present in the entity related to.
		''' </summary>
		''' <returns>A list with all related entities on the foreign keys of the entity or an empty list if there aren't any related entities available.
		''' <br/><b>This method is for internal usage only</b></returns>
		Public Overrides Function GetDependingRelatedEntities() As List(Of IEntity2)
			Dim toReturn As List(Of IEntity2) = New List(Of IEntity2)()
			toReturn.AddRange(MyBase.GetDependingRelatedEntities())

			Return toReturn
		End Function

		''' <summary>Gets all related entities, of type EntityBase, which are related to this entity with a relation of type "m:1", "1:1" or "m:n", where the foreign key is present in this entity.
		''' </summary>
		''' <returns>A list with all related entities on the foreign keys of the entity or an empty list if there aren't any related entities available.
		''' <br/><b>This method is for internal usage only</b></returns>
		Public Overrides Function GetDependentRelatedEntities() As List(Of IEntity2)
			Dim toReturn As List(Of IEntity2) = New List(Of IEntity2)()
			' The FK lives in this entity, so the lead is listed as something this entity depends
			' on. It comes ahead of the base entries.
			If Not Me._propertylead_ Is Nothing Then
				toReturn.Add(Me._propertylead_)
			End If

			toReturn.AddRange(MyBase.GetDependentRelatedEntities())

			Return toReturn
		End Function

		''' <summary>Gets all related entities, of type IEntityCollection2, which are related to this entity as a target in the PK-FK relation, or, in case of m:n, as the 'right' end.<br/></summary>
		''' <returns>A list with Entity Collections which contain the entities which are related to this entity, or an 
		''' empty list if there aren't any related entities available<br/><b>This method is for internal usage only</b>.</returns>
		Public Overrides Function GetMemberEntityCollections() As List(Of IEntityCollection2)
			Dim toReturn As List(Of IEntityCollection2) = New List(Of IEntityCollection2)()
			toReturn.AddRange(MyBase.GetMemberEntityCollections())

			Return toReturn
		End Function

		''' <summary>Gets the inheritance information for the entity. The method requires
		''' that this entity be instantiated as the sub type it is defined as and will be a NOP for base entities or entities which aren't involved in inheritance</summary>
		<EditorBrowsable(EditorBrowsableState.Never)> _
		Public Overrides Function GetInheritanceInfo() As IInheritanceInfo
			' False is passed here, unlike the negate parameter of GetEntityTypeFilter. The filter
			' for this type is taken as is, not inverted.
			Return InheritanceInfoProviderSingleton.GetInstance().GetInheritanceInfo("PurchaseofferEntity", False)
		End Function

		''' <summary>Gets the type of the entity, for subtype filtering. </summary>
		Public Shared Shadows Function GetEntityTypeFilter() As IPredicateExpression
			Return InheritanceInfoProviderSingleton.GetInstance().GetEntityTypeFilter("PurchaseofferEntity", False)
		End Function

		''' <summary>Gets the type of the entity, for subtype filtering. </summary>
		Public Shared Shadows Function GetEntityTypeFilter(ByVal negate As Boolean) As IPredicateExpression
			' When negate is True, the filter selects rows that are not of this subtype.
			Return InheritanceInfoProviderSingleton.GetInstance().GetEntityTypeFilter("PurchaseofferEntity", negate)
		End Function

		''' <summary>Populates the object with data for serialization purposes</summary>
		''' <param name="info">Serialization info object</param>
		''' <param name="context">Streaming context object</param>
		Public Overrides Sub GetObjectData(ByVal info As SerializationInfo, ByVal context As StreamingContext)
			' This must stay in step with the deserialization constructor. The entry is written
			' only when the constructor will read it.
			If SerializationHelper.Optimization <> SerializationOptimization.Fast Then
				Dim _dataToSerialize As IEntity2
				_dataToSerialize = Nothing

				_dataToSerialize = Nothing

				' An entity marked for deletion serializes Nothing in place of its lead, so a
				' deserialized copy carries no lead reference.
				If Not Me.MarkedForDeletion Then
					_dataToSerialize = Me._propertylead_
				End If
				info.AddValue("_propertylead_", _dataToSerialize)
			End If
			MyBase.GetObjectData(info, context)
		End Sub

		''' <summary>Tests whether the value of a field has no value. If the field isn&#39;t available and error is thrown</summary>
		''' <param name="fieldIndex">Field which has to be tested for not containing a value. If the field isn&#39;t available and error is thrown</param>
		''' <returns>true if the field has a value, false otherwise</returns>
		Public Function TestOriginalFieldValueForNull(ByVal fieldIndex As PurchaseofferFieldIndex) As Boolean
			' The enum value is cast to its integer position in Fields, so the enum order must
			' match the field order.
			Return Me.Fields(CInt(fieldIndex)).IsNull
		End Function

		''' <summary>Tests whether the current value of a field is NULL</summary>
		''' <returns>true if field is NULL</returns>
		Public Function TestCurrentFieldValueForNull(ByVal fieldIndex As PurchaseofferFieldIndex) As Boolean
			' This checks the current value, not the original one read by
			' TestOriginalFieldValueForNull.
			Return Me.CheckIfCurrentFieldValueIsNull(CInt(fieldIndex))
		End Function

		''' <summary>
		''' Returns True if the Entity Instance is of the EntityType or inherits from the EntityType mentioned
		''' </summary>
		''' <param name="typeOfEntity"></param>
		''' <returns></returns>
		''' <remarks>It doesn't check the instance itself.</remarks>
		<EditorBrowsable(EditorBrowsableState.Never)> _
		Public Overrides Function CheckIfIsSubTypeOf(ByVal typeOfEntity As Integer) As Boolean
			' The integer is converted to an EntityType name. A value outside that enum turns into
			' a numeric string, which names no entity.
			Return InheritanceInfoProviderSingleton.GetInstance().CheckIfIsSubTypeOf("PurchaseofferEntity", CType(typeOfEntity, EntityType).ToString())
		End Function


		''' <summary>Gets all relations of this entity.</summary>
		''' <returns>A list with the relations or an empty list if there aren't any.</returns>
		Public Overrides Function GetAllRelations() As List(Of IEntityRelation)
			Return New PurchaseofferRelations().GetAllRelations()
		End Function

		''' <summary>Creates the resultset fields object which will be set into the IRelationPredicateBucket object used by a IDataAccessAdapter fetch action as the targetsurrogatefields object, which object is then used to create the resultset of type 'PropertyleadEntity' using a prefetch path.</summary>
		''' <returns>A new IRelationPredicateBucket instance</returns>
		''' <remarks>Use this method to create the driver query for the targetsurrogatefields object.</remarks>
		Public Overridable Function GetRelationInfoPropertylead_() As IRelationPredicateBucket
			Dim toReturn As IRelationPredicateBucket = new RelationPredicateBucket()

			' This matches the lead whose Propertyleadid equals this entity's Propertylead value.
			toReturn.PredicateExpression.Add(New FieldCompareValuePredicate(PropertyleadFields.Propertyleadid, Nothing, ComparisonOperator.Equal, Me.Propertylead))
			Return toReturn
		End Function




		''' <summary>Creates the entityfields object for this entity.</summary>
		''' <returns>A newly created entityfields object with the EntityType property set to match this entity.</returns>
		Protected Overrides Function CreateFields() As IEntityFields2
			Return EntityFieldsFactory.CreateEntityFieldsObject(EntityType.PurchaseofferEntity)
		End Function

		''' <summary>Creates a new IEntityFactory2 instance which is capable of producing new instances of this entity.</summary>
		''' <returns></returns>
		Protected Overrides Function CreateEntityFactory() As IEntityFactory2
			Return EntityFactoryCache2.GetEntityFactory(GetType(PurchaseofferEntityFactory))
		End Function

		''' <summary> Adds the member collections to the collections queue (m:1 and 1:1 only)</summary>
		''' <param name="collectionsQueue">Collection queue to add the queues to.</param>
		Protected Overrides Sub AddToMemberEntityCollectionsQueue(ByVal collectionsQueue As Queue(Of IEntityCollection2))
			MyBase.AddToMemberEntityCollectionsQueue(collectionsQueue)
		End Sub

		''' <summary> Gets the member collections from the collections queue (m:1 and 1:1 only). Only the ones which were in the queue are removed, the other ones are left untouched.</summary>
		''' <param name="collectionsQueue">Collection queue to get the queues from.</param>
		Protected Overrides Sub GetFromMemberEntityCollectionsQueue(ByVal collectionsQueue As Queue(Of IEntityCollection2))
			MyBase.GetFromMemberEntityCollectionsQueue(collectionsQueue)
		End Sub


		''' <summary>
		''' Determines whether the entity has any populated member entity collections.
		''' It is used by the AnyDataChanged function
		''' </summary>
		''' <returns>true if there is any changed data in any populated member entity collection</returns>
		Protected Overrides Function HasPopulatedMemberEntityCollections() As Boolean
			Return MyBase.HasPopulatedMemberEntityCollections()

		End Function

		''' <summary> Creates the member collections queue (m:1 and 1:1 relations only)</summary>
		''' <param name="collectionsQueue">Collection queue to add the queues to.</param>
		''' <param name="requiredQueue">Required queue to add the required flags to.</param>
		Protected Overrides Sub CreateMemberEntityCollectionsQueue(ByVal collectionsQueue As Queue(Of IEntityCollection2), ByVal requiredQueue As Queue(Of Boolean))
			MyBase.CreateMemberEntityCollectionsQueue(collectionsQueue, requiredQueue)
			Dim toAdd As IEntityCollection2 = Nothing
		End Sub

		''' <summary>
		''' Creates the typecasted TypeDefaultValue provider for this object, so entities of subtypes can inject their own specific values into newly initialized entities of higher types.
		''' </summary>
		''' <remarks>This method is called on a newly created instance of the higher type, not the subtype. So only assign values here, never fetch them.</remarks>
		Protected Overrides Function CreateTypeDefaultValueProvider() As ITypeDefaultValue
			Return New TypeDefaultValue()
		End Function

		''' <summary>
		''' Gets the values of all properties of this entity which represent a related entity or a collection of related entities
		''' </summary>
		''' <returns>A Dictionary(Of String, object) instance where each element represents a propertyname/value pair</returns>
		Public Overrides Function GetRelatedData() As Dictionary(Of String, Object)
			Dim toReturn As Dictionary(Of String, Object) = MyBase.GetRelatedData()
			' Dictionary.Add throws if the base already returned a "Propertylead_" key. The value
			' may be Nothing.
			toReturn.Add("Propertylead_", Me._propertylead_)
			Return toReturn
		End Function

		''' <summary>Adds the internals to the active context.</summary>
		Protected Overrides Sub AddInternalsToContext()
			If Not Me._propertylead_ Is Nothing Then
				' The lead joins the same context before the base class adds its own internals.
				Me._propertylead_.ActiveContext = MyBase.ActiveContext
			End If
			MyBase.AddInternalsToContext()
		End Sub

		''' <summary>Initializes the members, after a clone action.</summary>
		Protected Overrides Sub InitClassMembers()

			MyBase.InitClassMembers()
			' The base members are initialized first, then the lead reference is cleared. A clone
			' therefore starts with no lead.
			Me._propertylead_ = Nothing
		End Sub

		''' <summary>Sets up the custom properties hashtables.</summary>
		Private Shared Sub SetupCustomPropertyHashtables()
			_customProperties = New Dictionary(Of String, String)()
			_fieldsCustomProperties = New Dictionary(Of String, Dictionary(Of String, String))()

			Dim fieldHashtable As Dictionary(Of String, String) = Nothing

			fieldHashtable = New Dictionary(Of String, String)()
			' This is the only field entry. Its key matches the field name Propertylead, and the
			' dictionary starts empty.
			_fieldsCustomProperties.Add("Propertylead", fieldHashtable)

		End Sub

		Private Sub DesetupSyncPropertylead_(ByVal signalRelatedEntity As Boolean, ByVal resetFKFields As Boolean)
			' The lead is passed as it is before the reference is cleared on the next line. The FK
			' field list names only Propertylead, so a reset touches no other field.
			Me.PerformDesetupSyncRelatedEntity(Me._propertylead_, AddressOf OnPropertylead_PropertyChanged, "Propertylead_", Relations.PropertyleadEntityUsingPropertylead, true, signalRelatedEntity, "Purchaseoffer", resetFKFields, New Integer() { CInt(PurchaseofferFieldIndex.Propertylead) } )		
			' This is cleared after the desetup call, because that call needs the old reference.
			Me._propertylead_ = Nothing
		End Sub

		Private Sub SetupSyncPropertylead_(ByVal relatedEntity As IEntity2)
			' Any previous lead is detached first, with a signal and an FK reset, so that two
			' leads never stay wired to this entity.
			Me.DesetupSyncPropertylead_(True, True)
			Me._propertylead_ = CType(relatedEntity, PropertyleadEntity)
			' The empty array means no lead fields are copied into this entity when syncing.
			Me.PerformSetupSyncRelatedEntity(Me._propertylead_, AddressOf OnPropertylead_PropertyChanged, "Propertylead_", Relations.PropertyleadEntityUsingPropertylead, True, New String() { })			
		End Sub
		
		Private Sub OnPropertylead_PropertyChanged(ByVal sender As Object, ByVal e As System.ComponentModel.PropertyChangedEventArgs)
			' No property change on the lead affects this entity. The handler exists so setup and
			' desetup have a delegate to attach and detach.
			Select Case e.PropertyName
				Case Else
					Exit Select
			End Select
		End Sub

		''' <summary>
		''' Initializes this instance as a new Entity of type 'PurchaseofferEntity'. All required data is set to the values specified as parameters. The entity is ready to be used. All other data is defaulted, fields are set into their default value (if available), all other fields are defaulted / null. All related entity references are set to null. All related entity collections are reset to empty collections. The entity is marked as New and not Dirty.
		''' </summary>
		''' <param name="validator">The IValidator instance to use for validating this entity.</param>
		Protected Overrides Sub InitClassEmpty(ByVal validator As IValidator, ByVal fields As IEntityFields2)
			MyBase.InitClassEmpty(validator, fields)
			If fields.State = EntityState.New Then
				' This runs only when the fields are in the New state, so an entity built on
				' fields that were fetched keeps its stored value. The forced write puts the value
				' straight into the current value of field 23, instead of going through the
				' property setter.
				CType(Me.Fields(23), IEntityFieldCore).ForcedCurrentValueWrite(1)
			End If
		End Sub


#Region "Custom Property Hashtable Setup"
		''' <summary> The relations object holding all relations of this entity with other entity classes.</summary>
		Public Shared ReadOnly Property Relations() As PurchaseofferRelations
			Get
				' Each access builds a new relations object. The sync and prefetch code reads it
				' every time it runs.
				Return New PurchaseofferRelations()
			End Get
		End Property

		''' <summary>The custom properties for this entity type.</summary>
		Public Shared ReadOnly Property CustomProperties() As Dictionary(Of String, String)
			Get
				Return _customProperties
			End Get
		End Property

		''' <summary>Creates a new PrefetchPathElement2 object which contains all the information to prefetch the related entities of type 'Propertylead' for this entity.</summary>
		Public Shared ReadOnly Property PrefetchPathPropertylead_() As IPrefetchPathElement2
			Get
				' Each access returns a new prefetch element, so changes made to one do not carry
				' over to the next.
				Return New PrefetchPathElement2(New EntityCollection(EntityFactoryCache2.GetEntityFactory(GetType(PropertyleadEntityFactory))), Relations.PropertyleadEntityUsingPropertylead, CInt(EntityType.PurchaseofferEntity), 60, 0, Nothing, Nothing, Nothing, Nothing, "Propertylead_", RelationType.ManyToOne)
			End Get
		End Property

		''' <summary>The custom properties for the fields of this entity type.</summary>
		Public Shared ReadOnly Property FieldsCustomProperties() As Dictionary(Of String, Dictionary(Of String, String))
			Get
				Return _fieldsCustomProperties
			End Get
		End Property


		''' <summary>Property which is used as 'fake' FK for relation RelatedPropertylead_. It simply proxies its own value to the actual
		''' PK/FK field which is related.</summary>
		Public Overridable Property Propertylead() As System.String
			Get
				Return CType(GetValue(PurchaseofferFieldIndex.Propertylead, True), String)
			End Get
			Set
				SetValue(PurchaseofferFieldIndex.Propertylead, Value)
			End Set
		End Property

		''' <summary>Gets / sets related entity of type 'PropertyleadEntity' which has to be set using a fetch action earlier. If no related entity is set for this property, null is returned..<br/><br/>
		''' </summary>
		<Browsable(False)> _
		Public Overridable Property Propertylead_() As PropertyleadEntity
			Get
				Return _propertylead_
			End Get
			Set(Value As PropertyleadEntity)
				' During deserialization the lead is wired directly, so its side is not asked to
				' update.
				If Me.IsDeserializing Then
					Me.SetupSyncPropertylead_(Value)
				Else
					If value Is Nothing Then
						' Setting Nothing when no lead is referenced does nothing.
						If Not _propertylead_ Is Nothing Then
							Me._propertylead_.UnsetRelatedEntity(Me, "Purchaseoffer")
						End If
					Else
						' Assignment goes through the lead's side under the name "Purchaseoffer",
						' which keeps both ends of the relation consistent. The field is not set
						' directly here.
						Value.SetRelatedEntity(Me, "Purchaseoffer")
					End If
				End If
			End Set
		End Property

#End Region


		<Browsable(False), XmlIgnore()> _
		Public Overrides ReadOnly Property CustomPropertiesOfType() As Dictionary(Of String, String)
			Get
				Return PurchaseofferEntity.CustomProperties
			End Get
		End Property

		<Browsable(False), XmlIgnore()> _
		Public Overrides ReadOnly Property FieldsCustomPropertiesOfType() As Dictionary(Of String, Dictionary(Of String, String))
			Get
				Return PurchaseofferEntity.FieldsCustomProperties
			End Get
		End Property

		<Browsable(False), XmlIgnore()> _
		Protected Overrides ReadOnly Property LLBLGenProIsInHierarchyOfType() As InheritanceHierarchyType
			Get
				' The entity is part of a target-per-entity hierarchy under OfferEntity, together
				' with the subtype flag below.
				Return InheritanceHierarchyType.TargetPerEntityHierarchy
			End Get
		End Property

		
		<Browsable(False), XmlIgnore()> _
		Protected Overrides ReadOnly Property LLBLGenProIsSubType() As Boolean
			Get
				Return True
			End Get
		End Property

		<Browsable(False), XmlIgnore()> _
		Public Overrides ReadOnly Property LLBLGenProEntityTypeValue() As Integer
			Get
				' This value must match the EntityType passed to CreateFields and to the prefetch
				' path.
				Return CInt((AlneLio.RealEstate.Data.EntityType.PurchaseofferEntity))
			End Get
		End Property

	End Class
End Namespace
