Imports SD.LLBLGen.Pro.ORMSupportClasses
Imports AlneLio.RealEstate.Data.HelperClasses

Namespace RelationClasses
	''' <summary>Implements the relations factory for the entity: Team. </summary>
	Public Class TeamRelations
		Inherits ContactRelations
		' __LLBLGENPRO_USER_CODE_REGION_START CustomRelationsMethods
		' __LLBLGENPRO_USER_CODE_REGION_END
	
#Region "Class Property Declarations"
		''' <summary>Returns all IEntityRelation objects, plus the IEntityRelation objects of inherited classes</summary>
		Public Overrides Function GetAllRelations() As List(Of SD.LLBLGen.Pro.ORMSupportClasses.IEntityRelation)
			' No Team-only relation is added, so the list is exactly what the base factory
			' returns.
			Dim toReturn As List(Of SD.LLBLGen.Pro.ORMSupportClasses.IEntityRelation) = MyBase.GetAllRelations()
			
			Return toReturn
		End Function

		''' <summary>Returns a new IEntityRelation object, between TeamEntity and BuyerofferEntity over the 1:n relation they have, using the relation between the fields: Team.Contactid - Buyeroffer.Contact</summary>
		Public Overrides ReadOnly Property BuyerofferEntityUsingContact() As IEntityRelation
			Get
				' Each read builds a new relation object, so changes made to one returned instance
				' never reach later reads. The string is the mapped field name, and True puts Team
				' on the primary-key side.
				Dim _toReturn As IEntityRelation = New EntityRelation(SD.LLBLGen.Pro.ORMSupportClasses.RelationType.OneToMany, "Buyeroffer", True)
				' The primary-key field goes first and the foreign-key field second, in every pair
				' in this class.
				_toReturn.AddEntityFieldPair(TeamFields.Contactid, BuyerofferFields.Contact)
				' True is passed for the entity this factory belongs to and False for the other
				' end; the same pattern holds in every relation here.
				_toReturn.InheritanceInfoPkSideEntity = AlneLio.RealEstate.Data.HelperClasses.InheritanceInfoProviderSingleton.GetInstance().GetInheritanceInfo("TeamEntity", True)
				_toReturn.InheritanceInfoFkSideEntity = AlneLio.RealEstate.Data.HelperClasses.InheritanceInfoProviderSingleton.GetInstance().GetInheritanceInfo("BuyerofferEntity", False)
				Return _toReturn
			End Get
		End Property
		
		''' <summary>Returns a new IEntityRelation object, between TeamEntity and CalllogEntity over the 1:n relation they have, using the relation between the fields: Team.Contactid - Calllog.Lien</summary>
		Public Overrides ReadOnly Property CalllogEntityUsingLien() As IEntityRelation
			Get
				Dim _toReturn As IEntityRelation = New EntityRelation(SD.LLBLGen.Pro.ORMSupportClasses.RelationType.OneToMany, "Calllog", True)
				' Call logs join to a team through their Lien field, not a field named Contact, so
				' joins and prefetches on this relation match Lien against Contactid.
				_toReturn.AddEntityFieldPair(TeamFields.Contactid, CalllogFields.Lien)
				_toReturn.InheritanceInfoPkSideEntity = AlneLio.RealEstate.Data.HelperClasses.InheritanceInfoProviderSingleton.GetInstance().GetInheritanceInfo("TeamEntity", True)
				_toReturn.InheritanceInfoFkSideEntity = AlneLio.RealEstate.Data.HelperClasses.InheritanceInfoProviderSingleton.GetInstance().GetInheritanceInfo("CalllogEntity", False)
				Return _toReturn
			End Get
		End Property
		
		''' <summary>Returns a new IEntityRelation object, between TeamEntity and ContactlocationsEntity over the 1:n relation they have, using the relation between the fields: Team.Contactid - Contactlocations.Contact</summary>
		Public Overrides ReadOnly Property ContactlocationsEntityUsingContact() As IEntityRelation
			Get
				Dim _toReturn As IEntityRelation = New EntityRelation(SD.LLBLGen.Pro.ORMSupportClasses.RelationType.OneToMany, "Contactlocations", True)
				_toReturn.AddEntityFieldPair(TeamFields.Contactid, ContactlocationsFields.Contact)
				_toReturn.InheritanceInfoPkSideEntity = AlneLio.RealEstate.Data.HelperClasses.InheritanceInfoProviderSingleton.GetInstance().GetInheritanceInfo("TeamEntity", True)
				_toReturn.InheritanceInfoFkSideEntity = AlneLio.RealEstate.Data.HelperClasses.InheritanceInfoProviderSingleton.GetInstance().GetInheritanceInfo("ContactlocationsEntity", False)
				Return _toReturn
			End Get
		End Property
		
		''' <summary>Returns a new IEntityRelation object, between TeamEntity and ContactreminderEntity over the 1:n relation they have, using the relation between the fields: Team.Contactid - Contactreminder.Contact</summary>
		Public Overrides ReadOnly Property ContactreminderEntityUsingContact() As IEntityRelation
			Get
				Dim _toReturn As IEntityRelation = New EntityRelation(SD.LLBLGen.Pro.ORMSupportClasses.RelationType.OneToMany, "Contactreminder", True)
				_toReturn.AddEntityFieldPair(TeamFields.Contactid, ContactreminderFields.Contact)
				_toReturn.InheritanceInfoPkSideEntity = AlneLio.RealEstate.Data.HelperClasses.InheritanceInfoProviderSingleton.GetInstance().GetInheritanceInfo("TeamEntity", True)
				_toReturn.InheritanceInfoFkSideEntity = AlneLio.RealEstate.Data.HelperClasses.InheritanceInfoProviderSingleton.GetInstance().GetInheritanceInfo("ContactreminderEntity", False)
				Return _toReturn
			End Get
		End Property
		
		''' <summary>Returns a new IEntityRelation object, between TeamEntity and EmploymentEntity over the 1:n relation they have, using the relation between the fields: Team.Contactid - Employment.ContactId</summary>
		Public Overrides ReadOnly Property EmploymentEntityUsingContactId() As IEntityRelation
			Get
				Dim _toReturn As IEntityRelation = New EntityRelation(SD.LLBLGen.Pro.ORMSupportClasses.RelationType.OneToMany, "Employment", True)
				' The Employment key field is spelled ContactId; the other related tables use
				' Contact.
				_toReturn.AddEntityFieldPair(TeamFields.Contactid, EmploymentFields.ContactId)
				_toReturn.InheritanceInfoPkSideEntity = AlneLio.RealEstate.Data.HelperClasses.InheritanceInfoProviderSingleton.GetInstance().GetInheritanceInfo("TeamEntity", True)
				_toReturn.InheritanceInfoFkSideEntity = AlneLio.RealEstate.Data.HelperClasses.InheritanceInfoProviderSingleton.GetInstance().GetInheritanceInfo("EmploymentEntity", False)
				Return _toReturn
			End Get
		End Property
		
		''' <summary>Returns a new IEntityRelation object, between TeamEntity and FileEntity over the 1:n relation they have, using the relation between the fields: Team.Contactid - File.Contact</summary>
		Public Overrides ReadOnly Property FileEntityUsingContact() As IEntityRelation
			Get
				Dim _toReturn As IEntityRelation = New EntityRelation(SD.LLBLGen.Pro.ORMSupportClasses.RelationType.OneToMany, "File", True)
				_toReturn.AddEntityFieldPair(TeamFields.Contactid, FileFields.Contact)
				_toReturn.InheritanceInfoPkSideEntity = AlneLio.RealEstate.Data.HelperClasses.InheritanceInfoProviderSingleton.GetInstance().GetInheritanceInfo("TeamEntity", True)
				_toReturn.InheritanceInfoFkSideEntity = AlneLio.RealEstate.Data.HelperClasses.InheritanceInfoProviderSingleton.GetInstance().GetInheritanceInfo("FileEntity", False)
				Return _toReturn
			End Get
		End Property
		
		''' <summary>Returns a new IEntityRelation object, between TeamEntity and LetterrecipientEntity over the 1:n relation they have, using the relation between the fields: Team.Contactid - Letterrecipient.Contact</summary>
		Public Overrides ReadOnly Property LetterrecipientEntityUsingContact() As IEntityRelation
			Get
				Dim _toReturn As IEntityRelation = New EntityRelation(SD.LLBLGen.Pro.ORMSupportClasses.RelationType.OneToMany, "Letterrecipient", True)
				_toReturn.AddEntityFieldPair(TeamFields.Contactid, LetterrecipientFields.Contact)
				_toReturn.InheritanceInfoPkSideEntity = AlneLio.RealEstate.Data.HelperClasses.InheritanceInfoProviderSingleton.GetInstance().GetInheritanceInfo("TeamEntity", True)
				_toReturn.InheritanceInfoFkSideEntity = AlneLio.RealEstate.Data.HelperClasses.InheritanceInfoProviderSingleton.GetInstance().GetInheritanceInfo("LetterrecipientEntity", False)
				Return _toReturn
			End Get
		End Property
		
		''' <summary>Returns a new IEntityRelation object, between TeamEntity and NoteEntity over the 1:n relation they have, using the relation between the fields: Team.Contactid - Note.Contact</summary>
		Public Overrides ReadOnly Property NoteEntityUsingContact() As IEntityRelation
			Get
				Dim _toReturn As IEntityRelation = New EntityRelation(SD.LLBLGen.Pro.ORMSupportClasses.RelationType.OneToMany, "Note", True)
				_toReturn.AddEntityFieldPair(TeamFields.Contactid, NoteFields.Contact)
				_toReturn.InheritanceInfoPkSideEntity = AlneLio.RealEstate.Data.HelperClasses.InheritanceInfoProviderSingleton.GetInstance().GetInheritanceInfo("TeamEntity", True)
				_toReturn.InheritanceInfoFkSideEntity = AlneLio.RealEstate.Data.HelperClasses.InheritanceInfoProviderSingleton.GetInstance().GetInheritanceInfo("NoteEntity", False)
				Return _toReturn
			End Get
		End Property
		
		''' <summary>Returns a new IEntityRelation object, between TeamEntity and RepairbidEntity over the 1:n relation they have, using the relation between the fields: Team.Contactid - Repairbid.Contact</summary>
		Public Overrides ReadOnly Property RepairbidEntityUsingContact() As IEntityRelation
			Get
				Dim _toReturn As IEntityRelation = New EntityRelation(SD.LLBLGen.Pro.ORMSupportClasses.RelationType.OneToMany, "Repairbid", True)
				_toReturn.AddEntityFieldPair(TeamFields.Contactid, RepairbidFields.Contact)
				_toReturn.InheritanceInfoPkSideEntity = AlneLio.RealEstate.Data.HelperClasses.InheritanceInfoProviderSingleton.GetInstance().GetInheritanceInfo("TeamEntity", True)
				_toReturn.InheritanceInfoFkSideEntity = AlneLio.RealEstate.Data.HelperClasses.InheritanceInfoProviderSingleton.GetInstance().GetInheritanceInfo("RepairbidEntity", False)
				Return _toReturn
			End Get
		End Property
		
		''' <summary>Returns a new IEntityRelation object, between TeamEntity and ResidenceEntity over the 1:n relation they have, using the relation between the fields: Team.Contactid - Residence.Contact</summary>
		Public Overrides ReadOnly Property ResidenceEntityUsingContact() As IEntityRelation
			Get
				Dim _toReturn As IEntityRelation = New EntityRelation(SD.LLBLGen.Pro.ORMSupportClasses.RelationType.OneToMany, "Residence", True)
				_toReturn.AddEntityFieldPair(TeamFields.Contactid, ResidenceFields.Contact)
				_toReturn.InheritanceInfoPkSideEntity = AlneLio.RealEstate.Data.HelperClasses.InheritanceInfoProviderSingleton.GetInstance().GetInheritanceInfo("TeamEntity", True)
				_toReturn.InheritanceInfoFkSideEntity = AlneLio.RealEstate.Data.HelperClasses.InheritanceInfoProviderSingleton.GetInstance().GetInheritanceInfo("ResidenceEntity", False)
				Return _toReturn
			End Get
		End Property
		
		''' <summary>Returns a new IEntityRelation object, between TeamEntity and MarketingEntity over the m:1 relation they have, using the relation between the fields: Team.Marketing - Marketing.Marketingid</summary>
		Public Overrides ReadOnly Property MarketingEntityUsingMarketing() As IEntityRelation
			Get
				' This is the only many-to-one relation here. False puts Team on the foreign-key
				' side, and the mapped field name keeps its trailing underscore as it stands.
				Dim _toReturn As IEntityRelation = New EntityRelation(SD.LLBLGen.Pro.ORMSupportClasses.RelationType.ManyToOne, "Marketing_", False)
				' The primary key of Marketing comes first even though Team is the start entity,
				' because the pair is always ordered primary key then foreign key.
				_toReturn.AddEntityFieldPair(AlneLio.RealEstate.Data.HelperClasses.MarketingFields.Marketingid, TeamFields.Marketing)
				_toReturn.InheritanceInfoPkSideEntity = AlneLio.RealEstate.Data.HelperClasses.InheritanceInfoProviderSingleton.GetInstance().GetInheritanceInfo("MarketingEntity", False)
				' Team keeps True here although it sits on the foreign-key side, since the flag
				' follows the owning entity and not the key side.
				_toReturn.InheritanceInfoFkSideEntity = AlneLio.RealEstate.Data.HelperClasses.InheritanceInfoProviderSingleton.GetInstance().GetInheritanceInfo("TeamEntity", True)
				Return _toReturn
			End Get
		End Property

	
#End Region
	
		''' <summary>Returns the IEntityRelation object for the relation with the supertype in the PersistenceHierarchyType.TargetPerEntityHierarchy inheritance structure</summary>
		Friend ReadOnly Property RelationToSuperTypeContactEntity() As SD.LLBLGen.Pro.ORMSupportClasses.IEntityRelation
			Get
				' No mapped field name is passed, unlike the navigation relations above.
				Dim _toReturn As IEntityRelation = New EntityRelation(SD.LLBLGen.Pro.ORMSupportClasses.RelationType.OneToOne, False)
				' A Team row shares its key value with its Contact row. For example, Contactid 42
				' in the supertype pairs with Teamid 42.
				_toReturn.AddEntityFieldPair(ContactFields.Contactid, TeamFields.Teamid)
				Return _toReturn
			End Get
		End Property
	
#Region "SubTypes Relation Member"

		''' <summary>Returns the IEntityRelation object for the relation with the sub type specified in the PersistenceHierarchyType.TargetPerEntityHierarchy inheritance structure</summary>
		Public Overrides Function GetSubTypeRelation(ByVal subTypeEntityName As String) As SD.LLBLGen.Pro.ORMSupportClasses.IEntityRelation
			' Returns Nothing for every name, including Nothing itself, so no subtype joins are
			' ever added below Team.
			Return Nothing
		End Function
		
#End Region
	
		''' <summary>Returns the IEntityRelation object for the relation with the supertype in the PersistenceHierarchyType.TargetPerEntityHierarchy inheritance structure</summary>
		Public Overrides Function GetSuperTypeRelation() As SD.LLBLGen.Pro.ORMSupportClasses.IEntityRelation
			' A new one-to-one relation is built on each call, from the Friend property above.
			Return Me.RelationToSuperTypeContactEntity
		End Function
#Region "Included Code"

#End Region

	End Class
End Namespace
