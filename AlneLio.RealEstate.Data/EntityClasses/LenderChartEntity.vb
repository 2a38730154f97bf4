Imports System
Imports System.ComponentModel
Imports System.Runtime.Serialization
Imports System.Xml.Serialization

Imports SD.LLBLGen.Pro.ORMSupportClasses
Imports AlneLio.RealEstate.Data.HelperClasses
Imports AlneLio.RealEstate.Data.FactoryClasses
Imports AlneLio.RealEstate.Data.RelationClasses

Namespace EntityClasses
	''' <summary>Entity class which represents the entity 'LenderChart' and it's inheritance tree.<br/><br/></summary>
	<Serializable()> _
	Public Class LenderChartEntity
		Inherits ChartEntity

#Region " Custom Property Hashtables Setup (don't include a Conditional attribute, otherwise the call will be removed!) "
		''' <summary>CustomProperty hashtable for this entity, which will be copied to instances of this entity</summary>
		Private Shared _customProperties As Dictionary(Of String, String)
		''' <summary>FieldsCustomProperties hashtable, which will contain hashtables per field in this entity, which in turn will be copied to instances of this entity</summary>
		Private Shared _fieldsCustomProperties As Dictionary(Of String, Dictionary(Of String, String))

		''' <summary>Initializes all custom property hashtables for the type LenderChartEntity</summary>
		Shared Sub New()
			' Runs once, before the first use of the type, so the shared dictionaries exist before
			' any instance or static property reads them.
			SetupCustomPropertyHashtables()
		End Sub

		''' <summary>Initializes the custom property hashtables for this type and its subtypes, if any</summary>
		Private Shared Sub SetupCustomPropertyHashtables()
			' These dictionaries start empty and are shared by every instance. A change made
			' through CustomProperties is seen by all LenderChartEntity objects.
			_customProperties = New Dictionary(Of String, String)()
			_fieldsCustomProperties = New Dictionary(Of String, Dictionary(Of String, String))()
		End Sub

#End Region

#Region " Class Constructors "
		''' <summary> Initializes a new instance of the <see cref="LenderChartEntity"/> class.</summary>
		Public Sub New()
			' Every constructor sets this name after the base constructor has run, so the entity
			' reports this type name however it is created.
			SetName("LenderChartEntity")
		End Sub
		
		''' <summary> Initializes a new instance of the <see cref="LenderChartEntity"/> class.</summary>
		''' <param name="fields">Fields object to set as the fields for this entity.</param>
		Public Sub New(ByVal fields As IEntityFields2)
			MyBase.New(fields)
			SetName("LenderChartEntity")
		End Sub
		
		''' <summary> Initializes a new instance of the <see cref="LenderChartEntity"/> class.</summary>
		''' <param name="validator">The custom validator object for this LenderChartEntity</param>
		Public Sub New(ByVal validator As Global.SD.LLBLGen.Pro.ORMSupportClasses.IValidator)
			MyBase.New(validator)
			SetName("LenderChartEntity")
		End Sub

		''' <summary> Initializes a new instance of the <see cref="LenderChartEntity"/> class.</summary>
		''' <param name="chartid">PK value for LenderChart which data should be fetched into this LenderChart object</param>
		Public Sub New(ByVal chartid As System.String)
			MyBase.New(chartid)
			SetName("LenderChartEntity")
		End Sub

		''' <summary> Initializes a new instance of the <see cref="LenderChartEntity"/> class.</summary>
		''' <param name="chartid">PK value for LenderChart which data should be fetched into this LenderChart object</param>
		''' <param name="validator">The custom validator object for this LenderChartEntity</param>
		Public Sub New(ByVal chartid As System.String, ByVal validator As Global.SD.LLBLGen.Pro.ORMSupportClasses.IValidator)
			MyBase.New(chartid, validator)
			SetName("LenderChartEntity")
		End Sub

		''' <summary>Required for runtime serialization support</summary>
		<EditorBrowsable(EditorBrowsableState.Never)> _
		Protected Sub New(ByVal info As SerializationInfo, ByVal context As StreamingContext)
			MyBase.New(info, context)

			' With Fast optimization the fixup step is skipped, so field info is not reattached
			' here.
			If SerializationHelper.Optimization <> SerializationOptimization.Fast Then
				Me.FixupDeserialization(FieldInfoProviderSingleton.GetInstance())
			End If

		End Sub
