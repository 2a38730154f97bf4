Imports SD.LLBLGen.Pro.ORMSupportClasses
Imports AlneLio.RealEstate.Data.EntityClasses
Imports AlneLio.RealEstate.Data.HelperClasses
Imports AlneLio.RealEstate.Data.FactoryClasses
Imports AlneLio.RealEstate.Data.RelationClasses

Namespace RelationClasses
	''' <summary>Implements the relations factory for the entity: Doorknocker. </summary>
	Public Class DoorknockerRelations
		Inherits ContactRelations

		''' <summary>
		''' Starts from every relation ContactRelations returns, then appends the schedule relation,
		''' which only a doorknocker has. The list is built fresh on each call, so adding to it does
		''' not change what later calls return.
		''' </summary>
		Public Overrides Function GetAllRelations() As System.Collections.Generic.List(Of IEntityRelation)	'Fix to class inheritance for LLBLGen Pro
			Dim toReturn As List(Of IEntityRelation) = MyBase.GetAllRelations()
			toReturn.Add(Me.DoorknockerscheduleEntityUsingDoorknocker)
			Return toReturn
		End Function

		''' <summary>
		''' Same join as the contact version, but anchored on DoorknockerFields.Contactid so a query
		''' started from a doorknocker joins on the subtype's fields. True in the constructor says
		''' the start entity is the primary-key side. True on the PK-side inheritance info marks
		''' Doorknocker as the entity this relation belongs to.
		''' </summary>
		Public Overrides ReadOnly Property BuyerofferEntityUsingContact() As IEntityRelation	'Fix to class inheritance for LLBLGen Pro
			Get
				Dim relation As IEntityRelation = New EntityRelation(RelationType.OneToMany, "Buyeroffer", True)
				relation.AddEntityFieldPair(DoorknockerFields.Contactid, BuyerofferFields.Contact)
				relation.InheritanceInfoPkSideEntity = InheritanceInfoProviderSingleton.GetInstance().GetInheritanceInfo("DoorknockerEntity", True)
				relation.InheritanceInfoFkSideEntity = InheritanceInfoProviderSingleton.GetInstance().GetInheritanceInfo("BuyerofferEntity", False)
				Return relation
			End Get
		End Property

		''' <summary>
		''' Calllog.Lien is the foreign key here. It holds a contact's Contactid, so call logs are
		''' reached through the same key as the other contact children.
		''' </summary>
		Public Overrides ReadOnly Property CalllogEntityUsingLien() As IEntityRelation	'Fix to class inheritance for LLBLGen Pro
			Get
				Dim relation As IEntityRelation = New EntityRelation(RelationType.OneToMany, "Calllog", True)
				relation.AddEntityFieldPair(DoorknockerFields.Contactid, CalllogFields.Lien)
				relation.InheritanceInfoPkSideEntity = InheritanceInfoProviderSingleton.GetInstance().GetInheritanceInfo("DoorknockerEntity", True)
				relation.InheritanceInfoFkSideEntity = InheritanceInfoProviderSingleton.GetInstance().GetInheritanceInfo("CalllogEntity", False)
				Return relation
			End Get
		End Property

		''' <summary>
		''' Each read builds a new relation object, so callers may change the one they get without
		''' touching another caller's copy.
		''' </summary>
		Public Overrides ReadOnly Property ContactlocationsEntityUsingContact() As IEntityRelation	'Fix to class inheritance for LLBLGen Pro
			Get
				Dim relation As IEntityRelation = New EntityRelation(RelationType.OneToMany, "Contactlocations", True)
				relation.AddEntityFieldPair(DoorknockerFields.Contactid, ContactlocationsFields.Contact)
				relation.InheritanceInfoPkSideEntity = InheritanceInfoProviderSingleton.GetInstance().GetInheritanceInfo("DoorknockerEntity", True)
				relation.InheritanceInfoFkSideEntity = InheritanceInfoProviderSingleton.GetInstance().GetInheritanceInfo("ContactlocationsEntity", False)
				Return relation
			End Get
		End Property

		Public Overrides ReadOnly Property ContactreminderEntityUsingContact() As IEntityRelation	'Fix to class inheritance for LLBLGen Pro
			Get
				Dim relation As IEntityRelation = New EntityRelation(RelationType.OneToMany, "Contactreminder", True)
				relation.AddEntityFieldPair(DoorknockerFields.Contactid, ContactreminderFields.Contact)
				relation.InheritanceInfoPkSideEntity = InheritanceInfoProviderSingleton.GetInstance().GetInheritanceInfo("DoorknockerEntity", True)
				relation.InheritanceInfoFkSideEntity = InheritanceInfoProviderSingleton.GetInstance().GetInheritanceInfo("ContactreminderEntity", False)
				Return relation
			End Get
		End Property


		' __LLBLGENPRO_USER_CODE_REGION_START CustomDoorknockerRelations
		' __LLBLGENPRO_USER_CODE_REGION_END
		#Region "Custom Relations"

		''' <summary>Returns a new IEntityRelation object, between DoorknockerEntity and DoorknockerscheduleEntity over the 1:n relation they have, using the relation between the fields:
		''' Doorknocker.Doorknockerid - Doorknockerschedule.Doorknocker (1:n)
		''' </summary>
		''' <returns></returns>
		Public Overridable ReadOnly Property DoorknockerscheduleEntityUsingDoorknocker() As IEntityRelation
			Get
				' Unlike the relations above, this one keys on Doorknockerid rather than
				' Contactid. The supertype relation below pairs Doorknockerid with
				' Contact.Contactid, so both hold the same value for one doorknocker. For example,
				' contact 42 that is a doorknocker has Doorknockerid 42.
				Dim relation As IEntityRelation = New EntityRelation(RelationType.OneToMany, "Doorknockerschedule", True)
				' Must pair the same two fields as
				' DoorknockerscheduleRelations.DoorknockerEntityUsingDoorknocker, which is the
				' same link seen from the schedule side. Change the two together.
				relation.AddEntityFieldPair(DoorknockerFields.Doorknockerid, DoorknockerscheduleFields.Doorknocker)
				relation.InheritanceInfoPkSideEntity = InheritanceInfoProviderSingleton.GetInstance().GetInheritanceInfo("DoorknockerEntity", True)
				relation.InheritanceInfoFkSideEntity = InheritanceInfoProviderSingleton.GetInstance().GetInheritanceInfo("DoorknockerscheduleEntity", False)
				Return relation
			End Get
		End Property

		' __LLBLGENPRO_USER_CODE_REGION_START CustomDoorknockerRelations1
		' __LLBLGENPRO_USER_CODE_REGION_END

		''' <summary>Returns a new IEntityRelation object, between DoorknockerEntity and EmploymentEntity over the 1:n relation they have, using the relation between the fields:
		''' Doorknocker.Contactid - Employment.ContactId (1:n)
		''' </summary>
		''' <returns></returns>
		Public Overrides ReadOnly Property EmploymentEntityUsingContactId() As IEntityRelation	'Fix to class inheritance for LLBLGen Pro
			Get
				Dim relation As IEntityRelation = New EntityRelation(RelationType.OneToMany, "Employment", True)
				relation.AddEntityFieldPair(DoorknockerFields.Contactid, EmploymentFields.ContactId)
				relation.InheritanceInfoPkSideEntity = InheritanceInfoProviderSingleton.GetInstance().GetInheritanceInfo("DoorknockerEntity", True)
				relation.InheritanceInfoFkSideEntity = InheritanceInfoProviderSingleton.GetInstance().GetInheritanceInfo("EmploymentEntity", False)
				Return relation
			End Get
		End Property

		''' <summary>Returns a new IEntityRelation object, between DoorknockerEntity and FileEntity over the 1:n relation they have, using the relation between the fields:
		''' Doorknocker.Contactid - File.Contact (1:n)
		''' </summary>
		''' <returns></returns>
		Public Overrides ReadOnly Property FileEntityUsingContact() As IEntityRelation	'Fix to class inheritance for LLBLGen Pro
			Get
				Dim relation As IEntityRelation = New EntityRelation(RelationType.OneToMany, "File", True)
				relation.AddEntityFieldPair(DoorknockerFields.Contactid, FileFields.Contact)
				relation.InheritanceInfoPkSideEntity = InheritanceInfoProviderSingleton.GetInstance().GetInheritanceInfo("DoorknockerEntity", True)
				relation.InheritanceInfoFkSideEntity = InheritanceInfoProviderSingleton.GetInstance().GetInheritanceInfo("FileEntity", False)
				Return relation
			End Get
		End Property

		''' <summary>Returns a new IEntityRelation object, between DoorknockerEntity and LetterrecipientEntity over the 1:n relation they have, using the relation between the fields:
		''' Doorknocker.Contactid - Letterrecipient.Contact (1:n)
		''' </summary>
		''' <returns></returns>
		Public Overrides ReadOnly Property LetterrecipientEntityUsingContact() As IEntityRelation	'Fix to class inheritance for LLBLGen Pro
			Get
				Dim relation As IEntityRelation = New EntityRelation(RelationType.OneToMany, "Letterrecipient", True)
				relation.AddEntityFieldPair(DoorknockerFields.Contactid, LetterrecipientFields.Contact)
				relation.InheritanceInfoPkSideEntity = InheritanceInfoProviderSingleton.GetInstance().GetInheritanceInfo("DoorknockerEntity", True)
				relation.InheritanceInfoFkSideEntity = InheritanceInfoProviderSingleton.GetInstance().GetInheritanceInfo("LetterrecipientEntity", False)
				Return relation
			End Get
		End Property

		''' <summary>Returns a new IEntityRelation object, between DoorknockerEntity and NoteEntity over the 1:n relation they have, using the relation between the fields:
		''' Doorknocker.Contactid - Note.Contact (1:n)
		''' </summary>
		''' <returns></returns>
		Public Overrides ReadOnly Property NoteEntityUsingContact() As IEntityRelation	'Fix to class inheritance for LLBLGen Pro
			Get
				Dim relation As IEntityRelation = New EntityRelation(RelationType.OneToMany, "Note", True)
				relation.AddEntityFieldPair(DoorknockerFields.Contactid, NoteFields.Contact)
				relation.InheritanceInfoPkSideEntity = InheritanceInfoProviderSingleton.GetInstance().GetInheritanceInfo("DoorknockerEntity", True)
				relation.InheritanceInfoFkSideEntity = InheritanceInfoProviderSingleton.GetInstance().GetInheritanceInfo("NoteEntity", False)
				Return relation
			End Get
		End Property

		''' <summary>Returns a new IEntityRelation object, between DoorknockerEntity and RepairbidEntity over the 1:n relation they have, using the relation between the fields:
		''' Doorknocker.Contactid - Repairbid.Contact (1:n)
		''' </summary>
		''' <returns></returns>
		Public Overrides ReadOnly Property RepairbidEntityUsingContact() As IEntityRelation	'Fix to class inheritance for LLBLGen Pro
			Get
				Dim relation As IEntityRelation = New EntityRelation(RelationType.OneToMany, "Repairbid", True)
				relation.AddEntityFieldPair(DoorknockerFields.Contactid, RepairbidFields.Contact)
				relation.InheritanceInfoPkSideEntity = InheritanceInfoProviderSingleton.GetInstance().GetInheritanceInfo("DoorknockerEntity", True)
				relation.InheritanceInfoFkSideEntity = InheritanceInfoProviderSingleton.GetInstance().GetInheritanceInfo("RepairbidEntity", False)
				Return relation
			End Get
		End Property

		''' <summary>Returns a new IEntityRelation object, between DoorknockerEntity and ResidenceEntity over the 1:n relation they have, using the relation between the fields:
		''' Doorknocker.Contactid - Residence.Contact (1:n)
		''' </summary>
		''' <returns></returns>
		Public Overrides ReadOnly Property ResidenceEntityUsingContact() As IEntityRelation	'Fix to class inheritance for LLBLGen Pro
			Get
				Dim relation As IEntityRelation = New EntityRelation(RelationType.OneToMany, "Residence", True)
				relation.AddEntityFieldPair(DoorknockerFields.Contactid, ResidenceFields.Contact)
				relation.InheritanceInfoPkSideEntity = InheritanceInfoProviderSingleton.GetInstance().GetInheritanceInfo("DoorknockerEntity", True)
				relation.InheritanceInfoFkSideEntity = InheritanceInfoProviderSingleton.GetInstance().GetInheritanceInfo("ResidenceEntity", False)
				Return relation
			End Get
		End Property

		''' <summary>Returns a new IEntityRelation object, between DoorknockerEntity and MarketingEntity over the m:1 relation they have, using the relation between the fields:
		''' Doorknocker.Marketing - Marketing_.Marketingid (m:1)
		''' </summary>
		''' <returns></returns>
		Public Overrides ReadOnly Property MarketingEntityUsingMarketing() As IEntityRelation	'Fix to class inheritance for LLBLGen Pro
			Get
				' Doorknocker is the foreign-key side here, so the constructor gets False. The
				' primary key field still comes first in the pair, as in every pair in this class.
				Dim relation As IEntityRelation = New EntityRelation(RelationType.ManyToOne, "Marketing_", False)
				relation.AddEntityFieldPair(MarketingFields.Marketingid, DoorknockerFields.Marketing)
				relation.InheritanceInfoPkSideEntity = InheritanceInfoProviderSingleton.GetInstance().GetInheritanceInfo("MarketingEntity", False)
				' True follows Doorknocker, the entity this relation starts from, even though it
				' is the foreign-key side.
				relation.InheritanceInfoFkSideEntity = InheritanceInfoProviderSingleton.GetInstance().GetInheritanceInfo("DoorknockerEntity", True)
				Return relation
			End Get
		End Property

		#End Region
		#Region "Inherited Relations"

		''' <summary>Returns a new IEntityRelation object, for relationship(s) with related sub-types</summary>
		''' <param name="subTypeEntityName">Name of the sub type entity to get the relation to - if empty all relations are returned</param>
		''' <returns>Empty set if not supported</returns>
		Public Overrides Function GetSubTypeRelation(ByVal subTypeEntityName As String) As IEntityRelation
			' __LLBLGENPRO_USER_CODE_REGION_START GetSubTypeRelation
			' __LLBLGENPRO_USER_CODE_REGION_END
			Return Nothing
		End Function

		''' <summary>Returns a new IEntityRelation object, which contains the relation to the the super-type of this sub-type in the entity inheritance scheme.</summary>
		''' <returns>Null if not supported</returns>
		Public Overrides Function GetSuperTypeRelation() As IEntityRelation
			' __LLBLGENPRO_USER_CODE_REGION_START GetSuperTypeRelation
			' __LLBLGENPRO_USER_CODE_REGION_END
			Return Me.RelationToSuperTypeContactEntity
		End Function

		''' <summary>Relation to supertype in the entity inheritance hierarchy. Should only be called by GetSuperTypeRelation</summary>
		Friend ReadOnly Property RelationToSuperTypeContactEntity() As IEntityRelation
			Get
				Dim resultRelation As IEntityRelation
				' Each Doorknocker row extends exactly one Contact row. Unlike the navigable
				' relations above, no mapped field name is given.
				resultRelation = New EntityRelation(RelationType.OneToOne, False)
				' The pair says a doorknocker's Doorknockerid equals its contact's Contactid.
				resultRelation.AddEntityFieldPair(ContactFields.Contactid, DoorknockerFields.Doorknockerid)

				Return resultRelation
			End Get
		End Property

		#End Region
		#Region "ResultsetFields"

		#End Region

	End Class
End Namespace
