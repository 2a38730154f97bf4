Imports System.ComponentModel
Imports System.Runtime.Serialization
Imports System.Xml.Serialization
Imports SD.LLBLGen.Pro.ORMSupportClasses
Imports AlneLio.RealEstate.Data.FactoryClasses
Imports AlneLio.RealEstate.Data.HelperClasses
Imports AlneLio.RealEstate.Data.RelationClasses


Namespace EntityClasses
	' __LLBLGENPRO_USER_CODE_REGION_START AdditionalNamespaces
	' __LLBLGENPRO_USER_CODE_REGION_END
	<Serializable> _
	Public Class NoteBuyerScriptEntity
		Inherits ScriptEntity

		' __LLBLGENPRO_USER_CODE_REGION_START PrivateMembers
		' __LLBLGENPRO_USER_CODE_REGION_END

#Region "Class Member Declarations"
		Private Shared _customProperties As Dictionary(Of String, String)
		Private Shared _fieldsCustomProperties As Dictionary(Of String, Dictionary(Of String, String))
#End Region

		''' <summary>All names of fields mapped onto a relation. Usable for in-memory filtering</summary>
		Public NotInheritable Class MemberNames
			''' <summary>Member name Document</summary>
			Public Shared ReadOnly Document As String = "Document"

			''' <summary>
			''' The private constructor means this class is used only through its shared members.
			''' </summary>
			Private Sub New()
			End Sub
		End Class

#Region "Static CTor for customproperty hashtables"

		''' <summary>Static CTor for setting up custom property hashtables. Is executed before the first instance of this entity class or derived classes is constructed.</summary>
		Shared Sub New()
			' This runs once per type before the first instance is created. Every instance shares
			' the dictionaries it creates.
			SetupCustomPropertyHashtables()
			' __LLBLGENPRO_USER_CODE_REGION_START StaticCCtor
			' __LLBLGENPRO_USER_CODE_REGION_END
		End Sub

