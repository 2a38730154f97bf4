Imports SD.LLBLGen.Pro.ORMSupportClasses
Imports AlneLio.RealEstate.Data.HelperClasses


Namespace RelationClasses
	''' <summary>Implements the relations factory for the entity: Supplier. </summary>
	Public Class SupplierRelations
		Inherits ContactRelations

		''' <summary>All relations of the type 'SupplierEntity' </summary>
		Public Overrides Function GetAllRelations() As Global.System.Collections.Generic.List(Of Global.SD.LLBLGen.Pro.ORMSupportClasses.IEntityRelation)
            ' The order is all inherited contact relations first, then the supplier-only
            ' Suppliermaterial relation last.
            Dim toReturn As Global.System.Collections.Generic.List(Of Global.SD.LLBLGen.Pro.ORMSupportClasses.IEntityRelation) = MyBase.GetAllRelations
            toReturn.Add(Me.SuppliermaterialEntityUsingSupplier)
            Return toReturn
		End Function
        
		#Region "Class Property Declarations"
		''' <summary>Returns a new IEntityRelation object, between SupplierEntity and BuyerofferEntity over the 1:n relation they have, using the relation between the fields: Supplier.Contactid - Buyeroffer.Contact</summary>
		Public Overrides ReadOnly Property BuyerofferEntityUsingContact() As IEntityRelation
			Get
				Dim relation As IEntityRelation = New EntityRelation(SD.LLBLGen.Pro.ORMSupportClasses.RelationType.OneToMany, "Buyeroffer", True)
                ' The contact relations match on the inherited contact key, but they are read
                ' through SupplierFields, so the join starts from the supplier's own entity.
                relation.AddEntityFieldPair(SupplierFields.Contactid, BuyerofferFields.Contact)
                ' True marks Supplier, the entity this class describes. Here it is the PK side.
                relation.InheritanceInfoPkSideEntity = InheritanceInfoProviderSingleton.GetInstance().GetInheritanceInfo("SupplierEntity", True)
                relation.InheritanceInfoFkSideEntity = InheritanceInfoProviderSingleton.GetInstance().GetInheritanceInfo("BuyerofferEntity", False)
				Return relation
			End Get
		End Property

		''' <summary>Returns a new IEntityRelation object, between SupplierEntity and CalllogEntity over the 1:n relation they have, using the relation between the fields: Supplier.Contactid - Calllog.Lien</summary>
		Public Overrides ReadOnly Property CalllogEntityUsingLien() As IEntityRelation
			Get
				Dim relation As IEntityRelation = New EntityRelation(SD.LLBLGen.Pro.ORMSupportClasses.RelationType.OneToMany, "Calllog", True)
                ' The FK here is Calllog.Lien, not a field named Contact. A call log row belongs
                ' to a supplier when Lien equals the supplier's Contactid.
                relation.AddEntityFieldPair(SupplierFields.Contactid, CalllogFields.Lien)
                relation.InheritanceInfoPkSideEntity = InheritanceInfoProviderSingleton.GetInstance().GetInheritanceInfo("SupplierEntity", True)
                relation.InheritanceInfoFkSideEntity = InheritanceInfoProviderSingleton.GetInstance().GetInheritanceInfo("CalllogEntity", False)
				Return relation
			End Get
		End Property

		''' <summary>Returns a new IEntityRelation object, between SupplierEntity and ContactlocationsEntity over the 1:n relation they have, using the relation between the fields: Supplier.Contactid - Contactlocations.Contact</summary>
		Public Overrides ReadOnly Property ContactlocationsEntityUsingContact() As IEntityRelation
			Get
				Dim relation As IEntityRelation = New EntityRelation(SD.LLBLGen.Pro.ORMSupportClasses.RelationType.OneToMany, "Contactlocations", True)
                relation.AddEntityFieldPair(SupplierFields.Contactid, ContactlocationsFields.Contact)
                relation.InheritanceInfoPkSideEntity = InheritanceInfoProviderSingleton.GetInstance().GetInheritanceInfo("SupplierEntity", True)
                relation.InheritanceInfoFkSideEntity = InheritanceInfoProviderSingleton.GetInstance().GetInheritanceInfo("ContactlocationsEntity", False)
				Return relation
			End Get
		End Property

		''' <summary>Returns a new IEntityRelation object, between SupplierEntity and ContactreminderEntity over the 1:n relation they have, using the relation between the fields: Supplier.Contactid - Contactreminder.Contact</summary>
		Public Overrides ReadOnly Property ContactreminderEntityUsingContact() As IEntityRelation
			Get
				Dim relation As IEntityRelation = New EntityRelation(SD.LLBLGen.Pro.ORMSupportClasses.RelationType.OneToMany, "Contactreminder", True)
                relation.AddEntityFieldPair(SupplierFields.Contactid, ContactreminderFields.Contact)
                relation.InheritanceInfoPkSideEntity = InheritanceInfoProviderSingleton.GetInstance().GetInheritanceInfo("SupplierEntity", True)
                relation.InheritanceInfoFkSideEntity = InheritanceInfoProviderSingleton.GetInstance().GetInheritanceInfo("ContactreminderEntity", False)
				Return relation
			End Get
		End Property

		''' <summary>Returns a new IEntityRelation object, between SupplierEntity and EmploymentEntity over the 1:n relation they have, using the relation between the fields: Supplier.Contactid - Employment.ContactId</summary>
		Public Overrides ReadOnly Property EmploymentEntityUsingContactId() As IEntityRelation
			Get
				Dim relation As IEntityRelation = New EntityRelation(SD.LLBLGen.Pro.ORMSupportClasses.RelationType.OneToMany, "Employment", True)
                relation.AddEntityFieldPair(SupplierFields.Contactid, EmploymentFields.ContactId)
                relation.InheritanceInfoPkSideEntity = InheritanceInfoProviderSingleton.GetInstance().GetInheritanceInfo("SupplierEntity", True)
                relation.InheritanceInfoFkSideEntity = InheritanceInfoProviderSingleton.GetInstance().GetInheritanceInfo("EmploymentEntity", False)
				Return relation
			End Get
		End Property

		''' <summary>Returns a new IEntityRelation object, between SupplierEntity and FileEntity over the 1:n relation they have, using the relation between the fields: Supplier.Contactid - File.Contact</summary>
		Public Overrides ReadOnly Property FileEntityUsingContact() As IEntityRelation
			Get
				Dim relation As IEntityRelation = New EntityRelation(SD.LLBLGen.Pro.ORMSupportClasses.RelationType.OneToMany, "File", True)
                relation.AddEntityFieldPair(SupplierFields.Contactid, FileFields.Contact)
                relation.InheritanceInfoPkSideEntity = InheritanceInfoProviderSingleton.GetInstance().GetInheritanceInfo("SupplierEntity", True)
                relation.InheritanceInfoFkSideEntity = InheritanceInfoProviderSingleton.GetInstance().GetInheritanceInfo("FileEntity", False)
				Return relation
			End Get
		End Property

		''' <summary>Returns a new IEntityRelation object, between SupplierEntity and LetterrecipientEntity over the 1:n relation they have, using the relation between the fields: Supplier.Contactid - Letterrecipient.Contact</summary>
		Public Overrides ReadOnly Property LetterrecipientEntityUsingContact() As IEntityRelation
			Get
				Dim relation As IEntityRelation = New EntityRelation(SD.LLBLGen.Pro.ORMSupportClasses.RelationType.OneToMany, "Letterrecipient", True)
                relation.AddEntityFieldPair(SupplierFields.Contactid, LetterrecipientFields.Contact)
                relation.InheritanceInfoPkSideEntity = InheritanceInfoProviderSingleton.GetInstance().GetInheritanceInfo("SupplierEntity", True)
                relation.InheritanceInfoFkSideEntity = InheritanceInfoProviderSingleton.GetInstance().GetInheritanceInfo("LetterrecipientEntity", False)
				Return relation
			End Get
		End Property

		''' <summary>Returns a new IEntityRelation object, between SupplierEntity and NoteEntity over the 1:n relation they have, using the relation between the fields: Supplier.Contactid - Note.Contact</summary>
		Public Overrides ReadOnly Property NoteEntityUsingContact() As IEntityRelation
			Get
				Dim relation As IEntityRelation = New EntityRelation(SD.LLBLGen.Pro.ORMSupportClasses.RelationType.OneToMany, "Note", True)
                relation.AddEntityFieldPair(SupplierFields.Contactid, NoteFields.Contact)
                relation.InheritanceInfoPkSideEntity = InheritanceInfoProviderSingleton.GetInstance().GetInheritanceInfo("SupplierEntity", True)
                relation.InheritanceInfoFkSideEntity = InheritanceInfoProviderSingleton.GetInstance().GetInheritanceInfo("NoteEntity", False)
				Return relation
			End Get
		End Property

		''' <summary>Returns a new IEntityRelation object, between SupplierEntity and RepairbidEntity over the 1:n relation they have, using the relation between the fields: Supplier.Contactid - Repairbid.Contact</summary>
		Public Overrides ReadOnly Property RepairbidEntityUsingContact() As IEntityRelation
			Get
				Dim relation As IEntityRelation = New EntityRelation(SD.LLBLGen.Pro.ORMSupportClasses.RelationType.OneToMany, "Repairbid", True)
                relation.AddEntityFieldPair(SupplierFields.Contactid, RepairbidFields.Contact)
                relation.InheritanceInfoPkSideEntity = InheritanceInfoProviderSingleton.GetInstance().GetInheritanceInfo("SupplierEntity", True)
                relation.InheritanceInfoFkSideEntity = InheritanceInfoProviderSingleton.GetInstance().GetInheritanceInfo("RepairbidEntity", False)
				Return relation
			End Get
		End Property

		''' <summary>Returns a new IEntityRelation object, between SupplierEntity and ResidenceEntity over the 1:n relation they have, using the relation between the fields: Supplier.Contactid - Residence.Contact</summary>
		Public Overrides ReadOnly Property ResidenceEntityUsingContact() As IEntityRelation
			Get
				Dim relation As IEntityRelation = New EntityRelation(SD.LLBLGen.Pro.ORMSupportClasses.RelationType.OneToMany, "Residence", True)
                relation.AddEntityFieldPair(SupplierFields.Contactid, ResidenceFields.Contact)
                relation.InheritanceInfoPkSideEntity = InheritanceInfoProviderSingleton.GetInstance().GetInheritanceInfo("SupplierEntity", True)
                relation.InheritanceInfoFkSideEntity = InheritanceInfoProviderSingleton.GetInstance().GetInheritanceInfo("ResidenceEntity", False)
				Return relation
			End Get
		End Property

		''' <summary>Returns a new IEntityRelation object, between SupplierEntity and SuppliermaterialEntity over the 1:n relation they have, using the relation between the fields: Supplier.Supplierid - Suppliermaterial.Supplier</summary>
		Public Overridable ReadOnly Property SuppliermaterialEntityUsingSupplier() As IEntityRelation
			Get
				' This relation is declared here, not overridden from ContactRelations. It is the
				' one link only a supplier has.
				Dim relation As IEntityRelation = New EntityRelation(SD.LLBLGen.Pro.ORMSupportClasses.RelationType.OneToMany, "Suppliermaterial", True)
                ' This pairs on Supplierid rather than Contactid. RelationToSuperTypeContactEntity
                ' maps Contact.Contactid to Supplier.Supplierid, so for a supplier both hold the
                ' same value. For example, supplier 17 is contact 17.
                relation.AddEntityFieldPair(SupplierFields.Supplierid, SuppliermaterialFields.Supplier)
                relation.InheritanceInfoPkSideEntity = InheritanceInfoProviderSingleton.GetInstance().GetInheritanceInfo("SupplierEntity", True)
                relation.InheritanceInfoFkSideEntity = InheritanceInfoProviderSingleton.GetInstance().GetInheritanceInfo("SuppliermaterialEntity", False)
				Return relation
			End Get
		End Property

		''' <summary>Returns a new IEntityRelation object, between SupplierEntity and MarketingEntity over the m:1 relation they have, using the relation between the fields: Supplier.Marketing - Marketing_.Marketingid</summary>
		Public Overrides ReadOnly Property MarketingEntityUsingMarketing() As IEntityRelation
			Get
				' The roles are reversed here: Marketing holds the key and Supplier carries the FK
				' in its Marketing field. So the start flag is False and the inheritance flag True
				' sits on the FK side.
				Dim relation As IEntityRelation = New EntityRelation(SD.LLBLGen.Pro.ORMSupportClasses.RelationType.ManyToOne, "Marketing_", False)
                relation.AddEntityFieldPair(MarketingFields.Marketingid, SupplierFields.Marketing)
                relation.InheritanceInfoPkSideEntity = InheritanceInfoProviderSingleton.GetInstance().GetInheritanceInfo("MarketingEntity", False)
                relation.InheritanceInfoFkSideEntity = InheritanceInfoProviderSingleton.GetInstance().GetInheritanceInfo("SupplierEntity", True)
				Return relation
			End Get
		End Property
        
		#End Region
	
		''' <summary>Returns Nothing: no subtype relation is defined for SupplierEntity. </summary>
		''' <param name="subTypeEntityName">Name of the subtype entity in the inheritance hierarchy to return the relation object for.</param>
		Public Overrides Function GetSubTypeRelation(ByVal subTypeEntityName As String) As IEntityRelation
			' Returns Nothing for every name, so no subtype join is added from Supplier.
			Return Nothing
		End Function

		''' <summary>Returns a new IEntityRelation object, between SupplierEntity and its super type entity, called 'ContactEntity'. </summary>
		Public Overrides Function GetSuperTypeRelation() As IEntityRelation
			' This is the only relation here that ties a supplier row to its Contact row. Without
			' it, the inherited contact fields could not be joined in.
			Return Me.RelationToSuperTypeContactEntity
		End Function

		#Region "Super-Type to Subtype relations"
		''' <summary>
		''' Declared Friend, so code outside this assembly reaches it only through
		''' GetSuperTypeRelation.
		''' </summary>
		Friend ReadOnly Property RelationToSuperTypeContactEntity() As IEntityRelation
			Get
				' No mapped field name is given and no inheritance info is set on either side. The
				' relation serves the hierarchy join, not a navigable field.
				Dim relation As IEntityRelation = New EntityRelation(SD.LLBLGen.Pro.ORMSupportClasses.RelationType.OneToOne, False)
				' Contact is the PK side. Supplier.Supplierid is the FK that must equal
				' Contact.Contactid for every supplier row.
				relation.AddEntityFieldPair(ContactFields.Contactid, SupplierFields.Supplierid)
				Return relation
			End Get
		End Property

		#End Region

	End Class
End Namespace
