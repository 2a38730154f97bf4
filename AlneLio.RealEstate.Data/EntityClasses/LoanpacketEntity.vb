Imports System.ComponentModel
Imports System.Runtime.Serialization
Imports System.Xml.Serialization
Imports SD.LLBLGen.Pro.ORMSupportClasses
Imports AlneLio.RealEstate.Data.HelperClasses
Imports AlneLio.RealEstate.Data.FactoryClasses
Imports AlneLio.RealEstate.Data.RelationClasses

Namespace EntityClasses
	''' <summary>Entity class which represents the entity 'Loanpacket'.</summary>
	<Serializable()>
	Public Class LoanpacketEntity
		Inherits CommonEntityBase

		Private WithEvents _loandocument As HelperClasses.EntityCollection(Of LoandocumentEntity)
		Private WithEvents _buyer_ As BuyerEntity
		Private WithEvents _propertylead_ As PropertyleadEntity

		Shared Sub New()
			SetupCustomPropertyHashtables()
		End Sub

		Public Sub New()
			MyBase.New("LoanpacketEntity")
			' A packet created this way gets a generated id and creation time from InitClassEmpty.
			InitClassEmpty(Nothing, CreateFields())
		End Sub

		Public Sub New(ByVal fields As SD.LLBLGen.Pro.ORMSupportClasses.IEntityFields2)
			MyBase.New("LoanpacketEntity")
			Me.SetName("LoanpacketEntity")
			InitClassEmpty(Nothing, fields)
		End Sub

		Public Sub New(ByVal validator As SD.LLBLGen.Pro.ORMSupportClasses.IValidator)
			MyBase.New("LoanpacketEntity")
			InitClassEmpty(validator, CreateFields())
		End Sub


		Public Sub New(ByVal loanpacketid As System.String)
			MyBase.New("LoanpacketEntity")
			InitClassEmpty(Nothing, CreateFields())
			' Replaces the GUID generated in InitClassEmpty; Createtimestamp keeps the time of
			' construction.
			Me.Loanpacketid = loanpacketid
		End Sub

		Public Sub New(ByVal loanpacketid As System.String, ByVal validator As SD.LLBLGen.Pro.ORMSupportClasses.IValidator)
			MyBase.New("LoanpacketEntity")
			InitClassEmpty(validator, CreateFields())
			Me.Loanpacketid = loanpacketid
		End Sub


		<EditorBrowsable(EditorBrowsableState.Never)> _
		Protected Sub New(ByVal info As SerializationInfo, ByVal context As StreamingContext)
			MyBase.New(info, context)
			' Must mirror the early return in GetObjectData: in Fast mode no "_loandocument",
			' "_buyer_" or "_propertylead_" entries are written, so reading them below would
			' throw.
			If SerializationHelper.Optimization = SD.LLBLGen.Pro.ORMSupportClasses.SerializationOptimization.Fast Then Return
			_loandocument = CType(info.GetValue("_loandocument", GetType(HelperClasses.EntityCollection(Of LoandocumentEntity))), HelperClasses.EntityCollection(Of LoandocumentEntity))
			_buyer_ = CType(info.GetValue("_buyer_", GetType(BuyerEntity)), BuyerEntity)
			' The buyer may come back as Nothing (no buyer, or the packet was marked for
			' deletion), so the AfterSave hook is attached only when one is present.
			If Not _buyer_ Is Nothing Then
				AddHandler _buyer_.AfterSave, AddressOf OnEntityAfterSave
			End If
			_propertylead_ = CType(info.GetValue("_propertylead_", GetType(PropertyleadEntity)), PropertyleadEntity)
			If Not _propertylead_ Is Nothing Then
				AddHandler _propertylead_.AfterSave, AddressOf OnEntityAfterSave
			End If
			' Runs only after all three members are restored, so the fixup sees the complete set
			' of related objects.
			Me.FixupDeserialization(FieldInfoProviderSingleton.GetInstance())
		End Sub


		''' <summary>Performs actions to the current instance which are required if a related entity was repointed from a field to this instance.</summary>
		''' <param name="fieldIndex">Index of the field.</param>
		Protected Overrides Sub PerformDesyncSetupFKFieldChange(ByVal fieldIndex As Integer)
			Select Case CType(fieldIndex, LoanpacketFieldIndex)
				Case LoanpacketFieldIndex.Buyer
					' The Buyer key field already holds its new value here. Passing False for
					' resetFKFields drops the stale Buyer_ reference without wiping that value.
					DesetupSyncBuyer_(True, False)

				Case LoanpacketFieldIndex.Propertylead
					DesetupSyncPropertylead_(True, False)

				Case Else
					MyBase.PerformDesyncSetupFKFieldChange(fieldIndex)
			End Select
		End Sub


		<EditorBrowsable(EditorBrowsableState.Never)> _
		Public Overrides Sub SetRelatedEntityProperty(ByVal propertyName As String, ByVal entity As SD.LLBLGen.Pro.ORMSupportClasses.IEntity2)
			Select Case propertyName
				Case "Buyer_"
					Me.Buyer_ = CType(entity, BuyerEntity)

				Case "Propertylead_"
					Me.Propertylead_ = CType(entity, PropertyleadEntity)

				Case "Loandocument"
					' Goes through the Buyer_-style setters or adds to the collection. Unknown
					' property names are ignored without error.
					Me.Loandocument.Add(CType(entity, LoandocumentEntity))

				Case Else
					Return
			End Select
		End Sub


		<EditorBrowsable(EditorBrowsableState.Never)> _
		Protected Overrides Function CheckOneWayRelations(ByVal propertyName As String) As Boolean
			Dim numberOfOneWayRelations As Integer = 0

			Select Case propertyName
				Case Nothing
					Return (numberOfOneWayRelations > 0) Or MyBase.CheckOneWayRelations(Nothing)
				Case Else
					Return MyBase.CheckOneWayRelations(propertyName)
			End Select
		End Function

		<EditorBrowsable(EditorBrowsableState.Never)> _
		Public Overrides Sub SetRelatedEntity(ByVal relatedEntity As SD.LLBLGen.Pro.ORMSupportClasses.IEntity2, ByVal fieldName As String)
			' Unlike SetRelatedEntityProperty, this stores the reference directly through the sync
			' setup, then raises OnRelatedEntitySet. Unknown field names do nothing.
			Select Case fieldName
				Case "Buyer_"
					SetupSyncBuyer_(relatedEntity)
					OnRelatedEntitySet(relatedEntity, fieldName)
				Case "Propertylead_"
					SetupSyncPropertylead_(relatedEntity)
					OnRelatedEntitySet(relatedEntity, fieldName)
				Case "Loandocument"
					Me.Loandocument.Add(CType(relatedEntity, LoandocumentEntity))
					OnRelatedEntitySet(relatedEntity, fieldName)
			End Select
		End Sub


		<EditorBrowsable(EditorBrowsableState.Never)> _
		Public Overrides Sub UnsetRelatedEntity(ByVal relatedEntity As SD.LLBLGen.Pro.ORMSupportClasses.IEntity2, ByVal fieldName As String, ByVal signalRelatedEntityManyToOne As Boolean)
			Select Case fieldName
				Case "Buyer_"
					' The related side is not signalled from here, but the Buyer field is reset,
					' so the key and the reference are cleared together.
					DesetupSyncBuyer_(False, True)
					OnRelatedEntityUnset(relatedEntity, fieldName)
				Case "Propertylead_"
					DesetupSyncPropertylead_(False, True)
					OnRelatedEntityUnset(relatedEntity, fieldName)
				Case "Loandocument"
					' The caller's flag decides whether the removed document is told to drop its
					' many-to-one side.
					PerformRelatedEntityRemoval(Me.Loandocument, relatedEntity, signalRelatedEntityManyToOne)
					OnRelatedEntityUnset(relatedEntity, fieldName)
			End Select
		End Sub


		''' <summary>Gets all related data objects, hooked up using a relation of type 'one', for the fields of this entity which represent fields of a related 'parent' entity.</summary>
		''' <returns>List of all related entity objects, hooked up using a 1:1 or m:1 relation</returns>
		Public Overrides Function GetDependingRelatedEntities() As List(Of SD.LLBLGen.Pro.ORMSupportClasses.IEntity2)
			Dim toReturn As List(Of SD.LLBLGen.Pro.ORMSupportClasses.IEntity2) = New List(Of SD.LLBLGen.Pro.ORMSupportClasses.IEntity2)()
			Return toReturn
		End Function

		''' <summary>Gets all related data objects, hooked up using a relation of type 'many', for the fields of this entity which represent fields of a related 'child' entity.</summary>
		''' <returns>List of all related entity objects</returns>
		Public Overrides Function GetDependentRelatedEntities() As List(Of SD.LLBLGen.Pro.ORMSupportClasses.IEntity2)
			Dim toReturn As List(Of SD.LLBLGen.Pro.ORMSupportClasses.IEntity2) = New List(Of SD.LLBLGen.Pro.ORMSupportClasses.IEntity2)()
			If Not Me._buyer_ Is Nothing Then
				toReturn.Add(Me._buyer_)
			End If
			If Not Me._propertylead_ Is Nothing Then
				toReturn.Add(Me._propertylead_)
			End If
			Return toReturn
		End Function


		''' <summary>Gets all related data objects, hooked up using a relation of type 'many' to this entity. Only available for 1:1 and 1:m relations.</summary>
		''' <returns>Collection with all 1:1 and 1:N related entities</returns>
		Public Overrides Function GetMemberEntityCollections() As List(Of SD.LLBLGen.Pro.ORMSupportClasses.IEntityCollection2)
			Dim toReturn As List(Of SD.LLBLGen.Pro.ORMSupportClasses.IEntityCollection2) = New List(Of SD.LLBLGen.Pro.ORMSupportClasses.IEntityCollection2)()
			toReturn.Add(Me.Loandocument)
			Return toReturn
		End Function

		Public Overrides Sub GetObjectData(ByVal info As SerializationInfo, ByVal context As StreamingContext)
			If SerializationHelper.Optimization = SD.LLBLGen.Pro.ORMSupportClasses.SerializationOptimization.Fast Then
				MyBase.GetObjectData(info, context)
				Return
			End If
			Dim __entity As SD.LLBLGen.Pro.ORMSupportClasses.IEntity2 = Nothing

			Dim __entityCollection As SD.LLBLGen.Pro.ORMSupportClasses.IEntityCollection2 = Nothing
			__entityCollection = Nothing
			' The documents are written only when the collection exists, holds at least one entity
			' and the packet is not marked for deletion. Otherwise Nothing is written, and after
			' deserialization the Loandocument getter builds a fresh empty collection.
			If Not Me._loandocument Is Nothing AndAlso _loandocument.Count > 0 AndAlso Not Me.MarkedForDeletion Then
				__entityCollection = Me._loandocument
			End If
			info.AddValue("_loandocument", __entityCollection)
			__entity = Nothing
			' A packet marked for deletion writes Nothing for both parents, so the deserializing
			' constructor must cope with a missing buyer or property lead.
			If Not Me.MarkedForDeletion Then
				__entity = Me._buyer_
			End If
			info.AddValue("_buyer_", __entity)
			__entity = Nothing
			If Not Me.MarkedForDeletion Then
				__entity = Me._propertylead_
			End If
			info.AddValue("_propertylead_", __entity)

			MyBase.GetObjectData(info, context)
		End Sub

		Public Function TestOriginalFieldValueForNull(ByVal fieldIndex As LoanpacketFieldIndex) As Boolean
			' Reads the null flag of the field as held in Fields, while
			' TestCurrentFieldValueForNull asks the base class about the current value.
			Return Me.Fields(CType(fieldIndex, Integer)).IsNull
		End Function
		
		Public Function TestCurrentFieldValueForNull(ByVal fieldIndex As LoanpacketFieldIndex) As Boolean
			Return MyBase.CheckIfCurrentFieldValueIsNull(CType(fieldIndex, Integer))
		End Function
		
		''' <summary> Gets all relations of this entity, in other words, the sourceFieldname and targetFieldName of all relations of this entity</summary>
		''' <returns>sorted list of IEntityRelation objects </returns>
		Public Overrides Function GetAllRelations() As List(Of SD.LLBLGen.Pro.ORMSupportClasses.IEntityRelation)
			Return New RelationClasses.LoanpacketRelations().GetAllRelations()
		End Function


		''' <summary>Retrieves the related entities of type 'LoandocumentEntity' which related to this entity by a relation of type '1:n'.</summary>
		''' <returns>A filled IRelationPredicateBucket with a filter on this entity's primary key.</returns>
		Public Overridable Function GetRelationInfoLoandocument() As SD.LLBLGen.Pro.ORMSupportClasses.IRelationPredicateBucket
			Dim toReturn As SD.LLBLGen.Pro.ORMSupportClasses.IRelationPredicateBucket = New SD.LLBLGen.Pro.ORMSupportClasses.RelationPredicateBucket()
			' Filters documents by the Loanpacket field equal to this packet's id. A new packet
			' already has a GUID id, so the filter is well formed even before the packet is saved.
			toReturn.PredicateExpression.Add(New SD.LLBLGen.Pro.ORMSupportClasses.FieldCompareValuePredicate(LoandocumentFields.Loanpacket, Nothing, SD.LLBLGen.Pro.ORMSupportClasses.ComparisonOperator.Equal, Me.Loanpacketid))
			Return toReturn
		End Function

		''' <summary>Retrieves the related entity of type 'BuyerEntity' , using a relation of type 'm:1'</summary>
		''' <returns>A filled IRelationPredicateBucket with the Relation information which can be used for a SelectUsingRelationBucket</returns>
		Public Overridable Function GetRelationInfoBuyer_() As SD.LLBLGen.Pro.ORMSupportClasses.IRelationPredicateBucket
			Dim toReturn As SD.LLBLGen.Pro.ORMSupportClasses.IRelationPredicateBucket = New SD.LLBLGen.Pro.ORMSupportClasses.RelationPredicateBucket()
			' Uses the Buyer key field, not the Buyer_ reference, so it reflects the key even when
			' no BuyerEntity is loaded.
			toReturn.PredicateExpression.Add(New SD.LLBLGen.Pro.ORMSupportClasses.FieldCompareValuePredicate(BuyerFields.Buyerid, Nothing, SD.LLBLGen.Pro.ORMSupportClasses.ComparisonOperator.Equal, Me.Buyer))
			Return toReturn
		End Function

		''' <summary>Retrieves the related entity of type 'PropertyleadEntity' , using a relation of type 'm:1'</summary>
		''' <returns>A filled IRelationPredicateBucket with the Relation information which can be used for a SelectUsingRelationBucket</returns>
		Public Overridable Function GetRelationInfoPropertylead_() As SD.LLBLGen.Pro.ORMSupportClasses.IRelationPredicateBucket
			Dim toReturn As SD.LLBLGen.Pro.ORMSupportClasses.IRelationPredicateBucket = New SD.LLBLGen.Pro.ORMSupportClasses.RelationPredicateBucket()
			toReturn.PredicateExpression.Add(New SD.LLBLGen.Pro.ORMSupportClasses.FieldCompareValuePredicate(PropertyleadFields.Propertyleadid, Nothing, SD.LLBLGen.Pro.ORMSupportClasses.ComparisonOperator.Equal, Me.Propertylead))
			Return toReturn
		End Function


		''' <summary>Creates a new IEntityFields2 object which contains all the fields of this Entity.</summary>
		Protected Overridable Function CreateFields() As SD.LLBLGen.Pro.ORMSupportClasses.IEntityFields2
			Return EntityFieldsFactory.CreateEntityFieldsObject(Data.EntityType.LoanpacketEntity)
		End Function

		''' <summary>Creates a new entity factory of the type of this entity</summary>
		Protected Overrides Function CreateEntityFactory() As SD.LLBLGen.Pro.ORMSupportClasses.IEntityFactory2
			' The factory is taken from the shared cache rather than constructed each time.
			Return EntityFactoryCache2.GetEntityFactory(GetType(FactoryClasses.LoanpacketEntityFactory))
		End Function

		''' <summary>Adds the member collections queue of this entity (and its subtype entities) to the queue passed</summary>
		''' <param name="collectionsQueue">Queue to add to</param>
		Protected Overrides Sub AddToMemberEntityCollectionsQueue(ByVal collectionsQueue As Queue(Of SD.LLBLGen.Pro.ORMSupportClasses.IEntityCollection2))
			' Base members are queued first, then _loandocument, and
			' GetFromMemberEntityCollectionsQueue dequeues in that same order. Reordering either
			' side would hand collections to the wrong members.
			MyBase.AddToMemberEntityCollectionsQueue(collectionsQueue)
			collectionsQueue.Enqueue(Me._loandocument)
		End Sub

		''' <summary>Gets from the queue passed the member collections queue of this entity (and its subtype entities)</summary>
		''' <param name="collectionsQueue">Queue to get new members from which have to be added to this instance's queue.</param>
		Protected Overrides Sub GetFromMemberEntityCollectionsQueue(ByVal collectionsQueue As Queue(Of SD.LLBLGen.Pro.ORMSupportClasses.IEntityCollection2))
			MyBase.GetFromMemberEntityCollectionsQueue(collectionsQueue)
			Me._loandocument = DirectCast(collectionsQueue.Dequeue(), HelperClasses.EntityCollection(Of LoandocumentEntity))
		End Sub

		''' <summary>Returns true if one or more member collections have made into memory collections with related entities, false otherwise.</summary>
		''' <returns>True if there are related entities in memory</returns>
		Protected Overrides Function HasPopulatedMemberEntityCollections() As Boolean
			' True as soon as the collection object exists, even when it is empty. Merely reading
			' Loandocument creates it.
			If Not Me._loandocument Is Nothing Then
				Return True
			End If
			Return MyBase.HasPopulatedMemberEntityCollections()
		End Function

		''' <summary>Creates queue of member collections which are entity collections themselves and have been populated with entities which are related to this entity</summary>
		''' <param name="collectionsQueue">Collections queue.</param>
		''' <param name="requiredQueue">Queue with a flag per member collection telling whether it is required</param>
		Protected Overrides Sub CreateMemberEntityCollectionsQueue(ByVal collectionsQueue As Queue(Of SD.LLBLGen.Pro.ORMSupportClasses.IEntityCollection2), ByVal requiredQueue As Queue(Of Boolean))
			MyBase.CreateMemberEntityCollectionsQueue(collectionsQueue, requiredQueue)
			Dim wasRequired As Boolean = False
			Dim toAdd As SD.LLBLGen.Pro.ORMSupportClasses.IEntityCollection2 = Nothing

			' Takes exactly one flag for this entity's single member collection. The base class
			' has already taken its own flags, so this order must match
			' AddToMemberEntityCollectionsQueue and GetFromMemberEntityCollectionsQueue.
			wasRequired = requiredQueue.Dequeue()
			If wasRequired Then
				toAdd = New HelperClasses.EntityCollection(Of LoandocumentEntity)(EntityFactoryCache2.GetEntityFactory(GetType(FactoryClasses.LoandocumentEntityFactory)))
			Else
				toAdd = Nothing
			End If
			collectionsQueue.Enqueue(toAdd)
		End Sub


		''' <summary>Creates a new instance of the TypeDefaultValue type</summary>
		Protected Overrides Function CreateTypeDefaultValueProvider() As SD.LLBLGen.Pro.ORMSupportClasses.ITypeDefaultValue
			' Supplies the default values that the typed getters fall back to.
			Return New TypeDefaultValue()
		End Function

		''' <summary>Gets all related data objects which were fetched or set with this entity, in a hashtable, with their name as key.</summary>
		''' <returns>Filled hashtable</returns>
		Public Overrides Function GetRelatedData() As System.Collections.Generic.Dictionary(Of String, Object)
			Dim toReturn As Dictionary(Of String, Object) = New Dictionary(Of String, Object)()
			' Unset members are still present, with Nothing as the value. Keys match the names in
			' MemberNames.
			toReturn.Add("Buyer_", Me._buyer_)
			toReturn.Add("Propertylead_", Me._propertylead_)
			toReturn.Add("Loandocument", Me._loandocument)
			Return toReturn
		End Function

		''' <summary>Adds internals to the context, if the internals are set, overriding them.</summary>
		Protected Overrides Sub AddInternalsToContext()
			' Each related object present is moved to this packet's context, and missing ones are
			' skipped.
			If Not Me._loandocument Is Nothing Then
				Me._loandocument.ActiveContext = Me.ActiveContext
			End If
			If Not Me._buyer_ Is Nothing Then
				Me._buyer_.ActiveContext = Me.ActiveContext
			End If
			If Not Me._propertylead_ Is Nothing Then
				Me._propertylead_.ActiveContext = Me.ActiveContext
			End If
		End Sub

		Protected Overridable Sub InitClassMembers()
			Me._loandocument = Nothing
			Me._buyer_ = Nothing
			Me._propertylead_ = Nothing
			' Injection runs after the members are reset, and OnInitClassMembersComplete runs only
			' after injection finishes.
			PerformDependencyInjection()

			OnInitClassMembersComplete()
		End Sub


		Private Shared _customProperties As Dictionary(Of String, String)
		Private Shared _fieldsCustomProperties As Dictionary(Of String, Dictionary(Of String, String))

		''' <summary>Initializes the hashtables for the entity type and entity field custom properties.</summary>
		Private Shared Sub SetupCustomPropertyHashtables()
			' Built once in the shared constructor and shared by every instance, so a change made
			' through CustomProperties or FieldsCustomProperties is seen by all packets.
			_customProperties = New Dictionary(Of String, String)()
			_fieldsCustomProperties = New Dictionary(Of String, Dictionary(Of String, String))()
			Dim fieldHashtable As Dictionary(Of String, String) = Nothing
			fieldHashtable = New Dictionary(Of String, String)()
			' One empty inner dictionary per field. Keys must match the property names exactly,
			' since callers look them up by field name.
			_fieldsCustomProperties.Add("Loanpacketid", fieldHashtable)
			fieldHashtable = New Dictionary(Of String, String)()
			_fieldsCustomProperties.Add("Team", fieldHashtable)
			fieldHashtable = New Dictionary(Of String, String)()
			_fieldsCustomProperties.Add("Buyer", fieldHashtable)
			fieldHashtable = New Dictionary(Of String, String)()
			_fieldsCustomProperties.Add("Datecompleted", fieldHashtable)
			fieldHashtable = New Dictionary(Of String, String)()
			_fieldsCustomProperties.Add("Datesubmitted", fieldHashtable)
			fieldHashtable = New Dictionary(Of String, String)()
			_fieldsCustomProperties.Add("Note", fieldHashtable)
			fieldHashtable = New Dictionary(Of String, String)()
			_fieldsCustomProperties.Add("Createtimestamp", fieldHashtable)
			fieldHashtable = New Dictionary(Of String, String)()
			_fieldsCustomProperties.Add("Updatetimestamp", fieldHashtable)
			fieldHashtable = New Dictionary(Of String, String)()
			_fieldsCustomProperties.Add("Createuser", fieldHashtable)
			fieldHashtable = New Dictionary(Of String, String)()
			_fieldsCustomProperties.Add("Updateuser", fieldHashtable)
			fieldHashtable = New Dictionary(Of String, String)()
			_fieldsCustomProperties.Add("Datepurchased", fieldHashtable)
			fieldHashtable = New Dictionary(Of String, String)()
			_fieldsCustomProperties.Add("Purchaseamount", fieldHashtable)
			fieldHashtable = New Dictionary(Of String, String)()
			_fieldsCustomProperties.Add("Downpayment", fieldHashtable)
			fieldHashtable = New Dictionary(Of String, String)()
			_fieldsCustomProperties.Add("Appraisalamount", fieldHashtable)
			fieldHashtable = New Dictionary(Of String, String)()
			_fieldsCustomProperties.Add("Appraisaldate", fieldHashtable)
			fieldHashtable = New Dictionary(Of String, String)()
			_fieldsCustomProperties.Add("Propertylead", fieldHashtable)
		End Sub

		''' <summary>Removes the sync logic for member _buyer_</summary>
		''' <param name="signalRelatedEntity">If set to true, it will call the related entity's UnsetRelatedEntity method</param>
		''' <param name="resetFKFields">if set to true it will also reset the FK fields pointing to the related entity</param>
		Private Sub DesetupSyncBuyer_(ByVal signalRelatedEntity As Boolean, ByVal resetFKFields As Boolean)
			Me.PerformDesetupSyncRelatedEntity( _
				Me._buyer_, New PropertyChangedEventHandler(AddressOf OnBuyer_PropertyChanged), "Buyer_", Me.Relations.BuyerEntityUsingBuyer, True, signalRelatedEntity, "Loanpacket", resetFKFields, New Integer() {CInt(LoanpacketFieldIndex.Buyer)} )
			' Cleared after the desetup call, because PerformDesetupSyncRelatedEntity needs the
			' current instance to unhook it.
			Me._buyer_ = Nothing
		End Sub

		''' <summary>setups the sync logic for member _buyer_</summary>
		''' <param name="relatedEntity">Instance to set as the related entity of type entityType</param>
		Private Sub SetupSyncBuyer_(ByVal relatedEntity As SD.LLBLGen.Pro.ORMSupportClasses.IEntity2)
			' The previous buyer is released first, with its PropertyChanged handler removed and
			' its key field reset, before the field is overwritten. Without this the old buyer
			' would stay wired to this packet.
			DesetupSyncBuyer_(True, True)
			Me._buyer_ = CType(relatedEntity, BuyerEntity)
			Me.PerformSetupSyncRelatedEntity( _
				Me._buyer_, New PropertyChangedEventHandler(AddressOf OnBuyer_PropertyChanged), "Buyer_", Me.Relations.BuyerEntityUsingBuyer, True)
		End Sub

		''' <summary>Handles property changed events of related entity BuyerEntity</summary>
		''' <param name="sender">Sender of the event</param>
		''' <param name="e">Event arguments</param>
		Private Sub OnBuyer_PropertyChanged(ByVal sender As Object, ByVal e As System.ComponentModel.PropertyChangedEventArgs)
			Select Case e.PropertyName
				Case Else
					' No actions
			End Select
		End Sub

		''' <summary>Removes the sync logic for member _propertylead_</summary>
		''' <param name="signalRelatedEntity">If set to true, it will call the related entity's UnsetRelatedEntity method</param>
		''' <param name="resetFKFields">if set to true it will also reset the FK fields pointing to the related entity</param>
		Private Sub DesetupSyncPropertylead_(ByVal signalRelatedEntity As Boolean, ByVal resetFKFields As Boolean)
			Me.PerformDesetupSyncRelatedEntity( _
				Me._propertylead_, New PropertyChangedEventHandler(AddressOf OnPropertylead_PropertyChanged), "Propertylead_", Me.Relations.PropertyleadEntityUsingPropertylead, True, signalRelatedEntity, "Loanpacket", resetFKFields, New Integer() {CInt(LoanpacketFieldIndex.Propertylead)} )
			Me._propertylead_ = Nothing
		End Sub

		''' <summary>setups the sync logic for member _propertylead_</summary>
		''' <param name="relatedEntity">Instance to set as the related entity of type entityType</param>
		Private Sub SetupSyncPropertylead_(ByVal relatedEntity As SD.LLBLGen.Pro.ORMSupportClasses.IEntity2)
			' Same order as for the buyer: release the old property lead before storing and wiring
			' the new one.
			DesetupSyncPropertylead_(True, True)
			Me._propertylead_ = CType(relatedEntity, PropertyleadEntity)
			Me.PerformSetupSyncRelatedEntity( _
				Me._propertylead_, New PropertyChangedEventHandler(AddressOf OnPropertylead_PropertyChanged), "Propertylead_", Me.Relations.PropertyleadEntityUsingPropertylead, True)
		End Sub

		''' <summary>Handles property changed events of related entity PropertyleadEntity</summary>
		''' <param name="sender">Sender of the event</param>
		''' <param name="e">Event arguments</param>
		Private Sub OnPropertylead_PropertyChanged(ByVal sender As Object, ByVal e As System.ComponentModel.PropertyChangedEventArgs)
			Select Case e.PropertyName
				Case Else
					' No actions
			End Select
		End Sub


		Protected Overridable Sub InitClassEmpty(ByVal validator As SD.LLBLGen.Pro.ORMSupportClasses.IValidator, ByVal fields As SD.LLBLGen.Pro.ORMSupportClasses.IEntityFields2)
			Me.OnInitializing()
			Me.Fields = fields
			Me.IsNew = True
			Me.Validator = validator

			' Members are reset before the key is assigned, so no related entity is attached while
			' the new id is set.
			InitClassMembers()

			' Only instances whose fields are in the New state get a generated key and creation
			' time. Fields passed in through the IEntityFields2 constructor in any other state
			' keep their values.
			If Me.Fields.State = SD.LLBLGen.Pro.ORMSupportClasses.EntityState.New Then
				' The key is a GUID in its default string form, 36 characters such as
				' "3f2504e0-4f89-11d3-9a0c-0305e82c3301", so a new packet has an id before it is
				' ever saved.
				Me.Loanpacketid = System.Guid.NewGuid.ToString
				' Local time from DateTime.Now, not UTC.
				Me.Createtimestamp = DateTime.Now
			End If

			OnInitialized()
		End Sub


		''' <summary>Returns a new instance of the relation collection object associated with this entity class</summary>
		Public Shared ReadOnly Property Relations() As RelationClasses.LoanpacketRelations
			Get
				' Each access returns a new LoanpacketRelations instance.
				Return New RelationClasses.LoanpacketRelations()
			End Get
		End Property

