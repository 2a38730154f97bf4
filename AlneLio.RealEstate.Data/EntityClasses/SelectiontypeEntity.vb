Option Strict Off
Option Explicit On

Imports System
Imports System.Collections
Imports System.Collections.Generic
Imports System.ComponentModel
Imports System.Runtime.Serialization
Imports System.Xml.Serialization
Imports SD.LLBLGen.Pro.ORMSupportClasses
Imports AlneLio.RealEstate.Data.FactoryClasses
Imports AlneLio.RealEstate.Data.HelperClasses
Imports AlneLio.RealEstate.Data.RelationClasses

Namespace EntityClasses
	''' <summary>
	''' Entity class which represents the entity 'Selectiontype'.<br/><br/>
	''' 
	''' </summary>
	<Serializable()> _
	Public Class SelectiontypeEntity
		Inherits CommonEntityBase
		
#Region "Class Member Declarations"
		''' <summary>
		''' Shared by every instance and filled once by the static constructor. CustomProperties
		''' hands out this same dictionary, so any change a caller makes is seen by every user of
		''' the type.
		''' </summary>
		Private Shared _customProperties As Dictionary(Of String, String)
		Private Shared _fieldsCustomProperties As Dictionary(Of String, Dictionary(Of String, String))
#End Region

		''' <summary>
		''' Static CTor for setting up custom property hashtables. Is executed before the first instance of this entity class or derived classes is constructed.
		''' </summary>
		Shared Sub New()
			' Runs before any instance exists, so the custom property getters never return Nothing
			' once an instance has been built.
			SetupCustomPropertyHashtables()
		End Sub
		
		''' <summary> Default constructor.</summary>
		Public Sub New()
			MyBase.New("SelectiontypeEntity")
			
			' InitClassEmpty marks the entity as new and stamps Createtimestamp with the current
			' local time.
			InitClassEmpty(nothing, CreateFields())
		End Sub
				
		''' <summary> Constructor to create a new entity using initial values.</summary>
		''' <remarks>Uses the default field constructor.</remarks>
		Public Sub New(ByVal fields As IEntityFields2)
			MyBase.New("SelectiontypeEntity")
			SetName("SelectiontypeEntity")
			' Passing in existing fields still goes through InitClassEmpty. The entity is
			' therefore marked new, and any Createtimestamp in those fields is replaced with
			' DateTime.Now.
			InitClassEmpty(nothing, fields)
		End Sub
		
				
		''' <summary> CTor</summary>
		''' <param name="validator">The custom validator object for this SelectiontypeEntity</param>
		Public Sub New(ByVal validator As IValidator)
			MyBase.New("SelectiontypeEntity")
			
			InitClassEmpty(validator, CreateFields())
		End Sub

		''' <summary> CTor</summary>
		''' <param name="Selectioncategory"></param><param name="Selectionvalue"></param>
		Public Sub New(ByVal selectioncategory As String, ByVal selectionvalue As String)
			MyBase.New("SelectiontypeEntity")
			
			' Fields must be assigned before the two properties below, because their setters write
			' through SetValue into the field collection.
			InitClassEmpty(nothing, CreateFields())
			Me.Selectioncategory = selectioncategory
			Me.Selectionvalue = selectionvalue
		End Sub
				
		''' <summary>CTor</summary>
		''' <param name="Selectioncategory"></param><param name="Selectionvalue"></param><param name="validator">The custom validator object for this SelectiontypeEntity</param>
		Public Sub New(ByVal selectioncategory As String, ByVal selectionvalue As String, ByVal validator As IValidator)
			MyBase.New("SelectiontypeEntity")
			
			InitClassEmpty(validator, CreateFields())
			Me.Selectioncategory = selectioncategory
			Me.Selectionvalue = selectionvalue
		End Sub			
								
		''' <summary>Protected constructor for deserialization</summary>
		<EditorBrowsable(EditorBrowsableState.Never)>
		Protected Sub New(ByVal info As SerializationInfo, ByVal context As StreamingContext)
			MyBase.New(info, context)
			' With Fast optimization the fixup step is skipped. Any other mode runs
			' FixupDeserialization against the shared field info provider.
			If SerializationHelper.Optimization <> SerializationOptimization.Fast Then
				FixupDeserialization(FieldInfoProviderSingleton.GetInstance())
			End If

		End Sub
		Protected Overrides Sub PerformDesyncSetupFKFieldChange(fieldIndex As Integer)
			Dim fieldIndexEnum As SelectiontypeFieldIndex = CType(fieldIndex, SelectiontypeFieldIndex)
			MyBase.PerformDesyncSetupFKFieldChange(fieldIndex)
		End Sub
		
