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
	''' Entity class which represents the entity 'SellerChart'.<br/><br/>
	''' 
	''' </summary>
	<Serializable()> _
	Public Class SellerChartEntity
		Inherits ChartEntity
		
#Region "Class Member Declarations"
		''' <summary>
		''' These are separate from the base ChartEntity dictionaries. The Overloads shared
		''' properties below expose these, not the base ones.
		''' </summary>
		Private Shared _customProperties As Dictionary(Of String, String)
		Private Shared _fieldsCustomProperties As Dictionary(Of String, Dictionary(Of String, String))
#End Region

		''' <summary>
		''' Static CTor for setting up custom property hashtables. Is executed before the first instance of this entity class or derived classes is constructed.
		''' </summary>
		Shared Sub New()
			' Fills this subtype's dictionaries before the first SellerChartEntity is built.
			SetupCustomPropertyHashtables()
		End Sub
		
		''' <summary> Default constructor.</summary>
		Public Sub New()
			MyBase.New()
            ' Called after the base constructor, so this name replaces whatever name ChartEntity
            ' set.
            SetName("SellerChartEntity")
		End Sub
				
		''' <summary> Constructor to create a new entity using initial values.</summary>
		''' <remarks>Uses the default field constructor.</remarks>
		Public Sub New(ByVal fields As IEntityFields2)
			MyBase.New(fields)
            ' Calls the base constructor with the supplied fields, then renames the entity to this
            ' subtype.
            SetName("SellerChartEntity")
		End Sub
		
				
		''' <summary> CTor</summary>
		''' <param name="validator">The custom validator object for this SellerChartEntity</param>
		Public Sub New(ByVal validator As IValidator)
			MyBase.New(validator)
            SetName("SellerChartEntity")
		End Sub

		''' <summary> CTor</summary>
		''' <param name="Chartid"></param>
		Public Sub New(ByVal chartid As String )
			' The chart id goes to ChartEntity, which owns the Chartid field.
			MyBase.New(chartid)
            SetName("SellerChartEntity")
		End Sub
				
		''' <summary>CTor</summary>
		''' <param name="Chartid"></param><param name="validator">The custom validator object for this SellerChartEntity</param>
		Public Sub New(ByVal chartid As String , ByVal validator As IValidator)
			MyBase.New(chartid , validator)
            SetName("SellerChartEntity")
		End Sub			
								
		''' <summary>Protected constructor for deserialization</summary>
		<EditorBrowsable(EditorBrowsableState.Never)>
		Protected Sub New(ByVal info As SerializationInfo, ByVal context As StreamingContext)
			MyBase.New(info, context)
			' With Fast optimization the fixup is skipped, the same as in the base deserialization
			' path.
			If SerializationHelper.Optimization <> SerializationOptimization.Fast Then
				FixupDeserialization(FieldInfoProviderSingleton.GetInstance())
			End If

		End Sub
		Protected Overrides Sub PerformDesyncSetupFKFieldChange(fieldIndex As Integer)
			Dim fieldIndexEnum As SellerChartFieldIndex = CType(fieldIndex, SellerChartFieldIndex)
			MyBase.PerformDesyncSetupFKFieldChange(fieldIndex)
		End Sub
		
