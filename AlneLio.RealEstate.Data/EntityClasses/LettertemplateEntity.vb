Imports System.Runtime.Serialization
Imports System.Xml.Serialization
Imports SD.LLBLGen.Pro.ORMSupportClasses
Imports AlneLio.RealEstate.Data.HelperClasses
Imports AlneLio.RealEstate.Data.FactoryClasses
Imports AlneLio.RealEstate.Data.RelationClasses

Namespace EntityClasses
	''' <summary>Entity class which represents the entity 'Lettertemplate'.<br/><br/>
	''' </summary>
	<Serializable()>
	Public Class LettertemplateEntity
		Inherits TemplateEntity

		Private Shared _customProperties As Dictionary(Of String, String)
		Private Shared _fieldsCustomProperties As Dictionary(Of String, Dictionary(Of String, String))

		''' <summary> Static CTor for setting up custom property hashtables. Is executed before the first instance of this entity class or derived classes is constructed. </summary>
		Shared Sub New()
			' Runs once, before any instance is built or any shared member is read, so
			' CustomProperties and FieldsCustomProperties never return Nothing.
			SetupCustomPropertyHashtables()
		End Sub

		''' <summary> CTor</summary>
		Public Sub New()
			MyBase.New()
			' Every constructor sets the same entity name after the base constructor runs; a new
			' constructor needs this call as well.
			Me.SetName("LettertemplateEntity")

		End Sub

		''' <summary> CTor</summary>
		''' <remarks>For framework usage.</remarks>
		Public Sub New(ByVal fields As IEntityFields2)
			MyBase.New(fields)
			Me.SetName("LettertemplateEntity")

		End Sub

		''' <summary> CTor</summary>
		''' <param name="validator">The custom validator object for this LettertemplateEntity</param>
		Public Sub New(ByVal validator As IValidator)
			MyBase.New(validator)
			Me.SetName("LettertemplateEntity")

		End Sub

		''' <summary> CTor</summary>
		''' <param name="templateid">PK value for Lettertemplate which data should be fetched into this Lettertemplate object</param>
		Public Sub New(ByVal templateid As System.String)
			MyBase.New(templateid)
			Me.SetName("LettertemplateEntity")

		End Sub

		''' <summary> CTor</summary>
		''' <param name="templateid">PK value for Lettertemplate which data should be fetched into this Lettertemplate object</param>
		''' <param name="validator">The custom validator object for this LettertemplateEntity</param>
		Public Sub New(ByVal templateid As System.String, ByVal validator As IValidator)
			MyBase.New(templateid, validator)
			Me.SetName("LettertemplateEntity")

		End Sub

		''' <summary>Protected constructor, for (de-)serialization</summary>
		<System.ComponentModel.EditorBrowsable(System.ComponentModel.EditorBrowsableState.Never)> _
		Protected Sub New(ByVal info As SerializationInfo, ByVal context As StreamingContext)
			MyBase.New(info, context)
			' With Fast serialization optimization the fixup is skipped; any other setting repairs
			' the deserialized fields against the shared field info provider.
			If SerializationHelper.Optimization <> SerializationOptimization.Fast Then
				Me.FixupDeserialization(FieldInfoProviderSingleton.GetInstance())
			End If

		End Sub

		''' <summary>Performs the desync setup when an FK field has been changed. For this entity type, this method only calls the MyBase's implementation.</summary>
		''' <param name="fieldIndex">Index of the FK field which has been changed.</param>
		Protected Overrides Sub PerformDesyncSetupFKFieldChange(ByVal fieldIndex As Integer)
			Dim typedIndex As LettertemplateFieldIndex = CType(fieldIndex, LettertemplateFieldIndex)
			' This type has no FK fields of its own, so the base handles every index.
			MyBase.PerformDesyncSetupFKFieldChange(fieldIndex)

		End Sub

		<System.ComponentModel.EditorBrowsable(System.ComponentModel.EditorBrowsableState.Never)> _
		Public Overrides Sub SetRelatedEntityProperty(propertyName As String, entity As IEntity2)
			' This subtype has no relations of its own, so every property name goes to the base
			' class unchanged.
			Select Case propertyName
				Case Else
					MyBase.SetRelatedEntityProperty(propertyName, entity)
			End Select
		End Sub

		<System.ComponentModel.EditorBrowsable(System.ComponentModel.EditorBrowsableState.Never)> _
		Protected Overrides Function CheckOneWayRelations(ByVal propertyName As String) As Boolean
			Dim numberOfOneWayRelations As Integer = 0

			Select Case propertyName
				Case Nothing
					' With no property name, the answer is the base class's answer, as this type
					' adds no one-way relations.
					Return numberOfOneWayRelations > 0 Or MyBase.CheckOneWayRelations(Nothing)
				Case Else
					Return MyBase.CheckOneWayRelations(propertyName)
			End Select
		End Function

		<System.ComponentModel.EditorBrowsable(System.ComponentModel.EditorBrowsableState.Never)> _
		Public Overrides Sub SetRelatedEntity(relatedEntity As IEntity2, fieldName As String)
			Select Case fieldName

				Case Else
					MyBase.SetRelatedEntity(relatedEntity, fieldName)
			End Select

		End Sub


		<System.ComponentModel.EditorBrowsable(System.ComponentModel.EditorBrowsableState.Never)> _
		Public Overrides Sub UnsetRelatedEntity(relatedEntity As IEntity2, fieldName As String, signalRelatedEntityManyToOne As Boolean)
			Select Case fieldName
				Case Else
					MyBase.UnsetRelatedEntity(relatedEntity, fieldName, signalRelatedEntityManyToOne)
			End Select

		End Sub

		Public Overrides Function GetDependingRelatedEntities() As List(Of IEntity2)
			Dim toReturn As New List(Of IEntity2)()
			' Only the base class's entities are listed; this subtype adds none.
			toReturn.AddRange(MyBase.GetDependingRelatedEntities())


			Return toReturn

		End Function

		Public Overrides Function GetDependentRelatedEntities() As List(Of IEntity2)
			Dim toReturn As New List(Of IEntity2)()
			' Same as above: dependent entities come only from the base class.
			toReturn.AddRange(MyBase.GetDependentRelatedEntities())


			Return toReturn

		End Function


		Public Overrides Function GetMemberEntityCollections() As List(Of IEntityCollection2)
			Dim toReturn As New List(Of IEntityCollection2)()
			' No member collections beyond those of the base class.
			toReturn.AddRange(MyBase.GetMemberEntityCollections())
			Return toReturn
		End Function

		''' <summary> Gets the custom ihneritance information which is set up in this Entity class, for the class in the argument. 
		''' Normally, this information is set up in the constructor of Entity classes.</summary>
		<System.ComponentModel.EditorBrowsable(System.ComponentModel.EditorBrowsableState.Never)> _
		Public Overrides Function GetInheritanceInfo() As IInheritanceInfo
			Return InheritanceInfoProviderSingleton.GetInstance().GetInheritanceInfo("LettertemplateEntity", False)

		End Function

		''' <summary> Gets an resultset filter, to be used in a relation, which filters on the TypeColumn for the inheritance hierarchy of this Entity class, so only Entities
		''' of this type or subtype are aimed for in the relation result.</summary>
		Public Shared Function GetEntityTypeFilter() As IPredicateExpression
			Return InheritanceInfoProviderSingleton.GetInstance().GetEntityTypeFilter("LettertemplateEntity", False)

		End Function

		''' <summary> Gets an resultset filter, to be used in a relation, which filters on the TypeColumn for the inheritance hierarchy of this Entity class, so only Entities
		''' of this type or subtype are aimed for in the relation result. Unlike GetEntityTypeFilter(), GetEntityTypeFilter(True) will return a filter which will
		''' filter on all entity types NOT defined in this Entity class' inheritance hierarchy. (NOT IN filter)</summary>
		Public Shared Function GetEntityTypeFilter(ByVal negate As Boolean) As IPredicateExpression
			' Uses the same lookup name as GetInheritanceInfo and CheckIfIsSubTypeOf, so renaming
			' the entity means changing every "LettertemplateEntity" string in this class
			' together.
			Return InheritanceInfoProviderSingleton.GetInstance().GetEntityTypeFilter("LettertemplateEntity", negate)

		End Function

#If Not CF Then
		''' <summary> Implementation of the GetObjectData function which is part of the ISerializable interface.</summary>
		''' <param name="info"></param>
		''' <param name="context"></param>
		Public Overrides Sub GetObjectData(ByVal info As System.Runtime.Serialization.SerializationInfo, ByVal context As System.Runtime.Serialization.StreamingContext)
			If (SerializationHelper.Optimization <> SerializationOptimization.Fast) Then
				Dim dummyCollection As IEntityCollection2 = Nothing
				Dim dummyEntity As IEntity2 = Nothing
			End If
			' All serialized state comes from the base class; this type writes nothing of its own
			' into the stream.
			MyBase.GetObjectData(info, context)


		End Sub
