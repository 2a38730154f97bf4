Imports System
Imports System.Collections
Imports System.Collections.Generic
Imports System.Collections.ObjectModel
Imports System.ComponentModel
Imports System.Linq
Imports System.Runtime.Serialization
Imports System.Xml.Serialization
Imports SD.LLBLGen.Pro.ORMSupportClasses
Imports AlneLio.RealEstate.Data.FactoryClasses
Imports AlneLio.RealEstate.Data.HelperClasses
Imports AlneLio.RealEstate.Data.RelationClasses


Namespace EntityClasses
	''' <summary>Entity class which represents the entity 'Report'.<br/><br/></summary>
	<Serializable()> _
	Public Class ReportEntity
		Inherits CommonEntityBase
	
#Region "Class Member Declarations"
		Private Shared _customProperties As Dictionary(Of String, String)
		Private Shared _fieldsCustomProperties As Dictionary(Of String, Dictionary(Of String, String))


#End Region

		#Region "Class Constants"
		#End Region

		''' <summary> Static CTor for setting up custom property hashtables.</summary>
		Shared Sub New()
			' Runs once before any member of the type is used, so CustomProperties and
			' FieldsCustomProperties are never Nothing when read.
			SetupCustomPropertyHashtables()
		End Sub
		
		''' <summary> Public Constructor, using inheritance hierarchy information set to create an empty object. <br/><br/></summary>
		Public Sub New()
			MyBase.New("ReportEntity")
			InitClassEmpty(Nothing, Me.CreateFields())
		End Sub
		
		''' <summary> Public Constructor, using inheritance hierarchy information set to create an empty object, using the specified entity fields object. </summary>
		Public Sub New(ByVal fields As IEntityFields2)
			MyBase.New("ReportEntity")
			SetName("ReportEntity")
			InitClassEmpty(Nothing, fields)
		End Sub
		
		''' <summary> Public Constructor, using inheritance hierarchy information set to create an empty object, using the specified validator object. </summary>
		Public Sub New(ByVal validator As IValidator)
			MyBase.New("ReportEntity")
			InitClassEmpty(validator, Me.CreateFields())
		End Sub
		
		''' <summary> Public Constructor, using inheritance hierarchy information set to create a single entity in the hierarchy and to fetch it using a primary key predicate </summary>
		Public Sub New(ByVal reportid As System.String)
			MyBase.New("ReportEntity")
			InitClassEmpty(Nothing, Me.CreateFields())
			' Runs after InitClassEmpty, so the given id replaces the GUID generated there. IsNew
			' is still True at this point.
			Me.Reportid = reportid
		End Sub
		
		''' <summary> Public Constructor, using inheritance hierarchy information set to create a single entity in the hierarchy and to fetch it using a primary key predicate. Uses a custom IValidator instance for object validation </summary>
		Public Sub New(ByVal reportid As System.String, ByVal validator As IValidator)
			MyBase.New("ReportEntity")
			InitClassEmpty(validator, Me.CreateFields())
			' The same ordering as the single-argument overload applies: the passed id overwrites
			' the generated GUID.
			Me.Reportid = reportid
		End Sub
		
		''' <summary> Required for Dataset (de)serialization. Private. </summary>
		<System.ComponentModel.EditorBrowsable(System.ComponentModel.EditorBrowsableState.Never)> _
		Protected Sub New(ByVal info As System.Runtime.Serialization.SerializationInfo, ByVal context As System.Runtime.Serialization.StreamingContext)
			MyBase.New(info, context)
		' In Fast mode the base constructor handles restoration, and field info fixup is skipped.
		If SerializationHelper.Optimization <> SerializationOptimization.Fast Then
				FixupDeserialization(FieldInfoProviderSingleton.GetInstance())
		End If
		End Sub
		
		Protected Overrides Sub PerformDesyncSetupFKFieldChange(ByVal fieldIndex As Integer)
			Dim fieldIndexEnumValue As ReportFieldIndex = CType(fieldIndex, ReportFieldIndex)

			' The entity has no foreign-key fields, so only the base handling applies.
			MyBase.PerformDesyncSetupFKFieldChange(fieldIndex)
		End Sub
					
		#Region "Custom Entity code"
		#End Region


		''' <summary> Will set the related entity property in turn if necessary</summary>
		<System.ComponentModel.EditorBrowsable(System.ComponentModel.EditorBrowsableState.Never)> _
		Public Overrides Sub SetRelatedEntityProperty(ByVal propertyName As String, ByVal entity As IEntity2)

			' No related-entity properties exist, so every name falls through without effect.
			Select Case propertyName
			End Select
		End Sub

		''' <summary> Checks for one-way relationships and if set, will determine whether to reset them on set of this entity </summary>
		<System.ComponentModel.EditorBrowsable(System.ComponentModel.EditorBrowsableState.Never)> _
		Protected Overrides Function CheckOneWayRelations(ByVal propertyName As String) As Boolean
			Dim numberOfOneWayRelations As Integer = 0
			Select Case propertyName
				Case Nothing
				Case Else
					' Any name other than Nothing returns the base result at once. Only Nothing
					' reaches the final Return.
					Return MyBase.CheckOneWayRelations(propertyName)
			End Select
				
			
			' numberOfOneWayRelations is never incremented, so the result equals the base check for
			' Nothing.
			Return numberOfOneWayRelations > 0 Or MyBase.CheckOneWayRelations(Nothing)
		End Function
			
		#Region "Related entity manipulation methods"

		<System.ComponentModel.EditorBrowsable(System.ComponentModel.EditorBrowsableState.Never)> _
		Public Overrides Sub SetRelatedEntity(ByVal relatedEntity As IEntity2, ByVal fieldName As String)
			' No relations are mapped, so any field name is ignored.
			Select Case fieldName
			End Select
		End Sub
			

		<System.ComponentModel.EditorBrowsable(System.ComponentModel.EditorBrowsableState.Never)> _
		Public Overrides Sub UnsetRelatedEntity(ByVal relatedEntity As IEntity2, ByVal fieldName As String, ByVal signalRelatedEntityManyToOne As Boolean)
			' As with SetRelatedEntity, no field name matches and nothing is unset.
			Select Case fieldName
			End Select
		End Sub


		''' <summary>Gets a list of all directly related entities to this entity which are depending on this entity to be saved, directly or indirectly.</summary>
		''' <returns>A list of all directly related entities to this entity which are depending on this entity to be saved</returns>
		Public Overrides Function GetDependingRelatedEntities() As List(Of IEntity2)
			' No related entities exist, so save ordering never waits on anything from this
			' entity.
			Dim toReturn As New List(Of IEntity2)()
			
			Return toReturn
		End Function

		
		''' <summary>Gets a list of all directly related entities to this entity which this entity is depending on, directly or indirectly.</summary>
		''' <returns>A list of all directly related entities to this entity which this entity is depending on</returns>
		Public Overrides Function GetDependentRelatedEntities() As List(Of IEntity2)
			' Always empty, because nothing this entity depends on must be saved first.
			Dim toReturn As New List(Of IEntity2)()
			

			Return toReturn
		End Function
		
		''' <summary> Gets a list of all entity collections stored as member variables in this entity.</summary>
		''' <returns>A list of all entity collections stored as member variables in this entity.</returns>
		Public Overrides Function GetMemberEntityCollections() As List(Of IEntityCollection2)
			' No member collections exist, so the list is always empty.
			Dim toReturn As New List(Of IEntityCollection2)()

			Return toReturn
		End Function

		#End Region

		''' <summary> Gets the inheritance info for this entity, if applicable (it's then overriden) or Nothing if not.</summary>
		<System.ComponentModel.EditorBrowsable(System.ComponentModel.EditorBrowsableState.Never)> _
		Public Overrides Function GetInheritanceInfo() As IInheritanceInfo
			Return InheritanceInfoProviderSingleton.GetInstance().GetInheritanceInfo("ReportEntity", False)
		End Function

		''' <summary> Gets a predicate expression which filters on this entity</summary>
		Public Shared Function GetEntityTypeFilter() As IPredicateExpression
			' Restricts a fetch to rows that belong to ReportEntity within its hierarchy.
			Return InheritanceInfoProviderSingleton.GetInstance().GetEntityTypeFilter("ReportEntity", False)
		End Function

		''' <summary> Gets a predicate expression which filters on this entity, optionally negated</summary>
		Public Shared Function GetEntityTypeFilter(ByVal negate As Boolean) As IPredicateExpression
			' With negate set to True, the filter selects the rows that are not ReportEntity.
			Return InheritanceInfoProviderSingleton.GetInstance().GetEntityTypeFilter("ReportEntity", negate)
		End Function

		''' <summary> ISerializable member. Does custom serialization so event handlers do not get serialized.</summary>
		Public Overrides Sub GetObjectData(ByVal info As System.Runtime.Serialization.SerializationInfo, ByVal context As System.Runtime.Serialization.StreamingContext)
			' No related entities or collections exist, so this block adds nothing. The base call
			' alone serializes the fields.
			If SerializationHelper.Optimization <> SerializationOptimization.Fast Then
				Dim relatedEntityValue As IEntity2
				Dim relatedCollectionValue As IEntityCollection2 = Nothing
				relatedEntityValue = Nothing
			End If
			MyBase.GetObjectData(info, context)
		End Sub

		''' <summary> Returns True if the original value for the field with the fieldIndex passed in, read from the persistent storage was NULL, False otherwise.</summary>
		Public Function TestOriginalFieldValueForNull(ByVal fieldIndex As ReportFieldIndex) As Boolean
			' Reads the field's IsNull flag, which reflects the value as read from storage. Later
			' sets do not change it, unlike the current-value test below.
			Return Me.Fields(CInt(fieldIndex)).IsNull
		End Function

		''' <summary> Returns True if the current value for the field with the fieldIndex passed in represents null/not defined, False otherwise.</summary>
		Public Function TestCurrentFieldValueForNull(ByVal fieldIndex As ReportFieldIndex) As Boolean
			Return MyBase.CheckIfCurrentFieldValueIsNull(CInt(fieldIndex))
		End Function
	
		''' <summary> Gets all related data objects, stored under the name of the member holding the related entity or entity collection</summary>
		''' <returns>A Dictionary(Of string, object) with per name of member holding the related data the collection or entity object. If a property has no value set, the entry is still made with a value of Nothing.</returns>
		''' <remarks>Use this method to prefetch data from the database with a deep path</remarks>
		Public Overrides Function GetRelatedData() As Dictionary(Of String, Object)
			' No related members exist, so the dictionary is always empty.
			Dim toReturn As new Dictionary(Of String, Object)
		
			Return toReturn
		End Function

		''' <summary> Adds the internal objects to context.</summary>
		Protected Overrides Sub AddInternalsToContext()

		End Sub
		
		''' <summary> Initializes the class members</summary>
		Protected Overridable Sub InitClassMembers()
		
			' Injection runs before the completion hook, so the hook sees injected members.
			PerformDependencyInjection()
			
			' Called from InitClassEmpty before the Descriminator, id and timestamp defaults are
			' set, so the hook sees them unset.
			OnInitClassMembersComplete()
		End Sub
		
		''' <summary> Method which initializes the hashtables for the custom properties and field custom properties. </summary>
		Private Shared Sub SetupCustomPropertyHashtables()
			' Both dictionaries are Shared and handed out directly by the properties below. A
			' change made through them affects every ReportEntity.
			_customProperties = new Dictionary(Of String, String)()
			_fieldsCustomProperties = New Dictionary(Of String, Dictionary(Of String, String))()
			Dim fieldHashtable As Dictionary(Of String, String) = Nothing

			fieldHashtable = new Dictionary(Of String, String)()
			' Keys must match the property names. Add throws on a duplicate key, and inside the
			' static constructor that makes the whole type unusable. A new mapped field needs its
			' own entry here.
			_fieldsCustomProperties.Add("Reportid", fieldHashtable)
			fieldHashtable = new Dictionary(Of String, String)()
			_fieldsCustomProperties.Add("Name", fieldHashtable)
			fieldHashtable = new Dictionary(Of String, String)()
			_fieldsCustomProperties.Add("Description", fieldHashtable)
			fieldHashtable = new Dictionary(Of String, String)()
			_fieldsCustomProperties.Add("Reporttype", fieldHashtable)
			fieldHashtable = new Dictionary(Of String, String)()
			_fieldsCustomProperties.Add("Createtimestamp", fieldHashtable)
			fieldHashtable = new Dictionary(Of String, String)()
			_fieldsCustomProperties.Add("Updatetimestamp", fieldHashtable)
			fieldHashtable = new Dictionary(Of String, String)()
			_fieldsCustomProperties.Add("Createuser", fieldHashtable)
			fieldHashtable = new Dictionary(Of String, String)()
			_fieldsCustomProperties.Add("Updateuser", fieldHashtable)
			fieldHashtable = new Dictionary(Of String, String)()
			_fieldsCustomProperties.Add("Descriminator", fieldHashtable)
		End Sub
		
		''' <summary> Initializes the class with empty data, as if it is a new Entity.</summary>
		''' <param name="validator">The validator object for this ReportEntity</param>
		''' <param name="fields">Fields of this entity</param>
		Protected Overridable Sub InitClassEmpty(ByVal validator As IValidator, ByVal fields As IEntityFields2)
			' OnInitializing fires before Fields is assigned, so the hook cannot read field
			' values.
			OnInitializing()
			' Fields must be in place before InitClassMembers and before the field writes below,
			' which index into Me.Fields.
			Me.Fields = fields
			' Set for every constructor path, including the one that takes a fields object.
			Me.IsNew=True
			Me.Validator = validator
InitClassMembers()
' fields is read here without a Nothing check, so the constructor taking IEntityFields2 fails if
' it is passed Nothing.
If fields.State = SD.LLBLGen.Pro.ORMSupportClasses.EntityState.New
				' Runs only for fields in the New state, so fields from an existing row keep their
				' stored value. The write goes straight to the field instead of through SetValue,
				' giving every new record the one-character value "0" that fits the Char(1)
				' column.
				Me.Fields(CInt(ReportFieldIndex.Descriminator)).ForcedCurrentValueWrite("0")
			End If
			' Me.Fields was assigned from fields above, so this tests the same State as the
			' previous check.
			If Me.Fields.State = SD.LLBLGen.Pro.ORMSupportClasses.EntityState.New

				' A GUID string is 32 hex digits plus 4 hyphens, which is 36 characters and
				' exactly fills the VarChar(36) ReportID column.
				Me.Reportid = System.Guid.NewGuid().ToString()


				' Local time, not UTC. The column is not nullable, so each new entity gets a value
				' here rather than relying on the caller.
				Me.Createtimestamp = DateTime.Now

			End If


			OnInitialized()

		End Sub




		#Region "Custom Entity Properties"
		''' <summary> Gets the ReportRelations object for this entity which can be used to traverse relations from this entity.</summary>
		Public Shared ReadOnly Property Relations() As ReportRelations
			Get
				' A new ReportRelations is built on each access; nothing is cached.
				Return New ReportRelations()
			End Get
		End Property


		''' <summary> Gets a hashtable containing datafield name - string pairs, where the string can be used as a property when databinding the field.</summary>
		Public Shared ReadOnly Property CustomProperties() As Dictionary(Of String, String)
			Get
				Return _customProperties
			End Get
		End Property
		
		''' <summary> Gets a hashtable containing datafield name - string pairs, where the string can be used as a property when databinding the field.</summary>
		<Browsable(False), XmlIgnore> _
		Public Overrides ReadOnly Property CustomPropertiesOfType() As Dictionary(Of String, String)
			Get
				Return ReportEntity.CustomProperties
			End Get
		End Property

		''' <summary> Gets a hashtable containing fieldname - (hashtable with property string - value pairs) pairs </summary>
		Public Shared ReadOnly Property FieldsCustomProperties() As Dictionary(Of String, Dictionary(Of String, String))
			Get
				Return _fieldsCustomProperties
			End Get
		End Property
		
		<Browsable(False), XmlIgnore> _
		Public Overrides ReadOnly Property FieldsCustomPropertiesOfType() As Dictionary(Of String, Dictionary(Of String, String))
			Get
				Return ReportEntity.FieldsCustomProperties
			End Get
		End Property
		''' <summary> The Reportid property of the Entity Report<br/><br/></summary>
		''' <remarks>Mapped on database field Report.ReportID<br/>
 		''' Table field type characteristics (type, precision, scale, length): VarChar, 0,0,36<br/>
 		''' Table field behavior characteristics (is nullable, is PK, is identity): false, true, false<br/>
 		''' </remarks>
		Public Overridable Property Reportid() As System.String
			Get
				' Read by the getter as a 36-character string that serves as the primary key.
				Return CType(GetValue((ReportFieldIndex.Reportid), True), System.String)
			End Get
			Set(value As System.String)
				SetValue((ReportFieldIndex.Reportid), value)
			End Set
		End Property
		''' <summary> The Name property of the Entity Report<br/><br/></summary>
		''' <remarks>Mapped on database field Report.Name<br/>
 		''' Table field type characteristics (type, precision, scale, length): VarChar, 0,0,100<br/>
 		''' Table field behavior characteristics (is nullable, is PK, is identity): false, false, false<br/>
 		''' </remarks>
		Public Overridable Property Name() As System.String
			Get
				Return CType(GetValue((ReportFieldIndex.Name), True), System.String)
			End Get
			Set(value As System.String)
				SetValue((ReportFieldIndex.Name), value)
			End Set
		End Property
		''' <summary> The Description property of the Entity Report<br/><br/></summary>
		''' <remarks>Mapped on database field Report.Description<br/>
 		''' Table field type characteristics (type, precision, scale, length): VarChar, 0,0,255<br/>
 		''' Table field behavior characteristics (is nullable, is PK, is identity): false, false, false<br/>
 		''' </remarks>
		Public Overridable Property Description() As System.String
			Get
				Return CType(GetValue((ReportFieldIndex.Description), True), System.String)
			End Get
			Set(value As System.String)
				SetValue((ReportFieldIndex.Description), value)
			End Set
		End Property
		''' <summary> The Reporttype property of the Entity Report<br/><br/></summary>
		''' <remarks>Mapped on database field Report.ReportType<br/>
 		''' Table field type characteristics (type, precision, scale, length): VarChar, 0,0,100<br/>
 		''' Table field behavior characteristics (is nullable, is PK, is identity): false, false, false<br/>
 		''' </remarks>
		Public Overridable Property Reporttype() As System.String
			Get
				Return CType(GetValue((ReportFieldIndex.Reporttype), True), System.String)
			End Get
			Set(value As System.String)
				SetValue((ReportFieldIndex.Reporttype), value)
			End Set
		End Property
		''' <summary> The Createtimestamp property of the Entity Report<br/><br/></summary>
		''' <remarks>Mapped on database field Report.CreateTimestamp<br/>
 		''' Table field type characteristics (type, precision, scale, length): DateAsDateTime, 0,0,0<br/>
 		''' Table field behavior characteristics (is nullable, is PK, is identity): false, false, false<br/>
 		''' </remarks>
		Public Overridable Property Createtimestamp() As System.DateTime
			Get
				Return CType(GetValue((ReportFieldIndex.Createtimestamp), True), System.DateTime)
			End Get
			Set(value As System.DateTime)
				SetValue((ReportFieldIndex.Createtimestamp), value)
			End Set
		End Property
		''' <summary> The Updatetimestamp property of the Entity Report<br/><br/></summary>
		''' <remarks>Mapped on database field Report.UpdateTimestamp<br/>
 		''' Table field type characteristics (type, precision, scale, length): DateAsDateTime, 0,0,0<br/>
 		''' Table field behavior characteristics (is nullable, is PK, is identity): true, false, false<br/>
 		''' </remarks>
		Public Overridable Property Updatetimestamp() As System.DateTime
			Get
				' The column is nullable but the property is a DateTime, so NULL comes back as a
				' type default and never as Nothing. Use TestCurrentFieldValueForNull to tell an
				' unset value from a real one.
				Return CType(GetValue((ReportFieldIndex.Updatetimestamp), True), System.DateTime)
			End Get
			Set(value As System.DateTime)
				SetValue((ReportFieldIndex.Updatetimestamp), value)
			End Set
		End Property
		''' <summary> The Createuser property of the Entity Report<br/><br/></summary>
		''' <remarks>Mapped on database field Report.CreateUser<br/>
 		''' Table field type characteristics (type, precision, scale, length): VarChar, 0,0,36<br/>
 		''' Table field behavior characteristics (is nullable, is PK, is identity): false, false, false<br/>
 		''' </remarks>
		Public Overridable Property Createuser() As System.String
			Get
				Return CType(GetValue((ReportFieldIndex.Createuser), True), System.String)
			End Get
			Set(value As System.String)
				SetValue((ReportFieldIndex.Createuser), value)
			End Set
		End Property
		''' <summary> The Updateuser property of the Entity Report<br/><br/></summary>
		''' <remarks>Mapped on database field Report.UpdateUser<br/>
 		''' Table field type characteristics (type, precision, scale, length): VarChar, 0,0,36<br/>
 		''' Table field behavior characteristics (is nullable, is PK, is identity): true, false, false<br/>
 		''' </remarks>
		Public Overridable Property Updateuser() As System.String
			Get
				Return CType(GetValue((ReportFieldIndex.Updateuser), True), System.String)
			End Get
			Set(value As System.String)
				SetValue((ReportFieldIndex.Updateuser), value)
			End Set
		End Property
		''' <summary> The Descriminator property of the Entity Report<br/><br/></summary>
		''' <remarks>Mapped on database field Report.Descriminator<br/>
 		''' Table field type characteristics (type, precision, scale, length): Char, 0,0,1<br/>
 		''' Table field behavior characteristics (is nullable, is PK, is identity): false, false, false<br/>
 		''' </remarks>
		Public Overridable Property Descriminator() As System.String
			Get
				' The column is Char(1), so only a single character fits.
				Return CType(GetValue((ReportFieldIndex.Descriminator), True), System.String)
			End Get
			Set(value As System.String)
				SetValue((ReportFieldIndex.Descriminator), value)
			End Set
		End Property




		
		
		<XmlIgnore> _
		<Browsable(false)> _
		Protected Overrides ReadOnly Property LLBLGenProIsInHierarchyOfType() As InheritanceHierarchyType
			Get
				' Marks this as a single-table hierarchy, which the Descriminator column serves.
				' LLBLGenProIsSubType returns False, so ReportEntity is the root.
				Return InheritanceHierarchyType.TargetPerEntityHierarchy
			End Get
		End Property

		<XmlIgnore> _
		<Browsable(false)> _
		Protected Overrides ReadOnly Property LLBLGenProIsSubType() As Boolean
			Get
				Return False
			End Get
		End Property

		<XmlIgnore> _
		<Browsable(false)> _
		Public Overrides ReadOnly Property LLBLGenProEntityTypeValue() As Integer
			Get
				Return 75
			End Get
		End Property
		
		#End Region	
		
		''' <summary> Determines whether this entity is a subtype of the entity represented by the passed in enum value, which represents a value in the AlneLio.RealEstate.Data.EntityType enum </summary>
		<System.ComponentModel.EditorBrowsable(System.ComponentModel.EditorBrowsableState.Never)> _
		Public Overrides Function CheckIfIsSubTypeOf(ByVal typeOfEntity As Integer) As Boolean
			' The integer is turned into an EntityType name before lookup. A value not defined in
			' the enum becomes its digits as a string.
			Return InheritanceInfoProviderSingleton.GetInstance().CheckIfIsSubTypeOf("ReportEntity", CType(typeOfEntity, EntityType).ToString())
		End Function

		''' <summary> Creates a list of all EntityRelation objects the entity assigned to this actor is involved with.</summary>
		''' <returns>A list with all relations the entity is involved with. </returns>
		Public Overrides Function GetAllRelations() As List(Of IEntityRelation)
			Return New ReportRelations().GetAllRelations()
		End Function

''' <summary>
''' Overridable so a derived type can supply a different fields object. All constructors except the
''' fields overload go through here.
''' </summary>
Protected Overridable Function CreateFields() As IEntityFields2
			Return EntityFieldsFactory.CreateEntityFieldsObject(AlneLio.RealEstate.Data.EntityType.ReportEntity)
		End Function

		''' <summary> Creates a new instance of the factory related to this entity</summary>
		Protected Overrides Function CreateEntityFactory() as IEntityFactory2
			' The cache returns one shared factory per type rather than creating a new one per
			' call.
			Return EntityFactoryCache2.GetEntityFactory(GetType(ReportEntityFactory))
		End Function

		
		
		#Region "Custom Code"
		
		#End Region

		''' <summary>Adds the member entity collections to the collections queue: Nothing</summary>
		Protected Overrides Sub AddToMemberEntityCollectionsQueue(ByVal collectionsQueue As Queue(Of IEntityCollection2))
			MyBase.AddToMemberEntityCollectionsQueue(collectionsQueue)
			

		End Sub

		''' <summary>Gets the member entity collections from the collections queue: Nothing</summary>
		Protected Overrides Sub GetFromMemberEntityCollectionsQueue(ByVal collectionsQueue As Queue(Of IEntityCollection2))
			' Must mirror AddToMemberEntityCollectionsQueue. This entity adds nothing of its own,
			' so only the base part is dequeued.
			MyBase.GetFromMemberEntityCollectionsQueue(collectionsQueue)
			

		End Sub

		''' <summary>Indicates whether the entity has populated member entity collections: Nothing</summary>
		Protected Overrides Function HasPopulatedMemberEntityCollections() As Boolean
			Dim toReturn As Boolean = MyBase.HasPopulatedMemberEntityCollections()
	
			Return toReturn
		End Function

		''' <summary> Creates EntityCollections needed by this entity</summary>
		''' <param name="collectionsQueue">The queue of collections to enqueue the create actions to</param>
		''' <param name="requiredQueue">Queue with booleans which point out if a specific collection was required</param>
		Protected Overrides Sub CreateMemberEntityCollectionsQueue(ByVal collectionsQueue As Queue(Of IEntityCollection2), ByVal requiredQueue As Queue(Of Boolean))
			' The entity has no collections, so nothing beyond the base entries is enqueued.
			MyBase.CreateMemberEntityCollectionsQueue(collectionsQueue, requiredQueue)

			Dim toAdd As IEntityCollection2 = Nothing

		End Sub

		''' <summary> Creates default density of internal data. This is needed for proper serialization (ValueType data has to be initialized first) </summary>
		Protected Overrides Function CreateTypeDefaultValueProvider() As ITypeDefaultValue
			' Supplies the default values that value-typed properties such as Createtimestamp and
			' Updatetimestamp return when their field is NULL.
			Return New TypeDefaultValue()
		End Function

		''' <summary> Holds the names of the related members of this entity.</summary>
		Public NotInheritable Class MemberNames
			''' <summary>
			''' The private constructor prevents instances. The class has no members.
			''' </summary>
			Private Sub New()
			End Sub
		End Class
	End Class
End Namespace
