Imports SD.LLBLGen.Pro.ORMSupportClasses
Imports System.ComponentModel
Imports System.Xml.Serialization
Imports AlneLio.RealEstate.Data.HelperClasses
Imports AlneLio.RealEstate.Data.FactoryClasses
Imports AlneLio.RealEstate.Data.RelationClasses

Namespace EntityClasses
	''' <summary>Entity class which represents the entity 'Customer'.<br/><br/></summary>
	<Serializable(), _
	 System.ComponentModel.DesignerCategory("Code"), _
	 CLSCompliant(True)> _
	Partial Public Class CustomerEntity : Inherits ContactEntity

#Region " Class Member Declarations "

		''' <summary>
		''' These dictionaries are shared by every CustomerEntity and filled once by the shared
		''' constructor.
		''' </summary>
		Private Shared _customProperties As Dictionary(Of String, String)
		Private Shared _fieldsCustomProperties As Dictionary(Of String, Dictionary(Of String, String))

#End Region
	
		''' <summary>Static CTor for setting up custom property hashtables. Is executed before the first instance of this entity class is constructed.</summary>
		Shared Sub New()
			' An exception thrown here leaves CustomerEntity unusable for the life of the process.
			SetupCustomPropertyHashtables()
		End Sub
	
		''' <summary>CTor</summary>
		Public Sub New()
			MyBase.New()
			' Every constructor runs InitClassMembers after the base constructor and before
			' SetName, so dependency injection is done before the entity gets its name.
			Me.InitClassMembers()
			Me.SetName("CustomerEntity")
		End Sub

	''' <summary>CTor</summary>
	''' <param name="fields">Fields object to set as the fields for this entity.</param>
	''' <remarks>Only used internally for obtaining an instance of an entity using a FieldCompareSetPredicate.</remarks>
	Public Sub New(ByVal fields As IEntityFields2)
		MyBase.New(fields)
		Me.InitClassMembers()
		Me.SetName("CustomerEntity")
	End Sub

	''' <summary>CTor</summary>
	''' <param name="validator">The custom validator object for this CustomerEntity</param>
	Public Sub New(ByVal validator As IValidator)
		MyBase.New(validator)
		Me.InitClassMembers()
		Me.SetName("CustomerEntity")
	End Sub
	
	''' <summary>CTor</summary>
	''' <param name="customerid">PK value for Customer which data should be fetched into this Customer object</param>
	Public Sub New(ByVal customerid As System.String)
		MyBase.New(customerid)
		Me.InitClassMembers()
		Me.SetName("CustomerEntity")
	End Sub

	''' <summary>CTor</summary>
	''' <param name="customerid">PK value for Customer which data should be fetched into this Customer object</param>
	''' <param name="validator">The custom validator object for this CustomerEntity</param>
	Public Sub New(ByVal customerid As System.String, ByVal validator As IValidator)
		MyBase.New(customerid, validator)
		Me.InitClassMembers()
		Me.SetName("CustomerEntity")
	End Sub
	
	''' <summary>Protected CTor, for binary deserialization</summary>
	<ComponentModel.EditorBrowsable(ComponentModel.EditorBrowsableState.Never)> _
	Protected Sub New(ByVal info As Runtime.Serialization.SerializationInfo, ByVal context As Runtime.Serialization.StreamingContext)
		MyBase.New(info, context)
		If SerializationHelper.Optimization <> SerializationOptimization.Fast Then
			' The fix-up runs only outside Fast mode. It takes both the field info and the
			' persistence info providers. Customer has no collections of its own, so nothing needs
			' restoring before it.
			Me.FixupDeserialization(FieldInfoProviderSingleton.GetInstance(), PersistenceInfoProviderSingleton.GetInstance())
		End If
	End Sub


	''' <summary>Performs the desync setup when a FK field value is set to prevent dirty data.</summary>
	''' <param name="fieldIndex">Index of the FK field which oldvalue should be set to current value of the field.</param>
	Protected Overrides Sub PerformDesyncSetupFKFieldChange(ByVal fieldIndex As Integer)
		' The flag is saved, forced to True around the base call and restored in Finally. An
		' exception or a nested call therefore leaves the caller's value as it was.
		Dim wasUpdateTransactionInProgress As Boolean = Me.UpdateTransactionInProgress
		Try
			Me.UpdateTransactionInProgress = True
			Dim fieldIndexEnumValue As CustomerFieldIndex = CType(fieldIndex, CustomerFieldIndex)
			MyBase.PerformDesyncSetupFKFieldChange(fieldIndex)
		Finally
			Me.UpdateTransactionInProgress = wasUpdateTransactionInProgress
		End Try
	End Sub

	