#Region "Custom Entity code"
		
		
#End Region

		#If Not CF Then
		''' <summary>Sets the related entity property to the entity specified. If the propertyname specified is recognized as a valid property name which represents a related entity property,
		''' it tries to set that entity to the property.</summary>
		<EditorBrowsable(EditorBrowsableState.Never)>
		 Public Overrides Sub SetRelatedEntityProperty(ByVal propertyName As String, ByVal entity as IEntity2)
			' This entity has no related entity properties. Every name falls through and is
			' ignored without error, and nothing is passed to the base class.
			Select Case propertyName			
			Case Else	
   		End Select
		End Sub
		#end if
		
		#If Not CF Then
		''' <summary>Gets a value indicating whether the related property indicated by propertyName consists of 1:1 related elements in memory.</summary>
		''' <param name="propertyName">The related entity member to check</param>
		''' <returns>true if the specified relation property is a one-to-one relationship and the related entity is in memory, false otherwise</returns>
		<EditorBrowsable(EditorBrowsableState.Never)>
		Protected Overrides Function CheckOneWayRelations(propertyName As String) As Boolean
			' Stays zero because no one-way relations are declared here.
			Dim numberOfOneWayRelations As Integer = 0
			
			Select Case propertyName
			   Case Nothing
				 ' Since the count is always zero, the result for Nothing is the base answer. Or
				 ' does not short-circuit, so the base is always called.
				 Return numberOfOneWayRelations>0 Or MyBase.CheckOneWayRelations(Nothing)
			End Select
			Return MyBase.CheckOneWayRelations(propertyName)
		End Function
		#end if
		
		#If Not CF Then
		''' <summary> Sets the related entity to the parameter relatedEntity and assigns it to this instance, referenced by the field with name fieldName.</summary>
		''' <param name="relatedEntity">Entity instance which is related to this entity. </param>
		''' <param name="fieldName">Name of the field which references the related entity.</param>
		<EditorBrowsable(EditorBrowsableState.Never)>
		Public Overrides Sub SetRelatedEntity(ByVal relatedEntity As IEntity2, ByVal fieldName As String)
			' No related entity fields exist here, so every fieldName is silently ignored.
			Select Case fieldName			
			 Case Else
			End Select 
		End Sub
		#end if
		
		#If Not CF Then
		''' <summary>Removes the sync logic for member relatedEntity of type entityType from the entity. It won't set the related entity to nothing (null) but will leave
		''' the entity as it is.</summary>
		''' <param name="relatedEntity">Entity which is removed as a relation from this entity. </param>
		''' <param name="fieldName">Name of the field which references the related entity.</param>
		<EditorBrowsable(EditorBrowsableState.Never)>
		Public Overrides Sub UnsetRelatedEntity(ByVal relatedEntity As IEntity2, ByVal fieldName As String, ByVal signalRelatedEntityManyToOne As Boolean)			
			' Silently ignores every fieldName, for the same reason as SetRelatedEntity.
			Select Case fieldName
			Case Else
			End Select
		End Sub
		#end if
				
		''' <summary>Gets a referenced list of all the depending entities of this entity. So every other entity which has a relation pointing with its primary key to a field
		''' in this entity is returned by this method. This method does recurse not over dependent entities of the dependent entities of this entity.
		''' This method is used by the Delete() method to delete all depending entities of this entity.</summary>
		''' <returns>Referenced list of all depending entities of this entity</returns>
		Public Overrides Function GetDependingRelatedEntities() As List(Of IEntity2)
			' Always empty, so Delete has no depending entities to remove first. A new list is
			' returned on each call.
			Dim toReturn As New List(Of IEntity2)()
			Return toReturn
		End Function

		''' <summary>Gets a referenced list of all the dependent entities of this entity. So every other entity in the system to which this entity points with its primary key into
		''' a field in the physical representation in that other entity. This method does recurse over dependent entities of the dependent entities of this entity.
		''' This method is used by the save logic to make sure save cascading will also save those entities which have a pointer to this entity in their primary key fields.</summary>
		''' <returns>Referenced list of all dependent entities of this entity</returns>
		Public Overrides Function GetDependentRelatedEntities() As List(Of IEntity2)
			' Always empty, so a save never cascades to other entities from here.
			Dim toReturn As New List(Of IEntity2)()
			Return toReturn
		End Function


		''' <summary>Collects all member collections of related entities of this entity and add those to the toFetch queue. This method does recurse over dependent entities of the dependent entities of this entity.
		''' This method is used by the fetchlogic and by GetMultiMemberCollectionsFromCacheOrDatabase().</summary>
		''' <returns>toFetch queue containing newly discovered collections to descend to. The list is never null.</returns>
		Public Overrides Function GetMemberEntityCollections() As List(Of IEntityCollection2)
			' Always empty, with a new list each call. Callers get an empty list, never Nothing.
			Dim toReturn As New List(Of IEntityCollection2)()
			Return toReturn
		End Function
		
		#If Not CF Then
		''' <summary>Implements the GetObjectData function which is part of the ISerializable interface. Serializes the content of this entity using .NET serialization</summary>
		''' <param name="info">serialization info</param>
		''' <param name="context">serialization context</param>
		public overrides sub GetObjectData(info As SerializationInfo, context As StreamingContext)
			' Both branches end in the same base call, so the serialized content is the same in
			' either optimization mode.
			If SerializationHelper.Optimization <> SerializationOptimization.Fast then
				Dim relatedEntityToDeserialize As IEntity2
				Dim subTypesCollToDeserialize As IEntityCollection2 = Nothing
				relatedEntityToDeserialize = Nothing
				MyBase.GetObjectData(info, context)
			else
				MyBase.GetObjectData(info, context)
			End If
		End Sub
		#end if
						
		''' <summary> Returns true if the original value for the Fieldindicated through parameter fieldIndex is null.</summary>
		''' <param name="fieldIndex">Index of field to test if that field's original value is NULL</param>
		''' <returns>true if the field's original value is NULL, false otherwise.</returns>
		Public Function TestOriginalFieldValueForNull(fieldIndex As SelectiontypeFieldIndex)As Boolean
			' This reads IsNull from the field object at fieldIndex. The caller must pass a valid
			' SelectiontypeFieldIndex, since the cast does not check the range.
			Return DirectCast(Fields(fieldIndex), IEntityFieldCore).IsNull
		End Function
		
		''' <summary> Returns true if the current value for the Field indicated through parameter fieldIndex is null.</summary>
		''' <param name="fieldIndex">Index of field to test if that field's original value is NULL</param>
		''' <returns>true if the field's original value is NULL, false otherwise.</returns>
		Public Function TestCurrentFieldValueForNull(fieldIndex As SelectiontypeFieldIndex)As Boolean
			Return CheckIfCurrentFieldValueIsNull(fieldIndex)
		End Function
		
		''' <summary> Gets (or creates if not yet created) the 'SelectiontypeRelations' relation objects.</summary>
		Public Overrides Function GetAllRelations() As List(Of IEntityRelation)
			' A new relations object is built on every call, so callers may keep or change the
			' returned list freely.
			Return new SelectiontypeRelations().GetAllRelations()
		End Function
		
		''' <summary> Creates new fields collection of type 'SelectiontypeEntity'.</summary>
		''' <returns>Newly created IEntityFields2 object</returns>
		Protected Overridable Function CreateFields() As IEntityFields2
			' The constructors call this, so an override decides the field layout that the
			' property indexes 0 to 3 rely on.
			Return EntityFieldsFactory.CreateEntityFieldsObject(AlneLio.RealEstate.Data.EntityType.SelectiontypeEntity)
		End Function

		''' <summary> Creates a new entityfactory instance of the type 'SelectiontypeEntityFactory'.</summary>
		''' <returns>Newly created IEntityFactory2 object</returns>
		Protected Overrides Function CreateEntityFactory() As IEntityFactory2
			' Comes from the shared factory cache, so all instances use one factory.
			Return EntityFactoryCache2.GetEntityFactory(GetType(SelectiontypeEntityFactory))
		End Function

		''' <summary>Collects all member collections of related entities of this entity and add those to the toFetch queue.</summary>
		Protected Overrides Sub AddToMemberEntityCollectionsQueue(collectionsQueue As Queue(Of IEntityCollection2))
			MyBase.AddToMemberEntityCollectionsQueue(collectionsQueue)
		End Sub
		
		''' <summary>Collects all member entity collections of the given collection entity list of entities and add those to the toFetch queue.
		''' This method recurses over all collections found. </summary>
		''' <param name="collectionsQueue">The collections queue.</param>
		Protected Overrides Sub GetFromMemberEntityCollectionsQueue(collectionsQueue As Queue(Of IEntityCollection2))
			MyBase.GetFromMemberEntityCollectionsQueue(collectionsQueue)
		End Sub

		''' <summary>Gets whether there are populated member collections or live related entities, indicating a recursive delete is necessary.</summary>
		Protected Overrides Function HasPopulatedMemberEntityCollections() As Boolean
			Return MyBase.HasPopulatedMemberEntityCollections()
		End Function

		''' <summary>Creates the member entity collections queue for recursive persistence of member related entities/collections.</summary>
		''' <param name="collectionsQueue">The collections queue.</param>
		''' <param name="requiredQueue"></param>
		Protected Overrides Sub CreateMemberEntityCollectionsQueue(collectionsQueue As Queue(Of IEntityCollection2), requiredQueue As Queue(Of Boolean))
			MyBase.CreateMemberEntityCollectionsQueue(collectionsQueue, requiredQueue)
			Dim toAdd As IEntityCollection2 = Nothing
		End Sub

		''' <summary>Creates new default value provider object.</summary>
		''' <returns>Newly created ITypeDefaultValue object.</returns>
		Protected Overrides Function CreateTypeDefaultValueProvider() As ITypeDefaultValue
			Return New AlneLio.RealEstate.Data.HelperClasses.TypeDefaultValue()
		End Function
		
	    Public Overrides Function GetRelatedData() As Dictionary(Of String, Object)
			' A new, empty dictionary, because this entity holds no related entities.
			Dim toReturn As New Dictionary(Of String, Object)()
			Return toReturn
		End Function
		
		

#Region "Custom Entity code"

	
#End Region

		''' <summary>Adds the internals to the context stack of this entity for use in the current fetch.</summary>
		Protected Overrides Sub AddInternalsToContext()

		End Sub

		''' <summary>Initializes the class members</summary>
		Protected Overridable Sub InitClassMembers()
			 
			' Dependency injection runs first, so handlers of OnInitClassMembersComplete see the
			' injected members.
			PerformDependencyInjection()

			OnInitClassMembersComplete()
		End Sub


		''' <summary>Initializes the hashtables for the entity type and entity field custom properties. </summary>
		Private Shared Sub SetupCustomPropertyHashtables()
			' Both dictionaries are created before any keys are added. These are the only places
			' they are assigned.
			_customProperties = New Dictionary(Of String, String)()
			_fieldsCustomProperties = New Dictionary(Of String, Dictionary(Of String, String))()

			Dim fieldHashtable As Dictionary(Of String, String) = Nothing
		
			' Each field gets its own empty dictionary. The keys match the four property names.
			' Dictionary.Add throws on a duplicate key, and inside the static constructor that
			' would make the type unusable.
			fieldHashtable = New Dictionary(Of String, String)()
			_fieldsCustomProperties.Add("Selectioncategory", fieldHashtable)			
			fieldHashtable = New Dictionary(Of String, String)()
			_fieldsCustomProperties.Add("Selectionvalue", fieldHashtable)			
			fieldHashtable = New Dictionary(Of String, String)()
			_fieldsCustomProperties.Add("Updatetimestamp", fieldHashtable)			
			fieldHashtable = New Dictionary(Of String, String)()
			_fieldsCustomProperties.Add("Createtimestamp", fieldHashtable)			
		End Sub

		''' <summary> Initializes the class with empty data, as if it is a new Entity.</summary>
		''' <param name = "validator">The validator object for this SelectiontypeEntity</param>
		''' <param name = "fields">Fields of this entity</param>
		Protected Overridable Sub InitClassEmpty(validator As IValidator, fields As IEntityFields2)
			' Order matters here. Fields is assigned before IsNew and before any property write,
			' because the Createtimestamp setter below writes into Fields.
			OnInitializing()
			Me.Fields = fields
			Me.IsNew = True
			Me.Validator = validator

			' Runs before the field defaults below, so injected members already exist when
			' Createtimestamp is set.
			InitClassMembers()

			' field initialization
			Createtimestamp = DateTime.Now

			' __LLBLGENPRO_USER_CODE_REGION_START InitClassEmpty 
			' __LLBLGENPRO_USER_CODE_REGION_END
			OnInitialized()
		End Sub
		

		''' <summary>The relations object holding all relations of this entity with other entity classes.</summary>
		Public Shared ReadOnly Property Relations() As SelectiontypeRelations
			Get
				' A new object on every access, not a cached one.
				Return New SelectiontypeRelations()
			End Get
		End Property

		''' <summary>Dictionary containing the custom properties for the entity type. The Key is the name of the custom property, value is the value of the custom property. </summary>
		Public	Shared ReadOnly Property CustomProperties() As Dictionary(Of String, String)
			Get
				' Returns the shared dictionary itself, not a copy.
				Return _customProperties
			End Get
		End Property

		''' <summary>Dictionary containing the custom properties for the entity type. The Key is the name of the custom property, value is the value of the custom property. </summary>
		''' <remarks>Because of the fact that most custom properties are used at design-time, this property is marked as non-browsable and as XmlIgnore, so the designer code won't try
		''' to stream the contents of this property.</remarks>
		<Browsable(False), XmlIgnore()> _
		Public	Overrides ReadOnly Property CustomPropertiesOfType() As Dictionary(Of String, String)
			Get
				Return SelectiontypeEntity.CustomProperties
			End Get
		End Property

		''' <summary>Dictionary containing the custom properties for the entity fields found in this entity type. The set belonging to a particular field is addessed through the key below in the first dictionary, and consists
		''' of tuples of Customproperty name+value pairs. </summary>
		Public	Shared ReadOnly Property FieldsCustomProperties() As Dictionary(Of String, Dictionary(Of String, String))
			Get
				Return _fieldsCustomProperties
			End Get
		End Property

		''' <summary>Dictionary containing the custom properties for the entity fields found in this entity type. The set belonging to a particular field is addessed through the key below in the first dictionary, and consists
		''' of tuples of Customproperty name+value pairs. </summary>
		''' <remarks>Because of the fact that most custom properties are used at design-time, this property is marked as non-browsable and as XmlIgnore, so the designer code won't try
		''' to stream the contents of this property.</remarks>
		<XmlIgnore(), Browsable(False)> _
		Public Overrides ReadOnly Property FieldsCustomPropertiesOfType() As Dictionary(Of String, Dictionary(Of String, String))
			Get
				Return SelectiontypeEntity.FieldsCustomProperties
			End Get
		End Property

				
	
		''' <summary>
		''' The index passed to GetValue and SetValue is the field's position in the collection from
		''' CreateFields. Reordering those fields would make these properties read and write the
		''' wrong column.
		''' </summary>
		Public Overridable Property Selectioncategory() As String
			Get
				' CStr of Nothing gives Nothing. To tell a null apart, use
				' TestCurrentFieldValueForNull.
				Return CStr(GetValue(0, True))
			End Get
			Set
				SetValue(0, Value)
			End Set
		End Property
		Public Overridable Property Selectionvalue() As String
			Get
				Return CStr(GetValue(1, True))
			End Get
			Set
				SetValue(1, Value)
			End Set
		End Property
		Public Overridable Property Updatetimestamp() As System.DateTime
			Get
				' If GetValue yields Nothing, CDate turns it into DateTime.MinValue, which hides a
				' null. Check with TestCurrentFieldValueForNull when it matters.
				Return CDate(GetValue(2, True))
			End Get
			Set
				SetValue(2, Value)
			End Set
		End Property
		Public Overridable Property Createtimestamp() As System.DateTime
			Get
				' Set by InitClassEmpty on every newly initialized instance, so it is only
				' null-like on entities built through other paths.
				Return CDate(GetValue(3, True))
			End Get
			Set
				SetValue(3, Value)
			End Set
		End Property
		Public NotInheritable Class MemberNames
			''' <summary>
			''' The private constructor prevents instances. The class has no members.
			''' </summary>
			Private Sub New()
			End Sub
		End Class
		
		''' <summary>Gets the inheritance information for this entity.</summary>
		<Browsable(False),XmlIgnore()> _
		Protected Overrides ReadOnly Property LLBLGenProIsInHierarchyOfType() As InheritanceHierarchyType
			Get
				' Not part of any inheritance hierarchy, so no type filter or discriminator
				' applies to this entity.
				Return InheritanceHierarchyType.None
			End Get
		End Property
		
		''' <summary> Returns true if this entity is a subType of another entity. Otherwise false.</summary>
		<Browsable(False),XmlIgnore()> _
		Protected Overrides ReadOnly Property LLBLGenProIsSubType() As Boolean
			Get
				Return False
			End Get
		End Property

		''' <summary> Returns the AlneLio.RealEstate.Data.EntityType enumeration value for this entity, which matches this type of entity. </summary>
		<Browsable(False),XmlIgnore()> _
		Public Overrides ReadOnly Property LLBLGenProEntityTypeValue() As Integer
			Get
				' Must equal the EntityType enum value for SelectiontypeEntity. If the enum is
				' renumbered, this must change with it.
				Return 79
			End Get
		End Property

	End Class
End Namespace