#End Region

		''' <summary>CTor</summary>
		Public Sub New()
			MyBase.New()
			' Each constructor calls the base first and then sets the subtype name. This literal
			' matches the one used in the inheritance lookups in this class, so the two must stay
			' in step.
			SetName("NoteBuyerScriptEntity")
		End Sub

		''' <summary>CTor</summary>
		''' <param name="fields">Fields object to set as the fields for this entity.</param>
		Public Sub New(ByVal fields As IEntityFields2)
			MyBase.New(fields)
			SetName("NoteBuyerScriptEntity")
		End Sub

		''' <summary>CTor</summary>
		''' <param name="validator">The custom validator object for this NoteBuyerScriptEntity</param>
		Public Sub New(ByVal validator As IValidator)
			MyBase.New(validator)
			SetName("NoteBuyerScriptEntity")
		End Sub

		''' <summary>CTor</summary>
		''' <param name="scriptid">PK value for NoteBuyerScript which data should be fetched into this NoteBuyerScript object</param>
		Public Sub New(ByVal scriptid As String)
			MyBase.New(scriptid)
			SetName("NoteBuyerScriptEntity")
		End Sub

		''' <summary>CTor</summary>
		''' <param name="scriptid">PK value for NoteBuyerScript which data should be fetched into this NoteBuyerScript object</param>
		''' <param name="validator">The custom validator object for this NoteBuyerScriptEntity</param>
		Public Sub New(ByVal scriptid As String, ByVal validator As IValidator)
			MyBase.New(scriptid, validator)
			SetName("NoteBuyerScriptEntity")
		End Sub

		''' <summary>Protected CTor for deserialization</summary>
		''' <param name="info"></param>
		''' <param name="context"></param>
		<EditorBrowsable(EditorBrowsableState.Never)> _
		Protected Sub New(ByVal info As SerializationInfo, ByVal context As StreamingContext)
			MyBase.New(info, context)
			' The deserialization fixup runs only when serialization optimization is not Fast.
			' Under Fast the fixup is skipped.
			If SerializationHelper.Optimization <> SerializationOptimization.Fast Then
				MyBase.FixupDeserialization(FieldInfoProviderSingleton.GetInstance())
			End If
		End Sub

		''' <summary>Performs the desync setup when an FK field has been changed.</summary>
		''' <param name="fieldIndex">The fieldindex.</param>
		Protected Overrides Sub PerformDesyncSetupFKFieldChange(ByVal fieldIndex As Integer)
			MyBase.PerformDesyncSetupFKFieldChange(fieldIndex)
		End Sub

		''' <summary>Sets the related entity property to the entity specified.</summary>
		''' <param name="propertyName">Name of the property.</param>
		''' <param name="entity">Entity to set as an related entity</param>
		<EditorBrowsable(EditorBrowsableState.Never)> _
		Public Overrides Sub SetRelatedEntityProperty(ByVal propertyName As String, ByVal entity As IEntity2)
			MyBase.SetRelatedEntityProperty(propertyName, entity)
		End Sub

		''' <summary>Checks if the relation mapped by the property with the name specified is a one way / single sided relation.</summary>
		''' <param name="propertyName">Name of the property which is mapped onto the relation to check</param>
		''' <returns>true if the relation is a one way / single sided relation, false otherwise</returns>
		<EditorBrowsable(EditorBrowsableState.Never)> _
		Protected Overrides Function CheckOneWayRelations(ByVal propertyName As String) As Boolean
			Dim numberOfOneWayRelations As Integer = 0
			Select Case propertyName
				' In Visual Basic a Nothing string equals an empty string, so an empty property
				' name also takes this branch and the base call receives Nothing rather than "".
				Case Nothing
					' A null name asks whether the entity has any one-way relation at all. This
					' subtype declares none, so the local count stays 0 and the answer comes
					' entirely from the base class.
					Return ((numberOfOneWayRelations > 0) Or MyBase.CheckOneWayRelations(Nothing))
				Case Else
					Return MyBase.CheckOneWayRelations(propertyName)
			End Select
		End Function

		''' <summary>Sets the internal parameter related to the fieldname passed to the instance relatedEntity.</summary>
		''' <param name="relatedEntity">Instance to set as the related entity of type entityType</param>
		''' <param name="fieldName">Name of field mapped onto the relation which resolves in the instance relatedEntity</param>
		<EditorBrowsable(EditorBrowsableState.Never)> _
		Public Overrides Sub SetRelatedEntity(ByVal relatedEntity As IEntity2, ByVal fieldName As String)
			MyBase.SetRelatedEntity(relatedEntity, fieldName)
		End Sub

		''' <summary>Unsets the internal parameter related to the fieldname passed to the instance relatedEntity. Reverses the actions taken by SetRelatedEntity()</summary>
		''' <param name="relatedEntity">Instance to unset as the related entity of type entityType</param>
		''' <param name="fieldName">Name of field mapped onto the relation which resolves in the instance relatedEntity</param>
		''' <param name="signalRelatedEntityManyToOne">if set to true it will notify the manytoone side, if applicable.</param>
		<EditorBrowsable(EditorBrowsableState.Never)> _
		Public Overrides Sub UnsetRelatedEntity(ByVal relatedEntity As IEntity2, ByVal fieldName As String, ByVal signalRelatedEntityManyToOne As Boolean)
			MyBase.UnsetRelatedEntity(relatedEntity, fieldName, signalRelatedEntityManyToOne)
		End Sub

		''' <summary>Gets a collection of related entities referenced by this entity which depend on this entity.</summary>
		''' <returns>Collection with 0 or more IEntity2 objects, referenced by this entity</returns>
		Public Overrides Function GetDependingRelatedEntities() As List(Of IEntity2)
			' A new list is built on each call. This subtype adds no entities of its own, so the
			' list holds only what the base returns.
			Dim toReturn As New List(Of IEntity2)()
			toReturn.AddRange(MyBase.GetDependingRelatedEntities())
			Return toReturn
		End Function

		''' <summary>Gets a collection of related entities referenced by this entity which this entity depends on.</summary>
		''' <returns>Collection with 0 or more IEntity2 objects, referenced by this entity</returns>
		Public Overrides Function GetDependentRelatedEntities() As List(Of IEntity2)
			' A fresh list is returned each call and holds only the base class's entries.
			Dim toReturn As New List(Of IEntity2)()
			toReturn.AddRange(MyBase.GetDependentRelatedEntities())
			Return toReturn
		End Function

		''' <summary>Gets a list of all entity collections stored as member variables in this entity.</summary>
		''' <returns>Collection with 0 or more IEntityCollection2 objects, referenced by this entity</returns>
		Public Overrides Function GetMemberEntityCollections() As List(Of IEntityCollection2)
			' A fresh list is returned each call. This subtype has no collections of its own to
			' add.
			Dim toReturn As New List(Of IEntityCollection2)()
			toReturn.AddRange(MyBase.GetMemberEntityCollections())
			Return toReturn
		End Function

		''' <summary>Gets the inheritance info provider instance of the project this entity instance is located in.</summary>
		''' <returns>ready to use inheritance info provider instance.</returns>
		<EditorBrowsable(EditorBrowsableState.Never)> _
		Public Overrides Function GetInheritanceInfo() As IInheritanceInfo
			Return InheritanceInfoProviderSingleton.GetInstance().GetInheritanceInfo("NoteBuyerScriptEntity", False)
		End Function

		''' <summary>Gets the predicateexpression which filters on this entity</summary>
		''' <returns>ready to use predicateexpression</returns>
		Public Shared Function GetEntityTypeFilter() As IPredicateExpression
			Return InheritanceInfoProviderSingleton.GetInstance().GetEntityTypeFilter("NoteBuyerScriptEntity", False)
		End Function

		''' <summary>Gets the predicateexpression which filters on this entity</summary>
		''' <param name="negate">Flag to produce a NOT filter, (true), or a normal filter (false).</param>
		''' <returns>ready to use predicateexpression</returns>
		Public Shared Function GetEntityTypeFilter(ByVal negate As Boolean) As IPredicateExpression
			Return InheritanceInfoProviderSingleton.GetInstance().GetEntityTypeFilter("NoteBuyerScriptEntity", negate)
		End Function

		''' <summary>ISerializable member. Does custom serialization so event handlers do not get serialized.</summary>
		''' <param name="info"></param>
		''' <param name="context"></param>
		Public Overrides Sub GetObjectData(ByVal info As SerializationInfo, ByVal context As StreamingContext)
			MyBase.GetObjectData(info, context)
		End Sub

		''' <summary>Returns true if the original value for the field with the fieldIndex passed in, read from the persistent storage was NULL, false otherwise.</summary>
		''' <param name="fieldIndex">FieldIndex of the field to test if its currentvalue is null/undefined</param>
		''' <returns>true if the field with the passed in index was NULL in the persistent storage, false otherwise</returns>
		Public Function TestOriginalFieldValueForNull(ByVal fieldIndex As NoteBuyerScriptFieldIndex) As Boolean
			' This reads IsNull on the field, which reflects the value read from storage, not the
			' current value.
			Return MyBase.Fields(CInt(fieldIndex)).IsNull
		End Function

		''' <summary>Returns true if the current value for the field with the fieldIndex passed in represents null/not defined, false otherwise.</summary>
		''' <param name="fieldIndex">FieldIndex of the field to test if its currentvalue is null/undefined</param>
		''' <returns>true if the field's value isn't defined yet, false otherwise</returns>
		Public Function TestCurrentFieldValueForNull(ByVal fieldIndex As NoteBuyerScriptFieldIndex) As Boolean
			' Unlike the original-value test, this checks the current value, so it can differ
			' after the field is set in memory.
			Return MyBase.CheckIfCurrentFieldValueIsNull(CInt(fieldIndex))
		End Function

		''' <summary>Determines whether this entity is a subType of the entity represented by the passed in enum value, which represents a value in the EntityType enum</summary>
		''' <param name="typeOfEntity">Type of entity.</param>
		''' <returns>true if the passed in type is a supertype of this entity, otherwise false</returns>
		<EditorBrowsable(EditorBrowsableState.Never)> _
		Public Overrides Function CheckIfIsSubTypeOf(ByVal typeOfEntity As Integer) As Boolean
			' The integer is cast to EntityType and passed by its member name. A number with no
			' matching member turns into its digits instead, so 999 is passed as "999".
			Return InheritanceInfoProviderSingleton.GetInstance().CheckIfIsSubTypeOf("NoteBuyerScriptEntity", CType(typeOfEntity, EntityType).ToString())
		End Function

		''' <summary>Gets all relations of the NoteBuyerScriptEntity</summary>
		''' <returns>A list of all relations of the entity</returns>
		Public Overrides Function GetAllRelations() As List(Of IEntityRelation)
			' A new relations object is created on each call to gather the relation list.
			Return New NoteBuyerScriptRelations().GetAllRelations()
		End Function

		''' <summary>Creates a new instance of the required fields object for this entity.</summary>
		Protected Overrides Function CreateFields() As IEntityFields2
			' The fields object is created for NoteBuyerScriptEntity rather than the base type.
			' Field index 7 in InitClassEmpty is counted against this set.
			Return EntityFieldsFactory.CreateEntityFieldsObject(EntityType.NoteBuyerScriptEntity)
		End Function

		''' <summary>Creates the entity factory for this type.</summary>
		Protected Overrides Function CreateEntityFactory() As IEntityFactory2
			' The factory comes from the shared cache keyed by factory type, not from a new
			' instance per entity.
			Return EntityFactoryCache2.GetEntityFactory(GetType(NoteBuyerScriptEntityFactory))
		End Function

		''' <summary>Adds the member collections to the collections queue (base first)</summary>
		''' <param name="collectionsQueue">The collections queue.</param>
		Protected Overrides Sub AddToMemberEntityCollectionsQueue(ByVal collectionsQueue As Queue(Of IEntityCollection2))
			' Base collections are queued first. This subtype queues none of its own.
			MyBase.AddToMemberEntityCollectionsQueue(collectionsQueue)
		End Sub

		''' <summary>Gets the member collections queue from the queue (base first)</summary>
		''' <param name="collectionsQueue">The collections queue.</param>
		Protected Overrides Sub GetFromMemberEntityCollectionsQueue(ByVal collectionsQueue As Queue(Of IEntityCollection2))
			' This must read the queue in the same order it was filled, base first. This subtype
			' reads nothing extra.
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
			MyBase.CreateMemberEntityCollectionsQueue(collectionsQueue, requiredQueue)
		End Sub

		''' <summary>Creates a new type default value provider</summary>
		Protected Overrides Function CreateTypeDefaultValueProvider() As ITypeDefaultValue
			Return New TypeDefaultValue()
		End Function

		''' <summary>Gets all related data objects, stored by name. The name is the field name mapped onto the relation for that particular data element.</summary>
		''' <returns>Dictionary with per name the related referenced data element, which can be an entity collection or an entity or null</returns>
		Public Overrides Function GetRelatedData() As Dictionary(Of String, Object)
			' This subtype adds no related data, so the base dictionary is returned unchanged.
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