#Region "Related Entity SetRelatedEntityProperty calls"
	''' <summary>Sets a related entity property to the specified value. DON'T USE this method directly, instead use the concrete property of the object, or use AddTo.</summary>
	''' <param name="propertyName">Name of the property to set related entity property to</param>
	''' <param name="entity">Entity to set to the propertyName</param>
	''' <remarks>Don't use this method directly, instead use the concrete property of the object, or use AddTo</remarks>
	<ComponentModel.EditorBrowsable(ComponentModel.EditorBrowsableState.Never)> _
	Public Overrides Sub SetRelatedEntityProperty(ByVal propertyName As String, ByVal entity As IEntity2)
		' This uses the same save, force and restore of UpdateTransactionInProgress as
		' PerformDesyncSetupFKFieldChange, so the base call always runs with the flag set.
		Dim wasUpdateTransactionInProgress As Boolean = Me.UpdateTransactionInProgress
		Try
			Me.UpdateTransactionInProgress = True
			' Customer has no related members of its own, so every property name goes to the base.
			Select Case propertyName
				Case Else
					MyBase.SetRelatedEntityProperty(propertyName, entity)
			End Select
		Finally
			Me.UpdateTransactionInProgress = wasUpdateTransactionInProgress
		End Try
	End Sub

	''' <summary>Checks one way relations and sets them accordingly, within this entity (it sets the related property in the related entity). For example, with order -> orderdetails relations, it sets Order on the entity passed.</summary>
	<ComponentModel.EditorBrowsable(ComponentModel.EditorBrowsableState.Never)> _
	Protected Overrides Function CheckOneWayRelations(ByVal propertyName As String) As Boolean
		Dim relationsSet As Integer = 0
		Select Case propertyName
			Case Nothing
				Return (relationsSet > 0) Or MyBase.CheckOneWayRelations(Nothing)

			Case Else
				Return MyBase.CheckOneWayRelations(propertyName)
		End Select
	End Function

	''' <summary> Sets the related entity property to the entity specified. DON'T USE THIS METHOD directly!</summary>
	''' <param name="relatedEntity">Entity to set as a related entity</param>
	''' <param name="fieldName">Name of the property to set the related entity to.</param>
	''' <remarks>Used by prefetch path logic</remarks>
	<ComponentModel.EditorBrowsable(ComponentModel.EditorBrowsableState.Never)> _
	Public Overrides Sub SetRelatedEntity(ByVal relatedEntity As IEntity2, ByVal fieldName As String)
		' Customer has no relations of its own, so prefetch results are all handled by the base.
		Select Case fieldName
			Case Else
				MyBase.SetRelatedEntity(relatedEntity, fieldName)
		End Select
	End Sub

	''' <summary>Unsets the related entity.</summary>
	''' <param name="relatedEntity">Entity to unset.</param>
	''' <param name="fieldName">Name of the property to unset the related entity from.</param>
	''' <remarks>Used by prefetch path logic</remarks>
	<ComponentModel.EditorBrowsable(ComponentModel.EditorBrowsableState.Never)> _
	Public Overrides Sub UnsetRelatedEntity(ByVal relatedEntity As IEntity2, ByVal fieldName As String, ByVal signalRelatedEntityManyToOne As Boolean)
		Select Case fieldName
			Case Else
				MyBase.UnsetRelatedEntity(relatedEntity, fieldName, signalRelatedEntityManyToOne)
		End Select
	End Sub

	''' <summary>Gets all related data objects, which have to be saved first, before this entity can be saved (p.e.g. entities referenced by FKs in this entity).</summary>
	Public Overrides Function GetDependingRelatedEntities() As List(Of IEntity2)
		' Customer has no foreign keys of its own to save first, so the base list is passed on
		' unchanged.
		Dim toReturn As New List(Of IEntity2)()
		toReturn.AddRange(MyBase.GetDependingRelatedEntities())
		Return toReturn
	End Function

	''' <summary>Gets all related data objects, which have to be saved after this entity has been saved (e.g. entities which have an FK referencing to this entity)</summary>
	Public Overrides Function GetDependentRelatedEntities() As List(Of IEntity2)
		Dim toReturn As New List(Of IEntity2)()
		toReturn.AddRange(MyBase.GetDependentRelatedEntities())
		Return toReturn
	End Function

	''' <summary>Gets a list of all entity collections stored as member variables in this entity (any type of relation).</summary>
	Public Overrides Function GetMemberEntityCollections() As List(Of IEntityCollection2)
		Dim toReturn As New List(Of IEntityCollection2)()
		toReturn.AddRange(MyBase.GetMemberEntityCollections())
		Return toReturn
	End Function

