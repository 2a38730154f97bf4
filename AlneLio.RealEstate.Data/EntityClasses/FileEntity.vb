Imports System.ComponentModel
Imports System.Runtime.Serialization
Imports System.Xml.Serialization
Imports SD.LLBLGen.Pro.ORMSupportClasses
Imports AlneLio.RealEstate.Data.FactoryClasses
Imports AlneLio.RealEstate.Data.RelationClasses
Imports AlneLio.RealEstate.Data.HelperClasses

Namespace EntityClasses
	''' <summary>
	''' Entity class which represents the entity 'File'.<br/><br/>
	''' </summary>
	<Serializable()> _
	Public Class FileEntity
		Inherits CommonEntityBase
		Private WithEvents _contact_ As ContactEntity
		Private WithEvents _lien_ As LienEntity
		Private WithEvents _propertylead As PropertyleadEntity
		Private WithEvents _repair_ As RepairEntity
		Private WithEvents _document As DocumentEntity
		Private Shared _customProperties As Dictionary(Of String, String)
		Private Shared _fieldsCustomProperties As Dictionary(Of String, Dictionary(Of String, String))

#Region "Class Constants"
		''' <summary>
		''' These strings are the related-entity names accepted by SetRelatedEntity,
		''' UnsetRelatedEntity and SetRelatedEntityProperty.
		''' </summary>
		Public NotInheritable Class MemberNames
			Public Shared ReadOnly Contact_ As String = "Contact_"
			Public Shared ReadOnly Lien_ As String = "Lien_"
			Public Shared ReadOnly Propertylead As String = "Propertylead"
			Public Shared ReadOnly Repair_ As String = "Repair_"
			Public Shared ReadOnly Document As String = "Document"

			''' <summary>
			''' The private constructor prevents instances, so the class only holds the name
			''' constants.
			''' </summary>
			Private Sub New()
			End Sub
		End Class
#End Region

		''' <summary> Static CTor for setting up custom property hashtables. Is executed before the first instance of this entity class or derived classes is constructed. </summary>
		Shared Sub New()
			' This runs once per application domain, before the first instance is created, so the
			' dictionaries are never Nothing when read.
			SetupCustomPropertyHashtables()
		End Sub

		''' <summary> CTor</summary>
		Public Sub New()
			MyBase.New("FileEntity")
			InitClassEmpty(Nothing, Me.CreateFields())
			' __LLBLGENPRO_USER_CODE_REGION_START PostCtor
			' __LLBLGENPRO_USER_CODE_REGION_END
		End Sub

		''' <summary> CTor</summary>
		''' <param name="fields">Fields object to set as the fields for this entity.</param>
		Public Sub New(ByVal fields As IEntityFields2)
			' This constructor calls SetName explicitly, which the other constructors do not.
			MyBase.New("FileEntity")
			Me.SetName("FileEntity")
			InitClassEmpty(Nothing, fields)
			' __LLBLGENPRO_USER_CODE_REGION_START PostCtor2
			' __LLBLGENPRO_USER_CODE_REGION_END
		End Sub

		''' <summary> CTor</summary>
		''' <param name="validator">The custom validator object for this FileEntity</param>
		Public Sub New(ByVal validator As IValidator)
			MyBase.New("FileEntity")
			InitClassEmpty(validator, Me.CreateFields())
			' __LLBLGENPRO_USER_CODE_REGION_START PostCtor
			' __LLBLGENPRO_USER_CODE_REGION_END
		End Sub

		''' <summary> CTor</summary>
		''' <param name="fileid">PK value for File which data should be fetched into this File object</param>
		Public Sub New(ByVal fileid As System.String)
			MyBase.New("FileEntity")
			InitClassEmpty(Nothing, Me.CreateFields())
			' InitClassEmpty has already written a new GUID into Fileid. This assignment replaces
			' it, so the caller's key wins, and that happens only because it runs afterwards.
			Me.Fileid = fileid
			' __LLBLGENPRO_USER_CODE_REGION_START PostCtor3
			' __LLBLGENPRO_USER_CODE_REGION_END
		End Sub

		''' <summary> CTor</summary>
		''' <param name="fileid">PK value for File which data should be fetched into this File object</param>
		''' <param name="validator">The custom validator object for this FileEntity</param>
		Public Sub New(ByVal fileid As System.String, ByVal validator As IValidator)
			MyBase.New("FileEntity")
			InitClassEmpty(validator, Me.CreateFields())
			' Replaces the GUID that InitClassEmpty assigned, as in the single-argument key
			' constructor.
			Me.Fileid = fileid
			' __LLBLGENPRO_USER_CODE_REGION_START PostCtor4
			' __LLBLGENPRO_USER_CODE_REGION_END
		End Sub

		''' <summary> Protected CTor, for (de)serialization</summary>
		<EditorBrowsable(EditorBrowsableState.Never)> _
		Protected Sub New(ByVal info As SerializationInfo, ByVal context As StreamingContext)
			MyBase.New(info, context)
			' Related entities are read only when not in Fast mode, which mirrors GetObjectData.
			' The key strings must be identical on both sides.
			If SerializationHelper.Optimization <> SerializationOptimization.Fast Then
				Me._contact_ = DirectCast(info.GetValue("_contact_", GetType(ContactEntity)), ContactEntity)
				If Not Me._contact_ Is Nothing Then
					' AfterSave is subscribed again so that this entity is notified when a
					' restored related entity is saved.
					AddHandler Me._contact_.AfterSave, AddressOf OnEntityAfterSave
				End If
				Me._lien_ = DirectCast(info.GetValue("_lien_", GetType(LienEntity)), LienEntity)
				If Not Me._lien_ Is Nothing Then
					AddHandler Me._lien_.AfterSave, AddressOf OnEntityAfterSave
				End If
				Me._propertylead = DirectCast(info.GetValue("_propertylead", GetType(PropertyleadEntity)), PropertyleadEntity)
				If Not Me._propertylead Is Nothing Then
					AddHandler Me._propertylead.AfterSave, AddressOf OnEntityAfterSave
				End If
				Me._repair_ = DirectCast(info.GetValue("_repair_", GetType(RepairEntity)), RepairEntity)
				If Not Me._repair_ Is Nothing Then
					AddHandler Me._repair_.AfterSave, AddressOf OnEntityAfterSave
				End If
				Me._document = DirectCast(info.GetValue("_document", GetType(DocumentEntity)), DocumentEntity)
				If Not Me._document Is Nothing Then
					AddHandler Me._document.AfterSave, AddressOf OnEntityAfterSave
				End If
				' Fixup runs after every related reference has been restored.
				Me.FixupDeserialization(AlneLio.RealEstate.Data.HelperClasses.FieldInfoProviderSingleton.GetInstance())
			End If
		End Sub


		''' <summary>Performs the desync setup when a FK field changes due to an update, i.e. the index field is the index of the FK field in the Fields collection</summary>
		''' <param name="fieldIndex">The index of the FK field.</param>
		Protected Overrides Sub PerformDesyncSetupFKFieldChange(ByVal fieldIndex As Integer)
			' Indexes 7 to 10 are the positions of Contact, Lien, Property and Repair in the field
			' list. They must match the one-element index arrays passed in the DesetupSync
			' methods. The FK field has just received a new value, so the cached entity no longer
			' matches it and is dropped. resetFKFields is False because resetting would wipe the
			' value that was just set.
			Select Case fieldIndex
				Case 7 ' Contact
					Me.DesetupSyncContact_(True, False)
				Case 8 ' Lien
					Me.DesetupSyncLien_(True, False)
				Case 9 ' Property
					Me.DesetupSyncPropertylead(True, False)
				Case 10 ' Repair
					Me.DesetupSyncRepair_(True, False)
				' Fileid, index 0, is not listed here. A change to it goes to the base class, and
				' the Document link is not dropped by this method.
				Case Else
					MyBase.PerformDesyncSetupFKFieldChange(fieldIndex)
			End Select
		End Sub


		''' <summary>Sets the related entity property to the entity specified. If the property is a collection, it will add the entity specified to that collection.</summary>
		''' <remarks>Used by prefetch path logic.</remarks>
		<EditorBrowsable(EditorBrowsableState.Never)> _
		Public Overrides Sub SetRelatedEntityProperty(ByVal propertyName As String, ByVal entity As IEntity2)
			' Unknown property names are ignored without an error. Each DirectCast throws if the
			' entity is not of the named type.
			Select Case propertyName
				Case "Contact_"
					Me.Contact_ = DirectCast(entity, ContactEntity)
				Case "Lien_"
					Me.Lien_ = DirectCast(entity, LienEntity)
				Case "Propertylead"
					Me.Propertylead = DirectCast(entity, PropertyleadEntity)
				Case "Repair_"
					Me.Repair_ = DirectCast(entity, RepairEntity)
				Case "Document"
					Me.Document = DirectCast(entity, DocumentEntity)
				Case Else
					Exit Select
			End Select
		End Sub

		''' <summary>Checks the relations of this entity which are one way only (so are mapped by a FK in the entity itself) and sets any related entities needing to be set and which aren't currently set.</summary>
		<EditorBrowsable(EditorBrowsableState.Never)> _
		Protected Overrides Function CheckOneWayRelations(ByVal propertyName As String) As Boolean
			Dim numberOfOneWayRelations As Integer = 0
			Select Case propertyName
				Case Nothing
					' No one-way relations exist here, since the counter is always 0. The result
					' is therefore always the base class's answer. Nothing means all relations are
					' checked.
					Return (numberOfOneWayRelations > 0) Or MyBase.CheckOneWayRelations(Nothing)
				Case Else
					Return MyBase.CheckOneWayRelations(propertyName)
			End Select
		End Function

		''' <summary>Sets the related entity property to the entity specified. If the property is a collection, it will add the entity specified to that collection.</summary>
		''' <remarks>Used by prefetch path logic.</remarks>
		<EditorBrowsable(EditorBrowsableState.Never)> _
		Public Overrides Sub SetRelatedEntity(ByVal relatedEntity As IEntity2, ByVal fieldName As String)
			Select Case fieldName
				Case "Contact_"
					' The case labels must equal the MemberNames strings and the property names
					' used in prefetch paths. An unmatched name falls into Case Else and is
					' ignored without an error.
					Me.SetupSyncContact_(relatedEntity)
					Me.OnRelatedEntitySet(relatedEntity, fieldName)
				Case "Lien_"
					Me.SetupSyncLien_(relatedEntity)
					Me.OnRelatedEntitySet(relatedEntity, fieldName)
				Case "Propertylead"
					Me.SetupSyncPropertylead(relatedEntity)
					Me.OnRelatedEntitySet(relatedEntity, fieldName)
				Case "Repair_"
					Me.SetupSyncRepair_(relatedEntity)
					Me.OnRelatedEntitySet(relatedEntity, fieldName)
				Case "Document"
					Me.SetupSyncDocument(relatedEntity)
					Me.OnRelatedEntitySet(relatedEntity, fieldName)
				Case Else
					Exit Select
			End Select
		End Sub


		''' <summary>Unsets the related entity property. If the property is a collection, it will remove the entity specified from that collection.</summary>
		''' <remarks>Used by prefetch path logic.</remarks>
		<EditorBrowsable(EditorBrowsableState.Never)> _
		Public Overrides Sub UnsetRelatedEntity(ByVal relatedEntity As IEntity2, ByVal fieldName As String, ByVal signalRelatedEntityManyToOne As Boolean)
			Select Case fieldName
				Case "Contact_"
					' signalRelatedEntity is False because this call comes from the related side,
					' and telling it again would repeat the unlink. FK fields are reset here,
					' unlike in PerformDesyncSetupFKFieldChange.
					Me.DesetupSyncContact_(False, True)
					Me.OnRelatedEntityUnset(relatedEntity, fieldName)
				Case "Lien_"
					Me.DesetupSyncLien_(False, True)
					Me.OnRelatedEntityUnset(relatedEntity, fieldName)
				Case "Propertylead"
					Me.DesetupSyncPropertylead(False, True)
					Me.OnRelatedEntityUnset(relatedEntity, fieldName)
				Case "Repair_"
					Me.DesetupSyncRepair_(False, True)
					Me.OnRelatedEntityUnset(relatedEntity, fieldName)
				Case "Document"
					Me.DesetupSyncDocument(False, True)
					Me.OnRelatedEntityUnset(relatedEntity, fieldName)
				Case Else
					Exit Select
			End Select
		End Sub


		''' <summary>Gets a list of all entities this entity instance references, directly or indirectly, recursively using FK relations. </summary>
		Public Overrides Function GetDependingRelatedEntities() As List(Of IEntity2)
			' Only the Document is returned here. The four FK targets are listed by
			' GetDependentRelatedEntities.
			Dim toReturn As New List(Of IEntity2)()
			If Not Me._document Is Nothing Then
				toReturn.Add(_document)
			End If
			Return toReturn
		End Function

		''' <summary>Gets a list of all entities referencing this entity instance as target.</summary>
		''' <remarks>Used by ContainsReferencesTo routine.</remarks>
		Public Overrides Function GetDependentRelatedEntities() As List(Of IEntity2)
			' These are the four entities whose keys this entity stores in its FK fields. Unloaded
			' ones, which are Nothing, are skipped.
			Dim toReturn As New List(Of IEntity2)()
			If Not Me._contact_ Is Nothing Then
				toReturn.Add(_contact_)
			End If
			If Not Me._lien_ Is Nothing Then
				toReturn.Add(_lien_)
			End If
			If Not Me._propertylead Is Nothing Then
				toReturn.Add(_propertylead)
			End If
			If Not Me._repair_ Is Nothing Then
				toReturn.Add(_repair_)
			End If
			Return toReturn
		End Function

		''' <summary>Gets a list of all entity collections stored as member variables in this entity.</summary>
		Public Overrides Function GetMemberEntityCollections() As List(Of IEntityCollection2)
			' This entity holds single references only, so the list is always empty.
			Dim toReturn As New List(Of IEntityCollection2)()
			Return toReturn
		End Function

		''' <summary>Gets the inheritance info provider for this entity type hierarchy. If this entity type is not hierarchical related, this property will return Nothing.</summary>
		<EditorBrowsable(EditorBrowsableState.Never)> _
		Public Overrides Function GetInheritanceInfo() As IInheritanceInfo
			' False is passed with the type name. LLBLGenProIsInHierarchyOfType reports None for
			' this type.
			Return AlneLio.RealEstate.Data.HelperClasses.InheritanceInfoProviderSingleton.GetInstance().GetInheritanceInfo("FileEntity", False)
		End Function

		''' <summary>
		''' Returns a Predicate Expression usable in a PredicateBucket to filter for this entity type. This filter takes into account entity type inheritance and all
		''' types of this entity should be included in a resultset using this filter. <br/><br/>
		''' 
		''' <strong>Note:</strong><br/>
		''' ITypeDiscriminatorPredicateExpressionProvider.GetEntityTypeFilter is used by PredicateExpression.ToString() to obtain a proper subquery for
		''' the entity's type hierarchy.
		''' </summary>
		Public Shared Function GetEntityTypeFilter() As IPredicateExpression
			Return AlneLio.RealEstate.Data.HelperClasses.InheritanceInfoProviderSingleton.GetInstance().GetEntityTypeFilter("FileEntity", False)
		End Function

		''' <summary>
		''' Returns a Predicate Expression usable in a PredicateBucket to filter out this entity type. This filter takes into account entity type inheritance and all
		''' types of this entity should be excluded in a resultset using this filter. <br/><br/>
		''' 
		''' <strong>Note:</strong><br/>
		''' ITypeDiscriminatorPredicateExpressionProvider.GetEntityTypeFilter is used by PredicateExpression.ToString() to obtain a proper subquery for
		''' the entity's type hierarchy.
		''' </summary>
		Public Shared Function GetEntityTypeFilter(ByVal negate As Boolean) As IPredicateExpression
			' negate True returns a filter that excludes this type, and False gives the same
			' filter as the overload without arguments.
			Return AlneLio.RealEstate.Data.HelperClasses.InheritanceInfoProviderSingleton.GetInstance().GetEntityTypeFilter("FileEntity", negate)
		End Function

		''' <summary>Gets the hierarchy type of this entity.</summary>
		<XmlIgnoreAttribute(), Browsable(False)> _
		Protected Overrides ReadOnly Property LLBLGenProIsInHierarchyOfType() As SD.LLBLGen.Pro.ORMSupportClasses.InheritanceHierarchyType
			Get
				Return SD.LLBLGen.Pro.ORMSupportClasses.InheritanceHierarchyType.None
			End Get
		End Property

		''' <summary>Gets if this entity is a subtype</summary>
		<Browsable(False), XmlIgnoreAttribute()> _
		Protected Overrides ReadOnly Property LLBLGenProIsSubType() As Boolean
			Get
				Return False
			End Get
		End Property

		''' <summary>Gets the type value of this entity.</summary>
		<XmlIgnoreAttribute(), Browsable(False)> _
		Public Overrides ReadOnly Property LLBLGenProEntityTypeValue() As Integer
			Get
				' This same value is passed as the source type in every prefetch path element
				' below.
				Return CInt(AlneLio.RealEstate.Data.EntityType.FileEntity)
			End Get
		End Property


		''' <summary>Implementation of the GetObjectData function defined in ISerializable</summary>
		Public Overrides Sub GetObjectData(ByVal info As System.Runtime.Serialization.SerializationInfo, ByVal context As System.Runtime.Serialization.StreamingContext)
			If SerializationHelper.Optimization <> SerializationOptimization.Fast Then
				Dim fieldValueEntity As IEntity2
				Dim seralizationHandledCollection As IEntityCollection2 = Nothing
				fieldValueEntity = Nothing
				fieldValueEntity = Nothing
				' An entity marked for deletion writes Nothing for every relation. A deserialized
				' copy of it therefore carries no related entities.
				If Not MarkedForDeletion Then
					fieldValueEntity = Me._contact_
				End If
				info.AddValue("_contact_", fieldValueEntity)
				fieldValueEntity = Nothing
				If Not MarkedForDeletion Then
					fieldValueEntity = Me._lien_
				End If
				info.AddValue("_lien_", fieldValueEntity)
				fieldValueEntity = Nothing
				If Not MarkedForDeletion Then
					fieldValueEntity = Me._propertylead
				End If
				info.AddValue("_propertylead", fieldValueEntity)
				fieldValueEntity = Nothing
				If Not MarkedForDeletion Then
					fieldValueEntity = Me._repair_
				End If
				info.AddValue("_repair_", fieldValueEntity)
				fieldValueEntity = Nothing
				If Not MarkedForDeletion Then
					fieldValueEntity = Me._document
				End If
				info.AddValue("_document", fieldValueEntity)
			End If
			' The base class writes the field values in every serialization mode, including Fast.
			MyBase.GetObjectData(info, context)
		End Sub

		''' <summary>Tests if the original field value for the field specified by the fieldIndex parameter is NULL.</summary>
		''' <param name="fieldIndex">Indext of the field to test if that field's original value is NULL</param>
		Public Function TestOriginalFieldValueForNull(ByVal fieldIndex As FileFieldIndex) As Boolean
			' This reads the IsNull flag stored on the field object. The current-value test below
			' checks the value as it is now.
			Return Me.Fields(CInt(fieldIndex)).IsNull
		End Function

		''' <summary>Tests if the current field value for the field specified by the fieldIndex parameter is NULL.</summary>
		''' <param name="fieldIndex">Indext of the field to test if that field's current value is NULL</param>
		Public Function TestCurrentFieldValueForNull(ByVal fieldIndex As FileFieldIndex) As Boolean
			Return Me.CheckIfCurrentFieldValueIsNull(CInt(fieldIndex))
		End Function


		''' <summary>Implementation for IEntity2. Used for services like IDataAccessAdapter adapter.</summary>
		<EditorBrowsable(EditorBrowsableState.Never)> _
		Public Overrides Function CheckIfIsSubTypeOf(ByVal typeOfEntity As Integer) As Boolean
			' The integer is converted to an EntityType name. A value outside the enum becomes its
			' number as text and matches no type name.
			Return AlneLio.RealEstate.Data.HelperClasses.InheritanceInfoProviderSingleton.GetInstance().CheckIfIsSubTypeOf("FileEntity", CType(typeOfEntity, AlneLio.RealEstate.Data.EntityType).ToString())
		End Function

		''' <summary>Gets a list of all entity relations for this type, including those of possible super-type(s) and sub-types(s) and their subtype(s)</summary>
		Public Overrides Function GetAllRelations() As List(Of IEntityRelation)
			Return New FileRelations().GetAllRelations()
		End Function


		''' <summary>Creates and returns a new IRelationPredicateBucket object which contains the predicate expression and relation collection collection to fetch the target of the relation Contact_ which is related to this entity.</summary>
		Public Overridable Function GetRelationInfoContact_() As IRelationPredicateBucket
			Dim bucket As IRelationPredicateBucket = New RelationPredicateBucket()
			' The filter compares the target key with the current value of this entity's Contact
			' FK field.
			bucket.PredicateExpression.Add(New FieldCompareValuePredicate(ContactFields.Contactid, Nothing, ComparisonOperator.Equal, Me.Contact))
			Return bucket
		End Function

		''' <summary>Creates and returns a new IRelationPredicateBucket object which contains the predicate expression and relation collection collection to fetch the target of the relation Lien_ which is related to this entity.</summary>
		Public Overridable Function GetRelationInfoLien_() As IRelationPredicateBucket
			Dim bucket As IRelationPredicateBucket = New RelationPredicateBucket()
			bucket.PredicateExpression.Add(New FieldCompareValuePredicate(LienFields.Lienid, Nothing, ComparisonOperator.Equal, Me.Lien))
			Return bucket
		End Function

		''' <summary>Creates and returns a new IRelationPredicateBucket object which contains the predicate expression and relation collection collection to fetch the target of the relation Propertylead which is related to this entity.</summary>
		Public Overridable Function GetRelationInfoPropertylead() As IRelationPredicateBucket
			Dim bucket As IRelationPredicateBucket = New RelationPredicateBucket()
			' The Propertylead relation is keyed on the field named Property, not on a field named
			' Propertylead.
			bucket.PredicateExpression.Add(New FieldCompareValuePredicate(PropertyleadFields.Propertyleadid, Nothing, ComparisonOperator.Equal, Me.[Property]))
			Return bucket
		End Function

		''' <summary>Creates and returns a new IRelationPredicateBucket object which contains the predicate expression and relation collection collection to fetch the target of the relation Repair_ which is related to this entity.</summary>
		Public Overridable Function GetRelationInfoRepair_() As IRelationPredicateBucket
			Dim bucket As IRelationPredicateBucket = New RelationPredicateBucket()
			bucket.PredicateExpression.Add(New FieldCompareValuePredicate(RepairFields.Repairid, Nothing, ComparisonOperator.Equal, Me.Repair))
			Return bucket
		End Function

		''' <summary>Creates and returns a new IRelationPredicateBucket object which contains the predicate expression and relation collection collection to fetch the target of the relation Document which is related to this entity.</summary>
		Public Overridable Function GetRelationInfoDocument() As IRelationPredicateBucket
			Dim bucket As IRelationPredicateBucket = New RelationPredicateBucket()
			bucket.PredicateExpression.Add(New FieldCompareValuePredicate(DocumentFields.Documentid, Nothing, ComparisonOperator.Equal, Me.Fileid))
			' The Document is looked up by this entity's own Fileid, not by a separate FK field,
			' so both records share the key value.
			Return bucket
		End Function


		Protected Overridable Function CreateFields() As IEntityFields2
			Return EntityFieldsFactory.CreateEntityFieldsObject(AlneLio.RealEstate.Data.EntityType.FileEntity)
		End Function

		Protected Overrides Function CreateEntityFactory() As IEntityFactory2
			Return EntityFactoryCache2.GetEntityFactory(GetType(AlneLio.RealEstate.Data.FactoryClasses.FileEntityFactory))
		End Function

		''' <summary>
		''' No entity collections are held here, matching the empty list returned by
		''' GetMemberEntityCollections, so only the base class contributes.
		''' </summary>
		Protected Overrides Sub AddToMemberEntityCollectionsQueue(ByVal collectionsQueue As Queue(Of IEntityCollection2))
			MyBase.AddToMemberEntityCollectionsQueue(collectionsQueue)
		End Sub

		Protected Overrides Sub GetFromMemberEntityCollectionsQueue(ByVal collectionsQueue As Queue(Of IEntityCollection2))
			MyBase.GetFromMemberEntityCollectionsQueue(collectionsQueue)
		End Sub

		Protected Overrides Function HasPopulatedMemberEntityCollections() As Boolean
			Return MyBase.HasPopulatedMemberEntityCollections()
		End Function

		Protected Overrides Sub CreateMemberEntityCollectionsQueue(ByVal collectionsQueue As Queue(Of IEntityCollection2), ByVal requiredQueue As Queue(Of Boolean))
			MyBase.CreateMemberEntityCollectionsQueue(collectionsQueue, requiredQueue)
			Dim toAdd As IEntityCollection2 = Nothing
			' __LLBLGENPRO_USER_CODE_REGION_START CreateMemberEntityCollectionsQueue
			' __LLBLGENPRO_USER_CODE_REGION_END
		End Sub

		Protected Overrides Function CreateTypeDefaultValueProvider() As ITypeDefaultValue
			Return New TypeDefaultValue()
		End Function

		''' <summary>Gathers all directly related entities to this entity to be used for recursive save procedures: they have to saved after this entity is saved.</summary>
		Public Overrides Function GetRelatedData() As Dictionary(Of String, Object)
			' All five keys are always present, and a value is Nothing when that relation is not
			' loaded.
			Dim toReturn As New Dictionary(Of String, Object)()
			toReturn.Add("Contact_", _contact_)
			toReturn.Add("Lien_", _lien_)
			toReturn.Add("Propertylead", _propertylead)
			toReturn.Add("Repair_", _repair_)
			toReturn.Add("Document", _document)

			Return toReturn
		End Function

		Protected Overrides Sub AddInternalsToContext()
			' Each loaded related entity is given this entity's context so that all of them are
			' tracked together. Unloaded relations are skipped.
			If Not _contact_ Is Nothing Then
				_contact_.ActiveContext = MyBase.ActiveContext
			End If
			If Not _lien_ Is Nothing Then
				_lien_.ActiveContext = MyBase.ActiveContext
			End If
			If Not _propertylead Is Nothing Then
				_propertylead.ActiveContext = MyBase.ActiveContext
			End If
			If Not _repair_ Is Nothing Then
				_repair_.ActiveContext = MyBase.ActiveContext
			End If
			If Not _document Is Nothing Then
				_document.ActiveContext = MyBase.ActiveContext
			End If
		End Sub


		''' <summary>Initializes the class members</summary>
		Protected Overridable Sub InitClassMembers()
			' The references are cleared before dependency injection and the completion hook run,
			' so both see an entity with no related data.
			_contact_ = Nothing
			_lien_ = Nothing
			_propertylead = Nothing
			_repair_ = Nothing
			_document = Nothing
			PerformDependencyInjection()
			' __LLBLGENPRO_USER_CODE_REGION_START InitClassMembers
			' __LLBLGENPRO_USER_CODE_REGION_END
			OnInitClassMembersComplete()
		End Sub

		''' <summary>Initializes the custom property hashtables for the typed view and typed entity which are filled with the data found in this class.</summary>
		Private Shared Sub SetupCustomPropertyHashtables()
			' CustomProperties stays empty. Each field name maps to its own empty dictionary.
			_customProperties = New Dictionary(Of String, String)()
			_fieldsCustomProperties = New Dictionary(Of String, Dictionary(Of String, String))()
			Dim fieldHashtable As Dictionary(Of String, String) = Nothing
			fieldHashtable = New Dictionary(Of String, String)()
			' The keys are the field property names. Adding the same key twice would throw while
			' the type initializes.
			_fieldsCustomProperties.Add("Fileid", fieldHashtable)
			fieldHashtable = New Dictionary(Of String, String)()
			_fieldsCustomProperties.Add("Filename", fieldHashtable)
			fieldHashtable = New Dictionary(Of String, String)()
			_fieldsCustomProperties.Add("Description", fieldHashtable)
			fieldHashtable = New Dictionary(Of String, String)()
			_fieldsCustomProperties.Add("Updatetimestamp", fieldHashtable)
			fieldHashtable = New Dictionary(Of String, String)()
			_fieldsCustomProperties.Add("Createtimestamp", fieldHashtable)
			fieldHashtable = New Dictionary(Of String, String)()
			_fieldsCustomProperties.Add("Createuser", fieldHashtable)
			fieldHashtable = New Dictionary(Of String, String)()
			_fieldsCustomProperties.Add("Updateuser", fieldHashtable)
			fieldHashtable = New Dictionary(Of String, String)()
			_fieldsCustomProperties.Add("Contact", fieldHashtable)
			fieldHashtable = New Dictionary(Of String, String)()
			_fieldsCustomProperties.Add("Lien", fieldHashtable)
			fieldHashtable = New Dictionary(Of String, String)()
			_fieldsCustomProperties.Add("Property", fieldHashtable)
			fieldHashtable = New Dictionary(Of String, String)()
			_fieldsCustomProperties.Add("Repair", fieldHashtable)
		End Sub

		''' <summary>Removes the sync logic for member _contact_</summary>
		''' <param name="signalRelatedEntity">If set to true, it will call the related entity's UnsetRelatedEntity method</param>
		''' <param name="resetFKFields">if set to true it will also reset the FK fields pointing to the related entity</param>
		Private Sub DesetupSyncContact_(ByVal signalRelatedEntity As Boolean, ByVal resetFKFields As Boolean)
			' A new delegate is passed here for the same method. .NET delegates compare equal when
			' their target and method match, so the handler added during setup can still be
			' removed.
			MyBase.PerformDesetupSyncRelatedEntity(_contact_, New PropertyChangedEventHandler(AddressOf OnContact_PropertyChanged), "Contact_", Relations.ContactEntityUsingContact, True, signalRelatedEntity, "File", resetFKFields, New Integer() {7})
			Me._contact_ = Nothing
		End Sub

		''' <summary>setups the sync logic for member _contact_</summary>
		''' <param name="relatedEntity">Instance to set as the related entity of type entityType</param>
		Private Sub SetupSyncContact_(ByVal relatedEntity As IEntity2)
			' The old link is torn down first, with a signal to the old entity and a reset of the
			' FK fields. This detaches its change handler before the new entity is stored. Setting
			' the same entity again therefore unlinks and then relinks it.
			DesetupSyncContact_(True, True)
			Me._contact_ = DirectCast(relatedEntity, ContactEntity)
			' The empty string array means no field of the related entity is listed for this sync
			' call.
			MyBase.PerformSetupSyncRelatedEntity(_contact_, New PropertyChangedEventHandler(AddressOf OnContact_PropertyChanged), "Contact_", Relations.ContactEntityUsingContact, True, New String() {})
		End Sub

		''' <summary>Handles property changed events of related entity of type ContactEntity</summary>
		''' <param name="sender">The sender of the event</param>
		''' <param name="e">The event args</param>
		Private Sub OnContact_PropertyChanged(ByVal sender As Object, ByVal e As System.ComponentModel.PropertyChangedEventArgs)
			' The change is ignored. The handler exists so that setup and teardown have a delegate
			' to attach and detach.
			Select Case e.PropertyName
				Case Else
					Exit Select
			End Select
		End Sub
		''' <summary>Removes the sync logic for member _lien_</summary>
		''' <param name="signalRelatedEntity">If set to true, it will call the related entity's UnsetRelatedEntity method</param>
		''' <param name="resetFKFields">if set to true it will also reset the FK fields pointing to the related entity</param>
		Private Sub DesetupSyncLien_(ByVal signalRelatedEntity As Boolean, ByVal resetFKFields As Boolean)
			MyBase.PerformDesetupSyncRelatedEntity(_lien_, New PropertyChangedEventHandler(AddressOf OnLien_PropertyChanged), "Lien_", Relations.LienEntityUsingLien, True, signalRelatedEntity, "File", resetFKFields, New Integer() {8})
			Me._lien_ = Nothing
		End Sub

		''' <summary>setups the sync logic for member _lien_</summary>
		''' <param name="relatedEntity">Instance to set as the related entity of type entityType</param>
		Private Sub SetupSyncLien_(ByVal relatedEntity As IEntity2)
			DesetupSyncLien_(True, True)
			Me._lien_ = DirectCast(relatedEntity, LienEntity)
			MyBase.PerformSetupSyncRelatedEntity(_lien_, New PropertyChangedEventHandler(AddressOf OnLien_PropertyChanged), "Lien_", Relations.LienEntityUsingLien, True, New String() {})
		End Sub

		''' <summary>Handles property changed events of related entity of type LienEntity</summary>
		''' <param name="sender">The sender of the event</param>
		''' <param name="e">The event args</param>
		Private Sub OnLien_PropertyChanged(ByVal sender As Object, ByVal e As System.ComponentModel.PropertyChangedEventArgs)
			Select Case e.PropertyName
				Case Else
					Exit Select
			End Select
		End Sub
		''' <summary>Removes the sync logic for member _propertylead</summary>
		''' <param name="signalRelatedEntity">If set to true, it will call the related entity's UnsetRelatedEntity method</param>
		''' <param name="resetFKFields">if set to true it will also reset the FK fields pointing to the related entity</param>
		Private Sub DesetupSyncPropertylead(ByVal signalRelatedEntity As Boolean, ByVal resetFKFields As Boolean)
			MyBase.PerformDesetupSyncRelatedEntity(_propertylead, New PropertyChangedEventHandler(AddressOf OnPropertyleadPropertyChanged), "Propertylead", Relations.PropertyleadEntityUsingProperty, True, signalRelatedEntity, "File", resetFKFields, New Integer() {9})
			Me._propertylead = Nothing
		End Sub

		''' <summary>setups the sync logic for member _propertylead</summary>
		''' <param name="relatedEntity">Instance to set as the related entity of type entityType</param>
		Private Sub SetupSyncPropertylead(ByVal relatedEntity As IEntity2)
			DesetupSyncPropertylead(True, True)
			Me._propertylead = DirectCast(relatedEntity, PropertyleadEntity)
			MyBase.PerformSetupSyncRelatedEntity(_propertylead, New PropertyChangedEventHandler(AddressOf OnPropertyleadPropertyChanged), "Propertylead", Relations.PropertyleadEntityUsingProperty, True, New String() {})
		End Sub

		''' <summary>Handles property changed events of related entity of type PropertyleadEntity</summary>
		''' <param name="sender">The sender of the event</param>
		''' <param name="e">The event args</param>
		Private Sub OnPropertyleadPropertyChanged(ByVal sender As Object, ByVal e As System.ComponentModel.PropertyChangedEventArgs)
			Select Case e.PropertyName
				Case Else
					Exit Select
			End Select
		End Sub
		''' <summary>Removes the sync logic for member _repair_</summary>
		''' <param name="signalRelatedEntity">If set to true, it will call the related entity's UnsetRelatedEntity method</param>
		''' <param name="resetFKFields">if set to true it will also reset the FK fields pointing to the related entity</param>
		Private Sub DesetupSyncRepair_(ByVal signalRelatedEntity As Boolean, ByVal resetFKFields As Boolean)
			MyBase.PerformDesetupSyncRelatedEntity(_repair_, New PropertyChangedEventHandler(AddressOf OnRepair_PropertyChanged), "Repair_", Relations.RepairEntityUsingRepair, True, signalRelatedEntity, "File", resetFKFields, New Integer() {10})
			Me._repair_ = Nothing
		End Sub

		''' <summary>setups the sync logic for member _repair_</summary>
		''' <param name="relatedEntity">Instance to set as the related entity of type entityType</param>
		Private Sub SetupSyncRepair_(ByVal relatedEntity As IEntity2)
			DesetupSyncRepair_(True, True)
			Me._repair_ = DirectCast(relatedEntity, RepairEntity)
			MyBase.PerformSetupSyncRelatedEntity(_repair_, New PropertyChangedEventHandler(AddressOf OnRepair_PropertyChanged), "Repair_", Relations.RepairEntityUsingRepair, True, New String() {})
		End Sub

		''' <summary>Handles property changed events of related entity of type RepairEntity</summary>
		''' <param name="sender">The sender of the event</param>
		''' <param name="e">The event args</param>
		Private Sub OnRepair_PropertyChanged(ByVal sender As Object, ByVal e As System.ComponentModel.PropertyChangedEventArgs)
			Select Case e.PropertyName
				Case Else
					Exit Select
			End Select
		End Sub
		''' <summary>Removes the sync logic for member _document</summary>
		''' <param name="signalRelatedEntity">If set to true, it will call the related entity's UnsetRelatedEntity method</param>
		''' <param name="resetFKFields">if set to true it will also reset the FK fields pointing to the related entity</param>
		Private Sub DesetupSyncDocument(ByVal signalRelatedEntity As Boolean, ByVal resetFKFields As Boolean)
			' Unlike the four FK relations, this call passes False for the flag that is True for
			' them, never resets FK fields, and names field index 0 (Fileid) instead of an FK
			' column. The Document is matched on this entity's own key, and the back-reference
			' name is "File_", not "File".
			MyBase.PerformDesetupSyncRelatedEntity(_document, New PropertyChangedEventHandler(AddressOf OnDocumentPropertyChanged), "Document", Relations.DocumentEntityUsingDocumentid, False, signalRelatedEntity, "File_", False, New Integer() {0})
			Me._document = Nothing
		End Sub

		''' <summary>setups the sync logic for member _document</summary>
		''' <param name="relatedEntity">Instance to set as the related entity of type entityType</param>
		Private Sub SetupSyncDocument(ByVal relatedEntity As IEntity2)
			DesetupSyncDocument(True, True)
			Me._document = DirectCast(relatedEntity, DocumentEntity)
			MyBase.PerformSetupSyncRelatedEntity(_document, New PropertyChangedEventHandler(AddressOf OnDocumentPropertyChanged), "Document", Relations.DocumentEntityUsingDocumentid, False, New String() {})
		End Sub

		''' <summary>Handles property changed events of related entity of type DocumentEntity</summary>
		''' <param name="sender">The sender of the event</param>
		''' <param name="e">The event args</param>
		Private Sub OnDocumentPropertyChanged(ByVal sender As Object, ByVal e As System.ComponentModel.PropertyChangedEventArgs)
			Select Case e.PropertyName
				Case Else
					Exit Select
			End Select
		End Sub


		''' <summary>Initializes this empty entity writing the passed field collection to it and initializing the members of this class</summary>
		''' <param name="validator">The custom validator object for this FileEntity</param>
		''' <param name="fields">Empty Fields object to set as the fields for this entity.</param>
		Protected Overridable Sub InitClassEmpty(ByVal validator As IValidator, ByVal fields As IEntityFields2)
			' Fields must be assigned before IsNew, the validator and member setup. The key and
			' timestamp are written only after that, so they go through SetValue on the new
			' fields.
			Me.OnInitializing()
			Me.Fields = fields
			Me.IsNew = True
			Me.Validator = validator
			Me.InitClassMembers()
			If Me.Fields.State = SD.LLBLGen.Pro.ORMSupportClasses.EntityState.New Then
				' Only a fields object still in the New state gets a fresh key and creation time.
				' Fields passed to the fields constructor that were already fetched keep their
				' stored values. Guid.ToString() gives the 36-character hyphenated form, 32 hex
				' digits plus 4 hyphens.
				Me.Fileid = System.Guid.NewGuid().ToString()
				' DateTime.Now is the local clock of the machine creating the entity.
				Me.Createtimestamp = DateTime.Now
			End If
			' __LLBLGENPRO_USER_CODE_REGION_START InitClassEmpty
			' __LLBLGENPRO_USER_CODE_REGION_END

			Me.OnInitialized()
		End Sub

