Imports System
Imports System.Collections
Imports System.Collections.Generic
Imports System.Runtime.Serialization
Imports System.ComponentModel
Imports System.Xml.Serialization
Imports SD.LLBLGen.Pro.ORMSupportClasses
Imports AlneLio.RealEstate.Data.FactoryClasses
Imports AlneLio.RealEstate.Data.HelperClasses
Imports AlneLio.RealEstate.Data.RelationClasses

Namespace EntityClasses
	''' <summary>
	''' Entity class which represents the entity 'Layout'.
	''' </summary>
	<Serializable()> _
	Public Class LayoutEntity
		Inherits CommonEntityBase

		Private WithEvents _user_ As UserEntity

#Region "Custom Property Hashtables Setup"
		Shared Sub New()
			SetupCustomPropertyHashtables()
		End Sub

		''' <summary>
		''' Dictionary with the object properties as keys and their default .NET types as value.
		''' </summary>
		Private Shared _customProperties As Generic.Dictionary(Of String, String)

		''' <summary>
		''' Dictionary with per ObjectProperty (key 1) the per FieldIndex default .NET type (key2)
		''' </summary>
		Private Shared _fieldsCustomProperties As Generic.Dictionary(Of String, Generic.Dictionary(Of String, String))

#End Region

		''' <summary> CTor </summary>
		Public Sub New()
			MyBase.New("LayoutEntity")
			InitClassEmpty(Nothing, CreateFields())
		End Sub

		''' <summary> CTor</summary>
		''' <param name="fields">Fieldvalues to use. When the fields parameter is supplied, it is expected to be exactly initialized for this entity.</param>
		Public Sub New(ByVal fields As IEntityFields2)
			MyBase.New("LayoutEntity")
			Me.SetName("LayoutEntity")
			InitClassEmpty(Nothing, fields)
		End Sub

		''' <summary> CTor</summary>
		''' <param name="validator">The custom validator object for this LayoutEntity</param>
		Public Sub New(ByVal validator As IValidator)
			MyBase.New("LayoutEntity")
			InitClassEmpty(validator, CreateFields())
		End Sub

		''' <summary> CTor</summary>
		Public Sub New(ByVal layoutname As System.String, ByVal user As System.String)
			MyBase.New("LayoutEntity")
			Me.InitClassEmpty(Nothing, CreateFields())
			' Both values are assigned after InitClassEmpty. Before that call, Fields is not yet
			' set to the created field set.
			Me.Layoutname = layoutname
			Me.User = user
		End Sub

		''' <summary> CTor</summary>
		Public Sub New(ByVal layoutname As System.String, ByVal user As System.String, ByVal validator As IValidator)
			MyBase.New("LayoutEntity")
			Me.InitClassEmpty(validator, CreateFields())
			Me.Layoutname = layoutname
			Me.User = user
		End Sub


		''' <summary>Protected constructor, for (de)serialization</summary>
		<EditorBrowsable(EditorBrowsableState.Never)> _
		Protected Sub New(ByVal info As SerializationInfo, ByVal context As StreamingContext)
			MyBase.New(info, context)
			If SerializationHelper.Optimization <> SerializationOptimization.Fast Then
				' The read happens only in non-Fast mode, which mirrors GetObjectData. A Nothing
				' value, from no user or a layout marked for deletion, leaves AfterSave unhooked.
				_user_ = CType(info.GetValue("_user_", GetType(UserEntity)), UserEntity)
				If Not (_user_ Is Nothing) Then
					AddHandler _user_.AfterSave, AddressOf OnEntityAfterSave
				End If
							
				' The fixup runs after the user reference is restored, so field info is reattached
				' to a fully rebuilt instance.
				Me.FixupDeserialization(FieldInfoProviderSingleton.GetInstance())
			End If
		End Sub


		''' <summary>
		''' Sets the value to null for the field with index specified, if the field isn't mandatory. All related entities which use this field will be checked if they
		''' have to be informed.
		''' </summary>
		''' <param name="fieldIndex">The fieldindex to set to NULL</param>
		Protected Overrides Sub PerformDesyncSetupFKFieldChange(ByVal fieldIndex As Integer)
			Dim fieldIndexTyped As LayoutFieldIndex = CType(fieldIndex, LayoutFieldIndex)
			' User is the only FK field, so changing it detaches the user entity with
			' signalRelatedEntity True and resetFKFields False. The field itself is already being
			' changed, so it is not reset again.
			If (fieldIndexTyped = LayoutFieldIndex.User) Then
				DesetupSyncUser_(True, False)
			Else
				MyBase.PerformDesyncSetupFKFieldChange(fieldIndex)
			End If
		End Sub

		''' <summary>Sets the related entity property to the entity specified. </summary>
		<EditorBrowsable(EditorBrowsableState.Never)> _
		Public Overrides Sub SetRelatedEntityProperty(ByVal propertyName As String, ByVal entity As IEntity2)
			Select Case propertyName
				Case "User_"
					' Only "User_" is handled. Any other property name is ignored without error.
					Me.User_ = CType(entity, UserEntity)
			End Select
		End Sub

		''' <summary>Checks if traversing the relations of the current entity will get stuck. If not 1:1/m:1 / ResetFKFields is called (e.g.
		''' when a field object is changed in the current entity, the current entity will be seen as the related entity's entity).
		''' Therefore a set to the other side is skipped, to prevent an infinite recursive relation update.</summary>
		<EditorBrowsable(EditorBrowsableState.Never)> _
		Protected Overrides Function CheckOneWayRelations(ByVal propertyName As String) As Boolean
			Dim numberOfOneWayRelations As Integer = 0
			Select Case propertyName
				Case Nothing
					Return (numberOfOneWayRelations > 0) Or MyBase.CheckOneWayRelations(Nothing)
				Case Else
					Return MyBase.CheckOneWayRelations(propertyName)
			End Select
		End Function

		''' <summary>
		''' Used to set FK fields when the field List(Of T) on the related entity is used (so used from thr related entity side). It is recursive with opposite sides of it.
		''' </summary>
		<EditorBrowsable(EditorBrowsableState.Never)> _
		Public Overrides Sub SetRelatedEntity(ByVal relatedEntity As IEntity2, ByVal fieldName As String)
			Select Case fieldName 
				Case "User_"
					' The sync is set up before OnRelatedEntitySet fires, so handlers see the new
					' user already in place.
					Me.SetupSyncUser_(relatedEntity)
					Me.OnRelatedEntitySet(relatedEntity, fieldName)
			End Select
		End Sub

		''' <summary>Reset a fieldname mapped field. Use in Unset methods so a new field change is created and send to the observers.</summary>
		<EditorBrowsable(EditorBrowsableState.Never)> _
		Public Overrides Sub UnsetRelatedEntity(ByVal relatedEntity As IEntity2, ByVal fieldName As String, ByVal signalRelatedEntityManyToOne as Boolean)
			Select Case fieldName 
				Case "User_"
					' signalRelatedEntity is False because the request comes from the user side,
					' which needs no signal back. resetFKFields is True, so the User field is
					' cleared.
					Me.DesetupSyncUser_(False, True)
					Me.OnRelatedEntityUnset(relatedEntity, fieldName)
			End Select
		End Sub
		
		'''<summary>
		''' Gets a List of all entity references that this entity holds to other entities.
		''' </summary>
		Public Overrides Function GetDependingRelatedEntities() As List(Of IEntity2)
			Dim toReturn As New List(Of IEntity2)()
			
			' A layout holds no entity that depends on it, so this list is always empty.
			Return toReturn
		End Function
		
		'''<summary>
		''' Gets a List of all entity references which reference this entity.
		''' </summary>
		Public Overrides Function GetDependentRelatedEntities() As List(Of IEntity2)
			Dim toReturn As New List(Of IEntity2)()
			' The user is the only entity that references a layout. With no user attached, the
			' list is empty.
			If Not _user_ Is Nothing Then
				toReturn.Add(_user_)
			End If
			Return toReturn
		End Function
			
		''' <summary>Gets all related data objects which represent a one:x related entity or multiple x:1 related entities.</summary>
		Public Overrides Function GetMemberEntityCollections() As List(Of IEntityCollection2)
			' Layout has no one-to-many side, so no member collections exist.
			Dim toReturn As New List(Of IEntityCollection2)()
			Return toReturn
		End Function

		''' <summary>Private setup method for the whole instance for serialization.</summary>
		Public Overrides Sub GetObjectData(ByVal info As SerializationInfo, ByVal context As StreamingContext)
			If SerializationHelper.Optimization <> SerializationOptimization.Fast Then
				Dim involvedEntities As IEntityCollection2 = Nothing
				Dim involvedEntity As IEntity2 = Nothing
				
				involvedEntity = Nothing
				' A layout marked for deletion is written without its user, so the stream stores
				' Nothing under "_user_".
				If Not Me.MarkedForDeletion Then
					involvedEntity = _user_
				End If
				' The key "_user_" must match the one read back in the deserialization
				' constructor.
				info.AddValue("_user_", involvedEntity)
			End If
			MyBase.GetObjectData(info, context)
		End Sub
				
		''' <summary>Tests the original value of a field for null. Returns true if null, false otherwise.</summary>
		''' <param name="fieldIndex"><seealso cref="LayoutFieldIndex"></seealso></param>
		Public Function TestOriginalFieldValueForNull(ByVal fieldIndex As LayoutFieldIndex) As Boolean
			Return Me.Fields(CInt(fieldIndex)).IsNull
		End Function

		''' <summary>Tests the current field value for null. Returns true if null, false otherwise.</summary>
		''' <param name="fieldIndex"><seealso cref="LayoutFieldIndex"></seealso></param>
		Public Function TestCurrentFieldValueForNull(ByVal fieldIndex As LayoutFieldIndex) As Boolean
			Return Me.CheckIfCurrentFieldValueIsNull(CInt(fieldIndex))
		End Function
	

		''' <summary>Gets all relations of this entity to sibling entities.</summary>
		Public Overrides Function GetAllRelations() As List(Of IEntityRelation)
			Return (New LayoutRelations()).GetAllRelations()
		End Function

		''' <summary>
		''' Gets a ready to use predicate, which is the result of the filter applied with the ID of this Entity and the primary key
		''' of the entity related to this entity.
		''' </summary>
		''' <returns>primary key based predicate, to be used by datafactories to a full filter.</returns>
		Public Overridable Function GetRelationInfoUser_() As IRelationPredicateBucket
			Dim bucket As IRelationPredicateBucket = New RelationPredicateBucket()
			' The filter uses the User field value, not _user_, so it can be built when no user
			' entity is loaded.
			bucket.PredicateExpression.Add(New FieldCompareValuePredicate(UserFields.Userid, Nothing, ComparisonOperator.Equal, Me.User))

			Return bucket
		End Function

	
		''' <summary>Creates the fields for this entity </summary>
		Protected Overridable Function CreateFields() As IEntityFields2
			Return EntityFieldsFactory.CreateEntityFieldsObject(EntityType.LayoutEntity)
		End Function

		''' <summary>Creates a new instance of the factory related to this entity </summary>
		Protected Overrides Function CreateEntityFactory() As IEntityFactory2
			Return EntityFactoryCache2.GetEntityFactory(GetType(LayoutEntityFactory))
		End Function
		
		
		''' <summary>Adds the member entity collections queue with all to-be-saved entities</summary>
		''' <param name="collectionsQueue">The queue to add items to</param>
		Protected Overrides Sub AddToMemberEntityCollectionsQueue(ByVal collectionsQueue As System.Collections.Generic.Queue(Of IEntityCollection2))
			MyBase.AddToMemberEntityCollectionsQueue(collectionsQueue)
		End Sub
		
		''' <summary>Gets the member entity collections queue with all to-be-fetched subtypes</summary>
		''' <param name="collectionsQueue">The queue to grab items from</param>
		Protected Overrides Sub GetFromMemberEntityCollectionsQueue(ByVal collectionsQueue As System.Collections.Generic.Queue(Of IEntityCollection2))
			MyBase.GetFromMemberEntityCollectionsQueue(collectionsQueue)
		End Sub
		
		''' <summary>Checks if the member entity collections queue has uncommitted changes in its main collection or its sub collections</summary>
		Protected Overrides Function HasPopulatedMemberEntityCollections() As Boolean
			Return MyBase.HasPopulatedMemberEntityCollections()
		End Function
		
		''' <summary>Creates the member entity collection queues and adds it to the dictionary</summary>
		''' <param name="collectionsQueue">The queue to fill with queues of objects to save</param>
		''' <param name="requiredQueue">For each collection added to collectionsQueue, adds a boolean value denoting whether a
		''' collection is required</param>
		Protected Overrides Sub CreateMemberEntityCollectionsQueue(ByVal collectionsQueue As System.Collections.Generic.Queue(Of IEntityCollection2), ByVal requiredQueue As System.Collections.Generic.Queue(Of Boolean))
			MyBase.CreateMemberEntityCollectionsQueue(collectionsQueue, requiredQueue)
			Dim collectionToAdd As IEntityCollection2 = Nothing
		End Sub
		
		''' <summary>Creates the TypeDefaultValue instance to use</summary>
		''' <remarks>Override this method to strongly type the instance to the typed version</remarks>
		Protected Overrides Function CreateTypeDefaultValueProvider() As ITypeDefaultValue
			Return New TypeDefaultValue()
		End Function
		
		''' <summary>
		''' Returns a Dictionary where the values hold the related entities, and the keys are strings indicating the
		''' name of the related entity.
		''' </summary>
		''' <returns>Dictionary instance for this instance</returns>
		Public Overrides Function GetRelatedData() As Dictionary(Of String, Object)
			Dim toReturn As Dictionary(Of String, Object) = New Dictionary(Of String, Object)()
			' The "User_" key is always present, even when its value is Nothing.
			toReturn.Add("User_", _user_)
			Return toReturn
		End Function
		
		''' <summary>
		''' Adds the internals from this class to the context. 
		''' </summary>
		Protected Overrides Sub AddInternalsToContext()
			' The user joins this entity's active context only when one is attached.
			If Not _user_ Is Nothing Then
				_user_.ActiveContext = Me.ActiveContext
			End If
		End Sub

		''' <summary>
		''' Initializes the class members
		''' </summary>
		Protected Overridable Sub InitClassMembers()
			' The user reference is cleared before dependency injection and the completion hook
			' run. Both therefore start from a layout with no user.
			_user_ = Nothing
	
			PerformDependencyInjection()
	
			OnInitClassMembersComplete()
		End Sub		
		
		''' <summary>
		''' Initializes the hashtables for the entity type and entity field custom properties.
		''' </summary>
		Private Shared Sub SetupCustomPropertyHashtables()
			_customProperties = New Dictionary(Of String, String)()
			_fieldsCustomProperties = New Dictionary(Of String, Dictionary(Of String, String))()
			' Each field gets its own empty dictionary, keyed by field name. A lookup for
			' Layoutname, User or Layoutdata therefore never misses, even though no custom
			' properties are set.
			Dim fieldHashtable As Dictionary(Of String, String) = Nothing
			fieldHashtable = New Dictionary(Of String, String)()
			_fieldsCustomProperties.Add("Layoutname", fieldHashtable)
			fieldHashtable = New Dictionary(Of String, String)()
			_fieldsCustomProperties.Add("User", fieldHashtable)
			fieldHashtable = New Dictionary(Of String, String)()
			_fieldsCustomProperties.Add("Layoutdata", fieldHashtable)
		End Sub
		

		''' <summary>Removes the sync logic for member _user_</summary>
		Private Sub DesetupSyncUser_(ByVal signalRelatedEntity As Boolean, ByVal resetFKFields As Boolean)
			' The integer array names the User field as the FK to reset. "Layout" is the name of
			' this side as seen from UserEntity.
			Me.PerformDesetupSyncRelatedEntity(_user_, New PropertyChangedEventHandler(AddressOf OnUser_PropertyChanged), "User_", Relations.UserEntityUsingUser, True, signalRelatedEntity, "Layout", resetFKFields, New Integer() {CInt(LayoutFieldIndex.User)})
			' The reference is cleared only after PerformDesetupSyncRelatedEntity, because that
			' call still needs the old user to remove the handler.
			_user_ = Nothing
		End Sub		
		
		''' <summary>setups the sync logic for member _user_</summary>
		''' <param name="relatedEntity">Instance to set as the related entity of type entityType</param>
		Private Sub SetupSyncUser_(ByVal relatedEntity As IEntity2)
			' The old user is unhooked first, so its PropertyChanged handler is removed and the FK
			' field reset before the new user is attached. Reversing the order would leave the
			' previous user still wired to this layout.
			If Not _user_ Is relatedEntity Then
				DesetupSyncUser_(True, True)
				_user_ = CType(relatedEntity, UserEntity)
				Me.PerformSetupSyncRelatedEntity(_user_, New PropertyChangedEventHandler(AddressOf OnUser_PropertyChanged), "User_", Relations.UserEntityUsingUser, True, New String() {})
			End If
		End Sub
	
		''' <summary>Handles property changed notifications from related entity _user_</summary>
		''' <param name="sender">the related entity which fired the event</param>
		''' <param name="e">The property changed event parameters</param>	
		Private Sub OnUser_PropertyChanged(ByVal sender As Object, ByVal e As PropertyChangedEventArgs)
			' A change of Userid on the user is received but causes no action here; every case
			' only exits.
			Select Case e.PropertyName
				Case "Userid"
					Exit Select
				Case Else
					Exit Select
			End Select
		End Sub

	
		''' <summary>
		''' Initializes the class with empty data, as if it is a new Entity.
		''' </summary>
		''' <param name="validator">The validator object for this LayoutEntity</param>
		''' <param name="fields">Fields of this entity</param>
		Protected Overridable Sub InitClassEmpty(ByVal validator As IValidator, ByVal fields As IEntityFields2)
			OnInitializing()
			' Fields, IsNew and Validator are set before InitClassMembers, so member setup and
			' OnInitialized see them. IsNew is True even when the fields were passed in by a
			' caller.
			Me.Fields = fields
			Me.IsNew = True
			Me.Validator = validator
				
			InitClassMembers()
	
			OnInitialized()
		End Sub
	
#Region "Class Property Declarations"
		''' <summary>Gets the singleton instance to the Relations class which returns at runtime the related elements.</summary>
		''' <remarks>Relations object is not a singleton, only this accessor property is.</remarks>
		Public Shared ReadOnly Property Relations() As LayoutRelations
			Get
				Return new LayoutRelations()
			End Get
		End Property

	
		''' <summary> Returns a new IPrefetchPathElement2 object which contains in it the information to prefetch the related entity of type 'UserEntity' for this entity.</summary>
		''' <remarks>Opposite entity of this relation is: 'User_'. This property should only be used for queries which prefetch path elements.</remarks>
		Public Shared ReadOnly Property PrefetchPathUser_() As IPrefetchPathElement2
			Get
				' Each access builds a new element with an empty UserEntity collection. ManyToOne
				' means many layouts point to one user.
				Return New PrefetchPathElement2(New EntityCollection(EntityFactoryCache2.GetEntityFactory(GetType(UserEntityFactory))), Relations.UserEntityUsingUser, CInt(EntityType.LayoutEntity), CInt(EntityType.UserEntity), 0, Nothing, Nothing, Nothing, Nothing, "User_", SD.LLBLGen.Pro.ORMSupportClasses.RelationType.ManyToOne)
			End Get
		End Property

		
		''' <summary>
		''' Dictionary with the object properties as keys and their default .NET types as value.
		''' </summary>
		<Browsable(False), XmlIgnore()> _
		Public Overrides ReadOnly Property CustomPropertiesOfType() As Generic.Dictionary(Of String, String)
			Get
				Return LayoutEntity.CustomProperties
			End Get
		End Property
	
		''' <summary>
		''' Dictionary with per ObjectProperty (key 1) the per FieldIndex default .NET type (key2)
		''' </summary>
		<Browsable(False), XmlIgnore()> _
		Public Overrides ReadOnly Property FieldsCustomPropertiesOfType() As Generic.Dictionary(Of String, Generic.Dictionary(Of String, String))
			Get
				Return LayoutEntity.FieldsCustomProperties
			End Get
		End Property

		''' <summary> The Layoutname property of the Entity Layout</summary>
		Public Overridable Property Layoutname() As String
			Get
				Return CStr(GetValue(LayoutFieldIndex.Layoutname, True))
			End Get
			Set
				SetValue(LayoutFieldIndex.Layoutname, Value)
			End Set
		End Property
	
		''' <summary> The User property of the Entity Layout</summary>
		Public Overridable Property User() As String
			Get
				Return CStr(GetValue(LayoutFieldIndex.User, True))
			End Get
			Set
				SetValue(LayoutFieldIndex.User, Value)
			End Set
		End Property
	
		''' <summary> The Layoutdata property of the Entity Layout</summary>
		Public Overridable Property Layoutdata() As  Byte()
			Get
				Return CType(GetValue(LayoutFieldIndex.Layoutdata, True), Byte())
			End Get
			Set
				SetValue(LayoutFieldIndex.Layoutdata, Value)
			End Set
		End Property
	
	
		''' <summary> Represents the navigator property for the relation '1:n' User -> Layout. They key fields involved in the relation are 'User'->Userid</summary>
		<Browsable(False)> _
		Public Overridable Property User_() As UserEntity
			Get				
				' This returns the attached entity only and never loads one. It is Nothing until a
				' user is set or prefetched.
				Return _user_
			End Get
			Set(value As UserEntity)
				' While deserializing, the user is wired directly. Outside deserialization, the
				' change goes through the user entity, naming this side "Layout", so both ends
				' stay in step.
				If Me.IsDeserializing Then
					SetupSyncUser_(value)
				Else
					If value Is Nothing Then
						' Assigning Nothing when no user is attached does nothing.
						If Not _user_ Is Nothing Then
							_user_.UnsetRelatedEntity(Me, "Layout")
						End If
					Else
						value.SetRelatedEntity(Me, "Layout")
					End If
				End If
			End Set
		End Property
		
	
		''' <summary>Check the current inheritance type of this instance.</summary>
		<Browsable(False), XmlIgnore()> _
		Protected Overrides ReadOnly Property LLBLGenProIsInHierarchyOfType() As InheritanceHierarchyType
			Get
				' Layout takes part in no inheritance hierarchy.
				Return InheritanceHierarchyType.None
			End Get
		End Property
		<Browsable(False), XmlIgnore()> _
		Protected Overrides ReadOnly Property LLBLGenProIsSubType() As Boolean
			Get
				' Always False, matching the None hierarchy type above.
				Return False
			End Get
		End Property

		''' <summary>Returns the EntityType value which indicates what specific type of entity this instance is.</summary>
		<Browsable(False), XmlIgnore()> _
		Public Overrides ReadOnly Property LLBLGenProEntityTypeValue() As Integer
			Get
				' This must equal the EntityType passed to CreateFields.
				Return CType(EntityType.LayoutEntity, Integer)
			End Get
		End Property
#End Region

#Region "Custom Property Hashtable Setup"
		''' <summary> The custom properties for this entity type.</summary>
		Public Shared ReadOnly Property CustomProperties() as Generic.Dictionary(Of String, String)
			Get
				return _customProperties
			End Get
		End Property

		''' <summary> The custom field index based properties for this entity type.</summary>
		Public Shared ReadOnly Property FieldsCustomProperties() as Generic.Dictionary(Of String, Generic.Dictionary(Of String, String))
			Get
				return _fieldsCustomProperties
			End Get
		End Property
#End Region


		''' <summary> The member names of this entity.</summary>
		Public NotInheritable Class MemberNames
			''' <summary>User_</summary>
			Public Shared ReadOnly User_ As String = "User_"
			''' <summary>
			''' The private constructor stops instances being made. Only the shared name constants
			''' are used.
			''' </summary>
			Private Sub New()
			End Sub
		End Class
	End Class
End Namespace
