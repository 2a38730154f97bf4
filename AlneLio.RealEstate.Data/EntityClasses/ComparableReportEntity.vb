Imports System
Imports System.Collections
Imports System.Collections.Generic
Imports System.ComponentModel
Imports System.Runtime.Serialization
Imports System.Xml.Serialization
Imports SD.LLBLGen.Pro.ORMSupportClasses
Imports AlneLio.RealEstate.Data.EntityClasses
Imports AlneLio.RealEstate.Data.FactoryClasses
Imports AlneLio.RealEstate.Data.RelationClasses
Imports AlneLio.RealEstate.Data.HelperClasses

Namespace EntityClasses
	''' <summary>
	''' Entity class which represents the entity 'ComparableReport'.<br/><br/>
	''' 
	''' </summary>
	<Serializable()> _
	Public Class ComparableReportEntity
		Inherits ReportEntity
		''' <summary>
		''' These dictionaries are shared by all instances of the type, and the instance properties
		''' below return the same objects.
		''' </summary>
		Private Shared _customProperties As Dictionary(Of String, String)
        Private Shared _fieldsCustomProperties As Dictionary(Of String, Dictionary(Of String, String))

#Region "Class Constants"
#End Region

		''' <summary> Static CTor for setting up custom property hashtables. Is executed before the first instance of this entity class is constructed. </summary>
        Shared Sub New()
            ' Runs once per AppDomain before first use, so CustomProperties and
            ' FieldsCustomProperties are never Nothing when read.
            SetupCustomPropertyHashtables()
        End Sub

		''' <summary>CTor</summary>
		Public Sub New()
			' Every constructor sets the entity name after the base constructor has run, so this
			' name replaces whatever the base type set.
			Me.SetName("ComparableReportEntity")
		End Sub

		''' <summary>CTor</summary>
		''' <param name="fields">Fields object to set as the fields for this entity.</param>
		''' <remarks>Used for deserialization purposes.</remarks>
		Public Sub New(ByVal fields As IEntityFields2)
			MyBase.New(fields)
			' Used when deserializing, so the supplied fields are passed to the base before the
			' name is set.
			Me.SetName("ComparableReportEntity")
		End Sub

		''' <summary>CTor</summary>
        ''' <param name="validator">The custom validator object for this ComparableReportEntity</param>
		Public Sub New(ByVal validator As IValidator)
			MyBase.New(validator)
			Me.SetName("ComparableReportEntity")
		End Sub

		''' <summary>
		''' CTor
		''' </summary>
		''' <param name="reportid"></param>
		Public Sub New(ByVal reportid As String)
            ' The report id is the primary key, handed to the base, which owns the key field.
            MyBase.New(reportid)
            Me.SetName("ComparableReportEntity")
		End Sub

		''' <summary>
		''' CTor
		''' </summary>
		''' <param name="reportid"></param>
        ''' <param name="validator">The custom validator object for this ComparableReportEntity</param>
		Public Sub New(ByVal reportid As String, ByVal validator As IValidator)
            MyBase.New(reportid, validator)
            Me.SetName("ComparableReportEntity")
		End Sub

		''' <summary>Protected CTor for deserialization</summary>
		<EditorBrowsable(EditorBrowsableState.Never)> _
		Protected Sub New(ByVal info As SerializationInfo, ByVal context As StreamingContext)
			' The base constructor restores all inherited state and fields, so the fixup below
			' always sees populated fields.
			MyBase.New(info, context)
			' With Fast optimization the field data is restored without FixupDeserialization. Any
			' other setting needs the field info provider to rebuild field metadata after the base
			' constructor has read the stream.
			If (SerializationHelper.Optimization <> SerializationOptimization.Fast) Then
				MyBase.FixupDeserialization(FieldInfoProviderSingleton.GetInstance())
			End If
			' __LLBLGENPRO_USER_CODE_REGION_START DeserializationConstructor
	
			' __LLBLGENPRO_USER_CODE_REGION_END			
		End Sub


		''' <summary>Performs a desync setup for a FK field change. It will get the value of the fieldIndex field and will find the related entity using that value. It will set that entity as a related entity and will unset the former related entity, if present. This method will only work if this entity isn't joined to the related entity using the fieldindex specified</summary>
		''' <remarks>Only useful in scenario's where IsJoinedTo() isn't true for the FK field specified</remarks>
		Protected Overrides Sub PerformDesyncSetupFKFieldChange(ByVal fieldIndex As Integer)
			Dim refreshRelatedEntity As Boolean = False
			Dim fieldIndexEnum As ComparableReportFieldIndex = CType(fieldIndex,ComparableReportFieldIndex)
			Select Case fieldIndexEnum
				Case Else
					refreshRelatedEntity = True					
			End Select
			' Field changes are handed to the base for every index, since this type declares no
			' foreign key fields of its own.
			MyBase.PerformDesyncSetupFKFieldChange(fieldIndex)
			
		End Sub

		''' <summary>Sets the related entity property to the entity specified. If the property is a collection, it will add the entity specified to that collection.</summary>
		''' <param name="propertyName">Name of the property.</param>
		''' <param name="entity">Entity to set as the related entity</param>
		<EditorBrowsable(EditorBrowsableState.Never)> _
		Public Overrides Sub SetRelatedEntityProperty(ByVal propertyName As String, ByVal entity As IEntity2)
			Select Case propertyName
				Case Else
					' This type adds no navigator properties, so every name is passed to the base.
					MyBase.SetRelatedEntityProperty(propertyName, entity)
			End Select
		End Sub

		''' <summary>Checks if the relation mapped by the property with the name specified is a one way / single sided relation. If the passed in name is Nothing, it will return True if the entity has any single-sided relation.</summary>
		''' <param name="propertyName">Name of the property which is mapped onto the relation to check, or Nothing to check if the entity has any single-sided relation</param>
		<EditorBrowsable(EditorBrowsableState.Never)> _
		Protected Overrides Function CheckOneWayRelations(ByVal propertyName As String) As Boolean
			Dim numberOfOneWayRelations As Integer = 0
            Select Case propertyName
				Case Nothing
					' With no property name, the answer is True if this type or any base type has
					' a single-sided relation. This type adds none of its own, so the base result
					' decides.
					Return ((numberOfOneWayRelations > 0) Or MyBase.CheckOneWayRelations(Nothing))
				Case Else
					Return MyBase.CheckOneWayRelations(propertyName)
			End Select
		End Function

		''' <summary>Sets the internal parameter related to the fieldname passed to the instance relatedEntity.</summary>
		<EditorBrowsable(EditorBrowsableState.Never)> _
		Public Overrides Sub SetRelatedEntity(ByVal relatedEntity As IEntity2, ByVal fieldName As String)
            Select Case fieldName
                Case Else
                    MyBase.SetRelatedEntity(relatedEntity, fieldName)
            End Select
		End Sub

		''' <summary>Unsets the related entity, if it's found.</summary>
		<EditorBrowsable(EditorBrowsableState.Never)> _
		Public Overrides Sub UnsetRelatedEntity(ByVal relatedEntity As IEntity2, ByVal fieldName As String, ByVal signalRelatedEntityManyToOne As Boolean)
            Select Case fieldName
                Case Else
                    MyBase.UnsetRelatedEntity(relatedEntity, fieldName, signalRelatedEntityManyToOne)
            End Select
		End Sub

		''' <summary>Gets all related data objects, stored in member variables, which depend on the current state of this entity. When they have to be saved, the current entity has to be saved before any of the returned entities are saved.</summary>
		''' <returns>List with IEntity2 objects which depend on this entity. The current entity should be saved first before any of the entities in this list.</returns>
		Public Overrides Function GetDependingRelatedEntities() As List(Of IEntity2)
			Dim toReturn As New List(Of IEntity2)()
			' Base entities come first, and user additions are appended afterwards. These are
			' saved after this entity.
			toReturn.AddRange(MyBase.GetDependingRelatedEntities())
			' __LLBLGENPRO_USER_CODE_REGION_START GetDependingRelatedEntities
	
			' __LLBLGENPRO_USER_CODE_REGION_END
			Return toReturn
		End Function

		''' <summary>Gets all related data objects, stored in member variables, which depend on this entity. When this entity is saved, first the objects in this list should be saved.</summary>
		''' <returns>List with IEntity2 objects on which this entity depends on. All entities in this list should be saved first before this current entity is saved.</returns>
		Public Overrides Function GetDependentRelatedEntities() As List(Of IEntity2)
			Dim toReturn As New List(Of IEntity2)()
			' The entities returned here must be saved before this one, so base dependencies are
			' collected first.
			toReturn.AddRange(MyBase.GetDependentRelatedEntities())
			' __LLBLGENPRO_USER_CODE_REGION_START GetDependentRelatedEntities
	
			' __LLBLGENPRO_USER_CODE_REGION_END
			Return toReturn
		End Function

		''' <summary>Gets all related data objects, stored in member variables as EntityCollections. </summary>
		''' <returns>List with IEntityCollection objects which are related to this entity.</returns>
		Public Overrides Function GetMemberEntityCollections() As List(Of IEntityCollection2)
			Dim toReturn As New List(Of IEntityCollection2)()
			toReturn.AddRange(MyBase.GetMemberEntityCollections())
			' __LLBLGENPRO_USER_CODE_REGION_START GetMemberEntityCollections
	
			' __LLBLGENPRO_USER_CODE_REGION_END
			Return toReturn
		End Function

		''' <summary> Gets the inheritance info provider for the hierarchy this instance is in. Is a convenience call which calls the static version with this instance's type.</summary>
		<EditorBrowsable(EditorBrowsableState.Never)> _
		Public Overrides Function GetInheritanceInfo() As IInheritanceInfo
			' Passing False asks the provider for the non-negated hierarchy info of this type.
			Return InheritanceInfoProviderSingleton.GetInstance().GetInheritanceInfo("ComparableReportEntity", False)
		End Function

		''' <summary>Returns the predicate to select only the right part of the inheritance hierarchy the entity of this type will use when fetching data, filtering out all others.</summary>
		''' <returns>IPredicateExpression to filter out the hierarchy this entity is in. This method is used by GetEntityTypeFilter(actType) </returns>
		Public Shared Function GetEntityTypeFilter() As IPredicateExpression
			' Passing False gives the filter that selects only ComparableReport rows out of the
			' report hierarchy.
			Return InheritanceInfoProviderSingleton.GetInstance().GetEntityTypeFilter("ComparableReportEntity", False)
		End Function


		''' <summary> (This section is presented for convenience reasons only) Returns the predicate to select only the right part of the inheritance hierarchy the entity type specified will use when fetching data, filtering out all others. </summary>
       Public Shared Function GetEntityTypeFilter(ByVal negate As Boolean) As IPredicateExpression
			' Passing True negates the filter so it selects every row of the hierarchy except this
			' type.
			Return InheritanceInfoProviderSingleton.GetInstance().GetEntityTypeFilter("ComparableReportEntity", negate)
		End Function

        ''' <summary>Implementation of the GetObjectData function which is part of the ISerializable interface. It serializes the object into the SerializationInfo object passed in.</summary>
        Public Overrides Sub GetObjectData(ByVal info As System.Runtime.Serialization.SerializationInfo, ByVal context As System.Runtime.Serialization.StreamingContext)
            If (SerializationHelper.Optimization <> SerializationOptimization.Fast) Then
                Dim toAdd As IEntityCollection2 = Nothing
                Dim relatedEntity As IEntity2 = Nothing
            End If
            ' All fields, including inherited ones, are written by the base implementation.
            MyBase.GetObjectData(info, context)
        End Sub

#Region "Custom Methods"
		''' <summary>Tests the original value of the field with the fieldIndex specified for null</summary>
		''' <param name="fieldIndex">Index of the field to test if that field's original value is null</param>
		''' <returns>True if null, false otherwise</returns>
		Public Function TestOriginalFieldValueForNull(fieldIndex As ComparableReportFieldIndex) As Boolean
			' Reads the field object's IsNull flag instead of checking the current value, unlike
			' TestCurrentFieldValueForNull below.
			Return Fields(fieldIndex).IsNull
		End Function
		
		''' <summary>Tests the current value of the field with the fieldIndex specified for null</summary>
		''' <param name="fieldIndex">Index of the field to test if that field's current value is null</param>
		''' <returns>True if null, false otherwise</returns>
		Public Function TestCurrentFieldValueForNull(fieldIndex As ComparableReportFieldIndex) As Boolean
			' Checks the current, possibly unsaved, value of the field.
			Return CheckIfCurrentFieldValueIsNull(fieldIndex)
		End Function
#End Region
		''' <summary>Determines whether this entity is a subType of the entity represented by the passed in enum value.</summary>
		<EditorBrowsable(EditorBrowsableState.Never)> _
		Public Overrides Function CheckIfIsSubTypeOf(ByVal typeOfEntity As Integer) As Boolean
            ' The integer is cast to EntityType and compared by its name, so it has to be a
            ' defined EntityType member for the check to mean anything.
            Return InheritanceInfoProviderSingleton.GetInstance().CheckIfIsSubTypeOf("ComparableReportEntity", CType(typeOfEntity, EntityType).ToString())
		End Function

		''' <summary>
		''' Gets all relations of this entity, as long as those are not of the type <see cref="InheritanceRelation"/> or any subclass. This method is used
		''' for dependency resolving, so only relations which can be used to resolve dependencies are returned.
		''' </summary>
		''' <returns>A collection of all relations of this entity, except inheritance relations.</returns>
		Public Overrides Function GetAllRelations() As List(Of IEntityRelation)
			' Inheritance relations are not part of this list, only those usable for resolving
			' save order.
			Dim toReturn As List(Of IEntityRelation) = New ComparableReportRelations().GetAllRelations()
			Return toReturn			
		End Function

		''' <summary>Creates the IEntityFields2 object for this type.</summary>
		''' <returns>Fully initialized IEntityFields2 object</returns>
		Protected Overrides Function CreateFields() As IEntityFields2
			' Fields are built from the ComparableReportEntity definition, which also covers the
			' fields inherited from the report table.
			Return EntityFieldsFactory.CreateEntityFieldsObject(EntityType.ComparableReportEntity)
		End Function

		''' <summary>Creates the IEntityFactory2 this entity uses to create new entity objects with.</summary>
		''' <returns>IEntityFactory2 responsible for creating this type of entity</returns>
		Protected Overrides Function CreateEntityFactory() As IEntityFactory2
			' The factory comes from a shared cache keyed by the factory type, so repeated calls
			' reuse one instance.
			Return CType(EntityFactoryCache2.GetEntityFactory(GetType(ComparableReportEntityFactory)),IEntityFactory2)
		End Function

		''' <summary> Adds the member entity collections queue with collections to save within this transaction and all sub transactions</summary>
		''' <param name="collectionsQueue">The queue with entity collection to save</param>
		Protected Overrides Sub AddToMemberEntityCollectionsQueue(ByVal collectionsQueue As Queue(Of IEntityCollection2))
			MyBase.AddToMemberEntityCollectionsQueue(collectionsQueue)
		End Sub

		''' <summary> Gets the member entity collections queue with collections to save within this transaction and all sub transactions</summary>
		''' <param name="collectionsQueue">The queue with entity collection to save</param>
		Protected Overrides Sub GetFromMemberEntityCollectionsQueue(ByVal collectionsQueue As Queue(Of IEntityCollection2))
			MyBase.GetFromMemberEntityCollectionsQueue(collectionsQueue)
		End Sub

		''' <summary> Determines whether this entity has saveable member entity collections</summary>
		''' <returns>true if no saveable subctities found</returns>
		Protected Overrides Function HasPopulatedMemberEntityCollections() As Boolean
			' No member collections are declared here, so the base answer stands.
			Dim toReturn As Boolean = MyBase.HasPopulatedMemberEntityCollections()			
			Return toReturn
		End Function

		Protected Overrides Sub CreateMemberEntityCollectionsQueue(collectionsQueue As Queue(Of IEntityCollection2), requiredQueue As Queue(Of Boolean))
			' The base fills both queues, and this type adds no collections of its own.
			MyBase.CreateMemberEntityCollectionsQueue(collectionsQueue, requiredQueue)
			Dim toAdd As IEntityCollection2
			
		End Sub

		''' <summary>Creates the ITypeDefaultValue object this entity uses to retrieve default values for its fields.</summary>
		''' <returns>ITypeDefaultValue type instance</returns>
		Protected Overrides Function CreateTypeDefaultValueProvider() As ITypeDefaultValue
			Return New TypeDefaultValue()
		End Function

		''' <summary>Retrieves all related data of this entity, so it fetches the data for all field and navigator fields which represent related entities
		''' and stores them in their in-memory related entity objects.</summary>
		''' <remarks>The method will only fetch data for parts of the object graph which aren't in memory already, so it won't look for changes inside
		''' the database for objects which are already fetched.</remarks>
		Public Overrides Function GetRelatedData() As Dictionary(Of String, Object)
			' Starts from the base result so related data of the parent report is included.
			Dim toReturn As Dictionary(Of String, Object) = MyBase.GetRelatedData()
			' __LLBLGENPRO_USER_CODE_REGION_START GetRelatedData
	
			' __LLBLGENPRO_USER_CODE_REGION_END
			Return toReturn
		End Function

		''' <summary> Adds the internals to the context. If the entity is inheriting from a concrete class, call the ancestor call here </summary>
		Protected Overrides Sub AddInternalsToContext()
			' __LLBLGENPRO_USER_CODE_REGION_START AddInternalsToContext
	
			' __LLBLGENPRO_USER_CODE_REGION_END
			MyBase.AddInternalsToContext()
		End Sub

		''' <summary> Initializes the class members</summary>
		Protected Overrides Sub InitClassMembers()
			' Base members are initialized before any user code in the region below runs.
			MyBase.InitClassMembers()
			' __LLBLGENPRO_USER_CODE_REGION_START InitClassMembers
	
			' __LLBLGENPRO_USER_CODE_REGION_END


		End Sub

		''' <summary>
		''' Method which initializes the hashtables for the FieldsCustomProperties and CustomProperties.
		''' </summary>
        Private Shared Sub SetupCustomPropertyHashtables()
            ' Both dictionaries start empty and no code here adds to them, so lookups against them
            ' find no entries.
            _customProperties = New Dictionary(Of String, String)()
            _fieldsCustomProperties = New Dictionary(Of String, Dictionary(Of String, String))()
        End Sub

		''' <summary>Initializes the class with empty data, as if it is a new Entity.</summary>
		''' <param name="validator">The validator object for this ComparableReportEntity</param>
        ''' <param name="fields">Fields of this entity</param>
        Protected Overrides Sub InitClassEmpty(ByVal validator As IValidator, ByVal fields As IEntityFields2)
			' The base call runs first so Fields is set up before index 8 is written below. Moving
			' the write above it would touch fields that are not yet initialized.
			MyBase.InitClassEmpty(validator, fields)
			' __LLBLGENPRO_USER_CODE_REGION_START InitClassEmpty
	
			' __LLBLGENPRO_USER_CODE_REGION_END

            If fields.State = EntityState.[New] Then
                ' Only records whose fields arrive in the New state get this fixed value in field
                ' index 8, so rows fetched from the database keep the value they were stored with.
                ' It is written with ForcedCurrentValueWrite instead of a property setter, which
                ' skips the entity's normal value-setting path.
                Me.Fields(8).ForcedCurrentValueWrite("6")
            End If
            ' __LLBLGENPRO_USER_CODE_REGION_START InitClassEmpty
	
			' __LLBLGENPRO_USER_CODE_REGION_END	
		End Sub

#Region "Class Property Declarations"
        Public Shared ReadOnly Property Relations() As RelationClasses.ComparableReportRelations
            Get
                ' A new relations object is built on every call, so callers do not share mutable
                ' relation state.
                Return New RelationClasses.ComparableReportRelations()
            End Get
        End Property




		''' <summary>The custom properties for this entity type.</summary>
        ''' <remarks>The data returned from this property should be considered read-only: it is not thread safe to alter this data at runtime.</remarks>
		Public Shared ReadOnly Property CustomProperties() As Dictionary(Of String, String)
			Get
                ' Callers should treat the dictionary as read-only, since it is shared and not
                ' synchronized.
                Return _customProperties
			End Get
		End Property

		''' <summary>The custom properties for this entity type.</summary>
        ''' <remarks>The data returned from this property should be considered read-only: it is not thread safe to alter this data at runtime.</remarks>
		<Browsable(False),XmlIgnore()> _
		Public Overrides ReadOnly Property CustomPropertiesOfType() As Dictionary(Of String, String)
			Get
                ' The instance-level accessor returns the shared dictionary, so a change made
                ' through any instance is seen by all of them.
                Return ComparableReportEntity.CustomProperties
			End Get
		End Property

		''' <summary>The custom properties for the type of this entity instance.</summary>
        ''' <remarks>The data returned from this property should be considered read-only: it is not thread safe to alter this data at runtime.</remarks>
		Public Shared ReadOnly Property FieldsCustomProperties() As Dictionary(Of String, Dictionary(Of String, String))
			Get
                ' Keyed by field name, each entry holding that field's own property dictionary,
                ' and shared across all instances.
                Return _fieldsCustomProperties
			End Get
		End Property

        ''' <summary>The custom properties for the type of this entity instance.</summary>
        ''' <remarks>The data returned from this property should be considered read-only: it is not thread safe to alter this data at runtime.</remarks>
		<XmlIgnore(), Browsable(False)> _
		Public Overrides ReadOnly Property FieldsCustomPropertiesOfType() As Dictionary(Of String, Dictionary(Of String, String))
			Get
                Return ComparableReportEntity.FieldsCustomProperties
			End Get
		End Property


		''' <summary>The InheritanceHierarchyType value which defines the type of the inheritance of this entity.</summary>
		<XmlIgnore(), Browsable(False)> _
		Protected Overrides ReadOnly Property LLBLGenProIsInHierarchyOfType() As InheritanceHierarchyType
			Get
				' The ComparableReport data shares the parent report table and is told apart by
				' the discriminator column, so the mapper filters on that column.
				Return InheritanceHierarchyType.TargetPerEntityHierarchy
			End Get
		End Property
		<Browsable(False), XmlIgnore()> _
		Protected Overrides ReadOnly Property LLBLGenProIsSubType() As Boolean
			Get
				' Marks this type as a subtype in the report hierarchy, so type filters and
				' inheritance info apply when fetching it.
				Return True
			End Get
		End Property

		<XmlIgnore(), Browsable(False)> _
		Public Overrides ReadOnly Property LLBLGenProEntityTypeValue() As Integer
			Get
                ' This number must match the value the mapper assigns to ComparableReportEntity.
                ' CheckIfIsSubTypeOf and polymorphic fetches rely on the two agreeing.
                Return 17
			End Get
        End Property
#End Region

#Region "Field Names as string constants"
		''' <summary>Member names class, which is nested and sealed, so it can't be inherited and his consts can't be overwritten. Use it to address a member by string instead of hard coding them into your solution.</summary>
		Public NotInheritable Class MemberNames
			''' <summary>
			''' The private constructor prevents instances, because the class only groups member
			''' name constants.
			''' </summary>
			Private Sub New()
			End Sub

        End Class
#End Region

    End Class
End Namespace