#Region "Custom Properties"
		''' <summary>Returns a new, empty strongly-typed RelationsFactory for Files which is the Factory to produce IRelation objects for this type (or derived type, if applicable). </summary>
		Public Shared ReadOnly Property Relations() As FileRelations
			Get
				' A new relations object is built on every read.
				Return New FileRelations()
			End Get
		End Property

		''' <summary>The custom properties for this entity type.</summary>
		Public Shared ReadOnly Property CustomProperties() As Dictionary(Of String, String)
			Get
				Return _customProperties
			End Get
		End Property

		''' <summary>Returns a prefetch path element which can be used for eager loading of related Contact_ entity. The eager loaded entity will be referenced by the Contact_ property of this entity.</summary>
		Public Shared ReadOnly Property PrefetchPathContact_() As IPrefetchPathElement2
			Get
				' A new element and collection are built on every read. The relation is
				' many-to-one and is stored through the "Contact_" member name.
				Return New SD.LLBLGen.Pro.ORMSupportClasses.PrefetchPathElement2(New AlneLio.RealEstate.Data.HelperClasses.EntityCollection(EntityFactoryCache2.GetEntityFactory(GetType(ContactEntityFactory))), Relations.ContactEntityUsingContact, CInt(AlneLio.RealEstate.Data.EntityType.FileEntity), CInt(AlneLio.RealEstate.Data.EntityType.ContactEntity), 0, Nothing, Nothing, Nothing, Nothing, "Contact_", SD.LLBLGen.Pro.ORMSupportClasses.RelationType.ManyToOne)
			End Get
		End Property

		''' <summary>Returns a prefetch path element which can be used for eager loading of related Lien_ entity. The eager loaded entity will be referenced by the Lien_ property of this entity.</summary>
		Public Shared ReadOnly Property PrefetchPathLien_() As IPrefetchPathElement2
			Get
				Return New SD.LLBLGen.Pro.ORMSupportClasses.PrefetchPathElement2(New AlneLio.RealEstate.Data.HelperClasses.EntityCollection(EntityFactoryCache2.GetEntityFactory(GetType(LienEntityFactory))), Relations.LienEntityUsingLien, CInt(AlneLio.RealEstate.Data.EntityType.FileEntity), CInt(AlneLio.RealEstate.Data.EntityType.LienEntity), 0, Nothing, Nothing, Nothing, Nothing, "Lien_", SD.LLBLGen.Pro.ORMSupportClasses.RelationType.ManyToOne)
			End Get
		End Property

		''' <summary>Returns a prefetch path element which can be used for eager loading of related Propertylead entity. The eager loaded entity will be referenced by the Propertylead property of this entity.</summary>
		Public Shared ReadOnly Property PrefetchPathPropertylead() As IPrefetchPathElement2
			Get
				Return New SD.LLBLGen.Pro.ORMSupportClasses.PrefetchPathElement2(New AlneLio.RealEstate.Data.HelperClasses.EntityCollection(EntityFactoryCache2.GetEntityFactory(GetType(PropertyleadEntityFactory))), Relations.PropertyleadEntityUsingProperty, CInt(AlneLio.RealEstate.Data.EntityType.FileEntity), CInt(AlneLio.RealEstate.Data.EntityType.PropertyleadEntity), 0, Nothing, Nothing, Nothing, Nothing, "Propertylead", SD.LLBLGen.Pro.ORMSupportClasses.RelationType.ManyToOne)
			End Get
		End Property

		''' <summary>Returns a prefetch path element which can be used for eager loading of related Repair_ entity. The eager loaded entity will be referenced by the Repair_ property of this entity.</summary>
		Public Shared ReadOnly Property PrefetchPathRepair_() As IPrefetchPathElement2
			Get
				Return New SD.LLBLGen.Pro.ORMSupportClasses.PrefetchPathElement2(New AlneLio.RealEstate.Data.HelperClasses.EntityCollection(EntityFactoryCache2.GetEntityFactory(GetType(RepairEntityFactory))), Relations.RepairEntityUsingRepair, CInt(AlneLio.RealEstate.Data.EntityType.FileEntity), CInt(AlneLio.RealEstate.Data.EntityType.RepairEntity), 0, Nothing, Nothing, Nothing, Nothing, "Repair_", SD.LLBLGen.Pro.ORMSupportClasses.RelationType.ManyToOne)
			End Get
		End Property

		''' <summary>Returns a prefetch path element which can be used for eager loading of related Document entity. The eager loaded entity will be referenced by the Document property of this entity.</summary>
		Public Shared ReadOnly Property PrefetchPathDocument() As IPrefetchPathElement2
			Get
				' Unlike the other paths this one is one-to-one, matching the shared key in
				' GetRelationInfoDocument.
				Return New SD.LLBLGen.Pro.ORMSupportClasses.PrefetchPathElement2(New AlneLio.RealEstate.Data.HelperClasses.EntityCollection(EntityFactoryCache2.GetEntityFactory(GetType(DocumentEntityFactory))), Relations.DocumentEntityUsingDocumentid, CInt(AlneLio.RealEstate.Data.EntityType.FileEntity), CInt(AlneLio.RealEstate.Data.EntityType.DocumentEntity), 0, Nothing, Nothing, Nothing, Nothing, "Document", SD.LLBLGen.Pro.ORMSupportClasses.RelationType.OneToOne)
			End Get
		End Property

		''' <summary>The custom properties for this entity type.</summary>
		<Browsable(False), XmlIgnoreAttribute()> _
		Public Overrides ReadOnly Property CustomPropertiesOfType() As Dictionary(Of String, String)
			Get
				Return FileEntity.CustomProperties
			End Get
		End Property

		''' <summary>The custom properties for the type of this entity instance.</summary>
		Public Shared ReadOnly Property FieldsCustomProperties() As Dictionary(Of String, Dictionary(Of String, String))
			Get
				Return _fieldsCustomProperties
			End Get
		End Property

		''' <summary>The custom properties for the type of this entity instance.</summary>
		<XmlIgnoreAttribute(), Browsable(False)> _
		Public Overrides ReadOnly Property FieldsCustomPropertiesOfType() As Dictionary(Of String, Dictionary(Of String, String))
			Get
				Return FileEntity.FieldsCustomProperties
			End Get
		End Property


