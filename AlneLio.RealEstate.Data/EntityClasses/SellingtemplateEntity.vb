Imports System.Runtime.Serialization
Imports System.ComponentModel
Imports System.Xml.Serialization


Imports SD.LLBLGen.Pro.ORMSupportClasses
Imports AlneLio.RealEstate.Data.RelationClasses
Imports AlneLio.RealEstate.Data.HelperClasses
Imports AlneLio.RealEstate.Data.FactoryClasses


Namespace EntityClasses
	''' -<summary>
	'''  The SellingtemplateEntity type.
	''' -</summary>
	<Serializable()> _
	Public Class SellingtemplateEntity 
		Inherits TemplateEntity 

		Private Shared _customProperties As Dictionary(Of String, String)
		Private Shared _fieldsCustomProperties As Dictionary(Of String, Dictionary(Of String, String))
#Region "Class Member Declarations"
#End Region

	

		''' -<summary>
		'''  Static CTor for setting up custom property hashtables. Is executed before the first instance of this entity class or derived classes is constructed.
		''' -</summary>
		Shared Sub New()
			' Runs once, before any instance of this class or a subclass is built. After it,
			' CustomProperties and FieldsCustomProperties are never Nothing.
			SetupCustomPropertyHashtables()
		End Sub 


		''' -<summary> CTor</summary>
		Public Sub New()
			MyBase.New()
			' The name must be exactly "SellingtemplateEntity". The inheritance lookups in this
			' class use that same string as their key, so a rename has to change every occurrence
			' together.
			Me.SetName("SellingtemplateEntity")
		End Sub

		''' -<summary> CTor</summary>
		''' -<param name="fields">Fields object to set as the fields for this entity.</param>
		Public Sub New(ByVal fields As IEntityFields2)
			MyBase.New(fields)
			Me.SetName("SellingtemplateEntity")
		End Sub

		''' -<summary> CTor</summary>
		''' -<param name="validator">The custom validator object for this SellingtemplateEntity</param>
		Public Sub New(ByVal validator As IValidator)
			MyBase.New(validator)
			Me.SetName("SellingtemplateEntity")
		End Sub

		''' -<summary> CTor</summary>
		''' -<param name="templateid">PK value for Sellingtemplate which data should be fetched into this Sellingtemplate object</param>
		Public Sub New(ByVal templateid As System.String) 
			MyBase.New(templateid)
			Me.SetName("SellingtemplateEntity")
		End Sub

		''' -<summary> CTor</summary>
		''' -<param name="templateid">PK value for Sellingtemplate which data should be fetched into this Sellingtemplate object</param>
		''' -<param name="validator">The custom validator object for this SellingtemplateEntity</param>
		Public Sub New(ByVal templateid As System.String, ByVal validator As IValidator) 
			MyBase.New(templateid, validator)
			Me.SetName("SellingtemplateEntity")
		End Sub

		''' -<summary>Constructor which is used during de-serialization of the object.</summary>
		''' -<param name="info">The info.</param>
		''' -<param name="context">The context.</param>
		<EditorBrowsable(EditorBrowsableState.Never)> _
		Protected Sub New(ByVal info As SerializationInfo, ByVal context As StreamingContext)
			MyBase.New(info, context)
			' The base constructor must run first so the fields exist before any fixup. Under Fast
			' optimization the fixup call here is skipped.
			If SerializationHelper.Optimization <> SerializationOptimization.Fast Then

				FixupDeserialization(FieldInfoProviderSingleton.GetInstance())
			End If 

		End Sub


		''' -<summary>Performs the desync setup when an FK field has been changed. The entity referenced based on the FK field will be dereferenced and sync info will be removed.</summary>
		''' -<param name="fieldIndex">The fieldindex.</param>
		Protected Overrides Sub PerformDesyncSetupFKFieldChange(ByVal fieldIndex As Integer)
			' This type declares no foreign key fields of its own, so every index goes to the base
			' class. The cast does not check that the index is in range.
			Select Case CType(fieldIndex, SellingtemplateFieldIndex)
				Case Else
					MyBase.PerformDesyncSetupFKFieldChange(fieldIndex)
			End Select
		End Sub

		''' -<summary>Sets the passed in propertyvalue in innermember of this instance which is bound to propertyName. If propertyName doesn't have a related inner member, the call is forwarded to the inherited class.</summary>
		''' -<param name="propertyName"></param>
		''' -<param name="entity"></param>
		<EditorBrowsable(EditorBrowsableState.Never)> _
		Public Overrides Sub SetRelatedEntityProperty(ByVal propertyName As String, ByVal entity As SD.LLBLGen.Pro.ORMSupportClasses.IEntity2)
			' No related-entity properties are declared here, so every name is handled by
			' TemplateEntity.
			Select Case propertyName
				Case Else
					MyBase.SetRelatedEntityProperty(propertyName, entity)
			End Select 
		End Sub
		''' -<summary>Checks if the relation mapped by the property with the name specified is a one way / single sided relation. If the passed in name is null, it 
		''' will check if the entity has any single-sided relation</summary>
		''' -<param name="propertyName">Name of the property which is mapped onto the relation to check, or string.Empty/null to check if the entity has any relation which is single sided</param>
		''' -<returns>true if the relation is a single sided relation, false otherwise</returns>
		<EditorBrowsable(EditorBrowsableState.Never)> _
		Protected Overrides Function CheckOneWayRelations(ByVal propertyName As String) As Boolean
			Dim numberOfOneWayRelations As Integer = 0
			Select Case propertyName
				Case Else
					' In Visual Basic, comparing a String to Nothing with "=" is also true for an
					' empty string, so null and "" both take the "any single-sided relation" path.
					If propertyName = Nothing Then
						' This type adds no one-way relations (the count stays 0), so the result
						' is the base answer. "Or" does not short-circuit, so the base call is
						' always made.
						Return numberOfOneWayRelations > 0 Or MyBase.CheckOneWayRelations(Nothing)
					End If 
					Return MyBase.CheckOneWayRelations(propertyName)
			End Select 
		End Function
		''' -<summary>
		''' This routine will set the fieldName specified to the instance relatedEntity specified.
		''' If fieldName is empty or null, the call is forwarded to the base class. 
		''' </summary>
		''' -<param name="relatedEntity">IEntity2 instance to set as a related entity </param>
		''' -<param name="fieldName">Fieldname in mapped field of related entity, or EntityRelation name of related entity</param>
		<EditorBrowsable(EditorBrowsableState.Never)> _
		Public Overrides Sub SetRelatedEntity(ByVal relatedEntity As IEntity2, ByVal fieldName As String)

			' All relation handling is inherited, so every field name goes to the base.
			Select Case fieldName
				Case Else
					MyBase.SetRelatedEntity(relatedEntity, fieldName)
			End Select
		End Sub
		''' -<summary>
		''' Unset the related entity as mapped with fieldName. If fieldName is empty or null, the call is forwarded to the base class.
		''' -</summary>
		''' -<param name="relatedEntity">IEntity2 instance to unset/disassociate.</param>
		''' -<param name="fieldName">Fieldname in mapped field of related entity, or EntityRelation name of related entity</param>
		''' -<param name="signalRelatedEntityManyToOne">(Not used for the target of a 1:n / m:1 relation) If true, removes the current related entity (if set) and the reference to the Entity. If false, removes the reference from the related Entity to this entity, regardless if it is set. This action is used inside the SetRelatedEntity routine to get rid of the 'old' relation when a new entity is set.</param>
		<EditorBrowsable(EditorBrowsableState.Never)> _
		Public Overrides Sub UnsetRelatedEntity(ByVal relatedEntity As IEntity2, ByVal fieldName As String, ByVal signalRelatedEntityManyToOne As Boolean)
			Select Case fieldName
				Case Else
					MyBase.UnsetRelatedEntity(relatedEntity, fieldName, signalRelatedEntityManyToOne)
			End Select
		End Sub
		' __LLBLGENPRO_USER_CODE_REGION_START GetDependingRelatedEntities
		' __LLBLGENPRO_USER_CODE_REGION_END
		''' -<summary>Gets a list of all entities referenced by this entity using the relations specified	by relationsToWalk. RelationsToWalk can be nothing</summary>
		''' -<returns>A list of all entities referenced by this entity.</returns>
		Public Overrides Function GetDependingRelatedEntities() As List(Of IEntity2)
			Dim toReturn As New List(Of IEntity2)()
			' This type adds no relations of its own, so the list holds exactly what the base
			' returns, as a new list the caller may change.
			toReturn.AddRange(MyBase.GetDependingRelatedEntities())

			Return toReturn
		End Function

		' __LLBLGENPRO_USER_CODE_REGION_START GetDependentRelatedEntities
		' __LLBLGENPRO_USER_CODE_REGION_END
		''' -<summary>Gets a list of all entities referencing this entity using the relations specified	by relationsToWalk. RelationsToWalk can be nothing</summary>
		''' -<returns>A list of all entities referenced by this entity.</returns>
		Public Overrides Function GetDependentRelatedEntities() As List(Of IEntity2)
			Dim toReturn As New List(Of IEntity2)()
			' As above, the result is a copy of the base list with nothing added here.
			toReturn.AddRange(MyBase.GetDependentRelatedEntities())

			Return toReturn
		End Function

		' __LLBLGENPRO_USER_CODE_REGION_START GetMemberEntityCollections
		' __LLBLGENPRO_USER_CODE_REGION_END
		''' -<summary>Gets all related / member entity collections. If this entity doesn't support member entity collections, the result will be an empty list</summary>
		''' -<returns>Entity collections found in this entity.</returns>
		Public Overrides Function GetMemberEntityCollections() As List(Of IEntityCollection2)
			Dim toReturn As New List(Of IEntityCollection2)()
			' No member collections are declared at this level, so an empty base result gives an
			' empty list.
			toReturn.AddRange(MyBase.GetMemberEntityCollections())

			Return toReturn
		End Function

