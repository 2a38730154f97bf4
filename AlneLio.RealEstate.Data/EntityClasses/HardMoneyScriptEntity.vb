Imports System.Collections.ObjectModel
Imports System.ComponentModel
Imports System.Runtime.Serialization
Imports System.Xml.Serialization

Imports SD.LLBLGen.Pro.ORMSupportClasses


Imports AlneLio.RealEstate.Data.RelationClasses
Imports AlneLio.RealEstate.Data.HelperClasses
Imports AlneLio.RealEstate.Data.FactoryClasses

Namespace EntityClasses
	''' <summary>Entity class which represents the entity 'HardMoneyScript'.<br/><br/></summary>
	<Serializable()> _
	Public Class HardMoneyScriptEntity
		Inherits ScriptEntity
		

#Region "Class Property Declarations"
		''' <summary>Static cache which is a dictionary with as Key a fieldname and as Value a CustomPropertyHashtable instance with the custom properties for that field. Is initialized from a call in a derived class</summary>
		Private Shared _customProperties As Dictionary(Of String, String)
		''' <summary>Static cache which is a dictionary of dictionaries. The first dictionary entry has as key a fieldname and as Value a dictionary with as Key the name of the property and as Value the value of the property for that field. Is initialized from a call in a derived class</summary>
		Private Shared _fieldsCustomProperties As Dictionary(Of String, Dictionary(Of String, String))
#End Region
	

#Region "Class Constants"
		''' <summary>
		''' Holds member names as constants for code that refers to members by name. Instances are
		''' never needed.
		''' </summary>
		Public NotInheritable Class MemberNames
			Public Shared ReadOnly Document As String = "Document"

			''' <summary>
			''' Private, so the class cannot be instantiated.
			''' </summary>
			Private Sub New()
			End Sub
		End Class
