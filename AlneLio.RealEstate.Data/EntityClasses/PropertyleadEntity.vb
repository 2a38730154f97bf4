Imports System
Imports System.Data
Imports System.Collections
Imports System.Collections.Generic
Imports System.ComponentModel
Imports System.Drawing
Imports SD.LLBLGen.Pro.ORMSupportClasses
Imports SD.LLBLGen.Pro.DQE.Firebird
Imports AlneLio.RealEstate.Data.RelationClasses
Imports AlneLio.RealEstate.Data.HelperClasses
Imports AlneLio.RealEstate.Data.FactoryClasses
Imports AlneLio.RealEstate.Data.EntityClasses

Namespace EntityClasses
	''' <summary>
	''' Entity class which represents the entity 'Propertylead'.<br/><br/>
	''' </summary>
	<Serializable()> _
	Public Class PropertyleadEntity
		Inherits PropertyEntity
		Implements DevExpress.Data.IDataDictionary

#Region "Class Member Declarations"
		''' <summary>
		''' Backing fields for the thirteen one-to-many child collections, declared in the order
		''' that GetMemberEntityCollections, GetObjectData, the queue methods and InitClassMembers
		''' also use. Each field stays Nothing until one of three things happens: its property is
		''' first read, the deserialization constructor restores it, or
		''' GetFromMemberEntityCollectionsQueue assigns it. Methods that must not create a
		''' collection read these fields directly. Methods that may create one read the properties
		''' instead.
		''' </summary>
		Private WithEvents _buyeroffer As EntityCollection(Of BuyerofferEntity)
		Private WithEvents _doorknockerschedule As EntityCollection(Of DoorknockerscheduleEntity)
		Private WithEvents _file As EntityCollection(Of FileEntity)
		Private WithEvents _lien As EntityCollection(Of LienEntity)
		Private WithEvents _loanpacket As EntityCollection(Of LoanpacketEntity)
		Private WithEvents _propertycomparable As EntityCollection(Of PropertycomparableEntity)
		Private WithEvents _propertycostestimate As EntityCollection(Of PropertycostestimateEntity)
		Private WithEvents _propertyowner As EntityCollection(Of PropertyownerEntity)
		Private WithEvents _propertyreminder As EntityCollection(Of PropertyreminderEntity)
		Private WithEvents _propertyrepairestimate As EntityCollection(Of PropertyrepairestimateEntity)
		Private WithEvents _propertytrustee As EntityCollection(Of PropertytrusteeEntity)
		Private WithEvents _purchaseoffer As EntityCollection(Of PurchaseofferEntity)
		Private WithEvents _shortsalecomparable As EntityCollection(Of ShortsalecomparableEntity)
		''' <summary>
		''' Seven collections reached through an intermediate child; each name pairs the target type
		''' with the linking entity, for example buyers through loan packets. Their properties mark
		''' them read-only when creating them and give them no containing entity. They are left out
		''' of GetMemberEntityCollections, SetRelatedEntity and UnsetRelatedEntity. Serialization,
		''' the queue methods, GetRelatedData and AddInternalsToContext do include them.
		''' </summary>
		Private WithEvents _buyerCollectionViaLoanpacket As EntityCollection(Of BuyerEntity)
		Private WithEvents _comparablepropertyCollectionViaPropertycomparable As EntityCollection(Of ComparablepropertyEntity)
		Private WithEvents _contactCollectionViaBuyeroffer As EntityCollection(Of ContactEntity)
		Private WithEvents _doorknockerCollectionViaDoorknockerschedule As EntityCollection(Of DoorknockerEntity)
		Private WithEvents _reminderCollectionViaPropertyreminder As EntityCollection(Of ReminderEntity)
		Private WithEvents _sellerCollectionViaPropertyowner As EntityCollection(Of SellerEntity)
		Private WithEvents _trusteeCollectionViaPropertytrustee As EntityCollection(Of TrusteeEntity)
		''' <summary>
		''' The related agent object, kept apart from the Agent string field that holds its key.
		''' Only SetupSyncAgent_ and the deserialization constructor give it a non-Nothing value,
		''' and DesetupSyncAgent_ always clears it. Assigning the field anywhere else would skip the
		''' event wiring those methods perform.
		''' </summary>
		Private WithEvents _agent_ As AgentEntity
		''' <summary>
		''' Bird dog counterpart of _agent_, paired with the Birdog key field and kept by
		''' SetupSyncBirdog_ and DesetupSyncBirdog_ in the same way.
		''' </summary>
		Private WithEvents _birdog_ As BirdogEntity

		''' <summary>
		''' Type-level custom properties, shared by every instance and filled once by the shared
		''' constructor. CustomProperties and CustomPropertiesOfType hand out this same dictionary,
		''' so an entry added through either is seen by every lead for the life of the process.
		''' </summary>
		Private Shared _customProperties As Dictionary(Of String, String)
		''' <summary>
		''' Per-field custom properties, keyed by field name, each mapped to its own inner
		''' dictionary. FieldsCustomProperties and FieldsCustomPropertiesOfType expose this same
		''' object. Reading a name outside the seventeen keys through the indexer throws
		''' KeyNotFoundException, while TryGetValue returns False instead.
		''' </summary>
		Private Shared _fieldsCustomProperties As Dictionary(Of String, Dictionary(Of String, String))
