Imports System.ComponentModel
Imports System.Runtime.Serialization
Imports System.Xml.Serialization
Imports SD.LLBLGen.Pro.ORMSupportClasses

Imports AlneLio.RealEstate.Data.FactoryClasses
Imports AlneLio.RealEstate.Data.HelperClasses
Imports AlneLio.RealEstate.Data.RelationClasses

Namespace EntityClasses
	''' <summary>
	''' Entity class which represents the entity 'RehabReport'.<br/><br/>
	''' </summary>
	<Serializable()>
	Public Class RehabReportEntity
		Inherits ReportEntity

#Region "Class Member Declarations"
		''' <summary>
		''' These dictionaries are shared by every instance of this type and are created once by the
		''' shared constructor.
		''' </summary>
		Private Shared _customProperties As Dictionary(Of String, String)
		Private Shared _fieldsCustomProperties As Dictionary(Of String, Dictionary(Of String, String))
#End Region

		''' <summary>
		''' Static CTor for setting up custom property hashtables. 
		''' </summary>
		Shared Sub New()
			SetupCustomPropertyHashtables()
		End Sub
		''' <summary>
		''' CTor
		''' </summary>
		Public Sub New()
			MyBase.New()
			' SetName runs after the base constructor, so the name set here replaces any name the
			' base type assigned.
			Me.SetName("RehabReportEntity")

		End Sub
		''' <summary>
		''' CTor
		''' </summary>
		''' <param name="fields">Fields object to set as the Fields object of this entity instance.</param>		
		Public Sub New(ByVal fields As IEntityFields2)
			MyBase.New(fields)
			Me.SetName("RehabReportEntity")

		End Sub
		''' <summary>
		''' CTor
		''' </summary>
		''' <param name="validator">Validator object to set as the Validator object of this entity instance.</param>
		Public Sub New(ByVal validator As IValidator)
			MyBase.New(validator)
			Me.SetName("RehabReportEntity")

		End Sub
		''' <summary>
		''' CTor
		''' </summary>
		''' <param name="reportid">PK value for RehabReport which data should be fetched into this RehabReport object</param>
		Public Sub New(ByVal reportid As System.String)
			MyBase.New(reportid)
			Me.SetName("RehabReportEntity")

		End Sub
		''' <summary>
		''' CTor
		''' </summary>
		''' <param name="reportid">PK value for RehabReport which data should be fetched into this RehabReport object</param>
		''' <param name="validator">Validator object to set as the Validator object of this entity instance.</param>
		Public Sub New(ByVal reportid As System.String, ByVal validator As IValidator)
			MyBase.New(reportid, validator)
			Me.SetName("RehabReportEntity")

		End Sub
		''' <summary>
		''' Protected Constructor for deserialization.
		''' </summary>
		''' <param name="info"></param>
		''' <param name="context"></param>
		<EditorBrowsable(EditorBrowsableState.Never)>
		Protected Sub New(ByVal info As SerializationInfo, ByVal context As StreamingContext)
			MyBase.New(info, context)
			' FixupDeserialization runs only when the serialization optimization is not Fast.
			If SerializationHelper.Optimization <> SerializationOptimization.Fast Then
				MyBase.FixupDeserialization(FieldInfoProviderSingleton.GetInstance())
			End If

		End Sub

		Protected Overrides Sub PerformDesyncSetupFKFieldChange(ByVal fieldIndex As Integer)
			Dim field As RehabReportFieldIndex = CType(fieldIndex, RehabReportFieldIndex)
			MyBase.PerformDesyncSetupFKFieldChange(fieldIndex)
		End Sub

		<EditorBrowsable(EditorBrowsableState.Never)>
		Public Overrides Sub SetRelatedEntityProperty(ByVal propertyName As String, ByVal entity As IEntity2)

			Dim relatedEntityName As String = propertyName

			MyBase.SetRelatedEntityProperty(propertyName, entity)

		End Sub


		''' <summary> Will check whether the field index specified will check if a new related entity has to be created for it.
		''' Needed so when a sub type entity is saving it still can check if a new entity has to be created for a sub type 
		''' specific relation. If true, the property name will contain the name of the property to set in the parent hierarchy</summary>
		<EditorBrowsable(EditorBrowsableState.Never)>
		Protected Overrides Function CheckOneWayRelations(ByVal propertyName As String) As Boolean
			Dim numberOfOneWayRelations As Integer = 0
			Select Case propertyName
				Case Nothing
					' This type adds no one-way relations of its own. Because
					' numberOfOneWayRelations stays 0, the result equals the base type's answer.
					Return numberOfOneWayRelations > 0 Or MyBase.CheckOneWayRelations(Nothing)
				Case Else
					Return MyBase.CheckOneWayRelations(propertyName)
			End Select
		End Function



		<EditorBrowsable(EditorBrowsableState.Never)>
		Public Overrides Sub SetRelatedEntity(ByVal relatedEntity As IEntity2, ByVal fieldName As String)

			Dim relatedEntityName As String = fieldName


			MyBase.SetRelatedEntity(relatedEntity, fieldName)

		End Sub

		<EditorBrowsable(EditorBrowsableState.Never)>
		Public Overrides Sub UnsetRelatedEntity(ByVal relatedEntity As IEntity2, ByVal fieldName As String, ByVal signalRelatedEntityManyToOne As Boolean)

			Dim relatedEntityName As String = fieldName

			MyBase.UnsetRelatedEntity(relatedEntity, fieldName, signalRelatedEntityManyToOne)
		End Sub

		Public Overrides Function GetDependingRelatedEntities() As List(Of SD.LLBLGen.Pro.ORMSupportClasses.IEntity2)
			' The base entities are copied into a new list. Adding to or removing from the
			' returned list does not change the list the base type built.
			Dim toReturn As New List(Of IEntity2)()

			toReturn.AddRange(MyBase.GetDependingRelatedEntities())
			Return toReturn
		End Function

		Public Overrides Function GetDependentRelatedEntities() As List(Of SD.LLBLGen.Pro.ORMSupportClasses.IEntity2)
			' This type adds no dependent relations of its own, so the contents come only from the
			' base type.
			Dim toReturn As New List(Of IEntity2)()

			toReturn.AddRange(MyBase.GetDependentRelatedEntities())
			Return toReturn
		End Function

		Public Overrides Function GetMemberEntityCollections() As List(Of IEntityCollection2)
			' This type adds no member collections of its own, so the result holds only the base
			' type's collections.
			Dim toReturn As New List(Of IEntityCollection2)()

			toReturn.AddRange(MyBase.GetMemberEntityCollections())
			Return toReturn
		End Function

		<EditorBrowsable(EditorBrowsableState.Never)>
		Public Overrides Function GetInheritanceInfo() As IInheritanceInfo
			' "RehabReportEntity" must match the name the inheritance provider registered for this
			' type. The same literal is used by SetName and by GetEntityTypeFilter.
			Return InheritanceInfoProviderSingleton.GetInstance().GetInheritanceInfo("RehabReportEntity", False)
		End Function

		''' <summary> Retrieves the predicate expression to filter the current entity class type on, so only entities of the current entity class type
		''' are returned. The returned filter is typically used when fetching entities on a non-abstract super type merged in it's sub-types. </summary>
		Public Shared Function GetEntityTypeFilter() As IPredicateExpression
			Return InheritanceInfoProviderSingleton.GetInstance().GetEntityTypeFilter("RehabReportEntity", False)
		End Function

		''' <summary> Retrieves the predicate expression to filter the current entity class type on, so only entities of the current entity class type
		''' are returned. The returned filter is typically used when fetching entities on a non-abstract super type merged in it's sub-types. </summary>
		''' <param name="negate">When set to true, the entity type filter is returned as a NOT filter.</param>
		Public Shared Function GetEntityTypeFilter(ByVal negate As Boolean) As IPredicateExpression
			' When negate is True, the filter selects rows that are not of this subtype.
			Return InheritanceInfoProviderSingleton.GetInstance().GetEntityTypeFilter("RehabReportEntity", negate)
		End Function


#Region "Custom Property Hashtable Setup"
		Public Overrides Sub GetObjectData(ByVal info As SerializationInfo, ByVal context As StreamingContext)
			If(Not SerializationHelper.Optimization = SerializationOptimization.Fast) Then
				Dim entity As IEntity2 = Nothing
				Dim collection As IEntityCollection2 = Nothing
			End If
			MyBase.GetObjectData(info, context)
		End Sub
		''' <summary>Returns true if the original value for the field indexed passed in for the entity fetched was NULL, false otherwise. If the entity is new,
		''' it returns true if the field's default value was NULL (if set)</summary>
		Public Function TestOriginalFieldValueForNull(ByVal fieldIndex As RehabReportFieldIndex) As Boolean
			' This reads the IsNull flag of the field object. For a new entity, that reflects the
			' field's default value.
			Return(CType(MyBase.Fields(CInt(fieldIndex)), IEntityFieldCore).IsNull)
		End Function
		''' <summary>Returns true if the current value for the field indexed is NULL, false otherwise. </summary>
		Public Function TestCurrentFieldValueForNull(ByVal fieldIndex As RehabReportFieldIndex) As Boolean
			Return MyBase.CheckIfCurrentFieldValueIsNull(CInt(fieldIndex))
		End Function


		<EditorBrowsable(EditorBrowsableState.Never)>
		Public Overrides Function CheckIfIsSubTypeOf(ByVal typeOfEntity As Integer) As Boolean
			' The integer is cast to EntityType and compared by member name. The EntityType member
			' names must therefore match the entity names registered with the inheritance
			' provider, such as "RehabReportEntity".
			Return InheritanceInfoProviderSingleton.GetInstance().CheckIfIsSubTypeOf("RehabReportEntity", CType(typeOfEntity, EntityType).ToString())
		End Function

		Public Overrides Function GetAllRelations() As List(Of IEntityRelation)
			' A new relations object is built on every call, and the same happens through the
			' Relations property.
			Return New RehabReportRelations().GetAllRelations()
		End Function

		''' <summary>Creates a new IEntityFields object (<see cref="IEntityFields2"/>) with the structure of this entity type.</summary>
		Protected Overrides Function CreateFields() As IEntityFields2
			' The field set is built for EntityType.RehabReportEntity, so it includes the
			' inherited report fields as well as the discriminator at index 8.
			Return EntityFieldsFactory.CreateEntityFieldsObject(EntityType.RehabReportEntity)
		End Function

		''' <summary>Creates a new entity factory for entities of this type. </summary>
		Protected Overrides Function CreateEntityFactory() As IEntityFactory2
			' The factory comes from a cache keyed by type, so repeated calls do not create new
			' factories.
			Return EntityFactoryCache2.GetEntityFactory(GetType(RehabReportEntityFactory))
		End Function

		Protected Overrides Sub AddToMemberEntityCollectionsQueue(ByVal collectionsQueue As Queue(Of IEntityCollection2))
			MyBase.AddToMemberEntityCollectionsQueue(collectionsQueue)

		End Sub

		Protected Overrides Sub GetFromMemberEntityCollectionsQueue(ByVal collectionsQueue As Queue(Of IEntityCollection2))
			MyBase.GetFromMemberEntityCollectionsQueue(collectionsQueue)

		End Sub

		Protected Overrides Function HasPopulatedMemberEntityCollections() As Boolean
			Return MyBase.HasPopulatedMemberEntityCollections()

		End Function

		''' <summary>Creates the collections which should be added to the CollectionsQueue which are the elements of a sub-type. </summary>
		''' <param name="collectionsQueue">The collections queue.</param>
		''' <param name="requiredQueue">The required queue.</param>
		Protected Overrides Sub CreateMemberEntityCollectionsQueue(ByVal collectionsQueue As Queue(Of IEntityCollection2), ByVal requiredQueue As Queue(Of Boolean))
			MyBase.CreateMemberEntityCollectionsQueue(collectionsQueue, requiredQueue)
			Dim collection As IEntityCollection2 = Nothing

		End Sub

		''' <summary>Creates the ITypeDefaultValue object for this type, used in GetNewFieldValue() to supply the default values for the fields in this entity.</summary>
		Protected Overrides Function CreateTypeDefaultValueProvider() As ITypeDefaultValue
			' A new default-value provider is created on each call.
			Return New TypeDefaultValue()
		End Function

		''' <summary>
		''' Gets related data which was stored onto this entity by a call to the PrefetchPath method. Keys are the names of the path elements, e.g. the relation to a related entity.
		''' </summary>
		Public Overrides Function GetRelatedData() As Dictionary(Of String, Object)
			Dim toReturn As Dictionary(Of String, Object) = MyBase.GetRelatedData()
			Return toReturn
		End Function


		''' <summary>Adds the internals to context.</summary>
		Protected Overrides Sub AddInternalsToContext()

			MyBase.AddInternalsToContext()
		End Sub
		Protected Overrides Sub InitClassMembers()
			MyBase.InitClassMembers()

		End Sub
		''' <summary>
		''' Setup the static set of the Custom property hashtables.
		''' </summary>
		Private Shared Sub SetupCustomPropertyHashtables()
			' Both dictionaries start empty and are never filled here. Callers that look up a key
			' must handle it being absent.
			_customProperties = New Dictionary(Of String, String)()
			_fieldsCustomProperties = New Dictionary(Of String, Dictionary(Of String, String))()

		End Sub

		''' <summary>
		''' Initializes the class with empty data and sets the discriminator value for new entities.
		''' </summary>
		Protected Overrides Sub InitClassEmpty(ByVal validator As IValidator, ByVal fields As IEntityFields2)
			' The base class has to set up the fields first, because the discriminator write below
			' reads MyBase.Fields.
			MyBase.InitClassEmpty(validator, fields)
			If fields.State = EntityState.New Then
				' Index 8 must stay the position of the discriminator field in this entity's field
				' set. Only new entities get the fixed value, so rows fetched from storage keep
				' their stored discriminator. ForcedCurrentValueWrite sets the value directly
				' instead of going through the normal field setter.
				CType(MyBase.Fields(8), IEntityFieldCore).ForcedCurrentValueWrite("3")
			End If
		End Sub
