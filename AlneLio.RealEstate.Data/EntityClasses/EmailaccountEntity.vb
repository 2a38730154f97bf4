Imports System
Imports System.Collections
Imports System.Collections.Generic
Imports System.ComponentModel
Imports System.Diagnostics
Imports System.Runtime.Serialization
Imports System.Xml.Serialization
Imports SD.LLBLGen.Pro.ORMSupportClasses
Imports AlneLio.RealEstate.Data.FactoryClasses
Imports AlneLio.RealEstate.Data.RelationClasses
Imports AlneLio.RealEstate.Data.HelperClasses

Namespace EntityClasses
	''' <summary>
	''' Mapped record for one email account, holding the address, password, POP3 and SMTP servers,
	''' plus a many-to-one link to the owning UserEntity through the string field User.
	''' </summary>
	<Serializable()> _
	Public Class EmailaccountEntity
		Inherits CommonEntityBase


		''' <summary>
		''' Reference to the loaded owner. Only SetupSyncUser_, DesetupSyncUser_, InitClassMembers
		''' and the deserialization constructor assign it, so the sync handlers attached to it stay
		''' paired with the reference.
		''' </summary>
		Private WithEvents _user_ As UserEntity

		''' <summary>
		''' Shared by all instances and filled once by the shared constructor. A change made through
		''' CustomProperties or FieldsCustomProperties is seen by every instance.
		''' </summary>
		Private Shared _customProperties As Dictionary(Of String, String)
		Private Shared _fieldsCustomProperties As Dictionary(Of String, Dictionary(Of String, String))

		''' <summary> CTor</summary>
		Shared Sub New()
			' Runs before any instance is created or any shared member is used, so the custom
			' property tables are never Nothing.
			SetupCustomPropertyHashtables()
		End Sub
		''' <summary>CTor</summary>
		''' <remarks>Included for convenience. When creating entities which are related to this entity, use the standard 
		''' (transactional) entity create methods in the related entity and use an overload with which the related entity
		''' can be passed in directly. LLBLGen Pro will set up the two entities in memory so they are related to each other. 
		''' If you pass a non persistent entity to the constructor of an entity's related entity (so not via the related entity), 
		''' you create a so called 'dangling reference' which will produce errors when the dangling reference is used.</remarks>
		Public Sub New()
			MyBase.New("EmailaccountEntity")
			Me.InitClassEmpty(Nothing, Me.CreateFields())
		End Sub


		''' <summary>CTor</summary>
		''' <param name="fields">Fieldcollection to use as the collection of fields supplied by this instance's property container object.</param>
		''' <remarks>an EntityFieldsCollection can be obtained from the static property on the matching factory of the entity</remarks>
		''' <exception cref="ArgumentNullException">If <i>fields</i> is null</exception>
		Public Sub New(ByVal fields As IEntityFields2)
			MyBase.New("EmailaccountEntity")

				Me.SetName ("EmailaccountEntity")
			Me.InitClassEmpty(Nothing, fields)
		End Sub

		''' <summary>CTor</summary>
		''' <param name="validator">Validator to use.</param>
		Public Sub New(ByVal validator As IValidator)
			MyBase.New("EmailaccountEntity")
			Me.InitClassEmpty(validator, Me.CreateFields())
		End Sub

		''' <summary>CTor</summary>
		''' <param name="email"></param>
		Public Sub New(ByVal email As System.String)
			MyBase.New("EmailaccountEntity")
			Me.InitClassEmpty(Nothing, Me.CreateFields())
			Me.Email = email
		End Sub


		''' <summary>CTor</summary>
		''' <param name="email"></param>
		''' <param name="validator">Validator to use.</param>
		Public Sub New(ByVal email As System.String, ByVal validator As IValidator)
			MyBase.New("EmailaccountEntity")
			Me.InitClassEmpty(validator, Me.CreateFields())
			Me.Email = email
		End Sub


		''' <summary>Private CTor for deserialization</summary>
		''' <param name="info">serialization info</param>
		''' <param name="context">context info</param>
		<System.ComponentModel.EditorBrowsable(System.ComponentModel.EditorBrowsableState.Never)> _
		Protected Sub New(ByVal info As SerializationInfo, ByVal context As StreamingContext)
			MyBase.New(info, context)
			' Must match GetObjectData. "_user_" is written only when the mode is not Fast, and
			' reading it in any other case would throw a SerializationException for a missing key.
			If SerializationHelper.Optimization <> SerializationOptimization.Fast Then
				Me._user_ = CType(info.GetValue("_user_", GetType(UserEntity)), UserEntity)
				If Not Me._user_ Is Nothing Then
					' The restored user is re-subscribed so OnEntityAfterSave runs when it is
					' saved. This is skipped when Nothing was stored, for example for an entity
					' marked for deletion.
					AddHandler Me._user_.AfterSave, AddressOf OnEntityAfterSave
				End If

				' Runs after _user_ is restored so the fixup sees the complete related data.
				Me.FixupDeserialization(FieldInfoProviderSingleton.GetInstance())
			End If
			' __LLBLGENPRO_USER_CODE_REGION_START DeserializationConstructor
			' __LLBLGENPRO_USER_CODE_REGION_END
		End Sub


		''' <summary>Performs a desync setup of a FK field.</summary>
		''' <param name="fieldIndex">Index of field.</param>
		''' <remarks>Only one field should be desync set up at a time since one desync setup might impact other FK related fields.</remarks>
		Protected Overrides Sub PerformDesyncSetupFKFieldChange(ByVal fieldIndex As Integer)
			' A direct write to the User foreign key field makes the loaded User_ stale. The user
			' is told to drop this entity, but the FK value just written is kept, because
			' resetFKFields is False.
			Dim fieldIndexAsEnum As EmailaccountFieldIndex = CType(fieldIndex, EmailaccountFieldIndex)
			Select Case fieldIndexAsEnum
				Case EmailaccountFieldIndex.User
					Me.DesetupSyncUser_(True, False)
				Case Else
					MyBase.PerformDesyncSetupFKFieldChange(fieldIndex)
			End Select
		End Sub



		''' <summary>
		''' Only "User_" is handled. Any other property name is ignored.
		''' </summary>
		<System.ComponentModel.EditorBrowsable(System.ComponentModel.EditorBrowsableState.Never)> _
		Public Overrides Sub SetRelatedEntityProperty(ByVal propertyName As String, ByVal entity As IEntity2)
			Select Case propertyName
				Case "User_"
					Me.User_ = CType(entity, UserEntity)
			End Select
		End Sub


		''' <summary>Checks if the relation mapped by the property with the name specified will result in a one way relation. </summary>
		''' <param name="propertyName">Name of the property which is mapped onto the relation to check for being a 1:1 relation</param>
		''' <returns></returns>
		<System.ComponentModel.EditorBrowsable(System.ComponentModel.EditorBrowsableState.Never)> _
		Protected Overrides Function CheckOneWayRelations(ByVal propertyName As String) As Boolean
			Select Case propertyName
				Case Nothing
					Return 0 > 0 Or MyBase.CheckOneWayRelations(Nothing)
				Case Else
					Return MyBase.CheckOneWayRelations(propertyName)
			End Select

		End Function


		<System.ComponentModel.EditorBrowsable(System.ComponentModel.EditorBrowsableState.Never)> _
		Public Overrides Sub SetRelatedEntity(ByVal relatedEntity As IEntity2, ByVal fieldName As String)
			' The sync is set up before the base is notified, so handlers of the base event
			' already see the new _user_.
			Select Case fieldName
				Case "User_"
					Me.SetupSyncUser_(relatedEntity)
					MyBase.OnRelatedEntitySet(relatedEntity, fieldName)
			End Select

		End Sub

		<System.ComponentModel.EditorBrowsable(System.ComponentModel.EditorBrowsableState.Never)> _
		Public Overrides Sub UnsetRelatedEntity(ByVal relatedEntity As IEntity2, ByVal fieldName As String, ByVal signalRelatedEntityManyToOne As Boolean)
			' Unlike a foreign key change, this does not signal the user back, but it does reset
			' the FK field. After the unset, User no longer holds the old user's key.
			Select Case fieldName
				Case "User_"
					Me.DesetupSyncUser_(False, True)
					MyBase.OnRelatedEntityUnset(relatedEntity, fieldName)
			End Select

		End Sub


		''' <summary>Gets a collection of related entities referenced by this entity which depend on this entity (that is: this entity is the PK side of that relationship).
		''' This method is _not_ recursive so entities related to the related entities are not included. This method is used during save operations: if the entity returned has
		''' to be saved as well, this entity has to be saved after the entities returned by this method. 
		''' </summary>
		''' <returns>a collection of IEntity objects which represent entities which depend on this entity.</returns>
		Public Overrides Function GetDependingRelatedEntities() As List(Of IEntity2)

			' No entity depends on this one, so a save never has to wait for this entity.
			Dim toReturn As New List(Of IEntity2)
			Return toReturn
		End Function

		''' <summary>Gets a collection of related entities referenced by this entity which this entity depends on (that is: this entity is the FK side of that relationship)</summary>
		''' <returns>a collection of IEntity objects which represent entities which this entity depends on.</returns>
		Public Overrides Function GetDependentRelatedEntities() As List(Of IEntity2)

			Dim toReturn As New List(Of IEntity2)
			' The user is the PK side and must be saved before this account so that User can take
			' its key. The list is empty when no user is loaded.
			If Not Me._user_ Is Nothing Then
				toReturn.Add(Me._user_)
			End If
			Return toReturn
		End Function

		''' <summary>Gets a List of all entity collections stored as member variables in this entity.</summary>
		''' <returns>List with entity collections objects</returns>
		Public Overrides Function GetMemberEntityCollections() As List(Of IEntityCollection2)
			Dim toReturn As New List(Of IEntityCollection2)
			Return toReturn
		End Function


		''' <summary>Implementation of the GetObjectData function which is part of the ISerializable interface.</summary>
		''' <param name="info"></param>
		''' <param name="context"></param>
		''' <remarks>It adds the fieldvalues of this entity to the SerializationInfo object so they can be included in the serialization process.</remarks>
		<System.ComponentModel.EditorBrowsable(System.ComponentModel.EditorBrowsableState.Never)> _
		Public Overrides Sub GetObjectData(ByVal info As SerializationInfo, ByVal context As StreamingContext)
			If SerializationHelper.Optimization <> SerializationOptimization.Fast Then
				Dim toSerialize As IEntity2
				Dim collectionToSerialize As IEntityCollection2 = Nothing
				toSerialize = Nothing
				toSerialize = Nothing
				' A deleted entity does not carry its user along. Nothing is still written under
				' "_user_", so the key is always present when the mode is not Fast.
				If Not MyBase.MarkedForDeletion Then
					toSerialize = Me._user_
				End If
				info.AddValue("_user_", toSerialize)
				' __LLBLGENPRO_USER_CODE_REGION_START GetObjectInfo
				' __LLBLGENPRO_USER_CODE_REGION_END
			End If

			' Base field data is added in every mode, including Fast.
			MyBase.GetObjectData(info, context)
		End Sub


		''' <summary>Returns true if the original value for the field with the fieldIndex passed in, read from the persistent storage was NULL, false otherwise.</summary>
		''' <param name="fieldIndex">Index of the field to test if that field was NULL in the persistent storage</param>
		''' <returns>true if the field with the passed in index was NULL in the persistent storage, false otherwise</returns>
		Public Function TestOriginalFieldValueForNull(ByVal fieldIndex As EmailaccountFieldIndex) As Boolean
			Return MyBase.Fields(CInt(fieldIndex)).IsNull
		End Function

		''' <summary>Returns true if the current value for the field with the fieldIndex passed in represents null/not defined, false otherwise.</summary>
		''' <param name="fieldIndex">Index of the field to test if its currentvalue is null/undefined</param>
		''' <returns>true if the field's value isn't defined yet, false otherwise</returns>
		Public Function TestCurrentFieldValueForNull(ByVal fieldIndex As EmailaccountFieldIndex) As Boolean
			Return MyBase.CheckIfCurrentFieldValueIsNull(CInt(fieldIndex))
		End Function


		''' <summary>Gets a list of all the EntityRelation objects the type of this instance has.</summary>
		''' <returns>A list of all the EntityRelation objects the type of this instance has. Hierarchy relations are excluded.</returns>
		Public Overrides Function GetAllRelations() As List(Of IEntityRelation)
			Return New EmailaccountRelations().GetAllRelations()
		End Function


		''' <summary>Returns a new predicate bucket to fetch the related entity of type 'UserEntity' through the relation User_</summary>
		''' <returns></returns>
		Public Overridable Function GetRelationInfoUser_() As IRelationPredicateBucket
			Dim bucket As IRelationPredicateBucket = New RelationPredicateBucket()
			' Matches the user whose Userid equals this account's User value. A User of Nothing is
			' compared as Nothing.
			bucket.PredicateExpression.Add(New FieldCompareValuePredicate(UserFields.Userid, Nothing, ComparisonOperator.Equal, Me.User))
			Return bucket
		End Function


		''' <summary>Creates the fields for this entity.</summary>
		Protected Overridable Function CreateFields() As IEntityFields2
			Return EntityFieldsFactory.CreateEntityFieldsObject(EntityType.EmailaccountEntity)
		End Function

		''' <summary>Creates a new instance of the factory related to this entity</summary>
		Protected Overrides Function CreateEntityFactory() As IEntityFactory2
			Return EntityFactoryCache2.GetEntityFactory(GetType(EmailaccountEntityFactory))
		End Function

		''' <summary>Adds the member collections to the collections queue (base first)</summary>
		''' <param name="collectionsQueue">The collections queue.</param>
		Protected Overrides Sub AddToMemberEntityCollectionsQueue(ByVal collectionsQueue As Queue(Of IEntityCollection2))
			MyBase.AddToMemberEntityCollectionsQueue(collectionsQueue)
		End Sub

		''' <summary>Gets the member collections queue from the queue (base first)</summary>
		''' <param name="collectionsQueue">The collections queue.</param>
		Protected Overrides Sub GetFromMemberEntityCollectionsQueue(ByVal collectionsQueue As Queue(Of IEntityCollection2))
			MyBase.GetFromMemberEntityCollectionsQueue(collectionsQueue)
		End Sub

		''' <summary>Determines whether the entity has populated member collections</summary>
		''' <returns>true if the entity has populated member collections.</returns>
		Protected Overrides Function HasPopulatedMemberEntityCollections() As Boolean
			Return MyBase.HasPopulatedMemberEntityCollections()
		End Function

		''' <summary>Creates the member entity collections queue.</summary>
		''' <param name="collectionsQueue">The collections queue.</param>
		''' <param name="requiredQueue">The required queue.</param>
		Protected Overrides Sub CreateMemberEntityCollectionsQueue(ByVal collectionsQueue As Queue(Of IEntityCollection2), ByVal requiredQueue As Queue(Of Boolean))
			MyBase.CreateMemberEntityCollectionsQueue(collectionsQueue, requiredQueue)
			Dim toAdd As IEntityCollection2 = Nothing
		End Sub

		''' <summary>Creates the ITypeDefaultValue instance used to provide default values for value types which aren't of type nullable(of T)</summary>
		''' <returns></returns>
		Protected Overrides Function CreateTypeDefaultValueProvider() As ITypeDefaultValue
			Return New TypeDefaultValue()
		End Function

		''' <summary>Gets all related data objects, stored by name. The name is the field name mapped onto the relation for that particular data element.</summary>
		''' <returns>Dictionary with per name the related referenced data element, which can be an entity collection or an entity or null/Nothing</returns>
		Public Overrides Function GetRelatedData() As Dictionary(Of String, Object)
			Dim toReturn As New Dictionary(Of String, Object)()
			' The key is always present, even when no user is loaded, and then its value is
			' Nothing.
			toReturn.Add("User_", Me._user_)
			Return toReturn
		End Function

		''' <summary>Adds the internals to the active context.</summary>
		Protected Overrides Sub AddInternalsToContext()
			If Not Me._user_ Is Nothing Then
				' The context is passed on only to a loaded user.
				Me._user_.ActiveContext = MyBase.ActiveContext
			End If
		End Sub

		''' <summary>Initializes the class members</summary>
		Protected Overridable Sub InitClassMembers()
			' Clears the owner before dependency injection and the completion hook run, so neither
			' of them sees a leftover reference.
			Me._user_ = Nothing
			Me.PerformDependencyInjection()
			Me.OnInitClassMembersComplete()
		End Sub


#Region "Custom Property Hashtable Setup"
		''' <summary>Initializes the hashtables for the entity type and entity field custom properties. </summary>
		Private Shared Sub SetupCustomPropertyHashtables()
			' One empty dictionary is kept per mapped field. The keys must stay equal to the
			' property names Email, User, Emailpassword, Pop3 and Smtp.
			_customProperties = new Dictionary(Of String, String)()
			_fieldsCustomProperties = new Dictionary(Of String, Dictionary(Of String, String))()
			Dim fieldHashtable As Dictionary(Of String, String) = Nothing
			fieldHashtable = New Dictionary(Of String, String)()
			_fieldsCustomProperties.Add("Email", fieldHashtable)
			fieldHashtable = New Dictionary(Of String, String)()
			_fieldsCustomProperties.Add("User", fieldHashtable)
			fieldHashtable = New Dictionary(Of String, String)()
			_fieldsCustomProperties.Add("Emailpassword", fieldHashtable)
			fieldHashtable = New Dictionary(Of String, String)()
			_fieldsCustomProperties.Add("Pop3", fieldHashtable)
			fieldHashtable = New Dictionary(Of String, String)()
			_fieldsCustomProperties.Add("Smtp", fieldHashtable)
		End Sub