#End Region

#Region " Custom Methods "

		''' <summary>Performs the desync setup when a FK field value is set.</summary>
		''' <param name="fieldIndex">Index of the FK field which value is being set</param>
		Protected Overrides Sub PerformDesyncSetupFKFieldChange(ByVal fieldIndex As Integer)
			Dim field As LenderChartFieldIndex = DirectCast(fieldIndex, LenderChartFieldIndex)
			MyBase.PerformDesyncSetupFKFieldChange(fieldIndex)
		End Sub

		''' <summary>Sets the related entity property to the entity specified. If the property is a collection, it will add the entity specified to that collection.</summary>
		''' <remarks>Used by prefetch path logic.</remarks>
		<EditorBrowsable(EditorBrowsableState.Never)> _
		Public Overrides Sub SetRelatedEntityProperty(ByVal propertyName As String, ByVal entity As IEntity2)
			' This type declares no related-entity properties of its own, so every name, known or
			' not, is handled by the base class.
			Select Case propertyName
				Case Else
					MyBase.SetRelatedEntityProperty(propertyName, entity)
			End Select
		End Sub

		''' <summary> Checks if one or more of the properties set are in a one way relation and if so, set those relations on the related entity.</summary>
		<EditorBrowsable(EditorBrowsableState.Never)> _
		Protected Overrides Function CheckOneWayRelations(ByVal propertyName As String) As Boolean
			Dim numberOfOneWayRelations As Integer = 0
			Select Case propertyName
				Case Nothing
					' This type adds no one-way relations, so the count stays 0 and the result
					' comes from the base class alone.
					Return ((numberOfOneWayRelations > 0) Or MyBase.CheckOneWayRelations(Nothing))
				Case Else
					Return MyBase.CheckOneWayRelations(propertyName)
			End Select
		End Function

		''' <summary>Sets the related entity to the property specified, or adds it to the collection specified</summary>
		<EditorBrowsable(EditorBrowsableState.Never)> _
		Public Overrides Sub SetRelatedEntity(ByVal relatedEntity As IEntity2, ByVal fieldName As String)
			' Every field name is passed to the base class, because this type adds no relation
			' fields.
			Select Case fieldName
				Case Else
					MyBase.SetRelatedEntity(relatedEntity, fieldName)
			End Select
		End Sub

		''' <summary> Unsets the related entity from the property specified. If the property is a collection, it will remove the entity from that collection.</summary>
		''' <remarks>Used by EntityCollection.EntityRemovedHandler</remarks>
		<EditorBrowsable(EditorBrowsableState.Never)> _
		Public Overrides Sub UnsetRelatedEntity(ByVal relatedEntity As IEntity2, ByVal fieldName As String, ByVal signalRelatedEntityManyToOne As Boolean)
			' Every field name is passed to the base class, because this type adds no relation
			' fields.
			Select Case fieldName
				Case Else
					MyBase.UnsetRelatedEntity(relatedEntity, fieldName, signalRelatedEntityManyToOne)
			End Select
		End Sub


		''' <summary>Collects all depending related entities, either through depending m:1 relations (GetDependingRelatedEntities()), 1:1 relations (GetDependentRelatedEntities()).</summary>
		''' <returns>A List(Of IEntity2) with all depending related entities.</returns>
		Public Overrides Function GetDependingRelatedEntities() As System.Collections.Generic.List(Of IEntity2)
			' A new list is built on each call, so a caller that changes the result does not
			' change the base class's data.
			Dim toReturn As New List(Of IEntity2)

			toReturn.AddRange(MyBase.GetDependingRelatedEntities())
			Return toReturn
		End Function

		''' <summary>Collects all dependent entities, either through one to one relations (GetDependentRelatedEntities()), referencing relations (GetDependentRelatedChildEntities()).</summary>
		''' <returns>A List(Of IEntity2) with all dependent entities.</returns>
		Public Overrides Function GetDependentRelatedEntities() As System.Collections.Generic.List(Of IEntity2)
			' A new list is built on each call and holds only the base class's dependent entities.
			Dim toReturn As New List(Of IEntity2)

			toReturn.AddRange(MyBase.GetDependentRelatedEntities())
			Return toReturn
		End Function

		''' <summary>Collects all member EntityCollections (1:n and m:n)</summary>
		''' <returns>A List(Of IEntityCollection2) with all member entity collections.</returns>
		Public Overrides Function GetMemberEntityCollections() As System.Collections.Generic.List(Of IEntityCollection2)
			' This type adds no collections of its own, so the list holds only the base class's
			' collections.
			Dim toReturn As New List(Of IEntityCollection2)

			toReturn.AddRange(MyBase.GetMemberEntityCollections())
			Return toReturn
		End Function

