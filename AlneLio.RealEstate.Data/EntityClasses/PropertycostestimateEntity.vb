Imports System.Runtime.Serialization
Imports System.ComponentModel

Imports SD.LLBLGen.Pro.ORMSupportClasses

Imports AlneLio.RealEstate.Data.RelationClasses
Imports AlneLio.RealEstate.Data.FactoryClasses
Imports AlneLio.RealEstate.Data.HelperClasses


Namespace EntityClasses
	''' <summary>Entity class which represents the entity 'Propertycostestimate'.</summary>
	<Serializable()> _
	Public Class PropertycostestimateEntity
		Inherits EstimateEntity


#Region "Class Member Declarations"
		''' <summary>
		''' Set through SetupSyncPropertylead_ and DesetupSyncPropertylead_, so the change handler
		''' stays attached only to the current lead.
		''' </summary>
		Private WithEvents _propertylead_ As PropertyleadEntity
		Private Shared _customProperties As Dictionary(Of String, String)
		Private Shared _fieldsCustomProperties As Dictionary(Of String, Dictionary(Of String, String))

#End Region

		''' <summary>Static CTor for setting up custom property hashtables. Is executed before the first instance of this entity class or derived classes is constructed.</summary>
		Shared Sub New()
			' Runs once per AppDomain, before the first instance is built, so CustomProperties and
			' FieldsCustomProperties are never Nothing when read through this class.
			SetupCustomPropertyHashtables()
		End Sub

		''' <summary>CTor</summary>
		Public Sub New()
			MyBase.New()
			' Runs after MyBase.New, so any name the base constructor sets is replaced.
			Me.SetName("PropertycostestimateEntity") 
		End Sub

		''' <summary>CTor</summary>
		''' <param name="fields">Fields object to set as the fields for this entity.</param>
		Public Sub New(ByVal fields As IEntityFields2)
			MyBase.New(fields)
			Me.SetName("PropertycostestimateEntity") 
		End Sub

		''' <summary>CTor</summary>
		''' <param name="validator">The custom validator object for this PropertycostestimateEntity</param>
		Public Sub New(ByVal validator As IValidator)
			MyBase.New(validator)
			Me.SetName("PropertycostestimateEntity") 
		End Sub

		''' <summary>CTor</summary>
		''' <param name="estimateid">PK value for Propertycostestimate which data should be fetched into this Propertycostestimate object</param>
		Public Sub New(ByVal estimateid As String)
			MyBase.New(estimateid)
			Me.SetName("PropertycostestimateEntity") 
		End Sub

		''' <summary>CTor</summary>
		''' <param name="estimateid">PK value for Propertycostestimate which data should be fetched into this Propertycostestimate object</param>
		''' <param name="validator">The custom validator object for this PropertycostestimateEntity</param>
		Public Sub New(ByVal estimateid As String, ByVal validator As IValidator)
			MyBase.New(estimateid, validator)
			Me.SetName("PropertycostestimateEntity") 
		End Sub

		''' <summary>Private CTor for deserialization</summary>
		''' <param name="info"></param>
		''' <param name="context"></param>
		<System.Diagnostics.CodeAnalysis.SuppressMessage("Microsoft.Usage", "CA2229:ImplementSerializationConstructors"), System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Never)>   _
		Protected Sub New(ByVal info As SerializationInfo, ByVal context As StreamingContext)
			MyBase.New(info, context)
			' This condition must match the one in GetObjectData. If one side writes
			' "_propertylead_" and the other does not, GetValue throws a SerializationException
			' for the missing key.
			If SerializationHelper.Optimization <> SerializationOptimization.Fast Then
				Me._propertylead_ = CType(info.GetValue("_propertylead_", GetType(PropertyleadEntity)), PropertyleadEntity)
				If Not Me._propertylead_ Is Nothing Then
					' Event handlers are not serialized, so the AfterSave subscription on a
					' restored lead has to be attached again here.
					AddHandler Me._propertylead_.AfterSave, AddressOf OnEntityAfterSave
				End If
				' Runs after the lead reference is restored, so the fixup sees the related entity.
				Me.FixupDeserialization(FieldInfoProviderSingleton.GetInstance())
			End If
		End Sub

		''' <summary>Performs an auto-desync setup of FK fields after a FK field in the entity is modified. Is used with self referencing relationships.</summary>
		''' <param name="fieldIndex">Index of the FieldIndex enum which value was changed</param>
		Protected Overrides Sub PerformDesyncSetupFKFieldChange(ByVal fieldIndex As Integer)
			Select Case CType(fieldIndex, PropertycostestimateFieldIndex)
				Case PropertycostestimateFieldIndex.Propertylead
					' A direct change to the FK field signals the lead but keeps the FK value,
					' because resetFKFields is False. Clearing it would undo the value just set.
					DesetupSyncPropertylead_(True, False)
				Case Else
					MyBase.PerformDesyncSetupFKFieldChange(fieldIndex)
			End Select
		End Sub


		''' <summary>Method which will set the passed entity object to the property pointed to by the propertyName parameter</summary>
		''' <param name="propertyName">Name of the property which references the entity specified by the entity parameter</param>
		''' <param name="entity">Reference to the entity object to set as a property</param>
		<EditorBrowsable(EditorBrowsableState.Never), System.Diagnostics.CodeAnalysis.SuppressMessage("Microsoft.Design", "CA1011:ConsiderPassingBaseTypesAsParameters")>   _
		Public Overrides Sub SetRelatedEntityProperty(ByVal propertyName As String, ByVal entity As IEntity2)
			Select Case propertyName
				Case "Propertylead_"
					' The cast throws InvalidCastException if entity is not a PropertyleadEntity.
					' Going through the Propertylead_ setter keeps the lead informed.
					Me.Propertylead_ = CType(entity, PropertyleadEntity) 
				Case Else
					MyBase.SetRelatedEntityProperty(propertyName, entity)
			End Select

		End Sub

		<System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Never)>   _
		Protected Overrides Function CheckOneWayRelations(ByVal propertyName As String) As Boolean
			Dim numberOfOneWayRelations As Integer = 0
			Select Case propertyName
				Case Nothing
					' numberOfOneWayRelations is always 0 here, so the result is the base class's answer. This
					' entity adds no one-way relations of its own.
					Return numberOfOneWayRelations > 0 Or MyBase.CheckOneWayRelations(Nothing)
				Case Else
					Return MyBase.CheckOneWayRelations(propertyName)
			End Select

		End Function


		''' <summary>Method which will set the passed entity as a relation to the property passed with propertyName.</summary>
		''' <param name="relatedEntity">IEntity2 instance to set as the relation for this Entity Object</param>
		''' <param name="fieldName">Name of the property which should be used to 'bind' the related entity into this entity. This can be a many-to-one property or a one-to-one property. (the one-side)</param>
		''' <remarks>Used by code generated Entity Collection classes to set the relation.</remarks>
		<EditorBrowsable(EditorBrowsableState.Never)>   _
		Public Overrides Sub SetRelatedEntity(ByVal relatedEntity As IEntity2, ByVal fieldName As String)
			Select Case fieldName
				Case "Propertylead_"
					' The sync is set up before OnRelatedEntitySet, so handlers of that
					' notification already see the new reference.
					SetupSyncPropertylead_(relatedEntity)
					OnRelatedEntitySet(relatedEntity, fieldName)
				Case Else
					MyBase.SetRelatedEntity(relatedEntity, fieldName)
			End Select
		End Sub

		''' <summary>Method which will removed the passed entity from its relation which is present in this Entity.</summary>
		''' <param name="relatedEntity">IEntity2 instance to remove to the relation for this Entity Object</param>
		''' <param name="fieldName">Name of the property which should be used to unset the relation. This can be a many-to-one property or a one-to-one property. (the one-side)</param>
		''' <param name="signalRelatedEntityManyToOne">Unused for entity types without many-to-one or one-to-one relationships. Used by derived entity classes.</param>
		<EditorBrowsable(EditorBrowsableState.Never)>   _
		Public Overrides Sub UnsetRelatedEntity(ByVal relatedEntity As IEntity2, ByVal fieldName As String, ByVal signalRelatedEntityManyToOne As Boolean)
			Select Case fieldName
				Case "Propertylead_"
					' This is the reverse of the FK-change case. The lead is not signalled back,
					' and the FK field is reset, so no stale key remains after the unset.
					DesetupSyncPropertylead_(False, True)
					OnRelatedEntityUnset(relatedEntity, fieldName)
				Case Else
					MyBase.UnsetRelatedEntity(relatedEntity, fieldName, signalRelatedEntityManyToOne)
			End Select
		End Sub

		''' <summary>Gets all related entities of this entity which are depending on this entity, meaning that this entity is the PK side of their FK fields. If this entity has no dependent relations, it returns an empty list.</summary>
		''' <returns>List with entities which are dependent of this entity.</returns>
		Public Overrides Function GetDependingRelatedEntities() As List(Of IEntity2)
			Dim toReturn As List(Of IEntity2) = New List(Of IEntity2)()
			toReturn.AddRange(MyBase.GetDependingRelatedEntities())

			Return toReturn
		End Function
		''' <summary>Gets all related entities of this entity which are referenced by this entity, meaning the FK fields of this entity point to the PK fields of the related entities. If this entity has no depending relations, it returns an empty list.</summary>
		''' <returns>List with entities which are depending on this entity.</returns>
		Public Overrides Function GetDependentRelatedEntities() As List(Of IEntity2)
			Dim toReturn As List(Of IEntity2) = New List(Of IEntity2)()
			' The lead is returned as a dependent-related entity because this entity's FK field
			' points at the lead's PK. Its entry comes before the base class's entries.
			If Not Me._propertylead_ Is Nothing Then
				toReturn.Add(Me._propertylead_)
			End If
			toReturn.AddRange(MyBase.GetDependentRelatedEntities())

			Return toReturn
		End Function

		''' <summary>Gets all the IEntityCollection instances this IEntity instance has a (member) reference to and returns them in the returned list.</summary>
		''' <returns>A list of all IEntityCollection instances referred to by this IEntity</returns>
		Public Overrides Function GetMemberEntityCollections() As List(Of IEntityCollection2)
			Dim toReturn As List(Of IEntityCollection2) = New List(Of IEntityCollection2)()
			toReturn.AddRange(MyBase.GetMemberEntityCollections())

			Return toReturn
		End Function

		''' <summary>Returns the type of the inheritance class for this entity base class. Within a hierarchy this type has to be constant, i.e. not depending on the value of any field in this entity. If more dynamic behavior is required, use the InheritanceInfoProvider.</summary>
		''' <returns>InheritanceInfo instance populated for this entity.</returns>
		<EditorBrowsable(EditorBrowsableState.Never)>   _
		Public Overrides Function GetInheritanceInfo() As IInheritanceInfo
			Return InheritanceInfoProviderSingleton.GetInstance().GetInheritanceInfo("PropertycostestimateEntity", False)
		End Function

		''' <summary>Returns an IPredicateExpression which filters to instances of this type only (if there is a hierarchy) by means of the actual type value which dictates subtypes, supertypes and type itself.</summary>
		''' <returns>IPredicateExpression which filters to instances of this type and its hierarchy.</returns>
		Public Shared Function GetEntityTypeFilter() As IPredicateExpression
			' With negate False the filter keeps this type. GetEntityTypeFilter(True) produces the
			' opposite filter.
			Return InheritanceInfoProviderSingleton.GetInstance().GetEntityTypeFilter("PropertycostestimateEntity", False)
		End Function

		''' <summary>Returns an IPredicateExpression which filters to instances of this type only (if there is a hierarchy) by means of the actual type value which dictates subtypes, supertypes and type itself.</summary>
		''' <param name="negate">Flag to produce a NOT filter, negating the filter.</param>
		''' <returns>IPredicateExpression which filters to instances of this type and its hierarchy.</returns>
		Public Shared Function GetEntityTypeFilter(ByVal negate As Boolean) As IPredicateExpression
			Return InheritanceInfoProviderSingleton.GetInstance().GetEntityTypeFilter("PropertycostestimateEntity", negate)
		End Function

		''' <summary>ISerializable member. Does custom serialization so event handlers do not get serialized.</summary>
		''' <param name="info"></param>
		''' <param name="context"></param>
		Public Overrides Sub GetObjectData(ByVal info As SerializationInfo, ByVal context As StreamingContext)
			If SerializationHelper.Optimization <> SerializationOptimization.Fast Then
				Dim toAdd As IEntity2 = Nothing
				' An entity marked for deletion serializes Nothing for its lead, so the
				' deserialized copy has no lead link.
				If Not Me.MarkedForDeletion Then
					toAdd = Me._propertylead_
				End If
				' The key is written even when the value is Nothing, so the deserialization
				' constructor always finds it.
				info.AddValue("_propertylead_", toAdd)
			End If
			' This entity's values are written first, then the base class adds its own.
			MyBase.GetObjectData(info, context)
		End Sub

		''' <summary>Returns true if the original value for the field with the fieldIndex passed in, read from the persistent storage was NULL, False otherwise.</summary>
		''' <param name="fieldIndex">FieldIndex of the field to test if its currentvalue is null/undefined</param>
		''' <returns>true if the field with the passed in index was NULL in the persistent storage, False otherwise</returns>
		Public Function TestOriginalFieldValueForNull(ByVal fieldIndex As PropertycostestimateFieldIndex) As Boolean
			Return Me.Fields(CInt(fieldIndex)).IsNull
		End Function

		''' <summary>Returns true if the current value for the field with the fieldIndex passed in represents null/not defined, False otherwise.</summary>
		''' <param name="fieldIndex">FieldIndex of the field to test if its currentvalue is null/undefined</param>
		''' <returns>true if the field's value isn't defined yet, False otherwise</returns>
		Public Function TestCurrentFieldValueForNull(ByVal fieldIndex As PropertycostestimateFieldIndex) As Boolean
			Return Me.CheckIfCurrentFieldValueIsNull(CInt(fieldIndex))
		End Function

		''' <summary>Determines whether this entity is a subType of the entity represented by the passed in enum value, which represents a value in the EntityType enum</summary>
		''' <param name="typeOfEntity">Type of entity.</param>
		''' <returns>true if the passed in type is a supertype of this entity, otherwise false</returns>
		<EditorBrowsable(EditorBrowsableState.Never)>   _
		Public Overrides Function CheckIfIsSubTypeOf(ByVal typeOfEntity As Integer) As Boolean
			' An integer outside the EntityType enum converts to its digits as a string, for
			' example 999 becomes "999".
			Return InheritanceInfoProviderSingleton.GetInstance().CheckIfIsSubTypeOf("PropertycostestimateEntity", CType(typeOfEntity, EntityType).ToString())
		End Function

		''' <summary>Gets all relations of the PropertycostestimateEntity.</summary>
		''' <returns>A list of all relations of this entity</returns>
		Public Overrides Function GetAllRelations() As List(Of IEntityRelation)
			Return New PropertycostestimateRelations().GetAllRelations()
		End Function

		''' <summary>Returns a new predicate expression which filters on the related entity 'Propertylead_'.</summary>
		''' <returns>A RelationPredicateBucket to use for fetching the related entity</returns>
		Public Overridable Function GetRelationInfoPropertylead_() As IRelationPredicateBucket
			Dim bucket As IRelationPredicateBucket = New RelationPredicateBucket()
			' The filter compares the lead's Propertyleadid with this entity's FK value
			' Propertylead. It reads the FK field, not the Propertylead_ reference, so it works
			' when no lead object is loaded.
			bucket.PredicateExpression.Add(New FieldCompareValuePredicate(PropertyleadFields.Propertyleadid, Nothing, ComparisonOperator.Equal, Me.Propertylead))
			Return bucket
		End Function

		''' <summary>Creates the fields object for this entity.</summary>
		Protected Overrides Function CreateFields() As IEntityFields2
			Return EntityFieldsFactory.CreateEntityFieldsObject(EntityType.PropertycostestimateEntity)
		End Function

		''' <summary>Creates a new instance of the factory related to this entity</summary>
		Protected Overrides Function CreateEntityFactory() As IEntityFactory2
			Return EntityFactoryCache2.GetEntityFactory(GetType(PropertycostestimateEntityFactory))
		End Function

		''' <summary>Adds the member collections to the collections queue (base first)</summary>
		''' <param name="collectionsQueue">The collections queue.</param>
		Protected Overrides Sub AddToMemberEntityCollectionsQueue(ByVal collectionsQueue As Queue(Of IEntityCollection2))
			MyBase.AddToMemberEntityCollectionsQueue(collectionsQueue)
		End Sub

		''' <summary>Gets the member collections queue from the queue (base first)</summary>
		''' <param name="collectionsQueue">The collections queue.</param>
		Protected Overrides Sub GetFromMemberEntityCollectionsQueue(ByVal collectionsQueue As Queue(Of IEntityCollection2))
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

		''' <summary>Creates the ITypeDefaultValue instance used to provide default values for value types which aren't of type nullable(of T)</summary>
		Protected Overrides Function CreateTypeDefaultValueProvider() As ITypeDefaultValue
			Return New TypeDefaultValue()
		End Function

