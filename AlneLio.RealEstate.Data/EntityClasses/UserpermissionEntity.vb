Imports System.ComponentModel
Imports System.Xml.Serialization
Imports System.Runtime.Serialization
Imports SD.LLBLGen.Pro.ORMSupportClasses
Imports AlneLio.RealEstate.Data.HelperClasses
Imports AlneLio.RealEstate.Data.FactoryClasses
Imports AlneLio.RealEstate.Data.RelationClasses


Namespace EntityClasses
	''' <summary>
	''' Entity class which represents the entity 'Userpermission'.<br/><br/>
	''' Contained in file 'FirebirdDB'<br/><br/>
	'''</summary>
	<Serializable()> _
	Public Class UserpermissionEntity
		Inherits CommonEntityBase
		
#Region "Private Members"
		
		Private WithEvents _user_ As UserEntity
		''' <summary>
		''' These are shared by all instances and are filled once by the static constructor. A
		''' change made through any instance is seen by all of them.
		''' </summary>
		Private Shared _customProperties As Dictionary(Of String, String)
		Private Shared _fieldsCustomProperties As Dictionary(Of String, Dictionary(Of String, String))
#End Region

		''' <summary>
		''' Static CTor for setting up custom property hashtables.
		''' </summary>
		Shared Sub New()
			UserpermissionEntity.SetupCustomPropertyHashtables()
		End Sub

		''' <summary> CTor</summary>
		Public Sub New()
			MyBase.New("UserpermissionEntity")

			InitClassEmpty(nothing, CreateFields())
		End Sub
		
		''' <summary> CTor</summary>
		''' <param name="fields">Fields object to set as the fields for this entity.</param>
		Public Sub New(ByVal fields As IEntityFields2)

			MyBase.New("UserpermissionEntity")
			Me.SetName("UserpermissionEntity")
			InitClassEmpty(Nothing, fields)
		End Sub
		
		''' <summary> CTor</summary>
		''' <param name="validator">The Validator responsible for validating the entity.</param>
		Public Sub New(ByVal validator As IValidator)
			MyBase.New("UserpermissionEntity")
			InitClassEmpty(validator, CreateFields())
		End Sub
		
		''' <summary> CTor</summary>
		''' <remarks>For detailed documentation on the parameters please see the central PK constructor.</remarks>
		Public Sub New(ByVal userFunction As System.String)
			MyBase.New("UserpermissionEntity")
			InitClassEmpty(nothing, CreateFields())
			' The key is assigned only after InitClassEmpty, because the fields container does not
			' exist before that call.
			Me.UserFunction = userFunction
		End Sub

		''' <summary> CTor</summary>
		''' <remarks>For detailed documentation on the parameters please see the central PK constructor.</remarks>
		Public Sub New(ByVal userFunction As System.String, ByVal validator As IValidator)
			MyBase.New("UserpermissionEntity")
			InitClassEmpty(validator, CreateFields())
			Me.UserFunction = userFunction
		End Sub

		''' <summary>Private CTor for deserialization</summary>
		<EditorBrowsable(EditorBrowsableState.Never)> _
		Protected Sub New(ByVal info As SerializationInfo, ByVal context As StreamingContext)
			MyBase.New(info, context)
			' Fast optimization skips the navigator state. This check must match the one in
			' GetObjectData, which then never writes "_user_"; reading that key anyway would throw
			' because the key is absent.
			If (SerializationHelper.Optimization = SerializationOptimization.Fast) Then
				Return
			End If
			' The user has to be restored before FixupDeserialization runs below, so the fix-up
			' sees the related entity in place.
			_user_ = CType(info.GetValue("_user_", GetType(UserEntity)), UserEntity)
			If (Not _user_ Is Nothing) Then
				' Hooks the restored user's AfterSave event to OnEntityAfterSave. When the stored
				' user was Nothing, no handler is added.
				AddHandler _user_.AfterSave, AddressOf OnEntityAfterSave
			End If
			
			Me.FixupDeserialization(FieldInfoProviderSingleton.GetInstance())
		End Sub

	
		''' <summary>Resets the FK fields to the default value</summary>
		''' <param name="fieldIndex">Index of the field to reset, can't be out of bounds</param>
		Protected Overrides Sub PerformDesyncSetupFKFieldChange(ByVal fieldIndex As Integer)
			Select Case CType(fieldIndex, UserpermissionFieldIndex)
				Case UserpermissionFieldIndex.User
					' The FK field itself just changed, so resetFKFields is False. Resetting here
					' would overwrite the value that was just set. Only the stale user reference
					' is dropped, and that user is told about it.
					Me.DesetupSyncUser_(True, False)
				Case Else
					MyBase.PerformDesyncSetupFKFieldChange(fieldIndex)
			End Select
		End Sub

#Region "Entity related code"
		' __LLBLGENPRO_USER_CODE_REGION_START Entity_Related_Code
		' __LLBLGENPRO_USER_CODE_REGION_END

		''' <summary> Dispatches to the specific Set[Relatedname]Entity, using the passed entity and fieldname. 
		''' </summary>
		''' <param name="propertyName">Name of the property to set</param>
		''' <param name="entity">Entity to set</param>
		<EditorBrowsable(EditorBrowsableState.Never)> _
		public Overrides Sub SetRelatedEntityProperty(ByVal propertyName as String, ByVal entity As IEntity2)
			Select Case propertyName
				Case "User_"
				    Me.User_ = CType(entity, UserEntity)
			End Select
		End Sub

		''' <summary> Checks if one of the related entities is dirty because a field got changed (is marked new).</summary>
		''' <param name="propertyName">Name of the property which was calling.</param>
		''' <returns>True if a related entity is marked dirty due to a fieldchange, false otherwise.</returns>
		<EditorBrowsable(EditorBrowsableState.Never)> _
		Protected Overrides Function CheckOneWayRelations(ByVal propertyName as String) As Boolean
		    Dim numberOfOneWayRelations As Integer = 0
		    Select Case propertyName
		        Case Nothing
		            ' No one-way relation adds to the count, so the result is whatever the base
		            ' class reports.
		            Return (numberOfOneWayRelations > 0) or MyBase.CheckOneWayRelations(Nothing)
		        Case Else
				    Return MyBase.CheckOneWayRelations(propertyName)
		    End Select
		End Function
		
		''' <summary> Sets the related entity property to the entity specified. If the property is a collection, it will add the entity specified to that collection.</summary>
		''' <remarks>Used by prefetch path logic.</remarks>
		<EditorBrowsable(EditorBrowsableState.Never)> _
		Public Overrides Sub SetRelatedEntity(ByVal relatedEntity As IEntity2, ByVal fieldName As String)
			Select Case fieldName
				Case "User_"
					' Setup replaces any earlier user, and only then is the set event raised.
					Me.SetupSyncUser_(relatedEntity)
					OnRelatedEntitySet(relatedEntity, fieldName)
			End Select
		End Sub
	
		''' <summary> Unsets the related entity property (collection) which matches the name passed.</summary>
		''' <remarks>Used by prefetch path logic.</remarks>
		<EditorBrowsable(EditorBrowsableState.Never)> _
		Public Overrides Sub UnsetRelatedEntity(ByVal relatedEntity As IEntity2, ByVal fieldName As String, ByVal signalRelatedEntityManyToOne As Boolean)
			Select Case fieldName
				Case "User_"
					' Unlike the FK-change path, this unset comes from the prefetch or related
					' side. It resets the FK field and does not signal back, which avoids calling
					' the related entity again.
					DesetupSyncUser_(False, True)
					OnRelatedEntityUnset(relatedEntity, fieldName)
			End Select
		End Sub
		
		''' <summary> Gets a collection of all the entities this entity contains dependent relations with. THese are the entities which can't exist without this entity. </summary>
		''' <returns>A List(Of IEntity2) instance.</returns>
		Public Overrides Function GetDependingRelatedEntities() As List(Of IEntity2)
		    ' No entity depends on this one, so the list is always empty.
		    Dim toReturn As New List(Of IEntity2)()
		    Return toReturn
		End Function
		
		''' <summary> Gets a collection of all the entities this entity has dependent relations with, which are set through a FK in that other entity. These are
		''' entities which can't exist without this entity.</summary>
		''' <returns>A List(Of CommonEntityBase) instance.</returns>
		Public Overrides Function GetDependentRelatedEntities() As List(Of IEntity2)
		    Dim toReturn As New List(Of IEntity2)()
		    ' The referenced user is the only entry returned. The list is empty when no user is
		    ' set.
		    If Not _user_ Is Nothing Then
				toReturn.Add(_user_)
			End If
		    Return toReturn
		End Function
	
		''' <summary> Gets the collections this entity has references to.</summary>
		''' <returns>Collection of IEntityCollection2s this entity has to</returns>
		Public Overrides Function GetMemberEntityCollections() As List(Of IEntityCollection2)
		    Dim toReturn As New List(Of IEntityCollection2)()
		    return toReturn
		End Function

		''' <summary> Implementation of the GetObjectData function called by the ISerializable interface.</summary>
		''' <param name="info">Serialization Info object of the current Deserialization process</param>
		''' <param name="context">Serialization Context.</param>
		Public Overrides Sub GetObjectData(ByVal info As SerializationInfo, ByVal context As StreamingContext)
			' This condition pairs with the Fast check in the deserialization constructor. If the
			' two disagree, the "_user_" key is written without being read, or read without having
			' been written.
			If (SerializationHelper.Optimization <> SerializationOptimization.Fast) Then
				Dim toReturn As IEntityCollection2 = Nothing
				Dim rootEntity As IEntity2 = Nothing
				rootEntity = Nothing
				' __LLBLGENPRO_USER_CODE_REGION_START GetObjectData
				' __LLBLGENPRO_USER_CODE_REGION_END
				If Not MarkedForDeletion Then
					' A user attached to an entity marked for deletion is not serialized. The key
					' is still written with Nothing, so the deserializing side always finds it.
					rootEntity = _user_
				End If
				' The value is Nothing when the entity is marked for deletion.
				info.AddValue("_user_", rootEntity)
			End If
			' The base class serializes the fields after the navigator state has been added.
			MyBase.GetObjectData(info, context)
		End Sub

	
