Imports System
Imports System.ComponentModel
Imports System.Collections
Imports System.Collections.Generic
Imports AlneLio.RealEstate.Data.FactoryClasses
Imports AlneLio.RealEstate.Data.HelperClasses
Imports AlneLio.RealEstate.Data.RelationClasses
Imports SD.LLBLGen.Pro.ORMSupportClasses
Imports System.Runtime.Serialization
Imports System.Xml.Serialization


Namespace EntityClasses
	
	''' <summary>
	''' Subtype of ChartEntity within a single-table hierarchy; every constructor names the entity
	''' after its base constructor runs, so this subtype's name is the last one set.
	''' </summary>
	<Serializable()> _
	Public Class BuyerChartEntity
		Inherits ChartEntity
		
		Private Shared _customProperties As Dictionary(Of String, String)
		Private Shared _fieldsCustomProperties As Dictionary(Of String, Dictionary(Of String, String))
		#Region "Class Member Declarations"
		#End Region
		
		''' <summary>Static CTor for setting up custom property hashtables.</summary>
		Shared Sub New ()
			' Runs once per AppDomain, before first use, so the shared dictionaries exist before
			' any instance or static property reads them.
			SetupCustomPropertyHashtables()
		End Sub
		
		''' <summary>CTor</summary>
		Public Sub New() 
			MyBase.New()
			' Set after the base constructor so the name this entity reports is
			' "BuyerChartEntity", not the supertype's.
			Me.SetName("BuyerChartEntity")
		End Sub 

		''' <summary>CTor</summary>
		''' <param name="fields">Fields object to set as the fields for this entity.</param>
		Public Sub New(ByVal fields As IEntityFields2)
			MyBase.New(fields)
			Me.SetName("BuyerChartEntity")
		End Sub

		''' <summary>CTor</summary>
		''' <param name="validator">The custom validator object for this BuyerChartEntity</param>
		Public Sub New(ByVal validator As IValidator)
			MyBase.New(validator)
			Me.SetName("BuyerChartEntity")
		End Sub

		''' <summary>CTor</summary>
		''' <param name="chartid">PK value for BuyerChart which data should be fetched into this BuyerChart object</param>
		Public Sub New(ByVal chartid As System.String)
			MyBase.New(chartid)
			Me.SetName("BuyerChartEntity")
		End Sub 
		
		''' <summary>CTor</summary>
		''' <param name="chartid">PK value for BuyerChart which data should be fetched into this BuyerChart object</param>
		''' <param name="validator">The custom validator object for this BuyerChartEntity</param>
		Public Sub New(ByVal chartid As System.String, ByVal validator As IValidator)
			MyBase.New(chartid, validator)
			Me.SetName("BuyerChartEntity")
		end sub
		
		''' <summary>Protected CTor for deserialization</summary>
		<EditorBrowsable(EditorBrowsableState.Never)> _
		Protected Sub New(ByVal info as SerializationInfo, ByVal context as StreamingContext)
			MyBase.New(info, context)
			' Fast optimization leaves out the fixup step; any other setting rebuilds field info
			' through the provider singleton.
			if(SerializationHelper.Optimization = SerializationOptimization.Fast) then
			else
				FixupDeserialization(FieldInfoProviderSingleton.GetInstance())
			End If

		End Sub



		''' <summary>
		''' The cast requires fieldIndex to lie within the BuyerChartFieldIndex layout; the change
		''' itself is handled by the base.
		''' </summary>
		Protected Overrides Sub PerformDesyncSetupFKFieldChange(ByVal fieldIndex as Integer)
			Dim realFieldIndex as BuyerChartFieldIndex = CType(fieldIndex, BuyerChartFieldIndex)
			MyBase.PerformDesyncSetupFKFieldChange(fieldIndex)
		End Sub


		<EditorBrowsable(EditorBrowsableState.Never)> _
		Public Overrides Sub SetRelatedEntityProperty(ByVal propertyName As String, ByVal entity As IEntity2)
			Dim collection as String = propertyName
			MyBase.SetRelatedEntityProperty(propertyName, entity)
		End Sub
		
		<EditorBrowsable(EditorBrowsableState.Never)> _
		Protected Overrides Function CheckOneWayRelations(ByVal propertyName As String) As Boolean
			Dim noOfFKLinkedFields as Integer = 0
			' No one-way relations are added here, so both the Nothing case and named properties
			' resolve through the base.
			Select Case propertyName
				Case Nothing
					Return noOfFKLinkedFields > 0 Or MyBase.CheckOneWayRelations(CType(Nothing, String))
				Case Else
					Return MyBase.CheckOneWayRelations(propertyName)
			End Select
		End Function
		
		<EditorBrowsable(EditorBrowsableState.Never)> _
		Public Overrides Sub SetRelatedEntity(ByVal relatedEntity As IEntity2, ByVal fieldName As String)
			Dim collection as String = fieldName
			MyBase.SetRelatedEntity(relatedEntity, fieldName)
		End Sub
		<EditorBrowsable(EditorBrowsableState.Never)> _
		Public Overrides Sub UnsetRelatedEntity(ByVal relatedEntity As IEntity2, ByVal fieldName As String, ByVal signalRelatedEntityManyToOne As Boolean)
			Dim collection as String = fieldName
			MyBase.UnsetRelatedEntity(relatedEntity, fieldName, signalRelatedEntityManyToOne)
		End Sub

		Public Overrides Function GetDependingRelatedEntities() As System.Collections.Generic.List(Of SD.LLBLGen.Pro.ORMSupportClasses.IEntity2)
			Dim toReturn As new List(Of IEntity2)()
			' A new list is returned on each call, so callers may change it without touching base
			' state; its contents come only from the base.
			toReturn.AddRange(MyBase.GetDependingRelatedEntities())
			Return toReturn
		End Function

		Public Overrides Function GetDependentRelatedEntities() As System.Collections.Generic.List(Of SD.LLBLGen.Pro.ORMSupportClasses.IEntity2)
			Dim toReturn As New List(Of IEntity2)()
			toReturn.AddRange(MyBase.GetDependentRelatedEntities())
			Return toReturn
		End Function

		Public Overrides Function GetMemberEntityCollections() As System.Collections.Generic.List(Of SD.LLBLGen.Pro.ORMSupportClasses.IEntityCollection2)
			Dim toReturn As New List(Of IEntityCollection2)()
			toReturn.AddRange(MyBase.GetMemberEntityCollections())
			Return toReturn
		End Function

		<EditorBrowsable(EditorBrowsableState.Never)> _
		Public Overrides Function GetInheritanceInfo() As IInheritanceInfo
			' False requests the info without negation; the string must match the name registered
			' with the inheritance provider.
			Return InheritanceInfoProviderSingleton.GetInstance().GetInheritanceInfo("BuyerChartEntity", False)
		End Function
		
		''' <summary>
		''' Restricts a query on the shared hierarchy to BuyerChart rows.
		''' </summary>
		Public Shared Function GetEntityTypeFilter() As IPredicateExpression
			return InheritanceInfoProviderSingleton.GetInstance().GetEntityTypeFilter("BuyerChartEntity", False)
		End Function
		''' <summary>
		''' With negate True the filter matches every row that is not a BuyerChart.
		''' </summary>
		Public Shared Function GetEntityTypeFilter(ByVal negate As Boolean) As IPredicateExpression
			return InheritanceInfoProviderSingleton.GetInstance().GetEntityTypeFilter("BuyerChartEntity", negate)
		End Function

