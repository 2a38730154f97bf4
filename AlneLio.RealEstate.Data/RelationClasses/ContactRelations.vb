Imports SD.LLBLGen.Pro.ORMSupportClasses
Imports AlneLio.RealEstate.Data.HelperClasses

Namespace RelationClasses


	''' <summary>
	''' Implements the relations factory for the entity: Contact. </summary>
	Public Class ContactRelations
		Implements IRelationFactory


#Region " Class Property Declarations "

		''' <summary>CTor</summary>
		Public Sub New()
		End Sub


		''' <summary>	Gets all relations of the ContactEntity as a list of IEntityRelation objects. </summary>
		''' <returns>a list of IEntityRelation objects</returns>
		Public Overridable Function GetAllRelations() As List(Of IEntityRelation) Implements IRelationFactory.GetAllRelations
			' Every call builds a fresh list, and every relation property builds a fresh
			' EntityRelation, so a caller may change what it gets back without affecting other
			' callers. The subtype relations are not in this list; they are reached only through
			' GetSubTypeRelation.
			Dim toReturn As New List(Of IEntityRelation)
			toReturn.Add(Me.BuyerofferEntityUsingContact)
			toReturn.Add(Me.CalllogEntityUsingLien)
			toReturn.Add(Me.ContactlocationsEntityUsingContact)
			toReturn.Add(Me.ContactreminderEntityUsingContact)
			toReturn.Add(Me.EmploymentEntityUsingContactId)
			toReturn.Add(Me.FileEntityUsingContact)
			toReturn.Add(Me.LetterrecipientEntityUsingContact)
			toReturn.Add(Me.NoteEntityUsingContact)
			toReturn.Add(Me.RepairbidEntityUsingContact)
			toReturn.Add(Me.ResidenceEntityUsingContact)
			' This is the only m:1 relation in the list; all the others are 1:n from Contact.
			toReturn.Add(Me.MarketingEntityUsingMarketing)

			return toReturn
		End Function

		''' <summary>Returns a new IEntityRelation object, between ContactEntity and BuyerofferEntity over the 1:n relation they have, using the relation between the fields: Contact.Contactid - Buyeroffer.Contact</summary>
		Public Overridable ReadOnly Property BuyerofferEntityUsingContact() As IEntityRelation
			Get
				' Buyeroffer is the name the relation is mapped under on the Contact side, and
				' True marks Contact, the start entity, as the primary key side. The other 1:n
				' properties below follow the same shape.
				Dim toReturn As IEntityRelation = New EntityRelation(RelationType.OneToMany, "Buyeroffer", True)
				' The primary key field always goes first and the foreign key field second,
				' whichever entity starts the relation.
				toReturn.AddEntityFieldPair(HelperClasses.ContactFields.Contactid, HelperClasses.BuyerofferFields.Contact)

				' The flag passed here is true only for ContactEntity, the entity this class
				' serves, whichever side it sits on. In the Marketing relation it moves to the
				' foreign key side.
				toReturn.InheritanceInfoPkSideEntity = InheritanceInfoProviderSingleton.GetInstance().GetInheritanceInfo("ContactEntity", true)
				toReturn.InheritanceInfoFkSideEntity = InheritanceInfoProviderSingleton.GetInstance().GetInheritanceInfo("BuyerofferEntity", false)
				return toReturn
			End Get
		End Property

		''' <summary>Returns a new IEntityRelation object, between ContactEntity and CalllogEntity over the 1:n relation they have, using the relation between the fields: Contact.Contactid - Calllog.Lien</summary>
		Public Overridable ReadOnly Property CalllogEntityUsingLien() As IEntityRelation
			Get
				' Call logs point at their contact through Calllog.Lien, not through a field named
				' Contact, so renaming or retyping Lien breaks this join.
				Dim toReturn As IEntityRelation = New EntityRelation(RelationType.OneToMany, "Calllog", True)
				toReturn.AddEntityFieldPair(HelperClasses.ContactFields.Contactid, HelperClasses.CalllogFields.Lien)

				toReturn.InheritanceInfoPkSideEntity = InheritanceInfoProviderSingleton.GetInstance().GetInheritanceInfo("ContactEntity", true)
				toReturn.InheritanceInfoFkSideEntity = InheritanceInfoProviderSingleton.GetInstance().GetInheritanceInfo("CalllogEntity", false)
				return toReturn
			End Get
		End Property

		''' <summary>Returns a new IEntityRelation object, between ContactEntity and ContactlocationsEntity over the 1:n relation they have, using the relation between the fields: Contact.Contactid - Contactlocations.Contact</summary>
		Public Overridable ReadOnly Property ContactlocationsEntityUsingContact() As IEntityRelation
			Get
				Dim toReturn As IEntityRelation = New EntityRelation(RelationType.OneToMany, "Contactlocations", True)
				toReturn.AddEntityFieldPair(HelperClasses.ContactFields.Contactid, HelperClasses.ContactlocationsFields.Contact)

				toReturn.InheritanceInfoPkSideEntity = InheritanceInfoProviderSingleton.GetInstance().GetInheritanceInfo("ContactEntity", true)
				toReturn.InheritanceInfoFkSideEntity = InheritanceInfoProviderSingleton.GetInstance().GetInheritanceInfo("ContactlocationsEntity", false)
				return toReturn
			End Get
		End Property

		''' <summary>Returns a new IEntityRelation object, between ContactEntity and ContactreminderEntity over the 1:n relation they have, using the relation between the fields: Contact.Contactid - Contactreminder.Contact</summary>
		Public Overridable ReadOnly Property ContactreminderEntityUsingContact() As IEntityRelation
			Get
				Dim toReturn As IEntityRelation = New EntityRelation(RelationType.OneToMany, "Contactreminder", True)
				toReturn.AddEntityFieldPair(HelperClasses.ContactFields.Contactid, HelperClasses.ContactreminderFields.Contact)

				toReturn.InheritanceInfoPkSideEntity = InheritanceInfoProviderSingleton.GetInstance().GetInheritanceInfo("ContactEntity", true)
				toReturn.InheritanceInfoFkSideEntity = InheritanceInfoProviderSingleton.GetInstance().GetInheritanceInfo("ContactreminderEntity", false)
				return toReturn
			End Get
		End Property

		''' <summary>Returns a new IEntityRelation object, between ContactEntity and EmploymentEntity over the 1:n relation they have, using the relation between the fields: Contact.Contactid - Employment.ContactId</summary>
		Public Overridable ReadOnly Property EmploymentEntityUsingContactId() As IEntityRelation
			Get
				Dim toReturn As IEntityRelation = New EntityRelation(RelationType.OneToMany, "Employment", True)
				' The foreign key field here is spelled ContactId, unlike the Contact fields used
				' by the other 1:n relations.
				toReturn.AddEntityFieldPair(HelperClasses.ContactFields.Contactid, HelperClasses.EmploymentFields.ContactId)

				toReturn.InheritanceInfoPkSideEntity = InheritanceInfoProviderSingleton.GetInstance().GetInheritanceInfo("ContactEntity", true)
				toReturn.InheritanceInfoFkSideEntity = InheritanceInfoProviderSingleton.GetInstance().GetInheritanceInfo("EmploymentEntity", false)
				return toReturn
			End Get
		End Property

		''' <summary>Returns a new IEntityRelation object, between ContactEntity and FileEntity over the 1:n relation they have, using the relation between the fields: Contact.Contactid - File.Contact</summary>
		Public Overridable ReadOnly Property FileEntityUsingContact() As IEntityRelation
			Get
				Dim toReturn As IEntityRelation = New EntityRelation(RelationType.OneToMany, "File", True)
				toReturn.AddEntityFieldPair(HelperClasses.ContactFields.Contactid, HelperClasses.FileFields.Contact)

				toReturn.InheritanceInfoPkSideEntity = InheritanceInfoProviderSingleton.GetInstance().GetInheritanceInfo("ContactEntity", true)
				toReturn.InheritanceInfoFkSideEntity = InheritanceInfoProviderSingleton.GetInstance().GetInheritanceInfo("FileEntity", false)
				return toReturn
			End Get
		End Property

		''' <summary>Returns a new IEntityRelation object, between ContactEntity and LetterrecipientEntity over the 1:n relation they have, using the relation between the fields: Contact.Contactid - Letterrecipient.Contact</summary>
		Public Overridable ReadOnly Property LetterrecipientEntityUsingContact() As IEntityRelation
			Get
				Dim toReturn As IEntityRelation = New EntityRelation(RelationType.OneToMany, "Letterrecipient", True)
				toReturn.AddEntityFieldPair(HelperClasses.ContactFields.Contactid, HelperClasses.LetterrecipientFields.Contact)

				toReturn.InheritanceInfoPkSideEntity = InheritanceInfoProviderSingleton.GetInstance().GetInheritanceInfo("ContactEntity", true)
				toReturn.InheritanceInfoFkSideEntity = InheritanceInfoProviderSingleton.GetInstance().GetInheritanceInfo("LetterrecipientEntity", false)
				return toReturn
			End Get
		End Property

		''' <summary>Returns a new IEntityRelation object, between ContactEntity and NoteEntity over the 1:n relation they have, using the relation between the fields: Contact.Contactid - Note.Contact</summary>
		Public Overridable ReadOnly Property NoteEntityUsingContact() As IEntityRelation
			Get
				Dim toReturn As IEntityRelation = New EntityRelation(RelationType.OneToMany, "Note", True)
				toReturn.AddEntityFieldPair(HelperClasses.ContactFields.Contactid, HelperClasses.NoteFields.Contact)

				toReturn.InheritanceInfoPkSideEntity = InheritanceInfoProviderSingleton.GetInstance().GetInheritanceInfo("ContactEntity", true)
				toReturn.InheritanceInfoFkSideEntity = InheritanceInfoProviderSingleton.GetInstance().GetInheritanceInfo("NoteEntity", false)
				return toReturn
			End Get
		End Property

		''' <summary>Returns a new IEntityRelation object, between ContactEntity and RepairbidEntity over the 1:n relation they have, using the relation between the fields: Contact.Contactid - Repairbid.Contact</summary>
		Public Overridable ReadOnly Property RepairbidEntityUsingContact() As IEntityRelation
			Get
				Dim toReturn As IEntityRelation = New EntityRelation(RelationType.OneToMany, "Repairbid", True)
				toReturn.AddEntityFieldPair(HelperClasses.ContactFields.Contactid, HelperClasses.RepairbidFields.Contact)

				toReturn.InheritanceInfoPkSideEntity = InheritanceInfoProviderSingleton.GetInstance().GetInheritanceInfo("ContactEntity", true)
				toReturn.InheritanceInfoFkSideEntity = InheritanceInfoProviderSingleton.GetInstance().GetInheritanceInfo("RepairbidEntity", false)
				return toReturn
			End Get
		End Property

		''' <summary>Returns a new IEntityRelation object, between ContactEntity and ResidenceEntity over the 1:n relation they have, using the relation between the fields: Contact.Contactid - Residence.Contact</summary>
		Public Overridable ReadOnly Property ResidenceEntityUsingContact() As IEntityRelation
			Get
				Dim toReturn As IEntityRelation = New EntityRelation(RelationType.OneToMany, "Residence", True)
				toReturn.AddEntityFieldPair(HelperClasses.ContactFields.Contactid, HelperClasses.ResidenceFields.Contact)

				toReturn.InheritanceInfoPkSideEntity = InheritanceInfoProviderSingleton.GetInstance().GetInheritanceInfo("ContactEntity", true)
				toReturn.InheritanceInfoFkSideEntity = InheritanceInfoProviderSingleton.GetInstance().GetInheritanceInfo("ResidenceEntity", false)
				return toReturn
			End Get
		End Property

		''' <summary>Returns a new IEntityRelation object, between ContactEntity and MarketingEntity over the m:1 relation they have, using the relation between the fields: Contact.Marketing - Marketing_.Marketingid</summary>
		Public Overridable ReadOnly Property MarketingEntityUsingMarketing() As IEntityRelation
			Get
				' Contact holds the foreign key here, so the start entity is not the primary key
				' side and the flag is False. The mapped name ends in an underscore and so differs
				' from the field Contact.Marketing.
				Dim toReturn As IEntityRelation = New EntityRelation(RelationType.ManyToOne, "Marketing_", False)
				' Marketingid comes first because it is the primary key field, even though Contact
				' starts the relation.
				toReturn.AddEntityFieldPair(HelperClasses.MarketingFields.Marketingid, HelperClasses.ContactFields.Marketing)

				' The roles are reversed from the 1:n relations: MarketingEntity takes false, and
				' ContactEntity, now on the foreign key side, takes true.
				toReturn.InheritanceInfoPkSideEntity = InheritanceInfoProviderSingleton.GetInstance().GetInheritanceInfo("MarketingEntity", false)
				toReturn.InheritanceInfoFkSideEntity = InheritanceInfoProviderSingleton.GetInstance().GetInheritanceInfo("ContactEntity", true)
				return toReturn
			End Get
		End Property

		''' <summary>Returns a new IEntityRelation object, between ContactEntity and AgentEntity over the 1:1 relation they have, which is used to create the relation between super-type ContactEntity and subtype AgentEntity</summary>
		Friend ReadOnly Property RelationToSubTypeAgentEntity() As IEntityRelation
			Get
				' A subtype relation has no mapped field name and sets no inheritance info; it
				' only pairs the keys.
				Dim toReturn As IEntityRelation = New EntityRelation(RelationType.OneToOne, True)
				' A subtype row uses the same key value as its Contact row, so an Agent with
				' Agentid 42 is the Contact with Contactid 42. The other subtypes below follow the
				' same rule.
				toReturn.AddEntityFieldPair(HelperClasses.ContactFields.Contactid, HelperClasses.AgentFields.Agentid)

				return toReturn
			End Get
		End Property
		''' <summary>Returns a new IEntityRelation object, between ContactEntity and BirdogEntity over the 1:1 relation they have, which is used to create the relation between super-type ContactEntity and subtype BirdogEntity</summary>
		Friend ReadOnly Property RelationToSubTypeBirdogEntity() As IEntityRelation
			Get
				Dim toReturn As IEntityRelation = New EntityRelation(RelationType.OneToOne, True)
				toReturn.AddEntityFieldPair(HelperClasses.ContactFields.Contactid, HelperClasses.BirdogFields.Birdogid)

				return toReturn
			End Get
		End Property
		''' <summary>Returns a new IEntityRelation object, between ContactEntity and BuyerEntity over the 1:1 relation they have, which is used to create the relation between super-type ContactEntity and subtype BuyerEntity</summary>
		Friend ReadOnly Property RelationToSubTypeBuyerEntity() As IEntityRelation
			Get
				Dim toReturn As IEntityRelation = New EntityRelation(RelationType.OneToOne, True)
				toReturn.AddEntityFieldPair(HelperClasses.ContactFields.Contactid, HelperClasses.BuyerFields.Buyerid)

				return toReturn
			End Get
		End Property
		''' <summary>Returns a new IEntityRelation object, between ContactEntity and ContractorEntity over the 1:1 relation they have, which is used to create the relation between super-type ContactEntity and subtype ContractorEntity</summary>
		Friend ReadOnly Property RelationToSubTypeContractorEntity() As IEntityRelation
			Get
				Dim toReturn As IEntityRelation = New EntityRelation(RelationType.OneToOne, True)
				toReturn.AddEntityFieldPair(HelperClasses.ContactFields.Contactid, HelperClasses.ContractorFields.Contractorid)

				return toReturn
			End Get
		End Property
		''' <summary>Returns a new IEntityRelation object, between ContactEntity and DoorknockerEntity over the 1:1 relation they have, which is used to create the relation between super-type ContactEntity and subtype DoorknockerEntity</summary>
		Friend ReadOnly Property RelationToSubTypeDoorknockerEntity() As IEntityRelation
			Get
				Dim toReturn As IEntityRelation = New EntityRelation(RelationType.OneToOne, True)
				toReturn.AddEntityFieldPair(HelperClasses.ContactFields.Contactid, HelperClasses.DoorknockerFields.Doorknockerid)

				return toReturn
			End Get
		End Property
		''' <summary>Returns a new IEntityRelation object, between ContactEntity and LenderEntity over the 1:1 relation they have, which is used to create the relation between super-type ContactEntity and subtype LenderEntity</summary>
		Friend ReadOnly Property RelationToSubTypeLenderEntity() As IEntityRelation
			Get
				Dim toReturn As IEntityRelation = New EntityRelation(RelationType.OneToOne, True)
				toReturn.AddEntityFieldPair(HelperClasses.ContactFields.Contactid, HelperClasses.LenderFields.Lenderid)

				return toReturn
			End Get
		End Property
		''' <summary>Returns a new IEntityRelation object, between ContactEntity and SellerEntity over the 1:1 relation they have, which is used to create the relation between super-type ContactEntity and subtype SellerEntity</summary>
		Friend ReadOnly Property RelationToSubTypeSellerEntity() As IEntityRelation
			Get
				Dim toReturn As IEntityRelation = New EntityRelation(RelationType.OneToOne, True)
				toReturn.AddEntityFieldPair(HelperClasses.ContactFields.Contactid, HelperClasses.SellerFields.Sellerid)

				return toReturn
			End Get
		End Property
		''' <summary>Returns a new IEntityRelation object, between ContactEntity and SupplierEntity over the 1:1 relation they have, which is used to create the relation between super-type ContactEntity and subtype SupplierEntity</summary>
		Friend ReadOnly Property RelationToSubTypeSupplierEntity() As IEntityRelation
			Get
				Dim toReturn As IEntityRelation = New EntityRelation(RelationType.OneToOne, True)
				toReturn.AddEntityFieldPair(HelperClasses.ContactFields.Contactid, HelperClasses.SupplierFields.Supplierid)

				return toReturn
			End Get
		End Property
		''' <summary>Returns a new IEntityRelation object, between ContactEntity and TeamEntity over the 1:1 relation they have, which is used to create the relation between super-type ContactEntity and subtype TeamEntity</summary>
		Friend ReadOnly Property RelationToSubTypeTeamEntity() As IEntityRelation
			Get
				Dim toReturn As IEntityRelation = New EntityRelation(RelationType.OneToOne, True)
				toReturn.AddEntityFieldPair(HelperClasses.ContactFields.Contactid, HelperClasses.TeamFields.Teamid)

				return toReturn
			End Get
		End Property
		''' <summary>Returns a new IEntityRelation object, between ContactEntity and TrusteeEntity over the 1:1 relation they have, which is used to create the relation between super-type ContactEntity and subtype TrusteeEntity</summary>
		Friend ReadOnly Property RelationToSubTypeTrusteeEntity() As IEntityRelation
			Get
				Dim toReturn As IEntityRelation = New EntityRelation(RelationType.OneToOne, True)
				' The trustee key field is Propertytrusteeid rather than Trusteeid.
				toReturn.AddEntityFieldPair(HelperClasses.ContactFields.Contactid, HelperClasses.TrusteeFields.Propertytrusteeid)

				return toReturn
			End Get
		End Property

		''' <summary>
		''' Maps a subtype entity name, including its Entity suffix, to the relation that joins that
		''' subtype to Contact. A name not listed here, or Nothing, gets Nothing back. Adding a
		''' subtype therefore needs both a new property and a new case here.
		''' </summary>
		Public Overridable Function GetSubTypeRelation(ByVal subTypeEntityName As String) As IEntityRelation Implements IRelationFactory.GetSubTypeRelation
			Select Case subTypeEntityName
				Case "AgentEntity"
					Return Me.RelationToSubTypeAgentEntity
				Case "BirdogEntity"
					Return Me.RelationToSubTypeBirdogEntity
				Case "BuyerEntity"
					Return Me.RelationToSubTypeBuyerEntity
				Case "ContractorEntity"
					Return Me.RelationToSubTypeContractorEntity
				Case "DoorknockerEntity"
					Return Me.RelationToSubTypeDoorknockerEntity
				Case "LenderEntity"
					Return Me.RelationToSubTypeLenderEntity
				Case "SellerEntity"
					Return Me.RelationToSubTypeSellerEntity
				Case "SupplierEntity"
					Return Me.RelationToSubTypeSupplierEntity
				Case "TeamEntity"
					Return Me.RelationToSubTypeTeamEntity
				Case "TrusteeEntity"
					Return Me.RelationToSubTypeTrusteeEntity
				Case Else
					Return Nothing
			End Select
		End Function

		''' <summary>
		''' Contact has no supertype relation here, so this always returns Nothing.
		''' </summary>
		Public Overridable Function GetSuperTypeRelation() As IEntityRelation Implements IRelationFactory.GetSuperTypeRelation
			Return Nothing
		End Function

#End Region

	End Class

End Namespace