#Region "Included Code"

#End Region

#End Region
		
		''' <summary>Tests if referring Entity Field is Null</summary>
		''' <param name="fieldIndex">The fieldIndex</param>
		''' <returns>True if field is Null, false otherwise</returns>
	    Public Function TestOriginalFieldValueForNull(ByVal fieldIndex As UserpermissionFieldIndex) As Boolean
	        Return Fields(fieldIndex).IsNull
	    End Function
	
		''' <summary>Tests if referring Entity Field is Null</summary>
		''' <param name="fieldIndex">The fieldIndex</param>
		''' <returns>True if field is Null, false otherwise</returns>
	    Public Function TestCurrentFieldValueForNull(ByVal fieldIndex As UserpermissionFieldIndex) As Boolean
	        Return CheckIfCurrentFieldValueIsNull(fieldIndex)
	    End Function
#Region "Custom Methods and Properties"
        Public Overrides Function GetAllRelations() As System.Collections.Generic.List(Of SD.LLBLGen.Pro.ORMSupportClasses.IEntityRelation)
            ' A fresh relations instance is built on each call.
            Return New AlneLio.RealEstate.Data.RelationClasses.UserpermissionRelations().GetAllRelations
        End Function

		' __LLBLGENPRO_USER_CODE_REGION_START CustomEntityCode
		' __LLBLGENPRO_USER_CODE_REGION_END

		''' <summary>Returns a new IRelationPredicateBucket object which contains the filter to fetch the related entity of type 'User'.</summary>
		Public Overridable Function GetRelationInfoUser_() As IRelationPredicateBucket
		    Dim toReturn As IRelationPredicateBucket = New RelationPredicateBucket()
			' The filter matches UserFields.Userid against this entity's User FK value as it is
			' when the call is made.
			toReturn.PredicateExpression.Add(New FieldCompareValuePredicate(UserFields.Userid, Nothing, ComparisonOperator.Equal, Me.User))

		    Return toReturn
		End Function

#End Region
		
#Region "Included Code"

#End Region
		
		''' <summary>Creates the Fields container based on the type of this entity.</summary>
		''' <returns>Ready to use IEntityFields2 object.</returns>
		Protected Overridable Function CreateFields() As IEntityFields2
			Return EntityFieldsFactory.CreateEntityFieldsObject(AlneLio.RealEstate.Data.EntityType.UserpermissionEntity)
		End Function
		
		''' <summary>Creates a new entity factory for this entity.</summary>
		''' <returns>A ready to use IEntityFactory2 instance</returns>
		Protected Overrides Function CreateEntityFactory() As IEntityFactory2
			Return EntityFactoryCache2.GetEntityFactory(GetType(UserpermissionEntityFactory))
		End Function
		
		''' <summary> Generates a list of member entity collections and adds them to the queue specified</summary>
		''' <param name="collectionsQueue">Queue to add all the member entity collection to.</param>
		Protected Overrides Sub  AddToMemberEntityCollectionsQueue(ByVal collectionsQueue As Queue(Of IEntityCollection2))
			MyBase.AddToMemberEntityCollectionsQueue(collectionsQueue)
			
		End Sub
	
		''' <summary> Fetches references to member entity collections from the queue provided, which are of the same type as they are.</summary>
		''' <param name="collectionsQueue">Queue to get all the member entity collection from.</param>
		Protected Overrides Sub GetFromMemberEntityCollectionsQueue(ByVal collectionsQueue As Queue(Of IEntityCollection2))
			MyBase.GetFromMemberEntityCollectionsQueue(collectionsQueue)
			
		End Sub

		''' <summary>Indicates whether the entity consists out of populated member entity collections which need persistence</summary>
		Protected Overrides Function HasPopulatedMemberEntityCollections() As Boolean
			Return MyBase.HasPopulatedMemberEntityCollections()
		End Function
	
		''' <summary> Creates new member entity collections and adds them to the queue specified, together with a boolean whether it is required or not.</summary>
		''' <param name="collectionsQueue">Queue to add all the member entity collection to.</param>
		''' <param name="requiredQueue">Queue to add all the required booleans to.</param>
		Protected Overrides Sub CreateMemberEntityCollectionsQueue(ByVal collectionsQueue As Queue(Of IEntityCollection2), ByVal requiredQueue As Queue(Of Boolean))
			MyBase.CreateMemberEntityCollectionsQueue(collectionsQueue, requiredQueue)
		
			Dim toAdd As IEntityCollection2 = Nothing

		End Sub
		
		''' <summary>Creates a TypeDefaultValue instance to assign the type defaults to new fields.</summary>
		''' <returns>Ready to use ITypeDefaultValue instance.</returns>
		Protected Overrides Function CreateTypeDefaultValueProvider() As ITypeDefaultValue
           return new AlneLio.RealEstate.Data.HelperClasses.TypeDefaultValue
		End Function
		
		''' <summary> Creates a Dictionary which contains related data as sets of key-value pairs. The key is the name of the related property
		''' to the instance passed. For example, for a clienteEntity typed instance, the key of element 0 of return value will be
		''' "Client" and the object will be the instance to which client was set to.</summary>
		''' <returns>The related data of this entity, keyed by property name.</returns>
		Public Overrides Function GetRelatedData() As Dictionary(Of String, Object)
	        Dim toReturn As Dictionary(Of String, Object) = New Dictionary(Of String, Object)
		    ' The key "User_" is always present, with Nothing as its value when no user is
		    ' attached.
		    toReturn.Add("User_", _user_)
		    Return toReturn
		End Function
	    
	    Protected Overrides Sub AddInternalsToContext()
			If ((_user_ Is Nothing) = False) Then
				' The attached user joins the same context as this entity, so both are tracked
				' together. When no user is attached, nothing is propagated.
				_user_.ActiveContext = MyBase.ActiveContext
			End If
	    End Sub

		''' <summary> Initializes the class members</summary>
		Protected Overridable Sub InitClassMembers()
			' __LLBLGENPRO_USER_CODE_REGION_START InitClassMembers
			' __LLBLGENPRO_USER_CODE_REGION_END
		
			_user_ = Nothing
			
			' Dependency injection runs before the completion hook, so overrides of
			' OnInitClassMembersComplete see injected members.
			PerformDependencyInjection()
			OnInitClassMembersComplete()
		End Sub
		
		''' <summary> Initializes the custom property hashtables, used by the designer and other UI tools.</summary>
		Private Shared Sub SetupCustomPropertyHashtables()
			' One empty dictionary is created per field. The keys must match the property names,
			' and a duplicate name would make Add throw during type initialization.
			_customProperties = New Dictionary(Of String, String)()
			_fieldsCustomProperties = New Dictionary(Of String, Dictionary(Of String, String))()
			Dim fieldHashtable As Dictionary(Of String, String) = Nothing
	
			fieldHashtable = New Dictionary(Of String, String)()
			_fieldsCustomProperties.Add("UserFunction", fieldHashtable)
			fieldHashtable = New Dictionary(Of String, String)()
			_fieldsCustomProperties.Add("Viewall", fieldHashtable)
			fieldHashtable = New Dictionary(Of String, String)()
			_fieldsCustomProperties.Add("New", fieldHashtable)
			fieldHashtable = New Dictionary(Of String, String)()
			_fieldsCustomProperties.Add("Open", fieldHashtable)
			fieldHashtable = New Dictionary(Of String, String)()
			_fieldsCustomProperties.Add("User", fieldHashtable)
			fieldHashtable = New Dictionary(Of String, String)()
			_fieldsCustomProperties.Add("Createtimestamp", fieldHashtable)
			fieldHashtable = New Dictionary(Of String, String)()
			_fieldsCustomProperties.Add("Updatetimestamp", fieldHashtable)
			fieldHashtable = New Dictionary(Of String, String)()
			_fieldsCustomProperties.Add("Createuser", fieldHashtable)
			fieldHashtable = New Dictionary(Of String, String)()
			_fieldsCustomProperties.Add("Updateuser", fieldHashtable)
		End Sub
		
		''' <summary>Removes the sync logic for member _user_</summary>
		''' <param name="signalRelatedEntity">If set to true, it will call the related entity's UnsetRelatedEntity method</param>
		''' <param name="resetFKFields">if set to true it will also reset the FK fields pointing to the related entity</param>
		Private Sub DesetupSyncUser_(ByVal signalRelatedEntity As Boolean, ByVal resetFKFields As Boolean)
			' The Integer array lists the FK fields to reset, which here is only the User field.
			' "Userpermission" is the name this entity goes by on the UserEntity side, and it must
			' match the name used in the User_ setter.
			PerformDesetupSyncRelatedEntity( _user_, New PropertyChangedEventHandler(AddressOf OnUser_PropertyChanged), "User_", UserpermissionEntity.Relations.UserEntityUsingUser, True, signalRelatedEntity, "Userpermission", resetFKFields, New Integer() { CInt(UserpermissionFieldIndex.User) } )
			_user_ = Nothing
		End Sub
		
		''' <summary>setups the sync logic for member _user_</summary>
		''' <param name="relatedEntity">Instance to set as the related entity of type entityType</param>
		Private Sub SetupSyncUser_(ByVal relatedEntity As IEntity2)
			' The old user is desynced first, with signal and FK reset, so its PropertyChanged
			' handler is removed before _user_ is replaced. Skipping this would leave the old user
			' still raising into this entity.
			If Not _user_ Is relatedEntity Then
				DesetupSyncUser_(True, True)
				_user_ = CType(relatedEntity, UserEntity)
				PerformSetupSyncRelatedEntity( _user_, New PropertyChangedEventHandler(AddressOf OnUser_PropertyChanged), "User_", UserpermissionEntity.Relations.UserEntityUsingUser, True, New String() { }) 
			End If
		End Sub

		
		''' <summary>Handles property changed events of related entity.</summary>
		Private Sub OnUser_PropertyChanged( ByVal sender As System.Object, ByVal e As PropertyChangedEventArgs )
			' No property of the user is handled here, so every change notification is ignored.
			Select Case e.PropertyName
				Case Else
			End Select
		End Sub
		
		''' <summary> Initializes the class with empty data, as if it is a new Entity.</summary>
		''' <param name="validator">The validator object for this UserpermissionEntity</param>
		''' <param name="fields">Fields of this entity</param>
		Protected Overridable Sub InitClassEmpty(ByVal validator As IValidator, ByVal fields As IEntityFields2)
			OnInitializing()
			' Fields must be assigned before IsNew and the property setters run, because those
			' setters write into this container.
			Me.Fields = fields
			Me.IsNew = True

			Me.Validator = validator
			' Members are initialized after the validator is set, so the dependency-injection step
			' inside InitClassMembers sees the final validator.
			InitClassMembers()

			' Every constructor except the deserializing one passes through here. Createtimestamp
			' is set to local time, DateTime.Now, only for fields in the New state; a fetched row
			' keeps its stored value.
			If Me.Fields.State = EntityState.New Then
				Me.Createtimestamp = DateTime.Now
			End If
			

			OnInitialized()
		End Sub
		
						