#Region "Custom Property Hashtable Setup"
		''' -<summary> Inheritanceinfo provider singleton. Used by fields and entity for inheritance related information.</summary>
		''' -<returns></returns>
		<EditorBrowsable(EditorBrowsableState.Never)> _
		Public Overrides Function GetInheritanceInfo() As IInheritanceInfo
			Return InheritanceInfoProviderSingleton.GetInstance().GetInheritanceInfo("SellingtemplateEntity", False)
		End Function

		''' -<summary>Generates the filter which selects this type when used in inheritance hierarchies.</summary>
		''' -<returns>Predicate expression filtering on this entity type.</returns>
		Public Shared Function GetEntityTypeFilter() As IPredicateExpression 
			' The unnegated form. It is the same as calling the overload below with negate set to
			' False.
			Return InheritanceInfoProviderSingleton.GetInstance().GetEntityTypeFilter("SellingtemplateEntity", False)
		End Function

		''' -<summary>Generates the filter which selects this type when used in inheritance hierarchies.</summary>
		''' -<returns>Predicate expression filtering on this entity type, negated if requested.</returns>
		Public Shared Function GetEntityTypeFilter(ByVal negate As Boolean) As IPredicateExpression 
			Return InheritanceInfoProviderSingleton.GetInstance().GetEntityTypeFilter("SellingtemplateEntity", negate)
		End Function


		''' -<summary>Adds the entity's data to the serialization info.</summary>
		''' -<param name="info"></param>
		''' -<param name="context"></param>
		Public Overrides Sub GetObjectData(ByVal info As SerializationInfo, ByVal context As StreamingContext)
			If SerializationHelper.Optimization <> SerializationOptimization.Fast Then
				Dim toAdd As IEntity2
				Dim collectionToAdd As IEntityCollection2 = Nothing
				toAdd = Nothing
			End If
			' This type has no members of its own to serialize, so everything written comes from
			' the base class.
			MyBase.GetObjectData(info, context)
		End Sub

#End Region
		''' -<summary>Checks whether the value of the field with the fieldIndex specified is NULL and will always return false for fields which aren't mapped onto a database field.</summary>
		''' -<param name="fieldIndex">Index of the field to test if that field is NULL</param>
		''' -<returns>true if the field is NULL, false otherwise</returns>
		Public Function TestOriginalFieldValueForNull(ByVal fieldIndex As SellingtemplateFieldIndex) As Boolean
			' The fieldIndex enum value is used directly as the position in Fields. No range check
			' is made here.
			Return CBool(Fields(CInt(fieldIndex)).IsNull)
		End Function

		''' -<summary>Checks whether the field's current value is null. Returns false for fields which aren't mapped onto a database field.</summary>
		''' -<param name="fieldIndex">Index of the field to check.</param>
		''' -<returns>true if the field's value is null, false otherwise.</returns>
		Public Function TestCurrentFieldValueForNull(ByVal fieldIndex As SellingtemplateFieldIndex) As Boolean
			Return Me.CheckIfCurrentFieldValueIsNull(CInt(fieldIndex))
		End Function

		''' -<summary>Checks if this entity is a subtype of the typeOfEntity.</summary>
		<EditorBrowsable(EditorBrowsableState.Never)> _
		Public Overrides Function CheckIfIsSubTypeOf(ByVal typeOfEntity As Integer) As Boolean
			' The integer is cast to EntityType and turned into its member name. A value with no
			' matching member gives its digits instead of a type name.
			Return InheritanceInfoProviderSingleton.GetInstance().CheckIfIsSubTypeOf("SellingtemplateEntity", CType(typeOfEntity, EntityType).ToString)
		End Function


		''' -<summary>Retrieves the all the relations of the direct or indirect super type(s) of this entity. Don't use it to retrieve the relations the fields of this
		''' entity can have by itself, use the GetRelations() of the fields.</summary>
		''' -<returns>IEntityRelations of super-types of this entity</returns> 
		Public Overrides Function GetAllRelations() As List(Of IEntityRelation)
			' A new relations object is built on every call.
			Return New SellingtemplateRelations().GetAllRelations()
		End Function

#Region "Custom Entity code"

		''' -<summary>
		''' Creates the fields collection object which is to be used in this object. 
		''' </summary>
		''' -<returns></returns>
		Protected Overrides Function CreateFields() As IEntityFields2
			' The fields object is built for this subtype. It therefore includes the discriminator
			' at index 8 that InitClassEmpty writes to.
			Return EntityFieldsFactory.CreateEntityFieldsObject(EntityType.SellingtemplateEntity)
		End Function
		''' -<summary>
		''' Creates the entity factory to create new instances of this type of entity. 
		''' </summary>
		''' -<returns></returns>
		Protected Overrides Function CreateEntityFactory() As IEntityFactory2
			' The factory comes from a shared cache rather than being created per entity.
			Return EntityFactoryCache2.GetEntityFactory(GetType(SellingtemplateEntityFactory))
		End Function	

		''' -<summary>Adds the member collections to the collections queue (base first)</summary>
		''' -<param name="collectionsQueue">The collections queue.</param>
		Protected Overrides Sub AddToMemberEntityCollectionsQueue(ByVal collectionsQueue As Queue(Of IEntityCollection2))
			' Base first. GetFromMemberEntityCollectionsQueue must read in the same order, or
			' collections would be handed to the wrong members.
			MyBase.AddToMemberEntityCollectionsQueue(collectionsQueue)
		End Sub

		''' -<summary>Gets the member collections queue from the queue (base first)</summary>
		''' -<param name="collectionsQueue">The collections queue.</param>
		Protected Overrides Sub GetFromMemberEntityCollectionsQueue(ByVal collectionsQueue As Queue(Of IEntityCollection2))
			' Must mirror the order used in AddToMemberEntityCollectionsQueue, taking the base
			' collections first.
			MyBase.GetFromMemberEntityCollectionsQueue(collectionsQueue)
		End Sub

		''' -<summary>Determines whether the entity has populated member collections</summary>
		''' -<returns>true if the entity has populated member collections.</returns>
		Protected Overrides Function HasPopulatedMemberEntityCollections() As Boolean
			Return MyBase.HasPopulatedMemberEntityCollections()
		End Function

		''' -<summary>Creates the member entity collections queue.</summary>
		''' -<param name="collectionsQueue">The collections queue.</param>
		''' -<param name="requiredQueue">The required queue.</param>
		Protected Overrides Sub CreateMemberEntityCollectionsQueue(ByVal collectionsQueue As Queue(Of IEntityCollection2), ByVal requiredQueue As Queue(Of Boolean))
			' The base adds its collections and flags. This type adds nothing, so both queues stay
			' aligned with the base.
			MyBase.CreateMemberEntityCollectionsQueue(collectionsQueue, requiredQueue)
			Dim toAdd As IEntityCollection2 = Nothing
		End Sub

		''' -<summary>Creates a new instance of the type default value provider.</summary>
		''' -<returns></returns>
		Protected Overrides Function CreateTypeDefaultValueProvider() As ITypeDefaultValue
			Return New TypeDefaultValue()
		End Function

		''' -<summary>Gets all related data objects, stored by name.</summary>
		''' -<returns>Dictionary with per name the related referenced data element.</returns>
		Public Overrides Function GetRelatedData() As Dictionary(Of String, Object)
			' No related data is added at this level, so the base dictionary is returned as is.
			Dim toReturn As Dictionary(Of String, Object) = MyBase.GetRelatedData()
			Return toReturn
		End Function

		''' -<summary>Adds the internals to the active context.</summary>
		Protected Overrides Sub AddInternalsToContext()
			MyBase.AddInternalsToContext()
		End Sub

		''' -<summary>Initializes the class members</summary>
		Protected Overrides Sub InitClassMembers()
			MyBase.InitClassMembers()
		End Sub

		''' -<summary>Initializes the hashtables for the entity type and entity field custom properties.</summary>
		Private Shared Sub SetupCustomPropertyHashtables()
			' The dictionaries start empty and nothing in this class fills them.
			_customProperties = New Dictionary(Of String, String)()
			_fieldsCustomProperties = New Dictionary(Of String, Dictionary(Of String, String))()
		End Sub

		''' -<summary>Initializes the class with empty data, as if it is a new Entity.</summary>
		''' -<param name="validator">The validator object for this SellingtemplateEntity</param>
		''' -<param name="fields">Fields of this entity</param>
		Protected Overrides Sub InitClassEmpty(ByVal validator As IValidator, ByVal fields As IEntityFields2)
			MyBase.InitClassEmpty(validator, fields)
			' Entities created with fields that are not in the New state (for example, fetched
			' ones) skip the discriminator write.
			If fields.State = EntityState.[New] Then
				' Field 8 is the discriminator column that marks a row in the shared template
				' table as a selling template. It is written only for new entities, so fetched
				' entities keep their stored value. The forced write sets the value directly, and
				' without it a new instance would be saved without this subtype's marker.
				Me.Fields(8).ForcedCurrentValueWrite("2")
			End If
		End Sub