#Region "Custom Methods and Properties"

		''' <summary>
		''' Will return all the related data which are directly referenced by this entity, either by a m:1 or 1:1 relationship. References are returned
		''' in a dictionary with as Key the fieldname in this Entity and as Value the IEntity2 instance referenced by that relation. If for a particular
		''' relation no related data was referenced by this entity, the value in the dictionary is Nothing.
		''' </summary>
		''' <returns>Dictionary with 0 or more Key->Value pairs, with as Key the field name in this entity and Value the IEntity2 instance referenced by this
		''' entity</returns>
		''' <remarks>This method performs no database query, it just collects the objects referred by this entity.</remarks>
		Public Overrides Function GetRelatedData() As Dictionary(Of String, Object)
			Dim toReturn As Dictionary(Of String, Object) = MyBase.GetRelatedData()
			' Dictionary.Add throws if the base result already has the key "Propertylead_". The
			' value is Nothing when no lead is referenced.
			toReturn.Add("Propertylead_", Me._propertylead_)

			Return toReturn
		End Function



#End Region

		''' <summary>Adds the internal objects to the active context recursively. Per objects' relation, it checks if the object is NOT fetched through a prefetch path, and not already added to the context. If these conditions are met, the object is added to the context and will be processed recursively.</summary>
		Protected Overrides Sub AddInternalsToContext()
			If Not Me._propertylead_ Is Nothing Then
				' The lead joins this entity's context before the base class processes its own
				' members.
				Me._propertylead_.ActiveContext = Me.ActiveContext
			End If

			MyBase.AddInternalsToContext()
		End Sub

		''' <summary>Initializes the InitClassMembers of this entity</summary>
		Protected Overrides Sub InitClassMembers()
			MyBase.InitClassMembers()

			' The base members are initialized first. The lead reference then starts as Nothing,
			' with no handler attached.
			Me._propertylead_ = Nothing
		End Sub

