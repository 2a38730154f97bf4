Imports SD.LLBLGen.Pro.ORMSupportClasses

Namespace RelationClasses


	''' <summary>Implements the relationships for the entity type 'Propertylead'.</summary>
	Public Class PropertyleadRelations
		Inherits PropertyRelations
		
		

		''' <summary>CTor</summary>
		Public Sub New()
		End Sub


		''' <summary>Returns all related entities as list of IEntityRelation</summary>
		Public Overrides Function GetAllRelations() As Generic.List(Of IEntityRelation)
			' Starts from the base list, so the relations declared for Property stay in the
			' result, and only lead-specific relations are appended after them. This class
			' overrides five properties: Note, Propertybuyer, Propertypicture, Repair and Area.
			' None of them is added here, so they appear in the result only if the base list
			' already holds them.
			Dim toReturn As Generic.List(Of IEntityRelation) = MyBase.GetAllRelations()
			' Each getter called below builds a new EntityRelation, so the entries added here are
			' fresh objects that a caller may change without affecting any other list.
			toReturn.Add(Me.BuyerofferEntityUsingPropertylead)
			toReturn.Add(Me.DoorknockerscheduleEntityUsingProperty)
			toReturn.Add(Me.FileEntityUsingProperty)
			toReturn.Add(Me.LienEntityUsingPropertylead)
			toReturn.Add(Me.LoanpacketEntityUsingPropertylead)
			toReturn.Add(Me.PropertycomparableEntityUsingPropertyid)
			toReturn.Add(Me.PropertycostestimateEntityUsingPropertylead)
			toReturn.Add(Me.PropertyownerEntityUsingPropertyid)
			toReturn.Add(Me.PropertyreminderEntityUsingPropertylead)
			toReturn.Add(Me.PropertyrepairestimateEntityUsingPropertylead)
			toReturn.Add(Me.PropertytrusteeEntityUsingPropertyid)
			toReturn.Add(Me.PurchaseofferEntityUsingPropertylead)
			toReturn.Add(Me.ShortsalecomparableEntityUsingPropertyid)
			' The many-to-one relations, where the lead holds the foreign key, follow the
			' one-to-many ones. List order is simply the order of these Add calls.
			toReturn.Add(Me.AgentEntityUsingAgent)
			toReturn.Add(Me.BirdogEntityUsingBirdog)
			return toReturn
		End Function

#Region "Class Property Declarations"
		''' <summary>Returns a new IEntityRelation object, between PropertyleadEntity and BuyerofferEntity over the 1:n relation they have, using the relation between the fields: 
		''' Propertylead.Propertyleadid - Buyeroffer.Propertylead
		''' </summary>
		Public Overridable ReadOnly Property BuyerofferEntityUsingPropertylead() As IEntityRelation
			Get
				' The third argument True makes the lead, as the primary-key side, the start of
				' the relation. "Buyeroffer" is the name the related collection is mapped under on
				' the lead.
				Dim relation As IEntityRelation = New EntityRelation(RelationType.OneToMany, "Buyeroffer", True)
				' Field pairs always give the primary-key field first and the foreign-key field
				' second. Here Propertyleadid is the key and Buyeroffer.Propertylead refers to it.
				' Swapping the two reverses the join.
				relation.AddEntityFieldPair(AlneLio.RealEstate.Data.HelperClasses.PropertyleadFields.Propertyleadid, AlneLio.RealEstate.Data.HelperClasses.BuyerofferFields.Propertylead)
				' In this class the lead always gets True and the other entity gets False,
				' whichever key side the lead is on.
				relation.InheritanceInfoPkSideEntity = AlneLio.RealEstate.Data.HelperClasses.InheritanceInfoProviderSingleton.GetInstance().GetInheritanceInfo("PropertyleadEntity", True)
				relation.InheritanceInfoFkSideEntity = AlneLio.RealEstate.Data.HelperClasses.InheritanceInfoProviderSingleton.GetInstance().GetInheritanceInfo("BuyerofferEntity", False)
				return relation
			End Get
		End Property
		''' <summary>Returns a new IEntityRelation object, between PropertyleadEntity and DoorknockerscheduleEntity over the 1:n relation they have, using the relation between the fields: 
		''' Propertylead.Propertyleadid - Doorknockerschedule.Property
		''' </summary>
		Public Overridable ReadOnly Property DoorknockerscheduleEntityUsingProperty() As IEntityRelation
			Get
				' The foreign-key field here is named Property, but it is paired with
				' Propertyleadid, not with the inherited Propertyid.
				Dim relation As IEntityRelation = New EntityRelation(RelationType.OneToMany, "Doorknockerschedule", True)
				' Property is bracketed because it is a Visual Basic keyword. Without the brackets
				' this line does not compile.
				relation.AddEntityFieldPair(AlneLio.RealEstate.Data.HelperClasses.PropertyleadFields.Propertyleadid, AlneLio.RealEstate.Data.HelperClasses.DoorknockerscheduleFields.[Property])
				relation.InheritanceInfoPkSideEntity = AlneLio.RealEstate.Data.HelperClasses.InheritanceInfoProviderSingleton.GetInstance().GetInheritanceInfo("PropertyleadEntity", True)
				relation.InheritanceInfoFkSideEntity = AlneLio.RealEstate.Data.HelperClasses.InheritanceInfoProviderSingleton.GetInstance().GetInheritanceInfo("DoorknockerscheduleEntity", False)
				return relation
			End Get
		End Property
		''' <summary>Returns a new IEntityRelation object, between PropertyleadEntity and FileEntity over the 1:n relation they have, using the relation between the fields: 
		''' Propertylead.Propertyleadid - File.Property
		''' </summary>
		Public Overridable ReadOnly Property FileEntityUsingProperty() As IEntityRelation
			Get
				Dim relation As IEntityRelation = New EntityRelation(RelationType.OneToMany, "File", True)
				' File.Property is also paired with Propertyleadid, as in the Doorknockerschedule
				' relation.
				relation.AddEntityFieldPair(AlneLio.RealEstate.Data.HelperClasses.PropertyleadFields.Propertyleadid, AlneLio.RealEstate.Data.HelperClasses.FileFields.[Property])
				relation.InheritanceInfoPkSideEntity = AlneLio.RealEstate.Data.HelperClasses.InheritanceInfoProviderSingleton.GetInstance().GetInheritanceInfo("PropertyleadEntity", True)
				relation.InheritanceInfoFkSideEntity = AlneLio.RealEstate.Data.HelperClasses.InheritanceInfoProviderSingleton.GetInstance().GetInheritanceInfo("FileEntity", False)
				return relation
			End Get
		End Property
		''' <summary>Returns a new IEntityRelation object, between PropertyleadEntity and LienEntity over the 1:n relation they have, using the relation between the fields: 
		''' Propertylead.Propertyleadid - Lien.Propertylead
		''' </summary>
		Public Overridable ReadOnly Property LienEntityUsingPropertylead() As IEntityRelation
			Get
				Dim relation As IEntityRelation = New EntityRelation(RelationType.OneToMany, "Lien", True)
				relation.AddEntityFieldPair(AlneLio.RealEstate.Data.HelperClasses.PropertyleadFields.Propertyleadid, AlneLio.RealEstate.Data.HelperClasses.LienFields.Propertylead)
				relation.InheritanceInfoPkSideEntity = AlneLio.RealEstate.Data.HelperClasses.InheritanceInfoProviderSingleton.GetInstance().GetInheritanceInfo("PropertyleadEntity", True)
				relation.InheritanceInfoFkSideEntity = AlneLio.RealEstate.Data.HelperClasses.InheritanceInfoProviderSingleton.GetInstance().GetInheritanceInfo("LienEntity", False)
				return relation
			End Get
		End Property
		''' <summary>Returns a new IEntityRelation object, between PropertyleadEntity and LoanpacketEntity over the 1:n relation they have, using the relation between the fields: 
		''' Propertylead.Propertyleadid - Loanpacket.Propertylead
		''' </summary>
		Public Overridable ReadOnly Property LoanpacketEntityUsingPropertylead() As IEntityRelation
			Get
				Dim relation As IEntityRelation = New EntityRelation(RelationType.OneToMany, "Loanpacket", True)
				relation.AddEntityFieldPair(AlneLio.RealEstate.Data.HelperClasses.PropertyleadFields.Propertyleadid, AlneLio.RealEstate.Data.HelperClasses.LoanpacketFields.Propertylead)
				relation.InheritanceInfoPkSideEntity = AlneLio.RealEstate.Data.HelperClasses.InheritanceInfoProviderSingleton.GetInstance().GetInheritanceInfo("PropertyleadEntity", True)
				relation.InheritanceInfoFkSideEntity = AlneLio.RealEstate.Data.HelperClasses.InheritanceInfoProviderSingleton.GetInstance().GetInheritanceInfo("LoanpacketEntity", False)
				return relation
			End Get
		End Property

		''' <summary>Returns a new IEntityRelation object, between PropertyleadEntity and NoteEntity over the 1:n relation they have, using the relation between the fields: 
		''' Propertylead.Propertyid - Note.Propertyid
		''' </summary>
		Public Overrides ReadOnly Property NoteEntityUsingPropertyid() As IEntityRelation
			Get
				Dim relation As IEntityRelation = New EntityRelation(RelationType.OneToMany, "Note", True)
				' This override keys notes on Propertyid, the field inherited from Property,
				' rather than on Propertyleadid. Calls through this class get this pairing instead
				' of the base one.
				relation.AddEntityFieldPair(AlneLio.RealEstate.Data.HelperClasses.PropertyleadFields.Propertyid, AlneLio.RealEstate.Data.HelperClasses.NoteFields.Propertyid)
				relation.InheritanceInfoPkSideEntity = AlneLio.RealEstate.Data.HelperClasses.InheritanceInfoProviderSingleton.GetInstance().GetInheritanceInfo("PropertyleadEntity", True)
				relation.InheritanceInfoFkSideEntity = AlneLio.RealEstate.Data.HelperClasses.InheritanceInfoProviderSingleton.GetInstance().GetInheritanceInfo("NoteEntity", False)
				return relation
			End Get
		End Property

		''' <summary>Returns a new IEntityRelation object, between PropertyleadEntity and PropertybuyerEntity over the 1:n relation they have, using the relation between the fields: 
		''' Propertylead.Propertyid - Propertybuyer.PropertyLead
		''' </summary>
		Public Overrides ReadOnly Property PropertybuyerEntityUsingPropertyLead() As IEntityRelation
			Get
				Dim relation As IEntityRelation = New EntityRelation(RelationType.OneToMany, "Propertybuyer", True)
				' Propertybuyer's foreign key is named PropertyLead, but it is paired with the
				' inherited Propertyid, not with Propertyleadid. Changing the pair changes which
				' lead column the join reads.
				relation.AddEntityFieldPair(AlneLio.RealEstate.Data.HelperClasses.PropertyleadFields.Propertyid, AlneLio.RealEstate.Data.HelperClasses.PropertybuyerFields.PropertyLead)
				relation.InheritanceInfoPkSideEntity = AlneLio.RealEstate.Data.HelperClasses.InheritanceInfoProviderSingleton.GetInstance().GetInheritanceInfo("PropertyleadEntity", True)
				relation.InheritanceInfoFkSideEntity = AlneLio.RealEstate.Data.HelperClasses.InheritanceInfoProviderSingleton.GetInstance().GetInheritanceInfo("PropertybuyerEntity", False)
				return relation
			End Get
		End Property
		''' <summary>Returns a new IEntityRelation object, between PropertyleadEntity and PropertycomparableEntity over the 1:n relation they have, using the relation between the fields: 
		''' Propertylead.Propertyleadid - Propertycomparable.Propertyid
		''' </summary>
		Public Overridable ReadOnly Property PropertycomparableEntityUsingPropertyid() As IEntityRelation
			Get
				Dim relation As IEntityRelation = New EntityRelation(RelationType.OneToMany, "Propertycomparable", True)
				' Despite its name, Propertycomparable.Propertyid refers to Propertyleadid here,
				' not to the inherited Propertyid.
				relation.AddEntityFieldPair(AlneLio.RealEstate.Data.HelperClasses.PropertyleadFields.Propertyleadid, AlneLio.RealEstate.Data.HelperClasses.PropertycomparableFields.Propertyid)
				relation.InheritanceInfoPkSideEntity = AlneLio.RealEstate.Data.HelperClasses.InheritanceInfoProviderSingleton.GetInstance().GetInheritanceInfo("PropertyleadEntity", True)
				relation.InheritanceInfoFkSideEntity = AlneLio.RealEstate.Data.HelperClasses.InheritanceInfoProviderSingleton.GetInstance().GetInheritanceInfo("PropertycomparableEntity", False)
				return relation
			End Get
		End Property
		''' <summary>Returns a new IEntityRelation object, between PropertyleadEntity and PropertycostestimateEntity over the 1:n relation they have, using the relation between the fields: 
		''' Propertylead.Propertyleadid - Propertycostestimate.Propertylead
		''' </summary>
		Public Overridable ReadOnly Property PropertycostestimateEntityUsingPropertylead() As IEntityRelation
			Get
				Dim relation As IEntityRelation = New EntityRelation(RelationType.OneToMany, "Propertycostestimate", True)
				relation.AddEntityFieldPair(AlneLio.RealEstate.Data.HelperClasses.PropertyleadFields.Propertyleadid, AlneLio.RealEstate.Data.HelperClasses.PropertycostestimateFields.Propertylead)
				relation.InheritanceInfoPkSideEntity = AlneLio.RealEstate.Data.HelperClasses.InheritanceInfoProviderSingleton.GetInstance().GetInheritanceInfo("PropertyleadEntity", True)
				relation.InheritanceInfoFkSideEntity = AlneLio.RealEstate.Data.HelperClasses.InheritanceInfoProviderSingleton.GetInstance().GetInheritanceInfo("PropertycostestimateEntity", False)
				return relation
			End Get
		End Property
		''' <summary>Returns a new IEntityRelation object, between PropertyleadEntity and PropertyownerEntity over the 1:n relation they have, using the relation between the fields: 
		''' Propertylead.Propertyleadid - Propertyowner.Propertyid
		''' </summary>
		Public Overridable ReadOnly Property PropertyownerEntityUsingPropertyid() As IEntityRelation
			Get
				Dim relation As IEntityRelation = New EntityRelation(RelationType.OneToMany, "Propertyowner", True)
				' Propertyowner.Propertyid is paired with Propertyleadid. PropertyownerRelations
				' uses the same pair from the owner side, so the two definitions must change
				' together.
				relation.AddEntityFieldPair(AlneLio.RealEstate.Data.HelperClasses.PropertyleadFields.Propertyleadid, AlneLio.RealEstate.Data.HelperClasses.PropertyownerFields.Propertyid)
				relation.InheritanceInfoPkSideEntity = AlneLio.RealEstate.Data.HelperClasses.InheritanceInfoProviderSingleton.GetInstance().GetInheritanceInfo("PropertyleadEntity", True)
				relation.InheritanceInfoFkSideEntity = AlneLio.RealEstate.Data.HelperClasses.InheritanceInfoProviderSingleton.GetInstance().GetInheritanceInfo("PropertyownerEntity", False)
				return relation
			End Get
		End Property

		''' <summary>Returns a new IEntityRelation object, between PropertyleadEntity and PropertypictureEntity over the 1:n relation they have, using the relation between the fields: 
		''' Propertylead.Propertyid - Propertypicture.Propertyid
		''' </summary>
		Public Overrides ReadOnly Property PropertypictureEntityUsingPropertyid() As IEntityRelation
			Get
				Dim relation As IEntityRelation = New EntityRelation(RelationType.OneToMany, "Propertypicture", True)
				' Pictures are keyed on the inherited Propertyid. This matches
				' PropertypictureRelations, which links a picture to Property rather than to the
				' lead.
				relation.AddEntityFieldPair(AlneLio.RealEstate.Data.HelperClasses.PropertyleadFields.Propertyid, AlneLio.RealEstate.Data.HelperClasses.PropertypictureFields.Propertyid)
				relation.InheritanceInfoPkSideEntity = AlneLio.RealEstate.Data.HelperClasses.InheritanceInfoProviderSingleton.GetInstance().GetInheritanceInfo("PropertyleadEntity", True)
				relation.InheritanceInfoFkSideEntity = AlneLio.RealEstate.Data.HelperClasses.InheritanceInfoProviderSingleton.GetInstance().GetInheritanceInfo("PropertypictureEntity", False)
				return relation
			End Get
		End Property
		''' <summary>Returns a new IEntityRelation object, between PropertyleadEntity and PropertyreminderEntity over the 1:n relation they have, using the relation between the fields: 
		''' Propertylead.Propertyleadid - Propertyreminder.Propertylead
		''' </summary>
		Public Overridable ReadOnly Property PropertyreminderEntityUsingPropertylead() As IEntityRelation
			Get
				Dim relation As IEntityRelation = New EntityRelation(RelationType.OneToMany, "Propertyreminder", True)
				relation.AddEntityFieldPair(AlneLio.RealEstate.Data.HelperClasses.PropertyleadFields.Propertyleadid, AlneLio.RealEstate.Data.HelperClasses.PropertyreminderFields.Propertylead)
				relation.InheritanceInfoPkSideEntity = AlneLio.RealEstate.Data.HelperClasses.InheritanceInfoProviderSingleton.GetInstance().GetInheritanceInfo("PropertyleadEntity", True)
				relation.InheritanceInfoFkSideEntity = AlneLio.RealEstate.Data.HelperClasses.InheritanceInfoProviderSingleton.GetInstance().GetInheritanceInfo("PropertyreminderEntity", False)
				return relation
			End Get
		End Property
		''' <summary>Returns a new IEntityRelation object, between PropertyleadEntity and PropertyrepairestimateEntity over the 1:n relation they have, using the relation between the fields: 
		''' Propertylead.Propertyleadid - Propertyrepairestimate.Propertylead
		''' </summary>
		Public Overridable ReadOnly Property PropertyrepairestimateEntityUsingPropertylead() As IEntityRelation
			Get
				Dim relation As IEntityRelation = New EntityRelation(RelationType.OneToMany, "Propertyrepairestimate", True)
				relation.AddEntityFieldPair(AlneLio.RealEstate.Data.HelperClasses.PropertyleadFields.Propertyleadid, AlneLio.RealEstate.Data.HelperClasses.PropertyrepairestimateFields.Propertylead)
				relation.InheritanceInfoPkSideEntity = AlneLio.RealEstate.Data.HelperClasses.InheritanceInfoProviderSingleton.GetInstance().GetInheritanceInfo("PropertyleadEntity", True)
				relation.InheritanceInfoFkSideEntity = AlneLio.RealEstate.Data.HelperClasses.InheritanceInfoProviderSingleton.GetInstance().GetInheritanceInfo("PropertyrepairestimateEntity", False)
				return relation
			End Get
		End Property
		''' <summary>Returns a new IEntityRelation object, between PropertyleadEntity and PropertytrusteeEntity over the 1:n relation they have, using the relation between the fields: 
		''' Propertylead.Propertyleadid - Propertytrustee.Propertyid
		''' </summary>
		Public Overridable ReadOnly Property PropertytrusteeEntityUsingPropertyid() As IEntityRelation
			Get
				Dim relation As IEntityRelation = New EntityRelation(RelationType.OneToMany, "Propertytrustee", True)
				' Propertytrustee.Propertyid refers to Propertyleadid, like the other
				' Propertyid-named keys in the one-to-many relations above.
				relation.AddEntityFieldPair(AlneLio.RealEstate.Data.HelperClasses.PropertyleadFields.Propertyleadid, AlneLio.RealEstate.Data.HelperClasses.PropertytrusteeFields.Propertyid)
				relation.InheritanceInfoPkSideEntity = AlneLio.RealEstate.Data.HelperClasses.InheritanceInfoProviderSingleton.GetInstance().GetInheritanceInfo("PropertyleadEntity", True)
				relation.InheritanceInfoFkSideEntity = AlneLio.RealEstate.Data.HelperClasses.InheritanceInfoProviderSingleton.GetInstance().GetInheritanceInfo("PropertytrusteeEntity", False)
				return relation
			End Get
		End Property
		''' <summary>Returns a new IEntityRelation object, between PropertyleadEntity and PurchaseofferEntity over the 1:n relation they have, using the relation between the fields: 
		''' Propertylead.Propertyleadid - Purchaseoffer.Propertylead
		''' </summary>
		Public Overridable ReadOnly Property PurchaseofferEntityUsingPropertylead() As IEntityRelation
			Get
				Dim relation As IEntityRelation = New EntityRelation(RelationType.OneToMany, "Purchaseoffer", True)
				relation.AddEntityFieldPair(AlneLio.RealEstate.Data.HelperClasses.PropertyleadFields.Propertyleadid, AlneLio.RealEstate.Data.HelperClasses.PurchaseofferFields.Propertylead)
				relation.InheritanceInfoPkSideEntity = AlneLio.RealEstate.Data.HelperClasses.InheritanceInfoProviderSingleton.GetInstance().GetInheritanceInfo("PropertyleadEntity", True)
				relation.InheritanceInfoFkSideEntity = AlneLio.RealEstate.Data.HelperClasses.InheritanceInfoProviderSingleton.GetInstance().GetInheritanceInfo("PurchaseofferEntity", False)
				return relation
			End Get
		End Property

		''' <summary>Returns a new IEntityRelation object, between PropertyleadEntity and RepairEntity over the 1:n relation they have, using the relation between the fields: 
		''' Propertylead.Propertyid - Repair.Propertylead
		''' </summary>
		Public Overrides ReadOnly Property RepairEntityUsingPropertylead() As IEntityRelation
			Get
				Dim relation As IEntityRelation = New EntityRelation(RelationType.OneToMany, "Repair", True)
				' Repair.Propertylead is paired with the inherited Propertyid. This differs from
				' Lien, Loanpacket and the other Propertylead-named keys above, which are paired
				' with Propertyleadid.
				relation.AddEntityFieldPair(AlneLio.RealEstate.Data.HelperClasses.PropertyleadFields.Propertyid, AlneLio.RealEstate.Data.HelperClasses.RepairFields.Propertylead)
				relation.InheritanceInfoPkSideEntity = AlneLio.RealEstate.Data.HelperClasses.InheritanceInfoProviderSingleton.GetInstance().GetInheritanceInfo("PropertyleadEntity", True)
				relation.InheritanceInfoFkSideEntity = AlneLio.RealEstate.Data.HelperClasses.InheritanceInfoProviderSingleton.GetInstance().GetInheritanceInfo("RepairEntity", False)
				return relation
			End Get
		End Property
		''' <summary>Returns a new IEntityRelation object, between PropertyleadEntity and ShortsalecomparableEntity over the 1:n relation they have, using the relation between the fields: 
		''' Propertylead.Propertyleadid - Shortsalecomparable.Propertyid
		''' </summary>
		Public Overridable ReadOnly Property ShortsalecomparableEntityUsingPropertyid() As IEntityRelation
			Get
				Dim relation As IEntityRelation = New EntityRelation(RelationType.OneToMany, "Shortsalecomparable", True)
				' Shortsalecomparable.Propertyid refers to Propertyleadid, as
				' Propertycomparable.Propertyid does.
				relation.AddEntityFieldPair(AlneLio.RealEstate.Data.HelperClasses.PropertyleadFields.Propertyleadid, AlneLio.RealEstate.Data.HelperClasses.ShortsalecomparableFields.Propertyid)
				relation.InheritanceInfoPkSideEntity = AlneLio.RealEstate.Data.HelperClasses.InheritanceInfoProviderSingleton.GetInstance().GetInheritanceInfo("PropertyleadEntity", True)
				relation.InheritanceInfoFkSideEntity = AlneLio.RealEstate.Data.HelperClasses.InheritanceInfoProviderSingleton.GetInstance().GetInheritanceInfo("ShortsalecomparableEntity", False)
				return relation
			End Get
		End Property
		''' <summary>Returns a new IEntityRelation object, between PropertyleadEntity and AgentEntity over the m:1 relation they have, using the relation between the fields: 
		''' Propertylead.Agent - Agent_.Agentid
		''' </summary>
		Public Overridable ReadOnly Property AgentEntityUsingAgent() As IEntityRelation
			Get
				' For many-to-one the third argument is False, because the lead holds the foreign
				' key and is not the key side. The mapped name has a trailing underscore, as Area_
				' and Birdog_ do.
				Dim relation As IEntityRelation = New EntityRelation(RelationType.ManyToOne, "Agent_", False)
				' Agentid still comes first even though the lead is the start entity. Pair order
				' follows the key side, not the direction of the relation.
				relation.AddEntityFieldPair(AlneLio.RealEstate.Data.HelperClasses.AgentFields.Agentid, AlneLio.RealEstate.Data.HelperClasses.PropertyleadFields.Agent)
				' The lead is the foreign-key side here and still gets True, while Agent gets
				' False.
				relation.InheritanceInfoPkSideEntity = AlneLio.RealEstate.Data.HelperClasses.InheritanceInfoProviderSingleton.GetInstance().GetInheritanceInfo("AgentEntity", False)
				relation.InheritanceInfoFkSideEntity = AlneLio.RealEstate.Data.HelperClasses.InheritanceInfoProviderSingleton.GetInstance().GetInheritanceInfo("PropertyleadEntity", True)
				return relation
			End Get
		End Property
		''' <summary>Returns a new IEntityRelation object, between PropertyleadEntity and AreaEntity over the m:1 relation they have, using the relation between the fields: 
		''' Propertylead.Area - Area_.Areaid
		''' </summary>
		Public Overrides ReadOnly Property AreaEntityUsingArea() As IEntityRelation
			Get
				Dim relation As IEntityRelation = New EntityRelation(RelationType.ManyToOne, "Area_", False)
				' This override pairs the lead's own Area field with Areaid, keeping key-first
				' order.
				relation.AddEntityFieldPair(AlneLio.RealEstate.Data.HelperClasses.AreaFields.Areaid, AlneLio.RealEstate.Data.HelperClasses.PropertyleadFields.Area)
				relation.InheritanceInfoPkSideEntity = AlneLio.RealEstate.Data.HelperClasses.InheritanceInfoProviderSingleton.GetInstance().GetInheritanceInfo("AreaEntity", False)
				relation.InheritanceInfoFkSideEntity = AlneLio.RealEstate.Data.HelperClasses.InheritanceInfoProviderSingleton.GetInstance().GetInheritanceInfo("PropertyleadEntity", True)
				return relation
			End Get
		End Property
		''' <summary>Returns a new IEntityRelation object, between PropertyleadEntity and BirdogEntity over the m:1 relation they have, using the relation between the fields: 
		''' Propertylead.Birdog - Birdog_.Birdogid
		''' </summary>
		Public Overridable ReadOnly Property BirdogEntityUsingBirdog() As IEntityRelation
			Get
				Dim relation As IEntityRelation = New EntityRelation(RelationType.ManyToOne, "Birdog_", False)
				relation.AddEntityFieldPair(AlneLio.RealEstate.Data.HelperClasses.BirdogFields.Birdogid, AlneLio.RealEstate.Data.HelperClasses.PropertyleadFields.Birdog)
				relation.InheritanceInfoPkSideEntity = AlneLio.RealEstate.Data.HelperClasses.InheritanceInfoProviderSingleton.GetInstance().GetInheritanceInfo("BirdogEntity", False)
				relation.InheritanceInfoFkSideEntity = AlneLio.RealEstate.Data.HelperClasses.InheritanceInfoProviderSingleton.GetInstance().GetInheritanceInfo("PropertyleadEntity", True)
				return relation
			End Get
		End Property

		''' <summary>Returns a new IEntityRelation object which will enable SchemaUpdate code to traverse the inheritance relation: Property (one side)</summary>
		Friend ReadOnly Property RelationToSuperTypePropertyEntity() As IEntityRelation 
			Get
				' This one-to-one relation has no mapped name and no inheritance info. It only
				' ties a lead row to its Property row for hierarchy traversal. The False makes the
				' lead, not Property, the start entity.
				Dim relation As IEntityRelation = New EntityRelation(RelationType.OneToOne, False)
				' The lead's Propertyleadid is matched against Property.Propertyid, which is how a
				' subtype row joins to its supertype row.
				relation.AddEntityFieldPair(AlneLio.RealEstate.Data.HelperClasses.PropertyFields.Propertyid, AlneLio.RealEstate.Data.HelperClasses.PropertyleadFields.Propertyleadid)
				return relation
			End Get
		End Property
#End Region

		''' <summary>Returns the relation to the subtype with the given name; Propertylead has no subtypes</summary>
		Public Overrides Function GetSubTypeRelation(ByVal subTypeEntityName As String) As IEntityRelation
			' Always Nothing for any name, including Nothing or an empty string.
			Return Nothing
		End Function
		
		''' <summary>Returns the relation to the supertype of Propertylead</summary>
		Public Overrides Function GetSuperTypeRelation() As IEntityRelation
			' Each call returns a new relation object, because the property getter builds one
			' every time.
			return Me.RelationToSuperTypePropertyEntity
		End Function

	End Class

End Namespace