#End Region

#Region "Class Property Declarations"
		''' -<summary>
		''' The relations object holding all relations of this entity with other entity classes.
		''' -</summary>
		Public Shared ReadOnly Property Relations as SellingtemplateRelations
			Get
				' Each access builds a new instance, so cache the result where it is used in a
				' loop.
				Return New SellingtemplateRelations()
			End Get
		End Property


#Region "Custom Properties"
		''' -<summary>Dictionary with custom properties for the entity of the type specified at design-time.</summary>
		Public Shared ReadOnly Property CustomProperties As Dictionary(Of String, String)
			Get
				' A single shared dictionary. Changes made through it are seen by every instance
				' and caller.
				Return _customProperties
			End Get
		End Property

		''' -<summary>Dictionary with custom properties for the entity of the type specified at design-time, for fields</summary>
		Public Shared ReadOnly Property FieldsCustomProperties As Dictionary(Of String, Dictionary(Of String, String))
			Get
				Return _fieldsCustomProperties
			End Get
		End Property

		''' -<summary>Dictionary with custom properties for the entity of the type specified at design-time.</summary>
		<XmlIgnore()> _
		<Browsable(False)> _
		Public Overrides ReadOnly Property CustomPropertiesOfType As Dictionary(Of String, String)
			Get
				' The instance view returns the shared dictionary itself, not a copy.
				Return CustomProperties
			End Get
		End Property

		''' -<summary>Dictionary with custom properties for the entity's fields of the type specified at design-time.</summary>
		<XmlIgnore()> _
		<Browsable(False)> _
		Public Overrides ReadOnly Property FieldsCustomPropertiesOfType As Dictionary(Of String, Dictionary(Of String, String))
			Get
				Return FieldsCustomProperties
			End Get
		End Property
#End Region

		''' -<summary>
		''' The ISA-hierarchy type this entity instance is in.
		''' -</summary>
		<XmlIgnore()> _
		<Browsable(False)> _
		Protected Overrides ReadOnly Property LLBLGenProIsInHierarchyOfType as InheritanceHierarchyType
			Get
				' Every type in this hierarchy lives in one table and is told apart by the
				' discriminator value written in InitClassEmpty. Changing this would break that
				' contract.
				Return InheritanceHierarchyType.TargetPerEntityHierarchy
			End Get
		End Property
		''' -<summary>
		''' Returns true if this entity is a subtype, which means it's participating in an IS-A relation.
		''' -</summary>
		<XmlIgnore()> _
		<Browsable(False)> _
		Protected Overrides ReadOnly Property LLBLGenProIsSubType as Boolean
			Get
				' True because this type inherits TemplateEntity. Type filters and the
				' discriminator write depend on that.
				Return True
			End Get
		End Property
		''' -<summary>The EntityType number this instance represents. In a hierarchy of types, it's always the EntityType number of the top-most type in that hierarchy.</summary>
		<XmlIgnore()> _
		<Browsable(False)> _
		Public Overrides ReadOnly Property LLBLGenProEntityTypeValue As Integer
			Get
				Return 84
			End Get
		End Property