#Region "Custom Property Hashtable Setup"

		''' <summary>Collection with custom properties, name-value pairs, valid for the target entity type, not for the fields. May be empty or contain name-value pairs for entity level custom properties.</summary>
		Public Shared ReadOnly Property CustomProperties() As Dictionary(Of String, String)
			Get
				Return _customProperties
			End Get
		End Property
#End Region

		''' <summary>Returns a prefetch path element that can be added to a PrefetchPath instance so the related entities can be eagerly fetched</summary>
		Public Shared ReadOnly Property PrefetchPathLoandocument() As SD.LLBLGen.Pro.ORMSupportClasses.IPrefetchPathElement2
			Get
				' The 43 passed here matches LLBLGenProEntityTypeValue.
				Return New Global.SD.LLBLGen.Pro.ORMSupportClasses.PrefetchPathElement2(New HelperClasses.EntityCollection(Of LoandocumentEntity)(EntityFactoryCache2.GetEntityFactory(GetType(FactoryClasses.LoandocumentEntityFactory))),
					CType(Relations.LoandocumentEntityUsingLoanpacket, Global.SD.LLBLGen.Pro.ORMSupportClasses.IEntityRelation), 43, 42, 0, Nothing, Nothing, Nothing, Nothing,
						"Loandocument", Global.SD.LLBLGen.Pro.ORMSupportClasses.RelationType.OneToMany)
			End Get
		End Property

		''' <summary>Returns a prefetch path element that can be added to a PrefetchPath instance so the related entities can be eagerly fetched</summary>
		Public Shared ReadOnly Property PrefetchPathBuyer_() As SD.LLBLGen.Pro.ORMSupportClasses.IPrefetchPathElement2
			Get
				Return New Global.SD.LLBLGen.Pro.ORMSupportClasses.PrefetchPathElement2(New HelperClasses.EntityCollection(EntityFactoryCache2.GetEntityFactory(GetType(FactoryClasses.BuyerEntityFactory))),
					CType(Relations.BuyerEntityUsingBuyer, Global.SD.LLBLGen.Pro.ORMSupportClasses.IEntityRelation), 43, 7, 0, Nothing, Nothing, Nothing, Nothing,
						"Buyer_", Global.SD.LLBLGen.Pro.ORMSupportClasses.RelationType.ManyToOne)
			End Get
		End Property

		''' <summary>Returns a prefetch path element that can be added to a PrefetchPath instance so the related entities can be eagerly fetched</summary>
		Public Shared ReadOnly Property PrefetchPathPropertylead_() As SD.LLBLGen.Pro.ORMSupportClasses.IPrefetchPathElement2
			Get
				Return New Global.SD.LLBLGen.Pro.ORMSupportClasses.PrefetchPathElement2(New HelperClasses.EntityCollection(EntityFactoryCache2.GetEntityFactory(GetType(FactoryClasses.PropertyleadEntityFactory))),
					CType(Relations.PropertyleadEntityUsingPropertylead, Global.SD.LLBLGen.Pro.ORMSupportClasses.IEntityRelation), 43, 60, 0, Nothing, Nothing, Nothing, Nothing,
						"Propertylead_", Global.SD.LLBLGen.Pro.ORMSupportClasses.RelationType.ManyToOne)
			End Get
		End Property


		''' <summary>Collection with custom properties, name-value pairs, valid for the target entity type, not for the fields. May be empty or contain name-value pairs for entity level custom properties.</summary>
		<Browsable(False), XmlIgnore()> _
		Public Overrides ReadOnly Property CustomPropertiesOfType() As Dictionary(Of String, String)
			Get
				Return LoanpacketEntity.CustomProperties
			End Get
		End Property


		''' <summary>Collection with custom properties, name-value pairs, valid for the fields. The outer dictionary has key which is the fieldname and the key of the inner dictionary is the custom property name with the value of the inner dictionary as the custom property's value.</summary>
		Public Shared ReadOnly Property FieldsCustomProperties() As Dictionary(Of String, Dictionary(Of String, String))
			Get
				Return _fieldsCustomProperties
			End Get
		End Property

		''' <summary>Collection with custom properties, name-value pairs, valid for the fields. The outer dictionary has key which is the fieldname and the key of the inner dictionary is the custom property name with the value of the inner dictionary as the custom property's value.</summary>
		<Browsable(False), XmlIgnore()> _
		Public Overrides ReadOnly Property FieldsCustomPropertiesOfType() As Dictionary(Of String, Dictionary(Of String, String))
			Get
				Return LoanpacketEntity.FieldsCustomProperties
			End Get
		End Property

		''' <summary>The Loanpacketid property of the Entity Loanpacket<br/><br/></summary>
		Public Overridable Property Loanpacketid() As System.String
			Get
				Return CType(GetValue(LoanpacketFieldIndex.Loanpacketid, True), String)
			End Get
			Set
				SetValue(LoanpacketFieldIndex.Loanpacketid, value)
			End Set
		End Property

		''' <summary>The Team property of the Entity Loanpacket<br/><br/></summary>
		Public Overridable Property Team() As System.String
			Get
				Return CType(GetValue(LoanpacketFieldIndex.Team, True), String)
			End Get
			Set
				SetValue(LoanpacketFieldIndex.Team, value)
			End Set
		End Property

		''' <summary>The Buyer property of the Entity Loanpacket<br/><br/></summary>
		Public Overridable Property Buyer() As System.String
			Get
				Return CType(GetValue(LoanpacketFieldIndex.Buyer, True), String)
			End Get
			Set
				SetValue(LoanpacketFieldIndex.Buyer, value)
			End Set
		End Property

		''' <summary>The Datecompleted property of the Entity Loanpacket<br/><br/></summary>
		Public Overridable Property Datecompleted() As System.DateTime
			Get
				' The property type is not nullable. Use TestCurrentFieldValueForNull to tell a
				' null column from a real date value.
				Return CType(GetValue(LoanpacketFieldIndex.Datecompleted, True), Date)
			End Get
			Set
				SetValue(LoanpacketFieldIndex.Datecompleted, value)
			End Set
		End Property

		''' <summary>The Datesubmitted property of the Entity Loanpacket<br/><br/></summary>
		Public Overridable Property Datesubmitted() As System.DateTime
			Get
				Return CType(GetValue(LoanpacketFieldIndex.Datesubmitted, True), Date)
			End Get
			Set
				SetValue(LoanpacketFieldIndex.Datesubmitted, value)
			End Set
		End Property

		''' <summary>The Note property of the Entity Loanpacket<br/><br/></summary>
		Public Overridable Property Note() As System.String
			Get
				Return CType(GetValue(LoanpacketFieldIndex.Note, True), String)
			End Get
			Set
				SetValue(LoanpacketFieldIndex.Note, value)
			End Set
		End Property

		''' <summary>The Createtimestamp property of the Entity Loanpacket<br/><br/></summary>
		Public Overridable Property Createtimestamp() As System.DateTime
			Get
				Return CType(GetValue(LoanpacketFieldIndex.Createtimestamp, True), Date)
			End Get
			Set
				SetValue(LoanpacketFieldIndex.Createtimestamp, value)
			End Set
		End Property

		''' <summary>The Updatetimestamp property of the Entity Loanpacket<br/><br/></summary>
		Public Overridable Property Updatetimestamp() As System.DateTime
			Get
				Return CType(GetValue(LoanpacketFieldIndex.Updatetimestamp, True), Date)
			End Get
			Set
				SetValue(LoanpacketFieldIndex.Updatetimestamp, value)
			End Set
		End Property

		''' <summary>The Createuser property of the Entity Loanpacket<br/><br/></summary>
		Public Overridable Property Createuser() As System.String
			Get
				Return CType(GetValue(LoanpacketFieldIndex.Createuser, True), String)
			End Get
			Set
				SetValue(LoanpacketFieldIndex.Createuser, value)
			End Set
		End Property

		''' <summary>The Updateuser property of the Entity Loanpacket<br/><br/></summary>
		Public Overridable Property Updateuser() As System.String
			Get
				Return CType(GetValue(LoanpacketFieldIndex.Updateuser, True), String)
			End Get
			Set
				SetValue(LoanpacketFieldIndex.Updateuser, value)
			End Set
		End Property

		''' <summary>The Datepurchased property of the Entity Loanpacket<br/><br/></summary>
		Public Overridable Property Datepurchased() As System.DateTime
			Get
				Return CType(GetValue(LoanpacketFieldIndex.Datepurchased, True), Date)
			End Get
			Set
				SetValue(LoanpacketFieldIndex.Datepurchased, value)
			End Set
		End Property

		''' <summary>The Purchaseamount property of the Entity Loanpacket<br/><br/></summary>
		Public Overridable Property Purchaseamount() As System.Decimal
			Get
				' Same as the dates: a null amount can only be told apart through
				' TestCurrentFieldValueForNull.
				Return CType(GetValue(LoanpacketFieldIndex.Purchaseamount, True), Decimal)
			End Get
			Set
				SetValue(LoanpacketFieldIndex.Purchaseamount, value)
			End Set
		End Property

		''' <summary>The Downpayment property of the Entity Loanpacket<br/><br/></summary>
		Public Overridable Property Downpayment() As System.Decimal
			Get
				Return CType(GetValue(LoanpacketFieldIndex.Downpayment, True), Decimal)
			End Get
			Set
				SetValue(LoanpacketFieldIndex.Downpayment, value)
			End Set
		End Property

		''' <summary>The Appraisalamount property of the Entity Loanpacket<br/><br/></summary>
		Public Overridable Property Appraisalamount() As System.Decimal
			Get
				Return CType(GetValue(LoanpacketFieldIndex.Appraisalamount, True), Decimal)
			End Get
			Set
				SetValue(LoanpacketFieldIndex.Appraisalamount, value)
			End Set
		End Property

		''' <summary>The Appraisaldate property of the Entity Loanpacket<br/><br/></summary>
		Public Overridable Property Appraisaldate() As System.DateTime
			Get
				Return CType(GetValue(LoanpacketFieldIndex.Appraisaldate, True), Date)
			End Get
			Set
				SetValue(LoanpacketFieldIndex.Appraisaldate, value)
			End Set
		End Property

		''' <summary>The Propertylead property of the Entity Loanpacket<br/><br/></summary>
		Public Overridable Property Propertylead() As System.String
			Get
				Return CType(GetValue(LoanpacketFieldIndex.Propertylead, True), String)
			End Get
			Set
				SetValue(LoanpacketFieldIndex.Propertylead, value)
			End Set
		End Property

		''' <summary>Represents the navigator which is mapped onto the association between the Loanpacket and the Loandocument entity (one to many).</summary>
		<SD.LLBLGen.Pro.ORMSupportClasses.TypeContainedAttribute(GetType(LoandocumentEntity))> _
		Public Overridable ReadOnly Property Loandocument() As AlneLio.RealEstate.Data.HelperClasses.EntityCollection(Of LoandocumentEntity)
			Get
				' Created lazily, and tied to this packet under "Loanpacket_" so that documents
				' added to it are linked to this packet.
				If _loandocument Is Nothing Then
					_loandocument = New AlneLio.RealEstate.Data.HelperClasses.EntityCollection(Of LoandocumentEntity)(EntityFactoryCache2.GetEntityFactory(GetType(FactoryClasses.LoandocumentEntityFactory)))
					_loandocument.SetContainingEntityInfo(Me, "Loanpacket_")
				End If
				Return _loandocument
			End Get
		End Property

		''' <summary>Represents the navigator which is mapped onto the association between the Loanpacket and the Buyer entity (many to one). This is a one-way relation.</summary>
		<Browsable(False)> _
		Public Overridable Property Buyer_() As BuyerEntity
			Get
				Return _buyer_
			End Get
			Set
				' While deserializing, the reference is wired locally. Outside deserialization
				' this setter never writes _buyer_ itself; it hands the change to the buyer's
				' SetRelatedEntity or UnsetRelatedEntity under the name "Loanpacket".
				If Me.IsDeserializing Then
					SetupSyncBuyer_(value)
				Else
					' Setting Nothing when no buyer is attached does nothing.
					If value Is Nothing Then
						If Not _buyer_ Is Nothing Then
							_buyer_.UnsetRelatedEntity(Me, "Loanpacket")
						End If
					Else
						value.SetRelatedEntity(Me, "Loanpacket")
					End If
				End If
			End Set
		End Property

		''' <summary>Represents the navigator which is mapped onto the association between the Loanpacket and the Propertylead entity (many to one). This is a one-way relation.</summary>
		<Browsable(False)> _
		Public Overridable Property Propertylead_() As PropertyleadEntity
			Get
				Return _propertylead_
			End Get
			Set
				' Same split as Buyer_: local wiring while deserializing, otherwise the change
				' goes through the property lead.
				If Me.IsDeserializing Then
					SetupSyncPropertylead_(value)
				Else
					If value Is Nothing Then
						If Not _propertylead_ Is Nothing Then
							_propertylead_.UnsetRelatedEntity(Me, "Loanpacket")
						End If
					Else
						value.SetRelatedEntity(Me, "Loanpacket")
					End If
				End If
			End Set
		End Property


		''' <summary>
		''' The packet is not part of an inheritance hierarchy, so no subtype handling applies.
		''' </summary>
		<Browsable(False), XmlIgnore()> _
		Protected Overrides ReadOnly Property LLBLGenProIsInHierarchyOfType() As SD.LLBLGen.Pro.ORMSupportClasses.InheritanceHierarchyType
			Get
				Return SD.LLBLGen.Pro.ORMSupportClasses.InheritanceHierarchyType.None
			End Get
		End Property

		<Browsable(False), XmlIgnore()> _
		Protected Overrides ReadOnly Property LLBLGenProIsSubType() As Boolean
			Get
				Return False
			End Get
		End Property

		<Browsable(False), XmlIgnore()> _
		Public Overrides ReadOnly Property LLBLGenProEntityTypeValue() As Integer
			Get
				' Must stay equal to the first numeric argument of the prefetch path elements in
				' this class.
				Return 43
			End Get
		End Property


		''' <summary>Contains the member names of the members of this entity class.</summary>
		Public NotInheritable Class MemberNames
			''' <summary>
			''' These strings must stay identical to the names matched in SetRelatedEntity,
			''' UnsetRelatedEntity, SetRelatedEntityProperty and GetRelatedData.
			''' </summary>
			Public Shared ReadOnly Buyer_ As String = "Buyer_"
			Public Shared ReadOnly Propertylead_ As String = "Propertylead_"
			Public Shared ReadOnly Loandocument As String = "Loandocument"

			Private Sub New()
			End Sub
		End Class
	End Class
End Namespace
