Imports SD.LLBLGen.Pro.ORMSupportClasses
Imports AlneLio.RealEstate.Data.HelperClasses

Namespace RelationClasses

	''' <summary>Implements the relations factory for the entity: Trustee. </summary>
	Public Class TrusteeRelations
		Inherits ContactRelations

	    ''' <summary>
	    ''' Starts from the Contact relations so a Trustee can be joined through everything a
	    ''' Contact can. The Trustee-only relation to Propertytrustee is then appended after the
	    ''' inherited entries.
	    ''' </summary>
	    Public Overrides Function GetAllRelations() As List(Of IEntityRelation)
	        Dim toReturn As List(Of IEntityRelation) = MyBase.GetAllRelations()


			toReturn.Add(Me.PropertytrusteeEntityUsingTrustee)

			Return toReturn
		End Function


		''' <summary>Returns a new IEntityRelation object, between TrusteeEntity and BuyerofferEntity over the 1:n relation they have, using the relation between the fields: Trustee.Contactid - Buyeroffer.Contact</summary>
		Public Overrides ReadOnly Property BuyerofferEntityUsingContact() As IEntityRelation
			Get
				' Each call builds a new relation object, so a caller can change the one it gets
				' without affecting any other query. "Buyeroffer" is the field on the start entity
				' that holds the related collection, and True marks the Trustee as the primary-key
				' side.
				Dim relation As IEntityRelation = New EntityRelation(SD.LLBLGen.Pro.ORMSupportClasses.RelationType.OneToMany, "Buyeroffer", True)
				' The primary-key field always comes first and the foreign-key field second. Here
				' it is Trustee.Contactid, the key the Trustee shares with Contact.
				relation.AddEntityFieldPair(TrusteeFields.Contactid, BuyerofferFields.Contact)

				' The True argument always goes to the entity this factory describes, whichever
				' side it is on. In the Marketing relation below, Trustee is the foreign-key side
				' and still gets True. Keep that pattern when adding relations.
				Dim pkInheritanceInfo As InheritanceInfo = InheritanceInfoProviderSingleton.GetInstance().GetInheritanceInfo("TrusteeEntity", True)
				Dim fkInheritanceInfo As InheritanceInfo = InheritanceInfoProviderSingleton.GetInstance().GetInheritanceInfo("BuyerofferEntity", False)
				relation.InheritanceInfoPkSideEntity = pkInheritanceInfo
				relation.InheritanceInfoFkSideEntity = fkInheritanceInfo
				Return relation
			End Get
		End Property

		''' <summary>Returns a new IEntityRelation object, between TrusteeEntity and CalllogEntity over the 1:n relation they have, using the relation between the fields: Trustee.Contactid - Calllog.Lien</summary>
		Public Overrides ReadOnly Property CalllogEntityUsingLien() As IEntityRelation
			Get
				Dim relation As IEntityRelation = New EntityRelation(SD.LLBLGen.Pro.ORMSupportClasses.RelationType.OneToMany, "Calllog", True)
				relation.AddEntityFieldPair(TrusteeFields.Contactid, CalllogFields.Lien)

				Dim pkInheritanceInfo As InheritanceInfo = InheritanceInfoProviderSingleton.GetInstance().GetInheritanceInfo("TrusteeEntity", True)
				Dim fkInheritanceInfo As InheritanceInfo = InheritanceInfoProviderSingleton.GetInstance().GetInheritanceInfo("CalllogEntity", False)
				relation.InheritanceInfoPkSideEntity = pkInheritanceInfo
				relation.InheritanceInfoFkSideEntity = fkInheritanceInfo
				Return relation
			End Get
		End Property

		''' <summary>Returns a new IEntityRelation object, between TrusteeEntity and ContactlocationsEntity over the 1:n relation they have, using the relation between the fields: Trustee.Contactid - Contactlocations.Contact</summary>
		Public Overrides ReadOnly Property ContactlocationsEntityUsingContact() As IEntityRelation
			Get
				Dim relation As IEntityRelation = New EntityRelation(SD.LLBLGen.Pro.ORMSupportClasses.RelationType.OneToMany, "Contactlocations", True)
				relation.AddEntityFieldPair(TrusteeFields.Contactid, ContactlocationsFields.Contact)

				Dim pkInheritanceInfo As InheritanceInfo = InheritanceInfoProviderSingleton.GetInstance().GetInheritanceInfo("TrusteeEntity", True)
				Dim fkInheritanceInfo As InheritanceInfo = InheritanceInfoProviderSingleton.GetInstance().GetInheritanceInfo("ContactlocationsEntity", False)
				relation.InheritanceInfoPkSideEntity = pkInheritanceInfo
				relation.InheritanceInfoFkSideEntity = fkInheritanceInfo
				Return relation
			End Get
		End Property

		''' <summary>Returns a new IEntityRelation object, between TrusteeEntity and ContactreminderEntity over the 1:n relation they have, using the relation between the fields: Trustee.Contactid - Contactreminder.Contact</summary>
		Public Overrides ReadOnly Property ContactreminderEntityUsingContact() As IEntityRelation
			Get
				Dim relation As IEntityRelation = New EntityRelation(SD.LLBLGen.Pro.ORMSupportClasses.RelationType.OneToMany, "Contactreminder", True)
				relation.AddEntityFieldPair(TrusteeFields.Contactid, ContactreminderFields.Contact)

				Dim pkInheritanceInfo As InheritanceInfo = InheritanceInfoProviderSingleton.GetInstance().GetInheritanceInfo("TrusteeEntity", True)
				Dim fkInheritanceInfo As InheritanceInfo = InheritanceInfoProviderSingleton.GetInstance().GetInheritanceInfo("ContactreminderEntity", False)
				relation.InheritanceInfoPkSideEntity = pkInheritanceInfo
				relation.InheritanceInfoFkSideEntity = fkInheritanceInfo
				Return relation
			End Get
		End Property

		''' <summary>Returns a new IEntityRelation object, between TrusteeEntity and EmploymentEntity over the 1:n relation they have, using the relation between the fields: Trustee.Contactid - Employment.ContactId</summary>
		Public Overrides ReadOnly Property EmploymentEntityUsingContactId() As IEntityRelation
			Get
				Dim relation As IEntityRelation = New EntityRelation(SD.LLBLGen.Pro.ORMSupportClasses.RelationType.OneToMany, "Employment", True)
				relation.AddEntityFieldPair(TrusteeFields.Contactid, EmploymentFields.ContactId)

				Dim pkInheritanceInfo As InheritanceInfo = InheritanceInfoProviderSingleton.GetInstance().GetInheritanceInfo("TrusteeEntity", True)
				Dim fkInheritanceInfo As InheritanceInfo = InheritanceInfoProviderSingleton.GetInstance().GetInheritanceInfo("EmploymentEntity", False)
				relation.InheritanceInfoPkSideEntity = pkInheritanceInfo
				relation.InheritanceInfoFkSideEntity = fkInheritanceInfo
				Return relation
			End Get
		End Property

		''' <summary>Returns a new IEntityRelation object, between TrusteeEntity and FileEntity over the 1:n relation they have, using the relation between the fields: Trustee.Contactid - File.Contact</summary>
		Public Overrides ReadOnly Property FileEntityUsingContact() As IEntityRelation
			Get
				Dim relation As IEntityRelation = New EntityRelation(SD.LLBLGen.Pro.ORMSupportClasses.RelationType.OneToMany, "File", True)
				relation.AddEntityFieldPair(TrusteeFields.Contactid, FileFields.Contact)

				Dim pkInheritanceInfo As InheritanceInfo = InheritanceInfoProviderSingleton.GetInstance().GetInheritanceInfo("TrusteeEntity", True)
				Dim fkInheritanceInfo As InheritanceInfo = InheritanceInfoProviderSingleton.GetInstance().GetInheritanceInfo("FileEntity", False)
				relation.InheritanceInfoPkSideEntity = pkInheritanceInfo
				relation.InheritanceInfoFkSideEntity = fkInheritanceInfo
				Return relation
			End Get
		End Property

		''' <summary>Returns a new IEntityRelation object, between TrusteeEntity and LetterrecipientEntity over the 1:n relation they have, using the relation between the fields: Trustee.Contactid - Letterrecipient.Contact</summary>
		Public Overrides ReadOnly Property LetterrecipientEntityUsingContact() As IEntityRelation
			Get
				Dim relation As IEntityRelation = New EntityRelation(SD.LLBLGen.Pro.ORMSupportClasses.RelationType.OneToMany, "Letterrecipient", True)
				relation.AddEntityFieldPair(TrusteeFields.Contactid, LetterrecipientFields.Contact)

				Dim pkInheritanceInfo As InheritanceInfo = InheritanceInfoProviderSingleton.GetInstance().GetInheritanceInfo("TrusteeEntity", True)
				Dim fkInheritanceInfo As InheritanceInfo = InheritanceInfoProviderSingleton.GetInstance().GetInheritanceInfo("LetterrecipientEntity", False)
				relation.InheritanceInfoPkSideEntity = pkInheritanceInfo
				relation.InheritanceInfoFkSideEntity = fkInheritanceInfo
				Return relation
			End Get
		End Property

		''' <summary>Returns a new IEntityRelation object, between TrusteeEntity and NoteEntity over the 1:n relation they have, using the relation between the fields: Trustee.Contactid - Note.Contact</summary>
		Public Overrides ReadOnly Property NoteEntityUsingContact() As IEntityRelation
			Get
				Dim relation As IEntityRelation = New EntityRelation(SD.LLBLGen.Pro.ORMSupportClasses.RelationType.OneToMany, "Note", True)
				relation.AddEntityFieldPair(TrusteeFields.Contactid, NoteFields.Contact)

				Dim pkInheritanceInfo As InheritanceInfo = InheritanceInfoProviderSingleton.GetInstance().GetInheritanceInfo("TrusteeEntity", True)
				Dim fkInheritanceInfo As InheritanceInfo = InheritanceInfoProviderSingleton.GetInstance().GetInheritanceInfo("NoteEntity", False)
				relation.InheritanceInfoPkSideEntity = pkInheritanceInfo
				relation.InheritanceInfoFkSideEntity = fkInheritanceInfo
				Return relation
			End Get
		End Property

		''' <summary>Returns a new IEntityRelation object, between TrusteeEntity and PropertytrusteeEntity over the 1:n relation they have, using the relation between the fields: Trustee.Propertytrusteeid - Propertytrustee.Trustee</summary>
		Public Overridable ReadOnly Property PropertytrusteeEntityUsingTrustee() As IEntityRelation
			Get
				' Unlike the inherited relations, this one joins on Propertytrusteeid. The
				' supertype relation below pairs that field with Contact.Contactid, so for a given
				' Trustee both keys carry the same value.
				Dim relation As IEntityRelation = New EntityRelation(SD.LLBLGen.Pro.ORMSupportClasses.RelationType.OneToMany, "Propertytrustee", True)
				relation.AddEntityFieldPair(TrusteeFields.Propertytrusteeid, PropertytrusteeFields.Trustee)

				Dim pkInheritanceInfo As InheritanceInfo = InheritanceInfoProviderSingleton.GetInstance().GetInheritanceInfo("TrusteeEntity", True)
				Dim fkInheritanceInfo As InheritanceInfo = InheritanceInfoProviderSingleton.GetInstance().GetInheritanceInfo("PropertytrusteeEntity", False)
				relation.InheritanceInfoPkSideEntity = pkInheritanceInfo
				relation.InheritanceInfoFkSideEntity = fkInheritanceInfo
				Return relation
			End Get
		End Property

		''' <summary>Returns a new IEntityRelation object, between TrusteeEntity and RepairbidEntity over the 1:n relation they have, using the relation between the fields: Trustee.Contactid - Repairbid.Contact</summary>
		Public Overrides ReadOnly Property RepairbidEntityUsingContact() As IEntityRelation
			Get
				Dim relation As IEntityRelation = New EntityRelation(SD.LLBLGen.Pro.ORMSupportClasses.RelationType.OneToMany, "Repairbid", True)
				relation.AddEntityFieldPair(TrusteeFields.Contactid, RepairbidFields.Contact)

				Dim pkInheritanceInfo As InheritanceInfo = InheritanceInfoProviderSingleton.GetInstance().GetInheritanceInfo("TrusteeEntity", True)
				Dim fkInheritanceInfo As InheritanceInfo = InheritanceInfoProviderSingleton.GetInstance().GetInheritanceInfo("RepairbidEntity", False)
				relation.InheritanceInfoPkSideEntity = pkInheritanceInfo
				relation.InheritanceInfoFkSideEntity = fkInheritanceInfo
				Return relation
			End Get
		End Property

		''' <summary>Returns a new IEntityRelation object, between TrusteeEntity and ResidenceEntity over the 1:n relation they have, using the relation between the fields: Trustee.Contactid - Residence.Contact</summary>
		Public Overrides ReadOnly Property ResidenceEntityUsingContact() As IEntityRelation
			Get
				Dim relation As IEntityRelation = New EntityRelation(SD.LLBLGen.Pro.ORMSupportClasses.RelationType.OneToMany, "Residence", True)
				relation.AddEntityFieldPair(TrusteeFields.Contactid, ResidenceFields.Contact)

				Dim pkInheritanceInfo As InheritanceInfo = InheritanceInfoProviderSingleton.GetInstance().GetInheritanceInfo("TrusteeEntity", True)
				Dim fkInheritanceInfo As InheritanceInfo = InheritanceInfoProviderSingleton.GetInstance().GetInheritanceInfo("ResidenceEntity", False)
				relation.InheritanceInfoPkSideEntity = pkInheritanceInfo
				relation.InheritanceInfoFkSideEntity = fkInheritanceInfo
				Return relation
			End Get
		End Property

		''' <summary>Returns a new IEntityRelation object, between TrusteeEntity and MarketingEntity over the m:1 relation they have, using the relation between the fields: Trustee.Marketing - Marketing.Marketingid</summary>
		Public Overrides ReadOnly Property MarketingEntityUsingMarketing() As IEntityRelation
			Get
				' Here the Trustee is the many side, so False says the start entity is not the
				' primary-key side. "Marketing_" is the field on Trustee that holds the single
				' Marketing entity, and the string must match that field name exactly, trailing
				' underscore included.
				Dim relation As IEntityRelation = New EntityRelation(SD.LLBLGen.Pro.ORMSupportClasses.RelationType.ManyToOne, "Marketing_", False)
				' Marketing's key is passed first even though the relation starts at Trustee,
				' because the pair is always primary key then foreign key.
				relation.AddEntityFieldPair(MarketingFields.Marketingid, TrusteeFields.Marketing)

				' Marketing gets False and Trustee gets True, the reverse of the sides in the
				' one-to-many relations above, because the flag follows the Trustee rather than
				' the primary-key side.
				Dim pkInheritanceInfo As InheritanceInfo = InheritanceInfoProviderSingleton.GetInstance().GetInheritanceInfo("MarketingEntity", False)
				Dim fkInheritanceInfo As InheritanceInfo = InheritanceInfoProviderSingleton.GetInstance().GetInheritanceInfo("TrusteeEntity", True)
				relation.InheritanceInfoPkSideEntity = pkInheritanceInfo
				relation.InheritanceInfoFkSideEntity = fkInheritanceInfo
				Return relation
			End Get
		End Property


		''' <summary>Returns an IEntityRelation instance to be used as the relation to a supertype in the entity hierarchy the entity for this factory is related to.</summary>
		Friend ReadOnly Property RelationToSuperTypeContactEntity() As IEntityRelation
			Get
				' Built without a mapped field name, and False makes Contact, not Trustee, the
				' primary-key side of the link.
				Dim toReturn As IEntityRelation = New EntityRelation(SD.LLBLGen.Pro.ORMSupportClasses.RelationType.OneToOne, False)
				' This single pair is the whole link between a Trustee row and its parent Contact
				' row: Trustee.Propertytrusteeid must equal Contact.Contactid.
				toReturn.AddEntityFieldPair(ContactFields.Contactid, TrusteeFields.Propertytrusteeid)

				Return toReturn
			End Get
		End Property

		''' <summary>NotSupported</summary>
		Public Overrides Function GetSubTypeRelation(subTypeEntityName As String) As IEntityRelation
			' No subtypes are defined for Trustee here, so every name, including Nothing or an
			' empty string, yields Nothing. Callers must check for it.
			Return Nothing
		End Function
		''' <summary>Returns the IEntityRelation object which represents the relationship to a parent type in the hierarchy.</summary>
		Public Overrides Function GetSuperTypeRelation() As IEntityRelation
			' Each call returns a new relation, built by the Friend property above.
			Return Me.RelationToSuperTypeContactEntity
		End Function

	End Class
End Namespace