#Region "Custom Entity InheritanceInfoProvider Methods"

		''' <summary>Retrieves the inheritance info object used to let this entity be part of an inheritance hierarchy</summary>
		''' <returns>InheritanceInfo object used to let this entity be part of an InheritanceHierarchy</returns>
		<EditorBrowsable(EditorBrowsableState.Never)> _
		Public Overrides Function GetInheritanceInfo() As IInheritanceInfo
			' The name string must match the one passed to SetName and used in the other
			' inheritance lookups in this class. A mismatch makes the provider look up a different
			' or unknown type.
			Return InheritanceInfoProviderSingleton.GetInstance().GetInheritanceInfo("LenderChartEntity", False)
		End Function
		
		''' <summary>Generates an IPredicateExpression which filters on this entity's type. Only applicable for inheritance hierarchies.<br/><br/>
		''' The IPredicateExpression is also built for the subtypes of this type. If a type is abstract, no predicate is built for that type.</summary>
		''' <returns>IPredicateExpression which filters on this entity's type, or an empty IPredicateExpression
		''' if this entity's type isn't used in a hierarchy.</returns>
		Public Shared Function GetEntityTypeFilter() As IPredicateExpression
			' Filters on this type and its subtypes. This overload never negates the filter.
			Return InheritanceInfoProviderSingleton.GetInstance().GetEntityTypeFilter("LenderChartEntity", False)
		End Function

		''' <summary>Generates an IPredicateExpression which filters on this entity's type. Only applicable for inheritance hierarchies.<br/><br/>
		''' The IPredicateExpression is also built for the subtypes of this type. If allowAbstract is false and a type is abstract, no predicate is built for that type.</summary>
		''' <param name="negate">When set to true, negate will issue a NOT IN filter instead of an IN filter</param>
		''' <returns>IPredicateExpression which filters on this entity's type, or an empty IPredicateExpression
		''' if this entity's type isn't used in a hierarchy.</returns>
		Public Shared Function GetEntityTypeFilter(ByVal negate As Boolean) As IPredicateExpression
			' When negate is True, the filter selects every row that is not of this type or its
			' subtypes.
			Return InheritanceInfoProviderSingleton.GetInstance().GetEntityTypeFilter("LenderChartEntity", negate)
		End Function

#End Region

		''' <summary>ISerializable member. Does custom serialization so event handlers do not get serialized.</summary>
		Public Overrides Sub GetObjectData(ByVal info As SerializationInfo, ByVal context As StreamingContext)
			If SerializationHelper.Optimization <> SerializationOptimization.Fast Then
				Dim relatedEntityValue As IEntity2
				Dim relatedCollectionValue As IEntityCollection2 = Nothing
				relatedEntityValue = Nothing
			End If
			MyBase.GetObjectData(info, context)
		End Sub

		''' <summary>Returns true if the original value for the field with the fieldIndex passed in, read from the persistent storage was NULL, False otherwise.</summary>
		''' <param name="fieldIndex">Index of the field to test if that field was NULL in the persistent storage</param>
		''' <returns>true if the field with the passed in index was NULL in the persistent storage, False otherwise</returns>
		Public Function TestOriginalFieldValueForNull(ByVal fieldIndex As LenderChartFieldIndex) As Boolean
			' Checks the value originally read from storage, not the current value. A field set to
			' null after fetching still returns False here.
			Return MyBase.Fields(CInt(fieldIndex)).IsNull
		End Function

		''' <summary>Returns true if the current value for the field with the fieldIndex passed in represents null/not defined, False otherwise.</summary>
		''' <param name="fieldIndex">Index of the field to test if its currentvalue is null/undefined</param>
		''' <returns>true if the field's value isn't defined yet, false otherwise</returns>
		Public Function TestCurrentFieldValueForNull(ByVal fieldIndex As LenderChartFieldIndex) As Boolean
			' Checks the current value, which may differ from the stored one after an edit.
			Return MyBase.CheckIfCurrentFieldValueIsNull(CInt(fieldIndex))
		End Function

		''' <summary>Determines whether this entity is a subType of the entity represented by the passed in enum value.</summary>
		<EditorBrowsable(EditorBrowsableState.Never)> _
		Public Overrides Function CheckIfIsSubTypeOf(ByVal typeOfEntity As Integer) As Boolean
			' The enum value is converted to its name so it can be compared against the string
			' names the inheritance provider uses.
			Return InheritanceInfoProviderSingleton.GetInstance().CheckIfIsSubTypeOf("LenderChartEntity", CType(typeOfEntity, EntityType).ToString())
		End Function

		''' <summary>Gets a list of all the EntityRelation objects the type of this instance has.</summary>
		''' <returns>A list of all the EntityRelation objects the type of this instance has.</returns>
		Public Overrides Function GetAllRelations() As List(Of IEntityRelation)
			' A new relations object is created on every call.
			Return New LenderChartRelations().GetAllRelations()
		End Function

		''' <summary>Creates a new instance of the fields object of this entity.</summary>
		Protected Overrides Function CreateFields() As IEntityFields2
			' The fields object is built for the lender chart type, so field indexes such as the
			' one used in InitClassEmpty refer to this layout.
			Return EntityFieldsFactory.CreateEntityFieldsObject(EntityType.LenderChartEntity)
		End Function

		''' <summary>Creates the entity factory for this type.</summary>
		Protected Overrides Function CreateEntityFactory() As IEntityFactory2
			' The factory is taken from a shared cache, so repeated calls return the cached
			' factory rather than building a new one.
			Return EntityFactoryCache2.GetEntityFactory(GetType(LenderChartEntityFactory))
		End Function

		''' <summary>Adds the member collections to the collections queue (base first)</summary>
		Protected Overrides Sub AddToMemberEntityCollectionsQueue(ByVal collectionsQueue As Queue(Of IEntityCollection2))
			' Add and Get must visit the queue in the same order, base class first, or collections
			' would be restored into the wrong members.
			MyBase.AddToMemberEntityCollectionsQueue(collectionsQueue)
		End Sub

		''' <summary>Gets the member collections queue from the queue (base first)</summary>
		Protected Overrides Sub GetFromMemberEntityCollectionsQueue(ByVal collectionsQueue As Queue(Of IEntityCollection2))
			' Reads in the same base-first order used by AddToMemberEntityCollectionsQueue.
			MyBase.GetFromMemberEntityCollectionsQueue(collectionsQueue)
		End Sub

		''' <summary>Determines whether the entity has populated member collections</summary>
		Protected Overrides Function HasPopulatedMemberEntityCollections() As Boolean
			Return MyBase.HasPopulatedMemberEntityCollections()
		End Function

		''' <summary>Creates the member collections queue.</summary>
		Protected Overrides Sub CreateMemberEntityCollectionsQueue(ByVal collectionsQueue As Queue(Of IEntityCollection2), ByVal requiredQueue As Queue(Of Boolean))
			' Nothing is queued beyond the base class's collections.
			MyBase.CreateMemberEntityCollectionsQueue(collectionsQueue, requiredQueue)
			Dim toAdd As IEntityCollection2 = Nothing
		End Sub

		''' <summary>Creates the ITypeDefaultValue instance used to provide default values for value types which aren't of type nullable(of T)</summary>
		Protected Overrides Function CreateTypeDefaultValueProvider() As ITypeDefaultValue
			' Provides the default values used for value-type fields that are not nullable.
			Return New TypeDefaultValue()
		End Function

		''' <summary>Gets all related data objects, stored by name. The name is the field name mapped onto the relation for that particular data element.</summary>
		''' <returns>Dictionary with per name the related referenced data element, which can be an entity collection or an entity or null/Nothing</returns>
		Public Overrides Function GetRelatedData() As Dictionary(Of String, Object)
			' The base dictionary is returned as it is, because this type adds no related data of
			' its own.
			Dim toReturn As Dictionary(Of String, Object) = MyBase.GetRelatedData()
			Return toReturn
		End Function

		''' <summary>Adds the internals to the active context.</summary>
		Protected Overrides Sub AddInternalsToContext()
			MyBase.AddInternalsToContext()
		End Sub

		''' <summary>Initializes the class members</summary>
		Protected Overrides Sub InitClassMembers()
			MyBase.InitClassMembers()
		End Sub

		''' <summary>Initializes the class with empty data, as if it is a new Entity.</summary>
		''' <param name="validator">The validator object for this LenderChartEntity</param>
		''' <param name="fields">Fields of this entity</param>
		Protected Overrides Sub InitClassEmpty(ByVal validator As IValidator, ByVal fields As IEntityFields2)
			MyBase.InitClassEmpty(validator, fields)
			' InitClassEmpty also runs for fields passed in from outside, so the state check, not
			' the constructor used, decides whether the marker is written.
			If fields.State = EntityState.[New] Then
				' Forces the type marker into field 8 so that new records are stored as lender
				' charts in the shared chart table. It is written only when the fields are in the
				' New state, so fetched records keep the value read from storage. The index and
				' the value must match the field layout built by CreateFields.
				MyBase.Fields(8).ForcedCurrentValueWrite("4")
			End If
		End Sub

#End Region

#Region " Class Property Declarations "
		''' <summary> The relations object holding all relations of this entity with other entity classes.</summary>
		Public Shared ReadOnly Property Relations() As RelationClasses.LenderChartRelations
			Get
				' Each access returns a new instance. Code that reads this property repeatedly
				' should keep a reference to one instance.
				Return New RelationClasses.LenderChartRelations()
			End Get
		End Property

		''' <summary> Gets all custom properties for this type</summary>
		Public Shared ReadOnly Property CustomProperties() As Dictionary(Of String, String)
			Get
				Return _customProperties
			End Get
		End Property

		''' <summary> Gets the custom properties for this type</summary>
		<XmlIgnore()> _
		<Browsable(False)> _
		Public Overrides ReadOnly Property CustomPropertiesOfType() As Dictionary(Of String, String)
			Get
				Return CustomProperties
			End Get
		End Property
		''' <summary> Gets all field's custom properties for this type</summary>
		Public Shared ReadOnly Property FieldsCustomProperties() As Dictionary(Of String, Dictionary(Of String, String))
			Get
				Return _fieldsCustomProperties
			End Get
		End Property

		''' <summary> Gets the field's custom properties for this type</summary>
		<XmlIgnore()> _
		<Browsable(False)> _
		Public Overrides ReadOnly Property FieldsCustomPropertiesOfType() As Dictionary(Of String, Dictionary(Of String, String))
			Get
				Return FieldsCustomProperties
			End Get
		End Property

		''' <summary>Gets inheritance hierarchy type. </summary>
		<Browsable(False), XmlIgnore()> _
		Protected Overrides ReadOnly Property LLBLGenProIsInHierarchyOfType() As InheritanceHierarchyType
			Get
				' All chart subtypes live in one table and are told apart by a type value. Queries
				' on this type depend on the filter from GetEntityTypeFilter to exclude other
				' chart kinds.
				Return InheritanceHierarchyType.TargetPerEntityHierarchy
			End Get
		End Property

		''' <summary>Returns true if this entity is a subtype, false otherwise.</summary>
		<Browsable(False), XmlIgnore()> _
		Protected Overrides ReadOnly Property LLBLGenProIsSubType() As Boolean
			Get
				Return True
			End Get
		End Property

		''' <summary>Returns the type value of this entity.</summary>
		<Browsable(False), XmlIgnore()> _
		Public Overrides ReadOnly Property LLBLGenProEntityTypeValue() As Integer
			Get
				' Fixed per type and the same for every instance. It must stay unique among the
				' types in this hierarchy.
				Return 35
			End Get
		End Property

#End Region

		''' <summary> Models the members with a member name.</summary>
		Public NotInheritable Class MemberNames
			Private Sub New()
			End Sub
		End Class
	End Class
End Namespace