#End Region


		''' <summary>Static CTor for setting up custom property hashtables.</summary>
		Shared Sub New()
			' Runs once, before the first use of the type, so the shared dictionaries are never
			' Nothing when read.
			SetupCustomPropertyHashtables()
		End Sub

		''' <summary> CTor</summary>
		Public Sub New()
			MyBase.New()
			' The name is set after the base constructor, so it replaces whatever name the base
			' assigned.
			Me.SetName("HardMoneyScriptEntity")
		End Sub

		''' <summary> CTor</summary>
		''' <param name="fields">Fields object to set as the fields for this entity.</param>
		''' <remarks>See remarks of overloaded version</remarks>
		Public Sub New(ByVal fields As IEntityFields2) 
			MyBase.New(fields)
			Me.SetName("HardMoneyScriptEntity")
		End Sub

		''' <summary> CTor</summary>
		''' <param name="validator">The custom validator object for this HardMoneyScriptEntity</param>
		Public Sub New(ByVal validator As IValidator) 
			MyBase.New(validator)
			Me.SetName("HardMoneyScriptEntity")
		End Sub

		''' <summary>CTor</summary>
		''' <param name="scriptid">PK value for HardMoneyScript which data should be fetched into this HardMoneyScript object</param>
		Public Sub New(ByVal scriptid As System.String) 
			' The primary key is a string. The base constructor receives it as passed, with no
			' check here.
			MyBase.New(scriptid)
			Me.SetName("HardMoneyScriptEntity")
		End Sub

		''' <summary>CTor</summary>
		''' <param name="scriptid">PK value for HardMoneyScript which data should be fetched into this HardMoneyScript object</param>
		''' <param name="validator">The custom validator object for this HardMoneyScriptEntity</param>
		Public Sub New(ByVal scriptid As System.String, ByVal validator As IValidator) 
			MyBase.New(scriptid, validator)
			Me.SetName("HardMoneyScriptEntity")
		End Sub

		''' <summary>Private CTor for deserialization</summary>
		<EditorBrowsable(EditorBrowsableState.Never)> _
		Protected Sub New(ByVal info As SerializationInfo, ByVal context As StreamingContext) 
			MyBase.New(info, context)
			' Under Fast serialization the fixup is skipped here. Otherwise the field info
			' provider singleton is used to finish restoring the fields.
			If SerializationHelper.Optimization <> SerializationOptimization.Fast then
				MyBase.FixupDeserialization(FieldInfoProviderSingleton.GetInstance())
			End If
		End Sub
		
		''' <summary>Performs the desync setup when a FK field value is set. </summary>
		Protected Overrides Sub PerformDesyncSetupFKFieldChange(fieldIndex As Integer) 
			Dim fieldIndexHardMoneyScript As HardMoneyScriptFieldIndex = CType(fieldIndex, HardMoneyScriptFieldIndex)
			MyBase.PerformDesyncSetupFKFieldChange(fieldIndex)
		End Sub


		''' <summary>Sets the related entity property to the entity specified. If the property name specified is an empty string, all related entity properties are checked (including collections) and removed from the references list if you pass Nothing.
		''' This method is to support deserialization scenarios and is NOT recommended for general use, as it doesn't maintain references and doesn't remove former related entities of the same type from collections.</summary>
		''' <remarks>Used by prefetch path logic and entity deserialization.</remarks>
		<EditorBrowsable(EditorBrowsableState.Never)> _
		Public Overrides Sub SetRelatedEntityProperty(ByVal propertyName As String, ByVal entity As IEntity2) 
			' This subtype maps no related entity properties, so every name, including an empty
			' one, is passed to ScriptEntity.
			Select case propertyName
				Case Else
					MyBase.SetRelatedEntityProperty(propertyName, entity)
			End Select
		End Sub
	
		''' <summary>Checks if the relation mapped by the property with the name specified is a one way / single sided relation. If the passed in name is null, it will check if the entity has any single-sided relation</summary>
		''' <param name="propertyName">Name of the property in the entity to check the relation of. If null or String.Empty, the method will return true if the entity has any relation set which is single sided</param>
		''' <returns>True if the relation is single sided / one way (so the opposite relation isn't present), false otherwise</returns>
		<EditorBrowsable(EditorBrowsableState.Never)> _
		Protected Overrides Function CheckOneWayRelations(ByVal propertyName As String) As Boolean
			Dim numberOfOneWayRelations As Integer = 0
			Select Case propertyName
				' VB string comparison treats Nothing and String.Empty as equal, so an empty name
				' also takes this branch.
				Case Nothing
					' This class declares no relations of its own, so the answer comes entirely
					' from the base.
					Return numberOfOneWayRelations > 0 Or MyBase.CheckOneWayRelations(Nothing)
				Case Else
					' Try in base 
					Return MyBase.CheckOneWayRelations(propertyName)
			End Select
		End Function


		''' <summary>Sets the related entity property to the entity specified. If the property name specified is an empty string, all related entity properties are checked (including collections) and removed from the references list if you pass Nothing.
		''' This method is to support deserialization scenarios and is NOT recommended for general use, as it doesn't maintain referential integrity and doesn't remove former related entities of the same type from collections.</summary>
		''' <remarks>Used by prefetch path logic and other entity classes in this namespace.</remarks>
		<EditorBrowsable(EditorBrowsableState.Never)> _
		Public Overrides Sub SetRelatedEntity(ByVal relatedEntity As IEntity2, ByVal fieldName As String) 
			' No related fields exist at this level, so every field name goes to the base.
			Select case fieldName
				Case Else
					MyBase.SetRelatedEntity(relatedEntity, fieldName)
			End Select
		End Sub

		''' <summary>Unsets the related entity for the fieldname specified. If the fieldname specified is empty, all related entities are disconnected from this entity. Reverse disconnects are not performed. </summary>
		''' <remarks>Used by other related entities to disconnect themselves from this entity. For example, Order uses it to disconnect its related OrderDetail objects.</remarks>
		<EditorBrowsable(EditorBrowsableState.Never)> _
		Public Overrides Sub UnsetRelatedEntity(ByVal relatedEntity As IEntity2, ByVal fieldName As String, ByVal signalRelatedEntityManyToOne As Boolean) 
			' Same as above: unsetting is handled entirely by ScriptEntity.
			Select case fieldName
				Case Else
					MyBase.UnsetRelatedEntity(relatedEntity, fieldName, signalRelatedEntityManyToOne)
			End Select
		End Sub
	
		''' <summary> Returns a new list with entities which have a dependency through a many-1 relationship on the entity passed and which are directly referenced by this entity. This method does NOT recurse.</summary>
		''' <returns> A List(Of IEntity2) instance</returns>
		''' <remarks> Only 'greatgrand'-parents and grand-parents are recursed, to make sure a complete graph can be made (all entities which are in 
		''' memory and which are depending on this entity are returned)</remarks>
		Public Overrides Function GetDependingRelatedEntities() As List(Of IEntity2)
			' A fresh list each call, so callers can add to or clear it without touching the
			' base's list.
			Dim toReturn As New List(Of IEntity2)()
			toReturn.AddRange(MyBase.GetDependingRelatedEntities())
			Return toReturn
		End Function

		''' <summary> Returns a new list with entities which have a dependency through a 1-many relationship on the entity passed and which are referenced by this entity. This method does NOT recurse.</summary>
		''' <returns> A List(Of IEntity2) instance</returns>
		''' <remarks> Only depth-1 entities are recursed, to make sure a complete graph can be made (all entities which are in 
		''' memory and which are depending on this entity are returned). Entities are only returned if they are referenced by this entity. 
		''' Use the GetRelatedEntitiesForEntities method on the datareader to fetch related entities for multiple entities. </remarks>
		Public Overrides Function GetDependentRelatedEntities() As List(Of IEntity2)
			' Same as above: a new list filled only with what the base returns.
			Dim toReturn As New List(Of IEntity2)()
			toReturn.AddRange(MyBase.GetDependentRelatedEntities())
			Return toReturn
		End Function

		''' <summary> Returns a new list with entity collections which the entity has. This method does NOT recurse.</summary>
		''' <returns> A List(Of IEntityCollection2) instance</returns>
		''' <remarks> Only depth-1 collections are returned. </remarks>
		Public Overrides Function GetMemberEntityCollections() As List(Of IEntityCollection2)
			' No collections are declared here, so the result holds only the base's collections.
			Dim toReturn As New List(Of IEntityCollection2)()
			toReturn.AddRange(MyBase.GetMemberEntityCollections())
			Return toReturn
		End Function

		''' <summary>Gets the inheritance info for this entity.</summary>
		<EditorBrowsable(EditorBrowsableState.Never)> _
		Public Overrides Function GetInheritanceInfo() As IInheritanceInfo 
			' The name string must match the one passed to SetName and the name registered with
			' the inheritance info provider. Otherwise no inheritance info is found.
			Return InheritanceInfoProviderSingleton.GetInstance().GetInheritanceInfo("HardMoneyScriptEntity", False)
		End Function
	
		''' <summary>Returns a new IPredicateExpression which filters on this entity</summary>
		''' <returns></returns>
		Public Shared Function GetEntityTypeFilter() As IPredicateExpression 
			' False yields the positive filter, which selects rows of this type only.
			Return InheritanceInfoProviderSingleton.GetInstance().GetEntityTypeFilter("HardMoneyScriptEntity", False)
		End Function

		''' <summary>Returns a new IPredicateExpression which filters on this entity</summary>
		''' <returns></returns>
		''' <param name="negate">Flag to produce a NOT filter, (i.e. NOT(ActualEntityType == EntityType.HardMoneyScriptEntity), which excludes entities of this type and all of its subtypes from a query.</param>
		Public Shared Function GetEntityTypeFilter(ByVal negate As Boolean) As IPredicateExpression 
			' With negate True, rows of this type and of all its subtypes are left out of the
			' query.
			Return InheritanceInfoProviderSingleton.GetInstance().GetEntityTypeFilter("HardMoneyScriptEntity", negate)
		End Function

		''' <summary>ISerializable member. Does custom serialization so event handlers do not get serialized.</summary>
		''' <param name="info">Serialization info object when a graph is used through .NET serialization.</param>
		''' <param name="context">The streaming context when a graph is used through .NET serialization.</param>
		Public Overrides Sub GetObjectData(ByVal info As System.Runtime.Serialization.SerializationInfo, ByVal context As System.Runtime.Serialization.StreamingContext) 
			If SerializationHelper.Optimization <> SerializationOptimization.Fast Then
				Dim selectedCollection As IEntityCollection2
				Dim selectedEntity As IEntity2

				selectedCollection = Nothing
				selectedEntity = Nothing
			End If
			' This subtype adds no members to serialize, so all state is written by the base.
			MyBase.GetObjectData(info, context)
		End Sub

		''' <summary>Determines whether the specified Field is Null or not Null</summary>
		''' <returns>true if the specified Field is Null; otherwise, false.</returns>
		Public Function TestOriginalFieldValueForNull(fieldIndex As HardMoneyScriptFieldIndex) As Boolean
			' The enum value is used directly as the field position. This check reads the field's
			' IsNull flag rather than the current transaction value.
			Return MyBase.Fields(CInt(fieldIndex)).IsNull
		End Function

		''' <summary>Determines whether the specified Field is Null or not Null, based on the current transaction value.</summary>
		''' <returns>true if the specified Field is Null; otherwise, false.</returns>
		Public Function TestCurrentFieldValueForNull(fieldIndex As HardMoneyScriptFieldIndex) As Boolean
			' This can differ from the original-value check while a transaction holds a changed
			' value.
			Return MyBase.CheckIfCurrentFieldValueIsNull(CInt(fieldIndex))
		End Function


		''' <summary>Gets whether this entity is a subtype of the entity represented by the passed in enum value, which represents a value in AlneLio.RealEstate.Data.EntityType</summary>
		<EditorBrowsable(EditorBrowsableState.Never)> _
		Public Overrides Function CheckIfIsSubTypeOf(ByVal typeOfEntity As Integer) As Boolean 
			' An integer that is not a defined EntityType value turns into its digits by ToString,
			' so it matches no entity name.
			Return InheritanceInfoProviderSingleton.GetInstance().CheckIfIsSubTypeOf("HardMoneyScriptEntity", CType(typeOfEntity, EntityType).ToString())
		End Function

		''' <summary> Creates a new instance of the RelationCollection object related to this entity, containing all relation objects to other entities, based which are coming from this entity.</summary>
		''' <returns>Filled RelationCollection</returns>
		Public Overrides Function GetAllRelations() As List(Of IEntityRelation)
			' The relations come from a new HardMoneyScriptRelations each call, returned as a
			' list.
			Return New HardMoneyScriptRelations().GetAllRelations()
		End Function

		''' <summary>Creates entity fields object for this entity. Used in constructor to setup this entity in a polymorphic scenario.</summary>
		Protected Overrides Function CreateFields() As IEntityFields2
			' Builds the fields for this exact type, so a polymorphic construction gets this
			' subtype's field set and not the base script's.
			Return EntityFieldsFactory.CreateEntityFieldsObject(EntityType.HardMoneyScriptEntity)
		End Function

		''' <summary>Creates a new instance of the factory related to this entity</summary>
		Protected Overrides Function CreateEntityFactory() As IEntityFactory2
			' The factory comes from a shared cache keyed by type, so repeated calls return the
			' cached one.
			Return EntityFactoryCache2.GetEntityFactory(GetType(HardMoneyScriptEntityFactory))
		End Function

		''' <summary>Adds the member collections to the collections queue (base first)</summary>
		''' <param name="collectionsQueue">The collections queue.</param>
		Protected Overrides Sub AddToMemberEntityCollectionsQueue(ByVal collectionsQueue As Queue(Of IEntityCollection2))
			' Base first. GetFromMemberEntityCollectionsQueue must dequeue in the same order, or
			' collections would be matched to the wrong members.
			MyBase.AddToMemberEntityCollectionsQueue(collectionsQueue)
		End Sub

		''' <summary>Gets the member collections queue from the queue (base first)</summary>
		''' <param name="collectionsQueue">The collections queue.</param>
		Protected Overrides Sub GetFromMemberEntityCollectionsQueue(ByVal collectionsQueue As Queue(Of IEntityCollection2))
			' Reads back in the order AddToMemberEntityCollectionsQueue wrote.
			MyBase.GetFromMemberEntityCollectionsQueue(collectionsQueue)
		End Sub

		''' <summary>Determines whether the entity has populated member collections</summary>
		''' <returns>true if the entity has populated member collections.</returns>
		Protected Overrides Function HasPopulatedMemberEntityCollections() As Boolean
			Return MyBase.HasPopulatedMemberEntityCollections()
		End Function

		''' <summary>Creates the member entity collections queue.</summary>
		''' <param name="collectionsQueue">The collections queue.</param>
		''' <param name="requiredQueue">The required queue.</param>
		Protected Overrides Sub CreateMemberEntityCollectionsQueue(ByVal collectionsQueue As Queue(Of IEntityCollection2), ByVal requiredQueue As Queue(Of Boolean))
			' The base fills both queues; this subtype adds no collections of its own.
			MyBase.CreateMemberEntityCollectionsQueue(collectionsQueue, requiredQueue)
			Dim toAdd As IEntityCollection2 = Nothing
		End Sub

		''' <summary>Creates the ITypeDefaultValue instance used to provide default values for value types</summary>
		Protected Overrides Function CreateTypeDefaultValueProvider() As ITypeDefaultValue
			' A new default value provider is created for each call.
			Return New TypeDefaultValue()
		End Function

		''' <summary>Gets all related data objects, stored by name. The name is the field name mapped onto the relation for that data.</summary>
		''' <returns>Dictionary with per name the related referenced data element, which can be an entity collection or an entity or null</returns>
		Public Overrides Function GetRelatedData() As Dictionary(Of String, Object)
			' The base dictionary is returned as is, since this subtype adds no related data.
			Dim toReturn As Dictionary(Of String, Object) = MyBase.GetRelatedData()
			Return toReturn
		End Function

		''' <summary>Adds the internals to the active context.</summary>
		Protected Overrides Sub AddInternalsToContext()
			MyBase.AddInternalsToContext()
		End Sub

		''' <summary>Initializes the related entity collections object which are collections of entities which are directly related to this entity through a foreign key related to this entity</summary>
		''' <remarks>Need own initializer because entity inheritance is used.</remarks>
		Protected Overrides Sub InitClassMembers() 
			' Only the base members are initialized; this subtype has none of its own.
			MyBase.InitClassMembers()
		End Sub

		''' <summary>Initializes the hashtables for the entity type and entity field custom properties.</summary>
		Private Shared Sub SetupCustomPropertyHashtables() 
			' Both dictionaries start empty, so the properties return empty dictionaries, not
			' Nothing. They are shared by every instance, and a change made through one is seen by
			' all.
			_customProperties = New Dictionary(Of String, String)()
			_fieldsCustomProperties = New Dictionary(Of String, Dictionary(Of String, String))()

		End Sub

		''' <summary>Initializes a new instance of the <see cref="HardMoneyScriptEntity"/> class.</summary>
		''' <param name="fields">Fields of this entity</param>
		''' <param name="validator">The custom validator object for this HardMoneyScriptEntity</param>
		Protected Overrides Sub InitClassEmpty(ByVal validator As IValidator, ByVal fields As IEntityFields2)
			' The base initialization runs first, so the forced write below lands on fields that
			' are already set up.
			MyBase.InitClassEmpty(validator, fields)
			If (fields.State = SD.LLBLGen.Pro.ORMSupportClasses.EntityState.New) Then
				' Only a new entity gets field 7 forced to 8. An entity built from fetched or
				' deserialized fields keeps its stored value. The index and the value must stay in
				' step with the field order and with the type filter below.
				MyBase.Fields(7).ForcedCurrentValueWrite(8)
			End If
		End Sub


#Region "Class Property Declarations"
		''' <summary>The relations object holding all relations of this entity with other entity classes.</summary>
		Public Shared ReadOnly Property Relations() as HardMoneyScriptRelations
			Get
				' A new relations object is built on each call. Keep it out of tight loops, or
				' hold the result.
				Return New HardMoneyScriptRelations()
			End Get
		End Property

		''' <summary>Returns the custom properties available for this entity type, in a dictionary with as key the property name and as value the field name to which the custom property is bound to.</summary>
		Public Shared ReadOnly Property CustomProperties() as Dictionary(Of String, String)
			Get
				return _customProperties
			End Get
		End Property
	
		''' <summary>Returns the custom properties available for instances of this entity type (or subtype), in a dictionary with as key the property name and as value the field name to which the custom property is bound to.</summary>
		<Browsable(False), XmlIgnore()> _
		Public Overrides ReadOnly Property CustomPropertiesOfType() As Dictionary(Of String, String)
			Get
				' Returns the shared dictionary itself, not a copy.
				Return CustomProperties
			End Get
		End Property
		
		''' <summary>Returns the custom field properties available for this entity type, in a dictionary of dictionaries. The first dictionary entry has as key a fieldname and as Value a dictionary with as Key the name of the property and as Value the value of the property for that field.</summary>
		Public Shared ReadOnly Property FieldsCustomProperties() as Dictionary(Of String, Dictionary(Of String, String))
			Get
				return _fieldsCustomProperties
			End Get
		End Property
	
		''' <summary>Returns the custom field properties available for instances of this entity type (or subtype), in a dictionary of dictionaries. The first dictionary entry has as key a fieldname and as Value a dictionary with as Key the name of the property and as Value the value of the property for that field.</summary>
		<XmlIgnore(), Browsable(False)> _
		Public Overrides ReadOnly Property FieldsCustomPropertiesOfType() As Dictionary(Of String, Dictionary(Of String, String))
			Get
				' Returns the shared dictionary itself, not a copy.
				Return FieldsCustomProperties
			End Get
		End Property

		''' <summary>Returns the type of inheritance hierarchy this type is part of</summary>
		<XmlIgnore(), Browsable(False)> _
		Protected Overrides ReadOnly Property LLBLGenProIsInHierarchyOfType() As SD.LLBLGen.Pro.ORMSupportClasses.InheritanceHierarchyType
			Get
				' All script kinds share one table and are told apart by a type value, not by
				' separate tables.
				Return InheritanceHierarchyType.TargetPerEntityHierarchy
			End Get 
		End Property

		''' <summary>Returns true if this type is subtype of the supertype. If this instance is of the supertype specified, it returns false.</summary>
		<Browsable(False), XmlIgnore()> _
		Protected Overrides ReadOnly Property LLBLGenProIsSubType() As Boolean
			Get
				' Always True, because this class derives from ScriptEntity within the same
				' hierarchy.
				Return True
			End Get
		End Property

		''' <summary>Returns the AlneLio.RealEstate.Data.EntityType enum value for this instance (or subtype) of this hierarchy type</summary>
		<Browsable(False), XmlIgnore()> _
		Public Overrides ReadOnly Property LLBLGenProEntityTypeValue() As Integer 
			Get
				' Callers compare this integer against EntityType values, as CheckIfIsSubTypeOf
				' does when it casts its argument. It must stay equal to this class's EntityType
				' member.
				Return 30
			End Get
		End Property
#End Region

	End Class
End Namespace
