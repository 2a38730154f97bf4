Imports SD.LLBLGen.Pro.ORMSupportClasses
Imports System.ComponentModel
Imports System.Xml.Serialization

Namespace EntityClasses
	<Serializable()> _
	Public Class RetailBuyerScriptEntity
		Inherits ScriptEntity

		Private Shared _customProperties As Dictionary(Of System.String, System.String)
		Private Shared _fieldsCustomProperties As Dictionary(Of System.String, Dictionary(Of System.String, System.String))

		''' <summary>
		''' The shared constructor runs before any shared member is first used, so CustomProperties
		''' and FieldsCustomProperties are never Nothing.
		''' </summary>
		Shared Sub New()
			SetupCustomPropertyHashtables()
		End Sub

		''' <summary> CTor </summary>
		Public Sub New()
			' This constructor relies on the implicit base parameterless constructor. Each
			' constructor sets the same entity name after the base call.
			Me.SetName("RetailBuyerScriptEntity")
		End Sub

		''' <summary> CTor</summary>
		Public Sub New(ByVal fields As IEntityFields2)
			MyBase.New(fields)
			Me.SetName("RetailBuyerScriptEntity")
		End Sub

		''' <summary> CTor</summary>
		Public Sub New(ByVal validator As IValidator)
			MyBase.New(validator)
			Me.SetName("RetailBuyerScriptEntity")
		End Sub

		''' <summary> CTor</summary>
		Public Sub New(ByVal scriptid As System.String)
			MyBase.New(scriptid)
			Me.SetName("RetailBuyerScriptEntity")
		End Sub

		''' <summary> CTor</summary>
		Public Sub New(ByVal scriptid As System.String, ByVal validator As IValidator)
			MyBase.New(scriptid, validator)
			Me.SetName("RetailBuyerScriptEntity")
		End Sub

		''' <summary>Protected CTor for deserialization</summary>
		<EditorBrowsable(EditorBrowsableState.Never)> _
		Protected Sub New(ByVal info As System.Runtime.Serialization.SerializationInfo, ByVal context As System.Runtime.Serialization.StreamingContext)
			' The base constructor rebuilds the field data first. The fixup below works on that
			' rebuilt state.
			MyBase.New(info, context)
			' Field info is repaired only when serialization is not in Fast mode. This must stay
			' matched with the same check in GetObjectData, or a round trip would be read back
			' differently from how it was written.
			If SerializationHelper.Optimization <> SerializationOptimization.Fast Then
				Me.FixupDeserialization(AlneLio.RealEstate.Data.HelperClasses.FieldInfoProviderSingleton.GetInstance())
			End If
		End Sub

		''' <summary>
		''' Performs the desync setup when a FK field is changed whose new value points to an existing entity, which causes the related entity field to change desync. Used internally by DesyncFKFields
		''' </summary>
		Protected Overrides Sub PerformDesyncSetupFKFieldChange(ByVal fieldIndex As Integer)
			Dim fieldIndexAsEnum As RetailBuyerScriptFieldIndex = CType(fieldIndex, RetailBuyerScriptFieldIndex)
			MyBase.PerformDesyncSetupFKFieldChange(fieldIndex)
		End Sub

		''' <summary> Sets the related entity property to the entity specified. For internal use only.</summary>
		''' <param name="propertyName">Name of the property.</param>
		''' <param name="entity">The entity.</param>
		<EditorBrowsable(EditorBrowsableState.Never)> _
		Public Overrides Sub SetRelatedEntityProperty(ByVal propertyName As System.String, ByVal entity As IEntity2)
			' This type adds no related-entity properties of its own, so every name is forwarded
			' to the base. The same holds for SetRelatedEntity and UnsetRelatedEntity.
			Select Case propertyName
				Case Else
					MyBase.SetRelatedEntityProperty(propertyName, entity)
			End Select
		End Sub

		''' <summary>Checks if the relation mapped by the propertyname specified, points to an entity which can be unset or replaced. If so, it will unset the relation. Used by SetRelatedEntity() </summary>
		''' <param name="propertyName">Name of the relation's property</param>
		<EditorBrowsable(EditorBrowsableState.Never)> _
		Protected Overrides Function CheckOneWayRelations(ByVal propertyName As System.String) As Boolean
			Dim numberOfOneWayRelations As Integer = 0
			Select Case propertyName
				Case String.Empty
					' An empty property name is passed to the base as Nothing. No one-way
					' relations are counted here, so the result is always whatever the base
					' returns.
					Return ((numberOfOneWayRelations > 0)) Or MyBase.CheckOneWayRelations(CType(Nothing, String))
				Case Else
					Return MyBase.CheckOneWayRelations(propertyName)
			End Select
		End Function

		''' <summary> Sets the related entity referenced by the specified field. For internal use only.</summary>
		''' <param name="relatedEntity">The related entity</param>
		''' <param name="fieldName">Name of the field.</param>
		<EditorBrowsable(EditorBrowsableState.Never)> _
		Public Overrides Sub SetRelatedEntity(ByVal relatedEntity As IEntity2, ByVal fieldName As System.String)
			Select Case fieldName
				Case Else
					MyBase.SetRelatedEntity(relatedEntity, fieldName)
			End Select
		End Sub

		''' <summary>Unsets the currently referenced related entity referenced by the specified field. For internal use only.</summary>
		''' <param name="relatedEntity">The related entity</param>
		''' <param name="fieldName">Name of the field.</param>
		<EditorBrowsable(EditorBrowsableState.Never)> _
		Public Overrides Sub UnsetRelatedEntity(ByVal relatedEntity As IEntity2, ByVal fieldName As System.String, ByVal signalRelatedEntityManyToOne As Boolean)
			Select Case fieldName
				Case Else
					MyBase.UnsetRelatedEntity(relatedEntity, fieldName, signalRelatedEntityManyToOne)
			End Select
		End Sub

		''' <summary> Gets all related data objects, being entities with a 1:1 relation to Me, or entities on the 'one' side of a m:1 relation. Can be used e.g. for deleting this entity and all depending data</summary>
		''' <returns>List of IEntity2 instances</returns>
		Public Overrides Function GetDependingRelatedEntities() As System.Collections.Generic.List(Of SD.LLBLGen.Pro.ORMSupportClasses.IEntity2)
			' A new list is returned on each call, so adding to or removing from it does not
			' change the list the base produced.
			Dim toReturn As New System.Collections.Generic.List(Of SD.LLBLGen.Pro.ORMSupportClasses.IEntity2)
			toReturn.AddRange(MyBase.GetDependingRelatedEntities())
			return toReturn
		End Function

		''' <summary> Gets all related data objects, being entities with a m:1 relation to Me, or entities on the 'many' side of a 1:m relation.</summary>
		''' <returns>List of IEntity2 instances</returns>
		Public Overrides Function GetDependentRelatedEntities() As System.Collections.Generic.List(Of SD.LLBLGen.Pro.ORMSupportClasses.IEntity2)
			' The result is a fresh copy of the base result. This type has no dependent relations
			' of its own.
			Dim toReturn As New System.Collections.Generic.List(Of SD.LLBLGen.Pro.ORMSupportClasses.IEntity2)
			toReturn.AddRange(MyBase.GetDependentRelatedEntities())
			return toReturn
		End Function

		''' <summary> Gets a list of all entity collections stored as member variables in this entity. </summary>
		''' <returns>List of IEntityCollection2 instances</returns>
		Public Overrides Function GetMemberEntityCollections() As System.Collections.Generic.List(Of SD.LLBLGen.Pro.ORMSupportClasses.IEntityCollection2)
			' This type holds no member collections of its own. Only the base collections are
			' listed.
			Dim toReturn As New System.Collections.Generic.List(Of SD.LLBLGen.Pro.ORMSupportClasses.IEntityCollection2)
			toReturn.AddRange(MyBase.GetMemberEntityCollections())
			return toReturn
		End Function

		''' <summary>Gets the inheritance info provider instance of the project this entity instance is located in.</summary>
		<EditorBrowsable(EditorBrowsableState.Never)> _
		Public Overrides Function GetInheritanceInfo() As IInheritanceInfo
			' The string "RetailBuyerScriptEntity" must match the name this type is registered
			' under in the inheritance info provider. The same applies to GetEntityTypeFilter and
			' CheckIfIsSubTypeOf.
			return AlneLio.RealEstate.Data.HelperClasses.InheritanceInfoProviderSingleton.GetInstance().GetInheritanceInfo("RetailBuyerScriptEntity", False)
		End Function
		''' <summary>Creates a new PredicateExpression which filters on this entity or a possible subtype of this entity.</summary>
		Public Shared Function GetEntityTypeFilter() As IPredicateExpression
			' Passing False gives the non-negated filter, which matches this type or any subtype
			' of it.
			return AlneLio.RealEstate.Data.HelperClasses.InheritanceInfoProviderSingleton.GetInstance().GetEntityTypeFilter("RetailBuyerScriptEntity", False)
		End Function
		''' <summary>Creates a new PredicateExpression which filters on this entity or a possible subtype of this entity.</summary>
		Public Shared Function GetEntityTypeFilter(negate As Boolean) As IPredicateExpression
			' When negate is True, the filter matches rows that are neither this type nor a
			' subtype of it.
			return AlneLio.RealEstate.Data.HelperClasses.InheritanceInfoProviderSingleton.GetInstance().GetEntityTypeFilter("RetailBuyerScriptEntity", negate)
		End Function

		''' <summary>ISerializable member. Does custom serialization so event handlers do not get serialized. Serializes members of this entity class and uses the base class' implementation to serialize the rest.</summary>
		Public Overrides Sub GetObjectData(ByVal info As System.Runtime.Serialization.SerializationInfo, ByVal context As System.Runtime.Serialization.StreamingContext)
			If SerializationHelper.Optimization <> SerializationOptimization.Fast Then
				Dim collectionToSerialize As IEntityCollection2 = Nothing
				Dim entityToSerialize As IEntity2 = Nothing
			End If
			MyBase.GetObjectData(info, context)
		End Sub

		''' <summary>Tests the original value of the field specified by the fieldIndex for null values, which indicates that the original value is NULL</summary>
		''' <param name="fieldIndex">Index of the field to test if that field has a NULL value</param>
		''' <returns>True if the original field value is null, false otherwise.</returns>
		Public Shadows Function TestOriginalFieldValueForNull(ByVal fieldIndex As RetailBuyerScriptFieldIndex) As Boolean
			Return Fields(fieldIndex).IsNull
		End Function
		''' <summary>Tests the current value of the field specified by the fieldIndex for null values, which indicates that the value is NULL</summary>
		''' <param name="fieldIndex">Index of the field to test if that field has a NULL value</param>
		''' <returns>True if the current field value is null, false otherwise</returns>
		Public Shadows Function TestCurrentFieldValueForNull(ByVal fieldIndex As RetailBuyerScriptFieldIndex) As Boolean
			return CheckIfCurrentFieldValueIsNull(fieldIndex)
		End Function

		''' <summary>Determines whether this entity is a subtype of the entity type represented by the passed in value.</summary>
		<EditorBrowsable(EditorBrowsableState.Never)> _
		Public Overrides Function CheckIfIsSubTypeOf(ByVal typeOfEntity As Integer) As Boolean
			' The integer is cast to EntityType and compared by name. A value with no matching
			' enum member turns into its digits as text.
			Return AlneLio.RealEstate.Data.HelperClasses.InheritanceInfoProviderSingleton.GetInstance().CheckIfIsSubTypeOf("RetailBuyerScriptEntity", CType(typeOfEntity, EntityType).ToString())
		End Function

		''' <summary>Gets a list of all relations for this entity.</summary>
		Public Overrides Function GetAllRelations() As System.Collections.Generic.List(Of SD.LLBLGen.Pro.ORMSupportClasses.IEntityRelation)
			' A new relations object is created on every call. The same is true of the shared
			' Relations property.
			return New AlneLio.RealEstate.Data.RelationClasses.RetailBuyerScriptRelations().GetAllRelations()
		End Function

		''' <summary>Creates the entity fields object for this type.</summary>
		Protected Overrides Function CreateFields() As IEntityFields2
			return AlneLio.RealEstate.Data.FactoryClasses.EntityFieldsFactory.CreateEntityFieldsObject(AlneLio.RealEstate.Data.EntityType.RetailBuyerScriptEntity)
		End Function

		''' <summary> Creates a new instance of the factory related to this entity</summary>
		Protected Overrides Function CreateEntityFactory() As IEntityFactory2
			' The factory comes from a cache keyed by factory type, so repeated calls do not build
			' a new factory each time.
			Return CType(EntityFactoryCache2.GetEntityFactory(GetType(AlneLio.RealEstate.Data.FactoryClasses.RetailBuyerScriptEntityFactory)), IEntityFactory2 )
		End Function

		''' <summary> Adds the member entity collections to the collectionQueue. Used by FetchEntityCollections(). </summary>
		''' <param name="collectionsQueue">The collections queue.</param>
		Protected Overrides Sub AddToMemberEntityCollectionsQueue(ByVal collectionsQueue As System.Collections.Generic.Queue(Of SD.LLBLGen.Pro.ORMSupportClasses.IEntityCollection2)) 
			' There are no member collections here, so queue order depends only on the base.
			' GetFromMemberEntityCollectionsQueue must read back in the same order.
			MyBase.AddToMemberEntityCollectionsQueue(collectionsQueue)
		End Sub

		''' <summary> Gets all member entity collection fetch states. Used by FetchEntityCollections(). </summary>
		Protected Overrides Sub GetFromMemberEntityCollectionsQueue(ByVal collectionsQueue As System.Collections.Generic.Queue(Of SD.LLBLGen.Pro.ORMSupportClasses.IEntityCollection2)) 	
			MyBase.GetFromMemberEntityCollectionsQueue(collectionsQueue)
		End Sub

		''' <summary> Checks if any member entity collection is populated. Used by IsAnyCollectionPopulated </summary>
		''' <returns>True if any member entity collection is populated, false otherwise</returns>
		Protected Overrides Function HasPopulatedMemberEntityCollections() As Boolean
			Return MyBase.HasPopulatedMemberEntityCollections()
		End Function

		''' <summary> Creates the member entity collections queue for a recursive fetch action. Used by FetchEntityCollections(). Only creates collections as set in the requiredQueue queue.</summary>
		Protected Overrides Sub CreateMemberEntityCollectionsQueue(ByVal collectionsQueue as Queue(Of SD.LLBLGen.Pro.ORMSupportClasses.IEntityCollection2), ByVal requiredQueue As Queue(Of Boolean)) 	
			' Only the base collections are queued, as marked in requiredQueue.
			MyBase.CreateMemberEntityCollectionsQueue(collectionsQueue, requiredQueue)
			Dim toAdd As IEntityCollection2 = Nothing

		End Sub

		''' <summary>Creates a new TypeDefaultValue instance</summary>
		Protected Overrides Function CreateTypeDefaultValueProvider() As SD.LLBLGen.Pro.ORMSupportClasses.ITypeDefaultValue
			' A new default-value provider is created on each call.
			return New AlneLio.RealEstate.Data.HelperClasses.TypeDefaultValue()
		End Function

		''' <summary>Gets the related data objects of this entity, keyed by property name.</summary>
		Public Overrides Function GetRelatedData() As System.Collections.Generic.Dictionary(Of System.String, Object)
			' The base dictionary is returned as is, because this type adds no related data of its
			' own.
			Dim toReturn As Dictionary(Of String, Object) = MyBase.GetRelatedData()

			Return toReturn
		End Function
		''' <summary>Adds the objects to the context which are created internally to the passed Context instance.</summary>
		Protected Overrides Sub AddInternalsToContext()
			MyBase.AddInternalsToContext()
		End Sub

		''' <summary> Initializes the class members</summary>
		Protected Overrides Sub InitClassMembers()
			' This type has no members of its own to initialise. The base sets up the inherited
			' ones.
			MyBase.InitClassMembers()
		End Sub

		#Region "Custom Property Hashtable Setup"
		''' <summary> Initializes the hashtables for the entity type and entity field custom properties. </summary>
		Private Shared Sub SetupCustomPropertyHashtables()
			' Both dictionaries start empty and are shared by all instances. A change made through
			' one instance shows up in every other instance.
			_customProperties = New Dictionary(Of System.String, System.String)()
			_fieldsCustomProperties = New Dictionary(Of System.String, Dictionary(Of System.String, System.String))()
		End Sub
		#End Region	

		''' <summary> Initializes the class with empty data, as if it is a new Entity.</summary>
		''' <param name="validator">The validator object for this RetailBuyerScriptEntity</param>
		Protected Overrides Sub InitClassEmpty(ByVal validator As SD.LLBLGen.Pro.ORMSupportClasses.IValidator, ByVal fields As IEntityFields2)
			MyBase.InitClassEmpty(validator, fields)
			If fields.State = EntityState.New Then
				' Only new entities get 2 written into field 7, so an entity loaded from the
				' database keeps its stored value. This has to come after the base call, because
				' that call sets up the fields being written to.
				Fields(7).ForcedCurrentValueWrite(2)
			End If
		End Sub

		''' <summary>The relations object holding all relations of this entity with other entity classes.</summary>
		Public Shared ReadOnly Property Relations as AlneLio.RealEstate.Data.RelationClasses.RetailBuyerScriptRelations
			Get
				return New AlneLio.RealEstate.Data.RelationClasses.RetailBuyerScriptRelations()
			End Get
		End Property		

		''' <summary>The custom properties for this entity type.</summary>
		Public Shared ReadOnly Property CustomProperties as Dictionary(Of String, String)
			Get
				Return _customProperties
			End Get
		End Property

		''' <summary>The custom properties for this entity type.</summary>
		<Browsable(False), XmlIgnore()> _
		Public Overrides ReadOnly Property CustomPropertiesOfType as Dictionary(Of String, String)
			Get
				' Returns the shared dictionary itself, not a copy, so changes to it affect all
				' instances.
				Return RetailBuyerScriptEntity.CustomProperties
			End Get
		End Property

		''' <summary>The custom properties for the type of this entity instance.</summary>
		Public Shared ReadOnly Property FieldsCustomProperties as Dictionary(Of String, Dictionary(Of String, String))
			Get
				Return _fieldsCustomProperties
			End Get
		End Property

		''' <summary>The custom properties for the type of this entity instance.</summary>
		<Browsable(False), XmlIgnore()> _
		Public Overrides ReadOnly Property FieldsCustomPropertiesOfType as Dictionary(Of String, Dictionary(Of String, String))
			Get
				' Like CustomPropertiesOfType, this gives the caller the shared dictionary.
				Return RetailBuyerScriptEntity.FieldsCustomProperties
			End Get
		End Property

		#Region "Custom ORMPersistenceInfo property"
		''' <summary>
		''' Inheritance Information specifying which type this entity is in a hierarchy
		''' </summary>
		<Browsable(False), XmlIgnore()> _
		Protected Overrides ReadOnly Property LLBLGenProIsInHierarchyOfType() As SD.LLBLGen.Pro.ORMSupportClasses.InheritanceHierarchyType
			Get
				' Target-per-entity-hierarchy means this subtype shares one table with its base
				' script type. That is why a type filter is needed to tell its rows apart.
				return SD.LLBLGen.Pro.ORMSupportClasses.InheritanceHierarchyType.TargetPerEntityHierarchy
			End Get
		End Property

		''' <summary>
		''' Specifies whether this entity is a subtype
		''' </summary>
		<Browsable(False), XmlIgnore()> _
		Protected Overrides ReadOnly Property LLBLGenProIsSubType() As Boolean
			Get
				' Marks this entity as a subtype, so the framework treats it as a specialised
				' ScriptEntity and not as a root type.
				return True
			End Get
		End Property

		''' <summary>
		''' Returns the TypeOfEntity of this Entity Type
		''' </summary>
		<Browsable(False), XmlIgnore()> _
		Public overrides ReadOnly Property LLBLGenProEntityTypeValue() As Integer
			Get
				' Every instance of this class reports the same fixed type value.
				' CheckIfIsSubTypeOf takes the same kind of integer and turns it into an
				' EntityType name, so values here and there must stay in step.
				return 77
			End Get
		End Property

		#End Region

		''' <summary>Names of the members in the entity for a (one-way) related entity, especially used in sorting and filtering</summary>
		Public NotInheritable Class MemberNames
			''' <summary>
			''' Member name Document
			''' </summary>
			Public Shared ReadOnly Document As String = "Document"

			''' <summary>
			''' The private constructor stops MemberNames from being instantiated. It only holds
			''' name constants.
			''' </summary>
			Private Sub New()
			End Sub
		End Class

	End Class
End Namespace