#End Region

		''' <summary>Static CTor for setting up custom property hashtables. Is executed before the first instance of this entity class or derived classes is constructed.</summary>
		Shared Sub New()
			' A Shared Sub New also runs before the first access to any shared member, so
			' CustomProperties and FieldsCustomProperties are already filled when first read.
			SetupCustomPropertyHashtables
		End Sub

		''' <summary>CTor</summary>
		Public Sub New()
			' The same name string is used for the inheritance lookups in GetInheritanceInfo,
			' GetEntityTypeFilter and CheckIfIsSubTypeOf.
			Me.SetName("PropertyleadEntity")
		End Sub

		''' <summary>CTor</summary>
		''' <remarks>For framework usage.</remarks>
		Public Sub New(ByVal fields As IEntityFields2)
			' The caller supplies a ready field set, which goes to the base constructor unchanged.
			' As in every constructor here, SetName runs only after the base class has finished
			' building the entity.
			MyBase.New(fields)
			Me.SetName("PropertyleadEntity")
		End Sub

		''' <summary>CTor</summary>
		''' <param name="validator">The custom validator object for this PropertyleadEntity</param>
		Public Sub New(ByVal validator As IValidator)
			' The validator is handed to the base class only. Nothing in this class reads it
			' again, so validation depends entirely on what the base class does with it.
			MyBase.New(validator)
			Me.SetName("PropertyleadEntity")
		End Sub

		''' <summary>CTor</summary>
		''' <param name="propertyleadid">PK value for PropertyleadEntity which data should be fetched into this PropertyleadEntity object</param>
		Public Sub New(ByVal propertyleadid As System.String)
			' The key goes to the base constructor; SetName runs after the base class has
			' finished.
			MyBase.New(propertyleadid)
			Me.SetName("PropertyleadEntity")
		End Sub

		''' <summary>CTor</summary>
		''' <param name="propertyleadid">PK value for PropertyleadEntity which data should be fetched into this PropertyleadEntity object</param>
		''' <param name="validator">The custom validator object for this PropertyleadEntity</param>
		Public Sub New(ByVal propertyleadid As System.String, ByVal validator As IValidator)
			' Same as the key-only constructor, except that the validator is forwarded to the base
			' class in the same call.
			MyBase.New(propertyleadid, validator)
			Me.SetName("PropertyleadEntity")
		End Sub

		''' <summary>Protected CTor for deserialization</summary>
		<System.Diagnostics.CodeAnalysis.SuppressMessage("Microsoft.Usage", "CA2229")> _
		<System.Diagnostics.CodeAnalysis.SuppressMessage("Microsoft.Usage", "CA2219")> _
		<System.ComponentModel.EditorBrowsable(System.ComponentModel.EditorBrowsableState.Never)> _
		Protected Sub New(ByVal info As System.Runtime.Serialization.SerializationInfo, ByVal context As System.Runtime.Serialization.StreamingContext)
			' MyBase.New reads the base class's own entries first. SerializationInfo looks values
			' up by name, so the GetValue calls below need not follow the order in which
			' GetObjectData wrote them. Only the key names and the types have to agree.
			MyBase.New(info, context)
			' Must use the same test as GetObjectData. With Fast optimization no related-member
			' keys are written, so none may be read here. Outside Fast mode every key below is
			' always written, possibly as Nothing.
			If SerializationHelper.Optimization <> SerializationOptimization.Fast Then
				' Each key string must match the one GetObjectData adds.
				' SerializationInfo.GetValue throws when a key is missing, so renaming a key on
				' one side only breaks deserialization of every lead.
				Me._buyeroffer = CType(info.GetValue("_buyeroffer", GetType(EntityCollection(Of BuyerofferEntity))), EntityCollection(Of BuyerofferEntity))
				Me._doorknockerschedule = CType(info.GetValue("_doorknockerschedule", GetType(EntityCollection(Of DoorknockerscheduleEntity))), EntityCollection(Of DoorknockerscheduleEntity))
				Me._file = CType(info.GetValue("_file", GetType(EntityCollection(Of FileEntity))), EntityCollection(Of FileEntity))
				Me._lien = CType(info.GetValue("_lien", GetType(EntityCollection(Of LienEntity))), EntityCollection(Of LienEntity))
				Me._loanpacket = CType(info.GetValue("_loanpacket", GetType(EntityCollection(Of LoanpacketEntity))), EntityCollection(Of LoanpacketEntity))
				Me._propertycomparable = CType(info.GetValue("_propertycomparable", GetType(EntityCollection(Of PropertycomparableEntity))), EntityCollection(Of PropertycomparableEntity))
				Me._propertycostestimate = CType(info.GetValue("_propertycostestimate", GetType(EntityCollection(Of PropertycostestimateEntity))), EntityCollection(Of PropertycostestimateEntity))
				Me._propertyowner = CType(info.GetValue("_propertyowner", GetType(EntityCollection(Of PropertyownerEntity))), EntityCollection(Of PropertyownerEntity))
				Me._propertyreminder = CType(info.GetValue("_propertyreminder", GetType(EntityCollection(Of PropertyreminderEntity))), EntityCollection(Of PropertyreminderEntity))
				Me._propertyrepairestimate = CType(info.GetValue("_propertyrepairestimate", GetType(EntityCollection(Of PropertyrepairestimateEntity))), EntityCollection(Of PropertyrepairestimateEntity))
				Me._propertytrustee = CType(info.GetValue("_propertytrustee", GetType(EntityCollection(Of PropertytrusteeEntity))), EntityCollection(Of PropertytrusteeEntity))
				Me._purchaseoffer = CType(info.GetValue("_purchaseoffer", GetType(EntityCollection(Of PurchaseofferEntity))), EntityCollection(Of PurchaseofferEntity))
				Me._shortsalecomparable = CType(info.GetValue("_shortsalecomparable", GetType(EntityCollection(Of ShortsalecomparableEntity))), EntityCollection(Of ShortsalecomparableEntity))
				' The many-to-many collections come back through the same GetValue path. Their
				' property getters set IsReadOnly only when the field is Nothing, and a restored
				' field is not Nothing. The getters therefore never apply the read-only flag to a
				' restored collection.
				Me._buyerCollectionViaLoanpacket = CType(info.GetValue("_buyerCollectionViaLoanpacket", GetType(EntityCollection(Of BuyerEntity))), EntityCollection(Of BuyerEntity))
				Me._comparablepropertyCollectionViaPropertycomparable = CType(info.GetValue("_comparablepropertyCollectionViaPropertycomparable", GetType(EntityCollection(Of ComparablepropertyEntity))), EntityCollection(Of ComparablepropertyEntity))
				Me._contactCollectionViaBuyeroffer = CType(info.GetValue("_contactCollectionViaBuyeroffer", GetType(EntityCollection(Of ContactEntity))), EntityCollection(Of ContactEntity))
				Me._doorknockerCollectionViaDoorknockerschedule = CType(info.GetValue("_doorknockerCollectionViaDoorknockerschedule", GetType(EntityCollection(Of DoorknockerEntity))), EntityCollection(Of DoorknockerEntity))
				Me._reminderCollectionViaPropertyreminder = CType(info.GetValue("_reminderCollectionViaPropertyreminder", GetType(EntityCollection(Of ReminderEntity))), EntityCollection(Of ReminderEntity))
				Me._sellerCollectionViaPropertyowner = CType(info.GetValue("_sellerCollectionViaPropertyowner", GetType(EntityCollection(Of SellerEntity))), EntityCollection(Of SellerEntity))
				Me._trusteeCollectionViaPropertytrustee = CType(info.GetValue("_trusteeCollectionViaPropertytrustee", GetType(EntityCollection(Of TrusteeEntity))), EntityCollection(Of TrusteeEntity))
				' The agent is written straight into the field, not through Agent_ or
				' SetupSyncAgent_. The PropertyChanged wiring those paths perform is therefore not
				' done in this constructor.
				Me._agent_ = CType(info.GetValue("_agent_", GetType(AgentEntity)), AgentEntity)
				' The restored agent gets the AfterSave handler again. The field is Nothing when
				' the lead had no agent or was marked for deletion when serialized, and then no
				' handler is added.
				If (Not Me._agent_ Is Nothing) Then
					AddHandler Me._agent_.AfterSave, AddressOf OnEntityAfterSave
				End If
				' The bird dog is restored and given its AfterSave handler exactly as the agent is
				' above. It is likewise Nothing when Nothing was written under its key.
				Me._birdog_ = CType(info.GetValue("_birdog_", GetType(BirdogEntity)), BirdogEntity)
				If (Not Me._birdog_ Is Nothing) Then
					AddHandler Me._birdog_.AfterSave, AddressOf OnEntityAfterSave
				End If

				' Runs only after every member above has been assigned, so the fixup sees the full
				' set of restored related objects.
				Me.FixupDeserialization(FieldInfoProviderSingleton.GetInstance())
			End If
		End Sub

		''' <summary>
		''' Changing the Agent or Birdog key field drops the cached related object so it cannot
		''' disagree with the new key. True signals the old related entity. False leaves the key
		''' fields alone, since they hold the value being set.
		''' </summary>
		Protected Overrides Sub PerformDesyncSetupFKFieldChange(ByVal fieldIndex As Integer)
			' The integer index is cast to PropertyleadFieldIndex only for the comparison. The two
			' cases cover the key fields that have a cached related object in this class. Any
			' other index, including one with no enum member, goes to the base class unchanged.
			Select Case CType(fieldIndex, PropertyleadFieldIndex)
				Case PropertyleadFieldIndex.Birdog
					' Worked case: a lead whose _birdog_ holds bird dog X gets its Birdog field
					' set to another key. This branch runs DesetupSyncBirdog_(True, False), so X
					' is signalled and the Birdog field keeps the new value. _birdog_ ends as
					' Nothing, because DesetupSyncBirdog_ clears the member whatever the flags
					' are.
					DesetupSyncBirdog_(True, False)
				Case PropertyleadFieldIndex.Agent
					' Same sequence for the agent: the old agent is signalled, the new Agent value
					' stays, and _agent_ ends as Nothing.
					DesetupSyncAgent_(True, False)
				Case Else
					MyBase.PerformDesyncSetupFKFieldChange(fieldIndex)
			End Select
		End Sub

		''' <summary>
		''' Adds or assigns a related entity by member name without raising OnRelatedEntitySet,
		''' which SetRelatedEntity does raise. The names match those in MemberNames. Each CType
		''' throws InvalidCastException when the entity's runtime type does not fit the named
		''' member, for example a LienEntity passed with "File".
		''' </summary>
		<System.ComponentModel.EditorBrowsable(System.ComponentModel.EditorBrowsableState.Never)> _
		Public Overrides Sub SetRelatedEntityProperty(ByVal propertyName As System.String, ByVal entity As SD.LLBLGen.Pro.ORMSupportClasses.IEntity2)
			Select Case propertyName
				Case "Agent_"
					' Goes through the Agent_ setter, so the deserializing and non-deserializing
					' paths there apply.
					Me.Agent_ = CType(entity, AgentEntity)
				Case "Birdog_"
					Me.Birdog_ = CType(entity, BirdogEntity)

				Case "Buyeroffer"
					' Reading the property creates the collection if needed, so Add never runs
					' against Nothing.
					Me.Buyeroffer.Add(CType(entity, BuyerofferEntity))
				Case "Doorknockerschedule"
					Me.Doorknockerschedule.Add(CType(entity, DoorknockerscheduleEntity))
				Case "File"
					Me.File.Add(CType(entity, FileEntity))
				Case "Lien"
					Me.Lien.Add(CType(entity, LienEntity))
				Case "Loanpacket"
					Me.Loanpacket.Add(CType(entity, LoanpacketEntity))
				Case "Propertycomparable"
					Me.Propertycomparable.Add(CType(entity, PropertycomparableEntity))
				Case "Propertycostestimate"
					Me.Propertycostestimate.Add(CType(entity, PropertycostestimateEntity))
				Case "Propertyowner"
					Me.Propertyowner.Add(CType(entity, PropertyownerEntity))
				Case "Propertyreminder"
					Me.Propertyreminder.Add(CType(entity, PropertyreminderEntity))
				Case "Propertyrepairestimate"
					Me.Propertyrepairestimate.Add(CType(entity, PropertyrepairestimateEntity))
				Case "Propertytrustee"
					Me.Propertytrustee.Add(CType(entity, PropertytrusteeEntity))
				Case "Purchaseoffer"
					Me.Purchaseoffer.Add(CType(entity, PurchaseofferEntity))
				Case "Shortsalecomparable"
					Me.Shortsalecomparable.Add(CType(entity, ShortsalecomparableEntity))

				Case "BuyerCollectionViaLoanpacket"
					' Many-to-many collections are read-only to callers. The flag is lifted only
					' around this Add and restored immediately after.
					Me.BuyerCollectionViaLoanpacket.IsReadOnly = False
					Me.BuyerCollectionViaLoanpacket.Add(CType(entity, BuyerEntity))
					Me.BuyerCollectionViaLoanpacket.IsReadOnly = True
				Case "ComparablepropertyCollectionViaPropertycomparable"
					Me.ComparablepropertyCollectionViaPropertycomparable.IsReadOnly = False
					Me.ComparablepropertyCollectionViaPropertycomparable.Add(CType(entity, ComparablepropertyEntity))
					Me.ComparablepropertyCollectionViaPropertycomparable.IsReadOnly = True
				Case "ContactCollectionViaBuyeroffer"
					Me.ContactCollectionViaBuyeroffer.IsReadOnly = False
					Me.ContactCollectionViaBuyeroffer.Add(CType(entity, ContactEntity))
					Me.ContactCollectionViaBuyeroffer.IsReadOnly = True
				Case "DoorknockerCollectionViaDoorknockerschedule"
					Me.DoorknockerCollectionViaDoorknockerschedule.IsReadOnly = False
					Me.DoorknockerCollectionViaDoorknockerschedule.Add(CType(entity, DoorknockerEntity))
					Me.DoorknockerCollectionViaDoorknockerschedule.IsReadOnly = True
				Case "ReminderCollectionViaPropertyreminder"
					Me.ReminderCollectionViaPropertyreminder.IsReadOnly = False
					Me.ReminderCollectionViaPropertyreminder.Add(CType(entity, ReminderEntity))
					Me.ReminderCollectionViaPropertyreminder.IsReadOnly = True
				Case "SellerCollectionViaPropertyowner"
					Me.SellerCollectionViaPropertyowner.IsReadOnly = False
					Me.SellerCollectionViaPropertyowner.Add(CType(entity, SellerEntity))
					Me.SellerCollectionViaPropertyowner.IsReadOnly = True
				Case "TrusteeCollectionViaPropertytrustee"
					Me.TrusteeCollectionViaPropertytrustee.IsReadOnly = False
					Me.TrusteeCollectionViaPropertytrustee.Add(CType(entity, TrusteeEntity))
					Me.TrusteeCollectionViaPropertytrustee.IsReadOnly = True
				Case Else
					MyBase.SetRelatedEntityProperty(propertyName, entity)
			End Select
		End Sub

		<System.ComponentModel.EditorBrowsable(System.ComponentModel.EditorBrowsableState.Never)> _
		Protected Overrides Function CheckOneWayRelations(ByVal propertyName As System.String) As Boolean
			' The counter is never raised, so for Nothing the result is whatever the base class
			' answers; every named relation also goes to the base class.
			Dim numberOfOneWayRelations As Integer = 0
			Select Case propertyName
				Case Nothing
					Return ((numberOfOneWayRelations > 0) Or MyBase.CheckOneWayRelations(Nothing))
				Case Else
					Return MyBase.CheckOneWayRelations(propertyName)
			End Select
		End Function

		''' <summary>
		''' Every handled case raises OnRelatedEntitySet only after the member has changed, so a
		''' listener that reads the lead during the event already sees the new state.
		''' </summary>
		<System.ComponentModel.EditorBrowsable(System.ComponentModel.EditorBrowsableState.Never)> _
		Public Overrides Sub SetRelatedEntity(ByVal relatedEntity As SD.LLBLGen.Pro.ORMSupportClasses.IEntity2, ByVal fieldName As String)
			Select Case fieldName
				Case "Agent_"
					' SetupSyncAgent_ replaces any current agent; OnRelatedEntitySet is raised
					' only after the member is set.
					Me.SetupSyncAgent_(relatedEntity)
					OnRelatedEntitySet(relatedEntity, fieldName)
				Case "Birdog_"
					' SetupSyncBirdog_ first detaches any current bird dog, signalling it and
					' resetting the Birdog key field. It then stores and wires the new one before
					' the event is raised.
					Me.SetupSyncBirdog_(relatedEntity)
					OnRelatedEntitySet(relatedEntity, fieldName)

				' The many-to-many collections are not handled here and fall through to the base
				' class, unlike in SetRelatedEntityProperty.
				Case "Buyeroffer"
					' The Buyeroffer property creates the collection and registers this lead as
					' its container before the Add runs. An entity added this way therefore lands
					' in a collection that already knows its owning lead.
					Me.Buyeroffer.Add(CType(relatedEntity, BuyerofferEntity))
					OnRelatedEntitySet(relatedEntity, fieldName)
				Case "Doorknockerschedule"
					Me.Doorknockerschedule.Add(CType(relatedEntity, DoorknockerscheduleEntity))
					OnRelatedEntitySet(relatedEntity, fieldName)
				Case "File"
					Me.File.Add(CType(relatedEntity, FileEntity))
					OnRelatedEntitySet(relatedEntity, fieldName)
				Case "Lien"
					Me.Lien.Add(CType(relatedEntity, LienEntity))
					OnRelatedEntitySet(relatedEntity, fieldName)
				Case "Loanpacket"
					Me.Loanpacket.Add(CType(relatedEntity, LoanpacketEntity))
					OnRelatedEntitySet(relatedEntity, fieldName)
				Case "Propertycomparable"
					Me.Propertycomparable.Add(CType(relatedEntity, PropertycomparableEntity))
					OnRelatedEntitySet(relatedEntity, fieldName)
				Case "Propertycostestimate"
					Me.Propertycostestimate.Add(CType(relatedEntity, PropertycostestimateEntity))
					OnRelatedEntitySet(relatedEntity, fieldName)
				Case "Propertyowner"
					Me.Propertyowner.Add(CType(relatedEntity, PropertyownerEntity))
					OnRelatedEntitySet(relatedEntity, fieldName)
				Case "Propertyreminder"
					Me.Propertyreminder.Add(CType(relatedEntity, PropertyreminderEntity))
					OnRelatedEntitySet(relatedEntity, fieldName)
				Case "Propertyrepairestimate"
					Me.Propertyrepairestimate.Add(CType(relatedEntity, PropertyrepairestimateEntity))
					OnRelatedEntitySet(relatedEntity, fieldName)
				Case "Propertytrustee"
					Me.Propertytrustee.Add(CType(relatedEntity, PropertytrusteeEntity))
					OnRelatedEntitySet(relatedEntity, fieldName)
				Case "Purchaseoffer"
					Me.Purchaseoffer.Add(CType(relatedEntity, PurchaseofferEntity))
					OnRelatedEntitySet(relatedEntity, fieldName)
				Case "Shortsalecomparable"
					Me.Shortsalecomparable.Add(CType(relatedEntity, ShortsalecomparableEntity))
					OnRelatedEntitySet(relatedEntity, fieldName)
				Case Else
					MyBase.SetRelatedEntity(relatedEntity, fieldName)
			End Select
		End Sub

		<System.ComponentModel.EditorBrowsable(System.ComponentModel.EditorBrowsableState.Never)> _
		Public Overrides Sub UnsetRelatedEntity(ByVal relatedEntity As SD.LLBLGen.Pro.ORMSupportClasses.IEntity2, ByVal fieldName As String, ByVal signalRelatedEntityManyToOne As Boolean)
			' Removes a related entity by member name and raises OnRelatedEntityUnset afterwards.
			' The Agent_ and Birdog_ branches do not use signalRelatedEntityManyToOne; they always
			' pass fixed flags to their desync method.
			Select Case fieldName
				Case "Agent_"
					' Here the related entity starts the unset, so it is not signalled back
					' (False), and the Agent key field is reset (True).
					Me.DesetupSyncAgent_(False, True)
					OnRelatedEntityUnset(relatedEntity, fieldName)
				Case "Birdog_"
					' Same fixed flags for the bird dog: no signal back, the Birdog key field is
					' reset, and _birdog_ is cleared.
					Me.DesetupSyncBirdog_(False, True)
					OnRelatedEntityUnset(relatedEntity, fieldName)

				Case "Buyeroffer"
					' signalRelatedEntityManyToOne is passed on unchanged to the removal.
					MyBase.PerformRelatedEntityRemoval(Me.Buyeroffer, relatedEntity, signalRelatedEntityManyToOne)
					OnRelatedEntityUnset(relatedEntity, fieldName)
				Case "Doorknockerschedule"
					MyBase.PerformRelatedEntityRemoval(Me.Doorknockerschedule, relatedEntity, signalRelatedEntityManyToOne)
					OnRelatedEntityUnset(relatedEntity, fieldName)
				Case "File"
					' Reading Me.File creates an empty collection when none exists, so removal
					' always has a collection to work on. This holds even for a lead whose File
					' collection was never touched before.
					MyBase.PerformRelatedEntityRemoval(Me.File, relatedEntity, signalRelatedEntityManyToOne)
					OnRelatedEntityUnset(relatedEntity, fieldName)
				Case "Lien"
					MyBase.PerformRelatedEntityRemoval(Me.Lien, relatedEntity, signalRelatedEntityManyToOne)
					OnRelatedEntityUnset(relatedEntity, fieldName)
				Case "Loanpacket"
					MyBase.PerformRelatedEntityRemoval(Me.Loanpacket, relatedEntity, signalRelatedEntityManyToOne)
					OnRelatedEntityUnset(relatedEntity, fieldName)
				Case "Propertycomparable"
					MyBase.PerformRelatedEntityRemoval(Me.Propertycomparable, relatedEntity, signalRelatedEntityManyToOne)
					OnRelatedEntityUnset(relatedEntity, fieldName)
				Case "Propertycostestimate"
					MyBase.PerformRelatedEntityRemoval(Me.Propertycostestimate, relatedEntity, signalRelatedEntityManyToOne)
					OnRelatedEntityUnset(relatedEntity, fieldName)
				Case "Propertyowner"
					MyBase.PerformRelatedEntityRemoval(Me.Propertyowner, relatedEntity, signalRelatedEntityManyToOne)
					OnRelatedEntityUnset(relatedEntity, fieldName)
				Case "Propertyreminder"
					MyBase.PerformRelatedEntityRemoval(Me.Propertyreminder, relatedEntity, signalRelatedEntityManyToOne)
					OnRelatedEntityUnset(relatedEntity, fieldName)
				Case "Propertyrepairestimate"
					MyBase.PerformRelatedEntityRemoval(Me.Propertyrepairestimate, relatedEntity, signalRelatedEntityManyToOne)
					OnRelatedEntityUnset(relatedEntity, fieldName)
				Case "Propertytrustee"
					MyBase.PerformRelatedEntityRemoval(Me.Propertytrustee, relatedEntity, signalRelatedEntityManyToOne)
					OnRelatedEntityUnset(relatedEntity, fieldName)
				Case "Purchaseoffer"
					MyBase.PerformRelatedEntityRemoval(Me.Purchaseoffer, relatedEntity, signalRelatedEntityManyToOne)
					OnRelatedEntityUnset(relatedEntity, fieldName)
				Case "Shortsalecomparable"
					MyBase.PerformRelatedEntityRemoval(Me.Shortsalecomparable, relatedEntity, signalRelatedEntityManyToOne)
					OnRelatedEntityUnset(relatedEntity, fieldName)
				Case Else
					MyBase.UnsetRelatedEntity(relatedEntity, fieldName, signalRelatedEntityManyToOne)
			End Select
		End Sub

		Public Overrides Function GetDependingRelatedEntities() As System.Collections.Generic.List(Of SD.LLBLGen.Pro.ORMSupportClasses.IEntity2)
			Dim toReturn As System.Collections.Generic.List(Of SD.LLBLGen.Pro.ORMSupportClasses.IEntity2) = New System.Collections.Generic.List(Of SD.LLBLGen.Pro.ORMSupportClasses.IEntity2)()
			' The lead adds no depending entities of its own; its children are reached through
			' GetMemberEntityCollections.
			toReturn.AddRange(MyBase.GetDependingRelatedEntities())
			Return toReturn
		End Function

		''' <summary>
		''' The list order is agent, then bird dog, then the base class's entries.
		''' </summary>
		Public Overrides Function GetDependentRelatedEntities() As System.Collections.Generic.List(Of SD.LLBLGen.Pro.ORMSupportClasses.IEntity2)
			Dim toReturn As System.Collections.Generic.List(Of SD.LLBLGen.Pro.ORMSupportClasses.IEntity2) = New System.Collections.Generic.List(Of SD.LLBLGen.Pro.ORMSupportClasses.IEntity2)()
			' Agent and bird dog hold the keys that this lead's Agent and Birdog fields refer to,
			' so they are reported as entities the lead depends on. Each is left out when not set.
			If Not Me._agent_ Is Nothing Then
				toReturn.Add(Me._agent_)
			End If
			If Not Me._birdog_ Is Nothing Then
				toReturn.Add(Me._birdog_)
			End If
			toReturn.AddRange(MyBase.GetDependentRelatedEntities())

			Return toReturn
		End Function

		''' <summary>
		''' Only the thirteen one-to-many collections are listed; the seven many-to-many collections
		''' are not. Going through the properties here creates any collection not yet instantiated.
		''' </summary>
		Public Overrides Function GetMemberEntityCollections() As System.Collections.Generic.List(Of SD.LLBLGen.Pro.ORMSupportClasses.IEntityCollection2)
			' The thirteen collections come first in declaration order, followed by the base
			' class's collections. Because the properties are read, calling this on a fresh lead
			' creates all thirteen collections. After that, HasPopulatedMemberEntityCollections
			' returns True.
			Dim toReturn As System.Collections.Generic.List(Of SD.LLBLGen.Pro.ORMSupportClasses.IEntityCollection2) = New System.Collections.Generic.List(Of SD.LLBLGen.Pro.ORMSupportClasses.IEntityCollection2)()
			toReturn.Add(Me.Buyeroffer)
			toReturn.Add(Me.Doorknockerschedule)
			toReturn.Add(Me.File)
			toReturn.Add(Me.Lien)
			toReturn.Add(Me.Loanpacket)
			toReturn.Add(Me.Propertycomparable)
			toReturn.Add(Me.Propertycostestimate)
			toReturn.Add(Me.Propertyowner)
			toReturn.Add(Me.Propertyreminder)
			toReturn.Add(Me.Propertyrepairestimate)
			toReturn.Add(Me.Propertytrustee)
			toReturn.Add(Me.Purchaseoffer)
			toReturn.Add(Me.Shortsalecomparable)
			toReturn.AddRange(MyBase.GetMemberEntityCollections())
			Return toReturn
		End Function

		<System.ComponentModel.EditorBrowsable(System.ComponentModel.EditorBrowsableState.Never)> _
		Public Overrides Function GetInheritanceInfo() As IInheritanceInfo
			' Looked up through the singleton on every call; the instance stores no inheritance
			' info of its own.
			Return InheritanceInfoProviderSingleton.GetInstance().GetInheritanceInfo("PropertyleadEntity", False)
		End Function

		''' <summary>
		''' Predicate that keeps only rows of this subtype, for restricting fetches of the wider
		''' property hierarchy.
		''' </summary>
		Public Shared Function GetEntityTypeFilter() As SD.LLBLGen.Pro.ORMSupportClasses.IPredicateExpression
			' Gives the same result as calling GetEntityTypeFilter(False).
			Return InheritanceInfoProviderSingleton.GetInstance().GetEntityTypeFilter("PropertyleadEntity", False)
		End Function

		Public Shared Function GetEntityTypeFilter(ByVal negate As Boolean) As SD.LLBLGen.Pro.ORMSupportClasses.IPredicateExpression
			' With negate True, the predicate keeps rows that are not property leads.
			Return InheritanceInfoProviderSingleton.GetInstance().GetEntityTypeFilter("PropertyleadEntity", negate)
		End Function

		''' <summary>
		''' Writes twenty collection entries and two entity entries under the names the
		''' deserialization constructor reads. With Fast optimization none of them is written, and
		''' only the base class's data goes into info.
		''' </summary>
		Public Overrides Sub GetObjectData(ByVal info As System.Runtime.Serialization.SerializationInfo, ByVal context As System.Runtime.Serialization.StreamingContext)
			If SerializationHelper.Optimization <> SerializationOptimization.Fast Then
				Dim relatedEntityValue As IEntity2
				' One scratch variable serves every collection. It is set back to Nothing after
				' each AddValue, so a collection that fails the test writes Nothing rather than
				' the collection before it.
				Dim entityCollectionValue As IEntityCollection2 = Nothing
				relatedEntityValue = Nothing
				entityCollectionValue = Nothing
				' A collection is written only when it exists, holds at least one entity and the
				' lead is not marked for deletion. Otherwise Nothing is written under the same
				' key, so the reader always finds it. For example, an empty _lien is stored as
				' Nothing; after deserialization the Lien property creates a fresh empty
				' collection on first read.
				If (Not Me._buyeroffer Is Nothing) AndAlso (Me._buyeroffer.Count > 0) AndAlso Not Me.MarkedForDeletion Then
					entityCollectionValue = Me._buyeroffer
				End If
				info.AddValue("_buyeroffer", entityCollectionValue)
				entityCollectionValue = Nothing
				If (Not Me._doorknockerschedule Is Nothing) AndAlso (Me._doorknockerschedule.Count > 0) AndAlso Not Me.MarkedForDeletion Then
					entityCollectionValue = Me._doorknockerschedule
				End If
				info.AddValue("_doorknockerschedule", entityCollectionValue)
				entityCollectionValue = Nothing
				If (Not Me._file Is Nothing) AndAlso (Me._file.Count > 0) AndAlso Not Me.MarkedForDeletion Then
					entityCollectionValue = Me._file
				End If
				info.AddValue("_file", entityCollectionValue)
				entityCollectionValue = Nothing
				If (Not Me._lien Is Nothing) AndAlso (Me._lien.Count > 0) AndAlso Not Me.MarkedForDeletion Then
					entityCollectionValue = Me._lien
				End If
				info.AddValue("_lien", entityCollectionValue)
				entityCollectionValue = Nothing
				If (Not Me._loanpacket Is Nothing) AndAlso (Me._loanpacket.Count > 0) AndAlso Not Me.MarkedForDeletion Then
					entityCollectionValue = Me._loanpacket
				End If
				info.AddValue("_loanpacket", entityCollectionValue)
				entityCollectionValue = Nothing
				If (Not Me._propertycomparable Is Nothing) AndAlso (Me._propertycomparable.Count > 0) AndAlso Not Me.MarkedForDeletion Then
					entityCollectionValue = Me._propertycomparable
				End If
				info.AddValue("_propertycomparable", entityCollectionValue)
				entityCollectionValue = Nothing
				If (Not Me._propertycostestimate Is Nothing) AndAlso (Me._propertycostestimate.Count > 0) AndAlso Not Me.MarkedForDeletion Then
					entityCollectionValue = Me._propertycostestimate
				End If
				info.AddValue("_propertycostestimate", entityCollectionValue)
				entityCollectionValue = Nothing
				If (Not Me._propertyowner Is Nothing) AndAlso (Me._propertyowner.Count > 0) AndAlso Not Me.MarkedForDeletion Then
					entityCollectionValue = Me._propertyowner
				End If
				info.AddValue("_propertyowner", entityCollectionValue)
				entityCollectionValue = Nothing
				If (Not Me._propertyreminder Is Nothing) AndAlso (Me._propertyreminder.Count > 0) AndAlso Not Me.MarkedForDeletion Then
					entityCollectionValue = Me._propertyreminder
				End If
				info.AddValue("_propertyreminder", entityCollectionValue)
				entityCollectionValue = Nothing
				If (Not Me._propertyrepairestimate Is Nothing) AndAlso (Me._propertyrepairestimate.Count > 0) AndAlso Not Me.MarkedForDeletion Then
					entityCollectionValue = Me._propertyrepairestimate
				End If
				info.AddValue("_propertyrepairestimate", entityCollectionValue)
				entityCollectionValue = Nothing
				If (Not Me._propertytrustee Is Nothing) AndAlso (Me._propertytrustee.Count > 0) AndAlso Not Me.MarkedForDeletion Then
					entityCollectionValue = Me._propertytrustee
				End If
				info.AddValue("_propertytrustee", entityCollectionValue)
				entityCollectionValue = Nothing
				If (Not Me._purchaseoffer Is Nothing) AndAlso (Me._purchaseoffer.Count > 0) AndAlso Not Me.MarkedForDeletion Then
					entityCollectionValue = Me._purchaseoffer
				End If
				info.AddValue("_purchaseoffer", entityCollectionValue)
				entityCollectionValue = Nothing
				If (Not Me._shortsalecomparable Is Nothing) AndAlso (Me._shortsalecomparable.Count > 0) AndAlso Not Me.MarkedForDeletion Then
					entityCollectionValue = Me._shortsalecomparable
				End If
				info.AddValue("_shortsalecomparable", entityCollectionValue)
				entityCollectionValue = Nothing
				' The many-to-many collections pass the same three tests. IsReadOnly plays no part
				' in whether they are written.
				If (Not Me._buyerCollectionViaLoanpacket Is Nothing) AndAlso (Me._buyerCollectionViaLoanpacket.Count > 0) AndAlso Not Me.MarkedForDeletion Then
					entityCollectionValue = Me._buyerCollectionViaLoanpacket
				End If
				info.AddValue("_buyerCollectionViaLoanpacket", entityCollectionValue)
				entityCollectionValue = Nothing
				If (Not Me._comparablepropertyCollectionViaPropertycomparable Is Nothing) AndAlso (Me._comparablepropertyCollectionViaPropertycomparable.Count > 0) AndAlso Not Me.MarkedForDeletion Then
					entityCollectionValue = Me._comparablepropertyCollectionViaPropertycomparable
				End If
				info.AddValue("_comparablepropertyCollectionViaPropertycomparable", entityCollectionValue)
				entityCollectionValue = Nothing
				If (Not Me._contactCollectionViaBuyeroffer Is Nothing) AndAlso (Me._contactCollectionViaBuyeroffer.Count > 0) AndAlso Not Me.MarkedForDeletion Then
					entityCollectionValue = Me._contactCollectionViaBuyeroffer
				End If
				info.AddValue("_contactCollectionViaBuyeroffer", entityCollectionValue)
				entityCollectionValue = Nothing
				If (Not Me._doorknockerCollectionViaDoorknockerschedule Is Nothing) AndAlso (Me._doorknockerCollectionViaDoorknockerschedule.Count > 0) AndAlso Not Me.MarkedForDeletion Then
					entityCollectionValue = Me._doorknockerCollectionViaDoorknockerschedule
				End If
				info.AddValue("_doorknockerCollectionViaDoorknockerschedule", entityCollectionValue)
				entityCollectionValue = Nothing
				If (Not Me._reminderCollectionViaPropertyreminder Is Nothing) AndAlso (Me._reminderCollectionViaPropertyreminder.Count > 0) AndAlso Not Me.MarkedForDeletion Then
					entityCollectionValue = Me._reminderCollectionViaPropertyreminder
				End If
				info.AddValue("_reminderCollectionViaPropertyreminder", entityCollectionValue)
				entityCollectionValue = Nothing
				If (Not Me._sellerCollectionViaPropertyowner Is Nothing) AndAlso (Me._sellerCollectionViaPropertyowner.Count > 0) AndAlso Not Me.MarkedForDeletion Then
					entityCollectionValue = Me._sellerCollectionViaPropertyowner
				End If
				info.AddValue("_sellerCollectionViaPropertyowner", entityCollectionValue)
				entityCollectionValue = Nothing
				If (Not Me._trusteeCollectionViaPropertytrustee Is Nothing) AndAlso (Me._trusteeCollectionViaPropertytrustee.Count > 0) AndAlso Not Me.MarkedForDeletion Then
					entityCollectionValue = Me._trusteeCollectionViaPropertytrustee
				End If
				info.AddValue("_trusteeCollectionViaPropertytrustee", entityCollectionValue)
				relatedEntityValue = Nothing
				' A lead marked for deletion serializes neither agent nor bird dog. Its
				' deserialized copy therefore has neither, and no AfterSave handler is attached.
				If Not Me.MarkedForDeletion Then
					relatedEntityValue = Me._agent_
				End If
				' Nothing is written under this key when the lead is marked for deletion or has no
				' agent. The reader's GetValue call therefore always finds the entry.
				info.AddValue("_agent_", relatedEntityValue)
				relatedEntityValue = Nothing
				If Not Me.MarkedForDeletion Then
					relatedEntityValue = Me._birdog_
				End If
				info.AddValue("_birdog_", relatedEntityValue)
			End If
			' Base data is added after this entity's members, in both optimization modes.
			MyBase.GetObjectData(info, context)
		End Sub

		''' <summary>
		''' Reads the field object's IsNull flag rather than asking about the current value as
		''' TestCurrentFieldValueForNull does; after a value is set the two can differ.
		''' </summary>
		Public Function TestOriginalFieldValueForNull(ByVal fieldIndex As PropertyleadFieldIndex) As Boolean
			' Fields(index) is the field object at that position in the base class's field set, so
			' the enum values double as positions. This reads the field's own IsNull flag without
			' going through the type default provider.
			Return MyBase.Fields(CInt(fieldIndex)).IsNull
		End Function

		''' <summary>
		''' Use this, not the property getters, to detect null, since the getters substitute a type
		''' default.
		''' </summary>
		Public Function TestCurrentFieldValueForNull(ByVal fieldIndex As PropertyleadFieldIndex) As Boolean
			' The index is converted the same way as in TestOriginalFieldValueForNull; the null
			' test itself is done by the base class.
			Return MyBase.CheckIfCurrentFieldValueIsNull(CInt(fieldIndex))
		End Function

		<System.ComponentModel.EditorBrowsable(System.ComponentModel.EditorBrowsableState.Never)> _
		Public Overrides Function CheckIfIsSubTypeOf(ByVal typeOfEntity As Integer) As Boolean
			' Converting the integer through EntityType gives the member name. An integer with no
			' matching member turns into its digits, which then name no entity type.
			Return InheritanceInfoProviderSingleton.GetInstance().CheckIfIsSubTypeOf("PropertyleadEntity", CType(typeOfEntity, EntityType).ToString())
		End Function

		''' <summary>
		''' Each call constructs a new PropertyleadRelations and returns whatever list that object
		''' produces.
		''' </summary>
		Public Overrides Function GetAllRelations() As System.Collections.Generic.List(Of SD.LLBLGen.Pro.ORMSupportClasses.IEntityRelation)
			Return New PropertyleadRelations().GetAllRelations()
		End Function

#Region "Relationship functions and properties"

		''' <summary>
		''' Builds a bucket with one predicate and no relations, for fetching this lead's buyer
		''' offers from their own table. A row qualifies when its Propertylead column equals this
		''' lead's key.
		''' </summary>
		Public Overridable Function GetRelationInfoBuyeroffer() As IRelationPredicateBucket
			Dim bucket As RelationPredicateBucket = New RelationPredicateBucket()

			' Children point at the lead through differently named columns. Propertylead is used
			' on Buyeroffer, Lien, Loanpacket, Propertycostestimate, Propertyreminder,
			' Propertyrepairestimate and Purchaseoffer. Property is used on Doorknockerschedule
			' and File. Propertyid is used on the rest.
			bucket.PredicateExpression.Add(New FieldCompareValuePredicate(BuyerofferFields.Propertylead, Nothing, ComparisonOperator.Equal, Me.Propertyleadid))
			' The key is read when the bucket is built, so changing Propertyleadid afterwards does
			' not alter a bucket already returned. The other one-to-many GetRelationInfo methods
			' below follow the same pattern, each with its own column.
			Return bucket
		End Function

		Public Overridable Function GetRelationInfoDoorknockerschedule() As IRelationPredicateBucket
			Dim bucket As RelationPredicateBucket = New RelationPredicateBucket()

			bucket.PredicateExpression.Add(New FieldCompareValuePredicate(DoorknockerscheduleFields.Property, Nothing, ComparisonOperator.Equal, Me.Propertyleadid))
			Return bucket
		End Function

		Public Overridable Function GetRelationInfoFile() As IRelationPredicateBucket
			Dim bucket As RelationPredicateBucket = New RelationPredicateBucket()

			bucket.PredicateExpression.Add(New FieldCompareValuePredicate(FileFields.Property, Nothing, ComparisonOperator.Equal, Me.Propertyleadid))
			Return bucket
		End Function

		Public Overridable Function GetRelationInfoLien() As IRelationPredicateBucket
			Dim bucket As RelationPredicateBucket = New RelationPredicateBucket()

			bucket.PredicateExpression.Add(New FieldCompareValuePredicate(LienFields.Propertylead, Nothing, ComparisonOperator.Equal, Me.Propertyleadid))
			Return bucket
		End Function

		Public Overridable Function GetRelationInfoLoanpacket() As IRelationPredicateBucket
			Dim bucket As RelationPredicateBucket = New RelationPredicateBucket()

			bucket.PredicateExpression.Add(New FieldCompareValuePredicate(LoanpacketFields.Propertylead, Nothing, ComparisonOperator.Equal, Me.Propertyleadid))
			Return bucket
		End Function

		Public Overridable Function GetRelationInfoPropertycomparable() As IRelationPredicateBucket
			Dim bucket As RelationPredicateBucket = New RelationPredicateBucket()

			' Propertycomparable is keyed by Propertyid. The same relation is the first join in
			' the comparable property many-to-many bucket further down.
			bucket.PredicateExpression.Add(New FieldCompareValuePredicate(PropertycomparableFields.Propertyid, Nothing, ComparisonOperator.Equal, Me.Propertyleadid))
			Return bucket
		End Function

		Public Overridable Function GetRelationInfoPropertycostestimate() As IRelationPredicateBucket
			Dim bucket As RelationPredicateBucket = New RelationPredicateBucket()

			bucket.PredicateExpression.Add(New FieldCompareValuePredicate(PropertycostestimateFields.Propertylead, Nothing, ComparisonOperator.Equal, Me.Propertyleadid))
			Return bucket
		End Function

		Public Overridable Function GetRelationInfoPropertyowner() As IRelationPredicateBucket
			Dim bucket As RelationPredicateBucket = New RelationPredicateBucket()

			' Propertyowner links on Propertyid. SellerCollectionViaPropertyowner joins through
			' this same relation to reach the sellers.
			bucket.PredicateExpression.Add(New FieldCompareValuePredicate(PropertyownerFields.Propertyid, Nothing, ComparisonOperator.Equal, Me.Propertyleadid))
			Return bucket
		End Function

		Public Overridable Function GetRelationInfoPropertyreminder() As IRelationPredicateBucket
			Dim bucket As RelationPredicateBucket = New RelationPredicateBucket()

			bucket.PredicateExpression.Add(New FieldCompareValuePredicate(PropertyreminderFields.Propertylead, Nothing, ComparisonOperator.Equal, Me.Propertyleadid))
			Return bucket
		End Function

		Public Overridable Function GetRelationInfoPropertyrepairestimate() As IRelationPredicateBucket
			Dim bucket As RelationPredicateBucket = New RelationPredicateBucket()

			bucket.PredicateExpression.Add(New FieldCompareValuePredicate(PropertyrepairestimateFields.Propertylead, Nothing, ComparisonOperator.Equal, Me.Propertyleadid))
			Return bucket
		End Function

		Public Overridable Function GetRelationInfoPropertytrustee() As IRelationPredicateBucket
			Dim bucket As RelationPredicateBucket = New RelationPredicateBucket()

			' Same Propertyid link that the trustee many-to-many bucket uses through
			' PropertytrusteeEntityUsingPropertyid.
			bucket.PredicateExpression.Add(New FieldCompareValuePredicate(PropertytrusteeFields.Propertyid, Nothing, ComparisonOperator.Equal, Me.Propertyleadid))
			Return bucket
		End Function

		Public Overridable Function GetRelationInfoPurchaseoffer() As IRelationPredicateBucket
			Dim bucket As RelationPredicateBucket = New RelationPredicateBucket()

			bucket.PredicateExpression.Add(New FieldCompareValuePredicate(PurchaseofferFields.Propertylead, Nothing, ComparisonOperator.Equal, Me.Propertyleadid))
			Return bucket
		End Function

		Public Overridable Function GetRelationInfoShortsalecomparable() As IRelationPredicateBucket
			Dim bucket As RelationPredicateBucket = New RelationPredicateBucket()

			bucket.PredicateExpression.Add(New FieldCompareValuePredicate(ShortsalecomparableFields.Propertyid, Nothing, ComparisonOperator.Equal, Me.Propertyleadid))
			Return bucket
		End Function

		Public Overridable Function GetRelationInfoBuyerCollectionViaLoanpacket() As IRelationPredicateBucket
			Dim bucket As RelationPredicateBucket = New RelationPredicateBucket()

			' Joins the lead, aliased "__PropertyleadEntity__", to Loanpacket aliased
			' "Loanpacket_", then Loanpacket to Buyer without an alias. The "Loanpacket_" alias
			' must be identical in both Add calls, or the second join does not attach to the
			' first.
			bucket.Relations.Add(Relations.LoanpacketEntityUsingPropertylead, "__PropertyleadEntity__", "Loanpacket_", JoinHint.None)
			' The second join starts at the Loanpacket_ alias and follows each loan packet's Buyer
			' column to the Buyer table.
			bucket.Relations.Add(LoanpacketEntity.Relations.BuyerEntityUsingBuyer, "Loanpacket_", String.Empty, JoinHint.None)
			' The filter is on the lead's own primary key, not on a Loanpacket column.
			bucket.PredicateExpression.Add(New FieldCompareValuePredicate(PropertyleadFields.Propertyleadid, Nothing, ComparisonOperator.Equal, Me.Propertyleadid))

			Return bucket
		End Function

		Public Overridable Function GetRelationInfoComparablepropertyCollectionViaPropertycomparable() As IRelationPredicateBucket
			Dim bucket As RelationPredicateBucket = New RelationPredicateBucket()

			' Same two-join shape as the buyer bucket, with Propertycomparable_ as the alias the
			' two Add calls share. The comparable property end of the second join is left
			' unaliased.
			bucket.Relations.Add(Relations.PropertycomparableEntityUsingPropertyid, "__PropertyleadEntity__", "Propertycomparable_", JoinHint.None)
			bucket.Relations.Add(PropertycomparableEntity.Relations.ComparablepropertyEntityUsingComparableid, "Propertycomparable_", String.Empty, JoinHint.None)
			bucket.PredicateExpression.Add(New FieldCompareValuePredicate(PropertyleadFields.Propertyleadid, Nothing, ComparisonOperator.Equal, Me.Propertyleadid))

			Return bucket
		End Function

		Public Overridable Function GetRelationInfoContactCollectionViaBuyeroffer() As IRelationPredicateBucket
			Dim bucket As RelationPredicateBucket = New RelationPredicateBucket()

			' Contacts are reached through buyer offers: from the lead to Buyeroffer_ on the
			' Propertylead column, then through each offer's Contact column.
			bucket.Relations.Add(Relations.BuyerofferEntityUsingPropertylead, "__PropertyleadEntity__", "Buyeroffer_", JoinHint.None)
			bucket.Relations.Add(BuyerofferEntity.Relations.ContactEntityUsingContact, "Buyeroffer_", String.Empty, JoinHint.None)
			bucket.PredicateExpression.Add(New FieldCompareValuePredicate(PropertyleadFields.Propertyleadid, Nothing, ComparisonOperator.Equal, Me.Propertyleadid))

			Return bucket
		End Function

		Public Overridable Function GetRelationInfoDoorknockerCollectionViaDoorknockerschedule() As IRelationPredicateBucket
			Dim bucket As RelationPredicateBucket = New RelationPredicateBucket()

			' Door knockers are reached through Doorknockerschedule, which links back on its
			' Property column. This bucket therefore starts with the Property relation rather than
			' a Propertylead one.
			bucket.Relations.Add(Relations.DoorknockerscheduleEntityUsingProperty, "__PropertyleadEntity__", "Doorknockerschedule_", JoinHint.None)
			bucket.Relations.Add(DoorknockerscheduleEntity.Relations.DoorknockerEntityUsingDoorknocker, "Doorknockerschedule_", String.Empty, JoinHint.None)
			bucket.PredicateExpression.Add(New FieldCompareValuePredicate(PropertyleadFields.Propertyleadid, Nothing, ComparisonOperator.Equal, Me.Propertyleadid))

			Return bucket
		End Function

		Public Overridable Function GetRelationInfoReminderCollectionViaPropertyreminder() As IRelationPredicateBucket
			Dim bucket As RelationPredicateBucket = New RelationPredicateBucket()

			' Reminders are reached through Propertyreminder on its Propertylead column, then
			' through each row's Reminder column.
			bucket.Relations.Add(Relations.PropertyreminderEntityUsingPropertylead, "__PropertyleadEntity__", "Propertyreminder_", JoinHint.None)
			bucket.Relations.Add(PropertyreminderEntity.Relations.ReminderEntityUsingReminder, "Propertyreminder_", String.Empty, JoinHint.None)
			bucket.PredicateExpression.Add(New FieldCompareValuePredicate(PropertyleadFields.Propertyleadid, Nothing, ComparisonOperator.Equal, Me.Propertyleadid))

			Return bucket
		End Function

		Public Overridable Function GetRelationInfoSellerCollectionViaPropertyowner() As IRelationPredicateBucket
			Dim bucket As RelationPredicateBucket = New RelationPredicateBucket()

			' Sellers are reached through Propertyowner on Propertyid, then through each row's
			' Seller column.
			bucket.Relations.Add(Relations.PropertyownerEntityUsingPropertyid, "__PropertyleadEntity__", "Propertyowner_", JoinHint.None)
			bucket.Relations.Add(PropertyownerEntity.Relations.SellerEntityUsingSeller, "Propertyowner_", String.Empty, JoinHint.None)
			bucket.PredicateExpression.Add(New FieldCompareValuePredicate(PropertyleadFields.Propertyleadid, Nothing, ComparisonOperator.Equal, Me.Propertyleadid))

			Return bucket
		End Function

		Public Overridable Function GetRelationInfoTrusteeCollectionViaPropertytrustee() As IRelationPredicateBucket
			Dim bucket As RelationPredicateBucket = New RelationPredicateBucket()

			' Trustees are reached through Propertytrustee on Propertyid, then through each row's
			' Trustee column.
			bucket.Relations.Add(Relations.PropertytrusteeEntityUsingPropertyid, "__PropertyleadEntity__", "Propertytrustee_", JoinHint.None)
			bucket.Relations.Add(PropertytrusteeEntity.Relations.TrusteeEntityUsingTrustee, "Propertytrustee_", String.Empty, JoinHint.None)
			bucket.PredicateExpression.Add(New FieldCompareValuePredicate(PropertyleadFields.Propertyleadid, Nothing, ComparisonOperator.Equal, Me.Propertyleadid))

			Return bucket
		End Function

		Public Overridable Function GetRelationInfoAgent_() As IRelationPredicateBucket
			Dim bucket As RelationPredicateBucket = New RelationPredicateBucket()
			' Compares the agent key with this lead's Agent field value, not with Propertyleadid.
			bucket.PredicateExpression.Add(New FieldCompareValuePredicate(AgentFields.Agentid, Nothing, ComparisonOperator.Equal, Me.Agent))
			Return bucket
		End Function

		Public Overridable Function GetRelationInfoBirdog_() As IRelationPredicateBucket
			Dim bucket As RelationPredicateBucket = New RelationPredicateBucket()
			' Compares the bird dog key with this lead's Birdog field value.
			bucket.PredicateExpression.Add(New FieldCompareValuePredicate(BirdogFields.Birdogid, Nothing, ComparisonOperator.Equal, Me.Birdog))
			Return bucket
		End Function