#Region "Custom Property Hashtable Setup"
		''' <summary>Initializes the hashtables for the entity type and entity field custom properties.</summary>
		Private Shared Sub SetupCustomPropertyHashtables()
			' Both dictionaries start empty and stay empty unless entries are added in the user
			' code region below.
			_customProperties = New Dictionary(Of String, String)()
			_fieldsCustomProperties = New Dictionary(Of String, Dictionary(Of String, String))()
			' __LLBLGENPRO_USER_CODE_REGION_START CustomPropertyHashtableSetup
			' __LLBLGENPRO_USER_CODE_REGION_END
		End Sub
#End Region

		''' <summary>Initializes the class with empty data, as if it is a new Entity.</summary>
		''' <param name="validator">The validator object for this NoteBuyerScriptEntity</param>
		''' <param name="fields">Fields of this entity</param>
		Protected Overrides Sub InitClassEmpty(ByVal validator As IValidator, ByVal fields As IEntityFields2)
			MyBase.InitClassEmpty(validator, fields)
			' This checks the state of the fields passed in, so only a New state triggers the
			' write.
			If fields.State = EntityState.[New] Then
				' New records get value 5 written into field 7. Existing rows and entities built
				' from already-fetched fields keep their stored value. The write comes after the
				' base initialization, so it is the last value applied to that field here.
				MyBase.Fields(7).ForcedCurrentValueWrite(5)
			End If
		End Sub