#Region "GetObjectData"
		''' <summary>Method which will construct a serialization stream of this entity.</summary>
		''' <param name="info">Serialization info.</param>
		''' <param name="context">Serialization context.</param>
		Public Overrides Sub GetObjectData(ByVal info As System.Runtime.Serialization.SerializationInfo, ByVal context As System.Runtime.Serialization.StreamingContext)
			' Serialization itself is done by the base, for every optimization setting.
			if (SerializationHelper.Optimization <> SerializationOptimization.Fast) then
				Dim relatedEntity As IEntity2
				Dim collection As IEntityCollection2 = Nothing
				relatedEntity = Nothing
			End If

			MyBase.GetObjectData(info, context)
		End Sub

#End Region


#Region "Custom Entity code"

#End Region

#Region "Included Code"
#Region "Parameterless Public Methods"
		''' <summary>Tests the original field value for null.</summary>
		''' <param name="fieldIndex">Index of the field.</param>		
		Public Function TestOriginalFieldValueForNull(ByVal fieldIndex As BuyerChartFieldIndex) As Boolean
			' Reads the field's IsNull flag, not its current value; the enum is cast to Integer,
			' so it must follow the same order as the fields collection.
			Return Me.Fields(CInt(fieldIndex)).IsNull
		End Function
		
		''' <summary>Tests the current field value for null.</summary>
		''' <param name="fieldIndex">Index of the field.</param>		
		Public Function TestCurrentFieldValueForNull(ByVal fieldIndex As BuyerChartFieldIndex) As Boolean
			' Checks the current, possibly changed, value through the base rather than the IsNull
			' flag.
			Return MyBase.CheckIfCurrentFieldValueIsNull(cInt(fieldIndex))
		End Function
#End Region

#Region "IsSubTypeOf methods"
		''' <summary>Determines whether this entity is a subtype of the entity represented by the passed in enum value, which represents a value in the EntityType enum</summary>
		''' <param name="typeOfEntity">Type of entity.</param>
		<EditorBrowsable(EditorBrowsableState.Never)> _
		Public Overrides Function CheckIfIsSubTypeOf(ByVal typeOfEntity As Integer) As Boolean
			' typeOfEntity is turned into an EntityType name; a number outside the enum gives its
			' digits as the name.
			Return InheritanceInfoProviderSingleton.GetInstance().CheckIfIsSubTypeOf("BuyerChartEntity", CType(typeOfEntity, EntityType).ToString())
		End Function
#End Region

#Region "Hierarchy Related (Inheritance) Code "
		''' <summary>Gets all relations of this Entity, including those of any super/subtype</summary>
		''' <returns>List with IEntityRelation objects</returns>
		Public Overrides Function GetAllRelations() As List(Of IEntityRelation)
			' A new relations object is built on every call.
			Return (New BuyerChartRelations()).GetAllRelations()
		End Function

#End Region

#Region "Custom Persistence Code"

#End Region

#Region "Custom Fetch/Refetch Code"

#End Region

#End Region

#Region "Custom Code"

#End Region

#Region "Class Property Declarations"
		''' <summary>Creates the fields collection for this entity object and returns it</summary>
		''' <returns>populated entity fields collection object</returns>
		Protected Overrides Function CreateFields() As IEntityFields2
			' Builds the field layout for BuyerChartEntity; the positional index in InitClassEmpty
			' refers to this layout.
			return EntityFieldsFactory.CreateEntityFieldsObject(EntityType.BuyerChartEntity)
		End Function
	
		''' <summary>Creates a new EntityFactory instance which can create entities of the type of this entity</summary>
		''' <returns>EntityFactory to produce entities of this type</returns>
		Protected Overrides Function CreateEntityFactory() As IEntityFactory2
			' Factories come from a cache keyed by factory type, so repeated calls share one
			' instance.
			return EntityFactoryCache2.GetEntityFactory(GetType(BuyerChartEntityFactory))
		End Function
		
		''' <summary>Adds queues with member entity collections which have to persisted after the save of this entity. This method is called
		''' from within the Save() method. All to persist entity collections should be added to the internalList and optionally to the customlists (calls to Add())</summary>
		''' <param name="collectionsQueue">the queue for entitycollections which have to be persisted after this entity is persisted</param>
		Protected Overrides Sub AddToMemberEntityCollectionsQueue(ByVal collectionsQueue as Queue(Of IEntityCollection2))
			MyBase.AddToMemberEntityCollectionsQueue(collectionsQueue)
		End Sub
				
		''' <summary>Gets the queues with member entity collections to persist and removes the collections from the internal directly managed collections
		''' list, if present there. All entity collections returned should implement public override sub RemoveFaultyEntitiesFromCollections() of the currently not
		''' public class EntityCollectionBase, because persisting collections of child entities are done without saving parent entity, which can result
		''' in inconsistent data in these entities, which should be removed. This means after a save action, the entity collections returned
		''' from the sub Save() inside the saveQueue should all have their faulty entities removed. This method is called from within
		''' the sub Save() </summary>
		''' <param name="collectionsQueue">the queue for entitycollections which have to be persisted after this entity is persisted</param>
		Protected Overrides Sub GetFromMemberEntityCollectionsQueue(ByVal collectionsQueue as Queue(Of IEntityCollection2))
			MyBase.GetFromMemberEntityCollectionsQueue(collectionsQueue)
		End Sub
		
		''' <summary>Returns true if the current state of the instance has any entity collections with entities (so collections which have to be persisted during
		''' the save of this entity)</summary>
		''' <returns>True if there are populated member entity collections</returns>
		''' <remarks>When implementation returns true, GetMemberEntityCollectionsQueue MUST be implemented</remarks>
		Protected Overrides Function HasPopulatedMemberEntityCollections() As Boolean
			return MyBase.HasPopulatedMemberEntityCollections()
		End Function

			
		''' <summary>Creates queues with member entity collections which have to be persisted before the save of this entity. This method is called
		''' from within the Save() method. All to-persist entity collections should be added to the internalList and optionally to the customlists (calls to Add())</summary>
		''' <param name="collectionsQueue">the queue for entitycollections which have to be persisted before this entity is persisted</param>
		''' <param name="requiredQueue">list with a series of entity collections to be processed first</param>
		Protected Overrides Sub CreateMemberEntityCollectionsQueue(byval collectionsQueue as Queue(Of IEntityCollection2), byval requiredQueue as Queue(Of Boolean))
			' Only the base collections are queued; this subtype adds none.
			MyBase.CreateMemberEntityCollectionsQueue(collectionsQueue, requiredQueue)
			Dim toAdd As IEntityCollection2 = Nothing
		End Sub
		
		
		''' <summary>Creates a new ITypeDefaultValue instance which will be used to provide default values for newly added and empty fields.</summary>
		''' <returns>new TypeDefaultValue instance</returns>
		Protected Overrides Function CreateTypeDefaultValueProvider() as ITypeDefaultValue
			return new TypeDefaultValue()
		End Function
		
		''' <summary>Returns related data, meant for debug representation only.</summary>
		''' <returns>Dictionary with related data mapped on the purpose of the related data.</returns>
		Public Overrides Function GetRelatedData() as Dictionary(Of String, Object)
			Dim toReturn As Dictionary(Of String, Object) = MyBase.GetRelatedData()
			return toReturn
		End Function

		''' <summary>Adds the internals to the active context.</summary>
		Protected Overrides Sub AddInternalsToContext()
			MyBase.AddInternalsToContext()
		End Sub
			
#End Region
		
#Region "Custom Findermethods"

#End Region

		''' <summary>Creates for every field the custom property hashtable if any</summary>
		Private Shared Sub SetupCustomPropertyHashtables()
			' Both dictionaries start empty and are shared by all instances through the static
			' properties below.
			_customProperties = new Dictionary(Of String, String)()
			_fieldsCustomProperties = New Dictionary(Of String, Dictionary(Of String, String))()
		End Sub
		
		''' <summary>Initializes the class members</summary>
		Protected Overrides Sub InitClassMembers()
			MyBase.InitClassMembers()
		End Sub
		
		''' <summary>Initializes the class with empty data, as if it is a new Entity.</summary>
		''' <param name="validator">The validator object for this BuyerChartEntity</param>
		Protected Overrides Sub InitClassEmpty(ByVal validator AS IValidator, ByVal fields As IEntityFields2)
			MyBase.InitClassEmpty(validator, fields)
			' Only new entities get the preset; fetched entities keep their stored value. The
			' state is read from the passed fields, while the write goes through Me.Fields.
			If fields.State = EntityState.New Then
				' Index 8 is positional, and the value is the string "3", not a number; a forced
				' write sets the current value directly rather than through a property setter.
				Me.Fields(8).ForcedCurrentValueWrite(CObj("3"))
			End If
		End Sub
		
		#Region "Included code"

		''' <summary>The relations object holding all relations of this entity with other entity classes.</summary>
		Public Shared ReadOnly Property Relations() As BuyerChartRelations
			get	
				' Returns a new instance on each read, so callers never share one.
				return new BuyerChartRelations()
			End Get
		End Property

		''' <summary>Dictionary containing the custom properties for this entity, which are also applied to related fields. </summary>
		''' <remarks>Do not modify this dictionary at runtime.</remarks>
		public Shared ReadOnly Property CustomProperties() As Dictionary(Of String, String)
			get
				' The same shared instance for all entities; changes made through it are seen
				' process-wide.
				return _customProperties
			End Get
		End Property
		
		''' <summary>Dictionary containing the custom properties for the fields of this entity</summary>
		''' <remarks>Do not modify this dictionary at runtime.</remarks>
		<XmlIgnore()> _
		<Browsable(False)> _
		public Overrides ReadOnly Property CustomPropertiesOfType() as Dictionary(Of String, String)
			get
				' Instance-level access to the same shared dictionary as CustomProperties.
				return CustomProperties
			End Get
		End Property
		
		''' <summary>Dictionary containing the custom field properties for fields of this entity, which are also applied to related fields. Keys of entities are field names.</summary>
		''' <remarks>Do not modify this dictionary at runtime.</remarks>
		public Shared ReadOnly Property FieldsCustomProperties() As Dictionary(Of String, Dictionary(Of String, String))
			get
				return _fieldsCustomProperties
			End Get
		End Property
		
		''' <summary>Dictionary containing the custom properties for the fields of this entity</summary>
		''' <remarks>Do not modify this dictionary at runtime.</remarks>
		<XmlIgnore()> _
		<Browsable(False)> _
		public Overrides ReadOnly Property FieldsCustomPropertiesOfType() as Dictionary(Of String, Dictionary(Of String, String))
			get
				' Instance-level access to the same shared dictionary as FieldsCustomProperties.
				return FieldsCustomProperties
			End Get
		End Property
		
        <XmlIgnore()> _
        <Browsable(False)> _
        Protected Overrides ReadOnly Property LLBLGenProIsInHierarchyOfType() as InheritanceHierarchyType
            Get
                ' All types in this hierarchy are stored in one table and told apart by a type
                ' value.
                return InheritanceHierarchyType.TargetPerEntityHierarchy
            End Get
        End Property

        <XmlIgnore()> _
        <Browsable(False)> _
        Protected Overrides ReadOnly Property LLBLGenProIsSubType() as Boolean
            Get
                ' Marks this as a subtype, so queries and fetches apply the hierarchy's type
                ' filtering.
                return True
            End Get
        End Property

		<XmlIgnore()> _
		<Browsable(False)> _
		Public Overrides ReadOnly Property LLBLGenProEntityTypeValue() As Integer
			Get
				' The integer form of EntityType.BuyerChartEntity; it is the value
				' CheckIfIsSubTypeOf and the factories expect.
				return CInt(EntityType.BuyerChartEntity)
			End Get
		End Property

		#End Region

		''' <summary>Member names of this entity.</summary>
		Public NotInheritable Class MemberNames
			''' <summary>
			''' Private constructor keeps the class from being created; it serves only as a
			''' container for names.
			''' </summary>
			Private Sub New()
			End Sub
		End Class

	End Class
End Namespace