#Region "Custom Property Hashtable Setup"
		''' <summary> Initializes the hashtables for the entity type and entity field custom properties. </summary>
		Private Shared Sub SetupCustomPropertyHashtables()
			_customProperties = New Dictionary(Of String, String)()
			_fieldsCustomProperties = New Dictionary(Of String, Dictionary(Of String, String))()

			Dim fieldHashtable As Dictionary(Of String, String) = Nothing
			fieldHashtable = New Dictionary(Of String, String)()
			' "Propertylead" is the only field with an entry, and its custom-property dictionary
			' is empty.
			_fieldsCustomProperties.Add("Propertylead", fieldHashtable)
		End Sub
#End Region


#Region "Custom Event Subscription"
		Private Sub DesetupSyncPropertylead_(ByVal signalRelatedEntity As Boolean, ByVal resetFKFields As Boolean)
			Me.PerformDesetupSyncRelatedEntity(Me._propertylead_, New PropertyChangedEventHandler(AddressOf OnPropertylead_PropertyChanged), "Propertylead_", PropertycostestimateEntity.Relations.PropertyleadEntityUsingPropertylead, True, signalRelatedEntity, "Propertycostestimate", resetFKFields, New Integer() {CInt(PropertycostestimateFieldIndex.Propertylead)})
			' Cleared only after PerformDesetupSyncRelatedEntity has used the old reference.
			Me._propertylead_ = Nothing
		End Sub

		Private Sub SetupSyncPropertylead_(ByVal relatedEntity As IEntity2)
			' The old lead is desynced first, which detaches its change handler, signals it and
			' resets the FK field. Only then is the new reference stored and synced. Reversing the
			' order would leave the handler on the old lead.
			If Not Me._propertylead_ Is relatedEntity Then
				Me.DesetupSyncPropertylead_(True, True)
				Me._propertylead_ = CType(relatedEntity, PropertyleadEntity)

				Me.PerformSetupSyncRelatedEntity(Me._propertylead_, New PropertyChangedEventHandler(AddressOf OnPropertylead_PropertyChanged), "Propertylead_", PropertycostestimateEntity.Relations.PropertyleadEntityUsingPropertylead, True, New String() {})
			End If
		End Sub

		''' <summary>Handles property change notifications which are forwarded from related entities.</summary>
		''' <param name="sender">The object which has fired the event (a related object)</param>
		''' <param name="e">The PropertyChangedEventArgs instance containing the event data</param>
		Private Sub OnPropertylead_PropertyChanged(ByVal sender As Object, ByVal e As System.ComponentModel.PropertyChangedEventArgs)
			Select Case e.PropertyName
				Case Else
					' Empty, because no fields in this Entity are mapped onto the same database column as target field of a Relation where the related entity is the PK side.
			End Select
		End Sub

