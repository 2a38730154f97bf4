Imports System.ComponentModel
Imports System.Runtime.Serialization
Imports System.Xml.Serialization
Imports SD.LLBLGen.Pro.ORMSupportClasses
Imports AlneLio.RealEstate.Data.HelperClasses
Imports AlneLio.RealEstate.Data.RelationClasses
Imports AlneLio.RealEstate.Data.FactoryClasses
Namespace EntityClasses
	''' <summary>
	''' Entity class which represents the entity 'Investment'.
	''' </summary>
	<Serializable()> _
	Public Class InvestmentEntity
		Inherits CommonEntityBase

#Region "Class Member Declarations"
		Private WithEvents _lender As LenderEntity
		Private Shared _customProperties As Dictionary(Of String, String)
		Private Shared _fieldsCustomProperties As Dictionary(Of String, Dictionary(Of String, String))
#End Region
		''' <summary>
		''' Static CTor for setting up custom property hashtables. Is executed before the first instance of this entity class or derived classes is constructed. 
		''' </summary>
		Shared Sub New()
			' This runs once per type, before any instance exists, so CustomProperties and
			' FieldsCustomProperties are never Nothing when read.
			SetupCustomPropertyHashtables()
		End Sub

		''' <summary>
		''' CTor
		''' </summary>
		Public Sub New()
			MyBase.New("InvestmentEntity")

			' CreateFields returns fields in the New state, so InitClassEmpty generates an id and
			' creation time.
			InitClassEmpty(Nothing, CreateFields())
		End Sub

		''' <summary>
		''' CTor
		''' </summary>
		''' <param name="fields">Fields object to set in this new entity instance. Meant for framework usage.</param>
		Public Sub New(ByVal fields As IEntityFields2)
			MyBase.New("InvestmentEntity")
			Me.SetName("InvestmentEntity")

			' The fields object comes from the caller. If its state is not New, no id or creation
			' time is generated.
			InitClassEmpty(Nothing, fields)
		End Sub

		''' <summary>
		''' CTor. Used when a datareader is used.
		''' </summary>
		''' <param name="validator">The validator object for this InvestmentEntity</param>
		Public Sub New(ByVal validator As IValidator)
			MyBase.New("InvestmentEntity")

			InitClassEmpty(validator, CreateFields())
		End Sub

		''' <summary>
		''' CTor
		''' </summary>
		''' <param name="investmentid">PK value for Investment which data should be fetched into this Investment object.</param>
		Public Sub New(ByVal investmentid As String)
			MyBase.New("InvestmentEntity")

			InitClassEmpty(Nothing, CreateFields())
			' InitClassEmpty has already put a generated GUID into Investmentid. This assignment
			' has to come after it, so the caller's key replaces the generated one rather than the
			' other way round.
			Me.Investmentid = investmentid
		End Sub

		''' <summary>
		''' CTor
		''' </summary>
		''' <param name="investmentid">PK value for Investment which data should be fetched into this Investment object.</param>
		''' <param name="validator">The custom validator object for this InvestmentEntity</param>
		Public Sub New(ByVal investmentid As String, ByVal validator As IValidator)
			MyBase.New("InvestmentEntity")

			InitClassEmpty(validator, CreateFields())
			' As in the single-argument key constructor, the key is assigned after InitClassEmpty
			' so that it overwrites the generated GUID.
			Me.Investmentid = investmentid
		End Sub
		''' <summary> Private constructor, for (de)serialization </summary>
		<EditorBrowsable(EditorBrowsableState.Never)> _
		Protected Sub New(ByVal info As SerializationInfo, ByVal context As StreamingContext)
			MyBase.New(info, context)
			' This branch must match the one in GetObjectData. The "_lender" value is written only
			' when optimization is not Fast, so it may only be read back under that same condition
			' and with the same key name.
			If SerializationHelper.Optimization <> SerializationOptimization.Fast Then
				_lender = CType(info.GetValue("_lender", GetType(LenderEntity)), LenderEntity)
				If Not _lender Is Nothing Then
					' Event handlers are not serialized, so the AfterSave subscription on the
					' restored lender has to be attached again here.
					AddHandler _lender.AfterSave, New EventHandler(AddressOf OnEntityAfterSave)
				End If

				' Field metadata is restored only after the lender has been read, and only in the
				' non-Fast branch.
				Me.FixupDeserialization(FieldInfoProviderSingleton.GetInstance())
			End If


		End Sub

		''' <summary>Performs desync setup for foreign key fields which have related entity's PK fields mapped onto them. Used if an FK field has been changed and the relation has to be desync'ed.</summary>
		''' <param name="fieldIndex">The fieldIndex.</param>
		Protected Overrides Sub PerformDesyncSetupFKFieldChange(ByVal fieldIndex As Integer)
			Select Case CType(fieldIndex, InvestmentFieldIndex)
				Case InvestmentFieldIndex.Privatelender
					' The Privatelender key was changed directly, so the Lender reference no
					' longer matches it. The lender side is signalled, but the foreign key field
					' is not reset, because that would wipe the value that was just set.
					DesetupSyncLender(True, False)
				Case Else
					MyBase.PerformDesyncSetupFKFieldChange(fieldIndex)
			End Select
		End Sub

		''' <summary>	 
		''' This Entity cannot inherit
		''' </summary>
		<EditorBrowsable(EditorBrowsableState.Never)> _
		Public Overrides Sub SetRelatedEntityProperty(ByVal propertyName As String, ByVal entity As IEntity2)
			Select Case propertyName
				' The string "Lender" must match MemberNames.Lender and the cases in
				' SetRelatedEntity and UnsetRelatedEntity.
				Case "Lender"
					Me.Lender = CType(entity, LenderEntity)

			End Select
		End Sub
		''' <summary>	 
		''' This Entity cannot inherit
		''' </summary>
		<EditorBrowsable(EditorBrowsableState.Never)> _
		Protected Overrides Function CheckOneWayRelations(ByVal propertyName As String) As Boolean
			Dim numberOfOneWayRelations As Integer = 0
			Select Case propertyName
				Case Nothing
					' This entity has no one-way relations, so the count stays 0 and the result
					' comes from the base class alone.
					Return (numberOfOneWayRelations > 0) Or MyBase.CheckOneWayRelations(Nothing)

			End Select
			Return MyBase.CheckOneWayRelations(propertyName)
		End Function
		''' <summary>	 
		''' This Entity cannot inherit
		''' </summary>
		<EditorBrowsable(EditorBrowsableState.Never)> _
		Public Overrides Sub SetRelatedEntity(ByVal relatedEntity As IEntity2, ByVal fieldName As String)
			Select Case fieldName
				Case "Lender"
					SetupSyncLender(relatedEntity)
					OnRelatedEntitySet(relatedEntity, fieldName)
			End Select
		End Sub
		''' <summary>	 
		''' This Entity cannot inherit
		''' </summary>
		<EditorBrowsable(EditorBrowsableState.Never)> _
		Public Overrides Sub UnsetRelatedEntity(ByVal relatedEntity As IEntity2, ByVal fieldName As String, ByVal signalRelatedEntityManyToOne As Boolean)
			Select Case fieldName
				Case "Lender"
					' The related entity started this unset, so it is not signalled back. The
					' foreign key field Privatelender is reset, so no stale key to the old lender
					' remains.
					DesetupSyncLender(False, True)
					OnRelatedEntityUnset(relatedEntity, fieldName)
			End Select
		End Sub
		''' <summary> 
		''' Gets a list of all entities related to this entity through many-to-one or one-to-one relations
		''' </summary>	
		''' <remarks>Generally needed by inheriting entities in their GetDependingRelatedEntities() method.</remarks>
		Public Overrides Function GetDependingRelatedEntities() As List(Of IEntity2)
			Dim toReturn As New List(Of IEntity2)()
			Return toReturn
		End Function
		''' <summary> 
		''' Gets a list of all entities related to this entity through one-to-many relations
		''' </summary>	
		''' <remarks>Generally needed by inheriting entities in their GetDependentRelatedEntities() method.</remarks>
		Public Overrides Function GetDependentRelatedEntities() As List(Of IEntity2)
			Dim toReturn As New List(Of IEntity2)()
			' The lender is returned here because its key is mapped onto this entity's
			' Privatelender field. That makes it a related entity that this one relies on.
			If Not _lender Is Nothing Then
				toReturn.Add(_lender)
			End If

			Return toReturn
		End Function

		''' <summary>Gets a list of all entity collections stored as member variables in this entity.</summary>
		Public Overrides Function GetMemberEntityCollections() As List(Of IEntityCollection2)
			Dim toReturn As New List(Of IEntityCollection2)()
			Return toReturn
		End Function

		''' <summary>ISerializable member. Does custom serialization so event handlers do not get serialized.</summary>
		Public Overrides Sub GetObjectData(ByVal info As SerializationInfo, ByVal context As StreamingContext)
			If SerializationHelper.Optimization <> SerializationOptimization.Fast Then
				Dim toAdd As IEntityCollection2 = Nothing
				Dim relatedEntity As IEntity2 = Nothing
				relatedEntity = Nothing
				' An entity marked for deletion serializes Nothing in place of its lender, so the
				' deserialized copy comes back without that link.
				If Not MarkedForDeletion Then
					relatedEntity = _lender
				End If
				info.AddValue("_lender", relatedEntity)
			End If
			MyBase.GetObjectData(info, context)
		End Sub

		''' <summary>
		''' Checks if the the field(s) which are mapped onto the primary key field(s) of this Entity contain a null value.
		''' </summary>
		''' <param name="fieldIndex">Index of the field to test if that field's value is NULL</param>
		Public Function TestOriginalFieldValueForNull(ByVal fieldIndex As InvestmentFieldIndex) As Boolean
			Return Me.Fields(CInt(fieldIndex)).IsNull
		End Function

		''' <summary>
		''' Checks if the current field value is null.
		''' </summary>
		''' <returns>True if the current field value of the field with fieldIndex is null, false otherwise</returns>
		Public Function TestCurrentFieldValueForNull(ByVal fieldIndex As InvestmentFieldIndex) As Boolean
			Return Me.CheckIfCurrentFieldValueIsNull(CInt(fieldIndex))
		End Function

		''' <summary>Gets a List of all EntityRelation objects that this entity needs to be part of.</summary>	
		Public Overrides Function GetAllRelations() As List(Of IEntityRelation)
			Return (New InvestmentRelations()).GetAllRelations()
		End Function

		''' <summary>Creates a new IRelationPredicateBucket object and adds the relevant filters, sorts onto it for the related entity's retrieval related to this entity</summary>	
		Public Overridable Function GetRelationInfoLender() As IRelationPredicateBucket
			Dim bucket As IRelationPredicateBucket = New RelationPredicateBucket()

			' The filter compares Lenderid with the current value of Privatelender, not with any
			' lender object that may be attached.
			bucket.PredicateExpression.Add(New FieldCompareValuePredicate(LenderFields.Lenderid, Nothing, ComparisonOperator.Equal, Me.Privatelender))

			Return bucket
		End Function

		''' <summary>Creates new fields object</summary>
		Protected Overridable Function CreateFields() As IEntityFields2
			Return EntityFieldsFactory.CreateEntityFieldsObject(EntityType.InvestmentEntity)
		End Function
		''' <summary>Creates a new entity factory</summary>
		Protected Overrides Function CreateEntityFactory() As IEntityFactory2
			Return EntityFactoryCache2.GetEntityFactory(GetType(InvestmentEntityFactory))
		End Function

		''' <summary>Add the member entity collections to the collections queue. 
		''' Only add those to the queue which should always been saved (e.g. all of where an id is mapped onto a field of this entity)</summary>
		Protected Overrides Sub AddToMemberEntityCollectionsQueue(ByVal collectionsQueue As Queue(Of IEntityCollection2))
			MyBase.AddToMemberEntityCollectionsQueue(collectionsQueue)
		End Sub

		''' <summary>Gets the member entity collection from the queue and assigns it to the corresponding member entity collection variable. 
		''' Only assign those from the queue which should always been saved (e.g. all of where an id is mapped onto a field of this entity)</summary>
		Protected Overrides Sub GetFromMemberEntityCollectionsQueue(ByVal collectionsQueue As Queue(Of IEntityCollection2))
			MyBase.GetFromMemberEntityCollectionsQueue(collectionsQueue)
		End Sub

		''' <summary>Determines whether there are populated member entity collections</summary>
		Protected Overrides Function HasPopulatedMemberEntityCollections() As Boolean
			Return MyBase.HasPopulatedMemberEntityCollections()
		End Function

		''' <summary>Creates the member entity collections queue, used for deep saving</summary>
		Protected Overrides Sub CreateMemberEntityCollectionsQueue(ByVal collectionsQueue As Queue(Of IEntityCollection2), ByVal requiredQueue As Queue(Of Boolean))
			MyBase.CreateMemberEntityCollectionsQueue(collectionsQueue, requiredQueue)
			Dim toAdd As IEntityCollection2 = Nothing

		End Sub

		''' <summary>Creates a new instance of the ITypeDefaultValue implementation object used in this framework.</summary>
		Protected Overrides Function CreateTypeDefaultValueProvider() As ITypeDefaultValue
			Return New TypeDefaultValue()
		End Function
		''' <summary> Gets the data of the related entities and related entity collections in a dictionary: key is name of related property/collection, value is the related entity/collection</summary>  	
		Public Overrides Function GetRelatedData() As Dictionary(Of String, Object)
			Dim toReturn As New Dictionary(Of String, Object)()
			' The "Lender" key is added even when _lender is Nothing, so callers always find the
			' key present.
			toReturn.Add("Lender", _lender)

			Return toReturn
		End Function

		''' <summary>Adds the internals to the active context</summary>
		Protected Overrides Sub AddInternalsToContext()
			If Not _lender Is Nothing Then
				' A lender attached before the context was set is moved into the same context as
				' this entity.
				_lender.ActiveContext = ActiveContext
			End If
		End Sub

		''' <summary>Initializes the class members</summary>
		Protected Overridable Sub InitClassMembers()
			' The lender reference is cleared before dependency injection and the completion hook,
			' so neither of them sees a lender left over from earlier.
			_lender = Nothing

			PerformDependencyInjection()

			OnInitClassMembersComplete()
		End Sub
		''' <summary>Sets up the custom property hashtables.</summary>
		Private Shared Sub SetupCustomPropertyHashtables()
			_customProperties = New Dictionary(Of String, String)()
			_fieldsCustomProperties = New Dictionary(Of String, Dictionary(Of String, String))()

			Dim fieldHashtable As Dictionary(Of String, String) = Nothing

			fieldHashtable = New Dictionary(Of String, String)()
			' Every field gets its own empty dictionary, keyed by the field's property name.
			' Dictionary.Add throws on a repeated key, so each name may appear only once.
			_fieldsCustomProperties.Add("Investmentid", fieldHashtable)
			fieldHashtable = New Dictionary(Of String, String)()
			_fieldsCustomProperties.Add("Privatelender", fieldHashtable)
			fieldHashtable = New Dictionary(Of String, String)()
			_fieldsCustomProperties.Add("Amount", fieldHashtable)
			fieldHashtable = New Dictionary(Of String, String)()
			_fieldsCustomProperties.Add("Createtimestamp", fieldHashtable)
			fieldHashtable = New Dictionary(Of String, String)()
			_fieldsCustomProperties.Add("Updatetimestamp", fieldHashtable)
			fieldHashtable = New Dictionary(Of String, String)()
			_fieldsCustomProperties.Add("Createuser", fieldHashtable)
			fieldHashtable = New Dictionary(Of String, String)()
			_fieldsCustomProperties.Add("Updateuser", fieldHashtable)
			fieldHashtable = New Dictionary(Of String, String)()
			_fieldsCustomProperties.Add("Investmenttype", fieldHashtable)
		End Sub
		''' <summary>Removes the sync logic for member _lender</summary>
		''' <param name="signalRelatedEntity">if set to true it will call UnsetRelatedEntity on the referenced entity, otherwise don't call UnsetRelatedEntity on the referenced entity.</param>
		''' <param name="resetFKFields">if set to true it will also reset the FK fields pointing to the related entity.</param>
		Private Sub DesetupSyncLender(ByVal signalRelatedEntity As Boolean, ByVal resetFKFields As Boolean)
			' The name "Investment" is how this entity is known on the lender side. The integer
			' array lists the foreign key fields to reset, which here is only Privatelender.
			Me.PerformDesetupSyncRelatedEntity(_lender, New PropertyChangedEventHandler(AddressOf OnLenderPropertyChanged), "Lender", Relations.LenderEntityUsingPrivatelender, True, signalRelatedEntity, "Investment", resetFKFields, New Integer() {CInt(InvestmentFieldIndex.Privatelender)})
			' The reference is cleared only after the framework has unhooked the property-changed
			' handler from it.
			_lender = Nothing
		End Sub

		''' <summary>setups the sync logic for member _lender</summary>
		''' <param name="relatedEntity">Instance to set as the related entity of type entityType</param>
		Private Sub SetupSyncLender(ByVal relatedEntity As IEntity2)
			' Any earlier lender is detached first, with both signalling and key reset. Only then
			' is the new one attached and hooked to OnLenderPropertyChanged. Setting the same
			' lender again leaves the existing sync in place.
			If Not _lender Is relatedEntity Then
				DesetupSyncLender(True, True)

				_lender = CType(relatedEntity, LenderEntity)
				Me.PerformSetupSyncRelatedEntity(_lender, New PropertyChangedEventHandler(AddressOf OnLenderPropertyChanged), "Lender", Relations.LenderEntityUsingPrivatelender, True)
			End If
		End Sub

		''' <summary>Handles property changed events of related entity</summary>
		''' <param name="sender">The sender object.</param>
		''' <param name="e">The <see cref="System.ComponentModel.PropertyChangedEventArgs"/> instance containing the event data.</param>
		Private Sub OnLenderPropertyChanged(ByVal sender As Object, ByVal e As PropertyChangedEventArgs)
			Dim propertyName As String = e.PropertyName

		End Sub


		''' <summary>Initializes this instance.</summary>
		Protected Overridable Sub InitClassEmpty(ByVal validator As IValidator, ByVal fields As IEntityFields2)
			OnInitializing()
			' Fields must be assigned before InitClassMembers and before the state check below,
			' because both read them.
			Me.Fields = fields
			Me.IsNew = True

			Me.Validator = validator

			InitClassMembers()

			If Me.Fields.State = Global.SD.LLBLGen.Pro.ORMSupportClasses.EntityState.[New] Then
				' The id is a new GUID in its default text form, 32 hex digits in 8-4-4-4-12
				' groups with hyphens, so 36 characters. DateTime.Now on the next line is local
				' clock time, not UTC. Both are set only when the fields object is in the New
				' state, so fields handed in that are already fetched keep their stored id and
				' creation time.
				Me.Investmentid = Guid.NewGuid().ToString()
				Me.Createtimestamp = DateTime.Now
			End If

			OnInitialized()
		End Sub

		''' <summary>The relations object holding all relations of this entity with other entity classes.</summary>
		Public Shared ReadOnly Property Relations() As InvestmentRelations
			Get
				' Each read returns a new InvestmentRelations object.
				Return New InvestmentRelations()
			End Get
		End Property


		''' <summary>The custom properties for this entity type.</summary>
		Public Shared ReadOnly Property CustomProperties() As Dictionary(Of String, String)
			Get
				Return _customProperties
			End Get
		End Property

		''' <summary>Returns prefetch path elements (_PathElements_) that result in loading this Entity's related entity(ies) using the relation InvestmentEntity.LenderEntityUsingPrivatelender (m:1) and this relation will be prefetched using the relation's property: "Lender". </summary>
		Public Shared ReadOnly Property PrefetchPathLender() As IPrefetchPathElement2
			Get
				' The value 31 must equal LLBLGenProEntityTypeValue. The relation must be the same
				' one used by DesetupSyncLender and SetupSyncLender.
				Return New PrefetchPathElement2(New EntityCollection(EntityFactoryCache2.GetEntityFactory(GetType(LenderEntityFactory))), _
					InvestmentEntity.Relations.LenderEntityUsingPrivatelender, _
					31, _
					34, _
					0, _
					Nothing, _
					Nothing, _
					Nothing, _
					Nothing, _
					"Lender", _
					SD.LLBLGen.Pro.ORMSupportClasses.RelationType.ManyToOne)
			End Get
		End Property

		''' <summary> The custom properties for this entity type.</summary>
		<XmlIgnoreAttribute()> _
		<BrowsableAttribute(False)> _
		Public Overrides ReadOnly Property CustomPropertiesOfType() As Dictionary(Of String, String)
			Get
				Return InvestmentEntity.CustomProperties
			End Get
		End Property

		''' <summary>The custom properties for the type of this entity instance.</summary>
		Public Shared ReadOnly Property FieldsCustomProperties() As Dictionary(Of String, Dictionary(Of String, String))
			Get
				Return _fieldsCustomProperties
			End Get
		End Property

		''' <summary> The custom properties for the type of this entity instance.</summary>
		<XmlIgnoreAttribute()> _
		<BrowsableAttribute(False)> _
		Public Overrides ReadOnly Property FieldsCustomPropertiesOfType() As Dictionary(Of String, Dictionary(Of String, String))
			Get
				Return InvestmentEntity.FieldsCustomProperties
			End Get
		End Property

		''' <summary>Gets or sets the Investmentid property. </summary>
		Public Overridable Property Investmentid() As String
			Get
				' The True argument asks for a type default when the field is null. Those defaults
				' come from the provider created in CreateTypeDefaultValueProvider.
				Return CType(GetValue(CInt(InvestmentFieldIndex.Investmentid), True), String)
			End Get
			Set(ByVal value As String)
				SetValue(CInt(InvestmentFieldIndex.Investmentid), value)
			End Set
		End Property

		''' <summary>Gets or sets the Privatelender property. </summary>
		Public Overridable Property Privatelender() As String
			Get
				Return CType(GetValue(CInt(InvestmentFieldIndex.Privatelender), True), String)
			End Get
			Set(ByVal value As String)
				SetValue(CInt(InvestmentFieldIndex.Privatelender), value)
			End Set
		End Property

		''' <summary>Gets or sets the Amount property. </summary>
		Public Overridable Property Amount() As Decimal
			Get
				' Amount is a Decimal, so a null database value cannot be returned as null. The
				' getter yields the type default instead.
				Return CType(GetValue(CInt(InvestmentFieldIndex.Amount), True), Decimal)
			End Get
			Set(ByVal value As Decimal)
				SetValue(CInt(InvestmentFieldIndex.Amount), value)
			End Set
		End Property

		''' <summary>Gets or sets the Createtimestamp property. </summary>
		Public Overridable Property Createtimestamp() As DateTime
			Get
				Return CType(GetValue(CInt(InvestmentFieldIndex.Createtimestamp), True), DateTime)
			End Get
			Set(ByVal value As DateTime)
				SetValue(CInt(InvestmentFieldIndex.Createtimestamp), value)
			End Set
		End Property

		''' <summary>Gets or sets the Updatetimestamp property. </summary>
		Public Overridable Property Updatetimestamp() As DateTime
			Get
				Return CType(GetValue(CInt(InvestmentFieldIndex.Updatetimestamp), True), DateTime)
			End Get
			Set(ByVal value As DateTime)
				SetValue(CInt(InvestmentFieldIndex.Updatetimestamp), value)
			End Set
		End Property

		''' <summary>Gets or sets the Createuser property. </summary>
		Public Overridable Property Createuser() As String
			Get
				Return CType(GetValue(CInt(InvestmentFieldIndex.Createuser), True), String)
			End Get
			Set(ByVal value As String)
				SetValue(CInt(InvestmentFieldIndex.Createuser), value)
			End Set
		End Property

		''' <summary>Gets or sets the Updateuser property. </summary>
		Public Overridable Property Updateuser() As String
			Get
				Return CType(GetValue(CInt(InvestmentFieldIndex.Updateuser), True), String)
			End Get
			Set(ByVal value As String)
				SetValue(CInt(InvestmentFieldIndex.Updateuser), value)
			End Set
		End Property

		''' <summary>Gets or sets the Investmenttype property. </summary>
		Public Overridable Property Investmenttype() As String
			Get
				Return CType(GetValue(CInt(InvestmentFieldIndex.Investmenttype), True), String)
			End Get
			Set(ByVal value As String)
				SetValue(CInt(InvestmentFieldIndex.Investmenttype), value)
			End Set
		End Property


		''' <summary>Retrieves the related entity of type 'LenderEntity', using a relation of type 'm:1' and returns it</summary>
		''' <returns>Related entity of type 'LenderEntity' or null if there is no related entity.</returns>
		<Browsable(False)> _
		Public Overridable Property Lender() As LenderEntity
			Get
				Return _lender
			End Get
			Set(ByVal value As LenderEntity)
				' While deserializing, the link is set up directly on this side. Otherwise the
				' lender is asked to make or remove the link under the name "Investment". Setting
				' Nothing when no lender is attached does nothing.
				If Me.IsDeserializing Then
					SetupSyncLender(value)
				Else
					If value Is Nothing Then
						If Not _lender Is Nothing Then
							_lender.UnsetRelatedEntity(Me, "Investment")
						End If
					Else
						value.SetRelatedEntity(Me, "Investment")
					End If
				End If
			End Set
		End Property

		<XmlIgnoreAttribute()> _
		<BrowsableAttribute(False)> _
		Protected Overrides ReadOnly Property LLBLGenProIsInHierarchyOfType() As Global.SD.LLBLGen.Pro.ORMSupportClasses.InheritanceHierarchyType
			Get
				Return InheritanceHierarchyType.None
			End Get
		End Property
		<XmlIgnoreAttribute()> _
		<BrowsableAttribute(False)> _
		Protected Overrides ReadOnly Property LLBLGenProIsSubType() As Boolean
			Get
				' Is not part of an inheritance hierarchy, so can't be a subtype
				Return False
			End Get
		End Property


		''' <summary>Returns the type of this entity as an integer. Framework use only.</summary>
		<BrowsableAttribute(False)> _
		<XmlIgnoreAttribute()> _
		Public Overloads Overrides ReadOnly Property LLBLGenProEntityTypeValue() As Integer
			Get
				' This type number also appears in PrefetchPathLender. Both places must stay
				' equal.
				Return 31
			End Get
		End Property

		''' <summary>Names of the related members of this entity.</summary>
		Public NotInheritable Class MemberNames
			''' <summary>
			''' The related-entity methods in the outer class switch on this exact text.
			''' </summary>
			Public Shared ReadOnly Lender As String = "Lender"

			Private Sub New()
			End Sub
		End Class
	End Class
End Namespace