#End Region

		''' <summary>
		''' The EntityType value passed here is the same one LLBLGenProEntityTypeValue returns, so
		''' the field set built matches the type the lead reports for itself.
		''' </summary>
		Protected Overrides Function CreateFields() As SD.LLBLGen.Pro.ORMSupportClasses.IEntityFields2
			Return EntityFieldsFactory.CreateEntityFieldsObject(EntityType.PropertyleadEntity)
		End Function

		Protected Overrides Function CreateEntityFactory() As SD.LLBLGen.Pro.ORMSupportClasses.IEntityFactory2
			' The factory comes from the shared cache instead of being built on each call.
			Return SD.LLBLGen.Pro.ORMSupportClasses.EntityFactoryCache2.GetEntityFactory(GetType(PropertyleadEntityFactory))
		End Function

		Protected Overrides Sub AddToMemberEntityCollectionsQueue(ByVal collectionsQueue As System.Collections.Generic.Queue(Of SD.LLBLGen.Pro.ORMSupportClasses.IEntityCollection2))
			' The base class enqueues its collections first. GetFromMemberEntityCollectionsQueue
			' and CreateMemberEntityCollectionsQueue depend on the same sequence: base, then these
			' twenty in this order. Inserting or moving an entry here without doing the same in
			' both other methods misaligns every later entry.
			MyBase.AddToMemberEntityCollectionsQueue(collectionsQueue)
			' The fields are queued, not the properties, so a collection that was never created
			' goes through as Nothing and is not instantiated here.
			collectionsQueue.Enqueue(Me._buyeroffer)
			collectionsQueue.Enqueue(Me._doorknockerschedule)
			collectionsQueue.Enqueue(Me._file)
			collectionsQueue.Enqueue(Me._lien)
			collectionsQueue.Enqueue(Me._loanpacket)
			collectionsQueue.Enqueue(Me._propertycomparable)
			collectionsQueue.Enqueue(Me._propertycostestimate)
			collectionsQueue.Enqueue(Me._propertyowner)
			collectionsQueue.Enqueue(Me._propertyreminder)
			collectionsQueue.Enqueue(Me._propertyrepairestimate)
			collectionsQueue.Enqueue(Me._propertytrustee)
			collectionsQueue.Enqueue(Me._purchaseoffer)
			collectionsQueue.Enqueue(Me._shortsalecomparable)
			' The seven many-to-many fields follow the thirteen one-to-many ones. Declaration,
			' serialization and CreateMemberEntityCollectionsQueue use the same split.
			collectionsQueue.Enqueue(Me._buyerCollectionViaLoanpacket)
			collectionsQueue.Enqueue(Me._comparablepropertyCollectionViaPropertycomparable)
			collectionsQueue.Enqueue(Me._contactCollectionViaBuyeroffer)
			collectionsQueue.Enqueue(Me._doorknockerCollectionViaDoorknockerschedule)
			collectionsQueue.Enqueue(Me._reminderCollectionViaPropertyreminder)
			collectionsQueue.Enqueue(Me._sellerCollectionViaPropertyowner)
			collectionsQueue.Enqueue(Me._trusteeCollectionViaPropertytrustee)
		End Sub

		Protected Overrides Sub GetFromMemberEntityCollectionsQueue(ByVal collectionsQueue As System.Collections.Generic.Queue(Of SD.LLBLGen.Pro.ORMSupportClasses.IEntityCollection2))
			' The base class takes its entries off the front of the queue first. The first Dequeue
			' below therefore reads the entry queued right after the base class's last one.
			MyBase.GetFromMemberEntityCollectionsQueue(collectionsQueue)
			' Dequeue order must equal the enqueue order in AddToMemberEntityCollectionsQueue,
			' base class first. The twenty collection types all differ, so a mismatch makes CType
			' throw InvalidCastException on the first swapped entry that is not Nothing.
			Me._buyeroffer = CType(collectionsQueue.Dequeue(), EntityCollection(Of BuyerofferEntity))
			Me._doorknockerschedule = CType(collectionsQueue.Dequeue(), EntityCollection(Of DoorknockerscheduleEntity))
			Me._file = CType(collectionsQueue.Dequeue(), EntityCollection(Of FileEntity))
			Me._lien = CType(collectionsQueue.Dequeue(), EntityCollection(Of LienEntity))
			Me._loanpacket = CType(collectionsQueue.Dequeue(), EntityCollection(Of LoanpacketEntity))
			Me._propertycomparable = CType(collectionsQueue.Dequeue(), EntityCollection(Of PropertycomparableEntity))
			Me._propertycostestimate = CType(collectionsQueue.Dequeue(), EntityCollection(Of PropertycostestimateEntity))
			Me._propertyowner = CType(collectionsQueue.Dequeue(), EntityCollection(Of PropertyownerEntity))
			Me._propertyreminder = CType(collectionsQueue.Dequeue(), EntityCollection(Of PropertyreminderEntity))
			Me._propertyrepairestimate = CType(collectionsQueue.Dequeue(), EntityCollection(Of PropertyrepairestimateEntity))
			Me._propertytrustee = CType(collectionsQueue.Dequeue(), EntityCollection(Of PropertytrusteeEntity))
			Me._purchaseoffer = CType(collectionsQueue.Dequeue(), EntityCollection(Of PurchaseofferEntity))
			Me._shortsalecomparable = CType(collectionsQueue.Dequeue(), EntityCollection(Of ShortsalecomparableEntity))
			' Entries that were Nothing when queued come back as Nothing, since CType of Nothing
			' to a class type does not throw. Such a collection stays uncreated until its property
			' is read.
			Me._buyerCollectionViaLoanpacket = CType(collectionsQueue.Dequeue(), EntityCollection(Of BuyerEntity))
			Me._comparablepropertyCollectionViaPropertycomparable = CType(collectionsQueue.Dequeue(), EntityCollection(Of ComparablepropertyEntity))
			Me._contactCollectionViaBuyeroffer = CType(collectionsQueue.Dequeue(), EntityCollection(Of ContactEntity))
			Me._doorknockerCollectionViaDoorknockerschedule = CType(collectionsQueue.Dequeue(), EntityCollection(Of DoorknockerEntity))
			Me._reminderCollectionViaPropertyreminder = CType(collectionsQueue.Dequeue(), EntityCollection(Of ReminderEntity))
			Me._sellerCollectionViaPropertyowner = CType(collectionsQueue.Dequeue(), EntityCollection(Of SellerEntity))
			Me._trusteeCollectionViaPropertytrustee = CType(collectionsQueue.Dequeue(), EntityCollection(Of TrusteeEntity))
		End Sub

		''' <summary>
		''' A collection counts as populated as soon as it exists, even when empty. Reading any
		''' collection property creates one, so from then on this returns True.
		''' </summary>
		Protected Overrides Function HasPopulatedMemberEntityCollections() As Boolean
			' The checks stop at the first field that is not Nothing. The order of the tests
			' changes how many are made, never the answer.
			If (Not Me._buyeroffer Is Nothing) Then
				Return True
			End If
			If (Not Me._doorknockerschedule Is Nothing) Then
				Return True
			End If
			If (Not Me._file Is Nothing) Then
				Return True
			End If
			If (Not Me._lien Is Nothing) Then
				Return True
			End If
			If (Not Me._loanpacket Is Nothing) Then
				Return True
			End If
			If (Not Me._propertycomparable Is Nothing) Then
				Return True
			End If
			If (Not Me._propertycostestimate Is Nothing) Then
				Return True
			End If
			If (Not Me._propertyowner Is Nothing) Then
				Return True
			End If
			If (Not Me._propertyreminder Is Nothing) Then
				Return True
			End If
			If (Not Me._propertyrepairestimate Is Nothing) Then
				Return True
			End If
			If (Not Me._propertytrustee Is Nothing) Then
				Return True
			End If
			If (Not Me._purchaseoffer Is Nothing) Then
				Return True
			End If
			If (Not Me._shortsalecomparable Is Nothing) Then
				Return True
			End If
			If (Not Me._buyerCollectionViaLoanpacket Is Nothing) Then
				Return True
			End If
			If (Not Me._comparablepropertyCollectionViaPropertycomparable Is Nothing) Then
				Return True
			End If
			If (Not Me._contactCollectionViaBuyeroffer Is Nothing) Then
				Return True
			End If
			If (Not Me._doorknockerCollectionViaDoorknockerschedule Is Nothing) Then
				Return True
			End If
			If (Not Me._reminderCollectionViaPropertyreminder Is Nothing) Then
				Return True
			End If
			If (Not Me._sellerCollectionViaPropertyowner Is Nothing) Then
				Return True
			End If
			If (Not Me._trusteeCollectionViaPropertytrustee Is Nothing) Then
				Return True
			End If
			' Reached only when all twenty fields are Nothing; the base class then decides.
			Return MyBase.HasPopulatedMemberEntityCollections
		End Function

		''' <summary>
		''' Builds collections for a queue from a parallel queue of flags, one flag per collection
		''' slot, with the base class's slots handled first.
		''' </summary>
		Protected Overrides Sub CreateMemberEntityCollectionsQueue(ByVal collectionsQueue As System.Collections.Generic.Queue(Of SD.LLBLGen.Pro.ORMSupportClasses.IEntityCollection2), ByVal requiredQueue As System.Collections.Generic.Queue(Of Boolean))
			MyBase.CreateMemberEntityCollectionsQueue(collectionsQueue, requiredQueue)
			' toAdd is reassigned in both branches before every Enqueue, so no collection carries
			' over into a later slot. Worked case: if the flags left after the base class are True
			' followed by nineteen False, collectionsQueue receives a new buyer offer collection
			' and then nineteen Nothing entries.
			Dim toAdd As IEntityCollection2 = Nothing
			' Each Dequeue consumes one flag, in the same order as the members are enqueued
			' elsewhere. A True flag yields a new empty collection, and a False flag yields a
			' Nothing placeholder so later positions stay aligned. After the base class has taken
			' its share, the queue must still hold twenty flags, since Queue.Dequeue throws
			' InvalidOperationException when empty.
			If requiredQueue.Dequeue() Then
				' A collection made here receives only its entity factory. Unlike one created by
				' the Buyeroffer property, it gets no containing entity info.
				toAdd = New EntityCollection(Of BuyerofferEntity)(EntityFactoryCache2.GetEntityFactory(GetType(BuyerofferEntityFactory)))
			Else
				toAdd = Nothing
			End If
			collectionsQueue.Enqueue(toAdd)
			If requiredQueue.Dequeue() Then
				toAdd = New EntityCollection(Of DoorknockerscheduleEntity)(EntityFactoryCache2.GetEntityFactory(GetType(DoorknockerscheduleEntityFactory)))
			Else
				toAdd = Nothing
			End If
			collectionsQueue.Enqueue(toAdd)
			If requiredQueue.Dequeue() Then
				toAdd = New EntityCollection(Of FileEntity)(EntityFactoryCache2.GetEntityFactory(GetType(FileEntityFactory)))
			Else
				toAdd = Nothing
			End If
			collectionsQueue.Enqueue(toAdd)
			If requiredQueue.Dequeue() Then
				toAdd = New EntityCollection(Of LienEntity)(EntityFactoryCache2.GetEntityFactory(GetType(LienEntityFactory)))
			Else
				toAdd = Nothing
			End If
			collectionsQueue.Enqueue(toAdd)
			If requiredQueue.Dequeue() Then
				toAdd = New EntityCollection(Of LoanpacketEntity)(EntityFactoryCache2.GetEntityFactory(GetType(LoanpacketEntityFactory)))
			Else
				toAdd = Nothing
			End If
			collectionsQueue.Enqueue(toAdd)
			If requiredQueue.Dequeue() Then
				toAdd = New EntityCollection(Of PropertycomparableEntity)(EntityFactoryCache2.GetEntityFactory(GetType(PropertycomparableEntityFactory)))
			Else
				toAdd = Nothing
			End If
			collectionsQueue.Enqueue(toAdd)
			If requiredQueue.Dequeue() Then
				toAdd = New EntityCollection(Of PropertycostestimateEntity)(EntityFactoryCache2.GetEntityFactory(GetType(PropertycostestimateEntityFactory)))
			Else
				toAdd = Nothing
			End If
			collectionsQueue.Enqueue(toAdd)
			If requiredQueue.Dequeue() Then
				toAdd = New EntityCollection(Of PropertyownerEntity)(EntityFactoryCache2.GetEntityFactory(GetType(PropertyownerEntityFactory)))
			Else
				toAdd = Nothing
			End If
			collectionsQueue.Enqueue(toAdd)
			If requiredQueue.Dequeue() Then
				toAdd = New EntityCollection(Of PropertyreminderEntity)(EntityFactoryCache2.GetEntityFactory(GetType(PropertyreminderEntityFactory)))
			Else
				toAdd = Nothing
			End If
			collectionsQueue.Enqueue(toAdd)
			If requiredQueue.Dequeue() Then
				toAdd = New EntityCollection(Of PropertyrepairestimateEntity)(EntityFactoryCache2.GetEntityFactory(GetType(PropertyrepairestimateEntityFactory)))
			Else
				toAdd = Nothing
			End If
			collectionsQueue.Enqueue(toAdd)
			If requiredQueue.Dequeue() Then
				toAdd = New EntityCollection(Of PropertytrusteeEntity)(EntityFactoryCache2.GetEntityFactory(GetType(PropertytrusteeEntityFactory)))
			Else
				toAdd = Nothing
			End If
			collectionsQueue.Enqueue(toAdd)
			If requiredQueue.Dequeue() Then
				toAdd = New EntityCollection(Of PurchaseofferEntity)(EntityFactoryCache2.GetEntityFactory(GetType(PurchaseofferEntityFactory)))
			Else
				toAdd = Nothing
			End If
			collectionsQueue.Enqueue(toAdd)
			If requiredQueue.Dequeue() Then
				toAdd = New EntityCollection(Of ShortsalecomparableEntity)(EntityFactoryCache2.GetEntityFactory(GetType(ShortsalecomparableEntityFactory)))
			Else
				toAdd = Nothing
			End If
			collectionsQueue.Enqueue(toAdd)
			If requiredQueue.Dequeue() Then
				' From here on, the slots belong to the seven many-to-many types. Collections made
				' for them here are not marked read-only, because that step happens only in their
				' property getters.
				toAdd = New EntityCollection(Of BuyerEntity)(EntityFactoryCache2.GetEntityFactory(GetType(BuyerEntityFactory)))
			Else
				toAdd = Nothing
			End If
			collectionsQueue.Enqueue(toAdd)
			If requiredQueue.Dequeue() Then
				toAdd = New EntityCollection(Of ComparablepropertyEntity)(EntityFactoryCache2.GetEntityFactory(GetType(ComparablepropertyEntityFactory)))
			Else
				toAdd = Nothing
			End If
			collectionsQueue.Enqueue(toAdd)
			If requiredQueue.Dequeue() Then
				toAdd = New EntityCollection(Of ContactEntity)(EntityFactoryCache2.GetEntityFactory(GetType(ContactEntityFactory)))
			Else
				toAdd = Nothing
			End If
			collectionsQueue.Enqueue(toAdd)
			If requiredQueue.Dequeue() Then
				toAdd = New EntityCollection(Of DoorknockerEntity)(EntityFactoryCache2.GetEntityFactory(GetType(DoorknockerEntityFactory)))
			Else
				toAdd = Nothing
			End If
			collectionsQueue.Enqueue(toAdd)
			If requiredQueue.Dequeue() Then
				toAdd = New EntityCollection(Of ReminderEntity)(EntityFactoryCache2.GetEntityFactory(GetType(ReminderEntityFactory)))
			Else
				toAdd = Nothing
			End If
			collectionsQueue.Enqueue(toAdd)
			If requiredQueue.Dequeue() Then
				toAdd = New EntityCollection(Of SellerEntity)(EntityFactoryCache2.GetEntityFactory(GetType(SellerEntityFactory)))
			Else
				toAdd = Nothing
			End If
			collectionsQueue.Enqueue(toAdd)
			If requiredQueue.Dequeue() Then
				toAdd = New EntityCollection(Of TrusteeEntity)(EntityFactoryCache2.GetEntityFactory(GetType(TrusteeEntityFactory)))
			Else
				toAdd = Nothing
			End If
			collectionsQueue.Enqueue(toAdd)
		End Sub

		Protected Overrides Function CreateTypeDefaultValueProvider() As SD.LLBLGen.Pro.ORMSupportClasses.ITypeDefaultValue
			' Supplies the defaults the property getters return for null field values.
			Return New TypeDefaultValue()
		End Function

		Public Overrides Function GetRelatedData() As System.Collections.Generic.Dictionary(Of String, Object)
			' The base class's dictionary is extended in place and returned. This method therefore
			' adds twenty-two entries to whatever the base class already put there.
			Dim toReturn As System.Collections.Generic.Dictionary(Of String, Object) = MyBase.GetRelatedData()
			' Dictionary.Add throws on a duplicate key, so none of these names may also be added
			' by the base class. The fields are read directly, so members never created appear as
			' Nothing and nothing is instantiated.
			toReturn.Add("Agent_", Me._agent_)
			toReturn.Add("Birdog_", Me._birdog_)
			toReturn.Add("Buyeroffer", Me._buyeroffer)
			toReturn.Add("Doorknockerschedule", Me._doorknockerschedule)
			toReturn.Add("File", Me._file)
			toReturn.Add("Lien", Me._lien)
			toReturn.Add("Loanpacket", Me._loanpacket)
			toReturn.Add("Propertycomparable", Me._propertycomparable)
			toReturn.Add("Propertycostestimate", Me._propertycostestimate)
			toReturn.Add("Propertyowner", Me._propertyowner)
			toReturn.Add("Propertyreminder", Me._propertyreminder)
			toReturn.Add("Propertyrepairestimate", Me._propertyrepairestimate)
			toReturn.Add("Propertytrustee", Me._propertytrustee)
			toReturn.Add("Purchaseoffer", Me._purchaseoffer)
			toReturn.Add("Shortsalecomparable", Me._shortsalecomparable)
			toReturn.Add("BuyerCollectionViaLoanpacket", Me._buyerCollectionViaLoanpacket)
			toReturn.Add("ComparablepropertyCollectionViaPropertycomparable", Me._comparablepropertyCollectionViaPropertycomparable)
			toReturn.Add("ContactCollectionViaBuyeroffer", Me._contactCollectionViaBuyeroffer)
			toReturn.Add("DoorknockerCollectionViaDoorknockerschedule", Me._doorknockerCollectionViaDoorknockerschedule)
			toReturn.Add("ReminderCollectionViaPropertyreminder", Me._reminderCollectionViaPropertyreminder)
			toReturn.Add("SellerCollectionViaPropertyowner", Me._sellerCollectionViaPropertyowner)
			toReturn.Add("TrusteeCollectionViaPropertytrustee", Me._trusteeCollectionViaPropertytrustee)
			Return toReturn
		End Function

		Protected Overrides Sub AddInternalsToContext()
			' Only members that exist now receive the context; collections the lazy properties
			' create later are not set here. The base class runs last.
			If Not Me._buyeroffer Is Nothing Then
				Me._buyeroffer.ActiveContext = Me.ActiveContext
			End If
			If Not Me._doorknockerschedule Is Nothing Then
				Me._doorknockerschedule.ActiveContext = Me.ActiveContext
			End If
			If Not Me._file Is Nothing Then
				Me._file.ActiveContext = Me.ActiveContext
			End If
			If Not Me._lien Is Nothing Then
				Me._lien.ActiveContext = Me.ActiveContext
			End If
			If Not Me._loanpacket Is Nothing Then
				Me._loanpacket.ActiveContext = Me.ActiveContext
			End If
			If Not Me._propertycomparable Is Nothing Then
				Me._propertycomparable.ActiveContext = Me.ActiveContext
			End If
			If Not Me._propertycostestimate Is Nothing Then
				Me._propertycostestimate.ActiveContext = Me.ActiveContext
			End If
			If Not Me._propertyowner Is Nothing Then
				Me._propertyowner.ActiveContext = Me.ActiveContext
			End If
			If Not Me._propertyreminder Is Nothing Then
				Me._propertyreminder.ActiveContext = Me.ActiveContext
			End If
			If Not Me._propertyrepairestimate Is Nothing Then
				Me._propertyrepairestimate.ActiveContext = Me.ActiveContext
			End If
			If Not Me._propertytrustee Is Nothing Then
				Me._propertytrustee.ActiveContext = Me.ActiveContext
			End If
			If Not Me._purchaseoffer Is Nothing Then
				Me._purchaseoffer.ActiveContext = Me.ActiveContext
			End If
			If Not Me._shortsalecomparable Is Nothing Then
				Me._shortsalecomparable.ActiveContext = Me.ActiveContext
			End If
			If Not Me._buyerCollectionViaLoanpacket Is Nothing Then
				Me._buyerCollectionViaLoanpacket.ActiveContext = Me.ActiveContext
			End If
			If Not Me._comparablepropertyCollectionViaPropertycomparable Is Nothing Then
				Me._comparablepropertyCollectionViaPropertycomparable.ActiveContext = Me.ActiveContext
			End If
			If Not Me._contactCollectionViaBuyeroffer Is Nothing Then
				Me._contactCollectionViaBuyeroffer.ActiveContext = Me.ActiveContext
			End If
			If Not Me._doorknockerCollectionViaDoorknockerschedule Is Nothing Then
				Me._doorknockerCollectionViaDoorknockerschedule.ActiveContext = Me.ActiveContext
			End If
			If Not Me._reminderCollectionViaPropertyreminder Is Nothing Then
				Me._reminderCollectionViaPropertyreminder.ActiveContext = Me.ActiveContext
			End If
			If Not Me._sellerCollectionViaPropertyowner Is Nothing Then
				Me._sellerCollectionViaPropertyowner.ActiveContext = Me.ActiveContext
			End If
			If Not Me._trusteeCollectionViaPropertytrustee Is Nothing Then
				Me._trusteeCollectionViaPropertytrustee.ActiveContext = Me.ActiveContext
			End If
			' Agent and bird dog receive the same context object as the collections, before the
			' base class runs.
			If Not Me._agent_ Is Nothing Then
				Me._agent_.ActiveContext = Me.ActiveContext
			End If
			If Not Me._birdog_ Is Nothing Then
				Me._birdog_.ActiveContext = Me.ActiveContext
			End If
			MyBase.AddInternalsToContext()
		End Sub

		Protected Overrides Sub InitClassMembers()
			' The base class is initialised first. All members start as Nothing; collections are
			' created lazily by their properties, and agent and bird dog are set only through
			' Agent_, Birdog_ or deserialization.
			MyBase.InitClassMembers()
			Me._buyeroffer = Nothing
			Me._doorknockerschedule = Nothing
			Me._file = Nothing
			Me._lien = Nothing
			Me._loanpacket = Nothing
			Me._propertycomparable = Nothing
			Me._propertycostestimate = Nothing
			Me._propertyowner = Nothing
			Me._propertyreminder = Nothing
			Me._propertyrepairestimate = Nothing
			Me._propertytrustee = Nothing
			Me._purchaseoffer = Nothing
			Me._shortsalecomparable = Nothing
			Me._buyerCollectionViaLoanpacket = Nothing
			Me._comparablepropertyCollectionViaPropertycomparable = Nothing
			Me._contactCollectionViaBuyeroffer = Nothing
			Me._doorknockerCollectionViaDoorknockerschedule = Nothing
			Me._reminderCollectionViaPropertyreminder = Nothing
			Me._sellerCollectionViaPropertyowner = Nothing
			Me._trusteeCollectionViaPropertytrustee = Nothing
			Me._agent_ = Nothing
			Me._birdog_ = Nothing

		End Sub

		''' <summary>
		''' Every per-field table is empty and _customProperties gets no entries. Only the seventeen
		''' fields declared in this class receive a key.
		''' </summary>
		Private Shared Sub SetupCustomPropertyHashtables()
			' Called only from the shared constructor. Both dictionaries are replaced by new empty
			' ones, and then one key is added per field declared in this class.
			_customProperties = New Dictionary(Of String, String)()
			_fieldsCustomProperties = New Dictionary(Of String, Dictionary(Of String, String))()
			' A new inner dictionary is created before each Add, so each field gets its own table.
			' Reusing one instance would make every field share the same entries.
			Dim fieldHashtable As Dictionary(Of String, String) = Nothing
			fieldHashtable = New Dictionary(Of String, String)()
			' Dictionary.Add throws ArgumentException on a repeated key, so each field name may
			' appear only once in this list.
			_fieldsCustomProperties.Add("Propertyleadid", fieldHashtable)
			fieldHashtable = New Dictionary(Of String, String)()
			_fieldsCustomProperties.Add("Leadtype", fieldHashtable)
			fieldHashtable = New Dictionary(Of String, String)()
			_fieldsCustomProperties.Add("Status", fieldHashtable)
			fieldHashtable = New Dictionary(Of String, String)()
			_fieldsCustomProperties.Add("Priority", fieldHashtable)
			fieldHashtable = New Dictionary(Of String, String)()
			_fieldsCustomProperties.Add("Module", fieldHashtable)
			fieldHashtable = New Dictionary(Of String, String)()
			_fieldsCustomProperties.Add("Purchasedate", fieldHashtable)
			fieldHashtable = New Dictionary(Of String, String)()
			_fieldsCustomProperties.Add("Vacant", fieldHashtable)
			fieldHashtable = New Dictionary(Of String, String)()
			_fieldsCustomProperties.Add("Askingprice", fieldHashtable)
			fieldHashtable = New Dictionary(Of String, String)()
			_fieldsCustomProperties.Add("Equity", fieldHashtable)
			fieldHashtable = New Dictionary(Of String, String)()
			_fieldsCustomProperties.Add("Shortsalefmv", fieldHashtable)
			fieldHashtable = New Dictionary(Of String, String)()
			_fieldsCustomProperties.Add("Lockboxcode", fieldHashtable)
			fieldHashtable = New Dictionary(Of String, String)()
			_fieldsCustomProperties.Add("Casenumber", fieldHashtable)
			fieldHashtable = New Dictionary(Of String, String)()
			_fieldsCustomProperties.Add("Birdog", fieldHashtable)
			fieldHashtable = New Dictionary(Of String, String)()
			_fieldsCustomProperties.Add("Agent", fieldHashtable)
			fieldHashtable = New Dictionary(Of String, String)()
			_fieldsCustomProperties.Add("Windowqty", fieldHashtable)
			fieldHashtable = New Dictionary(Of String, String)()
			_fieldsCustomProperties.Add("Doorqty", fieldHashtable)
			fieldHashtable = New Dictionary(Of String, String)()
			_fieldsCustomProperties.Add("Garagedoorqty", fieldHashtable)
		End Sub

		''' <summary>
		''' The handler passed in is a new delegate for OnAgent_PropertyChanged. .NET delegates for
		''' the same method on the same instance compare equal, so the base class can match it
		''' against the one SetupSyncAgent_ attached. resetFKFields is forwarded with the Agent
		''' field's index as the only key field. signalRelatedEntity decides whether the agent is
		''' told.
		''' </summary>
		Private Sub DesetupSyncAgent_(ByVal signalRelatedEntity As Boolean, ByVal resetFKFields As Boolean)
			Me.PerformDesetupSyncRelatedEntity(Me._agent_, New PropertyChangedEventHandler(AddressOf OnAgent_PropertyChanged), "Agent_", Relations.AgentEntityUsingAgent, True, signalRelatedEntity, "Propertylead", resetFKFields, New Integer() { CInt(PropertyleadFieldIndex.Agent) } )
			' The member is cleared after every desync, whatever the two flags say.
			Me._agent_ = Nothing
		End Sub

		''' <summary>
		''' Worked case: a lead holding agent A receives agent B through SetRelatedEntity with
		''' "Agent_". This method desyncs A, which clears _agent_, then stores B and registers
		''' OnAgent_PropertyChanged on B through the base class.
		''' </summary>
		Private Sub SetupSyncAgent_(ByVal relatedEntity As SD.LLBLGen.Pro.ORMSupportClasses.IEntity2)
			' Detaches any current agent first, signalling it and resetting the Agent key field,
			' before the new agent is stored.
			Me.DesetupSyncAgent_(True, True)
			' CType throws InvalidCastException when relatedEntity is not an AgentEntity. By then
			' the old agent has already been detached.
			Me._agent_ = CType(relatedEntity, AgentEntity)
			' The new agent's PropertyChanged events are routed to OnAgent_PropertyChanged, which
			' has no cases. Changes on the agent therefore alter nothing in the lead through this
			' handler.
			Me.PerformSetupSyncRelatedEntity(Me._agent_, New PropertyChangedEventHandler(AddressOf OnAgent_PropertyChanged), "Agent_", Relations.AgentEntityUsingAgent, True, New String() {  } )
		End Sub

		Private Sub OnAgent_PropertyChanged(ByVal sender As Object, ByVal e As System.ComponentModel.PropertyChangedEventArgs)
			' No property change on the agent triggers any work in the lead, so the handler has no
			' cases.
			Select Case e.PropertyName
				Case Else
			End Select
		End Sub

		''' <summary>
		''' Bird dog mirror of DesetupSyncAgent_. The Birdog field index is the key field to reset,
		''' and the member is cleared afterwards whatever the flags are.
		''' </summary>
		Private Sub DesetupSyncBirdog_(ByVal signalRelatedEntity As Boolean, ByVal resetFKFields As Boolean)
			Me.PerformDesetupSyncRelatedEntity(Me._birdog_, New PropertyChangedEventHandler(AddressOf OnBirdog_PropertyChanged), "Birdog_", Relations.BirdogEntityUsingBirdog, True, signalRelatedEntity, "Propertylead", resetFKFields, New Integer() { CInt(PropertyleadFieldIndex.Birdog) } )
			Me._birdog_ = Nothing
		End Sub

		''' <summary>
		''' The old bird dog is detached before _birdog_ is overwritten, because DesetupSyncBirdog_
		''' reads the field. Reversing the two steps would detach the new bird dog instead.
		''' </summary>
		Private Sub SetupSyncBirdog_(ByVal relatedEntity As SD.LLBLGen.Pro.ORMSupportClasses.IEntity2)
			Me.DesetupSyncBirdog_(True, True)
			' As with the agent, a related entity of the wrong type makes CType throw after the
			' old bird dog has already been detached.
			Me._birdog_ = CType(relatedEntity, BirdogEntity)
			Me.PerformSetupSyncRelatedEntity(Me._birdog_, New PropertyChangedEventHandler(AddressOf OnBirdog_PropertyChanged), "Birdog_", Relations.BirdogEntityUsingBirdog, True, New String() {  } )
		End Sub

		Private Sub OnBirdog_PropertyChanged(ByVal sender As Object, ByVal e As System.ComponentModel.PropertyChangedEventArgs)
			' As with the agent handler, no bird dog property change triggers any work here.
			Select Case e.PropertyName
				Case Else
			End Select
		End Sub

		Protected Overrides Sub InitClassEmpty(ByVal validator As IValidator, ByVal fields As IEntityFields2)
			' The lead adds nothing to the base initialisation.
			MyBase.InitClassEmpty(validator, fields)
		End Sub

