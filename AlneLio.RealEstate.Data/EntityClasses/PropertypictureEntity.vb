Imports System
Imports System.Collections
Imports System.Collections.Generic
Imports System.ComponentModel
Imports System.Data
Imports System.Runtime.Serialization
Imports System.Xml.Serialization

Imports AlneLio.RealEstate.Data.FactoryClasses
Imports AlneLio.RealEstate.Data.HelperClasses
Imports AlneLio.RealEstate.Data.RelationClasses

Imports SD.LLBLGen.Pro.ORMSupportClasses


Namespace EntityClasses
	''' <summary>Entity class which represents the entity 'Propertypicture'.<br/><br/></summary>
	<Serializable()> _
	Public Class PropertypictureEntity
		Inherits CommonEntityBase

#Region "Class Member Declarations"
		Private WithEvents _property_ As PropertyEntity

		Private Shared _customProperties As Dictionary(Of String, String)
		Private Shared _fieldsCustomProperties As Dictionary(Of String, Dictionary(Of String, String))
#End Region

		''' <summary>Static CTor for setting up custom property hashtables. Is executed before the first instance of this entity class is 
		''' constructed.</summary>
		Shared Sub New()
			' The static tables must exist before any instance reads CustomPropertiesOfType or
			' FieldsCustomPropertiesOfType.
			SetupCustomPropertyHashtables()
		End Sub 

		''' <summary>CTor</summary>
		Public Sub New()
			MyBase.New("PropertypictureEntity")

			InitClassEmpty(nothing, CreateFields())
		End Sub 

		''' <summary>CTor</summary>
		''' <param name="entityFields">Fields object to set as the fields for this entity.</param>
		Public Sub New(ByVal entityFields As IEntityFields2)
			MyBase.New("PropertypictureEntity")

			' Only this constructor calls SetName; the base constructor has already been given the
			' same name.
			SetName("PropertypictureEntity")	

			InitClassEmpty(nothing, entityFields)
		End Sub 

		''' <summary>CTor</summary>
		''' <param name="validatorToUse">The custom validator object for this PropertypictureEntity</param>
		Public Sub New(ByVal validatorToUse As IValidator)
			MyBase.New("PropertypictureEntity")

			InitClassEmpty(validatorToUse, CreateFields())
		End Sub 

		''' <summary>CTor. Used for database fetches and inheritance model fetches.</summary>
		''' <param name="propertypictureidValue">PK value for Propertypicture which data should be fetched into this Propertypicture object.</param>
		Public Sub New(ByVal propertypictureidValue As System.String)
			MyBase.New("PropertypictureEntity")

			InitClassEmpty(nothing, CreateFields())

			' InitClassEmpty has already given this entity a generated GUID key; this assignment
			' overwrites it with the key to fetch, so it must stay after that call.
			Propertypictureid = propertypictureidValue
		End Sub

		''' <summary>CTor. Used for database fetches and inheritance model fetches.</summary>
		''' <param name="propertypictureidValue">PK value for Propertypicture which data should be fetched into this Propertypicture object.</param>
		''' <param name="validatorToUse">The custom validator object for this PropertypictureEntity</param>
		Public Sub New(ByVal propertypictureidValue As System.String, ByVal validatorToUse As IValidator)
			MyBase.New("PropertypictureEntity")

			InitClassEmpty(validatorToUse, CreateFields())

			Propertypictureid = propertypictureidValue
		End Sub

		''' <summary>Protected CTor for deserialization</summary>
		''' <param name="info"></param>
		''' <param name="context"></param>
		<EditorBrowsable(EditorBrowsableState.Never)> _
		Protected Sub New(ByVal info As SerializationInfo, ByVal context As StreamingContext)
			MyBase.New(info, context)
			' This must test the same condition as GetObjectData, otherwise the reader would
			' expect a "_property_" entry that was never written, or skip one that was.
			If SerializationHelper.Optimization <> SerializationOptimization.Fast Then
				_property_ = CType(info.GetValue("_property_", GetType(PropertyEntity)), PropertyEntity)
				If Not _property_ Is Nothing Then
					' Event handlers are not serialized, so the AfterSave subscription on the
					' related listing has to be re-attached by hand after deserialization.
					AddHandler _property_.AfterSave, AddressOf OnEntityAfterSave
				End If
				MyBase.FixupDeserialization(FieldInfoProviderSingleton.GetInstance())
			End If
		End Sub

		''' <summary>Performs the desync setup when an FK field has been changed. The entity referenced based on the FK field will be dereferenced and sync info will be removed.</summary>
		''' <param name="fieldIndex">The fieldindex.</param>
		Protected Overrides Sub PerformDesyncSetupFKFieldChange(ByVal fieldIndex As Integer)
			Select Case CType(fieldIndex, PropertypictureFieldIndex)
				Case PropertypictureFieldIndex.Propertyid
					' The FK value was just changed by the caller, so the old listing is dropped
					' and signalled but the FK field is not reset, which would wipe the new value.
					DesetupSyncProperty_(True, False)
				Case Else
					MyBase.PerformDesyncSetupFKFieldChange(fieldIndex)
			End Select
		End Sub

		''' <summary>Sets the related entity property to the entity specified. If the property is a collection, it will add the entity specified to that collection.</summary>
		''' <param name="propertyName">Name of the property.</param>
		''' <param name="entity">Entity to set as an related entity</param>
		<EditorBrowsable(EditorBrowsableState.Never)> _
		Public Overrides Sub SetRelatedEntityProperty(ByVal propertyName As String, ByVal entity As IEntity2)
			Select Case propertyName
				' The name must match MemberNames.Property_; any other name is silently ignored.
				Case "Property_"
					Me.Property_ = CType(entity, PropertyEntity)
			End Select
		End Sub

		''' <summary>Checks whether the one way relations of this entity are populated.</summary>
		''' <param name="propertyName">Name of the property to check, or Nothing to check them all.</param>
		<EditorBrowsable(EditorBrowsableState.Never)> _
		Protected Overrides Function CheckOneWayRelations(ByVal propertyName As String) As Boolean
			Dim numberOfOneWayRelations As Integer = 0
			Select Case propertyName
				Case Nothing
					' No one-way relations exist here, so the counter stays 0 and the answer with
					' Nothing comes only from the base class.
					Return ((numberOfOneWayRelations > 0) Or MyBase.CheckOneWayRelations(Nothing))
				Case Else
					Return MyBase.CheckOneWayRelations(propertyName)
			End Select
		End Function

		''' <summary>Sets the internal parameter related to the fieldname passed to the instance relatedEntity.</summary>
		''' <param name="relatedEntity">Instance to set as the related entity of type entityType</param>
		''' <param name="fieldName">Name of field mapped onto the relation which resolves in the instance relatedEntity</param>
		<EditorBrowsable(EditorBrowsableState.Never)> _
		Public Overrides Sub SetRelatedEntity(ByVal relatedEntity As IEntity2, ByVal fieldName As String)
			Select Case fieldName
				' "Property_" is the only relation name handled; other names do nothing here.
				Case "Property_"
					SetupSyncProperty_(relatedEntity)
					OnRelatedEntitySet(relatedEntity, fieldName)
			End Select
		End Sub

		''' <summary>Unsets the internal parameter related to the fieldname passed to the instance relatedEntity. Reverses the actions taken by SetRelatedEntity()</summary>
		''' <param name="relatedEntity">Instance to unset as the related entity of type entityType</param>
		''' <param name="fieldName">Name of field mapped onto the relation which resolves in the instance relatedEntity</param>
		''' <param name="signalRelatedEntityManyToOne">if set to true it will notify the manytoone side, if applicable.</param>
		<EditorBrowsable(EditorBrowsableState.Never)> _
		Public Overrides Sub UnsetRelatedEntity(ByVal relatedEntity As IEntity2, ByVal fieldName As String, ByVal signalRelatedEntityManyToOne As Boolean)
			Select Case fieldName
				Case "Property_"
					' The listing started this unset, so it is not signalled back (no second round
					' trip), but the FK field is cleared.
					DesetupSyncProperty_(False, True)
					OnRelatedEntityUnset(relatedEntity, fieldName)
			End Select
		End Sub

		''' <summary>Gets a collection of related entities referenced by this entity which depend on this entity.</summary>
		Public Overrides Function GetDependingRelatedEntities() As List(Of IEntity2)
			' Nothing depends on a picture, so this list is always empty.
			Dim toReturn As New List(Of IEntity2)()
			Return toReturn
		End Function

		''' <summary>Gets a collection of related entities referenced by this entity which this entity depends on.</summary>
		Public Overrides Function GetDependentRelatedEntities() As List(Of IEntity2)
			Dim toReturn As New List(Of IEntity2)()
			' The listing is the side this picture depends on, so it is returned here and is saved
			' before the picture's FK value is written.
			If Not _property_ Is Nothing Then
				toReturn.Add(_property_)
			End If
			Return toReturn
		End Function

		''' <summary>Gets a list of all entity collections stored as member variables in this entity.</summary>
		Public Overrides Function GetMemberEntityCollections() As List(Of IEntityCollection2)
			' No collections are kept as members, so this list is always empty.
			Dim toReturn As New List(Of IEntityCollection2)()
			Return toReturn
		End Function

		''' <summary>ISerializable member. Does custom serialization so event handlers do not get serialized.</summary>
		''' <param name="info"></param>
		''' <param name="context"></param>
		Public Overrides Sub GetObjectData(ByVal info As SerializationInfo, ByVal context As StreamingContext)
			If SerializationHelper.Optimization <> SerializationOptimization.Fast Then
				Dim relatedEntityToSerialize As IEntity2 = Nothing
				' A picture marked for deletion is serialized without its listing, so the copy on
				' the other side comes back with Property_ as Nothing.
				If Not Me.MarkedForDeletion Then
					relatedEntityToSerialize = _property_
				End If
				info.AddValue("_property_", relatedEntityToSerialize)
			End If
			MyBase.GetObjectData(info, context)
		End Sub

		''' <summary>Returns true if the original value for the field with the fieldIndex passed in, read from the persistent storage was NULL, False otherwise.</summary>
		''' <param name="fieldIndex">The fieldindex.</param>
		Public Function TestOriginalFieldValueForNull(ByVal fieldIndex As PropertypictureFieldIndex) As Boolean
			' This reads the IsNull flag of the stored field, so it reflects the value as loaded,
			' not later edits.
			Return MyBase.Fields(CInt(fieldIndex)).IsNull
		End Function

		''' <summary>Returns true if the current value for the field with the fieldIndex passed in represents null/not defined, False otherwise.</summary>
		''' <param name="fieldIndex">The fieldindex.</param>
		Public Function TestCurrentFieldValueForNull(ByVal fieldIndex As PropertypictureFieldIndex) As Boolean
			Return MyBase.CheckIfCurrentFieldValueIsNull(CInt(fieldIndex))
		End Function

		''' <summary>Gets a list of all the EntityRelation objects the type of this instance has.</summary>
		Public Overrides Function GetAllRelations() As List(Of IEntityRelation)
			Return New PropertypictureRelations().GetAllRelations()
		End Function

		''' <summary>Creates a new IRelationPredicateBucket object which contains the predicate expression and relation collection to fetch the related entity of type 'Property' to this entity.</summary>
		Public Overridable Function GetRelationInfoProperty_() As IRelationPredicateBucket
			Dim bucket As IRelationPredicateBucket = New RelationPredicateBucket()
			' The filter uses the current Propertyid, so a changed but unsaved FK already points
			' at the new listing.
			bucket.PredicateExpression.Add(New FieldCompareValuePredicate(PropertyFields.Propertyid, Nothing, ComparisonOperator.Equal, Me.Propertyid))
			Return bucket
		End Function

		''' <summary>Creates entity fields object for this entity.</summary>
		Protected Overridable Function CreateFields() As IEntityFields2
			Return EntityFieldsFactory.CreateEntityFieldsObject(EntityType.PropertypictureEntity)
		End Function

		''' <summary>Creates a new instance of the factory related to this entity</summary>
		Protected Overrides Function CreateEntityFactory() As IEntityFactory2
			Return EntityFactoryCache2.GetEntityFactory(GetType(PropertypictureEntityFactory))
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
		Protected Overrides Function HasPopulatedMemberEntityCollections() As Boolean
			Return MyBase.HasPopulatedMemberEntityCollections()
		End Function

		''' <summary>Creates the member entity collections queue.</summary>
		''' <param name="collectionsQueue">The collections queue.</param>
		''' <param name="requiredQueue">The required queue.</param>
		Protected Overrides Sub CreateMemberEntityCollectionsQueue(ByVal collectionsQueue As Queue(Of IEntityCollection2), ByVal requiredQueue As Queue(Of Boolean))
			MyBase.CreateMemberEntityCollectionsQueue(collectionsQueue, requiredQueue)
		End Sub

		''' <summary>Creates the ITypeDefaultValue instance used to provide default values for value types which aren't of type nullable(of T)</summary>
		Protected Overrides Function CreateTypeDefaultValueProvider() As ITypeDefaultValue
			' This provider is what turns null value-type fields such as the two timestamps into a
			' default value on read.
			Return New TypeDefaultValue()
		End Function

		''' <summary>Gets all related data objects, stored by name. The name is the field name mapped onto the relation for that particular data element.</summary>
		Public Overrides Function GetRelatedData() As Dictionary(Of String, Object)
			Dim toReturn As New Dictionary(Of String, Object)()
			' The key is always added, even when no listing is set, so callers find "Property_"
			' with a value of Nothing.
			toReturn.Add("Property_", _property_)
			Return toReturn
		End Function

		''' <summary>Adds the internals to the active context.</summary>
		Protected Overrides Sub AddInternalsToContext()
			If Not _property_ Is Nothing Then
				' The listing joins the same context as this picture, so fetching it again yields
				' the same instance.
				_property_.ActiveContext = MyBase.ActiveContext
			End If
		End Sub

		''' <summary>Initializes the class members</summary>
		Protected Overridable Sub InitClassMembers()
			_property_ = Nothing
			PerformDependencyInjection()
			OnInitClassMembersComplete()
		End Sub

#Region "Custom Property Hashtable Setup"
		''' <summary>Initializes both hashtables</summary>
		Private Shared Sub SetupCustomPropertyHashtables()
			_customProperties = new Dictionary(Of String, String)()
			_fieldsCustomProperties = new Dictionary(Of String, Dictionary(Of String, String))()
			Dim fieldHashtable As Dictionary(Of String, String) = Nothing
			' Each field gets its own empty dictionary. The keys must match the field names
			' exactly, because lookups go by name.
			fieldHashtable = New Dictionary(Of String, String)()
			_fieldsCustomProperties.Add("Propertypictureid", fieldHashtable)
			fieldHashtable = New Dictionary(Of String, String)()
			_fieldsCustomProperties.Add("Propertyid", fieldHashtable)
			fieldHashtable = New Dictionary(Of String, String)()
			_fieldsCustomProperties.Add("Picture", fieldHashtable)
			fieldHashtable = New Dictionary(Of String, String)()
			_fieldsCustomProperties.Add("Createtimestamp", fieldHashtable)
			fieldHashtable = New Dictionary(Of String, String)()
			_fieldsCustomProperties.Add("Updatetimestamp", fieldHashtable)
			fieldHashtable = New Dictionary(Of String, String)()
			_fieldsCustomProperties.Add("Createuser", fieldHashtable)
			fieldHashtable = New Dictionary(Of String, String)()
			_fieldsCustomProperties.Add("Updateuser", fieldHashtable)
		End Sub