#End Region

#Region "Custom Property Wrapper Declarations"
		''' <summary>Wrapper for field </summary>
		Public Overridable Property Fileid() As System.String
			Get
				' The key is a GUID string, assigned in InitClassEmpty for new entities unless a
				' constructor overrides it.
				Return CType(Me.GetValue(CInt(FileFieldIndex.Fileid), True), System.String)
			End Get
			Set(ByVal value As System.String)
				Me.SetValue(CInt(FileFieldIndex.Fileid), value)
			End Set
		End Property

		''' <summary>Wrapper for field </summary>
		Public Overridable Property Filename() As System.String
			Get
				Return CType(Me.GetValue(CInt(FileFieldIndex.Filename), True), System.String)
			End Get
			Set(ByVal value As System.String)
				Me.SetValue(CInt(FileFieldIndex.Filename), value)
			End Set
		End Property

		''' <summary>Wrapper for field </summary>
		Public Overridable Property Description() As System.String
			Get
				Return CType(Me.GetValue(CInt(FileFieldIndex.Description), True), System.String)
			End Get
			Set(ByVal value As System.String)
				Me.SetValue(CInt(FileFieldIndex.Description), value)
			End Set
		End Property

		''' <summary>Wrapper for field </summary>
		Public Overridable Property Updatetimestamp() As System.DateTime
			Get
				' Reading a NULL timestamp depends on what GetValue returns for NULL.
				' TestCurrentFieldValueForNull can check for NULL first.
				Return CType(Me.GetValue(CInt(FileFieldIndex.Updatetimestamp), True), System.DateTime)
			End Get
			Set(ByVal value As System.DateTime)
				Me.SetValue(CInt(FileFieldIndex.Updatetimestamp), value)
			End Set
		End Property

		''' <summary>Wrapper for field </summary>
		Public Overridable Property Createtimestamp() As System.DateTime
			Get
				Return CType(Me.GetValue(CInt(FileFieldIndex.Createtimestamp), True), System.DateTime)
			End Get
			Set(ByVal value As System.DateTime)
				Me.SetValue(CInt(FileFieldIndex.Createtimestamp), value)
			End Set
		End Property

		''' <summary>Wrapper for field </summary>
		Public Overridable Property Createuser() As System.String
			Get
				Return CType(Me.GetValue(CInt(FileFieldIndex.Createuser), True), System.String)
			End Get
			Set(ByVal value As System.String)
				Me.SetValue(CInt(FileFieldIndex.Createuser), value)
			End Set
		End Property

		''' <summary>Wrapper for field </summary>
		Public Overridable Property Updateuser() As System.String
			Get
				Return CType(Me.GetValue(CInt(FileFieldIndex.Updateuser), True), System.String)
			End Get
			Set(ByVal value As System.String)
				Me.SetValue(CInt(FileFieldIndex.Updateuser), value)
			End Set
		End Property

		''' <summary>Wrapper for field </summary>
		Public Overridable Property Contact() As System.String
			Get
				' This holds the key of the linked Contact and is the field that
				' GetRelationInfoContact_ filters on. A new value drops the loaded Contact_
				' through PerformDesyncSetupFKFieldChange.
				Return CType(Me.GetValue(CInt(FileFieldIndex.Contact), True), System.String)
			End Get
			Set(ByVal value As System.String)
				Me.SetValue(CInt(FileFieldIndex.Contact), value)
			End Set
		End Property

		''' <summary>Wrapper for field </summary>
		Public Overridable Property Lien() As System.String
			Get
				Return CType(Me.GetValue(CInt(FileFieldIndex.Lien), True), System.String)
			End Get
			Set(ByVal value As System.String)
				Me.SetValue(CInt(FileFieldIndex.Lien), value)
			End Set
		End Property

		''' <summary>Wrapper for field </summary>
		Public Overridable Property [Property]() As System.String
			Get
				Return CType(Me.GetValue(CInt(FileFieldIndex.[Property]), True), System.String)
			End Get
			Set(ByVal value As System.String)
				Me.SetValue(CInt(FileFieldIndex.[Property]), value)
			End Set
		End Property

		''' <summary>Wrapper for field </summary>
		Public Overridable Property Repair() As System.String
			Get
				Return CType(Me.GetValue(CInt(FileFieldIndex.Repair), True), System.String)
			End Get
			Set(ByVal value As System.String)
				Me.SetValue(CInt(FileFieldIndex.Repair), value)
			End Set
		End Property


		''' <summary>Gets / sets related entity of type 'ContactEntity' which has to be set using a fetch action earlier. If not set, the property Contact_ will be Nothing.</summary>
		<Browsable(False)> _
		Public Overridable Property Contact_() As ContactEntity
			Get
				Return _contact_
			End Get
			Set(ByVal value As ContactEntity)
				' During deserialization the related entity is wired directly and not signalled.
				' Outside deserialization the link is requested from the Contact side under the
				' name "File", and _contact_ is not assigned in this setter.
				If Me.IsDeserializing Then
					Me.SetupSyncContact_(value)
				Else
					' Assigning Nothing when no Contact is loaded does nothing. Otherwise the
					' current Contact is asked to unlink this entity.
					If value Is Nothing Then
						If Not Me._contact_ Is Nothing Then
							Me._contact_.UnsetRelatedEntity(Me, "File")
						End If
					Else
						DirectCast(value, IEntity2).SetRelatedEntity(Me, "File")
					End If
				End If
			End Set
		End Property

		''' <summary>Gets / sets related entity of type 'LienEntity' which has to be set using a fetch action earlier. If not set, the property Lien_ will be Nothing.</summary>
		<Browsable(False)> _
		Public Overridable Property Lien_() As LienEntity
			Get
				Return _lien_
			End Get
			Set(ByVal value As LienEntity)
				If Me.IsDeserializing Then
					Me.SetupSyncLien_(value)
				Else
					If value Is Nothing Then
						If Not Me._lien_ Is Nothing Then
							Me._lien_.UnsetRelatedEntity(Me, "File")
						End If
					Else
						DirectCast(value, IEntity2).SetRelatedEntity(Me, "File")
					End If
				End If
			End Set
		End Property

		''' <summary>Gets / sets related entity of type 'PropertyleadEntity' which has to be set using a fetch action earlier. If not set, the property Propertylead will be Nothing.</summary>
		<Browsable(False)> _
		Public Overridable Property Propertylead() As PropertyleadEntity
			Get
				Return _propertylead
			End Get
			Set(ByVal value As PropertyleadEntity)
				If Me.IsDeserializing Then
					Me.SetupSyncPropertylead(value)
				Else
					If value Is Nothing Then
						If Not Me._propertylead Is Nothing Then
							Me._propertylead.UnsetRelatedEntity(Me, "File")
						End If
					Else
						DirectCast(value, IEntity2).SetRelatedEntity(Me, "File")
					End If
				End If
			End Set
		End Property

		''' <summary>Gets / sets related entity of type 'RepairEntity' which has to be set using a fetch action earlier. If not set, the property Repair_ will be Nothing.</summary>
		<Browsable(False)> _
		Public Overridable Property Repair_() As RepairEntity
			Get
				Return _repair_
			End Get
			Set(ByVal value As RepairEntity)
				If Me.IsDeserializing Then
					Me.SetupSyncRepair_(value)
				Else
					If value Is Nothing Then
						If Not Me._repair_ Is Nothing Then
							Me._repair_.UnsetRelatedEntity(Me, "File")
						End If
					Else
						DirectCast(value, IEntity2).SetRelatedEntity(Me, "File")
					End If
				End If
			End Set
		End Property

		''' <summary>Gets / sets related entity of type 'DocumentEntity' which has to be set using a fetch action earlier. If not set, the property Document will be Nothing.</summary>
		<Browsable(False)> _
		Public Overridable Property Document() As DocumentEntity
			Get
				Return _document
			End Get
			Set(ByVal value As DocumentEntity)
				' Document is set from both sides inside this setter. The four other setters only
				' ask the related entity to link.
				If Me.IsDeserializing Then
					Me.SetupSyncDocument(value)
				Else
					If value Is Nothing Then
						' Clearing unhooks the current Document, if one is set, and signals it to
						' drop this entity.
						Me.DesetupSyncDocument(True, True)
					Else
						Dim relatedEntity As IEntity2 = value
						' The Document is told about this entity first, under "File_". The
						' SetupSyncDocument call then stores and subscribes it locally.
						relatedEntity.SetRelatedEntity(Me, "File_")
						Me.SetupSyncDocument(relatedEntity)
					End If
				End If
			End Set
		End Property

#End Region


	End Class
End Namespace