#Region "Class Property Declarations"

		''' <summary> The relations object holding all relations of this entity with other entity classes.</summary>
		Public Shared ReadOnly Property Relations() As NoteBuyerScriptRelations
			Get
				' A new relations object is created on every access and nothing is cached.
				Return New NoteBuyerScriptRelations()
			End Get
		End Property

		''' <summary>The custom properties for this entity type.</summary>
		Public Shared ReadOnly Property CustomProperties() As Dictionary(Of String, String)
			Get
				' The same shared dictionary is returned on every call, so a change made through
				' it is seen by every instance of this type.
				Return _customProperties
			End Get
		End Property

		''' <summary>The custom properties for the type of this entity instance.</summary>
		<Browsable(False), _
		 XmlIgnore()> _
		Public Overrides ReadOnly Property CustomPropertiesOfType() As Dictionary(Of String, String)
			Get
				' The instance-level property returns the shared type-level dictionary and not a
				' per-instance copy.
				Return NoteBuyerScriptEntity.CustomProperties
			End Get
		End Property

		''' <summary>The custom properties for the fields of this entity type. The returned Hashtable contains per fieldname a hashtable of name-value pairs. </summary>
		Public Shared ReadOnly Property FieldsCustomProperties() As Dictionary(Of String, Dictionary(Of String, String))
			Get
				Return _fieldsCustomProperties
			End Get
		End Property

		''' <summary>The custom properties for the fields of the type of this entity instance. The returned Hashtable contains per fieldname a hashtable of name-value pairs. </summary>
		<Browsable(False), _
		 XmlIgnore()> _
		Public Overrides ReadOnly Property FieldsCustomPropertiesOfType() As Dictionary(Of String, Dictionary(Of String, String))
			Get
				' Like CustomPropertiesOfType, this returns the single shared dictionary for the
				' type.
				Return NoteBuyerScriptEntity.FieldsCustomProperties
			End Get
		End Property

		''' <summary>Returns the InheritanceHierarchyType value of this instance.</summary>
		<XmlIgnore(), _
		 Browsable(False)> _
		Protected Overrides ReadOnly Property LLBLGenProIsInHierarchyOfType() As InheritanceHierarchyType
			Get
				' The whole script hierarchy shares one table per hierarchy. That is why new
				' records of this subtype get a fixed field value in InitClassEmpty.
				Return InheritanceHierarchyType.TargetPerEntityHierarchy
			End Get
		End Property

		''' <summary>Returns true if the current instance represents a subtype. </summary>
		<Browsable(False), _
		 XmlIgnore()> _
		Protected Overrides ReadOnly Property LLBLGenProIsSubType() As Boolean
			Get
				' This always returns True, marking the instance as a subtype of ScriptEntity.
				Return True
			End Get
		End Property

		''' <summary>Returns the value of the entity type of this instance.</summary>
		<XmlIgnore(), _
		 Browsable(False)> _
		Public Overrides ReadOnly Property LLBLGenProEntityTypeValue() As Integer
			Get
				' This is a fixed constant for the class, the same for every instance, and is not
				' read from the fields.
				Return 50
			End Get
		End Property

#End Region


		' __LLBLGENPRO_USER_CODE_REGION_START CustomEntityCode
		' __LLBLGENPRO_USER_CODE_REGION_END
	End Class
End Namespace
