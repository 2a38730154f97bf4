Imports System.ComponentModel
Imports System.Runtime.Serialization
Imports AlneLio.RealEstate.Data.FactoryClasses
Imports AlneLio.RealEstate.Data.HelperClasses
Imports AlneLio.RealEstate.Data.RelationClasses
Imports SD.LLBLGen.Pro.ORMSupportClasses

Namespace EntityClasses
	''' <summary>Entity class which represents the entity 'Team'.</summary>
	<Serializable> _
	Public Class TeamEntity : Inherits ContactEntity


#Region "Class Member Declarations"
		Private	Shared _customProperties As Dictionary(Of String, String)
		Private	Shared	_fieldsCustomProperties As Dictionary(Of String, Dictionary(Of String, String))
#End Region

		''' <summary> CTor </summary>
		Shared Sub New()
			' inits the custom property hashtables, if not already done so
			SetupCustomPropertyHashtables()
		End Sub

		''' <summary>CTor</summary>
		Public Sub New()
			' SetName runs after the base constructor. Whatever name the base sets, "TeamEntity"
			' is the one that remains.
			MyBase.New()
			Me.SetName("TeamEntity")
		End Sub

		''' <summary>CTor</summary>
		''' <param name="fields">Fields object to set as the fields for this entity.</param>
		Public Sub New(ByVal fields As IEntityFields2)
			MyBase.New(fields)
			Me.SetName("TeamEntity")
		End Sub

		''' <summary>CTor</summary>
		''' <param name="validator">The custom validator object for this TeamEntity</param>
		Public Sub New(ByVal validator As IValidator)
			MyBase.New(validator)
			Me.SetName("TeamEntity")
		End Sub

		''' <summary>CTor</summary>
		''' <param name="teamid">PK value for Team which data should be fetched into this Team object</param>
		Public Sub New(ByVal teamid As System.String)
			' The primary key value goes straight to the ContactEntity constructor, which does the
			' fetch.
			MyBase.New(teamid)
			Me.SetName("TeamEntity")
		End Sub

		''' <summary>CTor</summary>
		''' <param name="teamid">PK value for Team which data should be fetched into this Team object</param>
		''' <param name="validator">The custom validator object for this TeamEntity</param>
		Public Sub New(ByVal teamid As System.String, ByVal validator As IValidator)
			MyBase.New(teamid, validator)
			Me.SetName("TeamEntity")
		End Sub

		''' <summary>Private CTor for deserialization</summary>
		#If NOT PocketPC AND NOT Smartphone AND NOT Win32CE Then
		''' <summary>
		''' EditorBrowsable is applied only outside the compact-framework builds. Both branches must
		''' keep the same signature.
		''' </summary>
		<EditorBrowsable(EditorBrowsableState.Never)> _
		Protected Sub New(ByVal info As SerializationInfo, ByVal context As StreamingContext)
		#Else
		Protected Sub New(ByVal info As SerializationInfo, ByVal context As StreamingContext)
		#End If
			MyBase.New(info, context)
			' Fixup runs only when the writer used the non-Fast path. Fast-mode payloads are read
			' by the base constructor alone.
			If SerializationHelper.Optimization <> SD.LLBLGen.Pro.ORMSupportClasses.SerializationOptimization.Fast Then
				MyBase.FixupDeserialization(FieldInfoProviderSingleton.GetInstance())
			End If
		End Sub

		''' <summary>Performs the desync setup of a FK field change. This method could be called from SetRelatedEntity and from the sync process when an FK field has to be updated based on a related entity's field.</summary>
		''' <param name="fieldIndex">The fieldindex.</param>
		Protected Overrides Sub PerformDesyncSetupFKFieldChange(ByVal fieldIndex As Integer)
			Dim toCheck As TeamFieldIndex = CType(fieldIndex, TeamFieldIndex)
			MyBase.PerformDesyncSetupFKFieldChange(fieldIndex)
		End Sub


		''' <summary>Sets the related entity property to the entity specified. If the property name specified points to a single value property, the entity is 
		''' set as that property. If it points to a collection property, the entity is added to that collection.	</summary>		
		''' <remark>Used by data-binding.</remark>
		''' <param name="entity">Entity to set as a related entity</param>
		''' <param name="propertyName">Property to set it to</param>
		#If NOT PocketPC AND NOT Smartphone AND NOT Win32CE Then
		<EditorBrowsable(EditorBrowsableState.Never)> _
		Public Overrides Sub SetRelatedEntityProperty(ByVal propertyName As System.String, ByVal entity As IEntity2)
		#Else
		Public Overrides Sub SetRelatedEntityProperty(ByVal propertyName As System.String, ByVal entity As IEntity2)
		#End If
			' Team defines no relations of its own, so every property name falls through to
			' ContactEntity. A Team-specific relation would need its own Case above Case Else, and
			' the same in SetRelatedEntity and UnsetRelatedEntity.
			Select Case propertyName
				Case Else
					MyBase.SetRelatedEntityProperty(propertyName, entity)
			End Select
		End Sub
		
		''' <summary>This function is called from within the SetRelatedEntityproperty function, or, if databinding functionality triggers it, out of the RelatedEntityProperty property
		''' of IBindingList / IBindingListView derived collections, so any property set is detected there (as sort value) and can be used for collection sorting</summary>
		#If NOT PocketPC AND NOT Smartphone AND NOT Win32CE Then
		<EditorBrowsable(EditorBrowsableState.Never)> _
		Protected Overrides Function CheckOneWayRelations(ByVal propertyName As String) As Boolean
		#Else
		Protected Overrides Function CheckOneWayRelations(ByVal propertyName As String) As Boolean
		#End If
			Dim numberOfOneWayRelations As Integer = 0
			Select Case propertyName
				' The count stays 0 because Team adds no one-way relations. For Nothing, the
				' result therefore equals the base answer.
				Case Nothing
					Return ((numberOfOneWayRelations > 0) Or MyBase.CheckOneWayRelations(Nothing))
				Case Else
					Return MyBase.CheckOneWayRelations(propertyName) 
			End Select
		End Function

		''' <summary>This function is called from within the SetRelatedEntity function, and thefore by derived classes</summary>
		''' <param name="relatedEntity">the entity with which the relation has to be set up (can be Nothing)</param>
		''' <param name="fieldName">the fieldname which identifies the relation to setup.</param>
		#If NOT PocketPC AND NOT Smartphone AND NOT Win32CE Then
		<EditorBrowsable(EditorBrowsableState.Never)> _
		Public Overrides Sub SetRelatedEntity(ByVal relatedEntity As IEntity2, ByVal fieldName As String)
		#Else
		Public Overrides Sub SetRelatedEntity(ByVal relatedEntity As IEntity2, ByVal fieldName As String)
		#End If
			' Only Case Else exists, so every field name is handled by ContactEntity. Keep this in
			' step with UnsetRelatedEntity and SetRelatedEntityProperty.
			Select Case fieldName
				Case Else
					MyBase.SetRelatedEntity(relatedEntity, fieldName)
			End Select
		End Sub

		''' <summary>This method is called from within Unset/SetRelatedEntity in derived entities, so fields can be modified. Then it calls the base class method</summary>
		#If NOT PocketPC AND NOT Smartphone AND NOT Win32CE Then
		<EditorBrowsable(EditorBrowsableState.Never)> _
		Public Overrides Sub UnsetRelatedEntity(ByVal relatedEntity As IEntity2, ByVal fieldName As String, ByVal signalRelatedEntityManyToOne As Boolean)
		#Else
		Public Overrides Sub UnsetRelatedEntity(ByVal relatedEntity As IEntity2, ByVal fieldName As String, ByVal signalRelatedEntityManyToOne As Boolean)
		#End If
			' Falls through to ContactEntity for every field name, matching SetRelatedEntity.
			Select Case fieldName
				Case Else
					MyBase.UnsetRelatedEntity(relatedEntity, fieldName, signalRelatedEntityManyToOne)
			End Select
		End Sub

		''' <summary>Gets a list of all directly and indirectly related entities of this entity type. Used by recursive saving/deleting code</summary>
		''' <returns>A list of all directly or indirectly related entities of this entity type. The result is guaranteed to be unique</returns>
		Public Overrides Function GetDependingRelatedEntities() As List(Of IEntity2)
			Dim toReturn As New List(Of IEntity2)
			
			' The list holds only ContactEntity's entries, since Team contributes no depending
			' relations of its own.
			toReturn.AddRange(MyBase.GetDependingRelatedEntities())

			Return toReturn
		End Function

		''' <summary>Gets a list of all entities of this entity type which directly depend on this entity.</summary>
		''' <returns>A list of all entities of this entity type which are directly depending (or should be deleted upon) this entity.</returns>
		Public Overrides Function GetDependentRelatedEntities() As List(Of IEntity2)
			Dim toReturn As New List(Of IEntity2)
			
			' Same as above: only ContactEntity's dependent entities are returned.
			toReturn.AddRange(MyBase.GetDependentRelatedEntities())

			Return toReturn
		End Function


		''' <summary>Collects all related member entity collections of this entity type and inheriting entities which are currently in memory.</summary>
		''' <returns>A list of all member entity collections of this entity type which are directly referenced</returns>
		Public Overrides Function GetMemberEntityCollections() As List(Of IEntityCollection2)
			Dim toReturn As New List(Of IEntityCollection2)

			' Only the inherited member collections are returned. Team declares none.
			toReturn.AddRange(MyBase.GetMemberEntityCollections())

			Return toReturn
		End Function

		''' <summary>Gets the inheritance info provider instance which contains the inheritance related meta-data and behavior information</summary>
		''' <returns>inheritance info provider</returns>
		#If NOT PocketPC AND NOT Smartphone AND NOT Win32CE Then
		<EditorBrowsable(EditorBrowsableState.Never)> _
		Public Overrides Function GetInheritanceInfo() As IInheritanceInfo
		#Else
		Public Overrides Function GetInheritanceInfo() As IInheritanceInfo
		#End If
			' "TeamEntity" is the lookup key into the inheritance meta-data. It must stay
			' identical to the name given to SetName and used in GetEntityTypeFilter and
			' CheckIfIsSubTypeOf.
			Return InheritanceInfoProviderSingleton.GetInstance().GetInheritanceInfo("TeamEntity", False)
		End Function

		''' <summary>Returns the entity type filter which represents an optional IN-set which can be used to get the inheritance filter, including all subtypes. </summary>
		''' <returns>A predicate expression which can be used to filter for all entities of this type, including subtypes, or Nothing if no inheritance is present.</returns>
		Public Shared Function GetEntityTypeFilter() As IPredicateExpression
			Return InheritanceInfoProviderSingleton.GetInstance().GetEntityTypeFilter("TeamEntity", False)
		End Function

		''' <summary>Returns the entity type filter which represents an optional IN-set which can be used to get the inheritance filter, including all subtypes. </summary>
		''' <returns>A predicate expression which can be used to filter for all entities of this type, including subtypes, or Nothing if no inheritance is present.</returns>
		Public Shared Function GetEntityTypeFilter(ByVal negate As Boolean) As IPredicateExpression
			' With negate set to True, the filter selects rows that are not this type or one of
			' its subtypes.
			Return InheritanceInfoProviderSingleton.GetInstance().GetEntityTypeFilter("TeamEntity", negate)
		End Function

		''' <summary>ISerializable.GetObjectData() implementation. Used by .net Remoting and binary deserializers.</summary>
		''' <param name="info">The serialization info.</param>
		''' <param name="context">The serialization context.</param>
		Public Overrides Sub GetObjectData(ByVal info As SerializationInfo, ByVal context As StreamingContext)
			' This must mirror the deserialization constructor. In Fast mode only this entity's
			' own data is written and no related graph is walked. The reading side then skips the
			' fixup, so both sides must test the same setting.
			If SerializationHelper.Optimization = SD.LLBLGen.Pro.ORMSupportClasses.SerializationOptimization.Fast Then
				' no going over the graph of entities, so add ourselves and goodbye
				MyBase.GetObjectData(info, context)
				Return
			End If
			Dim actualInstance As IEntity2 = Nothing
			Dim collectionInstance As IEntityCollection2 = Nothing
			
			MyBase.GetObjectData(info, context)
		End Sub

		''' <summary>Gets whether the original value stored for the field with the fieldIndex specified is considered to be null. Only useful for nullable fields.</summary>
		''' <param name="fieldIndex">Index of the field to test. </param>
		''' <returns>true if the original value is considered to be Null, false otherwise.</returns>
		Public Function TestOriginalFieldValueForNull(ByVal fieldIndex As TeamFieldIndex) As Boolean
			' This reads IsNull on the field object at that position. An index outside the fields
			' object cannot be answered.
			Return CType(MyBase.Fields(CInt(fieldIndex)), IEntityFieldCore).IsNull
		End Function

		''' <summary>Gets whether the current value stored in the field with the fieldIndex specified is considered to be null. Only useful for nullable fields.</summary>
		''' <param name="fieldIndex">Index of the field to test. </param>
		''' <returns>true if the current value is considered to be Null, false otherwise.</returns>
		Public Function TestCurrentFieldValueForNull(ByVal fieldIndex As TeamFieldIndex) As Boolean
			' The enum value is cast to its integer position. It must be a field that exists in
			' this entity's fields object.
			Return MyBase.CheckIfCurrentFieldValueIsNull(CInt(fieldIndex))
		End Function

		#If NOT PocketPC AND NOT Smartphone AND NOT Win32CE Then
		<EditorBrowsable(EditorBrowsableState.Never)> _
		Public Overrides Function CheckIfIsSubTypeOf(ByVal typeOfEntity As Integer) As Boolean
		#Else
		Public Overrides Function CheckIfIsSubTypeOf(ByVal typeOfEntity As Integer) As Boolean
		#End If		
			' The integer is turned into its EntityType member name and compared against
			' "TeamEntity". This relies on the enum member names matching the names known to the
			' inheritance provider.
			Return InheritanceInfoProviderSingleton.GetInstance().CheckIfIsSubTypeOf("TeamEntity", CType(typeOfEntity, EntityType).ToString())
		End Function

		''' <summary>Creates from the current Fields of this Entity instance, found exclusive to this entity type, the proper typed IRelation implementation, so the 
		''' 	RelationPredicateBucket can create a predicate.</summary>
		''' <returns>Proper IRelation implementation.</returns>
		Public Overrides Function GetAllRelations() As List(Of IEntityRelation)
			' A new TeamRelations object is built on every call, so no relation state is shared
			' between callers.
			Return New TeamRelations().GetAllRelations()
		End Function

		''' <summary>Creates new fields collection object.</summary>
		''' <returns>fields collection object with all the fields defined for this Entity type.</returns>
		Protected Overrides Function CreateFields() As IEntityFields2
			Return EntityFieldsFactory.CreateEntityFieldsObject(EntityType.TeamEntity)
		End Function

		''' <summary>Creates new entity factory. </summary>
		''' <returns>the entity factory to use for this type</returns>
		Protected Overrides Function CreateEntityFactory() As IEntityFactory2
			' The factory is looked up in a cache keyed by type, so repeated calls share one
			' TeamEntityFactory.
			Return EntityFactoryCache2.GetEntityFactory(GetType(TeamEntityFactory))
		End Function

		''' <summary>Adds the member collections to the collections queue.</summary>
		''' <param name="collectionsQueue"></param>
		Protected Overrides Sub AddToMemberEntityCollectionsQueue(ByVal collectionsQueue As Queue(Of IEntityCollection2))
			' Team adds no collections, so the queue holds only what the base enqueues.
			' GetFromMemberEntityCollectionsQueue must dequeue in the same order.
			MyBase.AddToMemberEntityCollectionsQueue(collectionsQueue)
		End Sub

		''' <summary>Gets from the queue the member collections.</summary>
		''' <param name="collectionsQueue"></param>
		Protected Overrides Sub GetFromMemberEntityCollectionsQueue(ByVal collectionsQueue As Queue(Of IEntityCollection2))
			' Dequeues only what AddToMemberEntityCollectionsQueue enqueued. Any collection added
			' later must be handled in both methods, in the same order.
			MyBase.GetFromMemberEntityCollectionsQueue(collectionsQueue)
		End Sub

		''' <summary>Determines whether the entity has any entity collections already populated</summary>
		''' <returns>true if the entity has any EntityCollection objects with items</returns>
		Protected Overrides Function HasPopulatedMemberEntityCollections() As Boolean
			Return MyBase.HasPopulatedMemberEntityCollections()
		End Function

		''' <summary>Creates the member entity collections queue according to this entity's model definition.</summary>
		''' <param name="collectionsQueue">The collections queue.</param>
		''' <param name="requiredQueue">This queue indicates requiredness w.r.t. the fetch process. Only valid if the entity was retrieved as a projection.</param>
		Protected Overrides Sub CreateMemberEntityCollectionsQueue(ByVal collectionsQueue As Queue(Of IEntityCollection2), ByVal requiredQueue As Queue(Of Boolean))
			MyBase.CreateMemberEntityCollectionsQueue(collectionsQueue, requiredQueue)
			Dim toAdd As IEntityCollection2 = Nothing
		End Sub

		''' <summary>Creates a new instance of the ITypeDefaultValue object for the type of this entity.</summary>
		''' <returns>Instance of object implementing ITypeDefaultValue.</returns>
		Protected Overrides Function CreateTypeDefaultValueProvider() As ITypeDefaultValue
			Return New TypeDefaultValue()
		End Function

		''' <summary>Gets all related data objects for this instance. The property names should be the exposed property name on this entity, and the
		''' data should be the related data object(s).</summary>
		''' <returns>A Dictionary with per related property name (key) the related data objects or collections (value), or an empty dictionary, if
		''' no related data is available.</returns>
		Public Overrides Function GetRelatedData() As Dictionary(Of String, Object)
			Dim toReturn as Dictionary(Of String, Object) = MyBase.GetRelatedData()
			
			Return toReturn
		End Function

		''' <summary>Adds the internal objects (mapping through fk/pk) to the datacontext used.</summary>
		Protected Overrides Sub AddInternalsToContext()
			MyBase.AddInternalsToContext()
		End Sub


		''' <summary>Initializes the class members</summary>
		Protected Overrides Sub InitClassMembers()
			MyBase.InitClassMembers()
		End Sub

		''' <summary>Sets up the custom property hashtables.</summary>
		Private Shared Sub SetupCustomPropertyHashtables()
			' This is called once from the shared constructor, so the dictionaries are shared by
			' every TeamEntity in the AppDomain. Calling it again would replace them for all
			' instances.
			_customProperties = New Dictionary(Of String, String)()
			_fieldsCustomProperties = New Dictionary(Of String, Dictionary(Of String, String))()
			Dim fieldHashtable As Dictionary(Of String, String) = Nothing

			fieldHashtable = New Dictionary(Of String, String)()
			' Keys match the property names Teamid, Profession and Companyname. Add throws on a
			' duplicate key, so each field name may appear only once.
			_fieldsCustomProperties.Add("Teamid", fieldHashtable)
			fieldHashtable = New Dictionary(Of String, String)()
			_fieldsCustomProperties.Add("Profession", fieldHashtable)
			fieldHashtable = New Dictionary(Of String, String)()
			_fieldsCustomProperties.Add("Companyname", fieldHashtable)
		End Sub

		''' <summary>Initializes the class with empty data, as if it is a new Entity.</summary>
		''' <param name="validator">The validator object for this TeamEntity</param>
		''' <param name="fields">Fields of this entity</param>
		Protected Overrides Sub InitClassEmpty(ByVal validator As IValidator, ByVal fields As IEntityFields2)
			MyBase.InitClassEmpty(validator, fields)
		End Sub
		
		''' <summary>The relations object holding all relations of this entity with other entity classes.</summary>
		Public Shared ReadOnly Property Relations() As TeamRelations
			Get
				' Each access returns a fresh TeamRelations. Cache the result locally when using
				' it repeatedly.
				Return New TeamRelations()
			End Get
		End Property

		''' <summary>Hashtable with custom properties for this EntityType</summary>
		Public Shared ReadOnly Property CustomProperties() As Dictionary(Of String, String)
			Get
				' Returns the shared dictionary itself. A change made through it is seen by every
				' TeamEntity.
				Return _customProperties
			End Get
		End Property

		''' <summary>The custom properties for this entity type.</summary>
		<System.Xml.Serialization.XmlIgnore()> _
		<Browsable(False)> _
		Public Overrides ReadOnly Property CustomPropertiesOfType() As Dictionary(Of String, String)
			Get
				Return TeamEntity.CustomProperties
			End Get
		End Property

		''' <summary>Hashtable with custom properties for fields for this EntityType. The outher hashtable is keyed on fieldname, the inner hashtables are 
		''' 	keyed on property name.</summary>
		Public Shared ReadOnly Property FieldsCustomProperties() As Dictionary(Of String, Dictionary(Of String, String))
			Get
				' Also the shared instance: the outer key is a field name and the inner
				' dictionaries start empty.
				Return _fieldsCustomProperties
			End Get
		End Property

		''' <summary>The custom properties for the type of this entity instance.</summary>
		<Browsable(False)> _
		<System.Xml.Serialization.XmlIgnore()> _
		Public Overrides ReadOnly Property FieldsCustomPropertiesOfType() As Dictionary(Of String, Dictionary(Of String, String))
			Get
				Return TeamEntity.FieldsCustomProperties
			End Get
		End Property

		''' <summary>The Teamid property of the Entity Team</summary>
		Public Overridable Property Teamid() As System.String
			Get
				' Position 20 in the fields object from CreateFields. Teamid, Profession and
				' Companyname sit at 20, 21 and 22. TeamFieldIndex values are also cast to Integer
				' and used against MyBase.Fields, so these hard-coded positions and that enum must
				' stay in step.
				Return CStr(GetValue(20, True))
			End Get
			Set(ByVal value As System.String)
				SetValue(20, value)
			End Set
		End Property

		''' <summary>The Profession property of the Entity Team</summary>
		Public Overridable Property Profession() As System.String
			Get
				' Position 21 must stay one past Teamid and match the Profession entry in
				' TeamFieldIndex.
				Return CStr(GetValue(21, True))
			End Get
			Set(ByVal value As System.String)
				SetValue(21, value)
			End Set
		End Property

		''' <summary>The Companyname property of the Entity Team</summary>
		Public Overridable Property Companyname() As System.String
			Get
				' Position 22 must stay one past Profession and match the Companyname entry in
				' TeamFieldIndex.
				Return CStr(GetValue(22, True))
			End Get
			Set(ByVal value As System.String)
				SetValue(22, value)
			End Set
		End Property

		''' <summary>Gets the type of the hierarchy this entity is in.</summary>
		<Browsable(False)> _
		<System.Xml.Serialization.XmlIgnore()> _
		Protected Overrides ReadOnly Property LLBLGenProIsInHierarchyOfType() As InheritanceHierarchyType
			Get
				' In a target-per-entity hierarchy, Team's own fields are mapped separately from
				' the inherited Contact fields. A fetch or save therefore spans both mappings.
				Return InheritanceHierarchyType.TargetPerEntity
			End Get
		End Property

		''' <summary>Gets whether this entity is a subtype.</summary>
		<System.Xml.Serialization.XmlIgnore()> _
		<Browsable(False)> _
		Protected Overrides ReadOnly Property LLBLGenProIsSubType() As Boolean
			Get
				' Team inherits ContactEntity, so it reports itself as a subtype. The inheritance
				' filters and subtype checks above depend on this.
				Return True
			End Get
		End Property

		''' <summary>Returns the EntityType enum value for this entity.</summary>
		<Browsable(False)> _
		<System.Xml.Serialization.XmlIgnore()> _
		Public Overrides ReadOnly Property LLBLGenProEntityTypeValue() As Integer
			Get
				' Must equal the EntityType value for this entity, the same one CreateFields
				' passes as EntityType.TeamEntity. If the two differ, type checks and factories
				' disagree about what this entity is.
				Return 91
			End Get
		End Property

		''' <summary>Holds the names of the members of this entity.</summary>
		Public NotInheritable Class MemberNames
			''' <summary>
			''' Team adds no relations, so every name here belongs to an inherited ContactEntity
			''' relation. The strings must match those property names exactly, including the
			''' trailing underscore of Marketing_.
			''' </summary>
			Public Shared ReadOnly Marketing_ As String = "Marketing_"
			Public Shared ReadOnly Buyeroffer As String = "Buyeroffer"
			Public Shared ReadOnly Calllog As String = "Calllog"
			Public Shared ReadOnly Contactlocations As String = "Contactlocations"
			Public Shared ReadOnly Contactreminder As String = "Contactreminder"
			Public Shared ReadOnly Employment As String = "Employment"
			Public Shared ReadOnly File As String = "File"
			Public Shared ReadOnly Letterrecipient As String = "Letterrecipient"
			Public Shared ReadOnly Note As String = "Note"
			Public Shared ReadOnly Repairbid As String = "Repairbid"
			Public Shared ReadOnly Residence As String = "Residence"
			Public Shared ReadOnly AreaCollectionViaContactlocations As String = "AreaCollectionViaContactlocations"
			Public Shared ReadOnly LetterscheduleCollectionViaLetterrecipient As String = "LetterscheduleCollectionViaLetterrecipient"
			Public Shared ReadOnly PropertyleadCollectionViaBuyeroffer As String = "PropertyleadCollectionViaBuyeroffer"
			Public Shared ReadOnly ReminderCollectionViaContactreminder As String = "ReminderCollectionViaContactreminder"
			Public Shared ReadOnly RepairCollectionViaRepairbid As String = "RepairCollectionViaRepairbid"

			''' <summary>
			''' The private constructor keeps MemberNames from being instantiated. Its members are
			''' used only as shared constants.
			''' </summary>
			Private Sub New()
			End Sub
		End Class

	End Class
End Namespace