#End Region


		''' <summary> Removes the sync logic for member _user_</summary>
		''' <param name="signalRelatedEntity">if set to true it will call an UnsetRelatedEntity on the property named "Emailaccount" on the related entity named "UserEntity", otherwise it will remove the current reference only.</param>
		Private Sub DesetupSyncUser_(ByVal signalRelatedEntity As Boolean, ByVal resetFKFields As Boolean)
			' The handler passed here is a new delegate for the same method. Removal is expected
			' to match it by target and method.
			Me.PerformDesetupSyncRelatedEntity(Me._user_, new PropertyChangedEventHandler( AddressOf OnUser_PropertyChanged), "User_", EmailaccountEntity.Relations.UserEntityUsingUser, True, signalRelatedEntity, "Emailaccount", resetFKFields, new Integer() { CInt(EmailaccountFieldIndex.User)} )
			' Cleared after the desetup, so the old user is still reachable while it is detached.
			Me._user_ = nothing
		End Sub

		''' <summary> setups the sync logic for member _user_ </summary>
		''' <param name="relatedEntity">Instance to set as the related entity of type entityType</param>
		Private Sub SetupSyncUser_(ByVal relatedEntity As IEntity2)
			' A different previous user is fully detached first, with both the signal and the FK reset.
			' Reassigning therefore never leaves handlers on the old user.
			If Not Me._user_ Is relatedEntity Then
				DesetupSyncUser_(True, True)
				Me._user_ = CType(relatedEntity, UserEntity)
				Me.PerformSetupSyncRelatedEntity( Me._user_, New PropertyChangedEventHandler( AddressOf OnUser_PropertyChanged), "User_", EmailaccountEntity.Relations.UserEntityUsingUser, True, New String() {} )
			End If
		End Sub

		''' <summary>Handles property changed events of related entity.</summary>
		Private Sub OnUser_PropertyChanged( Byval sender as System.Object, e as System.ComponentModel.PropertyChangedEventArgs )  
			' No user property change is acted on here. The handler exists only so the sync can
			' attach and detach it.
			Select Case e.PropertyName
				Case Else
			End Select
		End Sub

		''' <summary>Initializes the class with empty data, as if it is a new Entity.</summary>
		''' <param name="validator">The validator object for this EmailaccountEntity</param>
		''' <param name="fields">Fields of this entity</param>
		Protected Overridable Sub InitClassEmpty(validator As IValidator, fields As IEntityFields2)
			Me.OnInitializing()
			' __LLBLGENPRO_USER_CODE_REGION_START InitClassEmpty
			' __LLBLGENPRO_USER_CODE_REGION_END
			
			Me.Fields = fields
			' Every constructor except the deserialization one marks the entity as not yet
			' persisted.
			Me.IsNew=True
			Me.Validator = validator
			' Runs after Fields and Validator are set, so dependency injection and the completion
			' hook see a fully set up entity.
			Me.InitClassMembers()

			' __LLBLGENPRO_USER_CODE_REGION_START AfterInitClassEmpty
			' __LLBLGENPRO_USER_CODE_REGION_END
			

			Me.OnInitialized()
		End Sub