#End If

		''' <summary> Tests the original field value in the original fields array for null. For the field specified, the original value is checked for null.
		''' If the field has no original value, the current value is checked.</summary>
		''' <param name="fieldIndex">Index in FieldInfo Index order of field to check</param>
		''' <returns>true if the original value or the current value (if the field has no original value) is null (VB.NET: Nothing), false otherwise</returns>
		''' <remarks>The original values array is available during a Save or Delete action, to be able to check against the PK original value for example.</remarks>
		Public Function TestOriginalFieldValueForNull(ByVal fieldIndex As LettertemplateFieldIndex) As Boolean
			' The enum value is used directly as the position in Fields.
			Return Me.Fields(CInt(fieldIndex)).IsNull
		End Function

		''' <summary> Tests the current field value in the original fields array for null</summary>
		''' <param name="fieldIndex">Index in FieldInfo Index order of field to check</param>
		''' <returns>true if the current value is null (VB.NET: Nothing), false otherwise</returns>
		''' <remarks>During a Save or Delete, if TestOriginalFieldValueForNull() returns false for a specific field, but this function returns true, a
		''' FK is changed from a non-null value into null, which is only allowed if the related field is nullable and the relation isn't mandatory.</remarks>
		Public Function TestCurrentFieldValueForNull(ByVal fieldIndex As LettertemplateFieldIndex) As Boolean
			Return Me.CheckIfCurrentFieldValueIsNull(CInt(fieldIndex))
		End Function

		<System.ComponentModel.EditorBrowsable(System.ComponentModel.EditorBrowsableState.Never)> _
		Public Overrides Function CheckIfIsSubTypeOf(ByVal typeOfEntity As Integer) As Boolean
			' The integer is cast to EntityType and its name is used as the lookup key; a value
			' with no enum member becomes its digits as a string and matches no entity name.
			Return InheritanceInfoProviderSingleton.GetInstance().CheckIfIsSubTypeOf("LettertemplateEntity", CType(typeOfEntity, EntityType).ToString())
		End Function

		''' <summary>Returns a list of IEntityRelation objects, which specify the relations the entity this factory is for, has with other entities. With
		''' these relations it is also possible to get to their PK / FK values if no real relation is present in the selfservicing used.</summary>
		Public Overrides Function GetAllRelations() As List(Of IEntityRelation)
			' Relations come from the same LettertemplateRelations type that the Relations
			' property returns.
			Return New LettertemplateRelations().GetAllRelations()
		End Function


		''' <summary>Creates a new IEntityFields object.</summary>
		Protected Overrides Function CreateFields() As IEntityFields2
			' Builds the field set for LettertemplateEntity rather than TemplateEntity;
			' InitClassEmpty addresses these fields by position.
			Return EntityFieldsFactory.CreateEntityFieldsObject(EntityType.LettertemplateEntity)
		End Function

		''' <summary>Creates a new IEntityFactory singleton instance.</summary>
		Protected Overrides Function CreateEntityFactory() As IEntityFactory2
			Return EntityFactoryCache2.GetEntityFactory(GetType(LettertemplateEntityFactory))
		End Function


		''' <summary> Adds the member entity collections with their default sort clauses to the collectionsQueue, so they will be fetched as well
		''' when LLBL Gen Pro is configured to do eager fetches and recursive fetches are done, OR when a GetMultiManyToMany on this entity is performed. </summary>
		''' <param name="collectionsQueue">Queue to enqueue the member collections to fetch.</param>
		Protected Overrides Sub AddToMemberEntityCollectionsQueue(ByVal collectionsQueue As Queue(Of IEntityCollection2))
			' The base enqueues the hierarchy's collections; this type adds none, so dequeue order
			' in GetFromMemberEntityCollectionsQueue stays the base's.
			MyBase.AddToMemberEntityCollectionsQueue(collectionsQueue)

		End Sub

		''' <summary> Gets the member collections of this entity from the collectionsQueue. This method will get the member collections of the 
		''' inheritance hierarchy from the collectionsQueue.</summary>
		''' <param name="collectionsQueue">Queue to dequeue the member collections from</param>
		Protected Overrides Sub GetFromMemberEntityCollectionsQueue(ByVal collectionsQueue As Queue(Of IEntityCollection2))
			MyBase.GetFromMemberEntityCollectionsQueue(collectionsQueue)

		End Sub

		''' <summary> Determines whether this entity has the member collections or the member collections of its hierarchy set to fetched.</summary>
		Protected Overrides Function HasPopulatedMemberEntityCollections() As Boolean
			Return MyBase.HasPopulatedMemberEntityCollections()
		End Function

		''' <summary>Creates in the passed in queue of member collections not yet created.</summary>
		Protected Overrides Sub CreateMemberEntityCollectionsQueue(ByVal collectionsQueue As Queue(Of IEntityCollection2), ByVal requiredQueue As Queue(Of Boolean))
			MyBase.CreateMemberEntityCollectionsQueue(collectionsQueue, requiredQueue)
			Dim toAdd As IEntityCollection2 = Nothing

		End Sub

		''' <summary>Creates and returns a new ITypeDefaultValue object</summary>
		''' <returns>ITypeDefaultValue instance</returns>
		Protected Overrides Function CreateTypeDefaultValueProvider() As ITypeDefaultValue
			' Each call returns a new provider instance.
			Return New TypeDefaultValue()
		End Function

		''' <summary>Returns the relatedData to be serialized in the templates for this entity</summary>
		Public Overrides Function GetRelatedData() As Dictionary(Of String, Object)
			' The base dictionary is returned as it is, with no entries added for this type.
			Dim toReturn As Dictionary(Of String, Object) = MyBase.GetRelatedData()
			Return toReturn
		End Function

		''' <summary> Adds the internals to the context.</summary>
		Protected Overrides Sub AddInternalsToContext()
			MyBase.AddInternalsToContext()

		End Sub

		''' <summary>Initializes the class members</summary>
		Protected Overrides Sub InitClassMembers()
			MyBase.InitClassMembers()

		End Sub

		Private Shared Sub SetupCustomPropertyHashtables()
			' Both dictionaries start empty and are shared by all instances; callers get these
			' same objects, so a change made through the properties is seen everywhere.
			_customProperties = New Dictionary(Of String, String)()
			_fieldsCustomProperties = New Dictionary(Of String, Dictionary(Of String, String))()

		End Sub

		''' <summary>Initializes the class with empty data, as if it is a new Entity.</summary>
		''' <param name="validator">The validator object for this LettertemplateEntity</param>
		''' <param name="fields">The fields object to use.</param>
		Protected Overrides Sub InitClassEmpty(ByVal validator As IValidator, ByVal fields As IEntityFields2)
			MyBase.InitClassEmpty(validator, fields)
			' Placed after MyBase.InitClassEmpty so the type code is the last write to the new
			' fields object.
			If fields.State = EntityState.[New] Then
				' Only entities in the New state get "5" forced into field index 8, so every
				' freshly created letter template carries this subtype's type code, while fetched
				' entities keep their stored value. The index must track the field order from
				' CreateFields, and the value must track the hierarchy's type codes.
				Me.Fields(8).ForcedCurrentValueWrite("5")
			End If

		End Sub


