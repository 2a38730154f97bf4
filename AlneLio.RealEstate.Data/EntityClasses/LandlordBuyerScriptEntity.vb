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
	''' Entity class which represents the entity 'LandlordBuyerScript'.
	''' </summary>
	<Serializable()> _
	Public Class LandlordBuyerScriptEntity
		Inherits ScriptEntity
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

		''' <summary> CTor</summary>
		Public Sub New()
			MyBase.New()
			' SetName runs after MyBase.New, so this subtype's name replaces whatever the base
			' constructor set. Every constructor here repeats the call for that reason.
			Me.SetName("LandlordBuyerScriptEntity")
		End Sub

		''' <summary> CTor</summary>
		''' <param name="fields">Fieldvalues to use. When the fields parameter is supplied, it is expected to be exactly initialized for this entity.</param>
		Public Sub New(ByVal fields As IEntityFields2)
			MyBase.New(fields)
			Me.SetName("LandlordBuyerScriptEntity")
		End Sub

		''' <summary> CTor</summary>
		''' <param name="validator">The custom validator object for this LandlordBuyerScriptEntity</param>
		Public Sub New(ByVal validator As IValidator)
			MyBase.New(validator)
			Me.SetName("LandlordBuyerScriptEntity")
		End Sub

		''' <summary> CTor</summary>
		Public Sub New(ByVal scriptid As System.String)
			' scriptid is the primary key value, and it is handed to the base, which owns the key
			' field.
			MyBase.New(scriptid)
			Me.SetName("LandlordBuyerScriptEntity")
		End Sub

		''' <summary> CTor</summary>
		Public Sub New(ByVal scriptid As System.String, ByVal validator As IValidator)
			MyBase.New(scriptid, validator)
			Me.SetName("LandlordBuyerScriptEntity")
		End Sub


		''' <summary>Protected constructor, for (de)serialization</summary>
		<EditorBrowsable(EditorBrowsableState.Never)> _
		Protected Sub New(ByVal info As SerializationInfo, ByVal context As StreamingContext)
			MyBase.New(info, context)
			' The field info is reattached only when serialization is not in Fast mode. The base
			' constructor has already restored the field data by this point, so the order must
			' stay as it is.
			If SerializationHelper.Optimization <> SerializationOptimization.Fast Then
				Me.FixupDeserialization(FieldInfoProviderSingleton.GetInstance())
			End If
		End Sub


		''' <summary>
		''' Sets the value to null for the field with index specified, if the field isn't mandatory. All related entities which use this field will be checked if they
		''' have to be informed.
		''' </summary>
		''' <param name="fieldIndex">The fieldindex to set to NULL</param>
		Protected Overrides Sub PerformDesyncSetupFKFieldChange(ByVal fieldIndex As Integer)
			Dim fieldIndexTyped As LandlordBuyerScriptFieldIndex = CType(fieldIndex, LandlordBuyerScriptFieldIndex)
			
			MyBase.PerformDesyncSetupFKFieldChange(fieldIndex)
						
		End Sub

		''' <summary>Sets the related entity property to the entity specified. </summary>
		<EditorBrowsable(EditorBrowsableState.Never)> _
		Public Overrides Sub SetRelatedEntityProperty(ByVal propertyName As String, ByVal entity As IEntity2)
			' This subtype declares no relations, so every property name is passed to the base
			' unchanged.
			Select Case propertyName
				Case Else
					MyBase.SetRelatedEntityProperty(propertyName, entity)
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
				Case Else
					Exit Select
			End Select
			' The empty Select only falls through, so every call reaches the base implementation.
			MyBase.SetRelatedEntity(relatedEntity, fieldName)
		End Sub

		''' <summary>Reset a fieldname mapped field. Use in Unset methods so a new field change is created and send to the observers.</summary>
		<EditorBrowsable(EditorBrowsableState.Never)> _
		Public Overrides Sub UnsetRelatedEntity(ByVal relatedEntity As IEntity2, ByVal fieldName As String, ByVal signalRelatedEntityManyToOne as Boolean)
			Select Case fieldName 
				Case Else
					Exit Select
			End Select
			' As in SetRelatedEntity, every field name goes to the base.
			MyBase.UnsetRelatedEntity(relatedEntity, fieldName, signalRelatedEntityManyToOne)
		End Sub
		
		'''<summary>
		''' Gets a List of all entity references that this entity holds to other entities.
		''' </summary>
		Public Overrides Function GetDependingRelatedEntities() As List(Of IEntity2)
			Dim toReturn As New List(Of IEntity2)()
				
			' A new list is returned on each call, and it holds only the base's entries.
			toReturn.AddRange(MyBase.GetDependingRelatedEntities())
			Return toReturn
		End Function
		
		'''<summary>
		''' Gets a List of all entity references which reference this entity.
		''' </summary>
		Public Overrides Function GetDependentRelatedEntities() As List(Of IEntity2)
			Dim toReturn As New List(Of IEntity2)()
		
			' This subtype has no entities of its own that reference it, so only the base's
			' entries appear.
			toReturn.AddRange(MyBase.GetDependentRelatedEntities())
			Return toReturn
		End Function
			
		''' <summary>Gets all related data objects which represent a one:x related entity or multiple x:1 related entities, together with the ones of the base classes, if any.</summary>
		Public Overrides Function GetMemberEntityCollections() As List(Of IEntityCollection2)
			Dim toReturn As New List(Of IEntityCollection2)()
			toReturn.AddRange(MyBase.GetMemberEntityCollections())
			Return toReturn
		End Function
		
		<EditorBrowsable(EditorBrowsableState.Never)> _
		Public Overrides Function GetInheritanceInfo() As IInheritanceInfo
			' The lookup uses the same name string passed to SetName, so renaming one without the
			' other breaks the inheritance lookup.
			Return InheritanceInfoProviderSingleton.GetInstance().GetInheritanceInfo("LandlordBuyerScriptEntity", False)
		End Function
	
		''' <summary>Returns the entity type filter in predicate expression form, which forces the use of the subtype inherited from ScriptEntity.</summary>
		''' <returns>ready to use predicate.</returns>
		''' <remarks>Should only be used when querying for ScriptEntity objects directly. Inheriting entities in the hierarchy field list don't have to call this method.</remarks>
		Public Shared Function GetEntityTypeFilter() As IPredicateExpression
			' Adding this predicate to a ScriptEntity query limits the rows to this subtype.
			Return InheritanceInfoProviderSingleton.GetInstance().GetEntityTypeFilter("LandlordBuyerScriptEntity", False)
		End Function

		''' <summary>Returns the entity type filter, which forces the use of the subtype inherited from ScriptEntity.</summary>
		''' <returns>ready to use predicate.</returns>
		''' <remarks>Should only be used when querying for ScriptEntity objects directly. Inheriting entities in the hierarchy field list don't have to call this method.</remarks>
		Public Shared Function GetEntityTypeFilter(ByVal negate As Boolean) As IPredicateExpression
			' With negate set to False this is the same filter as the overload above.
			Return InheritanceInfoProviderSingleton.GetInstance().GetEntityTypeFilter("LandlordBuyerScriptEntity", negate)
		End Function


