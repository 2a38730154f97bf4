Imports System.ComponentModel
Imports System.Xml.Serialization
Imports AlneLio.RealEstate.Data.HelperClasses

Namespace EntityClasses
	''' <summary>
	''' Entity class which represents the entity 'WorkEquityScript'.<br/><br/>
	''' </summary>
	<Serializable()> _
	Public Class WorkEquityScriptEntity
		Inherits ScriptEntity

		''' <summary>
		''' Shared by every instance of this type. It is created empty once in the static
		''' constructor, and nothing in this class adds entries.
		''' </summary>
		Private Shared _customProperties As Dictionary(Of String, String)
		''' <summary>
		''' Keyed by field name; each value maps a property name to its value. Shared across
		''' instances like the dictionary above.
		''' </summary>
		Private Shared _fieldsCustomProperties As Dictionary(Of String, Dictionary(Of String, String))

#Region "Class Member Declarations"
#End Region

		''' <summary>Static CTor for setting up custom property hashtables.</summary>
		Shared Sub New()
			' Runs once before the type is first used, so CustomProperties and
			' FieldsCustomProperties are never Nothing when read.
			SetupCustomPropertyHashtables()
		End Sub

		''' <summary> CTor. Postcondition: the object is in the NotSavedState state</summary>
		Public Sub New()
			' Set after the base constructor has run so the name reported is this subtype's, not
			' the base type's. Each public constructor repeats this for the same reason.
			Me.SetName("WorkEquityScriptEntity")
		End Sub

		''' <summary> CTor. Postcondition: the object is in the NotSavedState state<br/><br/>
		''' </summary>
		Public Sub New(ByVal fields As SD.LLBLGen.Pro.ORMSupportClasses.IEntityFields2)
			MyBase.New(fields)

			' __LLBLGENPRO_USER_CODE_REGION_START CToR_Elements
			' __LLBLGENPRO_USER_CODE_REGION_END
			Me.SetName("WorkEquityScriptEntity")
		End Sub

		''' <summary> CTor. Postcondition: the object is in the NotSavedState state</summary>
		Public Sub New(ByVal validator As SD.LLBLGen.Pro.ORMSupportClasses.IValidator)
			MyBase.New(validator)

			' __LLBLGENPRO_USER_CODE_REGION_START CToR3_Elements
			' __LLBLGENPRO_USER_CODE_REGION_END
			Me.SetName("WorkEquityScriptEntity")
		End Sub

		''' <summary> CTor. Postcondition: the object is in the Fetched state</summary>
		''' <param name="scriptid">PK value for WorkEquityScript which data should be fetched into this WorkEquityScript object</param>
		Public Sub New(ByVal scriptid As System.String)
			MyBase.New(scriptid)

			' __LLBLGENPRO_USER_CODE_REGION_START CToR2_Elements
			' __LLBLGENPRO_USER_CODE_REGION_END
			Me.SetName("WorkEquityScriptEntity")
		End Sub

		''' <summary> CTor. Postcondition: the object is in the Fetched state</summary>
		''' <param name="scriptid">PK value for WorkEquityScript which data should be fetched into this WorkEquityScript object</param>
		Public Sub New(ByVal scriptid As System.String, ByVal validator As SD.LLBLGen.Pro.ORMSupportClasses.IValidator)
			MyBase.New(scriptid, validator)

			' __LLBLGENPRO_USER_CODE_REGION_START CToR4_Elements
			' __LLBLGENPRO_USER_CODE_REGION_END
			Me.SetName("WorkEquityScriptEntity")
		End Sub

		''' <summary> Private constructor, called by EntityFactory. Using this method, the entity object is build without calling any logic in any constructor. Used for deserialization of this object as well.</summary>
		<EditorBrowsable(ComponentModel.EditorBrowsableState.Never)> _
		Protected Sub New(ByVal info As System.Runtime.Serialization.SerializationInfo, ByVal context As System.Runtime.Serialization.StreamingContext)
			MyBase.New(info, context)

			' The base constructor restores the field data first. Only outside the Fast
			' optimization mode does the field info fixup run; in Fast mode it is skipped
			' entirely.
			If SD.LLBLGen.Pro.ORMSupportClasses.SerializationHelper.Optimization <> SD.LLBLGen.Pro.ORMSupportClasses.SerializationOptimization.Fast Then
				Me.FixupDeserialization(FieldInfoProviderSingleton.GetInstance())
			End If

			' __LLBLGENPRO_USER_CODE_REGION_START DeserializationConstructor
			' __LLBLGENPRO_USER_CODE_REGION_END
		End Sub

#Region "Custom Entity code"

		''' <summary>
		''' This override and the relation overrides below only forward to ScriptEntity. This class
		''' adds no related entities or member collections of its own.
		''' </summary>
		Protected Overrides Sub PerformDesyncSetupFKFieldChange(ByVal fieldIndex As Int32)
			MyBase.PerformDesyncSetupFKFieldChange(fieldIndex)

		End Sub

		<EditorBrowsable(ComponentModel.EditorBrowsableState.Never)> _
		Public Overrides Sub SetRelatedEntityProperty(ByVal propertyName As String, ByVal entity As SD.LLBLGen.Pro.ORMSupportClasses.IEntity2)
			MyBase.SetRelatedEntityProperty(propertyName, entity)
		End Sub

		<EditorBrowsable(ComponentModel.EditorBrowsableState.Never)> _
		Protected Overrides Function CheckOneWayRelations(ByVal propertyName As String) As Boolean
			' Stays 0 because this class declares no one-way relations, so a Nothing query yields
			' the base answer alone.
			Dim numberOfOneWayRelations As Int32 = 0

			Dim selectedOneToOneRelation As String = propertyName
			Select Case selectedOneToOneRelation
				Case Nothing
					Return (numberOfOneWayRelations > 0) Or MyBase.CheckOneWayRelations(Nothing)
				Case Else
					' Any non-Nothing property name is answered by the base type.
					Return MyBase.CheckOneWayRelations(propertyName)
			End Select
		End Function

		<EditorBrowsable(ComponentModel.EditorBrowsableState.Never)> _
		Public Overrides Sub SetRelatedEntity(ByVal relatedEntity As SD.LLBLGen.Pro.ORMSupportClasses.IEntity2, ByVal fieldName As String)
			MyBase.SetRelatedEntity(relatedEntity, fieldName)
		End Sub

		<EditorBrowsable(ComponentModel.EditorBrowsableState.Never)> _
		Public Overrides Sub UnsetRelatedEntity(ByVal relatedEntity As SD.LLBLGen.Pro.ORMSupportClasses.IEntity2, ByVal fieldName As String, ByVal signalRelatedEntityManyToOne As Boolean)
			MyBase.UnsetRelatedEntity(relatedEntity, fieldName, signalRelatedEntityManyToOne)
		End Sub

		Public Overrides Function GetDependingRelatedEntities() As List(Of SD.LLBLGen.Pro.ORMSupportClasses.IEntity2)
			Dim toReturn As List(Of SD.LLBLGen.Pro.ORMSupportClasses.IEntity2) = New List(Of SD.LLBLGen.Pro.ORMSupportClasses.IEntity2)()

			' The base result is copied into a fresh list, so a caller may change the returned
			' list without touching the base's.
			toReturn.AddRange(MyBase.GetDependingRelatedEntities())

			return toReturn
		End Function

		Public Overrides Function GetDependentRelatedEntities() As List(Of SD.LLBLGen.Pro.ORMSupportClasses.IEntity2)
			Dim toReturn As List(Of SD.LLBLGen.Pro.ORMSupportClasses.IEntity2) = New List(Of SD.LLBLGen.Pro.ORMSupportClasses.IEntity2)()

			toReturn.AddRange(MyBase.GetDependentRelatedEntities())

			return toReturn
		End Function

		Public Overrides Function GetMemberEntityCollections() As List(Of SD.LLBLGen.Pro.ORMSupportClasses.IEntityCollection2)
			Dim toReturn As List(Of SD.LLBLGen.Pro.ORMSupportClasses.IEntityCollection2) = New List(Of SD.LLBLGen.Pro.ORMSupportClasses.IEntityCollection2)()

			toReturn.AddRange(MyBase.GetMemberEntityCollections())

			return toReturn
		End Function
		
		<EditorBrowsable(ComponentModel.EditorBrowsableState.Never)> _
		Public Overrides Function GetInheritanceInfo() As SD.LLBLGen.Pro.ORMSupportClasses.IInheritanceInfo
			' The name string is the lookup key in the inheritance information and must match this
			' entity's name exactly.
			Return InheritanceInfoProviderSingleton.GetInstance().GetInheritanceInfo("WorkEquityScriptEntity", False)
		End Function

		''' <summary>
		''' Same as the overload below with negate False.
		''' </summary>
		Public Shared Function GetEntityTypeFilter() As SD.LLBLGen.Pro.ORMSupportClasses.IPredicateExpression
			Return InheritanceInfoProviderSingleton.GetInstance().GetEntityTypeFilter("WorkEquityScriptEntity", False)
		End Function
		
		''' <summary>
		''' With negate True the predicate selects the rows that are not of this type.
		''' </summary>
		Public Shared Function GetEntityTypeFilter(ByVal negate As Boolean) As SD.LLBLGen.Pro.ORMSupportClasses.IPredicateExpression
			Return InheritanceInfoProviderSingleton.GetInstance().GetEntityTypeFilter("WorkEquityScriptEntity", negate)
		End Function

		Public Overrides Sub GetObjectData(ByVal info As System.Runtime.Serialization.SerializationInfo, ByVal context As System.Runtime.Serialization.StreamingContext)
			MyBase.GetObjectData(info, context)
		End Sub

		Public Function TestOriginalFieldValueForNull(ByVal fieldIndex As WorkEquityScriptFieldIndex) As Boolean
			' Checks the field object's own IsNull flag, as opposed to the current-value check
			' below.
			Return Me.Fields(CInt(fieldIndex)).IsNull
		End Function

		Public Function TestCurrentFieldValueForNull(ByVal fieldIndex As WorkEquityScriptFieldIndex) As Boolean
			' Tests the current value, which may differ from the result above once the field has
			' been set.
			Return Me.CheckIfCurrentFieldValueIsNull(CInt(fieldIndex))
		End Function

		<EditorBrowsable(ComponentModel.EditorBrowsableState.Never)> _
		Public Overrides Function CheckIfIsSubTypeOf(ByVal typeOfEntity As Int32) As Boolean
			' The integer is cast to EntityType and its name compared. A value with no enum member
			' becomes a digit string and matches no type name.
			Return InheritanceInfoProviderSingleton.GetInstance().CheckIfIsSubTypeOf("WorkEquityScriptEntity", CType(typeOfEntity, EntityType).ToString())
		End Function
		
		''' <summary>
		''' Gets the collection of relations defined in this entity.
		''' </summary>
		''' <returns>Collection with IEntityRelation objects, containing the relations between this and other entities.</returns>
		Public Overrides Function GetAllRelations() As List(Of SD.LLBLGen.Pro.ORMSupportClasses.IEntityRelation)
			' Builds a new relations object on every call; nothing is cached.
			Return New RelationClasses.WorkEquityScriptRelations().GetAllRelations()
		End Function
		
		''' <summary> Creates the entity fields object for this type.</summary>
		Protected Overrides Function CreateFields() As SD.LLBLGen.Pro.ORMSupportClasses.IEntityFields2
			' The field layout comes from the type enumeration. The positional index used in
			' InitClassEmpty depends on this layout.
			Return FactoryClasses.EntityFieldsFactory.CreateEntityFieldsObject(EntityType.WorkEquityScriptEntity)
		End Function

		''' <summary> Creates an entity fields object for this entity through the EntityFactory of this entity.</summary>
		Protected Overrides Function CreateEntityFactory() As SD.LLBLGen.Pro.ORMSupportClasses.IEntityFactory2
			' The factory is fetched from the shared cache rather than constructed per entity.
			Return SD.LLBLGen.Pro.ORMSupportClasses.EntityFactoryCache2.GetEntityFactory(GetType(FactoryClasses.WorkEquityScriptEntityFactory))
		End Function

		Protected Overrides Sub AddToMemberEntityCollectionsQueue(ByVal collectionsQueue As Queue(Of SD.LLBLGen.Pro.ORMSupportClasses.IEntityCollection2))
			MyBase.AddToMemberEntityCollectionsQueue(collectionsQueue)
		End Sub

		Protected Overrides Sub GetFromMemberEntityCollectionsQueue(ByVal collectionsQueue As Queue(Of SD.LLBLGen.Pro.ORMSupportClasses.IEntityCollection2))
			MyBase.GetFromMemberEntityCollectionsQueue(collectionsQueue)
		End Sub

		Protected Overrides Function HasPopulatedMemberEntityCollections() As Boolean
			Return MyBase.HasPopulatedMemberEntityCollections()
		End Function
		

		Protected Overrides Sub CreateMemberEntityCollectionsQueue(ByVal collectionsQueue As Queue(Of SD.LLBLGen.Pro.ORMSupportClasses.IEntityCollection2), ByVal requiredQueue As Queue(Of Boolean))
			MyBase.CreateMemberEntityCollectionsQueue(collectionsQueue, requiredQueue)
		End Sub

		''' <summary> Creates a new ITypeDefaultValue implementation object used during the construction of this object to generate default values for fields in this object. This method is called only once during construction.</summary>
		Protected Overrides Function CreateTypeDefaultValueProvider() As SD.LLBLGen.Pro.ORMSupportClasses.ITypeDefaultValue
			Return New HelperClasses.TypeDefaultValue()
		End Function


		Public Overrides Function GetRelatedData() As Dictionary(Of String, Object)
			Dim toReturn As Dictionary(Of String, Object) = MyBase.GetRelatedData()
			Return toReturn
		End Function

		''' <summary>Initializes any collection needed for relations represented as member of this entity.</summary>
		Protected Overrides Sub AddInternalsToContext()
			MyBase.AddInternalsToContext()		
		End Sub

		''' <summary>Initializes the collections members mapped on fields of this entity.</summary>
		Protected Overrides Sub InitClassMembers()
			MyBase.InitClassMembers()

		End Sub

		Private Shared Sub SetupCustomPropertyHashtables()
			' Both dictionaries start empty. Entries added by any caller are visible to every
			' instance because the dictionaries are shared.
			_customProperties = New Dictionary(Of String, String)()
			_fieldsCustomProperties = New Dictionary(Of String, Dictionary(Of String, String))()
		End Sub

		''' <summary>Initializes the class with empty data, as if it is a new Entity.</summary>
		Protected Overrides Sub InitClassEmpty(ByVal validator As SD.LLBLGen.Pro.ORMSupportClasses.IValidator, ByVal fields As SD.LLBLGen.Pro.ORMSupportClasses.IEntityFields2)
			MyBase.InitClassEmpty(validator, fields)

			' Only entities in the New state get the value. Entities built from fetched or
			' otherwise non-new fields keep field 7 as supplied.
			If (fields.State = SD.LLBLGen.Pro.ORMSupportClasses.EntityState.[New]) Then
				' Field 7 is addressed by position, so reordering the fields would write 9 into a
				' different field. The value is written directly rather than through a property
				' setter.
				Me.Fields(7).ForcedCurrentValueWrite(9)
			End If


			' __LLBLGENPRO_USER_CODE_REGION_START InitClassEmpty
			' __LLBLGENPRO_USER_CODE_REGION_END

		End Sub

#End Region


#Region "Class Property Declarations"
		''' <summary>Returns the RelationFactory to create instances of Relations which represents the relations for this entity.</summary>
		Public Shared ReadOnly Property Relations() As RelationClasses.WorkEquityScriptRelations
			Get
				' Each read returns a new relations object.
				Return New RelationClasses.WorkEquityScriptRelations()
			End Get
		End Property
		

		''' <summary>Custom properties which are NOT mapped on a field in the database, but are available in every instance of this class, runtime.</summary>
		Public Shared ReadOnly Property CustomProperties() As Dictionary(Of String, String)
			get
				return _customProperties
			end get
		End Property
		
		''' <summary>Custom properties which are NOT mapped on a field in the database, but are available in every instance of this class, runtime.</summary>
		<Browsable(False), XmlIgnore()> Public Overrides ReadOnly Property CustomPropertiesOfType() As Dictionary(Of String, String)
			get
				' Instance view of the shared dictionary, so every instance returns the same
				' object.
				return WorkEquityScriptEntity.CustomProperties
			end get
		End Property

		''' <summary>Custom properties which are NOT mapped on a field in the database, but are available in every instance of this class, runtime. In tuplevorm: fieldname, propertyname, value</summary>
		Public Shared ReadOnly Property FieldsCustomProperties() As Dictionary(Of String, Dictionary(Of String, String))
			get
				return _fieldsCustomProperties
			end get
		End Property
		
		''' <summary>Custom properties which are NOT mapped on a field in the database, but are available in every instance of this class, runtime. In tuplevorm: fieldname, propertyname, value</summary>
		<Browsable(False), XmlIgnore()> Public Overrides ReadOnly Property FieldsCustomPropertiesOfType() As Dictionary(Of String, Dictionary(Of String, String))
			get
				return WorkEquityScriptEntity.FieldsCustomProperties
			end get
		End Property
		
		<Browsable(False), XmlIgnore()> Protected Overrides ReadOnly Property LLBLGenProIsInHierarchyOfType() As SD.LLBLGen.Pro.ORMSupportClasses.InheritanceHierarchyType
			get
				' Types in this hierarchy share one table instead of each having their own.
				return SD.LLBLGen.Pro.ORMSupportClasses.InheritanceHierarchyType.TargetPerEntityHierarchy
			end get
		End Property
		
		<Browsable(False), XmlIgnore()> Protected Overrides ReadOnly Property LLBLGenProIsSubType() As Boolean
			 Get
				' Marks this class as a subtype of ScriptEntity within that hierarchy.
				Return True
			 End Get
		End Property
		
		<Browsable(False), XmlIgnore()> Public Overrides ReadOnly Property LLBLGenProEntityTypeValue() As Int32
			 Get
				' A literal, not read from EntityType, so it does not follow any renumbering of
				' that enumeration.
				Return 96
			 End Get
		End Property		

#End Region


		''' <summary>
		''' Holds member name constants. The private constructor keeps the class from being
		''' instantiated.
		''' </summary>
		Public NotInheritable Class MemberNames
			Public Shared ReadOnly Document As String = "Document"

			Private Sub New()
			End Sub
		End Class
	End Class
End Namespace