#Region "Custom Class Property Code "
		''' <summary> The relations object holding all relations of this entity with other entity classes.</summary>
		Public Shared ReadOnly Property Relations() As LettertemplateRelations
			Get
				' Each read returns a new relations object, so two reads never give the same
				' instance.
				Return New LettertemplateRelations()
			End Get
		End Property


#End Region

#Region "Custom Class Methods Code "
		''' <summary> Returns the list of custom entity properties (as key - value pairs) which are defined on fields of this entity.</summary>
		Public Shared ReadOnly Property CustomProperties() As Dictionary(Of String, String)
			Get
				Return LettertemplateEntity._customProperties
			End Get
		End Property

		''' <summary> Returns complete list of custom entity properties (as key - value pairs) which are defined on fields of this entity 
		''' and/or on this Entity and which are needed at runtime by e.g. dynamic visualization like data binding. This means custom entity 
		''' property data as well as field custom property data is gathered by specific descendents and returned in one sweep. If called from 
		''' a descendent type, it will return all field properties for that descendent type and all other field properties from everywhere else,
		''' but will filter on entity level properties for this type and it's inheritance tree.</summary>
		<System.ComponentModel.Browsable(False)> _
		<System.Xml.Serialization.XmlIgnore()> _
		Public Overrides ReadOnly Property CustomPropertiesOfType() As Dictionary(Of String, String)
			Get
				Return LettertemplateEntity.CustomProperties
			End Get
		End Property

		''' <summary> Returns the list of custom dictionaries of field-specific custom properties (key-value pairs of field name, dictionary of key-value pairs 
		''' of field properties). </summary>
		Public Shared ReadOnly Property FieldsCustomProperties() As Dictionary(Of String, Dictionary(Of String, String))
			Get
				Return LettertemplateEntity._fieldsCustomProperties
			End Get
		End Property

		''' <summary> Returns complete list of custom field custom properties (keys per field name, a dictionary of key-value pairs) which are defined on fields 
		''' of this entity and/or on this Entity and which are needed at runtime by e.g. dynamic visualization like data binding. This means custom entity property data 
		''' as well as field custom property data is gathered by specific descendents and returned in one sweep. If called from a descendent type, 
		''' it will return all field properties for that descendent type and all other field properties from everywhere else, but will filter on entity 
		''' level properties for this type and it's inheritance tree.</summary>
		<System.ComponentModel.Browsable(False)> _
		<System.Xml.Serialization.XmlIgnore()> _
		Public Overrides ReadOnly Property FieldsCustomPropertiesOfType() As Dictionary(Of String, Dictionary(Of String, String))
			Get
				Return LettertemplateEntity.FieldsCustomProperties
			End Get
		End Property
#End Region

		<System.ComponentModel.Browsable(False), XmlIgnore()> _
		Protected Overrides ReadOnly Property LLBLGenProIsInHierarchyOfType() As SD.LLBLGen.Pro.ORMSupportClasses.InheritanceHierarchyType
			Get
				' All types in this hierarchy share one target, told apart by a type column, which
				' is why new instances need the type code written in InitClassEmpty.
				Return InheritanceHierarchyType.TargetPerEntityHierarchy
			End Get
		End Property
		<System.ComponentModel.Browsable(False), XmlIgnore()> _
		Protected Overrides ReadOnly Property LLBLGenProIsSubType() As Boolean
			Get
				' This entity always reports itself as a subtype, of TemplateEntity.
				Return True
			End Get
		End Property
		<XmlIgnore()> _
		<System.ComponentModel.Browsable(False)> _
		Public Overrides ReadOnly Property LLBLGenProEntityTypeValue() As Integer
			Get
				' CheckIfIsSubTypeOf turns such an integer back into an EntityType name, so enum
				' member names must match the names used by the inheritance info provider.
				Return CInt(EntityType.LettertemplateEntity)
			End Get
		End Property

		''' <summary>Member name definitions for entity type Lettertemplate</summary>
		Public NotInheritable Class MemberNames

			''' <summary>Member name Letterschedule</summary>
			Public Shared ReadOnly Letterschedule As String = "Letterschedule"
			''' <summary>Member name Mailcampaignletter</summary>
			Public Shared ReadOnly Mailcampaignletter As String = "Mailcampaignletter"
			''' <summary>Member name LettercampaignCollectionViaLetterschedule</summary>
			Public Shared ReadOnly LettercampaignCollectionViaLetterschedule As String = "LettercampaignCollectionViaLetterschedule"
			''' <summary>Member name MailcampaignCollectionViaMailcampaignletter</summary>
			Public Shared ReadOnly MailcampaignCollectionViaMailcampaignletter As String = "MailcampaignCollectionViaMailcampaignletter"
			''' <summary>Member name Document</summary>
			Public Shared ReadOnly Document As String = "Document"
			''' <summary>
			''' The private constructor keeps MemberNames from being instantiated; it only holds
			''' shared name strings.
			''' </summary>
			Private Sub New()
			End Sub

		End Class

	End Class
End Namespace
