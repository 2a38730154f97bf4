Imports System.ComponentModel
Imports System.Runtime.Serialization
Imports System.Xml.Serialization
Imports AlneLio.RealEstate.Data.FactoryClasses
Imports AlneLio.RealEstate.Data.HelperClasses
Imports AlneLio.RealEstate.Data.RelationClasses
Imports SD.LLBLGen.Pro.ORMSupportClasses
Namespace EntityClasses
	''' <summary>
	''' This is the property record entity. Its related members are all Nothing until first used or
	''' fetched, and it can be serialized with or without that related data.
	''' </summary>
	<Serializable()> _
	Public Class PropertyEntity
		Inherits CommonEntityBase

		Private WithEvents _note As EntityCollection(Of NoteEntity)
		Private WithEvents _propertybuyer As EntityCollection(Of PropertybuyerEntity)
		Private WithEvents _propertypicture As EntityCollection(Of PropertypictureEntity)
		Private WithEvents _repair As EntityCollection(Of RepairEntity)
		Private WithEvents _buyerCollectionViaPropertybuyer As EntityCollection(Of BuyerEntity)
		Private WithEvents _lienCollectionViaNote As EntityCollection(Of LienEntity)
		Private WithEvents _area_ As AreaEntity

		Private Shared _customProperties As Dictionary(of String, String)
		Private Shared _fieldsCustomProperties As Dictionary(of String, Dictionary(of String, String))

		#Region "Custom Property Hashtable Setup"
		''' <summary>
		''' The shared constructor runs once per AppDomain, before first use of the type, so the
		''' dictionaries are ready before any instance exists.
		''' </summary>
		Shared Sub New()
			 SetupCustomPropertyHashtables
		End Sub
		
		Private Shared Sub SetupCustomPropertyHashtables()
			' No entity-level custom properties are added, so this dictionary stays empty.
			_customProperties = New Dictionary(of String, String)
			_fieldsCustomProperties = New Dictionary(of String, Dictionary(of String, String))
			Dim fieldHashtable As Dictionary(of String, String) = Nothing
			 ' Each field gets its own new dictionary. Reusing one instance would make every field
			 ' share the same custom properties.
			 fieldHashtable = New Dictionary(of String, String)
			' The keys are the field names as spelled in the entity, including "Latitiude".
			' Lookups by field name must use the same spelling.
			_fieldsCustomProperties.Add("Propertyid", fieldHashtable)
			 fieldHashtable = New Dictionary(of String, String)
			_fieldsCustomProperties.Add("Address", fieldHashtable)
			 fieldHashtable = New Dictionary(of String, String)
			_fieldsCustomProperties.Add("City", fieldHashtable)
			 fieldHashtable = New Dictionary(of String, String)
			_fieldsCustomProperties.Add("State", fieldHashtable)
			 fieldHashtable = New Dictionary(of String, String)
			_fieldsCustomProperties.Add("Zip", fieldHashtable)
			 fieldHashtable = New Dictionary(of String, String)
			_fieldsCustomProperties.Add("County", fieldHashtable)
			 fieldHashtable = New Dictionary(of String, String)
			_fieldsCustomProperties.Add("Beds", fieldHashtable)
			 fieldHashtable = New Dictionary(of String, String)
			_fieldsCustomProperties.Add("Baths", fieldHashtable)
			 fieldHashtable = New Dictionary(of String, String)
			_fieldsCustomProperties.Add("Totalrooms", fieldHashtable)
			 fieldHashtable = New Dictionary(of String, String)
			_fieldsCustomProperties.Add("Lotsize", fieldHashtable)
			 fieldHashtable = New Dictionary(of String, String)
			_fieldsCustomProperties.Add("Squarefeet", fieldHashtable)
			 fieldHashtable = New Dictionary(of String, String)
			_fieldsCustomProperties.Add("Garage", fieldHashtable)
			 fieldHashtable = New Dictionary(of String, String)
			_fieldsCustomProperties.Add("Foundation", fieldHashtable)
			 fieldHashtable = New Dictionary(of String, String)
			_fieldsCustomProperties.Add("Heating", fieldHashtable)
			 fieldHashtable = New Dictionary(of String, String)
			_fieldsCustomProperties.Add("Cooling", fieldHashtable)
			 fieldHashtable = New Dictionary(of String, String)
			_fieldsCustomProperties.Add("Style", fieldHashtable)
			 fieldHashtable = New Dictionary(of String, String)
			_fieldsCustomProperties.Add("Exterior", fieldHashtable)
			 fieldHashtable = New Dictionary(of String, String)
			_fieldsCustomProperties.Add("Yearbuilt", fieldHashtable)
			 fieldHashtable = New Dictionary(of String, String)
			_fieldsCustomProperties.Add("Longitude", fieldHashtable)
			 fieldHashtable = New Dictionary(of String, String)
			_fieldsCustomProperties.Add("Latitiude", fieldHashtable)
			 fieldHashtable = New Dictionary(of String, String)
			_fieldsCustomProperties.Add("Propertytype", fieldHashtable)
			 fieldHashtable = New Dictionary(of String, String)
			_fieldsCustomProperties.Add("Updatetimestamp", fieldHashtable)
			 fieldHashtable = New Dictionary(of String, String)
			_fieldsCustomProperties.Add("Createtimestamp", fieldHashtable)
			 fieldHashtable = New Dictionary(of String, String)
			_fieldsCustomProperties.Add("Updateuser", fieldHashtable)
			 fieldHashtable = New Dictionary(of String, String)
			_fieldsCustomProperties.Add("Createuser", fieldHashtable)
			 fieldHashtable = New Dictionary(of String, String)
			_fieldsCustomProperties.Add("Insurance", fieldHashtable)
			 fieldHashtable = New Dictionary(of String, String)
			_fieldsCustomProperties.Add("Taxes", fieldHashtable)
			 fieldHashtable = New Dictionary(of String, String)
			_fieldsCustomProperties.Add("Taxassessedvalue", fieldHashtable)
			 fieldHashtable = New Dictionary(of String, String)
			_fieldsCustomProperties.Add("Salesprice", fieldHashtable)
			 fieldHashtable = New Dictionary(of String, String)
			_fieldsCustomProperties.Add("Salesdate", fieldHashtable)
			 fieldHashtable = New Dictionary(of String, String)
			_fieldsCustomProperties.Add("Mlsnumber", fieldHashtable)
			 fieldHashtable = New Dictionary(of String, String)
			_fieldsCustomProperties.Add("Daysonmarket", fieldHashtable)
			 fieldHashtable = New Dictionary(of String, String)
			_fieldsCustomProperties.Add("Legal", fieldHashtable)
			 fieldHashtable = New Dictionary(of String, String)
			_fieldsCustomProperties.Add("Directions", fieldHashtable)
			 fieldHashtable = New Dictionary(of String, String)
			_fieldsCustomProperties.Add("Listeddate", fieldHashtable)
			 fieldHashtable = New Dictionary(of String, String)
			_fieldsCustomProperties.Add("Listedprice", fieldHashtable)
			 fieldHashtable = New Dictionary(of String, String)
			_fieldsCustomProperties.Add("AssessorNumber", fieldHashtable)
			 fieldHashtable = New Dictionary(of String, String)
			_fieldsCustomProperties.Add("Fmv", fieldHashtable)
			 fieldHashtable = New Dictionary(of String, String)
			_fieldsCustomProperties.Add("Area", fieldHashtable)
		End Sub
		#End Region
		
		#Region "Class Constants"
		''' <summary>
		''' These strings are the names matched in SetRelatedEntityProperty and GetRelatedData.
		''' Changing one here without changing those breaks the lookup.
		''' </summary>
		Public NotInheritable Class MemberNames
			Public Shared ReadOnly Area_ As String = "Area_"
			Public Shared ReadOnly Note As String = "Note"
			Public Shared ReadOnly Propertybuyer As String = "Propertybuyer"
			Public Shared ReadOnly Propertypicture As String = "Propertypicture"
			Public Shared ReadOnly Repair As String = "Repair"
			Public Shared ReadOnly BuyerCollectionViaPropertybuyer As String = "BuyerCollectionViaPropertybuyer"
			Public Shared ReadOnly LienCollectionViaNote As String = "LienCollectionViaNote"
			''' <summary>
			''' The private constructor keeps this holder of constants from being instantiated.
			''' </summary>
			Private Sub New()
				MyBase.New()
			End Sub
		End Class
		#End Region

		Public Sub New()
			MyBase.New("PropertyEntity")
			InitClassEmpty( Nothing, CreateFields())
		End Sub

		Public Sub New(ByVal fields As IEntityFields2)
			MyBase.New("PropertyEntity")
			SetName("PropertyEntity")
			InitClassEmpty( Nothing, fields)
		End Sub

		Public Sub New(ByVal validator As IValidator)
			MyBase.New("PropertyEntity")
			InitClassEmpty( validator, CreateFields())
		End Sub

		Public Sub New(ByVal propertyid As String)
			MyBase.New("PropertyEntity")
			InitClassEmpty( Nothing, CreateFields())
			' This replaces the GUID that InitClassEmpty has just generated, so the caller's key
			' wins.
			Me.Propertyid = propertyid
		End Sub

		Public Sub New(ByVal propertyid As String, ByVal validator As IValidator)
			MyBase.New("PropertyEntity")
			InitClassEmpty( validator, CreateFields())
			' As with the single-argument constructor, the caller's key replaces the generated
			' GUID.
			Me.Propertyid = propertyid
		End Sub


		#If Not CF Then

		''' <summary> Protected constructor for deserialization.</summary>
		<EditorBrowsable(EditorBrowsableState.Never)> _
		Protected Sub New(ByVal info As SerializationInfo, ByVal context As StreamingContext)
			MyBase.New(info, context)
			' Members are read here only when the optimization is not Fast, and GetObjectData
			' writes them under the same condition. Both sides must see the same setting, or
			' GetValue will look for keys that were never written. Every key read here must match
			' a name added in GetObjectData.
			If Not SerializationHelper.Optimization = SerializationOptimization.Fast Then

				_note = DirectCast(info.GetValue("_note", GetType(EntityCollection(of NoteEntity))), EntityCollection(of NoteEntity))
				_propertybuyer = DirectCast(info.GetValue("_propertybuyer", GetType(EntityCollection(of PropertybuyerEntity))), EntityCollection(of PropertybuyerEntity))
				_propertypicture = DirectCast(info.GetValue("_propertypicture", GetType(EntityCollection(of PropertypictureEntity))), EntityCollection(of PropertypictureEntity))
				_repair = DirectCast(info.GetValue("_repair", GetType(EntityCollection(of RepairEntity))), EntityCollection(of RepairEntity))
				_buyerCollectionViaPropertybuyer = DirectCast(info.GetValue("_buyerCollectionViaPropertybuyer", GetType(EntityCollection(of BuyerEntity))), EntityCollection(of BuyerEntity))
				_lienCollectionViaNote = DirectCast(info.GetValue("_lienCollectionViaNote", GetType(EntityCollection(of LienEntity))), EntityCollection(of LienEntity))
				_area_ = DirectCast(info.GetValue("_area_", GetType(AreaEntity)), AreaEntity)
				' Assigning the field directly runs none of the setup in SetupSyncArea_. This
				' AfterSave subscription is therefore attached by hand, and only when an area was
				' actually serialized.
				If Not _area_ is Nothing Then _
					AddHandler _area_.AfterSave, AddressOf OnEntityAfterSave
				
				' This runs after every member field is restored, so the fixup sees the complete
				' related graph.
				FixupDeserialization(FieldInfoProviderSingleton.GetInstance())
			End If
		End Sub
		#End If

		''' <summary> Performs desync setup of an FK field, when a related entity property is set to a new value, effectively un-setting the relatedentity.</summary>
		''' <param name="fieldIndex">Index of the field to setup the FK State for.</param>
		''' <remarks>Only FK setups are synchronized, PK setups are done through SetupSyncRelatedEntity() </remarks>
		Protected Overrides Sub PerformDesyncSetupFKFieldChange(ByVal fieldIndex As Integer)
			' Assigning a new value to the Area FK field drops the loaded Area_ reference, so the
			' two cannot disagree. Other fields go to the base handling.
			Select Case CType(fieldIndex, PropertyFieldIndex)
				Case PropertyFieldIndex.Area
					' This signals the old area, but keeps the FK fields: the FK has just been
					' given its new value, and resetting it would undo that.
					DesetupSyncArea_(True, False)
				Case Else
					MyBase.PerformDesyncSetupFKFieldChange(fieldIndex)
			End Select
		End Sub


		''' <summary> Sets the related entity property to the entity specified. If the property is a collection, it will add the entity specified to that collection.</summary>
		''' <remarks>Don't use this function directly, but use the related properties on the related entity.</remarks>
		<EditorBrowsable(EditorBrowsableState.Never)>
		Public Overrides Sub SetRelatedEntityProperty(ByVal propertyName As String, ByVal entity As IEntity2)
			' The names matched here must equal the MemberNames strings and the names used by the
			' related entities. A name that matches no case is ignored.
			Select Case propertyName
				Case "Area_"
					Me.Area_ = DirectCast(entity, AreaEntity)
				Case "Note"
					Me.Note.Add(DirectCast(entity, NoteEntity))
				Case "Propertybuyer"
					Me.Propertybuyer.Add(DirectCast(entity, PropertybuyerEntity))
				Case "Propertypicture"
					Me.Propertypicture.Add(DirectCast(entity, PropertypictureEntity))
				Case "Repair"
					Me.Repair.Add(DirectCast(entity, RepairEntity))
				Case "BuyerCollectionViaPropertybuyer"
					' The m:n collections are kept read-only. The flag is lifted just for this Add
					' and set again right after, so callers cannot add to them directly.
					DirectCast(Me.BuyerCollectionViaPropertybuyer, CollectionCore(Of BuyerEntity)).IsReadOnly = False
					Me.BuyerCollectionViaPropertybuyer.Add(DirectCast(entity, BuyerEntity))
					DirectCast(Me.BuyerCollectionViaPropertybuyer, CollectionCore(Of BuyerEntity)).IsReadOnly = True
				Case "LienCollectionViaNote"
					DirectCast(Me.LienCollectionViaNote, CollectionCore(Of LienEntity)).IsReadOnly = False
					Me.LienCollectionViaNote.Add(DirectCast(entity, LienEntity))
					DirectCast(Me.LienCollectionViaNote, CollectionCore(Of LienEntity)).IsReadOnly = True
			End Select
		End Sub

		''' <summary> Checks if the relation mapped by the property with the name specified will result in a one or many-to-one relation</summary>
		''' <returns> true if the relation is many-to-one or one-to-one, false otherwise</returns>
		<EditorBrowsable(EditorBrowsableState.Never)> _
		Protected Overrides Function CheckOneWayRelations(ByVal propertyName As String) As Boolean
			' numberOfOneWayRelations is never changed from 0, so both branches return the base result: this
			' entity adds no one-way relations of its own.
			Dim numberOfOneWayRelations As Integer = 0
			Select Case propertyName
				Case Nothing
					Return numberOfOneWayRelations > 0 Or MyBase.CheckOneWayRelations(Nothing)
				Case Else
					Return MyBase.CheckOneWayRelations(propertyName)
			End Select
		End Function 


		''' <summary> Sets the related entity property to the entity specified. It will setup the FK fields accordingly. For m:1 relations, if the entity has to be added to a collection, that collection is NOT updated. However, on entity save, the current instance
		''' is saved first and the fk fields are set so the relation is persisted to the database.</summary>
		''' <remarks>Don't use this function directly, but use the related properties on the related entity.</remarks>
		<EditorBrowsable(EditorBrowsableState.Never)>
		Public Overrides Sub SetRelatedEntity(ByVal relatedEntity As IEntity2, ByVal fieldName As String)
			' Only the m:1 area and the four 1:n collections are handled here. The two m:n names
			' fall through with no effect; only SetRelatedEntityProperty accepts them.
			Select Case fieldName
				Case "Area_"
					SetupSyncArea_(relatedEntity)
					OnRelatedEntitySet(relatedEntity, fieldName)
				Case "Note"
					Me.Note.Add(DirectCast(relatedEntity, NoteEntity))
					OnRelatedEntitySet(relatedEntity, fieldName)
				Case "Propertybuyer"
					Me.Propertybuyer.Add(DirectCast(relatedEntity, PropertybuyerEntity))
					OnRelatedEntitySet(relatedEntity, fieldName)
				Case "Propertypicture"
					Me.Propertypicture.Add(DirectCast(relatedEntity, PropertypictureEntity))
					OnRelatedEntitySet(relatedEntity, fieldName)
				Case "Repair"
					Me.Repair.Add(DirectCast(relatedEntity, RepairEntity))
					OnRelatedEntitySet(relatedEntity, fieldName)
			End Select 
		End Sub

		''' <summary> Unsets the related entity property / referring property to Nothing. It will set the related entity's field used for the relation to a predefined value.
		''' E.g., for customer-order, order.CustomerId will be set to a predefined value, (CustomerFieldIndex.Customerid).DefaultValue.</summary>
		''' <remarks>Don't use this function directly, but use the related properties on the related entity.</remarks>
		<EditorBrowsable(EditorBrowsableState.Never)>
		Public Overrides Sub UnsetRelatedEntity(ByVal relatedEntity As IEntity2, ByVal fieldName As String, ByVal signalRelatedEntityManyToOne As Boolean)
			Select Case fieldName
				Case "Area_"
					' The related entity is not signalled, because the unset came from that side.
					' The FK field is reset.
					DesetupSyncArea_(False, True)
					OnRelatedEntityUnset(relatedEntity, fieldName)
				Case "Note"
					MyBase.PerformRelatedEntityRemoval(Me.Note, relatedEntity, signalRelatedEntityManyToOne)
					OnRelatedEntityUnset(relatedEntity, fieldName)
				Case "Propertybuyer"
					MyBase.PerformRelatedEntityRemoval(Me.Propertybuyer, relatedEntity, signalRelatedEntityManyToOne)
					OnRelatedEntityUnset(relatedEntity, fieldName)
				Case "Propertypicture"
					MyBase.PerformRelatedEntityRemoval(Me.Propertypicture, relatedEntity, signalRelatedEntityManyToOne)
					OnRelatedEntityUnset(relatedEntity, fieldName)
				Case "Repair"
					MyBase.PerformRelatedEntityRemoval(Me.Repair, relatedEntity, signalRelatedEntityManyToOne)
					OnRelatedEntityUnset(relatedEntity, fieldName)
				' Unknown names, including the two m:n collections, are ignored.
				Case Else
			End Select
		End Sub

		''' <summary> Returns the list of related entities which depend on this entity.</summary>
		Public Overrides Function GetDependingRelatedEntities() As List(Of IEntity2)
			Dim toReturn As List(Of IEntity2) = New List(Of IEntity2)()
			Return toReturn
		End Function

		''' <summary> Returns the list of related entities this entity depends on.</summary>
		Public Overrides Function GetDependentRelatedEntities() As List(Of IEntity2)
			Dim toReturn As List(Of IEntity2) = New List(Of IEntity2)()
			' Only the area is listed as something this entity depends on. The depending list
			' above is always empty.
			if Not _area_ Is Nothing Then _
				toReturn.Add(_area_)
			Return toReturn
		End Function
		
		''' <summary> Returns the list of all EntityCollections from Related Entities of this Entity.</summary>
		Public Overrides Function GetMemberEntityCollections() As List(Of IEntityCollection2)
			Dim toReturn As List(Of IEntityCollection2) = New List(Of IEntityCollection2)()
			' These go through the properties, so any missing collection is created empty as a
			' side effect. The two read-only m:n collections are not included.
			toReturn.Add(Me.Note)
			toReturn.Add(Me.Propertybuyer)
			toReturn.Add(Me.Propertypicture)
			toReturn.Add(Me.Repair)
			Return toReturn
		End Function

		''' <summary>Gets the inheritance info provider which can provide information about this inheritance hierarchy</summary>
		<EditorBrowsable(EditorBrowsableState.Never)> _
		Public Overrides Function GetInheritanceInfo() As IInheritanceInfo
			 ' The False here means the inheritance info for this type itself, not a negated
			 ' filter.
			 Return InheritanceInfoProviderSingleton.GetInstance().GetInheritanceInfo("PropertyEntity", False)
		End Function

		''' <summary> Returns an IPredicateExpression which limits the set of entities of the same type or a subtype of this entity, to entities which are of this Entity's type or a subtype of this Entity's type</summary>
		Public Shared Function GetEntityTypeFilter() As IPredicateExpression
			Return InheritanceInfoProviderSingleton.GetInstance().GetEntityTypeFilter("PropertyEntity", False)
		End Function

		''' <summary> Returns an IPredicateExpression which limits the set of entities of the same type or a subtype of this entity, to entities which are of this Entity's type or a subtype of this Entity's type</summary>
		''' <remarks>Only usable in inheritance scenarios.</remarks>
		Public Shared Function GetEntityTypeFilter(negate As Boolean) As IPredicateExpression
			Return InheritanceInfoProviderSingleton.GetInstance().GetEntityTypeFilter("PropertyEntity", negate)
		End Function


		#If Not CF Then
		''' <summary> Populates the SerializationInfo with the data of this entity and its related data.</summary>
		Public Overrides Sub GetObjectData(ByVal info As System.Runtime.Serialization.SerializationInfo, ByVal context As System.Runtime.Serialization.StreamingContext)
			If Not SerializationHelper.Optimization = SerializationOptimization.Fast Then
				Dim toSerialize As IEntity2
				Dim entityToSerialize As IEntityCollection2 = Nothing
				toSerialize = Nothing

				'Only serialize related entities when this entity is NOT marked for deletion, add them to the INFO.
				entityToSerialize = Nothing
				' The key is always written. When the collection is missing or empty, or this
				' entity is marked for deletion, the value is Nothing. The deserializing
				' constructor then gets Nothing back, and the lazy property getters later create a
				' fresh empty collection.
				If Not _note Is Nothing AndAlso Me._note.Count > 0 AndAlso Not Me.MarkedForDeletion Then
					entityToSerialize = Me._note
				End If
				info.AddValue("_note", entityToSerialize)

				'Only serialize related entities when this entity is NOT marked for deletion, add them to the INFO.
				entityToSerialize = Nothing
				If Not _propertybuyer Is Nothing AndAlso Me._propertybuyer.Count > 0 AndAlso Not Me.MarkedForDeletion Then
					entityToSerialize = Me._propertybuyer
				End If
				info.AddValue("_propertybuyer", entityToSerialize)

				'Only serialize related entities when this entity is NOT marked for deletion, add them to the INFO.
				entityToSerialize = Nothing
				If Not _propertypicture Is Nothing AndAlso Me._propertypicture.Count > 0 AndAlso Not Me.MarkedForDeletion Then
					entityToSerialize = Me._propertypicture
				End If
				info.AddValue("_propertypicture", entityToSerialize)

				'Only serialize related entities when this entity is NOT marked for deletion, add them to the INFO.
				entityToSerialize = Nothing
				If Not _repair Is Nothing AndAlso Me._repair.Count > 0 AndAlso Not Me.MarkedForDeletion Then
					entityToSerialize = Me._repair
				End If
				info.AddValue("_repair", entityToSerialize)

				'Only serialize related entities when this entity is NOT marked for deletion, add them to the INFO.
				entityToSerialize = Nothing
				If Not _buyerCollectionViaPropertybuyer Is Nothing AndAlso Me._buyerCollectionViaPropertybuyer.Count > 0 AndAlso Not Me.MarkedForDeletion Then
					entityToSerialize = Me._buyerCollectionViaPropertybuyer
				End If
				info.AddValue("_buyerCollectionViaPropertybuyer", entityToSerialize)

				'Only serialize related entities when this entity is NOT marked for deletion, add them to the INFO.
				entityToSerialize = Nothing
				If Not _lienCollectionViaNote Is Nothing AndAlso Me._lienCollectionViaNote.Count > 0 AndAlso Not Me.MarkedForDeletion Then
					entityToSerialize = Me._lienCollectionViaNote
				End If
				info.AddValue("_lienCollectionViaNote", entityToSerialize)

				'Only serialize related entities when this entity is NOT marked for deletion, add them to the INFO.
				toSerialize = Nothing
				' Unlike the collections there is no emptiness test here: the area reference is
				' written whenever the entity is not marked for deletion, even if it is Nothing.
				If Not Me.MarkedForDeletion Then
					toSerialize = Me._area_
				End If
				info.AddValue("_area_", toSerialize)

			End If
			' The base data is added in both optimization modes, after this entity's own members.
			MyBase.GetObjectData(info, context)
		End Sub
		#End If


		''' <summary> Tests if the original field value of the field with the fieldIndex specified is null or not.</summary>
		''' <returns> true if the original field value of the field with index fieldIndex is null, false otherwise</returns>
		Public Function TestOriginalFieldValueForNull(ByVal fieldIndex As PropertyFieldIndex) As Boolean
			' This reads IsNull from the field object itself, while the next method asks the
			' entity about the current value.
			Return DirectCast(Fields(CInt(fieldIndex)), IEntityFieldCore).IsNull
		End Function
		
		''' <summary> Tests if the current field value of the field with the fieldIndex specified is null or not.</summary>
		''' <returns> true if the current field value of the field with index fieldIndex is null, false otherwise</returns>
		Public Function TestCurrentFieldValueForNull(ByVal fieldIndex As PropertyFieldIndex) As Boolean
			' Value-type properties such as Beds or Salesdate cannot carry null. This method is
			' the way to tell a null column from a zero or default value.
			Return Me.CheckIfCurrentFieldValueIsNull(CInt(fieldIndex))
		End Function

		''' <summary> Checks whether this entity inherits from typeOfEntity, either directly or through other inheritance chains.</summary>
		<EditorBrowsable(EditorBrowsableState.Never)> _
		Public Overrides Function CheckIfIsSubTypeOf(ByVal typeOfEntity As Integer) As Boolean
			' The integer is cast to EntityType and passed by its enum name. A value with no enum
			' member passes its number as text.
			Return InheritanceInfoProviderSingleton.GetInstance().CheckIfIsSubTypeOf("PropertyEntity", CType(typeOfEntity, EntityType).ToString())
		End Function

		''' <summary> Gets the list of all the relations defined with this entity in the DLL it's defined in.</summary>
		Public overrides Function GetAllRelations() As List(Of IEntityRelation)
			Return New PropertyRelations().GetAllRelations()
		End Function
		
		''' <summary> Returns a new IRelationPredicateBucket object which holds the filter to fetch the related entities of type 'NoteEntity'.</summary>
		Public overridable Function GetRelationInfoNote() As IRelationPredicateBucket
			Dim bucket As IRelationPredicateBucket = New RelationPredicateBucket()
			' The filter uses the current Propertyid. If the key has been changed and not saved,
			' related rows are looked up by the new value.
			bucket.PredicateExpression.Add(New FieldCompareValuePredicate(NoteFields.Propertyid, Nothing, ComparisonOperator.Equal, Me.Propertyid))
			Return bucket
		End Function

		''' <summary> Returns a new IRelationPredicateBucket object which holds the filter to fetch the related entities of type 'PropertybuyerEntity'.</summary>
		Public overridable Function GetRelationInfoPropertybuyer() As IRelationPredicateBucket
			Dim bucket As IRelationPredicateBucket = New RelationPredicateBucket()
			' The related FK here is PropertyLead, not a field named Propertyid.
			bucket.PredicateExpression.Add(New FieldCompareValuePredicate(PropertybuyerFields.PropertyLead, Nothing, ComparisonOperator.Equal, Me.Propertyid))
			Return bucket
		End Function

		''' <summary> Returns a new IRelationPredicateBucket object which holds the filter to fetch the related entities of type 'PropertypictureEntity'.</summary>
		Public overridable Function GetRelationInfoPropertypicture() As IRelationPredicateBucket
			Dim bucket As IRelationPredicateBucket = New RelationPredicateBucket()
			bucket.PredicateExpression.Add(New FieldCompareValuePredicate(PropertypictureFields.Propertyid, Nothing, ComparisonOperator.Equal, Me.Propertyid))
			Return bucket
		End Function

		''' <summary> Returns a new IRelationPredicateBucket object which holds the filter to fetch the related entities of type 'RepairEntity'.</summary>
		Public overridable Function GetRelationInfoRepair() As IRelationPredicateBucket
			Dim bucket As IRelationPredicateBucket = New RelationPredicateBucket()
			' The related FK here is Propertylead.
			bucket.PredicateExpression.Add(New FieldCompareValuePredicate(RepairFields.Propertylead, Nothing, ComparisonOperator.Equal, Me.Propertyid))
			Return bucket
		End Function

		''' <summary> Returns a new IRelationPredicateBucket object which holds the relations and filter to fetch the related entities of type 'BuyerEntity' via 'PropertybuyerEntity'.</summary>
		Public overridable Function GetRelationInfoBuyerCollectionViaPropertybuyer() As IRelationPredicateBucket
			Dim bucket As IRelationPredicateBucket = New RelationPredicateBucket()
			' The joins run from this entity, aliased "__PropertyEntity__", through
			' "Propertybuyer_" to an unaliased buyer. The predicate then filters on this entity's
			' key. These aliases must match the ones in
			' PrefetchPathBuyerCollectionViaPropertybuyer.
			bucket.Relations.Add(Relations.PropertybuyerEntityUsingPropertyLead, "__PropertyEntity__", "Propertybuyer_", JoinHint.None)
			bucket.Relations.Add(PropertybuyerEntity.Relations.BuyerEntityUsingBuyer, "Propertybuyer_", String.Empty, JoinHint.None)
			bucket.PredicateExpression.Add(New FieldCompareValuePredicate(PropertyFields.Propertyid, Nothing, ComparisonOperator.Equal, Me.Propertyid))
			Return bucket
		End Function

		''' <summary> Returns a new IRelationPredicateBucket object which holds the relations and filter to fetch the related entities of type 'LienEntity' via 'NoteEntity'.</summary>
		Public overridable Function GetRelationInfoLienCollectionViaNote() As IRelationPredicateBucket
			Dim bucket As IRelationPredicateBucket = New RelationPredicateBucket()
			' As for buyers, the joins go from this entity through "Note_" to the lien, filtered
			' on this entity's key. The aliases must match PrefetchPathLienCollectionViaNote.
			bucket.Relations.Add(Relations.NoteEntityUsingPropertyid, "__PropertyEntity__", "Note_", JoinHint.None)
			bucket.Relations.Add(NoteEntity.Relations.LienEntityUsingLien, "Note_", String.Empty, JoinHint.None)
			bucket.PredicateExpression.Add(New FieldCompareValuePredicate(PropertyFields.Propertyid, Nothing, ComparisonOperator.Equal, Me.Propertyid))
			Return bucket
		End Function

		''' <summary> Returns a new IRelationPredicateBucket object which holds the filter to fetch the related entity of type 'AreaEntity'.</summary>
		Public overridable Function GetRelationInfoArea_() As IRelationPredicateBucket
			Dim bucket As IRelationPredicateBucket = New RelationPredicateBucket()
			' The area is looked up by this entity's Area FK value, not by any loaded Area_
			' reference.
			bucket.PredicateExpression.Add(New FieldCompareValuePredicate(AreaFields.Areaid, Nothing, ComparisonOperator.Equal, Me.Area))
			Return bucket
		End Function

		Protected Overridable Function CreateFields() As IEntityFields2
			Return EntityFieldsFactory.CreateEntityFieldsObject(EntityType.PropertyEntity)
		End Function 

		Protected Overrides Function CreateEntityFactory() As IEntityFactory2
			Return EntityFactoryCache2.GetEntityFactory(GetType(PropertyEntityFactory))
		End Function

		''' <summary>
		''' The order of entries must be the same here, in GetFromMemberEntityCollectionsQueue and
		''' in CreateMemberEntityCollectionsQueue. That order is the base entries first, then note,
		''' propertybuyer, propertypicture, repair, buyer and lien. The raw fields are queued, so
		''' Nothing entries are possible.
		''' </summary>
		Protected Overrides Sub AddToMemberEntityCollectionsQueue(ByVal collectionsQueue As Queue(Of IEntityCollection2))
			MyBase.AddToMemberEntityCollectionsQueue(collectionsQueue)
			collectionsQueue.Enqueue(Me._note)
			collectionsQueue.Enqueue(Me._propertybuyer)
			collectionsQueue.Enqueue(Me._propertypicture)
			collectionsQueue.Enqueue(Me._repair)
			collectionsQueue.Enqueue(Me._buyerCollectionViaPropertybuyer)
			collectionsQueue.Enqueue(Me._lienCollectionViaNote)
		End Sub

		Protected Overrides Sub GetFromMemberEntityCollectionsQueue(ByVal collectionsQueue As Queue(Of IEntityCollection2))
			MyBase.GetFromMemberEntityCollectionsQueue(collectionsQueue)
			' Entries are dequeued in the order they were enqueued. If a member is added or
			' reordered in one method and not the others, the casts fail or the wrong collection
			' is assigned.
			Me._note = DirectCast(collectionsQueue.Dequeue(), EntityCollection(Of NoteEntity))
			Me._propertybuyer = DirectCast(collectionsQueue.Dequeue(), EntityCollection(Of PropertybuyerEntity))
			Me._propertypicture = DirectCast(collectionsQueue.Dequeue(), EntityCollection(Of PropertypictureEntity))
			Me._repair = DirectCast(collectionsQueue.Dequeue(), EntityCollection(Of RepairEntity))
			Me._buyerCollectionViaPropertybuyer = DirectCast(collectionsQueue.Dequeue(), EntityCollection(Of BuyerEntity))
			Me._lienCollectionViaNote = DirectCast(collectionsQueue.Dequeue(), EntityCollection(Of LienEntity))
		End Sub

		Protected Overrides Function HasPopulatedMemberEntityCollections() As Boolean
			' A collection counts as populated once it exists, even if it holds no entities.
			If Not Me._note Is Nothing Then Return True
			If Not Me._propertybuyer Is Nothing Then Return True
			If Not Me._propertypicture Is Nothing Then Return True
			If Not Me._repair Is Nothing Then Return True
			If Not Me._buyerCollectionViaPropertybuyer Is Nothing Then Return True
			If Not Me._lienCollectionViaNote Is Nothing Then Return True
			Return MyBase.HasPopulatedMemberEntityCollections()
		End Function

		Protected Overrides Sub CreateMemberEntityCollectionsQueue(ByVal collectionsQueue As Queue(Of IEntityCollection2), ByVal requiredQueue As Queue(Of Boolean))
			MyBase.CreateMemberEntityCollectionsQueue(collectionsQueue, requiredQueue)
			Dim collectionToCreate As IEntityCollection2 = Nothing
			' Each flag taken from requiredQueue belongs to the member at the same position. When
			' a collection is not required, Nothing is still queued so the later positions stay
			' aligned.
			If requiredQueue.Dequeue() Then
				collectionToCreate = New EntityCollection(Of NoteEntity)(EntityFactoryCache2.GetEntityFactory(GetType(NoteEntityFactory)))
			Else
				collectionToCreate = Nothing
			End If
			collectionsQueue.Enqueue(collectionToCreate)
			If requiredQueue.Dequeue() Then
				collectionToCreate = New EntityCollection(Of PropertybuyerEntity)(EntityFactoryCache2.GetEntityFactory(GetType(PropertybuyerEntityFactory)))
			Else
				collectionToCreate = Nothing
			End If
			collectionsQueue.Enqueue(collectionToCreate)
			If requiredQueue.Dequeue() Then
				collectionToCreate = New EntityCollection(Of PropertypictureEntity)(EntityFactoryCache2.GetEntityFactory(GetType(PropertypictureEntityFactory)))
			Else
				collectionToCreate = Nothing
			End If
			collectionsQueue.Enqueue(collectionToCreate)
			If requiredQueue.Dequeue() Then
				collectionToCreate = New EntityCollection(Of RepairEntity)(EntityFactoryCache2.GetEntityFactory(GetType(RepairEntityFactory)))
			Else
				collectionToCreate = Nothing
			End If
			collectionsQueue.Enqueue(collectionToCreate)
			If requiredQueue.Dequeue() Then
				collectionToCreate = New EntityCollection(Of BuyerEntity)(EntityFactoryCache2.GetEntityFactory(GetType(BuyerEntityFactory)))
			Else
				collectionToCreate = Nothing
			End If
			collectionsQueue.Enqueue(collectionToCreate)
			If requiredQueue.Dequeue() Then
				collectionToCreate = New EntityCollection(Of LienEntity)(EntityFactoryCache2.GetEntityFactory(GetType(LienEntityFactory)))
			Else
				collectionToCreate = Nothing
			End If
			collectionsQueue.Enqueue(collectionToCreate)
		End Sub

		Protected Overrides Function CreateTypeDefaultValueProvider() As ITypeDefaultValue
			Return New TypeDefaultValue()
		End Function

		''' <summary> Gets all related data objects of this entity, stored by the name of the member they are mapped onto.</summary>
		Public Overrides Function GetRelatedData() As Dictionary(Of String, Object)
			Dim toReturn As Dictionary(Of String, Object) = New Dictionary(Of String, Object)()
			' The raw fields are returned, so any entry may be Nothing. Nothing is created lazily
			' here.
			toReturn.Add("Area_", _area_)
			toReturn.Add("Note", _note)
			toReturn.Add("Propertybuyer", _propertybuyer)
			toReturn.Add("Propertypicture", _propertypicture)
			toReturn.Add("Repair", _repair)
			toReturn.Add("BuyerCollectionViaPropertybuyer", _buyerCollectionViaPropertybuyer)
			toReturn.Add("LienCollectionViaNote", _lienCollectionViaNote)
			Return toReturn
		End Function

		''' <summary> Adds this instance to the context specified, so the instance will be persisted/fetched with the context. </summary>
		Protected Overrides Sub  AddInternalsToContext()
			' The context is pushed only to members that already exist. Collections created later
			' by the lazy getters do not get it here.
			If not Me._note Is Nothing Then
				Me._note.ActiveContext = MyBase.ActiveContext
			End If
			If not Me._propertybuyer Is Nothing Then
				Me._propertybuyer.ActiveContext = MyBase.ActiveContext
			End If
			If not Me._propertypicture Is Nothing Then
				Me._propertypicture.ActiveContext = MyBase.ActiveContext
			End If
			If not Me._repair Is Nothing Then
				Me._repair.ActiveContext = MyBase.ActiveContext
			End If
			If not Me._buyerCollectionViaPropertybuyer Is Nothing Then
				Me._buyerCollectionViaPropertybuyer.ActiveContext = MyBase.ActiveContext
			End If
			If not Me._lienCollectionViaNote Is Nothing Then
				Me._lienCollectionViaNote.ActiveContext = MyBase.ActiveContext
			End If
			If not Me._area_ Is Nothing Then
				Me._area_.ActiveContext = MyBase.ActiveContext
			End If
		End Sub

		''' <summary>Initializes all class members</summary>
		Protected Overridable Sub InitClassMembers()
			' Every related member starts as Nothing and is created on first access.
			' InitClassMembers runs after the fields are assigned and before the key is generated.
			Me._note = Nothing
			Me._propertybuyer = Nothing
			Me._propertypicture = Nothing
			Me._repair = Nothing
			Me._buyerCollectionViaPropertybuyer = Nothing
			Me._lienCollectionViaNote = Nothing
			Me._area_ = Nothing
			
			PerformDependencyInjection()

			OnInitClassMembersComplete()
		End Sub

		Private Sub DesetupSyncArea_(ByVal signalRelatedEntity As Boolean, ByVal resetFKFields As Boolean)
			' The field index array names Area as the single FK field tied to this relation, which
			' is the field reset when resetFKFields is True.
			MyBase.PerformDesetupSyncRelatedEntity( _area_, New PropertyChangedEventHandler(AddressOf OnArea_PropertyChanged), "Area_", Relations.AreaEntityUsingArea, true, signalRelatedEntity, "Property", resetFKFields, New Integer() { CInt(PropertyFieldIndex.Area) } )
			' This is cleared after the base call, so the desetup still sees the old area.
			_area_ = Nothing
		End Sub
		
		Private Sub SetupSyncArea_(ByVal relatedEntity As IEntity2)
			' The old area is detached first, with the related entity signalled and the FK field
			' reset, before the new one is attached. Passing Nothing therefore leaves the entity
			' with no area and a reset Area FK.
			DesetupSyncArea_(True, True)
			If Not relatedEntity is Nothing Then
				' The FK field is copied from the new area's key before the area is attached, which
				' keeps Area and Area_ in agreement. Example: attaching an area whose Areaid is "A1"
				' sets Area to "A1".
				Me.Area = DirectCast(relatedEntity, AreaEntity).Areaid
			End If
			_area_ = DirectCast(relatedEntity, AreaEntity)
			' "Areaname" is the only property listed for sync. Its change notifications reach
			' OnArea_PropertyChanged and are re-raised on this entity.
			MyBase.PerformSetupSyncRelatedEntity( _area_, New PropertyChangedEventHandler(AddressOf OnArea_PropertyChanged), "Area_", Relations.AreaEntityUsingArea, true, new String() { "Areaname" } )
		End Sub

		Private Sub OnArea_PropertyChanged(ByVal sender As Object, ByVal e As Global.System.ComponentModel.PropertyChangedEventArgs)
			Select Case e.PropertyName
				Case "Areaname"
					OnPropertyChanged("Areaname")
			End Select
		End Sub

		''' <summary>
		''' Order of steps: initializing hook, fields, the new flag, validator, members, generated
		''' key, initialized hook. The key can be generated only once the fields object is in place.
		''' </summary>
		Protected overridable Sub InitClassEmpty(ByVal validator as IValidator, Byval fields As IEntityFields2)
			OnInitializing()
			MyBase.Fields = fields
			' The entity is marked new even when the fields come from the caller.
			MyBase.IsNew=true
			Me.Validator = validator

			InitClassMembers()

			' The key and creation time are filled only for fields in the New state. Fields passed
			' to the IEntityFields2 constructor in another state keep their own Propertyid and
			' Createtimestamp. Guid.ToString() gives the 36-character hyphenated form, 32 hex
			' digits plus 4 hyphens, so Propertyid columns must hold at least 36 characters.
			' Createtimestamp uses DateTime.Now, which is local time, not UTC.
			if Me.Fields.State = SD.LLBLGen.Pro.ORMSupportClasses.EntityState.New Then
					Me.Propertyid = Guid.NewGuid().ToString()
					Me.Createtimestamp = System.DateTime.Now
			End If
			OnInitialized()
		End Sub

        ''' <summary>Returns a new PropertyRelations object which holds the relations of this entity.</summary>
        Public Shared ReadOnly Property Relations() As PropertyRelations
            Get
                ' Each access builds a new PropertyRelations object. Code that reads Relations
                ' repeatedly gets a separate instance each time.
                Return New PropertyRelations()
            End Get
        End Property


		''' <summary> The custom properties for this entity type.</summary>
		Public Shared ReadOnly Property CustomProperties As Dictionary(of String, String)
			Get
				' The shared dictionary is returned as it is, not copied, so any change a caller
				' makes is seen by every instance.
				Return _customProperties
			End Get
		End Property
		
		''' <summary> Creates a new PrefetchPathElement object which contains all the information to prefetch the related entities of type 'NoteEntity'</summary>
		''' <returns>A new PrefetchPathElement ready to be used.</returns>
		Public Shared ReadOnly Property PrefetchPathNote() As IPrefetchPathElement2
			Get
				' The 0 passed as the item limit means no limit on how many related entities are
				' fetched.
				Return New PrefetchPathElement2(New EntityCollection(Of NoteEntity)(EntityFactoryCache2.GetEntityFactory(GetType(NoteEntityFactory))),Relations.NoteEntityUsingPropertyid, CInt(AlneLio.RealEstate.Data.EntityType.PropertyEntity), CInt(AlneLio.RealEstate.Data.EntityType.NoteEntity), 0, Nothing, Nothing, Nothing, Nothing, "Note", SD.LLBLGen.Pro.ORMSupportClasses.RelationType.OneToMany)
			End Get 
		End Property

		''' <summary> Creates a new PrefetchPathElement object which contains all the information to prefetch the related entities of type 'PropertybuyerEntity'</summary>
		''' <returns>A new PrefetchPathElement ready to be used.</returns>
		Public Shared ReadOnly Property PrefetchPathPropertybuyer() As IPrefetchPathElement2
			Get
				Return New PrefetchPathElement2(New EntityCollection(Of PropertybuyerEntity)(EntityFactoryCache2.GetEntityFactory(GetType(PropertybuyerEntityFactory))),Relations.PropertybuyerEntityUsingPropertyLead, CInt(AlneLio.RealEstate.Data.EntityType.PropertyEntity), CInt(AlneLio.RealEstate.Data.EntityType.PropertybuyerEntity), 0, Nothing, Nothing, Nothing, Nothing, "Propertybuyer", SD.LLBLGen.Pro.ORMSupportClasses.RelationType.OneToMany)
			End Get 
		End Property

		''' <summary> Creates a new PrefetchPathElement object which contains all the information to prefetch the related entities of type 'PropertypictureEntity'</summary>
		''' <returns>A new PrefetchPathElement ready to be used.</returns>
		Public Shared ReadOnly Property PrefetchPathPropertypicture() As IPrefetchPathElement2
			Get
				Return New PrefetchPathElement2(New EntityCollection(Of PropertypictureEntity)(EntityFactoryCache2.GetEntityFactory(GetType(PropertypictureEntityFactory))),Relations.PropertypictureEntityUsingPropertyid, CInt(AlneLio.RealEstate.Data.EntityType.PropertyEntity), CInt(AlneLio.RealEstate.Data.EntityType.PropertypictureEntity), 0, Nothing, Nothing, Nothing, Nothing, "Propertypicture", SD.LLBLGen.Pro.ORMSupportClasses.RelationType.OneToMany)
			End Get 
		End Property

		''' <summary> Creates a new PrefetchPathElement object which contains all the information to prefetch the related entities of type 'RepairEntity'</summary>
		''' <returns>A new PrefetchPathElement ready to be used.</returns>
		Public Shared ReadOnly Property PrefetchPathRepair() As IPrefetchPathElement2
			Get
				Return New PrefetchPathElement2(New EntityCollection(Of RepairEntity)(EntityFactoryCache2.GetEntityFactory(GetType(RepairEntityFactory))),Relations.RepairEntityUsingPropertylead, CInt(AlneLio.RealEstate.Data.EntityType.PropertyEntity), CInt(AlneLio.RealEstate.Data.EntityType.RepairEntity), 0, Nothing, Nothing, Nothing, Nothing, "Repair", SD.LLBLGen.Pro.ORMSupportClasses.RelationType.OneToMany)
			End Get 
		End Property

		''' <summary> Creates a new PrefetchPathElement object which contains all the information to prefetch the related entities of type 'BuyerEntity'</summary>
		''' <returns>A new PrefetchPathElement ready to be used.</returns>
		Public Shared ReadOnly Property PrefetchPathBuyerCollectionViaPropertybuyer() As IPrefetchPathElement2
			Get
				Dim intermediateRelation As IEntityRelation
				Dim relationCollection As IRelationCollection = New RelationCollection()
				intermediateRelation = Relations.PropertybuyerEntityUsingPropertyLead
				' The intermediate relation gets an empty start alias and "Propertybuyer_" as its
				' end alias. This matches the alias given to the same relation in the collection
				' below.
				intermediateRelation.SetAliases(String.Empty, "Propertybuyer_")
				relationCollection.Add(Relations.PropertybuyerEntityUsingPropertyLead, "__PropertyEntity__", "Propertybuyer_", JoinHint.None)
				relationCollection.Add(PropertybuyerEntity.Relations.BuyerEntityUsingBuyer, "Propertybuyer_", String.Empty, JoinHint.None)
				Return New PrefetchPathElement2(New EntityCollection(Of BuyerEntity)(EntityFactoryCache2.GetEntityFactory(GetType(BuyerEntityFactory))), intermediateRelation, CInt(AlneLio.RealEstate.Data.EntityType.PropertyEntity), CInt(AlneLio.RealEstate.Data.EntityType.BuyerEntity), 0, Nothing, Nothing, relationCollection, Nothing, "BuyerCollectionViaPropertybuyer", SD.LLBLGen.Pro.ORMSupportClasses.RelationType.ManyToMany)
			End Get 
		End Property

		''' <summary> Creates a new PrefetchPathElement object which contains all the information to prefetch the related entities of type 'LienEntity'</summary>
		''' <returns>A new PrefetchPathElement ready to be used.</returns>
		Public Shared ReadOnly Property PrefetchPathLienCollectionViaNote() As IPrefetchPathElement2
			Get
				Dim intermediateRelation As IEntityRelation
				Dim relationCollection As IRelationCollection = New RelationCollection()
				intermediateRelation = Relations.NoteEntityUsingPropertyid
				' The end alias "Note_" matches the alias given to the same relation in the
				' collection below.
				intermediateRelation.SetAliases(String.Empty, "Note_")
				relationCollection.Add(Relations.NoteEntityUsingPropertyid, "__PropertyEntity__", "Note_", JoinHint.None)
				relationCollection.Add(NoteEntity.Relations.LienEntityUsingLien, "Note_", String.Empty, JoinHint.None)
				Return New PrefetchPathElement2(New EntityCollection(Of LienEntity)(EntityFactoryCache2.GetEntityFactory(GetType(LienEntityFactory))), intermediateRelation, CInt(AlneLio.RealEstate.Data.EntityType.PropertyEntity), CInt(AlneLio.RealEstate.Data.EntityType.LienEntity), 0, Nothing, Nothing, relationCollection, Nothing, "LienCollectionViaNote", SD.LLBLGen.Pro.ORMSupportClasses.RelationType.ManyToMany)
			End Get 
		End Property

		''' <summary> Creates a new PrefetchPathElement object which contains all the information to prefetch the related entities of type 'AreaEntity'</summary>
		''' <returns>A new PrefetchPathElement ready to be used.</returns>
		Public Shared ReadOnly Property PrefetchPathArea_() As IPrefetchPathElement2
			Get
				' A many-to-one path still needs a collection to receive the fetched area. A
				' non-generic EntityCollection is used here.
				Return New PrefetchPathElement2(New EntityCollection(EntityFactoryCache2.GetEntityFactory(GetType(AreaEntityFactory))), Relations.AreaEntityUsingArea, CInt(AlneLio.RealEstate.Data.EntityType.PropertyEntity), CInt(AlneLio.RealEstate.Data.EntityType.AreaEntity), 0, Nothing, Nothing, Nothing, Nothing, "Area_", SD.LLBLGen.Pro.ORMSupportClasses.RelationType.ManyToOne)
			End Get 
		End Property

		''' <summary>Gets the custom properties hashtable per field for this entity type</summary>
		<XmlIgnore()> _
		<Browsable(False)> _
		Public Overrides ReadOnly Property CustomPropertiesOfType As Dictionary(of String, String) 
			Get
				Return CustomProperties
			End Get
		End Property
		
		''' <summary> Custom Properties hashtable, containing custom text per fieldname, per customproperty-key for this entity. Is used to store and retrieve custom properties specified in the CustomText customproperty in the Field Custom Properties</summary>
		Public Shared ReadOnly Property FieldsCustomProperties As Dictionary(of String, Dictionary(of String, String))
			Get
				' As with CustomProperties, the shared dictionary is returned without a copy.
				Return _fieldsCustomProperties 
			End Get
		End Property
		
		''' <summary>Gets the custom properties for the entity type and its fields. Used by the dataaccess adapter to set ContextInfo, when available</summary>
		<XmlIgnore()> _
		<Browsable(False)> _
		Public Overrides ReadOnly Property FieldsCustomPropertiesOfType As Dictionary(of String, Dictionary(of String, String))
			Get
				Return FieldsCustomProperties
			End Get
		End Property

		''' <summary>The Propertyid property of the Entity Property. </summary>
		Public Overridable Property Propertyid() As String
			Get
				Return CType(GetValue(CInt(PropertyFieldIndex.Propertyid), True),String)
			End Get
			Set
				SetValue(CInt(PropertyFieldIndex.Propertyid), value)
			End Set
		End Property

		''' <summary>The Address property of the Entity Property. </summary>
		Public Overridable Property Address() As String
			Get
				Return CType(GetValue(CInt(PropertyFieldIndex.Address), True),String)
			End Get
			Set
				SetValue(CInt(PropertyFieldIndex.Address), value)
			End Set
		End Property

		''' <summary>The City property of the Entity Property. </summary>
		Public Overridable Property City() As String
			Get
				Return CType(GetValue(CInt(PropertyFieldIndex.City), True),String)
			End Get
			Set
				SetValue(CInt(PropertyFieldIndex.City), value)
			End Set
		End Property

		''' <summary>The State property of the Entity Property. </summary>
		Public Overridable Property State() As String
			Get
				Return CType(GetValue(CInt(PropertyFieldIndex.State), True),String)
			End Get
			Set
				SetValue(CInt(PropertyFieldIndex.State), value)
			End Set
		End Property

		''' <summary>The Zip property of the Entity Property. </summary>
		Public Overridable Property Zip() As String
			Get
				Return CType(GetValue(CInt(PropertyFieldIndex.Zip), True),String)
			End Get
			Set
				SetValue(CInt(PropertyFieldIndex.Zip), value)
			End Set
		End Property

		''' <summary>The County property of the Entity Property. </summary>
		Public Overridable Property County() As String
			Get
				Return CType(GetValue(CInt(PropertyFieldIndex.County), True),String)
			End Get
			Set
				SetValue(CInt(PropertyFieldIndex.County), value)
			End Set
		End Property

		''' <summary>The Beds property of the Entity Property. </summary>
		Public Overridable Property Beds() As Decimal
			Get
				Return CType(GetValue(CInt(PropertyFieldIndex.Beds), True),Decimal)
			End Get
			Set
				SetValue(CInt(PropertyFieldIndex.Beds), value)
			End Set
		End Property

		''' <summary>The Baths property of the Entity Property. </summary>
		Public Overridable Property Baths() As Decimal
			Get
				Return CType(GetValue(CInt(PropertyFieldIndex.Baths), True),Decimal)
			End Get
			Set
				SetValue(CInt(PropertyFieldIndex.Baths), value)
			End Set
		End Property

		''' <summary>The Totalrooms property of the Entity Property. </summary>
		Public Overridable Property Totalrooms() As Decimal
			Get
				Return CType(GetValue(CInt(PropertyFieldIndex.Totalrooms), True),Decimal)
			End Get
			Set
				SetValue(CInt(PropertyFieldIndex.Totalrooms), value)
			End Set
		End Property

		''' <summary>The Lotsize property of the Entity Property. </summary>
		Public Overridable Property Lotsize() As String
			Get
				Return CType(GetValue(CInt(PropertyFieldIndex.Lotsize), True),String)
			End Get
			Set
				SetValue(CInt(PropertyFieldIndex.Lotsize), value)
			End Set
		End Property

		''' <summary>The Squarefeet property of the Entity Property. </summary>
		Public Overridable Property Squarefeet() As Decimal
			Get
				Return CType(GetValue(CInt(PropertyFieldIndex.Squarefeet), True),Decimal)
			End Get
			Set
				SetValue(CInt(PropertyFieldIndex.Squarefeet), value)
			End Set
		End Property

		''' <summary>The Garage property of the Entity Property. </summary>
		Public Overridable Property Garage() As String
			Get
				Return CType(GetValue(CInt(PropertyFieldIndex.Garage), True),String)
			End Get
			Set
				SetValue(CInt(PropertyFieldIndex.Garage), value)
			End Set
		End Property

		''' <summary>The Foundation property of the Entity Property. </summary>
		Public Overridable Property Foundation() As String
			Get
				Return CType(GetValue(CInt(PropertyFieldIndex.Foundation), True),String)
			End Get
			Set
				SetValue(CInt(PropertyFieldIndex.Foundation), value)
			End Set
		End Property

		''' <summary>The Heating property of the Entity Property. </summary>
		Public Overridable Property Heating() As String
			Get
				Return CType(GetValue(CInt(PropertyFieldIndex.Heating), True),String)
			End Get
			Set
				SetValue(CInt(PropertyFieldIndex.Heating), value)
			End Set
		End Property

		''' <summary>The Cooling property of the Entity Property. </summary>
		Public Overridable Property Cooling() As String
			Get
				Return CType(GetValue(CInt(PropertyFieldIndex.Cooling), True),String)
			End Get
			Set
				SetValue(CInt(PropertyFieldIndex.Cooling), value)
			End Set
		End Property

		''' <summary>The Style property of the Entity Property. </summary>
		Public Overridable Property Style() As String
			Get
				Return CType(GetValue(CInt(PropertyFieldIndex.Style), True),String)
			End Get
			Set
				SetValue(CInt(PropertyFieldIndex.Style), value)
			End Set
		End Property

		''' <summary>The Exterior property of the Entity Property. </summary>
		Public Overridable Property Exterior() As String
			Get
				Return CType(GetValue(CInt(PropertyFieldIndex.Exterior), True),String)
			End Get
			Set
				SetValue(CInt(PropertyFieldIndex.Exterior), value)
			End Set
		End Property

		''' <summary>The Yearbuilt property of the Entity Property. </summary>
		Public Overridable Property Yearbuilt() As String
			Get
				Return CType(GetValue(CInt(PropertyFieldIndex.Yearbuilt), True),String)
			End Get
			Set
				SetValue(CInt(PropertyFieldIndex.Yearbuilt), value)
			End Set
		End Property

		''' <summary>The Longitude property of the Entity Property. </summary>
		Public Overridable Property Longitude() As Single
			Get
				Return CType(GetValue(CInt(PropertyFieldIndex.Longitude), True),Single)
			End Get
			Set
				SetValue(CInt(PropertyFieldIndex.Longitude), value)
			End Set
		End Property

		''' <summary>The Latitiude property of the Entity Property. </summary>
		Public Overridable Property Latitiude() As Single
			Get
				Return CType(GetValue(CInt(PropertyFieldIndex.Latitiude), True),Single)
			End Get
			Set
				SetValue(CInt(PropertyFieldIndex.Latitiude), value)
			End Set
		End Property

		''' <summary>The Propertytype property of the Entity Property. </summary>
		Public Overridable Property Propertytype() As String
			Get
				Return CType(GetValue(CInt(PropertyFieldIndex.Propertytype), True),String)
			End Get
			Set
				SetValue(CInt(PropertyFieldIndex.Propertytype), value)
			End Set
		End Property

		''' <summary>The Updatetimestamp property of the Entity Property. </summary>
		Public Overridable Property Updatetimestamp() As DateTime
			Get
				Return CType(GetValue(CInt(PropertyFieldIndex.Updatetimestamp), True),DateTime)
			End Get
			Set
				SetValue(CInt(PropertyFieldIndex.Updatetimestamp), value)
			End Set
		End Property

		''' <summary>The Createtimestamp property of the Entity Property. </summary>
		Public Overridable Property Createtimestamp() As DateTime
			Get
				Return CType(GetValue(CInt(PropertyFieldIndex.Createtimestamp), True),DateTime)
			End Get
			Set
				SetValue(CInt(PropertyFieldIndex.Createtimestamp), value)
			End Set
		End Property

		''' <summary>The Updateuser property of the Entity Property. </summary>
		Public Overridable Property Updateuser() As String
			Get
				Return CType(GetValue(CInt(PropertyFieldIndex.Updateuser), True),String)
			End Get
			Set
				SetValue(CInt(PropertyFieldIndex.Updateuser), value)
			End Set
		End Property

		''' <summary>The Createuser property of the Entity Property. </summary>
		Public Overridable Property Createuser() As String
			Get
				Return CType(GetValue(CInt(PropertyFieldIndex.Createuser), True),String)
			End Get
			Set
				SetValue(CInt(PropertyFieldIndex.Createuser), value)
			End Set
		End Property

		''' <summary>The Insurance property of the Entity Property. </summary>
		Public Overridable Property Insurance() As Decimal
			Get
				Return CType(GetValue(CInt(PropertyFieldIndex.Insurance), True),Decimal)
			End Get
			Set
				SetValue(CInt(PropertyFieldIndex.Insurance), value)
			End Set
		End Property

		''' <summary>The Taxes property of the Entity Property. </summary>
		Public Overridable Property Taxes() As Decimal
			Get
				Return CType(GetValue(CInt(PropertyFieldIndex.Taxes), True),Decimal)
			End Get
			Set
				SetValue(CInt(PropertyFieldIndex.Taxes), value)
			End Set
		End Property

		''' <summary>The Taxassessedvalue property of the Entity Property. </summary>
		Public Overridable Property Taxassessedvalue() As Decimal
			Get
				Return CType(GetValue(CInt(PropertyFieldIndex.Taxassessedvalue), True),Decimal)
			End Get
			Set
				SetValue(CInt(PropertyFieldIndex.Taxassessedvalue), value)
			End Set
		End Property

		''' <summary>The Salesprice property of the Entity Property. </summary>
		Public Overridable Property Salesprice() As Decimal
			Get
				Return CType(GetValue(CInt(PropertyFieldIndex.Salesprice), True),Decimal)
			End Get
			Set
				SetValue(CInt(PropertyFieldIndex.Salesprice), value)
			End Set
		End Property

		''' <summary>The Salesdate property of the Entity Property. </summary>
		Public Overridable Property Salesdate() As DateTime
			Get
				Return CType(GetValue(CInt(PropertyFieldIndex.Salesdate), True),DateTime)
			End Get
			Set
				SetValue(CInt(PropertyFieldIndex.Salesdate), value)
			End Set
		End Property

		''' <summary>The Mlsnumber property of the Entity Property. </summary>
		Public Overridable Property Mlsnumber() As String
			Get
				Return CType(GetValue(CInt(PropertyFieldIndex.Mlsnumber), True),String)
			End Get
			Set
				SetValue(CInt(PropertyFieldIndex.Mlsnumber), value)
			End Set
		End Property

		''' <summary>The Daysonmarket property of the Entity Property. </summary>
		Public Overridable Property Daysonmarket() As Integer
			Get
				Return CType(GetValue(CInt(PropertyFieldIndex.Daysonmarket), True),Integer)
			End Get
			Set
				SetValue(CInt(PropertyFieldIndex.Daysonmarket), value)
			End Set
		End Property

		''' <summary>The Legal property of the Entity Property. </summary>
		Public Overridable Property Legal() As String
			Get
				Return CType(GetValue(CInt(PropertyFieldIndex.Legal), True),String)
			End Get
			Set
				SetValue(CInt(PropertyFieldIndex.Legal), value)
			End Set
		End Property

		''' <summary>The Directions property of the Entity Property. </summary>
		Public Overridable Property Directions() As String
			Get
				Return CType(GetValue(CInt(PropertyFieldIndex.Directions), True),String)
			End Get
			Set
				SetValue(CInt(PropertyFieldIndex.Directions), value)
			End Set
		End Property

		''' <summary>The Listeddate property of the Entity Property. </summary>
		Public Overridable Property Listeddate() As DateTime
			Get
				Return CType(GetValue(CInt(PropertyFieldIndex.Listeddate), True),DateTime)
			End Get
			Set
				SetValue(CInt(PropertyFieldIndex.Listeddate), value)
			End Set
		End Property

		''' <summary>The Listedprice property of the Entity Property. </summary>
		Public Overridable Property Listedprice() As Decimal
			Get
				Return CType(GetValue(CInt(PropertyFieldIndex.Listedprice), True),Decimal)
			End Get
			Set
				SetValue(CInt(PropertyFieldIndex.Listedprice), value)
			End Set
		End Property

		''' <summary>The AssessorNumber property of the Entity Property. </summary>
		Public Overridable Property AssessorNumber() As String
			Get
				Return CType(GetValue(CInt(PropertyFieldIndex.AssessorNumber), True),String)
			End Get
			Set
				SetValue(CInt(PropertyFieldIndex.AssessorNumber), value)
			End Set
		End Property

		''' <summary>The Fmv property of the Entity Property. </summary>
		Public Overridable Property Fmv() As Decimal
			Get
				Return CType(GetValue(CInt(PropertyFieldIndex.Fmv), True),Decimal)
			End Get
			Set
				SetValue(CInt(PropertyFieldIndex.Fmv), value)
			End Set
		End Property

		''' <summary>The Area property of the Entity Property. </summary>
		Public Overridable Property Area() As String
			Get
				Return CType(GetValue(CInt(PropertyFieldIndex.Area), True), String)
			End Get
			Set(ByVal value As String)
				SetValue(CInt(PropertyFieldIndex.Area), value)
			End Set
		End Property

		''' <summary>Gets the collection of related entities of type 'NoteEntity', using a relation of type '1:n'.</summary>
		<TypeContainedAttribute(GetType(NoteEntity))> _
		Public Overridable ReadOnly Property Note() As EntityCollection(Of NoteEntity)
			Get 
				' The collection is created on first access and tied to this entity. Entities
				' added to it are then related back to this property.
				If _note Is Nothing Then
					_note = New EntityCollection(Of NoteEntity)(EntityFactoryCache2.GetEntityFactory(GetType(NoteEntityFactory)))
					_note.SetContainingEntityInfo(Me, "Property_")
				End If
				Return _note
			End Get 
		End Property

		''' <summary>Gets the collection of related entities of type 'PropertybuyerEntity', using a relation of type '1:n'.</summary>
		<TypeContainedAttribute(GetType(PropertybuyerEntity))> _
		Public Overridable ReadOnly Property Propertybuyer() As EntityCollection(Of PropertybuyerEntity)
			Get 
				If _propertybuyer Is Nothing Then
					_propertybuyer = New EntityCollection(Of PropertybuyerEntity)(EntityFactoryCache2.GetEntityFactory(GetType(PropertybuyerEntityFactory)))
					_propertybuyer.SetContainingEntityInfo(Me, "Property_")
				End If
				Return _propertybuyer
			End Get 
		End Property

		''' <summary>Gets the collection of related entities of type 'PropertypictureEntity', using a relation of type '1:n'.</summary>
		<TypeContainedAttribute(GetType(PropertypictureEntity))> _
		Public Overridable ReadOnly Property Propertypicture() As EntityCollection(Of PropertypictureEntity)
			Get 
				If _propertypicture Is Nothing Then
					_propertypicture = New EntityCollection(Of PropertypictureEntity)(EntityFactoryCache2.GetEntityFactory(GetType(PropertypictureEntityFactory)))
					_propertypicture.SetContainingEntityInfo(Me, "Property_")
				End If
				Return _propertypicture
			End Get 
		End Property

		''' <summary>Gets the collection of related entities of type 'RepairEntity', using a relation of type '1:n'.</summary>
		<TypeContainedAttribute(GetType(RepairEntity))> _
		Public Overridable ReadOnly Property Repair() As EntityCollection(Of RepairEntity)
			Get 
				If _repair Is Nothing Then
					_repair = New EntityCollection(Of RepairEntity)(EntityFactoryCache2.GetEntityFactory(GetType(RepairEntityFactory)))
					_repair.SetContainingEntityInfo(Me, "Property")
				End If
				Return _repair
			End Get 
		End Property
		
		''' <summary>Retrieves the related entities of type 'BuyerEntity' which are related to this entity via a relation of type 'm:n'.
		''' Uses a prefetch path to fetch the related entities. If no path is specified, no entities will be fetched. If the related entities are already fetched
		''' with the specified prefetch path, they will be returned directly.</summary>
		<TypeContainedAttribute(GetType(BuyerEntity))> _
		Public Overridable ReadOnly Property BuyerCollectionViaPropertybuyer() As EntityCollection(Of BuyerEntity)
			Get 
				' The m:n collections are not tied to this entity and are made read-only. They are
				' filled by the prefetch paths, and new entries are added only through
				' SetRelatedEntityProperty.
				If _buyerCollectionViaPropertybuyer Is Nothing Then
					_buyerCollectionViaPropertybuyer = New EntityCollection(Of BuyerEntity)(EntityFactoryCache2.GetEntityFactory(GetType(BuyerEntityFactory)))
					DirectCast(_buyerCollectionViaPropertybuyer, CollectionCore(Of BuyerEntity)).IsReadOnly = True
				End If
				Return _buyerCollectionViaPropertybuyer
			End Get 
		End Property

		''' <summary>Retrieves the related entities of type 'LienEntity' which are related to this entity via a relation of type 'm:n'.
		''' Uses a prefetch path to fetch the related entities. If no path is specified, no entities will be fetched. If the related entities are already fetched
		''' with the specified prefetch path, they will be returned directly.</summary>
		<TypeContainedAttribute(GetType(LienEntity))> _
		Public Overridable ReadOnly Property LienCollectionViaNote() As EntityCollection(Of LienEntity)
			Get 
				If _lienCollectionViaNote Is Nothing Then
					_lienCollectionViaNote = New EntityCollection(Of LienEntity)(EntityFactoryCache2.GetEntityFactory(GetType(LienEntityFactory)))
					DirectCast(_lienCollectionViaNote, CollectionCore(Of LienEntity)).IsReadOnly = True
				End If
				Return _lienCollectionViaNote
			End Get 
		End Property

		''' <summary>Retrieves the related entity of type 'AreaEntity', using a relation of type 'm:1'.</summary>
		<Browsable(False)> _
		Public Overridable Property Area_() As AreaEntity
			Get 
				Return _area_
			End Get 
			Set
				' While deserializing, the area is attached directly, without calling into the
				' area entity. Otherwise the change is routed through the area entity with this
				' entity under the name "Property". Setting Nothing when no area is loaded does
				' nothing.
				If MyBase.IsDeserializing Then
					SetupSyncArea_(value)
				Else
					If value Is Nothing Then
						If Not _area_ Is Nothing Then
							_area_.UnsetRelatedEntity(Me, "Property")
						End If
					Else
						value.SetRelatedEntity(Me, "Property")
					End If
				End If
			End Set
		End Property
		
		''' <summary>The Areaname property of the Entity Area which is related to this entity via a relation of type 'm:1'.</summary>
		Public Overridable Property Areaname() As String
			Get
				' If no area is loaded, the getter returns the type default for String, not the
				' stored Area key.
				If Not Area_ Is Nothing Then
					Return Area_.Areaname
				else
					Return CType(TypeDefaultValue.GetDefaultValue(GetType(string)), string)
				End If
			End Get
			Set
				' With no area loaded, a value assigned here is dropped. Assigning it never
				' changes the Area FK.
				If Not Area_ Is Nothing Then
					Area_.Areaname = value
				End If
			End Set
		End Property


		''' <summary>
		''' This entity is not part of any inheritance hierarchy. The three overrides that follow
		''' report that to the framework.
		''' </summary>
		<XmlIgnore()> _
		<Browsable(False)> _
		Protected Overrides ReadOnly Property LLBLGenProIsInHierarchyOfType As InheritanceHierarchyType 
			Get
				Return InheritanceHierarchyType.None
			End Get
		End Property

		<Browsable(False)> _
		<XmlIgnore()> _
		Protected Overrides ReadOnly Property LLBLGenProIsSubType As Boolean
			Get
				Return False
			End Get
		End Property

		<XmlIgnore()> _
		<Browsable(False)> _
		Public Overrides ReadOnly Property LLBLGenProEntityTypeValue As Integer 
			Get
				Return CInt(AlneLio.RealEstate.Data.EntityType.PropertyEntity)
			End Get
		End Property

	End Class
End Namespace