#End Region

	''' <summary>Gets a InheritanceInfoProvider object which is set up with the hierarchy for this entity.</summary>
	''' <returns>Hierarchy for this entity</returns>
	<ComponentModel.EditorBrowsable(ComponentModel.EditorBrowsableState.Never)> _
	Public Overrides Function GetInheritanceInfo() As IInheritanceInfo
		' This uses the one-argument overload, unlike LenderEntity, which also passes False.
		Return InheritanceInfoProviderSingleton.GetInstance().GetInheritanceInfo("CustomerEntity")
	End Function
	''' <summary>Creates a new PredicateExpression which filters on this particular subtype. Be aware that if the TargetPerEntityHierarchy Inheritance hierarchy strategy is used together with entities which have subtypes that spawn more than one database table, the filter will filter on the root entity's table. Use the other GetEntityTypeFilter() overloads instead and specify the subtype's relation as the 'relationHierarchy' parameter.</summary>
	''' <returns>ready to use IPredicateExpression to use as a filter for the subtype represented by this Entity Class</returns>
	Public Shared Function GetEntityTypeFilter() As IPredicateExpression
		Return InheritanceInfoProviderSingleton.GetInstance().GetEntityTypeFilter("CustomerEntity")
	End Function

	''' <summary>Creates a new PredicateExpression which filters on this particular subtype. Be aware that if the TargetPerEntityHierarchy Inheritance hierarchy strategy is used together with entities which have subtypes that spawn more than one database table, the filter will filter on the root entity's table. Use the other GetEntityTypeFilter() overloads instead and specify the subtype's relation as the 'relationHierarchy' parameter.</summary>
	''' <param name="negate">Flag to produce a negated filter (i.e. !(filter))</param>
	''' <returns>ready to use IPredicateExpression to use as a filter for the subtype represented by this Entity Class</returns>
	Public Shared Function GetEntityTypeFilter(ByVal negate As Boolean) As IPredicateExpression
		Return InheritanceInfoProviderSingleton.GetInstance().GetEntityTypeFilter("CustomerEntity", negate)
	End Function

	''' <summary>Performs the serialization of the object to the serialization stream specified</summary>
	<ComponentModel.EditorBrowsable(ComponentModel.EditorBrowsableState.Never)> _
	Public Overrides Sub GetObjectData(ByVal info As Runtime.Serialization.SerializationInfo, ByVal context As Runtime.Serialization.StreamingContext)
		' With no member collections of its own, the whole serialized payload comes from the base.
		MyBase.GetObjectData(info, context)
	End Sub

	''' <summary>Used by the deserialization constructor to add read values to the collection of member variables pointing to related entities or related collections.</summary>
	''' <param name="collectionsQueue">Queue with member related entity collections</param>
	Protected Overrides Sub AddToMemberEntityCollectionsQueue(ByVal collectionsQueue As Queue(Of IEntityCollection2))
		' Nothing is added here, so the base queue order is the whole order.
		' GetFromMemberEntityCollectionsQueue and CreateMemberEntityCollectionsQueue stay in step
		' by also adding nothing.
		MyBase.AddToMemberEntityCollectionsQueue(collectionsQueue)
	End Sub

	''' <summary>Used by the deserialization constructor to get from the collection of member variables pointing to related entities or related collections</summary>
	''' <param name="collectionsQueue">Queue with member related entity collections</param>
	Protected Overrides Sub GetFromMemberEntityCollectionsQueue(ByVal collectionsQueue As Queue(Of IEntityCollection2))
		MyBase.GetFromMemberEntityCollectionsQueue(collectionsQueue)
	End Sub

	''' <summary>Determines whether this entity has related entities which have to be serialized as well</summary>
	Protected Overrides Function HasPopulatedMemberEntityCollections() As Boolean
		' Only the base collections can make this True.
		return MyBase.HasPopulatedMemberEntityCollections()
	End Function

	''' <summary>Creates a queue for use by the deserialization constructor. The queue contains the member variables which should be filled with related entity collections.</summary>
	''' <param name="collectionsQueue">The queue to add the collections to.</param>
	''' <param name="requiredQueue">Queue with boolean values, indicating for each collection that will be added to the collectionsQueue whether it's required to have a sync when deserialized.</param>
	Protected Overrides Sub CreateMemberEntityCollectionsQueue(ByVal collectionsQueue As Queue(Of IEntityCollection2), ByVal requiredQueue As Queue(Of Boolean))
		MyBase.CreateMemberEntityCollectionsQueue(collectionsQueue, requiredQueue)
	End Sub

	''' <summary>Creates new TypeDefaultValue instance.</summary>
	Protected Overrides Function CreateTypeDefaultValueProvider() As ITypeDefaultValue
		Return New TypeDefaultValue()
	End Function

	''' <summary>Gets a collection of related entities referenced by this entity which have to be persisted after this entity is persisted, buy have to be persisted before this entity.</summary>
	''' <returns>IDictionary with in the value field the entities to persist after this entity and in the key field the entity which are to be persisted before this entity</returns>
	Public Overrides Function GetRelatedData() As Dictionary(Of String, Object)
		' The dictionary is returned as the base built it. Customer adds no keys.
		Dim toReturn As Dictionary(Of String, Object) = MyBase.GetRelatedData()
		Return toReturn
	End Function

	''' <summary>Adds the current (filtered) internal objects to the active ITransaction.</summary>
    Protected Overrides Sub AddInternalsToContext()
        ' Customer has no collections of its own to attach to the context.
        MyBase.AddInternalsToContext()
    End Sub

	''' <summary>Initializes the class members</summary>
	Private Sub InitClassMembers()
		' Injection runs before the base members are initialised, so injected values are in place
		' before that step.
		Me.PerformDependencyInjection()

		MyBase.InitClassMembers()
	End Sub

	''' <summary>
	''' Only Customerid is registered, and _customProperties stays empty. A repeated Add here would
	''' throw inside the shared constructor.
	''' </summary>
	Private Shared Sub SetupCustomPropertyHashtables()
		_customProperties = New Dictionary(Of String, string)()
		_fieldsCustomProperties = New Dictionary(Of String, Dictionary(Of String, String))()
		Dim fieldHashtable As Dictionary(Of String, String) = Nothing
		fieldHashtable = New Dictionary(Of String, string)()
		_fieldsCustomProperties.Add("Customerid", fieldHashtable)

	End Sub

	''' <summary>Initializes the class with empty data, as if it is a new Entity.</summary>
	''' <param name="fields">Fields object to set as the fields for this entity.</param>
	''' <param name="validator">The validator object for this CustomerEntity</param>
	Protected Overrides Sub InitClassEmpty(ByVal validator As IValidator, ByVal fields As IEntityFields2)
		MyBase.InitClassEmpty(validator, fields)
	End Sub
	
