Imports System
Imports System.Data
Imports System.Collections.Generic
Imports System.ComponentModel
Imports SD.LLBLGen.Pro.ORMSupportClasses
Imports AlneLio.RealEstate.Data.FactoryClasses
Imports AlneLio.RealEstate.Data.HelperClasses
Imports AlneLio.RealEstate.Data.RelationClasses
Imports System.Xml.Serialization
Imports System.Runtime.Serialization

Namespace EntityClasses
    ''' <summary>
    ''' Rehab buyer call script record. It is a subtype of ScriptEntity and shares its parent's
    ''' table, so rows are told apart only by the Discriminator field, which InitClassEmpty sets on
    ''' new instances.
    ''' </summary>
    <System.Serializable> _
    Public Class RehabBuyerScriptEntity
        Inherits ScriptEntity
#Region "Custom event declarations"
#End Region


#Region "Class Member Declarations"

		''' <summary>
		''' Shared by every instance and created once by the shared constructor. The dictionaries
		''' start empty, and any entry added at run time is seen by all instances.
		''' </summary>
		Private Shared _customProperties As Dictionary(Of String, String)
		Private Shared _fieldsCustomProperties As Dictionary(Of String, Dictionary(Of String, String))


#End Region


	''' <summary>
	''' Runs once before the type is first used, so the custom property accessors never return
	''' Nothing.
	''' </summary>
	Shared Sub New()
		SetupCustomPropertyHashtables()
	End Sub

		''' <summary>CTor</summary>
		Public Sub New()
			' Runs after the base constructor, so this subtype's name is the one that remains.
			' Every public constructor repeats this call.
			Me.SetName("RehabBuyerScriptEntity")
		End Sub

		''' <summary>CTor</summary>
		''' <param name="fields">Fields object to set as the fields for this entity.</param>
		Public Sub New(ByVal fields As IEntityFields2)
			MyBase.New(fields)
			Me.SetName("RehabBuyerScriptEntity")
		End Sub

		''' <summary>CTor</summary>
		''' <param name="validator">The custom validator object for this RehabBuyerScriptEntity</param>
		Public Sub New(ByVal validator As IValidator)
			MyBase.New(validator)
			Me.SetName("RehabBuyerScriptEntity")
		End Sub

		''' <summary>CTor</summary>
		''' <param name="scriptid">PK value for RehabBuyerScript which data should be fetched into this RehabBuyerScript object</param>
		Public Sub New(ByVal scriptid As String)
			MyBase.New(scriptid)
			Me.SetName("RehabBuyerScriptEntity")
		End Sub

		''' <summary>CTor</summary>
		''' <param name="scriptid">PK value for RehabBuyerScript which data should be fetched into this RehabBuyerScript object</param>
		''' <param name="validator">The custom validator object for this RehabBuyerScriptEntity</param>
		Public Sub New(ByVal scriptid As String, ByVal validator As IValidator)
			MyBase.New(scriptid, validator)
			Me.SetName("RehabBuyerScriptEntity")
		End Sub

		''' <summary>Protected CTor for deserialization</summary>
		''' <param name="info"></param>
		''' <param name="context"></param>
		<EditorBrowsable(EditorBrowsableState.Never)> _
		Protected Sub New(ByVal info As System.Runtime.Serialization.SerializationInfo, ByVal context As System.Runtime.Serialization.StreamingContext)
			MyBase.New(info, context)
			' Skipped in Fast serialization mode, where the fields stay as the base constructor
			' restored them.
			If SerializationHelper.Optimization <> SerializationOptimization.Fast Then
				Me.FixupDeserialization(FieldInfoProviderSingleton.GetInstance())
			End If
		End Sub


		''' <summary> Performs the desync setup when the field with the fieldIndex specified is changed.</summary>
		''' <param name="fieldIndex">Index of the field which was changed, and which indicates which FK has to be resynced or which PK is changed.</param>
		Protected Overrides Sub PerformDesyncSetupFKFieldChange(ByVal fieldIndex As Integer)
			' process fields based on fieldindex.
			Dim fieldIndexAsEnum As RehabBuyerScriptFieldIndex = CType(fieldIndex, RehabBuyerScriptFieldIndex)
			' This subtype adds no foreign keys, so all field changes go to the base class.
			MyBase.PerformDesyncSetupFKFieldChange(fieldIndex)
		End Sub

		''' <summary>Sets a related entity property of this entity to the value passed into this method, specified by the propertyName.
		''' <br/>Only the property (collection) of the relationship specified is synchronized, not the opposite property if present.</summary>
		''' <param name="propertyName">the name of the property to set an entity or an entity collection to.</param>
		''' <param name="entity">the entity to set the property to.</param>
		<EditorBrowsable(EditorBrowsableState.Never)> _
		Public Overrides Sub SetRelatedEntityProperty(ByVal propertyName As String, ByVal entity As IEntity2)
			' No case matches here because this subtype adds no related members. Every name,
			' including Document in MemberNames, goes to the base class.
			Select Case propertyName

				Case Else
					MyBase.SetRelatedEntityProperty(propertyName, entity)
			End Select
		End Sub

		''' <summary>Checks if the name of the fields needed to perform the relations specified in the collection passed are present in this object. If a field
		''' is missing, the value can't be retrieved as the field is needed for the relation.</summary>
		''' <param name="propertyName">Name of the property which has to be checked whether the fields needed for the relation it represents are present and set.</param>
		<EditorBrowsable(EditorBrowsableState.Never)> _
		Protected Overrides Function CheckOneWayRelations(ByVal propertyName As String) As Boolean
			Dim numberOfOneWayRelations As Integer = 0
			' Any name other than Nothing goes straight to the base check. Nothing falls through
			' to the final Return.
			Select Case propertyName
				Case Nothing
				Case Else
					Return MyBase.CheckOneWayRelations(propertyName)
			End Select
			' The counter stays 0, so the result is the base class's answer for Nothing.
			Return (numberOfOneWayRelations > 0 Or MyBase.CheckOneWayRelations(Nothing))
		End Function


		''' <summary>Sets the related entity property to the entity specified. If the property is a collection, it will add the entity specified to that collection.</summary>
		''' <param name="relatedEntity">Entity to set as an related entity</param>
		''' <param name="fieldName">Name of related entity collection or related entity property to set the related entity to</param>
		<EditorBrowsable(EditorBrowsableState.Never)> _
		Public Overrides Sub SetRelatedEntity(ByVal relatedEntity As IEntity2, ByVal fieldName As String)
			' Every field name is resolved by the base class.
			Select Case fieldName
				Case Else
					MyBase.SetRelatedEntity(relatedEntity, fieldName)
			End Select
		End Sub

		''' <summary>Unsets the related entity property. If the property is a collection, it will remove the entity specified from that collection.</summary>
		''' <param name="relatedEntity">Entity to unset as a related entity</param>
		''' <param name="fieldName">Name of related entity collection or related entity property to unset the related entity of</param>
		''' <param name="signalRelatedEntityManyToOne">if set to true it will notify the manytoone side, if applicable.</param>
		<EditorBrowsable(EditorBrowsableState.Never)> _
		Public Overrides Sub UnsetRelatedEntity(ByVal relatedEntity As IEntity2, ByVal fieldName As String, ByVal signalRelatedEntityManyToOne As Boolean)
			Select Case fieldName
				Case Else
					MyBase.UnsetRelatedEntity(relatedEntity, fieldName, signalRelatedEntityManyToOne)
			End Select
		End Sub

		''' <summary> Gets all related data objects which depend on this entity.</summary>
		Public Overrides Function GetDependingRelatedEntities() As List(Of IEntity2)
			Dim toReturn As New List(Of IEntity2)()
			' A new list is built on each call, so callers may change it freely. The entities in
			' it are the same references the base holds.
			toReturn.AddRange(MyBase.GetDependingRelatedEntities())
			Return toReturn
		End Function

		''' <summary> Gets all related data objects this entity depends on.</summary>
		Public Overrides Function GetDependentRelatedEntities() As List(Of IEntity2)
			Dim toReturn As New List(Of IEntity2)()
			toReturn.AddRange(MyBase.GetDependentRelatedEntities())
			Return toReturn
		End Function

		''' <summary> Gets all related entity collections of this entity.</summary>
		Public Overrides Function GetMemberEntityCollections() As List(Of IEntityCollection2)
			Dim toReturn As New List(Of IEntityCollection2)()
			toReturn.AddRange(MyBase.GetMemberEntityCollections())
			Return toReturn
		End Function

		''' <summary>Gets the inheritance info for this entity. </summary>
		''' <returns>the inheritance info of this entity</returns>
		<EditorBrowsable(EditorBrowsableState.Never)> _
		Public Overrides Function GetInheritanceInfo() As IInheritanceInfo
			' The type name string here must stay the same as in the other inheritance lookups of
			' this class.
			Return InheritanceInfoProviderSingleton.GetInstance().GetInheritanceInfo("RehabBuyerScriptEntity", False)
		End Function

		''' <summary>Gets the predicate expression to filter out objects of a type which is not this type or a subtype of it</summary>
		''' <returns>PredicateExpression which filters on this entity type</returns>
		Public Shared Function GetEntityTypeFilter() As SD.LLBLGen.Pro.ORMSupportClasses.IPredicateExpression
			' Use this to limit a fetch from the shared script table to this type and its
			' subtypes. Without it, rows of sibling script types are returned too.
			Return InheritanceInfoProviderSingleton.GetInstance().GetEntityTypeFilter("RehabBuyerScriptEntity", False)
		End Function
		''' <summary>Gets the predicate expression to filter out objects of a type which is not this type or a subtype of it</summary>
		''' <param name="negate">if true, the filter is negated</param>
		''' <returns>PredicateExpression which filters on this entity type</returns>
		Public Shared Function GetEntityTypeFilter(ByVal negate As Boolean) As SD.LLBLGen.Pro.ORMSupportClasses.IPredicateExpression
			' With negate True, every row except this type and its subtypes is kept.
			Return InheritanceInfoProviderSingleton.GetInstance().GetEntityTypeFilter("RehabBuyerScriptEntity", negate)
		End Function