#End Region

#Region "Class Property Declarations"
		''' <summary> Returns a new IRelationCollection instance with the relations the RehabReportEntity has to other Entity objects. </summary>
		''' <remarks>Used internally by accessor for Relations property and by mechanism to fetch related entities in prefetch paths.</remarks>
		Public Shared ReadOnly Property Relations() As RehabReportRelations
			Get
				 Return New RehabReportRelations()
			End Get
		End Property

		Public Shared ReadOnly Property CustomProperties() As Dictionary(Of String, String)
			Get
				Return _customProperties
			End Get
		End Property

		''' <summary>
		''' The shared per-type data is left out of XML serialization, which keeps it from being
		''' written once per entity.
		''' </summary>
		<XmlIgnoreAttribute()>
		<Browsable(False)>
		Public Overrides ReadOnly Property CustomPropertiesOfType() As Dictionary(Of String, String)
			Get
				' This returns the shared dictionary itself, so a change made through one entity
				' is seen through every instance of this type.
				Return RehabReportEntity.CustomProperties
			End Get
		End Property

		Public Shared ReadOnly Property FieldsCustomProperties() As Dictionary(Of String, Dictionary(Of String, String))
			Get
				Return _fieldsCustomProperties
			End Get
		End Property

		<XmlIgnoreAttribute()>
		<Browsable(False)>
		Public Overrides ReadOnly Property FieldsCustomPropertiesOfType() As Dictionary(Of String, Dictionary(Of String, String))
			Get
				Return RehabReportEntity.FieldsCustomProperties
			End Get
		End Property
		<XmlIgnoreAttribute()>
		<Browsable(False)>
		Protected Overrides ReadOnly Property LLBLGenProIsInHierarchyOfType() As InheritanceHierarchyType
			Get
				' The whole report hierarchy shares one target. Subtypes are told apart by the
				' discriminator field that InitClassEmpty sets on new instances.
				Return InheritanceHierarchyType.TargetPerEntityHierarchy
			End Get
		End Property
		<XmlIgnoreAttribute()>
		<Browsable(False)>
		Protected Overrides ReadOnly Property LLBLGenProIsSubType() As Boolean
			Get
				Return True
			End Get
		End Property
		<XmlIgnoreAttribute()>
		<Browsable(False)>
		Public Overrides ReadOnly Property LLBLGenProEntityTypeValue() As Integer
			Get
				' This is a fixed per-type value, so every instance returns the same number
				' whatever its field contents.
				Return 70

			End Get
		End Property
#End Region

		''' <summary>
		''' Holds the member names of this entity.
		''' </summary>
		Public NotInheritable Class MemberNames
			''' <summary>
			''' The private constructor prevents instances of this holder class.
			''' </summary>
			Private Sub New()
			End Sub
		End Class

	End Class
End Namespace