#Region "Custom Property Hashtable Setup"
		''' <summary>Returns the static dictionary with custom properties for the referenced entity</summary>
		Public Shared ReadOnly Property CustomProperties As Dictionary(Of String, String)
			Get
				Return _customProperties
			End Get
		End Property
		
#End Region
	
		''' <summary> Gets the RelationCollection this entity is mapped on.</summary>
		Public Shared ReadOnly Property Relations() As UserpermissionRelations
			Get
				' A new relations object is returned on every call, so callers never share one
				' instance.
				Return New UserpermissionRelations()
			End Get
		End Property

		''' <summary> Gets a PrefetchPathElement2 instance, representing the relation this entity has to UserEntity on which this entity is related.</summary>
		''' <returns> A PrefetchPathElement2 instance, so the fetchlogic can prefetch the proper related entities.  
		''' <br/><br/>The Filter/Taget on UserEntity is done on the related field userpermission.UserFunction.<br/><br/>The related entity's type UserEntity.Userid will be used in the join of this type's target relation with UserEntity.Userid. The joinType used for this is Left Join.</returns>
		Public Shared ReadOnly Property PrefetchPathUser_() As IPrefetchPathElement2
			Get
				' 95 is the same value LLBLGenProEntityTypeValue returns for this entity. The
				' relation is many-to-one, so at most one user is fetched per permission.
				return New PrefetchPathElement2(New EntityCollection(EntityFactoryCache2.GetEntityFactory(GetType(UserEntityFactory))), UserpermissionEntity.Relations.UserEntityUsingUser, CInt(AlneLio.RealEstate.Data.EntityType.UserpermissionEntity), CInt(AlneLio.RealEstate.Data.EntityType.UserEntity), 0, Nothing, Nothing, Nothing, Nothing, "User_", SD.LLBLGen.Pro.ORMSupportClasses.RelationType.ManyToOne)
			End Get
		End Property
		' __LLBLGENPRO_USER_CODE_REGION_START CustomEntityCode
		' __LLBLGENPRO_USER_CODE_REGION_END

		''' <summary> The custom properties for the type of this entity instance.</summary>
		''' <remarks></remarks>
		<Browsable(False), _
		 XmlIgnore()> _
		Public Overrides ReadOnly Property CustomPropertiesOfType As Dictionary(Of String, String)
			Get
				Return UserpermissionEntity.CustomProperties
			End Get
		End Property
		
		''' <summary> Field custom properties for this entity.</summary>
		Public Shared ReadOnly Property FieldsCustomProperties As Dictionary(Of String, Dictionary(Of String, String))
			Get
				Return _fieldsCustomProperties
			End Get
		End Property
		
		''' <summary> Field custom properties for this entity.</summary>
		<Browsable(False), _
		 XmlIgnore()> _
		Public Overrides ReadOnly Property FieldsCustomPropertiesOfType As Dictionary(Of String, Dictionary(Of String, String))
			Get
				Return UserpermissionEntity.FieldsCustomProperties
			End Get
		End Property
		
		''' <summary>The userFunction property of the Entity Userpermission<br/><br/></summary>
		''' <remarks>Mapped on  table field: "USERPERMISSION"."USERFUNCTION"<br/>Table field type characteristics (type, precision, scale, length): VarChar, 0, 0, 20<br/>Table field behavior characteristics (is nullable, is PK, is identity): false, true, false<br/></remarks>
		Public Overridable Property UserFunction As System.String
			Get
				' Indexes 0 to 8 follow the field order used by UserpermissionFieldIndex and
				' CreateFields. Reordering the fields would make every accessor read the wrong
				' column.
				Return CType(GetValue(0, True), System.String)
			End Get
			Set
				SetValue(0, value)
			End Set
		End Property
		
		''' <summary>The viewall property of the Entity Userpermission<br/><br/></summary>
		''' <remarks>Mapped on  table field: "USERPERMISSION"."VIEWALL"<br/>Table field type characteristics (type, precision, scale, length): SmallInt, 0, 0, 0<br/>Table field behavior characteristics (is nullable, is PK, is identity): true, false, false<br/></remarks>
		Public Overridable Property Viewall As System.String
			Get
				Return CType(GetValue(1, True), System.String)
			End Get
			Set
				SetValue(1, value)
			End Set
		End Property
		
		''' <summary>The new property of the Entity Userpermission<br/><br/></summary>
		''' <remarks>Mapped on  table field: "USERPERMISSION"."NEW"<br/>Table field type characteristics (type, precision, scale, length): SmallInt, 0, 0, 0<br/>Table field behavior characteristics (is nullable, is PK, is identity): true, false, false<br/></remarks>
		Public Overridable Property [New] As System.String
			Get
				Return CType(GetValue(2, True), System.String)
			End Get
			Set
				SetValue(2, value)
			End Set
		End Property
		
		''' <summary>The open property of the Entity Userpermission<br/><br/></summary>
		''' <remarks>Mapped on  table field: "USERPERMISSION"."OPEN"<br/>Table field type characteristics (type, precision, scale, length): SmallInt, 0, 0, 0<br/>Table field behavior characteristics (is nullable, is PK, is identity): true, false, false<br/></remarks>
		Public Overridable Property Open As System.String
			Get
				Return CType(GetValue(3, True), System.String)
			End Get
			Set
				SetValue(3, value)
			End Set
		End Property
		
		''' <summary>The user property of the Entity Userpermission<br/><br/></summary>
		''' <remarks>Mapped on  table field: "USERPERMISSION"."USER"<br/>Table field type characteristics (type, precision, scale, length): VarChar, 0, 0, 20<br/>Table field behavior characteristics (is nullable, is PK, is identity): true, true, false<br/></remarks>
		Public Overridable Property User As System.String
			Get
				Return CType(GetValue(4, True), System.String)
			End Get
			Set
				SetValue(4, value)
			End Set
		End Property
		
		''' <summary>The createtimestamp property of the Entity Userpermission<br/><br/></summary>
		''' <remarks>Mapped on  table field: "USERPERMISSION"."CREATETIMESTAMP"<br/>Table field type characteristics (type, precision, scale, length): DateTime, 0, 0, 0<br/>Table field behavior characteristics (is nullable, is PK, is identity): true, false, false<br/></remarks>
		Public Overridable Property Createtimestamp As System.DateTime
			Get
				Return CType(GetValue(5, True), System.DateTime)
			End Get
			Set
				SetValue(5, value)
			End Set
		End Property
		
		''' <summary>The updatetimestamp property of the Entity Userpermission<br/><br/></summary>
		''' <remarks>Mapped on  table field: "USERPERMISSION"."UPDATETIMESTAMP"<br/>Table field type characteristics (type, precision, scale, length): DateTime, 0, 0, 0<br/>Table field behavior characteristics (is nullable, is PK, is identity): true, false, false<br/></remarks>
		Public Overridable Property Updatetimestamp As System.DateTime
			Get
				Return CType(GetValue(6, True), System.DateTime)
			End Get
			Set
				SetValue(6, value)
			End Set
		End Property
		
		''' <summary>The createuser property of the Entity Userpermission<br/><br/></summary>
		''' <remarks>Mapped on  table field: "USERPERMISSION"."CREATEUSER"<br/>Table field type characteristics (type, precision, scale, length): VarChar, 0, 0, 20<br/>Table field behavior characteristics (is nullable, is PK, is identity): true, false, false<br/></remarks>
		Public Overridable Property Createuser As System.String
			Get
				Return CType(GetValue(7, True), System.String)
			End Get
			Set
				SetValue(7, value)
			End Set
		End Property
		
		''' <summary>The updateuser property of the Entity Userpermission<br/><br/></summary>
		''' <remarks>Mapped on  table field: "USERPERMISSION"."UPDATEUSER"<br/>Table field type characteristics (type, precision, scale, length): VarChar, 0, 0, 20<br/>Table field behavior characteristics (is nullable, is PK, is identity): true, false, false<br/></remarks>
		Public Overridable Property Updateuser As System.String
			Get
				Return CType(GetValue(8, True), System.String)
			End Get
			Set
				SetValue(8, value)
			End Set
		End Property
		

		''' <summary>Gets / sets related entity of type 'UserEntity' which has a 1:1/1:n relation with this entity (this entity is on the 'n' side of the relation). </summary>
		''' <remarks></remarks>
		<Browsable(False)> _
		Public Overridable Property User_() As UserEntity
			Get
				Return _user_
			End Get
	
			Set(ByVal value As UserEntity)
				' While deserializing, the link is wired locally. Going through the user entity at
				' this point would call back into a half-built object.
				If Me.IsDeserializing Then
					SetupSyncUser_(value)
				Else
					' Outside deserialization, the change is routed through the user entity under
					' the name "Userpermission" so both sides update. Setting Nothing when no user
					' is attached does nothing.
					If value Is Nothing Then
						If Not _user_ Is Nothing Then
							_user_.UnsetRelatedEntity(Me, "Userpermission")
						End If
					Else
						value.SetRelatedEntity(Me, "Userpermission")
					End If
				End If
			End Set
		End Property
		
	
		''' <summary> Gets the type of the hierarchy this entity is in.</summary>
		<XmlIgnore(), Browsable(False)> _
		Protected Overrides ReadOnly Property LLBLGenProIsInHierarchyOfType() As SD.LLBLGen.Pro.ORMSupportClasses.InheritanceHierarchyType 
			Get
				Return SD.LLBLGen.Pro.ORMSupportClasses.InheritanceHierarchyType.None
			End Get
		End Property

		''' <summary> Gets a value indicating whether this entity is a subtype.</summary>
		<XmlIgnore(), Browsable(False)> _
		Protected Overrides ReadOnly Property LLBLGenProIsSubType() As Boolean
			Get
				Return False
			End Get
		End Property

		''' <summary> Returns the EntityTypeValue of this entity. This value can be used in the LLBLGenProIsInHierarchyOfType property to check
		''' if the current instance is in the hierarchy tree of the type it represents.</summary>
		<Browsable(False), XmlIgnore()> _
		Public Overrides ReadOnly Property LLBLGenProEntityTypeValue() As Integer
			Get
				' This value must stay equal to the 95 used in PrefetchPathUser_.
				Return 95
			End Get
		End Property
		
		''' <summary>Contains the names of related mebers (navigator properties) of the current entity.</summary>
		Public NotInheritable Class MemberNames
			''' <summary>Member name User_.</summary>
			Public Shared ReadOnly User_ As String = "User_"
			''' <summary>Private ctor, not instantiable</summary>
			Private Sub New()
			End Sub 
		End Class
		
	End Class

End Namespace