#Region "Custom Code"

#End Region


#Region "Included Code"

#End Region

		''' <summary>The relations object holding all relations for this entity.</summary>
		Public Shared ReadOnly Property Relations() As RehabBuyerScriptRelations
			Get
				' A new relations object is built on every access.
				Return New RehabBuyerScriptRelations()
			End Get
		End Property

		''' <summary>ISerializable member. Does custom serialization so event handlers do not get serialized.</summary>
		''' <param name="info"></param>
		''' <param name="context"></param>
		Public Overrides Sub GetObjectData(ByVal info As System.Runtime.Serialization.SerializationInfo, ByVal context As System.Runtime.Serialization.StreamingContext)

            If SerializationHelper.Optimization <> SerializationOptimization.Fast Then
                Dim toAdd As IEntity2
                Dim collectionToAdd As IEntityCollection2 = Nothing
                toAdd = Nothing
            End If
			' This class has no instance fields of its own, so the base writes all the state.
			MyBase.GetObjectData(info, context)
		End Sub

		''' <summary>
		''' Determines whether the value for the specified field is null or not.
		''' </summary>
		''' <param name="fieldIndex">Index of the field.</param>
		''' <returns>true if field value is null, false otherwise</returns>
		Public Function TestOriginalFieldValueForNull(ByVal fieldIndex As RehabBuyerScriptFieldIndex) As Boolean
			' Reads the field's IsNull flag rather than its current value, so this may differ from
			' TestCurrentFieldValueForNull once a value is set.
			Return Me.Fields(CInt(fieldIndex)).IsNull
		End Function

		''' <summary>
		''' Determines whether the value for the specified field is null or not.
		''' </summary>
		''' <param name="fieldIndex">Index of the field.</param>
		''' <returns>true if field value is null, false otherwise</returns>
		Public Function TestCurrentFieldValueForNull(ByVal fieldIndex As RehabBuyerScriptFieldIndex) As Boolean
			' The enum is cast to its index, so RehabBuyerScriptFieldIndex must follow the field
			' order that CreateFields builds.
			Return MyBase.CheckIfCurrentFieldValueIsNull(CInt(fieldIndex))
		End Function


		''' <summary>Checks if this entity is a subType of the entity represented with the typeOfEntity value. To check
		''' inheritance through more than 1 level, this method should be called on the descendant entity object which represents
		''' the lowest level subType (leaf). Always returns false if this entity has no inheritance defined (read: is always a leaf)</summary>
		''' <param name="typeOfEntity">Type of entity.</param>
		''' <returns>True if this entity is actually a subtype of the entity represented by typeOfEntity. </returns>
		<EditorBrowsable(EditorBrowsableState.Never)> _
		Public Overrides Function CheckIfIsSubTypeOf(ByVal typeOfEntity As Integer) As Boolean
			' The integer becomes an EntityType name before lookup. An integer with no EntityType
			' member becomes its digits as text.
			Return InheritanceInfoProviderSingleton.GetInstance().CheckIfIsSubTypeOf("RehabBuyerScriptEntity", CType(typeOfEntity, EntityType).ToString())
		End Function

		''' <summary>Gets all relations of this entity. </summary>
		''' <returns>List of IEntityRelation objects.</returns>
		Public Overrides Function GetAllRelations() As List(Of IEntityRelation)
			Return New RehabBuyerScriptRelations().GetAllRelations()
		End Function


		''' <summary>Creates a new IEntityFields object which has the same type as the related Entity's fields. There is a 1:1 relation between the Entity and the IEntityFields type</summary>
		Protected Overrides Function CreateFields() As IEntityFields2
			' Builds the field set for this subtype, which RehabBuyerScriptFieldIndex indexes
			' into.
			Return EntityFieldsFactory.CreateEntityFieldsObject(EntityType.RehabBuyerScriptEntity)
		End Function

		''' <summary>Creates a new entity factory specific to this entity type, so its generated queries are typed</summary>
		Protected Overrides Function CreateEntityFactory() As IEntityFactory2
			' The factory comes from a cache and is not built on each call.
			Return EntityFactoryCache2.GetEntityFactory(GetType(RehabBuyerScriptEntityFactory))
		End Function

		''' <summary>Adds the member entity collections with a 1:n relation to this entity to the collection queue passed in.</summary>
		''' <param name="collectionsQueue">Queue to enqueue found related entity collections to.</param>
		Protected Overrides Sub AddToMemberEntityCollectionsQueue(ByVal collectionsQueue As Queue(Of IEntityCollection2))
			' No 1:n collections of its own, so only the base's collections are queued.
			MyBase.AddToMemberEntityCollectionsQueue(collectionsQueue)
		End Sub

		''' <summary>Gets the member entity collections the current entity has a 1:n relation with from the collectionQueue passed</summary>
		Protected Overrides Sub GetFromMemberEntityCollectionsQueue(ByVal collectionsQueue As Queue(Of IEntityCollection2))
			MyBase.GetFromMemberEntityCollectionsQueue(collectionsQueue)
		End Sub

		''' <summary>
		''' Determines whether or not this entity has populated any of its member entity collections which have a 1:n multiplicity
		''' </summary>
		''' <returns>true if one or more member entity collections have been populated, false otherwise</returns>
		Protected Overrides Function HasPopulatedMemberEntityCollections() As Boolean
			Return MyBase.HasPopulatedMemberEntityCollections()
		End Function


		''' <summary>Creates the member entity collections queue.</summary>
		''' <param name="collectionsQueue">Collections queue.</param>
		''' <param name="requiredQueue">The required queue.</param>
		Protected Overrides Sub CreateMemberEntityCollectionsQueue(ByVal collectionsQueue As Queue(Of IEntityCollection2), ByVal requiredQueue As Queue(Of Boolean))
			MyBase.CreateMemberEntityCollectionsQueue(collectionsQueue, requiredQueue)
			Dim toAdd As IEntityCollection2 = Nothing
		End Sub

		''' <summary>Creates the type default value provider.</summary>
		''' <returns></returns>
		Protected Overrides Function CreateTypeDefaultValueProvider() As ITypeDefaultValue
			Return New TypeDefaultValue()
		End Function

		''' <summary>Gets the related data objects of this entity.</summary>
		''' <returns>Dictionary with the related data objects, keyed by member name.</returns>
		Public Overrides Function GetRelatedData() As Dictionary(Of String, Object)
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

		''' <summary>Initializes the hashtables for the entity type and entity field custom properties.</summary>
		Private Shared Sub SetupCustomPropertyHashtables()
			' Called only from the shared constructor. A second call would replace both
			' dictionaries and lose their entries.
			_customProperties = New Dictionary(Of String, String)()
			_fieldsCustomProperties = New Dictionary(Of String, Dictionary(Of String, String))()
		End Sub

		''' <summary>Initializes the class with empty data, as if it is a new Entity.</summary>
		''' <param name="validator">The validator object for this EntityClass object, used during abstract class construction.</param>
		''' <param name="fields">The fields instance, used during abstract class construction.</param>
		Protected Overrides Sub InitClassEmpty(ByVal validator As IValidator, ByVal fields As IEntityFields2)
			' The base call must come first because it creates the field set that the
			' discriminator write needs.
			MyBase.InitClassEmpty(validator, fields)
			' Only new entities get the code. Fetched rows keep the value read from the table.
			If fields.State = EntityState.New Then
				' The type code for a new row of this subtype, written as the Integer 3. Changing
				' it changes which type a saved row is read back as, and whether
				' GetEntityTypeFilter still matches it.
				Me.Fields(CInt(RehabBuyerScriptFieldIndex.Discriminator)).ForcedCurrentValueWrite(3)
			End If


		End Sub

#Region "Custom Property Hashtable Setup"
#End Region

		''' <summary>The custom properties for this entity type.</summary>
		Public Shared ReadOnly Property CustomProperties As Dictionary(Of String, String)
			Get
				Return _customProperties
			End Get
		End Property

		''' <summary>The custom properties for this entity type.</summary>
		<XmlIgnore()> _
		<Browsable(False)> _
		Public Overrides ReadOnly Property CustomPropertiesOfType As Dictionary(Of String, String)
			Get
				Return RehabBuyerScriptEntity.CustomProperties
			End Get
		End Property

		''' <summary>The field custom properties for this entity type.</summary>
		Public Shared ReadOnly Property FieldsCustomProperties As Dictionary(Of String, Dictionary(Of String, String))
			Get
				Return _fieldsCustomProperties
			End Get
		End Property

		''' <summary>The field custom properties for this entity type.</summary>
		<XmlIgnore()> _
		<Browsable(False)> _
		Public Overrides ReadOnly Property FieldsCustomPropertiesOfType As Dictionary(Of String, Dictionary(Of String, String))
			Get
				Return RehabBuyerScriptEntity.FieldsCustomProperties
			End Get
		End Property

		<XmlIgnore()> _
		<Browsable(False)> _
		Protected Overrides ReadOnly Property LLBLGenProIsInHierarchyOfType As InheritanceHierarchyType
			Get
				' The whole hierarchy shares one table, so the discriminator alone separates this
				' type's rows from other script types.
				Return InheritanceHierarchyType.TargetPerEntityHierarchy
			End Get
		End Property

		<XmlIgnore()> _
		<Browsable(False)> _
		Protected Overrides ReadOnly Property LLBLGenProIsSubType() As Boolean
			Get
				' Marks this class as a subtype, so fetches and saves use the parent's inheritance
				' info.
				Return True
			End Get
		End Property


		<XmlIgnore()> _
		<Browsable(False)> _
		Public Overrides ReadOnly Property LLBLGenProEntityTypeValue() As Integer
			Get
				' A fixed number reported for this type. PurchasetemplateEntity reports 68, so the
				' value differs for each type shown.
				Return 69
			End Get
		End Property

#Region "Custom Entity attributes"
#End Region

#Region "Custom Entity code"
#End Region


		''' <summary>The names of the related members of this entity.</summary>
		Public NotInheritable Class MemberNames
			''' <summary>
			''' Names a related member handled by the base class, since this subtype adds none.
			''' </summary>
			Public Shared ReadOnly Document As String = "Document"

			''' <summary>
			''' The private constructor prevents instances, only the shared field is used.
			''' </summary>
			Private Sub New()
			End Sub
		End Class


#Region "Included Code"

#End Region

    End Class
End Namespace