#Region "Custom Methods"
		''' <summary>Private setup method for the whole instance for serialization.</summary>
		Public Overrides Sub GetObjectData(ByVal info As SerializationInfo, ByVal context As StreamingContext)
			If SerializationHelper.Optimization <> SerializationOptimization.Fast Then
				Dim involvedEntities As IEntityCollection2 = Nothing
				Dim involvedEntity As IEntity2 = Nothing
			End If
			' The base writes all state, including the script fields. This subtype holds no
			' related entity of its own, so it adds nothing to info.
			MyBase.GetObjectData(info, context)
		End Sub
				
		''' <summary>Tests the original value of a field for null. Returns true if null, false otherwise.</summary>
		''' <param name="fieldIndex"><seealso cref="LandlordBuyerScriptFieldIndex"></seealso></param>
		Public Function TestOriginalFieldValueForNull(ByVal fieldIndex As LandlordBuyerScriptFieldIndex) As Boolean
			' The enum is cast to Integer to index Fields, so the LandlordBuyerScriptFieldIndex
			' values must follow the field order built by CreateFields.
			Return Me.Fields(CInt(fieldIndex)).IsNull
		End Function

		''' <summary>Tests the current field value for null. Returns true if null, false otherwise.</summary>
		''' <param name="fieldIndex"><seealso cref="LandlordBuyerScriptFieldIndex"></seealso></param>
		Public Function TestCurrentFieldValueForNull(ByVal fieldIndex As LandlordBuyerScriptFieldIndex) As Boolean
			Return Me.CheckIfCurrentFieldValueIsNull(CInt(fieldIndex))
		End Function
	
		''' <summary>Checks if the current object, which has to be of entity type LandlordBuyerScriptEntity or any subtype, is of a subtype of the entity represented by the parameter passed. </summary>
		''' <param name="typeOfEntity">The type of entity to check against.</param>
		''' <returns>True if the current LandlordBuyerScriptEntity object is of a subtype of the EntityType passed in, false otherwise.</returns>
		<EditorBrowsable(EditorBrowsableState.Never)> _
		Public Overrides Function CheckIfIsSubTypeOf(ByVal typeOfEntity As Integer) As Boolean
			' The integer is cast back to EntityType and turned into its name, so callers must
			' pass an EntityType value cast to Integer.
			Return InheritanceInfoProviderSingleton.GetInstance().CheckIfIsSubTypeOf("LandlordBuyerScriptEntity", CType(typeOfEntity, EntityType).ToString())
		End Function

		''' <summary>Gets all relations of this entity to sibling entities.</summary>
		Public Overrides Function GetAllRelations() As List(Of IEntityRelation)
			' A new Relations object is created on every call.
			Return (New LandlordBuyerScriptRelations()).GetAllRelations()
		End Function
#End Region

		''' <summary>Creates the fields for this entity </summary>
		Protected Overrides Function CreateFields() As IEntityFields2
			' The subtype's EntityType must be used here, so the field set matches this entity
			' rather than plain ScriptEntity.
			Return EntityFieldsFactory.CreateEntityFieldsObject(EntityType.LandlordBuyerScriptEntity)
		End Function
		
		''' <summary>Creates a new instance of the factory related to this entity </summary>
		Protected Overrides Function CreateEntityFactory() As IEntityFactory2
			' The factory comes from the shared factory cache keyed by type, not from a new
			' instance each time.
			Return EntityFactoryCache2.GetEntityFactory(GetType(LandlordBuyerScriptEntityFactory))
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
			Dim toReturn As Dictionary(Of String, Object) = MyBase.GetRelatedData()
			Return toReturn
		End Function

		''' <summary>
		''' Adds the internals from this class to the context. 
		''' </summary>
		Protected Overrides Sub AddInternalsToContext()

			MyBase.AddInternalsToContext()
		End Sub

		''' <summary>
		''' Initializes the class members
		''' </summary>
		Protected Overrides Sub InitClassMembers()
	
			MyBase.InitClassMembers()
		End Sub		
		
		''' <summary>
		''' Initializes the hashtables for the entity type and entity field custom properties.
		''' </summary>
		Private Shared Sub SetupCustomPropertyHashtables()
			' The shared constructor runs once per type. Both dictionaries stay empty here, so
			' readers get empty dictionaries rather than Nothing.
			_customProperties = New Dictionary(Of String, String)()
			_fieldsCustomProperties = New Dictionary(Of String, Dictionary(Of String, String))()
	
		End Sub
		
		''' <summary>
		''' Initializes the class with empty data, as if it is a new Entity.
		''' </summary>
		''' <param name="validator">The validator object for this LandlordBuyerScriptEntity</param>
		''' <param name="fields">Fields of this entity</param>
		Protected Overrides Sub InitClassEmpty(ByVal validator As IValidator, ByVal fields As IEntityFields2)
			MyBase.InitClassEmpty(validator, fields)
			If (fields.State = EntityState.New) Then
				' Field 7 is given the value 7 only when the passed fields are in the New state,
				' so a fetched row keeps the value it was loaded with. The write comes after the
				' base InitClassEmpty, so the base setup cannot overwrite it.
				Me.Fields(7).ForcedCurrentValueWrite(7)
			End If
	
		End Sub
	
#Region "Class Property Declarations"
		''' <summary>Gets the singleton instance to the Relations class which returns at runtime the related elements.</summary>
		''' <remarks>Relations object is not a singleton, only this accessor property is.</remarks>
		Public Shared ReadOnly Property Relations() As LandlordBuyerScriptRelations
			Get
				' Each access builds a new LandlordBuyerScriptRelations. Only the accessor is
				' shared.
				Return New LandlordBuyerScriptRelations()
			End Get
		End Property
		

		''' <summary>Check the current inheritance type of this instance.</summary>
		<Browsable(False), XmlIgnore()> _
		Protected Overrides ReadOnly Property LLBLGenProIsInHierarchyOfType() As InheritanceHierarchyType
			Get
				' TargetPerEntityHierarchy means this subtype and ScriptEntity share one table
				' rather than each having its own.
				Return InheritanceHierarchyType.TargetPerEntityHierarchy
			End Get
		End Property

		<Browsable(False), XmlIgnore()> _
		Protected Overrides ReadOnly Property LLBLGenProIsSubType() As Boolean
			Get
				' Always True, because this class only exists as a subtype of ScriptEntity.
				Return True
			End Get
		End Property

		''' <summary>If this entity instance is engaged in inheritance, this property will return the EntityType value which indicates what specific type of entity this instance is.</summary>
		<Browsable(False), XmlIgnore()> _
		Public Overrides ReadOnly Property LLBLGenProEntityTypeValue() As Integer
			Get
				' This must equal the EntityType passed to CreateFields so the fields and the type
				' value agree.
				Return CInt(EntityType.LandlordBuyerScriptEntity)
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


		''' <summary> The custom properties for the type of this entity instance.</summary>
		<Browsable(False), XmlIgnore()> _
		Public Overrides ReadOnly Property CustomPropertiesOfType() as Generic.Dictionary(Of String, String)
			Get
				' This returns the shared dictionary itself, so any change to it is seen by every
				' instance of this type.
				return LandlordBuyerScriptEntity.CustomProperties
			End Get
		End Property

		''' <summary> The custom field index based properties for this entity type.</summary>
		Public Shared ReadOnly Property FieldsCustomProperties() as Generic.Dictionary(Of String, Generic.Dictionary(Of String, String))
			Get
				return _fieldsCustomProperties
			End Get
		End Property


		''' <summary> The custom field index based properties for the type of this entity instance.</summary>
		<Browsable(False), XmlIgnore()> _
		Public Overrides ReadOnly Property FieldsCustomPropertiesOfType() as Generic.Dictionary(Of String, Generic.Dictionary(Of String, String))
			Get
				return LandlordBuyerScriptEntity.FieldsCustomProperties
			End Get
		End Property

#End Region


		''' <summary> The member names of this entity.</summary>
		Public NotInheritable Class MemberNames
			''' <summary>Document</summary>
			Public Shared ReadOnly Document As String = "Document"
			''' <summary>
			''' The private constructor stops instances being made. Only the shared name constants
			''' are used.
			''' </summary>
			Private Sub New()
			End Sub
		End Class
	End Class
End Namespace