#Region "Custom Entity code"
		
		
#End Region

		#If Not CF Then
		''' <summary>Sets the related entity property to the entity specified. If the propertyname specified is recognized as a valid property name which represents a related entity property,
		''' it tries to set that entity to the property, otherwise the base class handles it.</summary>
		<EditorBrowsable(EditorBrowsableState.Never)>
		 Public Overrides Sub SetRelatedEntityProperty(ByVal propertyName As String, ByVal entity as IEntity2)
			' No properties are specific to this subtype. Every name is handed to ChartEntity, so
			' the relations declared there still work on a seller chart.
			Select Case propertyName			
			Case Else	
   				MyBase.SetRelatedEntityProperty(propertyName, entity)
		End Select
		End Sub
		#end if
		
		#If Not CF Then
		''' <summary>Gets a value indicating whether the related property indicated by propertyName consists of 1:1 related elements in memory.</summary>
		''' <param name="propertyName">The related entity member to check</param>
		''' <returns>true if the specified relation property is a one-to-one relationship and the related entity is in memory, false otherwise</returns>
		<EditorBrowsable(EditorBrowsableState.Never)>
		Protected Overrides Function CheckOneWayRelations(propertyName As String) As Boolean
			Dim numberOfOneWayRelations As Integer = 0
			
			Select Case propertyName
			   Case Nothing
				 ' No one-way relations are added here, so the answer for Nothing comes from
				 ' ChartEntity. Or evaluates both sides.
				 Return numberOfOneWayRelations>0 Or MyBase.CheckOneWayRelations(Nothing)
			End Select
			Return MyBase.CheckOneWayRelations(propertyName)
		End Function
		#end if
		
		#If Not CF Then
		''' <summary> Sets the related entity to the parameter relatedEntity and assigns it to this instance, referenced by the field with name fieldName. When fieldName is specified as empty string,
		''' the related entity is assigned to ALL references to that entity type into this entity instance. </summary>
		''' <param name="relatedEntity">Entity instance which is related to this entity. </param>
		''' <param name="fieldName">Name of the field which references the related entity. Can be empty string, then the reference is set to all references of the type of the related entity, available in this entity</param>
		<EditorBrowsable(EditorBrowsableState.Never)>
		Public Overrides Sub SetRelatedEntity(ByVal relatedEntity As IEntity2, ByVal fieldName As String)
			' Delegates every fieldName, including the empty string, to ChartEntity.
			Select Case fieldName			
			 Case Else
				MyBase.SetRelatedEntity(relatedEntity, fieldName)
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
			' Delegates every field name to ChartEntity.
			Select Case fieldName
			Case Else
				MyBase.UnsetRelatedEntity(relatedEntity, fieldName, signalRelatedEntityManyToOne)
			End Select
		End Sub
		#end if
				
		''' <summary>Gets a referenced list of all the depending entities of this entity. So every other entity which has a relation pointing with its primary key to a field
		''' in this entity is returned by this method. This method does recurse not over dependent entities of the dependent entities of this entity.
		''' This method is used by the Delete() method to delete all depending entities of this entity.</summary>
		''' <returns>Referenced list of all depending entities of this entity</returns>
		Public Overrides Function GetDependingRelatedEntities() As List(Of IEntity2)
			Dim toReturn As New List(Of IEntity2)()
			' The base entries are copied into a new list, so callers may change the result
			' without touching anything the base keeps.
			toReturn.AddRange(MyBase.GetDependingRelatedEntities())
			Return toReturn
		End Function

		''' <summary>Gets a referenced list of all the dependent entities of this entity. So every other entity in the system to which this entity points with its primary key into
		''' a field in the physical representation in that other entity. This method does recurse over dependent entities of the dependent entities of this entity.
		''' This method is used by the save logic to make sure save cascading will also save those entities which have a pointer to this entity in their primary key fields.</summary>
		''' <returns>Referenced list of all dependent entities of this entity</returns>
		Public Overrides Function GetDependentRelatedEntities() As List(Of IEntity2)
			Dim toReturn As New List(Of IEntity2)()
			' Adds nothing of its own. The save cascade for a seller chart is exactly that of
			' ChartEntity.
			toReturn.AddRange(MyBase.GetDependentRelatedEntities())
			Return toReturn
		End Function


		''' <summary>Collects all member collections of related entities of this entity and add those to the toFetch queue. This method does recurse over dependent entities of the dependent entities of this entity.
		''' This method is used by the fetchlogic and by GetMultiMemberCollectionsFromCacheOrDatabase().</summary>
		''' <returns>toFetch queue containing newly discovered collections to descend to. The list is never null.</returns>
		Public Overrides Function GetMemberEntityCollections() As List(Of IEntityCollection2)
			Dim toReturn As New List(Of IEntityCollection2)()
			' Only the base collections are returned, in a fresh list.
			toReturn.AddRange(MyBase.GetMemberEntityCollections())
			Return toReturn
		End Function
						
		#If Not CF Then
		''' <summary>Gets the inheritance info object to perform inheritance related processing</summary>
		<EditorBrowsable(EditorBrowsableState.Never)>
		Public Overrides Function GetInheritanceInfo() As IInheritanceInfo
			' The name must match the name this subtype is registered under with the inheritance
			' info provider. Renaming the class without changing that registration breaks
			' inheritance lookups.
			Return InheritanceInfoProviderSingleton.GetInstance().GetInheritanceInfo("SellerChartEntity", False)
		End Function
		#end if

		Public Overloads Shared Function GetEntityTypeFilter() As IPredicateExpression
			' Builds a predicate that limits a query on the chart hierarchy to this subtype. Use
			' it when fetching through ChartEntity so that other chart kinds are excluded.
			Return InheritanceInfoProviderSingleton.GetInstance().GetEntityTypeFilter("SellerChartEntity", False)
		End Function
				
		Public Overloads Shared Function GetEntityTypeFilter(negate As Boolean) As IPredicateExpression
			' With negate True, the filter selects the rows that are not seller charts.
			Return InheritanceInfoProviderSingleton.GetInstance().GetEntityTypeFilter("SellerChartEntity", negate)
		End Function		
		
		#If Not CF Then
		''' <summary>Implements the GetObjectData function which is part of the ISerializable interface. Serializes the content of this entity using .NET serialization</summary>
		''' <param name="info">serialization info</param>
		''' <param name="context">serialization context</param>
		public overrides sub GetObjectData(info As SerializationInfo, context As StreamingContext)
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
						
		''' <summary> Returns true if the original value for the Field indicated through parameter fieldIndex is null.</summary>
		''' <param name="fieldIndex">Index of field to test if that field's original value is NULL</param>
		''' <returns>true if the field's original value is NULL, false otherwise.</returns>
		Public Function TestOriginalFieldValueForNull(fieldIndex As SellerChartFieldIndex)As Boolean
			Return DirectCast(Fields(fieldIndex), IEntityFieldCore).IsNull
		End Function
		
		''' <summary> Returns true if the current value for the Field indicated through parameter fieldIndex is null.</summary>
		''' <param name="fieldIndex">Index of field to test if that field's original value is NULL</param>
		''' <returns>true if the field's original value is NULL, false otherwise.</returns>
		Public Function TestCurrentFieldValueForNull(fieldIndex As SellerChartFieldIndex)As Boolean
			Return CheckIfCurrentFieldValueIsNull(fieldIndex)
		End Function
		
		#If Not CF Then
        ''' <summary>Checks if this entity is a subType of the entity represented by typeOfEntity, or if this entity is of that type. If typeOfEntity is equal to the entity type represented by this
		''' instance, true is returned. If this entity is a super type of typeOfEntity, false is returned.
		''' This method is used recursively.</summary>
		''' <param name="typeOfEntity">EntityType instance.</param>
		''' <returns>true if the type represented by this class is a subtype of the type represented by typeOfEntity, or if they are equal</returns>
		<EditorBrowsable(EditorBrowsableState.Never)>
		Public Overrides Function CheckIfIsSubTypeOf(typeOfEntity As Integer) As Boolean
			' The integer is converted to its EntityType name. A value that is not defined in the
			' enum becomes its digits as text and will not match any entity name.
			Return InheritanceInfoProviderSingleton.GetInstance.CheckIfIsSubTypeOf("SellerChartEntity", CType(typeOfEntity, AlneLio.RealEstate.Data.EntityType).ToString())
		End function
		#end if
		
		''' <summary> Gets (or creates if not yet created) the 'SellerChartRelations' relation objects.</summary>
		Public Overrides Function GetAllRelations() As List(Of IEntityRelation)
			' Built on each call from SellerChartRelations, which replaces the base relation set
			' for this type.
			Return new SellerChartRelations().GetAllRelations()
		End Function
		
		''' <summary> Creates new fields collection of type 'SellerChartEntity'.</summary>
		''' <returns>Newly created IEntityFields2 object</returns>
		Protected Overrides Function CreateFields() As IEntityFields2
			' Overrides the base field layout with the SellerChart field set. Index 8, used in
			' InitClassEmpty, refers to this set.
			Return EntityFieldsFactory.CreateEntityFieldsObject(AlneLio.RealEstate.Data.EntityType.SellerChartEntity)
		End Function

		''' <summary> Creates a new entityfactory instance of the type 'SellerChartEntityFactory'.</summary>
		''' <returns>Newly created IEntityFactory2 object</returns>
		Protected Overrides Function CreateEntityFactory() As IEntityFactory2
			' Returns the cached SellerChart factory, so fetches create this subtype and not a
			' plain ChartEntity.
			Return EntityFactoryCache2.GetEntityFactory(GetType(SellerChartEntityFactory))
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
			' The base dictionary is returned as it is, without copying. This subtype adds no
			' entries.
			Dim toReturn As Dictionary(Of String, Object) = MyBase.GetRelatedData()
			Return toReturn
		End Function
		
		

