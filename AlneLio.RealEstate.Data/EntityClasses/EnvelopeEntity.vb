Imports System.Runtime.Serialization
Imports System.ComponentModel
Imports System.Xml.Serialization
Imports SD.LLBLGen.Pro.ORMSupportClasses
Imports AlneLio.RealEstate.Data.HelperClasses

Namespace EntityClasses
	'''<summary>
	''' Entity class which represents the entity 'Envelope'. <br/><br/>
	''' 
	''' </summary>
	<Serializable()> _
	Public Class EnvelopeEntity 
		Inherits TemplateEntity
		#Region "Statics"
		''' <summary>
		''' Both dictionaries are shared by all instances and are created once by the shared
		''' constructor below.
		''' </summary>
		Private Shared _customProperties As Dictionary(Of String, String)
		Private Shared _fieldsCustomProperties As Dictionary(Of String, Dictionary(Of String, String))
				
		''' <summary> CTor</summary>
		Shared Sub New()
			' This runs once, before the first instance or shared member is used, so the custom
			' property dictionaries are never Nothing.
			SetupCustomPropertyHashtables()
		End Sub
		#End Region

		#Region "Class Constants"
		''' <summary>All names of fields mapped onto a relation. Usable for in-memory filtering</summary>
		Public NotInheritable Class MemberNames
			Private Sub New()
			End Sub
			''' <summary>
			''' These strings equal the member names themselves. In-memory filtering by name depends
			''' on the exact text, so a rename must change both.
			''' </summary>
			Public Shared ReadOnly Letterschedule As String = "Letterschedule"
			Public Shared ReadOnly Mailcampaignletter As String = "Mailcampaignletter"
			Public Shared ReadOnly LettercampaignCollectionViaLetterschedule As String = "LettercampaignCollectionViaLetterschedule"
			Public Shared ReadOnly MailcampaignCollectionViaMailcampaignletter As String = "MailcampaignCollectionViaMailcampaignletter"
			Public Shared ReadOnly Document As String = "Document"
		End Class
		#End Region
		
		#Region "Static CTor for setting up custom property hashtables."

		#End Region
		
		#Region "Custom Entity code"

		#End Region
				
		#Region "Constructors"
		#Region "Default Constructor"
		
		''' <summary>CTor</summary>
		Public Sub New()
			MyBase.New()
			' This runs after the base constructor, so it replaces any name set there. Every
			' constructor ends with this call, so each instance reports "EnvelopeEntity".
			SetName("EnvelopeEntity")
		End Sub


		#End Region
		#Region "Constructor for IEntityFields"
		''' <summary>CTor</summary>
		''' <param name="fields">Fields object to set as the fields for this entity.</param>
		Public Sub New(fields As IEntityFields2)
			MyBase.New(fields)
			' The fields come from the caller and go straight to the base constructor. SetName
			' still runs afterwards, so the name is always "EnvelopeEntity".
			SetName("EnvelopeEntity")
		End Sub


		#End Region
		
		#Region "Constructor which takes an Validator"
		''' <summary>CTor. Used by derived classes</summary>
		''' <param name="validator"></param>
		Public Sub New(validator As IValidator)
			MyBase.New(validator)
			SetName("EnvelopeEntity")
		End Sub
		#End Region

		#Region "Constructor which takes values for all fields"

		''' <summary>CTor</summary>
		''' <param name="templateid">PK value for Envelope which data should be fetched into this Envelope object</param>
		Public Sub New(templateid As String)
			' The id is passed straight to the base; no id is generated here.
			MyBase.New(templateid)
			SetName("EnvelopeEntity")
		End Sub


		''' <summary>CTor</summary>
		''' <param name="templateid">PK value for Envelope which data should be fetched into this Envelope object</param>
		''' <param name="validator">The custom validator object for this EnvelopeEntity</param>
		Public Sub New(templateid As String, validator As IValidator)
			MyBase.New(templateid,validator)
			SetName("EnvelopeEntity")
		End Sub

		#End Region
		
		#Region "Deserialization constructor"
		''' <summary>For deserialization purposes</summary>
		<EditorBrowsable(EditorBrowsableState.Never)> _
		 Protected Sub New(info As SerializationInfo, context As StreamingContext)
			MyBase.New(info, context)
			' With Fast optimization the constructor returns as soon as the base has read the
			' data. Any other setting fixes up the fields through the shared field info provider.
			If SerializationHelper.Optimization = SD.LLBLGen.Pro.ORMSupportClasses.SerializationOptimization.Fast Then Return
			FixupDeserialization(FieldInfoProviderSingleton.GetInstance())
		End Sub
		#End Region
		
		#End Region
		
		#Region "IsDirty handling code for FK field values"

		''' <summary>
		''' Performs the desync setup for a changed foreign key field.
		''' </summary>
		''' <param name="fieldIndex">Index of the field which is causing this sync. References a field in the Fields collection.</param>
		Protected Overrides Sub PerformDesyncSetupFKFieldChange(fieldIndex As Integer)
			Dim field As EnvelopeFieldIndex = CType(fieldIndex,EnvelopeFieldIndex)
			' All foreign key handling is left to the base.
			MyBase.PerformDesyncSetupFKFieldChange(fieldIndex)	
		End Sub
		#End Region
			

		#Region "Related Entity attribute code"

		''' <summary>
		''' Sets the related entity property to the entity specified. For Many-to-One relations, it also will modify the foreign key field in this entity, otherwise the reverse foreign key field in the related entity. 
		''' </summary>
		''' <param name="propertyName">Name of the  property or navigator to set the related entity to</param>
		''' <param name="entity">Entity to set as an related entity</param>
		<EditorBrowsable(EditorBrowsableState.Never)> _
		Public Overrides Sub SetRelatedEntityProperty(propertyName As String, entity As IEntity2)
			Select Case propertyName

				Case Else
					' There is no Case for any name, so every property name, known or not, is
					' passed to the base. This class adds no navigators of its own.
					MyBase.SetRelatedEntityProperty(propertyName, entity)
			End Select
		End Sub
		''' <summary>
		''' Checks if a related entity property has to be set for the set property name. For Many-to-One relationships this returns false.
		''' </summary>
		''' <param name="propertyName">Name of the property or navigator</param>
		''' <returns>true if it has to be set, false otherwise</returns>
		<EditorBrowsable(EditorBrowsableState.Never)> _
		Protected Overrides Function CheckOneWayRelations(propertyName As String) As Boolean
			Dim numberOfOneWayRelations As Integer = 0
			Select Case propertyName
				Case Nothing
					' numberOfOneWayRelations stays 0, so 0 > 0 is False and the result is exactly
					' what the base returns for Nothing. Or does not short-circuit, so the base is
					' always asked.
					Return ((numberOfOneWayRelations > 0) Or MyBase.CheckOneWayRelations(Nothing))
				Case else
					Return MyBase.CheckOneWayRelations(propertyName)
			End Select
		End Function

		''' <summary>
		''' Sets the related entity property to NULL, specified by the propertyname. For Many-to-One relations, it will set the foreign key field to NULL, otherwise the reverse foreign key field in the related entity will be set to NULL.
		''' </summary>
		''' <param name="relatedEntity">Entity to unset as a related entity</param>
		''' <param name="fieldName">Name of the related entity field to unset the relation for, can be String.Empty</param>
		<EditorBrowsable(EditorBrowsableState.Never)> _
		 Public Overrides Sub SetRelatedEntity(relatedEntity As IEntity2, fieldName As String)
			Select Case fieldName

				Case Else
					' Every field name falls through to the base, the same as in
					' SetRelatedEntityProperty.
					MyBase.SetRelatedEntity(relatedEntity, fieldName)
			End Select
		End Sub

		''' <summary>
		''' Unsets the related entity property/Navigator to NULL, specified by the propertyName. For Many-to-One relations, it will set the foreign key field to NULL, otherwise the reverse foreign key field in the related entity will be set to NULL.
		''' </summary>
		''' <param name="relatedEntity">Entity to set as a related entity</param>
		''' <param name="fieldName">Name of the related entity field to unset the relation for, can be String.Empty</param>
		''' <param name="signalRelatedEntityManyToOne">If set to true, it will call the related entity's Many-to-One unset logic for this entity.</param>
		<EditorBrowsable(EditorBrowsableState.Never)> _
		Public Overrides Sub UnsetRelatedEntity(relatedEntity As IEntity2, fieldName As String, signalRelatedEntityManyToOne As Boolean)
			Select Case fieldName

				Case Else
					' Every field name falls through to the base, and signalRelatedEntityManyToOne
					' is passed on unchanged.
					MyBase.UnsetRelatedEntity(relatedEntity, fieldName, signalRelatedEntityManyToOne)
			End Select
		End Sub

		''' <summary>
		''' Gets a List of all entity references stored as field name - related entity pairs. For every entry, the entity returned is related to this entity and can be considered
		''' a parent of this entity (it is the principal in the relation with this entity as the foreign key side). Mainly used for recursive operations on entities.
		''' </summary>
		''' <returns>List with entity references.</returns>
		Public Overrides Function GetDependingRelatedEntities() As List(Of IEntity2)
			Dim toReturn As new List(Of IEntity2)()

			' The base entries are copied into a new list, so the caller can add or remove items
			' without touching the list the base returned.
			toReturn.AddRange(MyBase.GetDependingRelatedEntities())
			Return toReturn
		End Function
		''' <summary>
		''' Gets a List of all entity collections stored as field name - related entitycollection pairs. For every entry, the collection returned contains entities which are
		''' related to this entity which are depending on this entity. Mainly used for recursive operations on entities.
		''' </summary>
		''' <returns>List with related entity collections</returns>
		Public Overrides Function GetDependentRelatedEntities() As List(Of IEntity2)
			Dim toReturn As new List(Of IEntity2)()

			' The base entries are copied into a fresh list; this class contributes none.
			toReturn.AddRange(MyBase.GetDependentRelatedEntities())
			Return toReturn
		End Function
		''' <summary>
		''' Gets a List of all member entity collections stored in member variables.
		''' </summary>
		''' <returns>List with member entity collections</returns>
		Public Overrides Function GetMemberEntityCollections() As List(Of IEntityCollection2)
			Dim toReturn As new List(Of IEntityCollection2)()

			' The base collections are copied into a fresh list; this class holds no member
			' collections.
			toReturn.AddRange(MyBase.GetMemberEntityCollections())
			Return toReturn
		End Function
		#End Region

		#Region "Inheritance Info Provider"
		''' <summary>
		''' Implements the GetInheritanceInfo method. This method will return the inheritance info object stored inside an internal collection inside the provider
		''' singleton. If the type hierarchy is not yet present inside the singleton, it will be added there before returning the info object. 
		''' </summary>
		''' <returns>2-way hashtable which contains the hierarchy represented by names and integers, readonly.</returns>
		<EditorBrowsable(EditorBrowsableState.Never)> _
		Public Overrides Function GetInheritanceInfo() As IInheritanceInfo
			' The name must match the literal used by SetName and the type filters below.
			Return InheritanceInfoProviderSingleton.GetInstance().GetInheritanceInfo("EnvelopeEntity", false)
		End Function

		''' <summary>
		''' Retrieves the entity type filter for this entity, in the inheritance hierarchy this entity is in (or, after refactoring, will be in). 
		''' If no hierarchy is present for this entity, it returns Nothing. </summary>
		''' <returns>an IPredicateExpression if this entity has a inheritance filter set, Nothing otherwise</returns>
		Public Shared Function GetEntityTypeFilter() As IPredicateExpression
			Return InheritanceInfoProviderSingleton.GetInstance().GetEntityTypeFilter("EnvelopeEntity", false)
		End Function

		''' <summary>
		''' Retrieves the entity type filter for this entity, in the inheritance hierarchy this entity is in (or, after refactoring, will be in). 
		''' If no hierarchy is present for this entity, it returns Nothing. </summary>
		''' <param name="negate">When set to true, the predicate returned will be negated (NOT in FALSE)</param>
		''' <returns>an IPredicateExpression if this entity has a inheritance filter set, Nothing otherwise</returns>
		Public Shared Function GetEntityTypeFilter(negate As Boolean) As IPredicateExpression
			' With negate True the returned predicate is the negated filter; with False it is the
			' same as the parameterless overload.
			Return InheritanceInfoProviderSingleton.GetInstance().GetEntityTypeFilter("EnvelopeEntity", negate)
		End Function
		#End Region
	
		#Region "Serialization Code"
		''' <summary>Populates the SerializationInfo with the data of this object.</summary>
		''' <param name="info">The SerializationInfo object.</param>
		''' <param name="context">The StreamingContext object.</param>
		Public Overrides Sub GetObjectData(info As SerializationInfo, context As StreamingContext)
			If SerializationHelper.Optimization <> SD.LLBLGen.Pro.ORMSupportClasses.SerializationOptimization.Fast Then
				Dim memberEntity As IEntity2
				Dim memberEntityCollection As IEntityCollection2 = Nothing
				memberEntity = Nothing
			End If
			' The base serializes the data whatever the optimization mode is. This class writes no
			' members of its own.
			MyBase.GetObjectData(info, context)
		End Sub
		#End Region

		#Region "Field and type helpers"
		''' <summary>Returns true if the original value for the field with the fieldIndex passed in, read from the persistent storage was NULL, false otherwise.</summary>
		''' <param name="fieldIndex">Index of the field to test if that field was NULL in the persistent storage</param>
		''' <returns>true if the field with the passed in index was NULL in the persistent storage, false otherwise</returns>
		Public Function TestOriginalFieldValueForNull(fieldIndex As EnvelopeFieldIndex) As Boolean
			' This reads the field's IsNull flag for the value as read from storage, not the
			' current value. Use TestCurrentFieldValueForNull for the current value.
			Return MyBase.Fields(CInt(fieldIndex)).IsNull
		End Function
		
		''' <summary>Returns true if the current value for the field with the fieldIndex passed in represents null/not defined, false otherwise.</summary>
		''' <param name="fieldIndex">Index of the field to test if its currentvalue is null/undefined</param>
		''' <returns>true if the field's value isn't defined yet, false otherwise</returns>
		Public Function TestCurrentFieldValueForNull(fieldIndex As EnvelopeFieldIndex) As Boolean
			Return MyBase.CheckIfCurrentFieldValueIsNull(CInt(fieldIndex))
		End Function

		''' <summary>Determines whether this entity is a subType of the entity represented by the passed in enum value.</summary>
		''' <param name="typeOfEntity">Type of entity.</param>
		''' <returns>true if the passed in type is a supertype of this entity, otherwise false</returns>
		<EditorBrowsable(EditorBrowsableState.Never)> _
		Public Overrides Function CheckIfIsSubTypeOf(typeOfEntity As Integer) As Boolean
			' The integer is turned into its EntityType member name, and the comparison is by
			' name. A value with no EntityType member becomes its own digits, so 999 gives "999",
			' which is no member name.
			Return InheritanceInfoProviderSingleton.GetInstance().CheckIfIsSubTypeOf("EnvelopeEntity", CType(typeOfEntity, EntityType).ToString())
		End Function

		''' <summary>Gets all relations of this entity.</summary>
		''' <returns>List with all relations of this entity</returns>
		Public Overrides Function GetAllRelations() As List(Of IEntityRelation)
			Return New AlneLio.RealEstate.Data.RelationClasses.EnvelopeRelations().GetAllRelations()
		End Function

		''' <summary>Creates the fields object for this entity.</summary>
		Protected Overrides Function CreateFields() As IEntityFields2
			' The fields are built from the Envelope entry, so their indexes line up with
			' EnvelopeFieldIndex, which the helpers cast to Integer.
			Return AlneLio.RealEstate.Data.FactoryClasses.EntityFieldsFactory.CreateEntityFieldsObject(EntityType.EnvelopeEntity)
		End Function

		''' <summary>Creates a new instance of the factory related to this entity</summary>
		Protected Overrides Function CreateEntityFactory() As IEntityFactory2
			' The factory is looked up by its type in EntityFactoryCache2.
			Return EntityFactoryCache2.GetEntityFactory(GetType(AlneLio.RealEstate.Data.FactoryClasses.EnvelopeEntityFactory))
		End Function

		''' <summary>Adds the member collections to the collections queue (base first)</summary>
		''' <param name="collectionsQueue">The collections queue.</param>
		Protected Overrides Sub AddToMemberEntityCollectionsQueue(collectionsQueue As Queue(Of IEntityCollection2))
			' Add and GetFrom must walk the queue in the same base-first order, since a queue
			' hands items back first in, first out. This class enqueues no collections of its own.
			MyBase.AddToMemberEntityCollectionsQueue(collectionsQueue)
		End Sub

		''' <summary>Gets the member collections queue from the queue (base first)</summary>
		''' <param name="collectionsQueue">The collections queue.</param>
		Protected Overrides Sub GetFromMemberEntityCollectionsQueue(collectionsQueue As Queue(Of IEntityCollection2))
			' This must dequeue in the same order that AddToMemberEntityCollectionsQueue enqueued.
			' Nothing is taken here beyond the base's entries.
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
		Protected Overrides Sub CreateMemberEntityCollectionsQueue(collectionsQueue As Queue(Of IEntityCollection2), requiredQueue As Queue(Of Boolean))
			MyBase.CreateMemberEntityCollectionsQueue(collectionsQueue, requiredQueue)
			Dim toAdd As IEntityCollection2 = Nothing
		End Sub

		''' <summary>Creates the ITypeDefaultValue instance used to provide default values for value types which aren't of type nullable(of T)</summary>
		Protected Overrides Function CreateTypeDefaultValueProvider() As ITypeDefaultValue
			' This supplies defaults for value-type fields that are not Nullable(Of T).
			Return New TypeDefaultValue()
		End Function

		''' <summary>Gets all related data objects, stored by name.</summary>
		''' <returns>Dictionary with per name the related referenced data element</returns>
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
		#End Region

		#Region "Custom Property Hashtable Setup"
		''' <summary>Sets up the custom property hashtables. Called from the static constructor.</summary>
		Private Shared Sub SetupCustomPropertyHashtables()
			_customProperties = new Dictionary(Of String, String)()
			_fieldsCustomProperties = new Dictionary(Of String, Dictionary(Of String, String))()
		End Sub
		#End Region

		#Region "Initialization"
		''' <summary>Initializes the class with empty data, as if it is a new Entity.</summary>
		''' <param name="validator">The validator object for this EnvelopeEntity</param>
		''' <param name="fields">Fields of this entity</param>
		Protected Overrides Sub InitClassEmpty(validator As IValidator, fields As IEntityFields2)
			MyBase.InitClassEmpty(validator, fields)
			If fields.State = EntityState.[New] Then
				' Field 8 of the inherited template fields is written directly with the fixed
				' marker "6", but only for new entities; fetched entities keep their stored value.
				' This runs after the base initialization, so it is the last write during setup.
				MyBase.Fields(8).ForcedCurrentValueWrite("6")
			End If
		End Sub
		#End Region

		#Region "Class Property Declarations"
		''' <summary>
		''' The relations object holding all relations of this entity with other entity classes.
		''' </summary>
		Public Shared ReadOnly Property Relations() As AlneLio.RealEstate.Data.RelationClasses.EnvelopeRelations
			Get
				' A new relations object is built on every access, so keep a local copy when
				' reading it in a loop.
				Return New AlneLio.RealEstate.Data.RelationClasses.EnvelopeRelations()
			End Get
		End Property

		''' <summary>Returns the hashtable with custom properties for this entity. The returned Hashtable is the static one, across all instances of this class</summary>
		Public Shared ReadOnly Property CustomProperties() As Dictionary(Of String, String)
			Get
				' One dictionary is shared by all instances, so a change made through any
				' reference is seen by every EnvelopeEntity.
				Return _customProperties
			End Get
		End Property

		''' <summary>Returns the hashtable with custom properties for this entity type.</summary>
		<XmlIgnore()> _
		<Browsable(False)> _
		Public Overrides ReadOnly Property CustomPropertiesOfType() As Dictionary(Of String, String)
			Get
				Return CustomProperties
			End Get
		End Property

		''' <summary>Returns the hashtable with the field custom properties for this entity. The returned Hashtable is the static one, across all instances of this class</summary>
		Public Shared ReadOnly Property FieldsCustomProperties() As Dictionary(Of String, Dictionary(Of String, String))
			Get
				' This is shared across all instances and is empty for this entity, since no
				' per-field entries are added.
				Return _fieldsCustomProperties
			End Get
		End Property

		''' <summary>Returns the hashtable with the field custom properties for this entity type.</summary>
		<XmlIgnore()> _
		<Browsable(False)> _
		Public Overrides ReadOnly Property FieldsCustomPropertiesOfType() As Dictionary(Of String, Dictionary(Of String, String))
			Get
				Return FieldsCustomProperties
			End Get
		End Property

		''' <summary>Gets the type of the hierarchy this entity is in.</summary>
		<Browsable(False)> _
		<XmlIgnore()> _
		Protected Overrides ReadOnly Property LLBLGenProIsInHierarchyOfType() As InheritanceHierarchyType
			Get
				' Each entity in this hierarchy is mapped to its own target.
				Return InheritanceHierarchyType.TargetPerEntityHierarchy
			End Get
		End Property

		''' <summary>Gets whether this entity is a subtype</summary>
		<XmlIgnore()> _
		<Browsable(False)> _
		Protected Overrides ReadOnly Property LLBLGenProIsSubType() As Boolean
			Get
				' True because this class derives from TemplateEntity within the hierarchy.
				Return True
			End Get
		End Property

		''' <summary>Returns the EntityType enum value for this entity.</summary>
		<Browsable(False)> _
		<XmlIgnore()> _
		Public Overrides ReadOnly Property LLBLGenProEntityTypeValue() As Integer
			Get
				' This must equal the EntityType member for this entity, because
				' CheckIfIsSubTypeOf casts such integers back to EntityType. It must also differ
				' from every other entity's value, such as 28 on EstimateEntity.
				Return 27
			End Get
		End Property
		#End Region


		#Region "Included Code"

		#End Region



		#Region "Class Code"

		#End Region

End Class
End Namespace