#Region "Class Property Declarations"
	''' <summary>Returns a new IRelationPredicateBucket object which contains the predicate expression and relation collection so this related entity can be fetched using a relation. If the relation has a filter defined in the Relation Editor, the filter will be included as well. Make sure the DataAccessAdapter instance you're going to use has the same connection and adapter (or context, if in use) property values as the DataAccessAdapter in which the filters were defined, otherwise the filter will not work and possibly generate errors.</summary>
	Public Shared ReadOnly Property Relations() As RelationClasses.CustomerRelations
		Get
			' Each access returns a new CustomerRelations, so aliases set on relations taken from
			' it stay local to the caller.
			Return New RelationClasses.CustomerRelations()
		End Get
	End Property
	''' <summary>Returns the custom properties hashtable as set in the generator for this typed subclass. key is propertyname</summary>
	Public Shared ReadOnly Property CustomProperties() As Dictionary(Of String, String)
		Get
			Return _customProperties
		End Get
	End Property

	''' <summary>Returns the custom properties hashtable as set in the generator for this typed subclass. key is propertyname</summary>
	<Browsable(False), XmlIgnore()> _
	Public Overrides ReadOnly Property CustomPropertiesOfType() As Dictionary(Of String, String)
		Get
			Return CustomerEntity.CustomProperties
		End Get
	End Property

	''' <summary>Returns the custom properties hashtable of custom properties hashtables, as set in the generator for this typed subclass. Key is field name</summary>
	Public Shared ReadOnly Property FieldsCustomProperties() As Dictionary(Of String, Dictionary(Of String, String))
		Get
			Return _fieldsCustomProperties
		End Get
	End Property

	''' <summary>Returns the custom properties hashtable of custom properties hashtables, as set in the generator for this typed subclass. Key is field name</summary>
	<Browsable(False), XmlIgnore()> _
	Public Overrides ReadOnly Property FieldsCustomPropertiesOfType() As Dictionary(Of String, Dictionary(Of String, String))
		Get
			Return CustomerEntity.FieldsCustomProperties
		End Get
	End Property

	''' <summary>Gets or sets the Customerid field. 
	''' Mapped on  table field: "Customer"."CUSTOMERID".<br/>Table field type characteristics (type, precision, scale, length): Varchar, 0, 0, 20.<br/>Table field behavior characteristics (is nullable, is PK, is identity): false, true, false</summary>
	''' <remarks>Mapped on target field "Contact.Contactid".</remarks>
	Public Overridable Property Customerid() As System.String
		Get
			' The index comes from the CustomerFieldIndex enum rather than a literal, so it
			' follows the enum if the field order changes.
			Return MyBase.GetValue(CInt(CustomerFieldIndex.Customerid), True)
		End Get
		Set(ByVal value As System.String)
			' Customerid is the primary key and maps onto Contact.Contactid, so setting it changes
			' the key shared with the Contact row.
			MyBase.SetValue(CInt(CustomerFieldIndex.Customerid), value)
		End Set
	End Property
	''' <summary>Returns the InheritanceHierarchyType value for this entity.</summary>
	<Browsable(False), XmlIgnore()> _
	Protected Overrides ReadOnly Property LLBLGenProIsInHierarchyOfType() As InheritanceHierarchyType
		Get
			' TargetPerEntity means Customer has its own table, joined to Contact on the shared
			' key.
			Return InheritanceHierarchyType.TargetPerEntity
		End Get
	End Property
	''' <summary>Returns true if this entity is a subtype in an inheritance hierarchy.</summary>
	<Browsable(False), XmlIgnore()> _
	Protected Overrides ReadOnly Property LLBLGenProIsSubType() As Boolean
		Get
			Return True
		End Get
	End Property
	''' <summary>Returns the integer value as used in the InheritanceInfoProvider for the type of entity this entity is.</summary>
	<Browsable(False), XmlIgnore()> _
	Public Overrides ReadOnly Property LLBLGenProEntityTypeValue() As Integer
		Get
			' This is the type value the InheritanceInfoProvider uses for Customer. It has to stay
			' in step with the lookups that use the name "CustomerEntity".
			Return CInt(11)
		End Get
	End Property

#End Region

End Class
End Namespace