#End Region


		''' -<summary>Contains the names of the related entities of this type, i.e. all entities which 
		''' are targeted by a containing FK field in this entity and are containing PK / UC fields 
		''' which are referenced by a field of this entity. 
		'''  Effectively, the same as the PropertyDescriptor names array as provided with DataBinding, 
		''' however in a read-only shared structure.</summary>
		Public NotInheritable Class MemberNames
#Region "Class Member Declarations"
			''' -<summary>Member name Letterschedule</summary>
			Public Shared ReadOnly Letterschedule As String = "Letterschedule"
			''' -<summary>Member name Mailcampaignletter</summary>
			Public Shared ReadOnly Mailcampaignletter As String = "Mailcampaignletter"

			''' <summary>
			''' These strings serve as lookup keys for related members and must stay equal to the
			''' names they refer to.
			''' </summary>
			Public Shared ReadOnly LettercampaignCollectionViaLetterschedule As String = "LettercampaignCollectionViaLetterschedule"

			Public Shared ReadOnly MailcampaignCollectionViaMailcampaignletter As String = "MailcampaignCollectionViaMailcampaignletter"
			''' -<summary>Member name Document</summary>
			Public Shared ReadOnly Document As String = "Document"

#End Region
			''' <summary>
			''' The private constructor stops instances from being created. The class holds only
			''' shared names.
			''' </summary>
			Private Sub New()
			End Sub
		End Class

	End Class


End Namespace