#Region "Class Property Declarations"
		''' <summary>Gets an instance of the RelationCollection to retrieve the object graph for this entity when performing 
		''' self referencing recursive fetches.</summary>
		Public Shared ReadOnly Property Relations() As EmailaccountRelations
			Get
				' A new relations object is returned on every call, so callers may change the
				' result without affecting others.
				Return New EmailaccountRelations()
			End Get
		End Property

		''' <summary>Returns the hashtable with custom properties for the entity type.</summary>
		Public Shared ReadOnly Property CustomProperties As Dictionary(Of String, String)
			Get
				return _customProperties
			End Get
		End Property

		''' <summary>Returns a PrefetchPathElement2 instance, representing the navigator (relations) collection object with which related entities can
		''' be fetched through an EntityCollection.</summary>
		Public Shared ReadOnly Property PrefetchPathUser_ As IPrefetchPathElement2
			Get
				' The 25 here is the same value LLBLGenProEntityTypeValue returns. ManyToOne is
				' used because many accounts can point to one user.
				Return new PrefetchPathElement2(New EntityCollection(EntityFactoryCache2.GetEntityFactory(GetType(UserEntityFactory))), EmailaccountEntity.Relations.UserEntityUsingUser, CInt(AlneLio.RealEstate.Data.EntityType.EmailaccountEntity), CInt(AlneLio.RealEstate.Data.EntityType.UserEntity), 0, Nothing, Nothing, Nothing, Nothing, "User_", SD.LLBLGen.Pro.ORMSupportClasses.RelationType.ManyToOne)
			End Get
		End Property


		''' <summary>Returns the hashtable with custom properties for the entity type of this instance.</summary>
		<System.Xml.Serialization.XmlIgnore, Browsable(False)> _
		Public Overrides ReadOnly Property CustomPropertiesOfType As Dictionary(Of String, String)
			Get
				Return EmailaccountEntity.CustomProperties
			End Get
		End Property

		''' <summary>Returns the hashtable with the field custom properties for this entity, which are in use by the property Fields</summary>
		Public Shared ReadOnly Property FieldsCustomProperties as Dictionary(Of String, Dictionary(Of String, String))
			Get
				Return _fieldsCustomProperties
			End Get
		End Property

		''' <summary>Returns the hashtable with the field custom properties for this entity, which are in use by the property Fields</summary>
		<System.Xml.Serialization.XmlIgnore, Browsable(False)> _
		Public Overrides ReadOnly Property FieldsCustomPropertiesOfType as Dictionary(Of String, Dictionary(Of String, String))
			Get
				Return EmailaccountEntity.FieldsCustomProperties
			End Get
		End Property


		''' <summary>The Email property of the Entity Emailaccount<br/><br/></summary>
		Public Overridable Property Email As System.String
			Get
				' The indexes 0 to 4 follow the field order Email, User, Emailpassword, Pop3,
				' Smtp, and must match EmailaccountFieldIndex and the fields made by CreateFields.
				Return CStr(MyBase.GetValue(0, true))
			End Get
			Set
				MyBase.SetValue(0, Value)
			End Set
		End Property

		''' <summary>The User property of the Entity Emailaccount<br/><br/></summary>
		Public Overridable Property User As System.String
			Get
				Return CStr(MyBase.GetValue(1, true))
			End Get
			Set
				MyBase.SetValue(1, Value)
			End Set
		End Property

		''' <summary>The Emailpassword property of the Entity Emailaccount<br/><br/></summary>
		Public Overridable Property Emailpassword As System.String
			Get
				Return CStr(MyBase.GetValue(2, true))
			End Get
			Set
				MyBase.SetValue(2, Value)
			End Set
		End Property

		''' <summary>The Pop3 property of the Entity Emailaccount<br/><br/></summary>
		Public Overridable Property Pop3 As System.String
			Get
				Return CStr(MyBase.GetValue(3, true))
			End Get
			Set
				MyBase.SetValue(3, Value)
			End Set
		End Property

		''' <summary>The Smtp property of the Entity Emailaccount<br/><br/></summary>
		Public Overridable Property Smtp As System.String
			Get
				Return CStr(MyBase.GetValue(4, true))
			End Get
			Set
				MyBase.SetValue(4, Value)
			End Set
		End Property


		''' <summary>Gets / sets related entity of type 'UserEntity' which has to be set using a fetch action earlier. If no related entity is set for this property, Nothing is returned.
		''' <br/><br/>Navigator relations are recursive capable: they can be used to build a hierarchical structure, which happens when the PK and FK fields
		''' are part of the same table. </summary>
		<Browsable(False)> _
		Public Overridable Property User_() As UserEntity
			Get
				Return Me._user_
			End Get
			Set
				' During deserialization the link is set up locally, without calling into the
				' user.
				If Me.IsDeserializing Then
					Me.SetupSyncUser_(value)

				Else
					' Setting Nothing while no user is loaded does nothing.
					If value Is Nothing Then
						If Me._user_ IsNot Nothing Then
							Me._user_.UnsetRelatedEntity(Me, "Emailaccount")
						End If
					Else
						' _user_ is not assigned here. The assignment is handed to the user's
						' SetRelatedEntity with "Emailaccount", so the reference is set only
						' through that call.
						CType(value, IEntity2).SetRelatedEntity(Me, "Emailaccount")
					End If
				End If
			End Set
		End Property