#End Region

		''' <summary>Removes the sync logic for member _property_</summary>
		''' <param name="signalRelatedEntity">If set to true, it will call the related entity's UnsetRelatedEntity method</param>
		''' <param name="resetFKFields">if set to true it will also reset the FK fields pointing to the related entity</param>
		Private Sub DesetupSyncProperty_(ByVal signalRelatedEntity As Boolean, ByVal resetFKFields As Boolean)
			MyBase.PerformDesetupSyncRelatedEntity(_property_, New PropertyChangedEventHandler(AddressOf OnProperty_PropertyChanged), "Property_", PropertypictureEntity.Relations.PropertyEntityUsingPropertyid, True, signalRelatedEntity, "Propertypicture", resetFKFields, New Integer() { CInt(PropertypictureFieldIndex.Propertyid) })
			' The member is cleared after the base call because that call still needs the old
			' reference to detach its handler and remove sync info.
			_property_ = Nothing
		End Sub

		''' <summary>setups the sync logic for member _property_</summary>
		''' <param name="relatedEntity">Instance to set as the related entity of type entityType</param>
		Private Sub SetupSyncProperty_(ByVal relatedEntity As IEntity2)
			' The previous listing is unlinked first, with its side signalled and the FK fields
			' reset, so a picture is never synced to two listings at once.
			If Not _property_ Is relatedEntity Then
				DesetupSyncProperty_(True, True)
				_property_ = CType(relatedEntity, PropertyEntity)
				MyBase.PerformSetupSyncRelatedEntity(_property_, New PropertyChangedEventHandler(AddressOf OnProperty_PropertyChanged), "Property_", PropertypictureEntity.Relations.PropertyEntityUsingPropertyid, True, New String() { })
			End If
		End Sub

		''' <summary>Handles property change events of properties in a related entity.</summary>
		''' <param name="sender"></param>
		''' <param name="e"></param>
		Private Sub OnProperty_PropertyChanged(ByVal sender As Object, ByVal e As PropertyChangedEventArgs)
			Select Case e.PropertyName
				' No property of the listing is watched yet, so changes on it trigger nothing
				' here.
				Case Else
			End Select
		End Sub

		''' <summary>Initializes the class with empty data, as if it is a new Entity.</summary>
		''' <param name="validatorToUse">The validator object for this PropertypictureEntity</param>
		''' <param name="entityFields">Fields of this entity</param>
		Protected Overridable Sub InitClassEmpty(ByVal validatorToUse As IValidator, ByVal entityFields As IEntityFields2)
			OnInitializing()
			MyBase.Fields = entityFields
			MyBase.IsNew = True
			MyBase.Validator = validatorToUse
			' Class members are reset before the key and timestamp are set, so the relation starts
			' out empty for both new and fetched fields.
			InitClassMembers()
			If Fields.State = SD.LLBLGen.Pro.ORMSupportClasses.EntityState.New Then
				' Only fields still in the New state get a fresh GUID key and the creation time,
				' so a fields object passed in from a fetch keeps its stored key and timestamp.
				' The key is a GUID string, so two new pictures never collide before saving.
				Me.Propertypictureid = Guid.NewGuid().ToString()
				Me.Createtimestamp = DateTime.Now
			End If
			OnInitialized()
		End Sub

#Region "Class Property Declarations"
		''' <summary>The relations object holding all relations of this entity with other entity classes.</summary>
		Public Shared ReadOnly Property Relations() As PropertypictureRelations
			Get
				' A new relations object is built on every call, so cache it where it is used in a
				' loop.
				Return New PropertypictureRelations()
			End Get
		End Property

		''' <summary>The custom properties for this entity type.</summary>
		Public Shared ReadOnly Property CustomProperties() As Dictionary(Of String, String)
			Get
				Return _customProperties
			End Get
		End Property

		''' <summary>returns a new IPrefetchPathElement2 object which contains the information to prefetch the Property_ property of this PropertypictureEntity</summary>
		Public Shared ReadOnly Property PrefetchPathProperty_() as IPrefetchPathElement2
			Get
				Return New PrefetchPathElement2(New EntityCollection(EntityFactoryCache2.GetEntityFactory(GetType(PropertyEntityFactory))), PropertypictureEntity.Relations.PropertyEntityUsingPropertyid, CInt(AlneLio.RealEstate.Data.EntityType.PropertypictureEntity), CInt(AlneLio.RealEstate.Data.EntityType.PropertyEntity), 0, Nothing, Nothing, Nothing, Nothing, "Property_", RelationType.ManyToOne)
			End Get
		End Property

		''' <summary>The custom properties for this entity type.</summary>
		<System.ComponentModel.Browsable(false), XmlIgnore()> _
		Public Overrides ReadOnly Property CustomPropertiesOfType As Dictionary(Of String, String)
			Get
				Return PropertypictureEntity.CustomProperties
			End Get
		End Property

		''' <summary>The custom properties for the fields of this entity type.</summary>
		Public Shared ReadOnly Property FieldsCustomProperties() As Dictionary(Of String, Dictionary(Of String, String))
			Get
				Return _fieldsCustomProperties
			End Get
		End Property

		''' <summary>The custom properties for the fields of the type of this entity instance.</summary>
		<System.ComponentModel.Browsable(false), XmlIgnore()> _
		Public Overrides ReadOnly Property FieldsCustomPropertiesOfType As Dictionary(Of String, Dictionary(Of String, String))
			Get
				Return PropertypictureEntity.FieldsCustomProperties
			End Get
		End Property

		''' <summary>The Propertypictureid property of the Entity Propertypicture<br/><br/></summary>
		Public Overridable Property Propertypictureid As System.String
			Get
				Return CType(GetValue(PropertypictureFieldIndex.Propertypictureid, True), System.String)
			End Get
			Set
				SetValue(PropertypictureFieldIndex.Propertypictureid, Value)
			End Set
		End Property
		''' <summary>The Propertyid property of the Entity Propertypicture<br/><br/></summary>
		Public Overridable Property Propertyid As System.String
			Get
				Return CType(GetValue(PropertypictureFieldIndex.Propertyid, True), System.String)
			End Get
			Set
				SetValue(PropertypictureFieldIndex.Propertyid, Value)
			End Set
		End Property
		''' <summary>The Picture property of the Entity Propertypicture<br/><br/></summary>
		Public Overridable Property Picture As System.Byte()
			Get
				Return CType(GetValue(PropertypictureFieldIndex.Picture, True), System.Byte())
			End Get
			Set
				SetValue(PropertypictureFieldIndex.Picture, Value)
			End Set
		End Property
		''' <summary>The Createtimestamp property of the Entity Propertypicture<br/><br/></summary>
		Public Overridable Property Createtimestamp As System.DateTime
			Get
				' Createtimestamp and Updatetimestamp are value types, so a null column comes back
				' as the default from CreateTypeDefaultValueProvider instead of Nothing. Use
				' TestCurrentFieldValueForNull to tell null from a real value.
				Return CType(GetValue(PropertypictureFieldIndex.Createtimestamp, True), System.DateTime)
			End Get
			Set
				SetValue(PropertypictureFieldIndex.Createtimestamp, Value)
			End Set
		End Property
		''' <summary>The Updatetimestamp property of the Entity Propertypicture<br/><br/></summary>
		Public Overridable Property Updatetimestamp As System.DateTime
			Get
				Return CType(GetValue(PropertypictureFieldIndex.Updatetimestamp, True), System.DateTime)
			End Get
			Set
				SetValue(PropertypictureFieldIndex.Updatetimestamp, Value)
			End Set
		End Property
		''' <summary>The Createuser property of the Entity Propertypicture<br/><br/></summary>
		Public Overridable Property Createuser As System.String
			Get
				Return CType(GetValue(PropertypictureFieldIndex.Createuser, True), System.String)
			End Get
			Set
				SetValue(PropertypictureFieldIndex.Createuser, Value)
			End Set
		End Property
		''' <summary>The Updateuser property of the Entity Propertypicture<br/><br/></summary>
		Public Overridable Property Updateuser As System.String
			Get
				Return CType(GetValue(PropertypictureFieldIndex.Updateuser, True), System.String)
			End Get
			Set
				SetValue(PropertypictureFieldIndex.Updateuser, Value)
			End Set
		End Property

		''' <summary>Gets the related entity of type 'PropertyEntity' which is related to this entity (as target) through the 1:n relation Property_Propertypicture</summary>
		<Browsable(False)>  _
		Public Overridable Property Property_() As PropertyEntity
			Get
				Return _property_
			End Get
			Set
				' While deserializing, the listing is wired up directly because the other side of
				' the relation is being rebuilt too. Outside deserialization the call goes through
				' the listing's own Set/UnsetRelatedEntity, which calls back into SetRelatedEntity
				' or UnsetRelatedEntity here, so both ends stay in step.
				If Me.IsDeserializing Then
					SetupSyncProperty_(value)
				Else
					If value Is Nothing Then
						If Not _property_ Is Nothing Then
							' Clearing with Nothing only has an effect when a listing is linked;
							' the listing then calls UnsetRelatedEntity here.
							_property_.UnsetRelatedEntity(Me, "Propertypicture")
						End If
					Else
						value.SetRelatedEntity(Me, "Propertypicture")
					End If
				End If
			End Set
		End Property

		''' <summary>Specifies whether this entity is embedded in an hierarchy of inheritance or not.</summary>
		<System.Xml.Serialization.XmlIgnore, System.ComponentModel.Browsable(False)>  _
		Protected Overrides ReadOnly Property LLBLGenProIsInHierarchyOfType() As SD.LLBLGen.Pro.ORMSupportClasses.InheritanceHierarchyType
			Get
				Return InheritanceHierarchyType.None
			End Get
		End Property

		''' <summary>Specifies whether this entity represents a subtype in an hierarchy of inheritance or is a subtype itself.</summary>
		<System.Xml.Serialization.XmlIgnore, System.ComponentModel.Browsable(False)>  _
		Protected Overrides ReadOnly Property LLBLGenProIsSubType() as Boolean
			Get
				return False
			End Get
		End Property

		''' <summary>Returns the Value of the LLBLGenProEntityName enum value which matches this entity's name.</summary>
		<Browsable(False), XmlIgnore()> _
		Public Overrides ReadOnly Property LLBLGenProEntityTypeValue() As Integer
			Get
				Return 62
			End Get
		End Property
#End Region

#Region "Included code"
		''' <summary>Names of the related member properties of this entity.</summary>
		Public NotInheritable Class MemberNames
			''' <summary>
			''' This is the same string as in the Select Case branches and GetRelatedData; renaming
			''' one without the others breaks relation lookups.
			''' </summary>
			Public Shared ReadOnly Property_ As String = "Property_"

			Private Sub New()
			End Sub
		End Class
#End Region

	End Class
End Namespace