#End Region

		''' <summary>Initializes the class members as an empty new entity. Only direct fields which are set in validator are set. Others are defaulted.</summary>
		''' <param name="validator">the validator to use when setting fields.</param>
		''' <param name="fields">Fields object to read the empty values from.</param>
		''' <remarks>Currentvalues are set to the values of the fields objects.</remarks>
		Protected Overrides Sub InitClassEmpty(ByVal validator As IValidator, ByVal fields As IEntityFields2)
			MyBase.InitClassEmpty(validator, fields)

			If fields.State = EntityState.New Then
				' Runs after the base initialization so the base defaults cannot overwrite it. It
				' runs only for entities in the New state, so fetched entities keep their stored
				' value in field 9. The value goes straight into the current value rather than
				' through SetValue.
				Me.Fields(9).ForcedCurrentValueWrite(4)
			End If

		End Sub

		''' <summary>Gets the relations object which represents the relationships with other entities. </summary>
		Public Shared ReadOnly Property Relations() As PropertycostestimateRelations
			Get
				' Each access builds a new relations object. Callers in a loop may want to hold
				' one instance.
				Return New PropertycostestimateRelations()
			End Get
		End Property

		''' <summary>Gets the dictionary with the custom property names as keys and the PK/CustomProperty names as values.</summary>
		Public Shared ReadOnly Property CustomProperties() As Dictionary(Of String, String)
			Get
				Return _customProperties
			End Get
		End Property

		''' <summary>Creates a new PrefetchPathElement2 instance which is set up to fetch the related entity/entities found on the 'Propertylead_' navigator property.</summary>
		Public Shared ReadOnly Property PrefetchPathPropertylead_() As IPrefetchPathElement2
			Get
				' The first number, 59, is the same value that LLBLGenProEntityTypeValue returns
				' for this entity. The path fills the "Propertylead_" navigator as a many-to-one
				' relation.
				Return New PrefetchPathElement2(New HelperClasses.EntityCollection(EntityFactoryCache2.GetEntityFactory(GetType(PropertyleadEntityFactory))), _
					Relations.PropertyleadEntityUsingPropertylead, 59, 60, 0, Nothing, Nothing, Nothing, Nothing, "Propertylead_", RelationType.ManyToOne)
			End Get
		End Property

		''' <summary>Gets the dictionary with the custom property names as keys and the PK/CustomProperty names as values. This property forwards the call to the static CustomProperties property in this class</summary>
		<Browsable(False), System.Xml.Serialization.XmlIgnore()>   _
		Public Overrides ReadOnly Property CustomPropertiesOfType() As Dictionary(Of String, String)
			Get
				Return PropertycostestimateEntity.CustomProperties
			End Get
		End Property

		''' <summary>Gets the dictionary with the custom property for fields names as first key, with as value a dictionary with the custom field properties with as key the property key name and as value the property value. </summary>
		Public Shared ReadOnly Property FieldsCustomProperties() As Dictionary(Of String, Dictionary(Of String, String))
			Get
				Return _fieldsCustomProperties
			End Get
		End Property

		''' <summary>Gets the dictionary with the custom property for the entity's fields.. This property forwards the call to the static FieldsCustomProperties property in this class</summary>
		<Browsable(False)> _
		<System.Xml.Serialization.XmlIgnoreAttribute()> _
		Public Overrides ReadOnly Property FieldsCustomPropertiesOfType() As Dictionary(Of String, Dictionary(Of String, String))
			Get
				Return PropertycostestimateEntity.FieldsCustomProperties
			End Get
		End Property


		''' <summary>The Propertylead property of the Entity Propertycostestimate<br/><br/></summary>
		Public Overridable Property Propertylead() As String
			Get
				' Field index 10 holds the FK value that GetRelationInfoPropertylead_ filters on.
				' The getter and setter must use the same index.
				Return CType(Me.GetValue(10, True), String)
			End Get
			Set
				Me.SetValue(10, Value)
			End Set
		End Property
		''' <summary>Gets / sets related entity of type 'PropertyleadEntity' to Propertylead_. When the related entity is fetched through a prefetch path, the Propertylead_ property is set to the entity
		''' that was fetched. If no entity was fetched, the Propertylead_ property is empty (Null)</summary>
		<Browsable(False)>   _
		Public Overridable Property Propertylead_() As PropertyleadEntity
			Get
				Return Me._propertylead_
			End Get
			Set
				' During deserialization the sync is set up directly and the lead's
				' SetRelatedEntity/UnsetRelatedEntity is not called.
				If Me.IsDeserializing Then
					Me.SetupSyncPropertylead_(value)
					Return
				End If
				' Assigning Nothing when no lead is set does nothing.
				If value Is Nothing Then
					If Not Me._propertylead_ Is Nothing Then
						Me._propertylead_.UnsetRelatedEntity(Me, "Propertycostestimate")
					End If
				Else
					' The assignment goes through the lead's SetRelatedEntity with the name
					' "Propertycostestimate" instead of setting _propertylead_ here.
					value.SetRelatedEntity(Me, "Propertycostestimate")
				End If
			End Set
		End Property


		''' <summary>Gets whatever this entity is in a hierarchical relationship, as a subtype or as a supertype or not at all.</summary>
		<System.Xml.Serialization.XmlIgnore(), Browsable(False)> _
		Protected Overrides ReadOnly Property LLBLGenProIsInHierarchyOfType() As InheritanceHierarchyType
			Get
				' In a target-per-entity-hierarchy all estimate types share storage. Queries
				' therefore need GetEntityTypeFilter to restrict results to this type.
				Return InheritanceHierarchyType.TargetPerEntityHierarchy
			End Get
		End Property

		''' <summary>CLS Compliant Property. If LLBLGenProIsCLSCompliant = true, then this property is named 'IsSubType' and otherwise 'LLBLGenProIsSubType' to avoid double definitions by vb.net</summary>
		<System.Xml.Serialization.XmlIgnore(), Browsable(False)> _
		Protected Overrides ReadOnly Property LLBLGenProIsSubType() As Boolean
			Get
				Return True
			End Get
		End Property

		''' <summary>Returns the EntityType enum value for this entity.</summary>
		<Browsable(False), System.Xml.Serialization.XmlIgnore()> _
		Public Overrides ReadOnly Property LLBLGenProEntityTypeValue() As Integer
			Get
				Return 59
			End Get
		End Property

		''' <summary>Contains the names of the related-entity members of this entity.</summary>
		Public NotInheritable Class MemberNames
			''' <summary>
			''' These strings must match the "Propertylead_" cases in SetRelatedEntityProperty,
			''' SetRelatedEntity and UnsetRelatedEntity, and the key used in GetRelatedData.
			''' </summary>
			Public Shared ReadOnly Propertylead_ As String = "Propertylead_"

			Private Sub New()
			End Sub
		End Class

	End Class
End Namespace
