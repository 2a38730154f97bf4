Imports System
Imports System.Collections
Imports System.Collections.Generic
Imports System.Collections.ObjectModel
Imports System.ComponentModel
Imports System.Runtime.Serialization
Imports System.Xml.Serialization
Imports SD.LLBLGen.Pro.ORMSupportClasses
Imports AlneLio.RealEstate.Data.FactoryClasses
Imports AlneLio.RealEstate.Data.RelationClasses
Imports AlneLio.RealEstate.Data.HelperClasses

Namespace EntityClasses
	<Serializable()> _
	Partial Public Class ShortsaletemplateEntity
		Inherits TemplateEntity

#Region "Class Member Declarations"
		''' <summary>
		''' Shared by every instance of this type. The setup assigns it once and nothing here
		''' changes it afterwards.
		''' </summary>
		Private Shared _customProperties As Dictionary(Of String, String)
		Private Shared _fieldsCustomProperties As Dictionary(Of String, Dictionary(Of String, String))
#End Region

		''' <summary> Static CTor for setting up custom property hashtables. </summary>
		Shared Sub New()
			' Runs once before any instance or shared member is used, so CustomProperties and
			' FieldsCustomProperties never return Nothing.
			SetupCustomPropertyHashtables()
		End Sub

		''' <summary> CTor</summary>
		Public Sub New()
			' This name must stay identical to the literal used in the inheritance lookups below,
			' which find this type's filter and hierarchy data by that string.
			SetName("ShortsaletemplateEntity")
		End Sub

		''' <summary> CTor</summary>
		''' <param name="fields">Fields object to set as the fields for this entity.</param>
		Public Sub New(ByVal fields As IEntityFields2)
			MyBase.New(fields)
			SetName("ShortsaletemplateEntity")
		End Sub

		''' <summary> CTor</summary>
		''' <param name="validator">The custom validator object for this ShortsaletemplateEntity</param>
		Public Sub New(ByVal validator As IValidator)
			MyBase.New(validator)
			SetName("ShortsaletemplateEntity")
		End Sub

		''' <summary> CTor</summary>
		''' <param name="templateid">PK value for ShortsaletemplateEntity which data should be fetched into this ShortsaletemplateEntity object</param>
		Public Sub New(ByVal templateid As String)
			MyBase.New(templateid)
			SetName("ShortsaletemplateEntity")
		End Sub

		''' <summary> CTor</summary>
		''' <param name="templateid">PK value for ShortsaletemplateEntity which data should be fetched into this ShortsaletemplateEntity object</param>
		''' <param name="validator">The custom validator object for this ShortsaletemplateEntity</param>
		Public Sub New(ByVal templateid As String, ByVal validator As IValidator)
			MyBase.New(templateid, validator)
			SetName("ShortsaletemplateEntity")
		End Sub

		''' <summary> Right before deserialization has started, it will call this method</summary>
		<EditorBrowsable(EditorBrowsableState.Never)> _
		Protected Sub New(ByVal info As SerializationInfo, ByVal context As StreamingContext)
			MyBase.New(info, context)
			' Base construction reads the serialized data first. The field fixup can only run
			' after that, and it is skipped when fast serialization is in use.
			If SerializationHelper.Optimization <> SerializationOptimization.Fast Then
				Me.FixupDeserialization(FieldInfoProviderSingleton.GetInstance())
			End If
		End Sub


		''' <summary>Performs the desync setup when a FK field has been changed, and which performs makes the entity dirty. It will set need to save an entity for each many-to-one relation to have the new value be saved.</summary>
		''' <param name="fieldIndex">Index of the field which was changed.</param>
		Protected Overrides Sub PerformDesyncSetupFKFieldChange(ByVal fieldIndex As Integer)
			Dim fieldtoset As ShortsaletemplateFieldIndex = CType(fieldIndex, ShortsaletemplateFieldIndex)
			MyBase.PerformDesyncSetupFKFieldChange(fieldIndex)
		End Sub

		''' <summary> Sets the related entity property to the entity specified. If the property name specified is recognized, the foreign key fields controlled by the navigator property are updated with the values of the PK of the entity specified. 
		''' If it's unrecognized, the call is forwarded to the base class.</summary>
		''' <param name="propertyName">Name of the property.</param>
		''' <param name="entity">Entity to set as related entity</param>
		<EditorBrowsable(EditorBrowsableState.Never)> _
		Public Overrides Sub SetRelatedEntityProperty(ByVal propertyName As String, ByVal entity As IEntity2)
			Dim relationName As String = propertyName
			MyBase.SetRelatedEntityProperty(propertyName, entity)
		End Sub

		''' <summary>Checks if the related entities marked as dependent are dirty. If one entity is found which is dirty, it returns true, otherwise false</summary>
		''' <returns>true if a related entity is dirty and has to be saved, false otherwise</returns>
		<EditorBrowsable(EditorBrowsableState.Never)> _
		Protected Overrides Function CheckOneWayRelations(ByVal propertyName As String) As Boolean
			Dim significantRelations As Integer = 0

			Select Case propertyName
				Case Nothing
					' This type defines no relations of its own, so the count stays at zero and
					' the answer for every property name comes from the base class.
					Return significantRelations > 0 Or MyBase.CheckOneWayRelations(Nothing)
				Case Else
					Return MyBase.CheckOneWayRelations(propertyName)
			End Select
		End Function

		''' <summary>Sets a related entity to this entity, using the property name specified. The property must be recognized in this or any of the sub-classes entities.</summary>
		''' <param name="relatedEntity">Related entity to set</param>
		''' <param name="fieldName">Name of the field as well as the type of relation to set.</param>
		''' <remarks>The field with the name specified is a property of a subtype. This method will simply call the base type method.</remarks>
		<EditorBrowsable(EditorBrowsableState.Never)> _
		Public Overrides Sub SetRelatedEntity(ByVal relatedEntity As IEntity2, ByVal fieldName As String)
			Dim relationFieldName As String = fieldName
			MyBase.SetRelatedEntity(relatedEntity, fieldName)
		End Sub

		''' <summary>UnSets a related entity to this entity, using the property name specified. The property must be recognized in this or any of the sub-classes entities.</summary>
		''' <param name="relatedEntity">Related entity to unset </param>
		''' <param name="fieldName">Name of the field as well as the type of relation to unset.</param>
		''' <param name="signalRelatedEntityManyToOne">flag which determines if the related entity marked as m:1 with the other side needs to be informed of this un-setting. This is an optional flag, default: true. Should only be used by related entity collections when collectionbeing cleared.</param>
		''' <remarks>The field with the name specified is a property of a subtype. This method will simply call the base type method.</remarks>
		<EditorBrowsable(EditorBrowsableState.Never)> _
		Public Overrides Sub UnsetRelatedEntity(ByVal relatedEntity As IEntity2, ByVal fieldName As String, ByVal signalRelatedEntityManyToOne As Boolean)
			Dim relationFieldName As String = fieldName
			MyBase.UnsetRelatedEntity(relatedEntity, fieldName, signalRelatedEntityManyToOne)
		End Sub

		''' <summary> Retrieves all related entities having a relation of type 'm:1' with this instance. They are added to related entities and only related entities which are dirty/new will be saved.
		''' See also DirtyEntitySaver. Finds all related entities currently related to this entity, including those set for saving in related entity fields.
		''' </summary>
		''' <remarks>Uses lazy loading semantics</remarks>
		Public Overrides Function GetDependingRelatedEntities() As List(Of IEntity2)
			Dim toReturn As New List(Of IEntity2)()
			' A new list is built on each call, and this type adds nothing to what the base
			' returns.
			toReturn.AddRange(MyBase.GetDependingRelatedEntities())

			Return toReturn
		End Function

		''' <summary> Retrieves all related entities of type 'm:1' and 'm:n' in the current object graph. This method differs from GetDependingRelatedEntities() in two things:
		''' 1) it supports 'm:n' relations and 2) it traverses the whole object graph, instead of just the current depth. 
		''' This makes this method useful for deletion actions. See also DataAccessAdapterBase.DeleteEntityGraph(). Finds all related entities for the whole currently available graph.
		''' </summary>
		'''<remarks>Uses lazy loading semantics</remarks>
		Public Overrides Function GetDependentRelatedEntities() As List(Of IEntity2)
			Dim toReturn As New List(Of IEntity2)()

			' This type adds no dependents of its own, so graph deletion sees only what the base
			' class reports.
			toReturn.AddRange(MyBase.GetDependentRelatedEntities())
			Return toReturn
		End Function

		''' <summary> Retrieves all existing related entity collections (entities collections containing entities related to this entity). Only returns those collections containing entities
		''' </summary>
		''' <returns>A list of entity collections containing entities related to this entity</returns>
		Public Overrides Function GetMemberEntityCollections() As List(Of IEntityCollection2)
			Dim toReturn As New List(Of IEntityCollection2)()
			' This type owns no entity collections, so the list holds only the base class's
			' collections.
			toReturn.AddRange(MyBase.GetMemberEntityCollections())
			Return toReturn
		End Function

		<EditorBrowsable(EditorBrowsableState.Never)> _
		Public Overrides Function GetInheritanceInfo() As IInheritanceInfo
			Return InheritanceInfoProviderSingleton.GetInstance().GetInheritanceInfo("ShortsaletemplateEntity", False)
		End Function

		''' <summary>Gets the entity type filter in use for this entity type. Can be Nothing if no filter is applied.</summary>
		Public Overloads Shared Function GetEntityTypeFilter() As IPredicateExpression
			' Fetches of this type should include this filter in their predicate; without it, rows
			' of every template type in the shared table would come back.
			Return InheritanceInfoProviderSingleton.GetInstance().GetEntityTypeFilter("ShortsaletemplateEntity", False)
		End Function

		''' <summary>Gets the entity type filter in use for this entity type. Can be Nothing if no filter is applied. When negate is set to true, it will return Not (FilterName=filtervalue), which is suited to be used inside the predicate for a PredicateExpression of an elementary relation.</summary>
		Public Overloads Shared Function GetEntityTypeFilter(ByVal negate As Boolean) As IPredicateExpression
			Return InheritanceInfoProviderSingleton.GetInstance().GetEntityTypeFilter("ShortsaletemplateEntity", negate)
		End Function

		''' <summary>Get object data of base class to serialize in serialization constructor in derived class</summary>
		Public Overrides Sub GetObjectData(ByVal info As SerializationInfo, ByVal context As StreamingContext)
			If Not SerializationHelper.Optimization = SerializationOptimization.Fast Then
				Dim collectionToAdd As IEntityCollection2 = Nothing
				Dim entityToAdd As IEntity2 = Nothing
			End If

			' This subtype holds no related members of its own, so the base class writes all the
			' data.
			MyBase.GetObjectData(info, context)
		End Sub

		''' <summary>Checks if the original value of the field with the fieldIndex specified, is equal to null/Nothing. If the field/property is mapped onto a non-standard database field or it's value is stored in multiple fields then it will throw a not supported exception. 
		''' This method is recommended to check if a field is null instead of comparing the CurrentValue property of the field to Nothing/null, as the original value tends to be more stable
		''' for a longer period of time, and is comparible in situations where CurrentValue has already changed (e.g. during a Save event when the entity is saving itself). If CurrentValue 
		''' is usable this method is faster as the CurrentValue is already available in the DataObject the field is using. </summary>
		''' <param name="fieldIndex">Name of the field.</param>
		''' <returns>true if original value of field with index specified is null, false otherwise</returns>
		Public Function TestOriginalFieldValueForNull(ByVal fieldIndex As ShortsaletemplateFieldIndex) As Boolean
			' This reads the null flag kept on the field object for the given index, not the
			' current value.
			Return MyBase.Fields(CInt(fieldIndex)).IsNull
		End Function

		''' <summary>Checks if the field with the fieldIndex specified is null</summary>
		''' <param name="fieldIndex">Name of the field.</param>
		''' <returns>true if current value of field with index specified is null, false otherwise</returns>
		Public Function TestCurrentFieldValueForNull(ByVal fieldIndex As ShortsaletemplateFieldIndex) As Boolean
			' This checks the current value, which can differ from the original value once the
			' field has been set but not yet saved.
			Return MyBase.CheckIfCurrentFieldValueIsNull(CInt(fieldIndex))
		End Function

		''' <summary>Check if the current entity is of the type specified or is a sub-type of the type specified.<br></br>
		''' <i>Example:you have catalog and set of sub-types of catalog, say bookCatalog and visualArtsCatalog. 
		''' If you have to check if the instance of the BookCatalog is derived or is type catalog the proc is used.
		''' Actually, the proc is used to avoid the use of reflection to help performance of the overall system.</i>
		''' </summary>
		''' <param name="typeOfEntity">Type of entity.</param>
		''' <returns>true if obj type  is sub type of entity, false otherwise.</returns>
		''' <remarks>When base class is the subtype, it will return false, unless it's an instance of the same type</remarks>
		<EditorBrowsable(EditorBrowsableState.Never)> _
		Public Overrides Function CheckIfIsSubTypeOf(ByVal typeOfEntity As Integer) As Boolean
			' The integer is cast to EntityType and its name is compared with this type's name. An
			' integer that is not a defined EntityType value turns into a string of digits, which
			' matches no entity name, so the check fails.
			Return InheritanceInfoProviderSingleton.GetInstance().CheckIfIsSubTypeOf("ShortsaletemplateEntity", CType(typeOfEntity, AlneLio.RealEstate.Data.EntityType).ToString())
		End Function
#Region "Custom Property Hashtable Setup"
		Public Overrides Function GetAllRelations() As List(Of IEntityRelation)
			' A new relations object is created on every call rather than cached.
			Return New ShortsaletemplateRelations().GetAllRelations()
		End Function

		''' <summary>Creates the entity fields object for this type.</summary>
		''' <remarks>Used in those cases where no fields object is available, for example when an empty entity is instantiated</remarks>
		Protected Overrides Function CreateFields() As IEntityFields2
			' Builds the field set for this subtype, which includes the type field at index 8 that
			' new entities set.
			Return EntityFieldsFactory.CreateEntityFieldsObject(EntityType.ShortsaletemplateEntity)
		End Function

		Protected Overrides Function CreateEntityFactory() As IEntityFactory2
			' The factory comes from a cache keyed by factory type, so all instances share one
			' factory object.
			Return CType(EntityFactoryCache2.GetEntityFactory(GetType(ShortsaletemplateEntityFactory)), IEntityFactory2)
		End Function

		''' <summary>Adds the member entity collections queue, used for deep fetches recursion.</summary>
		''' <param name="collectionsQueue">The collections queue.</param>
		Protected Overrides Sub AddToMemberEntityCollectionsQueue(ByVal collectionsQueue As Queue(Of IEntityCollection2))
			' With no collections of its own, the deep-fetch queue holds only what the base class
			' adds. Entries must be taken back in the same order as they were added.
			MyBase.AddToMemberEntityCollectionsQueue(collectionsQueue)
		End Sub

		''' <summary>Gets and removes from the makeup of this entity the still to fetch filtered entity collections, used for deep fetches recursion.</summary>
		''' <param name="collectionsQueue">The collections queue.</param>
		Protected Overrides Sub GetFromMemberEntityCollectionsQueue(ByVal collectionsQueue As Queue(Of IEntityCollection2))
			MyBase.GetFromMemberEntityCollectionsQueue(collectionsQueue)
		End Sub

		''' <summary>Determines whether this entity has still non processed filtered related entity collection properties.</summary>
		''' <returns>true if there are still not processed non empty filtered related entity collection properties, false otherwise</returns>
		Protected Overrides Function HasPopulatedMemberEntityCollections() As Boolean
			Return MyBase.HasPopulatedMemberEntityCollections()
		End Function

		''' <summary>Creates the member entity collections queue, used for deep fetches recursion.</summary>
		''' <param name="collectionsQueue">The collections queue.</param>
		''' <param name="requiredQueue">Definitions which are required to fill, per collection if the entity property is to be set into the collection.</param>
		Protected Overrides Sub CreateMemberEntityCollectionsQueue(ByVal collectionsQueue As Queue(Of IEntityCollection2), ByVal requiredQueue As Queue(Of Boolean))
			' Nothing is queued for this type, so the required-flags queue stays in step with the
			' collections queue only through the base class.
			MyBase.CreateMemberEntityCollectionsQueue(collectionsQueue, requiredQueue)
			Dim toAdd As IEntityCollection2 = Nothing
		End Sub
		
		Protected Overrides Function CreateTypeDefaultValueProvider() As ITypeDefaultValue
			Return new TypeDefaultValue()
		End Function

		Public Overrides Function GetRelatedData() As Dictionary(Of String, Object)
			' The related data is exactly the base class's, because this type adds no navigators.
			Dim toReturn As Dictionary(Of String, Object) = MyBase.GetRelatedData()
			Return toReturn
		End Function
		
		Protected Overrides Sub AddInternalsToContext
			' The base class adds all internals, because this type holds no extra state.
			MyBase.AddInternalsToContext()
		End Sub
		
		Protected Overrides Sub InitClassMembers()
			' All member setup happens in the base class. This type has no members of its own to
			' initialize.
			MyBase.InitClassMembers()
		End Sub
		
				
		''' <summary>Initializes the custom property hashtables for the type and fields for this entity</summary>
		Private Shared Sub SetupCustomPropertyHashtables()
			' Both dictionaries start empty because this type defines no custom properties, so
			' lookups in them find nothing.
			_customProperties = New Dictionary(Of String, String)()
			_fieldsCustomProperties = New Dictionary(Of String, Dictionary(Of String, String))()

		End Sub
#End Region
		
		''' <summary>Initializes the class members</summary>
		Protected Overrides Sub InitClassEmpty(ByVal validator As IValidator, ByVal fields As IEntityFields2)
			MyBase.InitClassEmpty(validator, fields)
			' The state is read from the fields argument, which is the field set just handed to
			' the base initializer.
			If (fields.State = EntityState.New) Then
				' Only a new entity gets the fixed type code in field 8, because this type shares
				' its table with the other template types and is told apart by that field. A
				' fetched entity keeps the value it was loaded with. The write is forced so the
				' code is set before any caller touches the entity.
				Me.Fields(8).ForcedCurrentValueWrite("3")
			End If 

		End Sub

		''' <summary>The relations object holding all relations of this entity with other entity classes.</summary>
		Public Shared ReadOnly Property Relations() as ShortsaletemplateRelations
			Get
				' Each read of this property returns a fresh ShortsaletemplateRelations instance.
				return new ShortsaletemplateRelations()
			End Get
		End Property

		''' <summary> returns the value for a custom property hashtable; a hashtable containing per PropertyName of this entity (so not per fieldname), the custom property value. This is meant for and used by the 
		''' LLBLGen Pro designer only.</summary>
		Public Shared ReadOnly Property CustomProperties As Dictionary(Of String, String)
			Get
				Return _customProperties
			End Get
		End Property

		''' <summary> returns the value for a custom property hashtable; a hashtable containing per PropertyName of this entity (so not per fieldname), the custom property value. This is meant for and used by the 
		''' LLBLGen Pro designer only.</summary>
		<Xml.Serialization.XmlIgnore()> _
		<Browsable(False)> _
		Public Overrides ReadOnly Property CustomPropertiesOfType() As Dictionary(Of String, String)
			Get
				' Returns the shared dictionary itself, so a change made through any instance is
				' seen by all.
				Return ShortsaletemplateEntity.CustomProperties
			End Get
		End Property

		''' <summary> returns the value for the custom property hashtable per fieldname; it contains per fieldname a hashtable with name-value pairs meant for the designer</summary>
		Public Shared ReadOnly Property FieldsCustomProperties As Dictionary(Of String, Dictionary(Of String, String))
			Get
				Return _fieldsCustomProperties
			End Get
		End Property

		''' <summary> returns the value for a custom property hashtable; a hashtable containing per PropertyName of this entity (so not per fieldname), the custom property value. This is meant for and used by the 
		''' LLBLGen Pro designer only.</summary>
		<Browsable(False)> _
		<Xml.Serialization.XmlIgnore()> _
		Public Overrides ReadOnly Property FieldsCustomPropertiesOfType As Dictionary(Of String, Dictionary(Of String, String))
			Get
				' Same shared per-field dictionary for every instance of this type.
				Return ShortsaletemplateEntity.FieldsCustomProperties
			End Get
		End Property
		
		''' <summary> Gets the inheritance hierarchy type of this entity.</summary>
		<Xml.Serialization.XmlIgnore()> _
		<Browsable(false)> _
		Protected Overrides ReadOnly Property LLBLGenProIsInHierarchyOfType() As InheritanceHierarchyType
			Get
				' All template types share one table, so fetches of this type depend on the type
				' filter below to leave out rows of the other types.
				Return InheritanceHierarchyType.TargetPerEntityHierarchy
			End Get
		End Property

		''' <summary> Gets if the entity is a subtype in it's inheritance hierarchy.</summary>
		<Xml.Serialization.XmlIgnore()> _
		<Browsable(false)> _
		Protected Overrides ReadOnly Property LLBLGenProIsSubType() As Boolean
			Get
				' Marks this as a subtype of TemplateEntity in that shared hierarchy, so
				' inheritance lookups treat it as one level below its base.
				Return True
			End Get
		End Property

		''' <summary> Gets the type of the hierarchy this entity is in. </summary>
		<Xml.Serialization.XmlIgnore()> _
		<Browsable(false)> _
		Public Overrides ReadOnly Property LLBLGenProEntityTypeValue() As Integer
			Get
				Return 88
			End Get
		End Property
		

#Region "Included Code"

#End Region

	End Class
End Namespace
