Option Strict Off
Option Explicit On

Imports System
Imports System.Collections.Generic
Imports System.ComponentModel
Imports System.Runtime.Serialization
Imports System.Xml.Serialization
Imports SD.LLBLGen.Pro.ORMSupportClasses
Imports AlneLio.RealEstate.Data.FactoryClasses
Imports AlneLio.RealEstate.Data.RelationClasses
Imports AlneLio.RealEstate.Data.HelperClasses

Namespace EntityClasses
	''' <summary>Entity class which represents the entity 'SellerReport'.</summary>
	<Serializable()> _
	Public Class SellerReportEntity
		Inherits ReportEntity

	
#Region "Class Member Declarations"
		''' <summary>
		''' These are Shared, so every SellerReportEntity instance reads and writes the same two
		''' dictionaries. The static constructor creates them empty before first use.
		''' </summary>
		Private Shared _customProperties As Dictionary(Of String, String)
		Private Shared _fieldsCustomProperties As Dictionary(Of String, Dictionary(Of String, String))
#End Region

		''' <summary>
		''' Static CTor for setting up custom property hashtables. Is executed before the first instance of this entity class or derived classes is constructed.
		''' </summary>
		Shared Sub New()
			' This runs once per AppDomain, before any instance is built or Shared member used.
			' CustomProperties is therefore never Nothing when read.
			SetupCustomPropertyHashtables()
		End Sub

		''' <summary>CTor</summary>
		Public Sub New()
			MyBase.New
			' The base constructor runs before this call. The name set here is the same string the
			' inheritance provider is keyed on.
			Me.SetName("SellerReportEntity")
		End Sub

		''' <summary>CTor</summary>
		''' <param name="fields">Fields object to set as the fields for this entity.</param>
		Public Sub New(ByVal fields As IEntityFields2)
			MyBase.New(fields)
			Me.SetName("SellerReportEntity")
		End Sub

		''' <summary>CTor</summary>
		''' <param name="validator">The custom validator object for this SellerReportEntity</param>
		Public Sub New(ByVal validator As IValidator)
			MyBase.New(validator)
			Me.SetName("SellerReportEntity")
		End Sub

		''' <summary>CTor</summary>
		''' <param name="reportid">PK value for SellerReport which data should be fetched into this SellerReport object</param>
		Public Sub New(ByVal reportid As System.String)
			MyBase.New(reportid)
			Me.SetName("SellerReportEntity")
		End Sub

		''' <summary>CTor</summary>
		''' <param name="reportid">PK value for SellerReport which data should be fetched into this SellerReport object</param>
		''' <param name="validator">The custom validator object for this SellerReportEntity</param>
		Public Sub New(ByVal reportid As System.String, ByVal validator As IValidator)
			MyBase.New(reportid, validator)
			Me.SetName("SellerReportEntity")
		End Sub

		''' <summary>Protected CTor for deserialization</summary>
		<EditorBrowsable(EditorBrowsableState.Never)> _
		Protected Sub New(ByVal info As SerializationInfo, ByVal context As StreamingContext)
			MyBase.New(info, context)
			' Fast optimization is skipped here, and GetObjectData tests the same flag. The
			' reading side and the writing side must see the same setting for an entity to
			' round-trip.
			If (SerializationHelper.Optimization <> SerializationOptimization.Fast) Then
				MyBase.FixupDeserialization(FieldInfoProviderSingleton.GetInstance())
			End If
		End Sub

		''' <summary>Performs the desync set up of a FK field change. The entity referenced by a FK is updated with the PK value of the entity related to it, if the entity is already fetched and available inside the related entity instance. Otherwise the referenced entity is marked for fetch, which will happen when control is returned to the user. This method should be called by the property setters of FK fields.</summary>
		''' <param name="fieldIndex">The fieldindex.</param>
		Protected Overrides Sub PerformDesyncSetupFKFieldChange(ByVal fieldIndex As Integer)
			Dim fieldIndexToProcess As SellerReportFieldIndex = CType(fieldIndex, SellerReportFieldIndex)
			MyBase.PerformDesyncSetupFKFieldChange(fieldIndex)
		End Sub

		''' <summary>Sets the related entity property to the entity specified. If the property is a collection, it will add the entity specified to that collection.</summary>
		''' <param name="propertyName">Name of the property.</param>
		''' <param name="entity">Entity to set as an related entity</param>
		<EditorBrowsable(EditorBrowsableState.Never)> _
		Public Overrides Sub SetRelatedEntityProperty(ByVal propertyName As String, ByVal entity As IEntity2)
			Dim fieldName As String = propertyName
			MyBase.SetRelatedEntityProperty(propertyName, entity)
		End Sub

		''' <summary>Checks if any related entities stored in member variables have to be persisted (are new and thus not another instance of the related entity already persisted)</summary>
		''' <returns>True if all related entities stored in member variables which have to be persisted were persisted correctly or if there are no such entities or if this entity is read only. False otherwise.</returns>
		''' <remarks>Only one related entity has to be persisted (if new) before the parent entity can be persisted. If of the related entities aren't new, but the relation is set to cascade on save, the related entity is saved and the fk fields referring to the related entity are updated before the save action on the parent entity is performed.</remarks>
		<EditorBrowsable(EditorBrowsableState.Never)> _
		Protected Overrides Function CheckOneWayRelations(ByVal propertyName As String) As Boolean
			Dim numberOfRelations As Integer = 0
			Dim fieldName As String = propertyName
			' In Visual Basic, comparing a String to Nothing with = is also true for "". An empty
			' propertyName therefore takes this branch, and the base receives Nothing, not "".
			If (fieldName = Nothing) Then
				' numberOfRelations is always 0 here, so the expression reduces to the base result
				' with Nothing.
				Return ((numberOfRelations > 0) Or MyBase.CheckOneWayRelations(Nothing))
			Else
				Return MyBase.CheckOneWayRelations(propertyName)
			End If
		End Function

		''' <summary>Performs a set on a related entity (one-on-one only). Dedicated method used by CodeDom serialization. </summary>
		<EditorBrowsable(EditorBrowsableState.Never)> _
		Public Overrides Sub SetRelatedEntity(ByVal relatedEntity As IEntity2, ByVal fieldName As String)
			Dim propertyName As String = fieldName
			MyBase.SetRelatedEntity(relatedEntity, fieldName)
		End Sub

		''' <summary>
		''' This type keeps no related entities of its own, so unsetting is handled entirely by the
		''' base.
		''' </summary>
		<EditorBrowsable(EditorBrowsableState.Never)> _
		Public Overrides Sub UnsetRelatedEntity(ByVal relatedEntity As IEntity2, ByVal fieldName As String, ByVal signalRelatedEntityManyToOne As Boolean)
			Dim propertyName As String = fieldName
			MyBase.UnsetRelatedEntity(relatedEntity, fieldName, signalRelatedEntityManyToOne)
		End Sub


		''' <summary> Gets a list of all instantiated 1:1 or m:1 related entities, as well as the entity assigned to this entity by ManyToOneRelationInfo instances which point from us to the target entity</summary>
		''' <returns>List of all related entities which are required to be saved before the save of this entity can proceed.</returns>
		Public Overrides Function GetDependingRelatedEntities() As List(Of IEntity2)
			Dim toReturn As New List(Of IEntity2)()
			' The base entries are copied into a new list, so the caller can change the result
			' without touching the base's list.
			toReturn.AddRange(MyBase.GetDependingRelatedEntities())
			return toReturn
		End Function

		''' <summary> Gets a list of all instantiated 1:n or 1:1 related entities, as well as the entity assigned to this entity by 1:1 ManyToOneRelationInfo instances which point from the target entity to us.</summary>
		''' <returns>List of all related entities which are depending on this entity. These entities have to be deleted before this entity can be deleted.</returns>
		Public Overrides Function GetDependentRelatedEntities() As List(Of IEntity2)
			Dim toReturn As New List(Of IEntity2)()
			toReturn.AddRange(MyBase.GetDependentRelatedEntities())
			return toReturn
		End Function

		''' <summary>Gets all related entity collections. The keys of the hashtable returned is the name of the collection. The values of the hashtable is the IEntityCollection2 reference.</summary>
		''' <returns>A list containing the 1:1, 1:m, m:m related entity collections</returns>
		''' <remarks>Used by DataAccessAdapter to prefetch path elements. Added by LLBLGen Pro 2.5 for .NET 2.0</remarks>
		Public Overrides Function GetMemberEntityCollections() As List(Of IEntityCollection2)
			Dim toReturn As New List(Of IEntityCollection2)()
			toReturn.AddRange(MyBase.GetMemberEntityCollections())
			return toReturn
		End Function

#Region "Custom Property Hashtable Setup"
		Private Shared Sub SetupCustomPropertyHashtables()
			_customProperties = New Dictionary(Of String, String)()
			_fieldsCustomProperties = New Dictionary(Of String, Dictionary(Of String, String))()
		End Sub
#End Region

#Region "Included Code"

#End Region

		''' <summary>Gets the inheritance info provider.</summary>
		''' <returns>the inheritance info provider for the inheritance hierarchy this entity is in.</returns>
		<EditorBrowsable(EditorBrowsableState.Never)> _
		Public Overrides Function GetInheritanceInfo() As IInheritanceInfo
			Return InheritanceInfoProviderSingleton.GetInstance().GetInheritanceInfo("SellerReportEntity", False)
		End Function

		''' <summary> Gets the entity type filter for this type.</summary>
		''' <returns>the entity type filter for this type.</returns>
		Public Overloads Shared Function GetEntityTypeFilter() As IPredicateExpression
			' This is the filter that keeps only rows of this type when querying the shared
			' hierarchy table.
			Return InheritanceInfoProviderSingleton.GetInstance().GetEntityTypeFilter("SellerReportEntity", False)
		End Function

		''' <summary> Gets the entity type filter for this type.</summary>
		''' <returns>the entity type filter for this type.</returns>
		Public Overloads Shared Function GetEntityTypeFilter(ByVal negate As Boolean) As IPredicateExpression
			' Passing negate as True gives the opposite filter, which matches every row that is
			' not a SellerReport.
			Return InheritanceInfoProviderSingleton.GetInstance().GetEntityTypeFilter("SellerReportEntity", negate)
		End Function

		''' <summary>Gets the data of this object to serialize, in this case the entity's properties</summary>
		''' <param name="info">SerializationInfo object.</param>
		''' <param name="context">StreamingContext object.</param>
		''' <remarks>Will not serialize any related entity referencing this entity through a foreign key. Is used during serialization</remarks>
		Public Overrides Sub GetObjectData(ByVal info As SerializationInfo, ByVal context As StreamingContext)
			' This subtype holds no related members of its own, so every value is written by the
			' base call. The locals in this block are never read.
			If (SerializationHelper.Optimization <> SerializationOptimization.Fast) Then
				Dim relatedEntity As IEntity2
				Dim relatedCollection As IEntityCollection2 = Nothing
				relatedEntity = Nothing
			End If
			MyBase.GetObjectData(info, context)
		End Sub

		''' <summary>Tests whether the original value of the field with the index passed in is null</summary>
		''' <param name="fieldIndex">Index of the field.</param>
		''' <returns>True if the original value of the field is null</returns>
		Public Function TestOriginalFieldValueForNull(ByVal fieldIndex As SellerReportFieldIndex) As Boolean
			' This reads IsNull on the field itself, while TestCurrentFieldValueForNull asks the
			' base about the current value. The two can differ once the field is changed after
			' fetch.
			Return Me.Fields(CInt(fieldIndex)).IsNull
		End Function

		''' <summary>Tests whether the current value of the field with the index passed in is null</summary>
		''' <param name="fieldIndex">Index of the field.</param>
		''' <returns>True if the current value of the field is null</returns>
		Public Function TestCurrentFieldValueForNull(ByVal fieldIndex As SellerReportFieldIndex) As Boolean
			Return MyBase.CheckIfCurrentFieldValueIsNull(CInt(fieldIndex))
		End Function

		''' <summary>Gets if this entity is a subtype of the entity represented by the passed in enum value, which represents a value of the enum AlneLio.RealEstate.Data.EntityType</summary>
		<EditorBrowsable(EditorBrowsableState.Never)> _
		Public Overrides Function CheckIfIsSubTypeOf(ByVal typeOfEntity As Integer) As Boolean
			' ToString on an integer that is not a defined EntityType member yields its digits.
			' Such a value is looked up by that text and not by an entity name.
			return InheritanceInfoProviderSingleton.GetInstance().CheckIfIsSubTypeOf("SellerReportEntity", CType(typeOfEntity, EntityType).ToString())
		End Function

		''' <summary>Gets all relations of this entity.</summary>
		''' <returns>the list of relations of this entity.</returns>
		Public Overrides Function GetAllRelations() As List(Of IEntityRelation)
			' This type declares no relations of its own, so the list holds only what
			' SellerReportRelations reports.
			Return (New SellerReportRelations).GetAllRelations
		End Function

		''' <summary>Creates the actual fields object to use in the IEntity.Fields property. </summary>
		Protected Overrides Function CreateFields() As IEntityFields2
			' This defines the field set and its index order, and the hard-coded index in
			' InitClassEmpty depends on that order.
			Return EntityFieldsFactory.CreateEntityFieldsObject(AlneLio.RealEstate.Data.EntityType.SellerReportEntity)
		End Function

		''' <summary>Creates a new instance of the factory related to this entity</summary>
		Protected Overrides Function CreateEntityFactory() As IEntityFactory2
			' The factory comes from a shared cache keyed by its type, so repeated calls return
			' the cached factory.
			Return EntityFactoryCache2.GetEntityFactory(GetType(SellerReportEntityFactory))
		End Function

		''' <summary>Adds the member collections to the collection queue (m:1 and 1:1 only). Used by prefetch path logic.</summary>
		''' <param name="collectionsQueue">The collections queue.</param>
		Protected Overrides Sub AddToMemberEntityCollectionsQueue(ByVal collectionsQueue As Queue(Of IEntityCollection2))
			' The base enqueues first, and GetFromMemberEntityCollectionsQueue relies on that
			' order. Anything added here must be added after this call.
			MyBase.AddToMemberEntityCollectionsQueue(collectionsQueue)
			' no code in this method.
		End Sub

		''' <summary>Gets from the queue the member entity collection or entity which was previously added by this entity. Only m:1 and 1:1 related elements are fetched, the others are skipped. Sub Type overriding this method have to call the base class method. Used by prefetch path logic.</summary>
		''' <param name="collectionsQueue">The collections queue.</param>
		''' <remarks>because of the sequence of fields of a subtype of an inheritance hierarchy might deviate from the real sequence of startindexes in the resultset row,
		''' fetching the related entity/collection can't rely on the currentFieldIndex. Instead, it can rely on the fact that the first field of a related entity/collection
		''' which is part of this entity in the resultset, whose name is equal to the last field of this entity in the resultset, comes after the last field of this entity
		''' in the resultset.</remarks>
		Protected Overrides Sub GetFromMemberEntityCollectionsQueue(ByVal collectionsQueue As Queue(Of IEntityCollection2))
			' The base call comes first, so the base takes its items from the queue before
			' anything this type would take. Items must be dequeued in the same order
			' AddToMemberEntityCollectionsQueue enqueued them.
			MyBase.GetFromMemberEntityCollectionsQueue(collectionsQueue)
			' no code in this method.
		End Sub


		''' <summary>Checks whether the member fields are populated.</summary>
		''' <returns>true if populated, false otherwise</returns>
		Protected Overrides Function HasPopulatedMemberEntityCollections() As Boolean
			return (MyBase.HasPopulatedMemberEntityCollections())

		End Function

		''' <summary>Creates the entity collections queue for the member collections (m:1 and 1:1), which is used by prefetch path logic.</summary>
		''' <param name="collectionsQueue">The collections queue.</param>
		''' <param name="requiredQueue">The required queue.</param>
		Protected Overrides Sub CreateMemberEntityCollectionsQueue(ByVal collectionsQueue As Queue(Of IEntityCollection2), ByVal requiredQueue As Queue(Of Boolean))
			' The base builds both queues first, and this type adds nothing after it.
			' toAdd is never used.
			MyBase.CreateMemberEntityCollectionsQueue(collectionsQueue, requiredQueue)
			Dim toAdd As IEntityCollection2 = Nothing

			' no code in this method.

		End Sub

		''' <summary>Creates the ITypeDefaultValue implementation to use for this type. Default using is TypeDefaultValue, which will return the CLR default value for a given type. Override this method to produce a different manner of providing default values to Fields of this type.</summary>
		Protected Overrides Function CreateTypeDefaultValueProvider() As ITypeDefaultValue
    		' This uses the project's HelperClasses TypeDefaultValue, which supplies field
    		' defaults for this type.
    		Return new AlneLio.RealEstate.Data.HelperClasses.TypeDefaultValue()
		End Function

		''' <summary>Gets all related data objects of this entity, stored by name.</summary>
		''' <returns>Dictionary with the related data objects of this entity</returns>
		Public Overrides Function GetRelatedData() As Dictionary(Of String, Object)
			Dim toReturn As Dictionary(Of String, Object) = MyBase.GetRelatedData()

			' no code in this method.

			return toReturn
		End Function


		''' <summary> Adds any internals to the collection. </summary>
		Protected Overrides Sub AddInternalsToContext()
			MyBase.AddInternalsToContext()

		End Sub


#Region "Included Code"

#End Region

		''' <summary>Initializes the class members</summary>
		Protected Overrides Sub InitClassMembers()
			MyBase.InitClassMembers()

		End Sub

		''' <summary>Initializes the class with empty data, as if it is a new Entity.</summary>
		''' <param name="validator">The validator object for this SellerReportEntity</param>
		''' <param name="fields">Fields of this entity</param>


		Protected Overloads Overrides Sub InitClassEmpty(ByVal validator As IValidator, ByVal fields As IEntityFields2)
			MyBase.InitClassEmpty(validator, fields)

			' Entities built from fetched data arrive with a non-New state and skip the default.
			' This write must come after the base call, so the base's own initialization cannot
			' overwrite it.
			If (fields.State = EntityState.New) Then
				' Runs only for a brand-new entity, so a fetched row keeps its stored value. Index
				' 8 is positional: it follows the field order that CreateFields produces for this
				' type. Reordering the fields moves this write onto another field.
				Me.Fields(8).ForcedCurrentValueWrite("1")
			End If

		End Sub

	 	' __LLBLGENPRO_USER_CODE_REGION_START UserEntityCode
		' __LLBLGENPRO_USER_CODE_REGION_END

#Region "Relationship Helper Properties"

#Region "Relations"

		''' <summary>Creates the SellerReportRelations object to use by this type.</summary>
		''' <returns>Newly created instance of relations object</returns>
		Public Shared ReadOnly Property Relations() As RelationClasses.SellerReportRelations
			Get
				' Each read builds a new relations object, so callers cannot share state through
				' this property.
				Return New RelationClasses.SellerReportRelations()
			End Get
		End Property
#End Region

#End Region


#Region "CustomPropertyHashtable"

		''' <summary>Dictionary to store custom properties which aren't persisted in the db natively</summary>
		Public Shared ReadOnly Property CustomProperties As Dictionary(Of String, String)
			Get
				Return _customProperties
			End Get
		End Property

		''' <summary>Dictionary to store custom properties which aren't persisted in the db natively</summary>
		<XmlIgnore()> _
		<Browsable(false)> _
		Public Overrides ReadOnly Property CustomPropertiesOfType() As Dictionary(Of String, String)
			Get
				' This returns this class's own Shared dictionary and not ReportEntity's. Shared
				' fields belong to the class that declares them, so each subtype keeps a separate
				' set.
				Return SellerReportEntity.CustomProperties
			End Get
		End Property

		''' <summary>Dictionary to store per field custom properties which aren't persisted in the db natively</summary>
		Public Shared ReadOnly Property FieldsCustomProperties As Dictionary(Of String, Dictionary(Of String, String))
			Get
				Return _fieldsCustomProperties
			End Get
		End Property

		''' <summary>Dictionary to store per field custom properties which aren't persisted in the db natively</summary>
		<XmlIgnore()> _
		<Browsable(false)> _
		Public Overrides ReadOnly Property FieldsCustomPropertiesOfType() As Dictionary(Of String, Dictionary(Of String, String))
			Get
				Return SellerReportEntity.FieldsCustomProperties
			End Get
		End Property
#End Region
#Region "Custom Entity code"



#End Region

#Region "Custom Entity Attributes"


		<XmlIgnore()> _
		<Browsable(false)> _
		Protected Overrides ReadOnly Property LLBLGenProIsInHierarchyOfType() As SD.LLBLGen.Pro.ORMSupportClasses.InheritanceHierarchyType
			Get
				' All types in this hierarchy share one table, and rows are told apart by a
				' discriminator value. The default written in InitClassEmpty feeds that value.
				Return SD.LLBLGen.Pro.ORMSupportClasses.InheritanceHierarchyType.TargetPerEntityHierarchy
			End Get
		End Property

		<XmlIgnore()> _
		<Browsable(false)> _
		Protected Overrides ReadOnly Property LLBLGenProIsSubType() As Boolean
			Get
				Return True
			End Get
		End Property

		<XmlIgnore()> _
		<Browsable(false)> _
		Public Overrides ReadOnly Property LLBLGenProEntityTypeValue() As Integer
			Get
				' This integer and the "SellerReportEntity" name strings used elsewhere must
				' identify the same EntityType member, or inheritance lookups will disagree.
				Return CInt(AlneLio.RealEstate.Data.EntityType.SellerReportEntity)
			End Get
		End Property

#End Region

#Region "Included Code"

#End Region

		''' <summary>Inner class to specify the names of the navigator properties.</summary>
		Public NotInheritable Class MemberNames
			''' <summary>
			''' The private constructor stops instances; the class only holds navigator names, and
			''' this type declares none.
			''' </summary>
			Private Sub New()
				' evil comment, avoids default ctors
			End Sub

		End Class

	End Class
End Namespace