#Region "Custom Entity code"

	
#End Region

		''' <summary>Adds the internals to the context stack of this entity for use in the current fetch.</summary>
		Protected Overrides Sub AddInternalsToContext()
			' No internals of its own. Only the base internals are added to the fetch context.
			MyBase.AddInternalsToContext()
		End Sub

		''' <summary>Initializes the class members</summary>
		Protected Overrides Sub InitClassMembers()
			' The base members are initialized and nothing is added, so ChartEntity's injection
			' and completion steps still run.
			MyBase.InitClassMembers()
		End Sub


		''' <summary>Initializes the hashtables for the entity type and entity field custom properties. </summary>
		Private Shared Sub SetupCustomPropertyHashtables()
			' Empty on purpose. This subtype defines no custom properties, and a lookup of the
			' base properties through these getters finds nothing.
			_customProperties = New Dictionary(Of String, String)()
			_fieldsCustomProperties = New Dictionary(Of String, Dictionary(Of String, String))()
		End Sub

		''' <summary> Initializes the class with empty data, as if it is a new Entity.</summary>
		''' <param name = "validator">The validator object for this SellerChartEntity</param>
		''' <param name = "fields">Fields of this entity</param>
		Protected Overrides Sub InitClassEmpty(validator As IValidator, fields As IEntityFields2)
			' The base runs first. Writing the type value afterwards keeps base initialization
			' from overwriting it.
			MyBase.InitClassEmpty(validator, fields)
				' Only new field sets get the type value. Entities built from fields in another
				' state keep whatever value they already hold.
				If (fields.State = SD.LLBLGen.Pro.ORMSupportClasses.EntityState.New) Then
				  ' Field 8 receives "2", the type marker for a new seller chart.
				  ' ForcedCurrentValueWrite stores the value directly into the field instead of
				  ' going through the normal SetValue path.
				  DirectCast(Me.Fields(8), IEntityFieldCore).ForcedCurrentValueWrite("2")
			end If
			' __LLBLGENPRO_USER_CODE_REGION_START InitClassEmpty 
			' __LLBLGENPRO_USER_CODE_REGION_END
		End Sub
		

		''' <summary>The relations object holding all relations of this entity with other entity classes.</summary>
		Public Shared Shadows ReadOnly Property Relations() As SellerChartRelations
			Get
				' Shadows the base property. SellerChartEntity.Relations gives the subtype
				' relations, while ChartEntity.Relations still gives the base ones.
				Return New SellerChartRelations()
			End Get
		End Property

		''' <summary>Dictionary containing the custom properties for the entity type. The Key is the name of the custom property, value is the value of the custom property. </summary>
		Public Overloads Shared ReadOnly Property CustomProperties() As Dictionary(Of String, String)
			Get
				' Returns this subtype's own shared dictionary, which is always empty.
				Return _customProperties
			End Get
		End Property

		''' <summary>Dictionary containing the custom properties for the entity type. The Key is the name of the custom property, value is the value of the custom property. </summary>
		''' <remarks>Because of the fact that most custom properties are used at design-time, this property is marked as non-browsable and as XmlIgnore, so the designer code won't try
		''' to stream the contents of this property.</remarks>
		<Browsable(False), XmlIgnore()> _
		Public Overrides ReadOnly Property CustomPropertiesOfType() As Dictionary(Of String, String)
			Get
				Return SellerChartEntity.CustomProperties
			End Get
		End Property

		''' <summary>Dictionary containing the custom properties for the entity fields found in this entity type. The set belonging to a particular field is addessed through the key below in the first dictionary, and consists
		''' of tuples of Customproperty name+value pairs. </summary>
		Public Overloads Shared ReadOnly Property FieldsCustomProperties() As Dictionary(Of String, Dictionary(Of String, String))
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
				Return SellerChartEntity.FieldsCustomProperties
			End Get
		End Property

				
	
		Public NotInheritable Class MemberNames
			Private Sub New()
			End Sub
		End Class
		
		''' <summary>Gets the inheritance information for this entity.</summary>
		<Browsable(False),XmlIgnore()> _
		Protected Overrides ReadOnly Property LLBLGenProIsInHierarchyOfType() As InheritanceHierarchyType
			Get
				' Places this entity in a target-per-entity-hierarchy. All chart kinds share
				' storage, and the type field tells them apart.
				Return InheritanceHierarchyType.TargetPerEntityHierarchy
			End Get
		End Property
		
		''' <summary> Returns true if this entity is a subType of another entity. Otherwise false.</summary>
		<Browsable(False),XmlIgnore()> _
		Protected Overrides ReadOnly Property LLBLGenProIsSubType() As Boolean
			Get
				' Always True, because SellerChartEntity derives from ChartEntity.
				Return True
			End Get
		End Property

		''' <summary> Returns the AlneLio.RealEstate.Data.EntityType enumeration value for this entity, which matches this type of entity. </summary>
		<Browsable(False),XmlIgnore()> _
		Public Overrides ReadOnly Property LLBLGenProEntityTypeValue() As Integer
			Get
				' Must equal the EntityType enum value for SellerChartEntity. It is kept in step
				' with the enum, not derived from it.
				Return 81
			End Get
		End Property

	End Class
End Namespace
