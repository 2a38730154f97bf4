Imports SD.LLBLGen.Pro.ORMSupportClasses
Imports AlneLio.RealEstate.Data.HelperClasses
Imports AlneLio.RealEstate.Data.FactoryClasses
Imports AlneLio.RealEstate.Data.RelationClasses

Namespace RelationClasses
	''' <summary>Implements the relations factory for the entity: Buyer. </summary>
	Public Class BuyerRelations
		Inherits ContactRelations

		''' <summary>CTor</summary>
		Public Sub New()
		End Sub
	
		''' <summary>Gets all relations of the BuyerEntity as a list of IEntityRelation objects.</summary>
		''' <returns>a list of IEntityRelation objects</returns>
		Public Overrides Function GetAllRelations() As System.Collections.Generic.List(Of SD.LLBLGen.Pro.ORMSupportClasses.IEntityRelation)
			' The relations inherited from ContactRelations come first. Only the three links keyed
			' on Buyer.Buyerid are appended here. The Contactid links below override base
			' properties rather than adding new entries.
			Dim toReturn As System.Collections.Generic.List(Of SD.LLBLGen.Pro.ORMSupportClasses.IEntityRelation) = MyBase.GetAllRelations()
			toReturn.Add(Me.BuyercriteriaEntityUsingBuyer)
			toReturn.Add(Me.LoanpacketEntityUsingBuyer)
			toReturn.Add(Me.PropertybuyerEntityUsingBuyer)
			Return toReturn
		End Function

		''' <summary>Returns a new IEntityRelation object, between BuyerEntity and BuyercriteriaEntity over the 1:1 relation they have, using the relation between the fields: Buyer.Buyerid - Buyercriteria.Buyer</summary>
		Public Overridable ReadOnly Property BuyercriteriaEntityUsingBuyer() As SD.LLBLGen.Pro.ORMSupportClasses.IEntityRelation
			Get
				' This is one-to-one with Buyer as the primary key side, hence True as the last
				' argument. Buyercriteria.Buyer refers to Buyer.Buyerid, not to Contactid.
				Dim relation As IEntityRelation = New EntityRelation(SD.LLBLGen.Pro.ORMSupportClasses.RelationType.OneToOne, "Buyercriteria", True)
				' The primary key field comes first and the foreign key field second, the order
				' every pair in this class keeps.
				relation.AddEntityFieldPair(BuyerFields.Buyerid, BuyercriteriaFields.Buyer)

				' InheritancInfo
				relation.InheritanceInfoPkSideEntity = InheritanceInfoProviderSingleton.GetInstance().GetInheritanceInfo("BuyerEntity", True)
				relation.InheritanceInfoFkSideEntity = InheritanceInfoProviderSingleton.GetInstance().GetInheritanceInfo("BuyercriteriaEntity", False)

				' Each read builds a new object, so a caller that changes it, for example by
				' setting an alias, does not affect what other reads return.
				Return relation
			End Get
		End Property

		''' <summary>Returns a new IEntityRelation object, between BuyerEntity and BuyerofferEntity over the 1:1 relation they have, using the relation between the fields: Buyer.Contactid - Buyeroffer.Contact</summary>
		Public Overrides ReadOnly Property BuyerofferEntityUsingContact() As SD.LLBLGen.Pro.ORMSupportClasses.IEntityRelation
			Get
				' This overrides the base version so the start side is BuyerEntity and the key is
				' BuyerFields.Contactid. Any base code that reads this property through Me gets
				' this version.
				Dim relation As IEntityRelation = New EntityRelation(SD.LLBLGen.Pro.ORMSupportClasses.RelationType.OneToOne, "Buyeroffer", True)
				' Buyer.Contactid is the key that Buyeroffer.Contact points to, so a Buyeroffer
				' links to a buyer through the contact identifier rather than Buyerid.
				relation.AddEntityFieldPair(BuyerFields.Contactid, BuyerofferFields.Contact)

				' InheritancInfo
				relation.InheritanceInfoPkSideEntity = InheritanceInfoProviderSingleton.GetInstance().GetInheritanceInfo("BuyerEntity", True)
				relation.InheritanceInfoFkSideEntity = InheritanceInfoProviderSingleton.GetInstance().GetInheritanceInfo("BuyerofferEntity", False)

				Return relation
			End Get
		End Property
	
		''' <summary>Returns a new IEntityRelation object, between BuyerEntity and CalllogEntity over the 1:1 relation they have, using the relation between the fields: Buyer.Contactid - Calllog.Lien</summary>
		Public Overrides ReadOnly Property CalllogEntityUsingLien() As SD.LLBLGen.Pro.ORMSupportClasses.IEntityRelation
			Get
				' Calllog.Lien holds a contact identifier, matching the m:1 link that
				' CalllogRelations declares from Calllog.Lien to Contact.Contactid.
				Dim relation As IEntityRelation = New EntityRelation(SD.LLBLGen.Pro.ORMSupportClasses.RelationType.OneToOne, "Calllog", True)
				relation.AddEntityFieldPair(BuyerFields.Contactid, CalllogFields.Lien)

				' InheritancInfo
				relation.InheritanceInfoPkSideEntity = InheritanceInfoProviderSingleton.GetInstance().GetInheritanceInfo("BuyerEntity", True)
				relation.InheritanceInfoFkSideEntity = InheritanceInfoProviderSingleton.GetInstance().GetInheritanceInfo("CalllogEntity", False)

				Return relation
			End Get
		End Property
	
		''' <summary>Returns a new IEntityRelation object, between BuyerEntity and ContactlocationsEntity over the 1:1 relation they have, using the relation between the fields: Buyer.Contactid - Contactlocations.Contact</summary>
		Public Overrides ReadOnly Property ContactlocationsEntityUsingContact() As SD.LLBLGen.Pro.ORMSupportClasses.IEntityRelation
			Get
				' This and the other Contactid overrides all follow one pattern: the start side is
				' BuyerEntity, the key is Buyer.Contactid, and the flag is True.
				Dim relation As IEntityRelation = New EntityRelation(SD.LLBLGen.Pro.ORMSupportClasses.RelationType.OneToOne, "Contactlocations", True)
				relation.AddEntityFieldPair(BuyerFields.Contactid, ContactlocationsFields.Contact)

				' InheritancInfo
				relation.InheritanceInfoPkSideEntity = InheritanceInfoProviderSingleton.GetInstance().GetInheritanceInfo("BuyerEntity", True)
				relation.InheritanceInfoFkSideEntity = InheritanceInfoProviderSingleton.GetInstance().GetInheritanceInfo("ContactlocationsEntity", False)

				Return relation
			End Get
		End Property

		''' <summary>Returns a new IEntityRelation object, between BuyerEntity and ContactreminderEntity over the 1:1 relation they have, using the relation between the fields: Buyer.Contactid - Contactreminder.Contact</summary>
		Public Overrides ReadOnly Property ContactreminderEntityUsingContact() As SD.LLBLGen.Pro.ORMSupportClasses.IEntityRelation
			Get
				Dim relation As IEntityRelation = New EntityRelation(SD.LLBLGen.Pro.ORMSupportClasses.RelationType.OneToOne, "Contactreminder", True)
				relation.AddEntityFieldPair(BuyerFields.Contactid, ContactreminderFields.Contact)

				' InheritancInfo
				relation.InheritanceInfoPkSideEntity = InheritanceInfoProviderSingleton.GetInstance().GetInheritanceInfo("BuyerEntity", True)
				relation.InheritanceInfoFkSideEntity = InheritanceInfoProviderSingleton.GetInstance().GetInheritanceInfo("ContactreminderEntity", False)

				Return relation
			End Get
		End Property
	
		''' <summary>Returns a new IEntityRelation object, between BuyerEntity and EmploymentEntity over the 1:1 relation they have, using the relation between the fields: Buyer.Contactid - Employment.ContactId</summary>
		Public Overrides ReadOnly Property EmploymentEntityUsingContactId() As SD.LLBLGen.Pro.ORMSupportClasses.IEntityRelation
			Get
				Dim relation As IEntityRelation = New EntityRelation(SD.LLBLGen.Pro.ORMSupportClasses.RelationType.OneToOne, "Employment", True)
				relation.AddEntityFieldPair(BuyerFields.Contactid, EmploymentFields.ContactId)

				' InheritancInfo
				relation.InheritanceInfoPkSideEntity = InheritanceInfoProviderSingleton.GetInstance().GetInheritanceInfo("BuyerEntity", True)
				relation.InheritanceInfoFkSideEntity = InheritanceInfoProviderSingleton.GetInstance().GetInheritanceInfo("EmploymentEntity", False)

				Return relation
			End Get
		End Property

		''' <summary>Returns a new IEntityRelation object, between BuyerEntity and FileEntity over the 1:1 relation they have, using the relation between the fields: Buyer.Contactid - File.Contact</summary>
		Public Overrides ReadOnly Property FileEntityUsingContact() As SD.LLBLGen.Pro.ORMSupportClasses.IEntityRelation
			Get
				Dim relation As IEntityRelation = New EntityRelation(SD.LLBLGen.Pro.ORMSupportClasses.RelationType.OneToOne, "File", True)
				relation.AddEntityFieldPair(BuyerFields.Contactid, FileFields.Contact)

				' InheritancInfo
				relation.InheritanceInfoPkSideEntity = InheritanceInfoProviderSingleton.GetInstance().GetInheritanceInfo("BuyerEntity", True)
				relation.InheritanceInfoFkSideEntity = InheritanceInfoProviderSingleton.GetInstance().GetInheritanceInfo("FileEntity", False)

				Return relation
			End Get
		End Property
	
		''' <summary>Returns a new IEntityRelation object, between BuyerEntity and LetterrecipientEntity over the 1:1 relation they have, using the relation between the fields: Buyer.Contactid - Letterrecipient.Contact</summary>
		Public Overrides ReadOnly Property LetterrecipientEntityUsingContact() As SD.LLBLGen.Pro.ORMSupportClasses.IEntityRelation
			Get
				Dim relation As IEntityRelation = New EntityRelation(SD.LLBLGen.Pro.ORMSupportClasses.RelationType.OneToOne, "Letterrecipient", True)
				relation.AddEntityFieldPair(BuyerFields.Contactid, LetterrecipientFields.Contact)

				' InheritancInfo
				relation.InheritanceInfoPkSideEntity = InheritanceInfoProviderSingleton.GetInstance().GetInheritanceInfo("BuyerEntity", True)
				relation.InheritanceInfoFkSideEntity = InheritanceInfoProviderSingleton.GetInstance().GetInheritanceInfo("LetterrecipientEntity", False)

				Return relation
			End Get
		End Property
	
		''' <summary>Returns a new IEntityRelation object, between BuyerEntity and LoanpacketEntity over the 1:1 relation they have, using the relation between the fields: Buyer.Buyerid - Loanpacket.Buyer</summary>
		Public Overridable ReadOnly Property LoanpacketEntityUsingBuyer() As SD.LLBLGen.Pro.ORMSupportClasses.IEntityRelation
			Get
				' This link is keyed on Buyerid, like Buyercriteria and Propertybuyer. These three
				' are the only pairs in this class that use Buyerid rather than Contactid.
				Dim relation As IEntityRelation = New EntityRelation(SD.LLBLGen.Pro.ORMSupportClasses.RelationType.OneToOne, "Loanpacket", True)
				relation.AddEntityFieldPair(BuyerFields.Buyerid, LoanpacketFields.Buyer)

				' InheritancInfo
				relation.InheritanceInfoPkSideEntity = InheritanceInfoProviderSingleton.GetInstance().GetInheritanceInfo("BuyerEntity", True)
				relation.InheritanceInfoFkSideEntity = InheritanceInfoProviderSingleton.GetInstance().GetInheritanceInfo("LoanpacketEntity", False)

				Return relation
			End Get
		End Property

		''' <summary>Returns a new IEntityRelation object, between BuyerEntity and NoteEntity over the 1:1 relation they have, using the relation between the fields: Buyer.Contactid - Note.Contact</summary>
		Public Overrides ReadOnly Property NoteEntityUsingContact() As SD.LLBLGen.Pro.ORMSupportClasses.IEntityRelation
			Get
				Dim relation As IEntityRelation = New EntityRelation(SD.LLBLGen.Pro.ORMSupportClasses.RelationType.OneToOne, "Note", True)
				relation.AddEntityFieldPair(BuyerFields.Contactid, NoteFields.Contact)

				' InheritancInfo
				relation.InheritanceInfoPkSideEntity = InheritanceInfoProviderSingleton.GetInstance().GetInheritanceInfo("BuyerEntity", True)
				relation.InheritanceInfoFkSideEntity = InheritanceInfoProviderSingleton.GetInstance().GetInheritanceInfo("NoteEntity", False)

				Return relation
			End Get
		End Property

		''' <summary>Returns a new IEntityRelation object, between BuyerEntity and PropertybuyerEntity over the 1:1 relation they have, using the relation between the fields: Buyer.Buyerid - Propertybuyer.Buyer</summary>
		Public Overridable ReadOnly Property PropertybuyerEntityUsingBuyer() As SD.LLBLGen.Pro.ORMSupportClasses.IEntityRelation
			Get
				Dim relation As IEntityRelation = New EntityRelation(SD.LLBLGen.Pro.ORMSupportClasses.RelationType.OneToOne, "Propertybuyer", True)
				relation.AddEntityFieldPair(BuyerFields.Buyerid, PropertybuyerFields.Buyer)

				' InheritancInfo
				relation.InheritanceInfoPkSideEntity = InheritanceInfoProviderSingleton.GetInstance().GetInheritanceInfo("BuyerEntity", True)
				relation.InheritanceInfoFkSideEntity = InheritanceInfoProviderSingleton.GetInstance().GetInheritanceInfo("PropertybuyerEntity", False)

				Return relation
			End Get
		End Property

		''' <summary>Returns a new IEntityRelation object, between BuyerEntity and RepairbidEntity over the 1:1 relation they have, using the relation between the fields: Buyer.Contactid - Repairbid.Contact</summary>
		Public Overrides ReadOnly Property RepairbidEntityUsingContact() As SD.LLBLGen.Pro.ORMSupportClasses.IEntityRelation
			Get
				Dim relation As IEntityRelation = New EntityRelation(SD.LLBLGen.Pro.ORMSupportClasses.RelationType.OneToOne, "Repairbid", True)
				relation.AddEntityFieldPair(BuyerFields.Contactid, RepairbidFields.Contact)

				' InheritancInfo
				relation.InheritanceInfoPkSideEntity = InheritanceInfoProviderSingleton.GetInstance().GetInheritanceInfo("BuyerEntity", True)
				relation.InheritanceInfoFkSideEntity = InheritanceInfoProviderSingleton.GetInstance().GetInheritanceInfo("RepairbidEntity", False)

				Return relation
			End Get
		End Property

		''' <summary>Returns a new IEntityRelation object, between BuyerEntity and ResidenceEntity over the 1:1 relation they have, using the relation between the fields: Buyer.Contactid - Residence.Contact</summary>
		Public Overrides ReadOnly Property ResidenceEntityUsingContact() As SD.LLBLGen.Pro.ORMSupportClasses.IEntityRelation
			Get
				Dim relation As IEntityRelation = New EntityRelation(SD.LLBLGen.Pro.ORMSupportClasses.RelationType.OneToOne, "Residence", True)
				relation.AddEntityFieldPair(BuyerFields.Contactid, ResidenceFields.Contact)

				' InheritancInfo
				relation.InheritanceInfoPkSideEntity = InheritanceInfoProviderSingleton.GetInstance().GetInheritanceInfo("BuyerEntity", True)
				relation.InheritanceInfoFkSideEntity = InheritanceInfoProviderSingleton.GetInstance().GetInheritanceInfo("ResidenceEntity", False)

				Return relation
			End Get
		End Property
	

		''' <summary>Returns a new IEntityRelation object, between BuyerEntity and MarketingEntity over the m:1 relation they have, using the relation between the fields: Buyer.Marketing - Marketing.Marketingid</summary>
		Public Overrides ReadOnly Property MarketingEntityUsingMarketing() As SD.LLBLGen.Pro.ORMSupportClasses.IEntityRelation
			Get
				' This is many-to-one with Buyer as the foreign key side, so the flag is False and
				' Marketing is the primary key side.
				Dim relation As IEntityRelation = New EntityRelation(SD.LLBLGen.Pro.ORMSupportClasses.RelationType.ManyToOne, "Marketing_", False)
				' Marketing.Marketingid is the referenced key and Buyer.Marketing holds the
				' reference.
				relation.AddEntityFieldPair(MarketingFields.Marketingid, BuyerFields.Marketing)

				' InheritancInfo
				relation.InheritanceInfoPkSideEntity = InheritanceInfoProviderSingleton.GetInstance().GetInheritanceInfo("MarketingEntity", False)
				' On this m:1 link the True flag moves to the foreign key side, because Buyer is
				' still the entity whose inheritance info gets True.
				relation.InheritanceInfoFkSideEntity = InheritanceInfoProviderSingleton.GetInstance().GetInheritanceInfo("BuyerEntity", True)

				Return relation
			End Get
		End Property


		''' <summary>Returns a new IEntityRelation which couples this type with its supertype.</summary>
		''' <returns></returns>
		Friend ReadOnly Property RelationToSuperTypeContactEntity() As SD.LLBLGen.Pro.ORMSupportClasses.IEntityRelation
			Get
				' No mapped field name is given, because this relation joins Buyer to its Contact
				' supertype rather than exposing a related object.
				Dim relation As IEntityRelation = New EntityRelation(SD.LLBLGen.Pro.ORMSupportClasses.RelationType.OneToOne, False)
				' Contact.Contactid pairs with Buyer.Buyerid, so a buyer's Buyerid must equal the
				' Contactid of its contact row. For example, buyer 42 reads its contact columns
				' from contact 42.
				relation.AddEntityFieldPair(ContactFields.Contactid, BuyerFields.Buyerid)
				' This property is Friend, so only this assembly builds it directly. Other code
				' reaches it through GetSuperTypeRelation.
				Return relation
			End Get
		End Property
	
		''' <summary>Returns a new Relation which represents a subtype link, descending downward in the hierarchy. </summary>
		''' <returns></returns>
		Public Overrides Function GetSubTypeRelation(ByVal subTypeEntityName As String) As SD.LLBLGen.Pro.ORMSupportClasses.IEntityRelation
			' Buyer has no subtypes here, so every name returns Nothing.
			Select Case subTypeEntityName
			Case Else
				Return Nothing
			End Select
		End Function
		''' <summary>Returns a new Relation which represents a supertype link, pointing upward in the hierarchy. </summary>
		''' <returns></returns>
		Public Overrides Function GetSuperTypeRelation() As SD.LLBLGen.Pro.ORMSupportClasses.IEntityRelation
			' Unlike the other factories in these files, Buyer reports a supertype link, built
			' fresh on each call.
			Return RelationToSuperTypeContactEntity
		End Function
	End Class
End Namespace