#Region "Class Property Declarations"

		Public Shared ReadOnly Property Relations() As PropertyleadRelations
			Get
				' Builds a new PropertyleadRelations on every read; the prefetch paths and
				' relation info methods each read it more than once per call.
				Return New PropertyleadRelations()
			End Get
		End Property

		''' <summary>
		''' Returns the shared dictionary itself, not a copy, so every instance sees the same
		''' entries.
		''' </summary>
		Public Shared ReadOnly Property CustomProperties() As Dictionary(Of String, String)
			Get
				Return _customProperties
			End Get
		End Property

		Public Shared ReadOnly Property PrefetchPathBuyeroffer() As IPrefetchPathElement2
			Get
				' Each read builds a new element around a new empty collection, so elements from
				' separate reads share no fetched data.
				Return New PrefetchPathElement2(New EntityCollection(Of BuyerofferEntity)(EntityFactoryCache2.GetEntityFactory(GetType(BuyerofferEntityFactory))), Relations.BuyerofferEntityUsingPropertylead, CInt(EntityType.PropertyleadEntity), CInt(EntityType.BuyerofferEntity), 0, Nothing, Nothing, Nothing, Nothing, "Buyeroffer", RelationType.OneToMany)
			End Get
		End Property

		Public Shared ReadOnly Property PrefetchPathDoorknockerschedule() As IPrefetchPathElement2
			Get
				' One-to-many element for door knocker schedules. The relation links on the
				' schedule's Property column, and the name string equals the member handled by
				' SetRelatedEntity and SetRelatedEntityProperty.
				Return New PrefetchPathElement2(New EntityCollection(Of DoorknockerscheduleEntity)(EntityFactoryCache2.GetEntityFactory(GetType(DoorknockerscheduleEntityFactory))), Relations.DoorknockerscheduleEntityUsingProperty, CInt(EntityType.PropertyleadEntity), CInt(EntityType.DoorknockerscheduleEntity), 0, Nothing, Nothing, Nothing, Nothing, "Doorknockerschedule", RelationType.OneToMany)
			End Get
		End Property

		Public Shared ReadOnly Property PrefetchPathFile() As IPrefetchPathElement2
			Get
				Return New PrefetchPathElement2(New EntityCollection(Of FileEntity)(EntityFactoryCache2.GetEntityFactory(GetType(FileEntityFactory))), Relations.FileEntityUsingProperty, CInt(EntityType.PropertyleadEntity), CInt(EntityType.FileEntity), 0, Nothing, Nothing, Nothing, Nothing, "File", RelationType.OneToMany)
			End Get
		End Property

		Public Shared ReadOnly Property PrefetchPathLien() As IPrefetchPathElement2
			Get
				Return New PrefetchPathElement2(New EntityCollection(Of LienEntity)(EntityFactoryCache2.GetEntityFactory(GetType(LienEntityFactory))), Relations.LienEntityUsingPropertylead, CInt(EntityType.PropertyleadEntity), CInt(EntityType.LienEntity), 0, Nothing, Nothing, Nothing, Nothing, "Lien", RelationType.OneToMany)
			End Get
		End Property

		Public Shared ReadOnly Property PrefetchPathLoanpacket() As IPrefetchPathElement2
			Get
				' The loan packets fetched by this element are the same rows that the
				' BuyerCollectionViaLoanpacket element joins through.
				Return New PrefetchPathElement2(New EntityCollection(Of LoanpacketEntity)(EntityFactoryCache2.GetEntityFactory(GetType(LoanpacketEntityFactory))), Relations.LoanpacketEntityUsingPropertylead, CInt(EntityType.PropertyleadEntity), CInt(EntityType.LoanpacketEntity), 0, Nothing, Nothing, Nothing, Nothing, "Loanpacket", RelationType.OneToMany)
			End Get
		End Property

		Public Shared ReadOnly Property PrefetchPathPropertycomparable() As IPrefetchPathElement2
			Get
				' Starts from the lead as the first type and fills PropertycomparableEntity rows
				' as the second. Every one-to-many element here uses the same pair of type values,
				' depth 0 and OneToMany.
				Return New PrefetchPathElement2(New EntityCollection(Of PropertycomparableEntity)(EntityFactoryCache2.GetEntityFactory(GetType(PropertycomparableEntityFactory))), Relations.PropertycomparableEntityUsingPropertyid, CInt(EntityType.PropertyleadEntity), CInt(EntityType.PropertycomparableEntity), 0, Nothing, Nothing, Nothing, Nothing, "Propertycomparable", RelationType.OneToMany)
			End Get
		End Property

		Public Shared ReadOnly Property PrefetchPathPropertycostestimate() As IPrefetchPathElement2
			Get
				Return New PrefetchPathElement2(New EntityCollection(Of PropertycostestimateEntity)(EntityFactoryCache2.GetEntityFactory(GetType(PropertycostestimateEntityFactory))), Relations.PropertycostestimateEntityUsingPropertylead, CInt(EntityType.PropertyleadEntity), CInt(EntityType.PropertycostestimateEntity), 0, Nothing, Nothing, Nothing, Nothing, "Propertycostestimate", RelationType.OneToMany)
			End Get
		End Property

		Public Shared ReadOnly Property PrefetchPathPropertyowner() As IPrefetchPathElement2
			Get
				' Property owner rows fetched here are the link rows that the seller many-to-many
				' element joins through.
				Return New PrefetchPathElement2(New EntityCollection(Of PropertyownerEntity)(EntityFactoryCache2.GetEntityFactory(GetType(PropertyownerEntityFactory))), Relations.PropertyownerEntityUsingPropertyid, CInt(EntityType.PropertyleadEntity), CInt(EntityType.PropertyownerEntity), 0, Nothing, Nothing, Nothing, Nothing, "Propertyowner", RelationType.OneToMany)
			End Get
		End Property

		Public Shared ReadOnly Property PrefetchPathPropertyreminder() As IPrefetchPathElement2
			Get
				' Property reminder rows fetched here are the link rows that the reminder
				' many-to-many element joins through.
				Return New PrefetchPathElement2(New EntityCollection(Of PropertyreminderEntity)(EntityFactoryCache2.GetEntityFactory(GetType(PropertyreminderEntityFactory))), Relations.PropertyreminderEntityUsingPropertylead, CInt(EntityType.PropertyleadEntity), CInt(EntityType.PropertyreminderEntity), 0, Nothing, Nothing, Nothing, Nothing, "Propertyreminder", RelationType.OneToMany)
			End Get
		End Property

		Public Shared ReadOnly Property PrefetchPathPropertyrepairestimate() As IPrefetchPathElement2
			Get
				Return New PrefetchPathElement2(New EntityCollection(Of PropertyrepairestimateEntity)(EntityFactoryCache2.GetEntityFactory(GetType(PropertyrepairestimateEntityFactory))), Relations.PropertyrepairestimateEntityUsingPropertylead, CInt(EntityType.PropertyleadEntity), CInt(EntityType.PropertyrepairestimateEntity), 0, Nothing, Nothing, Nothing, Nothing, "Propertyrepairestimate", RelationType.OneToMany)
			End Get
		End Property

		Public Shared ReadOnly Property PrefetchPathPropertytrustee() As IPrefetchPathElement2
			Get
				Return New PrefetchPathElement2(New EntityCollection(Of PropertytrusteeEntity)(EntityFactoryCache2.GetEntityFactory(GetType(PropertytrusteeEntityFactory))), Relations.PropertytrusteeEntityUsingPropertyid, CInt(EntityType.PropertyleadEntity), CInt(EntityType.PropertytrusteeEntity), 0, Nothing, Nothing, Nothing, Nothing, "Propertytrustee", RelationType.OneToMany)
			End Get
		End Property

		Public Shared ReadOnly Property PrefetchPathPurchaseoffer() As IPrefetchPathElement2
			Get
				Return New PrefetchPathElement2(New EntityCollection(Of PurchaseofferEntity)(EntityFactoryCache2.GetEntityFactory(GetType(PurchaseofferEntityFactory))), Relations.PurchaseofferEntityUsingPropertylead, CInt(EntityType.PropertyleadEntity), CInt(EntityType.PurchaseofferEntity), 0, Nothing, Nothing, Nothing, Nothing, "Purchaseoffer", RelationType.OneToMany)
			End Get
		End Property

		Public Shared ReadOnly Property PrefetchPathShortsalecomparable() As IPrefetchPathElement2
			Get
				Return New PrefetchPathElement2(New EntityCollection(Of ShortsalecomparableEntity)(EntityFactoryCache2.GetEntityFactory(GetType(ShortsalecomparableEntityFactory))), Relations.ShortsalecomparableEntityUsingPropertyid, CInt(EntityType.PropertyleadEntity), CInt(EntityType.ShortsalecomparableEntity), 0, Nothing, Nothing, Nothing, Nothing, "Shortsalecomparable", RelationType.OneToMany)
			End Get
		End Property

		Public Shared ReadOnly Property PrefetchPathBuyerCollectionViaLoanpacket() As IPrefetchPathElement2
			Get
				' The intermediate relation is held in its own variable because SetAliases has to
				' be called on it before it is passed to the element.
				Dim intermediateRelation As IEntityRelation
				Dim joinRelations As IRelationCollection = New RelationCollection()
				' The intermediate relation is the lead-to-Loanpacket link, the same relation that
				' is added as the first join below.
				intermediateRelation = Relations.LoanpacketEntityUsingPropertylead
				' Aliases the intermediate Loanpacket end as "Loanpacket_" so it lines up with the
				' join relations below; the starting side is given no alias.
				intermediateRelation.SetAliases(String.Empty, "Loanpacket_")
				joinRelations.Add(Relations.LoanpacketEntityUsingPropertylead, "__PropertyleadEntity__", "Loanpacket_", JoinHint.None)
				joinRelations.Add(LoanpacketEntity.Relations.BuyerEntityUsingBuyer, "Loanpacket_", String.Empty, JoinHint.None)
				' The lead is the destination type and buyers are fetched through the loan packet
				' join, as a many-to-many element.
				Return New PrefetchPathElement2(New EntityCollection(Of BuyerEntity)(EntityFactoryCache2.GetEntityFactory(GetType(BuyerEntityFactory))), intermediateRelation, CInt(EntityType.PropertyleadEntity), CInt(EntityType.BuyerEntity), 0, Nothing, Nothing, joinRelations, Nothing, "BuyerCollectionViaLoanpacket", RelationType.ManyToMany)
			End Get
		End Property

		Public Shared ReadOnly Property PrefetchPathComparablepropertyCollectionViaPropertycomparable() As IPrefetchPathElement2
			Get
				Dim intermediateRelation As IEntityRelation
				Dim joinRelations As IRelationCollection = New RelationCollection()
				' Built like the buyer element. The lead-to-Propertycomparable relation serves as
				' the intermediate, aliased Propertycomparable_ on its far end, and the join list
				' repeats it before reaching the comparable property through Comparableid.
				intermediateRelation = Relations.PropertycomparableEntityUsingPropertyid
				intermediateRelation.SetAliases(String.Empty, "Propertycomparable_")
				joinRelations.Add(Relations.PropertycomparableEntityUsingPropertyid, "__PropertyleadEntity__", "Propertycomparable_", JoinHint.None)
				joinRelations.Add(PropertycomparableEntity.Relations.ComparablepropertyEntityUsingComparableid, "Propertycomparable_", String.Empty, JoinHint.None)
				Return New PrefetchPathElement2(New EntityCollection(Of ComparablepropertyEntity)(EntityFactoryCache2.GetEntityFactory(GetType(ComparablepropertyEntityFactory))), intermediateRelation, CInt(EntityType.PropertyleadEntity), CInt(EntityType.ComparablepropertyEntity), 0, Nothing, Nothing, joinRelations, Nothing, "ComparablepropertyCollectionViaPropertycomparable", RelationType.ManyToMany)
			End Get
		End Property

		Public Shared ReadOnly Property PrefetchPathContactCollectionViaBuyeroffer() As IPrefetchPathElement2
			Get
				Dim intermediateRelation As IEntityRelation
				Dim joinRelations As IRelationCollection = New RelationCollection()
				' Contacts through buyer offers. Buyeroffer_ is the alias on the intermediate
				' relation and in both joins.
				intermediateRelation = Relations.BuyerofferEntityUsingPropertylead
				intermediateRelation.SetAliases(String.Empty, "Buyeroffer_")
				joinRelations.Add(Relations.BuyerofferEntityUsingPropertylead, "__PropertyleadEntity__", "Buyeroffer_", JoinHint.None)
				joinRelations.Add(BuyerofferEntity.Relations.ContactEntityUsingContact, "Buyeroffer_", String.Empty, JoinHint.None)
				Return New PrefetchPathElement2(New EntityCollection(Of ContactEntity)(EntityFactoryCache2.GetEntityFactory(GetType(ContactEntityFactory))), intermediateRelation, CInt(EntityType.PropertyleadEntity), CInt(EntityType.ContactEntity), 0, Nothing, Nothing, joinRelations, Nothing, "ContactCollectionViaBuyeroffer", RelationType.ManyToMany)
			End Get
		End Property

		Public Shared ReadOnly Property PrefetchPathDoorknockerCollectionViaDoorknockerschedule() As IPrefetchPathElement2
			Get
				Dim intermediateRelation As IEntityRelation
				Dim joinRelations As IRelationCollection = New RelationCollection()
				' Door knockers through Doorknockerschedule, linked on its Property column just as
				' in the one-to-many element.
				intermediateRelation = Relations.DoorknockerscheduleEntityUsingProperty
				intermediateRelation.SetAliases(String.Empty, "Doorknockerschedule_")
				joinRelations.Add(Relations.DoorknockerscheduleEntityUsingProperty, "__PropertyleadEntity__", "Doorknockerschedule_", JoinHint.None)
				joinRelations.Add(DoorknockerscheduleEntity.Relations.DoorknockerEntityUsingDoorknocker, "Doorknockerschedule_", String.Empty, JoinHint.None)
				Return New PrefetchPathElement2(New EntityCollection(Of DoorknockerEntity)(EntityFactoryCache2.GetEntityFactory(GetType(DoorknockerEntityFactory))), intermediateRelation, CInt(EntityType.PropertyleadEntity), CInt(EntityType.DoorknockerEntity), 0, Nothing, Nothing, joinRelations, Nothing, "DoorknockerCollectionViaDoorknockerschedule", RelationType.ManyToMany)
			End Get
		End Property

		Public Shared ReadOnly Property PrefetchPathReminderCollectionViaPropertyreminder() As IPrefetchPathElement2
			Get
				Dim intermediateRelation As IEntityRelation
				Dim joinRelations As IRelationCollection = New RelationCollection()
				' Reminders through Propertyreminder. Propertyreminder_ is the alias on the
				' intermediate relation and in both joins.
				intermediateRelation = Relations.PropertyreminderEntityUsingPropertylead
				intermediateRelation.SetAliases(String.Empty, "Propertyreminder_")
				joinRelations.Add(Relations.PropertyreminderEntityUsingPropertylead, "__PropertyleadEntity__", "Propertyreminder_", JoinHint.None)
				joinRelations.Add(PropertyreminderEntity.Relations.ReminderEntityUsingReminder, "Propertyreminder_", String.Empty, JoinHint.None)
				Return New PrefetchPathElement2(New EntityCollection(Of ReminderEntity)(EntityFactoryCache2.GetEntityFactory(GetType(ReminderEntityFactory))), intermediateRelation, CInt(EntityType.PropertyleadEntity), CInt(EntityType.ReminderEntity), 0, Nothing, Nothing, joinRelations, Nothing, "ReminderCollectionViaPropertyreminder", RelationType.ManyToMany)
			End Get
		End Property

		Public Shared ReadOnly Property PrefetchPathSellerCollectionViaPropertyowner() As IPrefetchPathElement2
			Get
				Dim intermediateRelation As IEntityRelation
				Dim joinRelations As IRelationCollection = New RelationCollection()
				' Sellers through Propertyowner. Propertyowner_ is the alias on the intermediate
				' relation and in both joins.
				intermediateRelation = Relations.PropertyownerEntityUsingPropertyid
				intermediateRelation.SetAliases(String.Empty, "Propertyowner_")
				joinRelations.Add(Relations.PropertyownerEntityUsingPropertyid, "__PropertyleadEntity__", "Propertyowner_", JoinHint.None)
				joinRelations.Add(PropertyownerEntity.Relations.SellerEntityUsingSeller, "Propertyowner_", String.Empty, JoinHint.None)
				Return New PrefetchPathElement2(New EntityCollection(Of SellerEntity)(EntityFactoryCache2.GetEntityFactory(GetType(SellerEntityFactory))), intermediateRelation, CInt(EntityType.PropertyleadEntity), CInt(EntityType.SellerEntity), 0, Nothing, Nothing, joinRelations, Nothing, "SellerCollectionViaPropertyowner", RelationType.ManyToMany)
			End Get
		End Property

		Public Shared ReadOnly Property PrefetchPathTrusteeCollectionViaPropertytrustee() As IPrefetchPathElement2
			Get
				Dim intermediateRelation As IEntityRelation
				Dim joinRelations As IRelationCollection = New RelationCollection()
				' Trustees through Propertytrustee. Propertytrustee_ is the alias on the
				' intermediate relation and in both joins.
				intermediateRelation = Relations.PropertytrusteeEntityUsingPropertyid
				intermediateRelation.SetAliases(String.Empty, "Propertytrustee_")
				joinRelations.Add(Relations.PropertytrusteeEntityUsingPropertyid, "__PropertyleadEntity__", "Propertytrustee_", JoinHint.None)
				joinRelations.Add(PropertytrusteeEntity.Relations.TrusteeEntityUsingTrustee, "Propertytrustee_", String.Empty, JoinHint.None)
				Return New PrefetchPathElement2(New EntityCollection(Of TrusteeEntity)(EntityFactoryCache2.GetEntityFactory(GetType(TrusteeEntityFactory))), intermediateRelation, CInt(EntityType.PropertyleadEntity), CInt(EntityType.TrusteeEntity), 0, Nothing, Nothing, joinRelations, Nothing, "TrusteeCollectionViaPropertytrustee", RelationType.ManyToMany)
			End Get
		End Property

		Public Shared ReadOnly Property PrefetchPathAgent_() As IPrefetchPathElement2
			Get
				' Agent and bird dog are many-to-one, so the prefetch fills at most one related
				' entity per lead, using a non-generic collection.
				Return New PrefetchPathElement2(New EntityCollection(EntityFactoryCache2.GetEntityFactory(GetType(AgentEntityFactory))), Relations.AgentEntityUsingAgent, CInt(EntityType.PropertyleadEntity), CInt(EntityType.AgentEntity), 0, Nothing, Nothing, Nothing, Nothing, "Agent_", RelationType.ManyToOne)
			End Get
		End Property

		Public Shared ReadOnly Property PrefetchPathBirdog_() As IPrefetchPathElement2
			Get
				' Same shape as the agent element. The name Birdog_ matches the Birdog_ property
				' and the matching case in SetRelatedEntity.
				Return New PrefetchPathElement2(New EntityCollection(EntityFactoryCache2.GetEntityFactory(GetType(BirdogEntityFactory))), Relations.BirdogEntityUsingBirdog, CInt(EntityType.PropertyleadEntity), CInt(EntityType.BirdogEntity), 0, Nothing, Nothing, Nothing, Nothing, "Birdog_", RelationType.ManyToOne)
			End Get
		End Property

		<System.Xml.Serialization.XmlIgnore(), Browsable(False)> _
		Public Overrides ReadOnly Property CustomPropertiesOfType() As Dictionary(Of String, String)
			Get
				' Instance access to the shared table, hidden from designers and XML
				' serialization.
				Return CustomProperties
			End Get
		End Property

		''' <summary>
		''' Returns the shared dictionary itself. SetupCustomPropertyHashtables gives it one key per
		''' field declared in this class.
		''' </summary>
		Public Shared ReadOnly Property FieldsCustomProperties() As Dictionary(Of String, Dictionary(Of String, String))
			Get
				Return _fieldsCustomProperties
			End Get
		End Property

		<Browsable(False), System.Xml.Serialization.XmlIgnore()> _
		Public Overrides ReadOnly Property FieldsCustomPropertiesOfType() As Dictionary(Of String, Dictionary(Of String, String))
			Get
				Return FieldsCustomProperties
			End Get
		End Property

		Public Overridable Property Propertyleadid() As System.String
			Get
				' The True argument asks for the type default when the stored value is null, so a
				' null field cannot be told apart from the default by reading a property. Use
				' TestCurrentFieldValueForNull for that.
				Return CType(GetValue(CInt(PropertyleadFieldIndex.Propertyleadid), True), System.String)
			End Get
			Set(ByVal value As System.String)
				' SetValue takes the field index as an Integer, so the enum is converted with CInt
				' just as in the getter.
				SetValue(CInt(PropertyleadFieldIndex.Propertyleadid), value)
			End Set
		End Property

		Public Overridable Property Leadtype() As System.String
			Get
				Return CType(GetValue(CInt(PropertyleadFieldIndex.Leadtype), True), System.String)
			End Get
			Set(ByVal value As System.String)
				SetValue(CInt(PropertyleadFieldIndex.Leadtype), value)
			End Set
		End Property

		Public Overridable Property Status() As System.String
			Get
				Return CType(GetValue(CInt(PropertyleadFieldIndex.Status), True), System.String)
			End Get
			Set(ByVal value As System.String)
				SetValue(CInt(PropertyleadFieldIndex.Status), value)
			End Set
		End Property

		Public Overridable Property Priority() As System.String
			Get
				Return CType(GetValue(CInt(PropertyleadFieldIndex.Priority), True), System.String)
			End Get
			Set(ByVal value As System.String)
				SetValue(CInt(PropertyleadFieldIndex.Priority), value)
			End Set
		End Property

		''' <summary>
		''' Brackets are needed because Module is a Visual Basic keyword.
		''' </summary>
		Public Overridable Property [Module]() As System.String
			Get
				Return CType(GetValue(CInt(PropertyleadFieldIndex.Module), True), System.String)
			End Get
			Set(ByVal value As System.String)
				SetValue(CInt(PropertyleadFieldIndex.Module), value)
			End Set
		End Property

		Public Overridable Property Purchasedate() As System.DateTime
			Get
				' A null purchase date reads as the DateTime default supplied by the type default
				' provider, not as Nothing.
				Return CType(GetValue(CInt(PropertyleadFieldIndex.Purchasedate), True), System.DateTime)
			End Get
			Set(ByVal value As System.DateTime)
				SetValue(CInt(PropertyleadFieldIndex.Purchasedate), value)
			End Set
		End Property

		''' <summary>
		''' Vacant is kept as a String, not a Boolean; nothing here maps its text to yes or no.
		''' </summary>
		Public Overridable Property Vacant() As System.String
			Get
				Return CType(GetValue(CInt(PropertyleadFieldIndex.Vacant), True), System.String)
			End Get
			Set(ByVal value As System.String)
				SetValue(CInt(PropertyleadFieldIndex.Vacant), value)
			End Set
		End Property

		Public Overridable Property Askingprice() As System.Decimal
			Get
				' A null asking price reads as the Decimal default from the type default provider.
				' Check TestCurrentFieldValueForNull before treating the value as a real price.
				Return CType(GetValue(CInt(PropertyleadFieldIndex.Askingprice), True), System.Decimal)
			End Get
			Set(ByVal value As System.Decimal)
				SetValue(CInt(PropertyleadFieldIndex.Askingprice), value)
			End Set
		End Property

		''' <summary>
		''' Same null rule as Askingprice: a null equity reads as the Decimal default.
		''' </summary>
		Public Overridable Property Equity() As System.Decimal
			Get
				Return CType(GetValue(CInt(PropertyleadFieldIndex.Equity), True), System.Decimal)
			End Get
			Set(ByVal value As System.Decimal)
				SetValue(CInt(PropertyleadFieldIndex.Equity), value)
			End Set
		End Property

		''' <summary>
		''' Same null rule as Equity.
		''' </summary>
		Public Overridable Property Shortsalefmv() As System.Decimal
			Get
				Return CType(GetValue(CInt(PropertyleadFieldIndex.Shortsalefmv), True), System.Decimal)
			End Get
			Set(ByVal value As System.Decimal)
				SetValue(CInt(PropertyleadFieldIndex.Shortsalefmv), value)
			End Set
		End Property

		Public Overridable Property Lockboxcode() As System.String
			Get
				Return CType(GetValue(CInt(PropertyleadFieldIndex.Lockboxcode), True), System.String)
			End Get
			Set(ByVal value As System.String)
				SetValue(CInt(PropertyleadFieldIndex.Lockboxcode), value)
			End Set
		End Property

		Public Overridable Property Casenumber() As System.String
			Get
				Return CType(GetValue(CInt(PropertyleadFieldIndex.Casenumber), True), System.String)
			End Get
			Set(ByVal value As System.String)
				SetValue(CInt(PropertyleadFieldIndex.Casenumber), value)
			End Set
		End Property

		''' <summary>
		''' Birdog is the bird dog's key as text, compared with BirdogFields.Birdogid in
		''' GetRelationInfoBirdog_. Birdog_ holds the object itself.
		''' </summary>
		Public Overridable Property Birdog() As System.String
			Get
				Return CType(GetValue(CInt(PropertyleadFieldIndex.Birdog), True), System.String)
			End Get
			Set(ByVal value As System.String)
				' When the base class reports this change through PerformDesyncSetupFKFieldChange,
				' the Birdog case there drops a cached _birdog_ that no longer matches the key.
				SetValue(CInt(PropertyleadFieldIndex.Birdog), value)
			End Set
		End Property

		Public Overridable Property Agent() As System.String
			Get
				' Agent is the agent's key as text, compared with AgentFields.Agentid in
				' GetRelationInfoAgent_. Agent_ holds the object.
				Return CType(GetValue(CInt(PropertyleadFieldIndex.Agent), True), System.String)
			End Get
			Set(ByVal value As System.String)
				' A change reported to PerformDesyncSetupFKFieldChange with the Agent index drops
				' the cached _agent_.
				SetValue(CInt(PropertyleadFieldIndex.Agent), value)
			End Set
		End Property

		Public Overridable Property Windowqty() As System.Int32
			Get
				' The quantity properties are Int32 and cannot return Nothing, so a null count
				' reads as the type default.
				Return CType(GetValue(CInt(PropertyleadFieldIndex.Windowqty), True), System.Int32)
			End Get
			Set(ByVal value As System.Int32)
				SetValue(CInt(PropertyleadFieldIndex.Windowqty), value)
			End Set
		End Property

		''' <summary>
		''' Same null rule as Windowqty.
		''' </summary>
		Public Overridable Property Doorqty() As System.Int32
			Get
				Return CType(GetValue(CInt(PropertyleadFieldIndex.Doorqty), True), System.Int32)
			End Get
			Set(ByVal value As System.Int32)
				SetValue(CInt(PropertyleadFieldIndex.Doorqty), value)
			End Set
		End Property

		Public Overridable Property Garagedoorqty() As System.Int32
			Get
				Return CType(GetValue(CInt(PropertyleadFieldIndex.Garagedoorqty), True), System.Int32)
			End Get
			Set(ByVal value As System.Int32)
				SetValue(CInt(PropertyleadFieldIndex.Garagedoorqty), value)
			End Set
		End Property

		<TypeContainedAttribute(GetType(BuyerofferEntity))> _
		Public Overridable ReadOnly Property Buyeroffer() As EntityCollection(Of BuyerofferEntity)
			Get
				' The collection is created on the first read and then kept. Later reads return
				' the same instance, so callers holding a reference see all later changes.
				If Me._buyeroffer Is Nothing Then
					Me._buyeroffer = New EntityCollection(Of BuyerofferEntity)(EntityFactoryCache2.GetEntityFactory(GetType(BuyerofferEntityFactory)))
					' The second argument is the member name on BuyerofferEntity that points back
					' to the lead. Children use either "Propertylead_" or "Propertylead" here, and
					' each must match the member name on its own child type.
					Me._buyeroffer.SetContainingEntityInfo(Me, "Propertylead_")
				End If
				Return Me._buyeroffer
			End Get
		End Property

		<TypeContainedAttribute(GetType(DoorknockerscheduleEntity))> _
		Public Overridable ReadOnly Property Doorknockerschedule() As EntityCollection(Of DoorknockerscheduleEntity)
			Get
				If Me._doorknockerschedule Is Nothing Then
					Me._doorknockerschedule = New EntityCollection(Of DoorknockerscheduleEntity)(EntityFactoryCache2.GetEntityFactory(GetType(DoorknockerscheduleEntityFactory)))
					' Six child types pass "Propertylead" without the trailing underscore:
					' Doorknockerschedule, File, Propertycomparable, Propertyowner,
					' Propertytrustee and Shortsalecomparable. The other seven pass
					' "Propertylead_".
					Me._doorknockerschedule.SetContainingEntityInfo(Me, "Propertylead")
				End If
				Return Me._doorknockerschedule
			End Get
		End Property

		<TypeContainedAttribute(GetType(FileEntity))> _
		Public Overridable ReadOnly Property File() As EntityCollection(Of FileEntity)
			Get
				If Me._file Is Nothing Then
					Me._file = New EntityCollection(Of FileEntity)(EntityFactoryCache2.GetEntityFactory(GetType(FileEntityFactory)))
					Me._file.SetContainingEntityInfo(Me, "Propertylead")
				End If
				Return Me._file
			End Get
		End Property

		<TypeContainedAttribute(GetType(LienEntity))> _
		Public Overridable ReadOnly Property Lien() As EntityCollection(Of LienEntity)
			Get
				If Me._lien Is Nothing Then
					Me._lien = New EntityCollection(Of LienEntity)(EntityFactoryCache2.GetEntityFactory(GetType(LienEntityFactory)))
					Me._lien.SetContainingEntityInfo(Me, "Propertylead_")
				End If
				Return Me._lien
			End Get
		End Property

		<TypeContainedAttribute(GetType(LoanpacketEntity))> _
		Public Overridable ReadOnly Property Loanpacket() As EntityCollection(Of LoanpacketEntity)
			Get
				If Me._loanpacket Is Nothing Then
					Me._loanpacket = New EntityCollection(Of LoanpacketEntity)(EntityFactoryCache2.GetEntityFactory(GetType(LoanpacketEntityFactory)))
					Me._loanpacket.SetContainingEntityInfo(Me, "Propertylead_")
				End If
				Return Me._loanpacket
			End Get
		End Property

		<TypeContainedAttribute(GetType(PropertycomparableEntity))> _
		Public Overridable ReadOnly Property Propertycomparable() As EntityCollection(Of PropertycomparableEntity)
			Get
				If Me._propertycomparable Is Nothing Then
					Me._propertycomparable = New EntityCollection(Of PropertycomparableEntity)(EntityFactoryCache2.GetEntityFactory(GetType(PropertycomparableEntityFactory)))
					Me._propertycomparable.SetContainingEntityInfo(Me, "Propertylead")
				End If
				Return Me._propertycomparable
			End Get
		End Property

		<TypeContainedAttribute(GetType(PropertycostestimateEntity))> _
		Public Overridable ReadOnly Property Propertycostestimate() As EntityCollection(Of PropertycostestimateEntity)
			Get
				If Me._propertycostestimate Is Nothing Then
					Me._propertycostestimate = New EntityCollection(Of PropertycostestimateEntity)(EntityFactoryCache2.GetEntityFactory(GetType(PropertycostestimateEntityFactory)))
					Me._propertycostestimate.SetContainingEntityInfo(Me, "Propertylead_")
				End If
				Return Me._propertycostestimate
			End Get
		End Property

		<TypeContainedAttribute(GetType(PropertyownerEntity))> _
		Public Overridable ReadOnly Property Propertyowner() As EntityCollection(Of PropertyownerEntity)
			Get
				If Me._propertyowner Is Nothing Then
					Me._propertyowner = New EntityCollection(Of PropertyownerEntity)(EntityFactoryCache2.GetEntityFactory(GetType(PropertyownerEntityFactory)))
					Me._propertyowner.SetContainingEntityInfo(Me, "Propertylead")
				End If
				Return Me._propertyowner
			End Get
		End Property

		<TypeContainedAttribute(GetType(PropertyreminderEntity))> _
		Public Overridable ReadOnly Property Propertyreminder() As EntityCollection(Of PropertyreminderEntity)
			Get
				If Me._propertyreminder Is Nothing Then
					Me._propertyreminder = New EntityCollection(Of PropertyreminderEntity)(EntityFactoryCache2.GetEntityFactory(GetType(PropertyreminderEntityFactory)))
					Me._propertyreminder.SetContainingEntityInfo(Me, "Propertylead_")
				End If
				Return Me._propertyreminder
			End Get
		End Property

		<TypeContainedAttribute(GetType(PropertyrepairestimateEntity))> _
		Public Overridable ReadOnly Property Propertyrepairestimate() As EntityCollection(Of PropertyrepairestimateEntity)
			Get
				If Me._propertyrepairestimate Is Nothing Then
					Me._propertyrepairestimate = New EntityCollection(Of PropertyrepairestimateEntity)(EntityFactoryCache2.GetEntityFactory(GetType(PropertyrepairestimateEntityFactory)))
					Me._propertyrepairestimate.SetContainingEntityInfo(Me, "Propertylead_")
				End If
				Return Me._propertyrepairestimate
			End Get
		End Property

		<TypeContainedAttribute(GetType(PropertytrusteeEntity))> _
		Public Overridable ReadOnly Property Propertytrustee() As EntityCollection(Of PropertytrusteeEntity)
			Get
				If Me._propertytrustee Is Nothing Then
					Me._propertytrustee = New EntityCollection(Of PropertytrusteeEntity)(EntityFactoryCache2.GetEntityFactory(GetType(PropertytrusteeEntityFactory)))
					Me._propertytrustee.SetContainingEntityInfo(Me, "Propertylead")
				End If
				Return Me._propertytrustee
			End Get
		End Property

		<TypeContainedAttribute(GetType(PurchaseofferEntity))> _
		Public Overridable ReadOnly Property Purchaseoffer() As EntityCollection(Of PurchaseofferEntity)
			Get
				If Me._purchaseoffer Is Nothing Then
					Me._purchaseoffer = New EntityCollection(Of PurchaseofferEntity)(EntityFactoryCache2.GetEntityFactory(GetType(PurchaseofferEntityFactory)))
					Me._purchaseoffer.SetContainingEntityInfo(Me, "Propertylead_")
				End If
				Return Me._purchaseoffer
			End Get
		End Property

		<TypeContainedAttribute(GetType(ShortsalecomparableEntity))> _
		Public Overridable ReadOnly Property Shortsalecomparable() As EntityCollection(Of ShortsalecomparableEntity)
			Get
				If Me._shortsalecomparable Is Nothing Then
					Me._shortsalecomparable = New EntityCollection(Of ShortsalecomparableEntity)(EntityFactoryCache2.GetEntityFactory(GetType(ShortsalecomparableEntityFactory)))
					Me._shortsalecomparable.SetContainingEntityInfo(Me, "Propertylead")
				End If
				Return Me._shortsalecomparable
			End Get
		End Property

		<TypeContainedAttribute(GetType(BuyerEntity))> _
		Public Overridable ReadOnly Property BuyerCollectionViaLoanpacket() As EntityCollection(Of BuyerEntity)
			Get
				If Me._buyerCollectionViaLoanpacket Is Nothing Then
					Me._buyerCollectionViaLoanpacket = New EntityCollection(Of BuyerEntity)(EntityFactoryCache2.GetEntityFactory(GetType(BuyerEntityFactory)))
					' The contents are reached through a join over an intermediate entity, so the
					' collection is read-only and gets no containing entity info. Only
					' SetRelatedEntityProperty adds to it, and it lifts the flag first.
					Me._buyerCollectionViaLoanpacket.IsReadOnly = True
				End If
				Return Me._buyerCollectionViaLoanpacket
			End Get
		End Property

		<TypeContainedAttribute(GetType(ComparablepropertyEntity))> _
		Public Overridable ReadOnly Property ComparablepropertyCollectionViaPropertycomparable() As EntityCollection(Of ComparablepropertyEntity)
			Get
				If Me._comparablepropertyCollectionViaPropertycomparable Is Nothing Then
					Me._comparablepropertyCollectionViaPropertycomparable = New EntityCollection(Of ComparablepropertyEntity)(EntityFactoryCache2.GetEntityFactory(GetType(ComparablepropertyEntityFactory)))
					Me._comparablepropertyCollectionViaPropertycomparable.IsReadOnly = True
				End If
				Return Me._comparablepropertyCollectionViaPropertycomparable
			End Get
		End Property

		<TypeContainedAttribute(GetType(ContactEntity))> _
		Public Overridable ReadOnly Property ContactCollectionViaBuyeroffer() As EntityCollection(Of ContactEntity)
			Get
				If Me._contactCollectionViaBuyeroffer Is Nothing Then
					Me._contactCollectionViaBuyeroffer = New EntityCollection(Of ContactEntity)(EntityFactoryCache2.GetEntityFactory(GetType(ContactEntityFactory)))
					Me._contactCollectionViaBuyeroffer.IsReadOnly = True
				End If
				Return Me._contactCollectionViaBuyeroffer
			End Get
		End Property

		<TypeContainedAttribute(GetType(DoorknockerEntity))> _
		Public Overridable ReadOnly Property DoorknockerCollectionViaDoorknockerschedule() As EntityCollection(Of DoorknockerEntity)
			Get
				If Me._doorknockerCollectionViaDoorknockerschedule Is Nothing Then
					Me._doorknockerCollectionViaDoorknockerschedule = New EntityCollection(Of DoorknockerEntity)(EntityFactoryCache2.GetEntityFactory(GetType(DoorknockerEntityFactory)))
					Me._doorknockerCollectionViaDoorknockerschedule.IsReadOnly = True
				End If
				Return Me._doorknockerCollectionViaDoorknockerschedule
			End Get
		End Property

		<TypeContainedAttribute(GetType(ReminderEntity))> _
		Public Overridable ReadOnly Property ReminderCollectionViaPropertyreminder() As EntityCollection(Of ReminderEntity)
			Get
				If Me._reminderCollectionViaPropertyreminder Is Nothing Then
					Me._reminderCollectionViaPropertyreminder = New EntityCollection(Of ReminderEntity)(EntityFactoryCache2.GetEntityFactory(GetType(ReminderEntityFactory)))
					Me._reminderCollectionViaPropertyreminder.IsReadOnly = True
				End If
				Return Me._reminderCollectionViaPropertyreminder
			End Get
		End Property

		<TypeContainedAttribute(GetType(SellerEntity))> _
		Public Overridable ReadOnly Property SellerCollectionViaPropertyowner() As EntityCollection(Of SellerEntity)
			Get
				If Me._sellerCollectionViaPropertyowner Is Nothing Then
					Me._sellerCollectionViaPropertyowner = New EntityCollection(Of SellerEntity)(EntityFactoryCache2.GetEntityFactory(GetType(SellerEntityFactory)))
					Me._sellerCollectionViaPropertyowner.IsReadOnly = True
				End If
				Return Me._sellerCollectionViaPropertyowner
			End Get
		End Property

		<TypeContainedAttribute(GetType(TrusteeEntity))> _
		Public Overridable ReadOnly Property TrusteeCollectionViaPropertytrustee() As EntityCollection(Of TrusteeEntity)
			Get
				If Me._trusteeCollectionViaPropertytrustee Is Nothing Then
					Me._trusteeCollectionViaPropertytrustee = New EntityCollection(Of TrusteeEntity)(EntityFactoryCache2.GetEntityFactory(GetType(TrusteeEntityFactory)))
					Me._trusteeCollectionViaPropertytrustee.IsReadOnly = True
				End If
				Return Me._trusteeCollectionViaPropertytrustee
			End Get
		End Property

		<Browsable(False)> _
		Public Overridable Property Agent_() As AgentEntity
			Get
				' Returns only what is cached; the getter never fetches. The value is Nothing
				' until SetupSyncAgent_ or the deserialization constructor assigns it.
				Return Me._agent_
			End Get
			Set(ByVal value As AgentEntity)
				' IsDeserializing is the base class's flag. During deserialization even a Nothing
				' value goes through SetupSyncAgent_, which detaches any current agent first and
				' then stores Nothing.
				If MyBase.IsDeserializing Then
					' While deserializing, the agent is wired directly into this lead.
					SetupSyncAgent_(value)
				Else
					' Assigning Nothing when no agent is set does nothing.
					If value Is Nothing Then
						If Not Me._agent_ Is Nothing Then
							' The agent is asked to drop this lead under the name it uses for the
							' lead. This setter itself does not change _agent_.
							Me._agent_.UnsetRelatedEntity(Me, "Propertylead")
						End If
					Else
						' Outside deserialization, the change is routed through the agent's
						' SetRelatedEntity, passing "Propertylead" as this lead's name on the
						' agent side; _agent_ is not assigned here.
						CType(value, IEntity2).SetRelatedEntity(Me, "Propertylead")
					End If
				End If
			End Set
		End Property

		<Browsable(False)> _
		Public Overridable Property Birdog_() As BirdogEntity
			Get
				Return Me._birdog_
			End Get
			Set(ByVal value As BirdogEntity)
				If MyBase.IsDeserializing Then
					' Same routing as Agent_: direct wiring while deserializing, otherwise through
					' the bird dog's SetRelatedEntity or UnsetRelatedEntity.
					SetupSyncBirdog_(value)
				Else
					If value Is Nothing Then
						' Assigning Nothing while no bird dog is set makes no call at all.
						If Not Me._birdog_ Is Nothing Then
							Me._birdog_.UnsetRelatedEntity(Me, "Propertylead")
						End If
					Else
						CType(value, IEntity2).SetRelatedEntity(Me, "Propertylead")
					End If
				End If
			End Set
		End Property

		<System.Xml.Serialization.XmlIgnore(), Browsable(False)> _
		Protected Overrides ReadOnly Property LLBLGenProIsInHierarchyOfType() As InheritanceHierarchyType
			Get
				' Target-per-entity: the lead is a subtype of PropertyEntity with its own table
				' joined on the primary key, which is why the constructors pass the key on to
				' PropertyEntity.
				Return InheritanceHierarchyType.TargetPerEntity
			End Get
		End Property

		<Browsable(False), System.Xml.Serialization.XmlIgnore()> _
		Protected Overrides ReadOnly Property LLBLGenProIsSubType() As Boolean
			Get
				' Paired with the hierarchy type above, so the lead reports itself as a subtype
				' rather than the root of its hierarchy.
				Return True
			End Get
		End Property

		<Browsable(False), System.Xml.Serialization.XmlIgnore()> _
		Public Overrides ReadOnly Property LLBLGenProEntityTypeValue() As Integer
			Get
				' The value used as the lead's type throughout this class: in CreateFields and as
				' the first type of every prefetch path element.
				Return CInt(EntityType.PropertyleadEntity)
			End Get
		End Property

#End Region

		''' <summary>
		''' Shown as "Property" in the report designer's list of data sources.
		''' </summary>
		Public Function GetDataSourceDisplayName() As String Implements DevExpress.Data.IDataDictionary.GetDataSourceDisplayName
			Return "Property"
		End Function

		''' <summary>
		''' Maps member names to display text for report designers; any member not listed returns
		''' Nothing.
		''' </summary>
		Public Function GetObjectDisplayName(ByVal dataMember As String) As String Implements DevExpress.Data.IDataDictionary.GetObjectDisplayName
			Dim displayName As String = Nothing
			' Cases are tested from the top and the first match wins. If two field names were ever
			' equal, only the earlier text would be returned. String matching follows the
			' project's Option Compare setting, which is case-sensitive under the default Binary
			' mode.
			Select Case dataMember
				' Address is matched both by literal name and by the field alias. When the alias
				' is also "Address", the first case answers with the same text.
				Case "Address"
					Return "Property Address"
				Case PropertyleadFields.Address.Alias
					Return "Property Address"
				' The names come from PropertyleadFields, which also covers fields not declared in
				' this class, such as Area, City and Zip.
				Case PropertyleadFields.Area.Name
					Return "Property Area"
				Case PropertyleadFields.Askingprice.Name
					Return "Asking Price"
				Case PropertyleadFields.AssessorNumber.Name
					Return "Assessor Number"
				Case PropertyleadFields.Baths.Name
					Return "Property Baths"
				Case PropertyleadFields.Beds.Name
					Return "Property Bedrooms"
				Case PropertyleadFields.Casenumber.Name
					Return "Property Case Number"
				Case PropertyleadFields.City.Name
					Return "Property City"
				Case PropertyleadFields.Cooling.Name
					Return "Property Cooling"
				Case PropertyleadFields.County.Name
					Return "Property County"
				Case PropertyleadFields.Createtimestamp.Name
					Return "Property Date Created"
				Case PropertyleadFields.Createuser.Name
					Return "Property UserId Created"
				Case PropertyleadFields.Daysonmarket.Name
					Return "Property Days on Market"
				Case PropertyleadFields.Directions.Name
					Return "Property Directions"
				Case PropertyleadFields.Doorqty.Name
					Return "Property Door Quantity"
				Case PropertyleadFields.Equity.Name
					Return "Property Equity"
				Case PropertyleadFields.Exterior.Name
					Return "Property Exterior"
				Case PropertyleadFields.Fmv.Name
					Return "Property FMV"
				Case PropertyleadFields.Foundation.Name
					Return "Property Foundation"
				Case PropertyleadFields.Garage.Name
					Return "Property Garage"
				Case PropertyleadFields.Garagedoorqty.Name
					Return "Property Garage Quantity"
				Case PropertyleadFields.Heating.Name
					Return "Property Heating"
				Case PropertyleadFields.Insurance.Name
					Return "Property Insurance"
				Case PropertyleadFields.Leadtype.Name
					Return "Property Lead Type"
				Case PropertyleadFields.Legal.Name
					Return "Property Legal"
				Case PropertyleadFields.Listeddate.Name
					Return "Property Listed Date"
				Case PropertyleadFields.Listedprice.Name
					Return "Property List Price"
				Case PropertyleadFields.Lockboxcode.Name
					Return "Property Lock Box Code"
				Case PropertyleadFields.Lotsize.Name
					Return "Property Lot Size"
				Case PropertyleadFields.Mlsnumber.Name
					Return "MLS Number"
				Case PropertyleadFields.Priority.Name
					Return "Property Priority"
				Case PropertyleadFields.Propertytype.Name
					Return "Property Type"
				Case PropertyleadFields.Purchasedate.Name
					Return "Property Purchase Date"
				Case PropertyleadFields.Salesdate.Name
					Return "Property Sales Date"
				Case PropertyleadFields.Salesprice.Name
					Return "Property Sales Price"
				Case PropertyleadFields.Shortsalefmv.Name
					Return "Property Short Sale FMV"
				Case PropertyleadFields.Squarefeet.Name
					Return "Property Square Feet"
				Case PropertyleadFields.State.Name
					Return "Property State"
				Case PropertyleadFields.Status.Name
					Return "Property Status"
				Case PropertyleadFields.Style.Name
					Return "Property Style"
				Case PropertyleadFields.Taxassessedvalue.Name
					Return "Property Tax Assessment"
				Case PropertyleadFields.Taxes.Name
					Return "Property Taxes"
				Case PropertyleadFields.Totalrooms.Name
					Return "Property Total Rooms"
				Case PropertyleadFields.Updatetimestamp.Name
					Return "Property Updated Date"
				Case PropertyleadFields.Updateuser.Name
					Return "Property UserId Updated"
				Case PropertyleadFields.Vacant.Name
					Return "Property Vacancy"
				Case PropertyleadFields.Windowqty.Name
					Return "Property Window Quantity"
				Case PropertyleadFields.Yearbuilt.Name
					Return "Property Year Built"
				Case PropertyleadFields.Zip.Name
					Return "Property Zip Code"
			End Select
			Return displayName
		End Function

		''' <summary>Names of the members of this entity.</summary>
		Public NotInheritable Class MemberNames
			''' <summary>
			''' Several names here, such as Area_, Note, Propertybuyer, Propertypicture, Repair,
			''' BuyerCollectionViaPropertybuyer and LienCollectionViaNote, have no member in this
			''' class. Passing them to SetRelatedEntityProperty, SetRelatedEntity or
			''' UnsetRelatedEntity falls through to MyBase.
			''' </summary>
			Public Shared ReadOnly Agent_ As String = "Agent_"
			Public Shared ReadOnly Area_ As String = "Area_"
			Public Shared ReadOnly Birdog_ As String = "Birdog_"
			Public Shared ReadOnly Buyeroffer As String = "Buyeroffer"
			Public Shared ReadOnly Doorknockerschedule As String = "Doorknockerschedule"
			Public Shared ReadOnly File As String = "File"
			Public Shared ReadOnly Lien As String = "Lien"
			Public Shared ReadOnly Loanpacket As String = "Loanpacket"
			Public Shared ReadOnly Note As String = "Note"
			Public Shared ReadOnly Propertybuyer As String = "Propertybuyer"
			Public Shared ReadOnly Propertycomparable As String = "Propertycomparable"
			Public Shared ReadOnly Propertycostestimate As String = "Propertycostestimate"
			Public Shared ReadOnly Propertyowner As String = "Propertyowner"
			Public Shared ReadOnly Propertypicture As String = "Propertypicture"
			Public Shared ReadOnly Propertyreminder As String = "Propertyreminder"
			Public Shared ReadOnly Propertyrepairestimate As String = "Propertyrepairestimate"
			Public Shared ReadOnly Propertytrustee As String = "Propertytrustee"
			Public Shared ReadOnly Purchaseoffer As String = "Purchaseoffer"
			Public Shared ReadOnly Repair As String = "Repair"
			Public Shared ReadOnly Shortsalecomparable As String = "Shortsalecomparable"
			Public Shared ReadOnly BuyerCollectionViaLoanpacket As String = "BuyerCollectionViaLoanpacket"
			Public Shared ReadOnly BuyerCollectionViaPropertybuyer As String = "BuyerCollectionViaPropertybuyer"
			Public Shared ReadOnly ComparablepropertyCollectionViaPropertycomparable As String = "ComparablepropertyCollectionViaPropertycomparable"
			Public Shared ReadOnly ContactCollectionViaBuyeroffer As String = "ContactCollectionViaBuyeroffer"
			Public Shared ReadOnly DoorknockerCollectionViaDoorknockerschedule As String = "DoorknockerCollectionViaDoorknockerschedule"
			Public Shared ReadOnly LienCollectionViaNote As String = "LienCollectionViaNote"
			Public Shared ReadOnly ReminderCollectionViaPropertyreminder As String = "ReminderCollectionViaPropertyreminder"
			Public Shared ReadOnly SellerCollectionViaPropertyowner As String = "SellerCollectionViaPropertyowner"
			Public Shared ReadOnly TrusteeCollectionViaPropertytrustee As String = "TrusteeCollectionViaPropertytrustee"

			''' <summary>
			''' Private constructor: only the shared fields are meant to be used.
			''' </summary>
			Private Sub New()
			End Sub
		End Class
	End Class
End Namespace