#Region "Custom Property Declarations"
		''' <summary> IEntity2 property of Entity. Gets the inheritance hierarchy type of this Entity</summary>
		<System.Xml.Serialization.XmlIgnore, Browsable(False)> _
		Protected Overrides ReadOnly Property LLBLGenProIsInHierarchyOfType As InheritanceHierarchyType
			Get
				Return InheritanceHierarchyType.None
			End Get
		End Property

		''' <summary> IEntity2 property of Entity. True if this Entity is a subtype, false otherwise</summary>
		<System.Xml.Serialization.XmlIgnore, Browsable(False)> _
		Protected Overrides ReadOnly Property LLBLGenProIsSubType() As System.Boolean
			Get
				Return False
			End Get
		End Property

		''' <summary>Returns the numeric value of the Entity Type of the object as defined in the Enumeration EntityType or the entity hierarchy property.</summary>
		<Browsable(False), XmlIgnore()> _
			Public Overrides ReadOnly Property LLBLGenProEntityTypeValue() As Integer
			Get
				' Must stay equal to the 25 passed in PrefetchPathUser_.
				Return 25
			End Get
		End Property

#End Region

#End Region


		''' <summary>Contains the names of the related members of this entity.</summary>
		Public NotInheritable Class MemberNames
			''' <summary>Member name User_</summary>
			Public Shared ReadOnly User_ As String = "User_"

			''' <summary>
			''' Private constructor, so the class holds only constant names and cannot be
			''' instantiated.
			''' </summary>
			Private Sub New()
			End Sub
		End Class


	End Class
End Namespace
