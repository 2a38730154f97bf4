' Builds the LLBLGen relation objects that describe how a contractor joins to its related
' entities, extending the contact relations it inherits from. Each property creates a new
' EntityRelation on every read. It pairs a primary-key field with a foreign-key field and attaches
' inheritance info for both ends. GetAllRelations takes the inherited list and appends the repair
' relation, which is the only relation declared Overridable here instead of Overrides.
' GetSuperTypeRelation returns the one-to-one link to the contact supertype. Nothing is cached or
' shared between calls, so no call order is required.
Imports System.Collections.Generic
Imports System

#If Not CF Then
#End If

Imports SD.LLBLGen.Pro.ORMSupportClasses
Imports AlneLio.RealEstate.Data.HelperClasses
Imports System.Data.SqlTypes

Namespace RelationClasses
''' <summary>
''' Each override restates an inherited contact relation with ContractorFields.Contactid as the key
''' side and ContractorEntity inheritance info. Joins built from this class therefore start at the
''' contractor subtype rather than at a plain contact.
''' </summary>
Public Class ContractorRelations
	Inherits ContactRelations
#Region "Class Member Declarations"
#End Region

	''' <summary>CTor</summary>
	Public Sub New()
	End Sub

	''' <summary>Gets all relations possibly embedded in other relations of this object.</summary>
	''' <returns>a list of IEntityRelation objects</returns>
	Public Overrides Function GetAllRelations() As List(Of IEntityRelation)
		' The base list is filled first and then extended, so the result holds the inherited
		' relations followed by the repair relation. Because each property builds a fresh object,
		' editing the returned list or its relations does not affect later calls.
		Dim toReturn As List(Of IEntityRelation) = MyBase.GetAllRelations()
		toReturn.Add(Me.RepairEntityUsingContractor)
		Return toReturn
	End Function

	Public Overrides ReadOnly Property BuyerofferEntityUsingContact() As IEntityRelation
		Get
			' The True argument marks the contractor as the primary-key side, so one contractor
			' matches many Buyeroffer rows. The string is the field name the related collection is
			' mapped under.
			Dim relation As IEntityRelation = New EntityRelation(SD.LLBLGen.Pro.ORMSupportClasses.RelationType.OneToMany, "Buyeroffer", True)
			relation.AddEntityFieldPair(ContractorFields.Contactid, BuyerofferFields.Contact)
			' Across every relation in this class, the boolean passed to GetInheritanceInfo is
			' True for ContractorEntity and False for the other entity, whichever side the
			' contractor is on. Compare the marketing relation, where the contractor is the
			' foreign-key side and still gets True.
			relation.InheritanceInfoPkSideEntity = InheritanceInfoProviderSingleton.GetInstance().GetInheritanceInfo("ContractorEntity", True)
			relation.InheritanceInfoFkSideEntity = InheritanceInfoProviderSingleton.GetInstance().GetInheritanceInfo("BuyerofferEntity", False)
			Return relation
		End Get
	End Property

	Public Overrides ReadOnly Property CalllogEntityUsingLien() As IEntityRelation
		Get
			Dim relation As IEntityRelation = New EntityRelation(SD.LLBLGen.Pro.ORMSupportClasses.RelationType.OneToMany, "Calllog", True)
			' The field names do not have to match. Here the contractor key pairs with the Calllog
			' field Lien, so call logs are matched on Lien rather than on a contact-named column.
			relation.AddEntityFieldPair(ContractorFields.Contactid, CalllogFields.Lien)
			relation.InheritanceInfoPkSideEntity = InheritanceInfoProviderSingleton.GetInstance().GetInheritanceInfo("ContractorEntity", True)
			relation.InheritanceInfoFkSideEntity = InheritanceInfoProviderSingleton.GetInstance().GetInheritanceInfo("CalllogEntity", False)
			Return relation
		End Get
	End Property

	Public Overrides ReadOnly Property ContactlocationsEntityUsingContact() As IEntityRelation
		Get
			Dim relation As IEntityRelation = New EntityRelation(SD.LLBLGen.Pro.ORMSupportClasses.RelationType.OneToMany, "Contactlocations", True)
			relation.AddEntityFieldPair(ContractorFields.Contactid, ContactlocationsFields.Contact)
			relation.InheritanceInfoPkSideEntity = InheritanceInfoProviderSingleton.GetInstance().GetInheritanceInfo("ContractorEntity", True)
			relation.InheritanceInfoFkSideEntity = InheritanceInfoProviderSingleton.GetInstance().GetInheritanceInfo("ContactlocationsEntity", False)
			Return relation
		End Get
	End Property

	Public Overrides ReadOnly Property ContactreminderEntityUsingContact() As IEntityRelation
		Get
			Dim relation As IEntityRelation = New EntityRelation(SD.LLBLGen.Pro.ORMSupportClasses.RelationType.OneToMany, "Contactreminder", True)
			relation.AddEntityFieldPair(ContractorFields.Contactid, ContactreminderFields.Contact)
			relation.InheritanceInfoPkSideEntity = InheritanceInfoProviderSingleton.GetInstance().GetInheritanceInfo("ContractorEntity", True)
			relation.InheritanceInfoFkSideEntity = InheritanceInfoProviderSingleton.GetInstance().GetInheritanceInfo("ContactreminderEntity", False)
			Return relation
		End Get
	End Property

	Public Overrides ReadOnly Property EmploymentEntityUsingContactId() As IEntityRelation
		Get
			Dim relation As IEntityRelation = New EntityRelation(SD.LLBLGen.Pro.ORMSupportClasses.RelationType.OneToMany, "Employment", True)
			relation.AddEntityFieldPair(ContractorFields.Contactid, EmploymentFields.ContactId)
			relation.InheritanceInfoPkSideEntity = InheritanceInfoProviderSingleton.GetInstance().GetInheritanceInfo("ContractorEntity", True)
			relation.InheritanceInfoFkSideEntity = InheritanceInfoProviderSingleton.GetInstance().GetInheritanceInfo("EmploymentEntity", False)
			Return relation
		End Get
	End Property

	Public Overrides ReadOnly Property FileEntityUsingContact() As IEntityRelation
		Get
			Dim relation As IEntityRelation = New EntityRelation(SD.LLBLGen.Pro.ORMSupportClasses.RelationType.OneToMany, "File", True)
			relation.AddEntityFieldPair(ContractorFields.Contactid, FileFields.Contact)
			relation.InheritanceInfoPkSideEntity = InheritanceInfoProviderSingleton.GetInstance().GetInheritanceInfo("ContractorEntity", True)
			relation.InheritanceInfoFkSideEntity = InheritanceInfoProviderSingleton.GetInstance().GetInheritanceInfo("FileEntity", False)
			Return relation
		End Get
	End Property

	Public Overrides ReadOnly Property LetterrecipientEntityUsingContact() As IEntityRelation
		Get
			Dim relation As IEntityRelation = New EntityRelation(SD.LLBLGen.Pro.ORMSupportClasses.RelationType.OneToMany, "Letterrecipient", True)
			relation.AddEntityFieldPair(ContractorFields.Contactid, LetterrecipientFields.Contact)
			relation.InheritanceInfoPkSideEntity = InheritanceInfoProviderSingleton.GetInstance().GetInheritanceInfo("ContractorEntity", True)
			relation.InheritanceInfoFkSideEntity = InheritanceInfoProviderSingleton.GetInstance().GetInheritanceInfo("LetterrecipientEntity", False)
			Return relation
		End Get
	End Property

	Public Overrides ReadOnly Property NoteEntityUsingContact() As IEntityRelation
		Get
			Dim relation As IEntityRelation = New EntityRelation(SD.LLBLGen.Pro.ORMSupportClasses.RelationType.OneToMany, "Note", True)
			relation.AddEntityFieldPair(ContractorFields.Contactid, NoteFields.Contact)
			relation.InheritanceInfoPkSideEntity = InheritanceInfoProviderSingleton.GetInstance().GetInheritanceInfo("ContractorEntity", True)
			relation.InheritanceInfoFkSideEntity = InheritanceInfoProviderSingleton.GetInstance().GetInheritanceInfo("NoteEntity", False)
			Return relation
		End Get
	End Property

	Public Overridable ReadOnly Property RepairEntityUsingContractor() As IEntityRelation
		Get
			Dim relation As IEntityRelation = New EntityRelation(SD.LLBLGen.Pro.ORMSupportClasses.RelationType.OneToMany, "Repair", True)
			' This relation pairs Contractorid, the subtype's own key, instead of Contactid.
			' Through the supertype link both hold the same value. Example: a contractor row with
			' Contractorid 42 matches the contact row with Contactid 42 and every Repair row whose
			' Contractor is 42.
			relation.AddEntityFieldPair(ContractorFields.Contractorid, RepairFields.Contractor)
			relation.InheritanceInfoPkSideEntity = InheritanceInfoProviderSingleton.GetInstance().GetInheritanceInfo("ContractorEntity", True)
			relation.InheritanceInfoFkSideEntity = InheritanceInfoProviderSingleton.GetInstance().GetInheritanceInfo("RepairEntity", False)
			Return relation
		End Get
	End Property

	Public Overrides ReadOnly Property RepairbidEntityUsingContact() As IEntityRelation
		Get
			Dim relation As IEntityRelation = New EntityRelation(SD.LLBLGen.Pro.ORMSupportClasses.RelationType.OneToMany, "Repairbid", True)
			relation.AddEntityFieldPair(ContractorFields.Contactid, RepairbidFields.Contact)
			relation.InheritanceInfoPkSideEntity = InheritanceInfoProviderSingleton.GetInstance().GetInheritanceInfo("ContractorEntity", True)
			relation.InheritanceInfoFkSideEntity = InheritanceInfoProviderSingleton.GetInstance().GetInheritanceInfo("RepairbidEntity", False)
			Return relation
		End Get
	End Property

	Public Overrides ReadOnly Property ResidenceEntityUsingContact() As IEntityRelation
		Get
			Dim relation As IEntityRelation = New EntityRelation(SD.LLBLGen.Pro.ORMSupportClasses.RelationType.OneToMany, "Residence", True)
			relation.AddEntityFieldPair(ContractorFields.Contactid, ResidenceFields.Contact)
			relation.InheritanceInfoPkSideEntity = InheritanceInfoProviderSingleton.GetInstance().GetInheritanceInfo("ContractorEntity", True)
			relation.InheritanceInfoFkSideEntity = InheritanceInfoProviderSingleton.GetInstance().GetInheritanceInfo("ResidenceEntity", False)
			Return relation
		End Get
	End Property

	Public Overrides ReadOnly Property MarketingEntityUsingMarketing() As IEntityRelation
		Get
			' The direction is reversed here: ManyToOne with False, so the contractor is the
			' foreign-key side through its Marketing field. Many contractors can point to one
			' marketing row. The mapped name carries a trailing underscore, and code reading the
			' related field must use it exactly as written.
			Dim relation As IEntityRelation = New EntityRelation(SD.LLBLGen.Pro.ORMSupportClasses.RelationType.ManyToOne, "Marketing_", False)
			relation.AddEntityFieldPair(MarketingFields.Marketingid, ContractorFields.Marketing)
			relation.InheritanceInfoPkSideEntity = InheritanceInfoProviderSingleton.GetInstance().GetInheritanceInfo("MarketingEntity", False)
			relation.InheritanceInfoFkSideEntity = InheritanceInfoProviderSingleton.GetInstance().GetInheritanceInfo("ContractorEntity", True)
			Return relation
		End Get
	End Property

	''' <summary>Returns the relation object which represents the relation between this entity and its supertype ContactEntity.</summary>
	Friend ReadOnly Property RelationToSuperTypeContactEntity() As IEntityRelation
		Get
			' The table-per-subtype link pairs Contact.Contactid with Contractor.Contractorid as
			' one-to-one. It carries no mapped field name and no inheritance info, because it
			' joins the two tables of the same entity rather than two separate entities.
			Dim relation As IEntityRelation = New EntityRelation(SD.LLBLGen.Pro.ORMSupportClasses.RelationType.OneToOne, False)
			relation.AddEntityFieldPair(ContactFields.Contactid, ContractorFields.Contractorid)
			Return relation
		End Get
	End Property

	''' <summary>Gets the relation to a related subtype of this object.</summary>
	''' <param name="subTypeEntityName">The name of the subType for which the relation is required</param>
	Public Overrides Function GetSubTypeRelation(subTypeEntityName As String) As IEntityRelation
		' The contractor is treated as a leaf of the hierarchy. Any name, including Nothing or an
		' empty string, yields Nothing, so callers must handle a missing subtype relation.
		Return Nothing
	End Function

	''' <summary>Gets the relation to the supertype of this entity.</summary>
	Public Overrides Function GetSuperTypeRelation() As IEntityRelation
		' The Friend property is exposed publicly only through this override. Each call returns a
		' new relation object, as with the other properties.
		Return Me.RelationToSuperTypeContactEntity
	End Function


#Region "Included Code"

#End Region

End Class
End Namespace
