Imports SD.LLBLGen.Pro.ORMSupportClasses

Imports AlneLio.RealEstate.Data.HelperClasses
Imports AlneLio.RealEstate.Data.FactoryClasses

Namespace RelationClasses
	''' <summary>Implements the relations factory for the entity: Lender. </summary>
	Public Class LenderRelations
		Inherits ContactRelations
		''' <summary>CTor</summary>
		Public Sub New()
		End Sub
        ''' <summary>Gets all relations of the LenderEntity as a list of IEntityRelation objects.</summary>
        ''' <returns>a list of IEntityRelation objects</returns>
        Public Overrides Function GetAllRelations() As List(Of IEntityRelation)
            ' Starts from the Contact relations so a lender keeps every link its supertype has.
            ' Where the base list is built from overridable properties, virtual dispatch picks the
            ' Lender overrides below.
            Dim relations As List(Of IEntityRelation) = MyBase.GetAllRelations()

            ' Only the three relations keyed on Lenderid are added here. The Contactid-keyed ones
            ' come from the base list. A new Lenderid relation must be appended here as well as
            ' declared, or this list will not contain it.
            relations.Add(Me.InvestmentEntityUsingPrivatelender)
            relations.Add(Me.LienEntityUsingLender)
            relations.Add(Me.ShortsalerequirementEntityUsingLender)

            Return relations
        End Function

		' __LLBLGENPRO_USER_CODE_REGION_START CustomRelations
		' __LLBLGENPRO_USER_CODE_REGION_END

		#Region "Class Property Declarations"


	    ''' <summary>
	    ''' Same foreign-key column as the Contact version, but the PK side is Lender's own field
	    ''' and inheritance info, so a join started from a lender uses the Lender mapping. Each
	    ''' access builds a new relation object, so changing a returned one affects no other caller.
	    ''' </summary>
	    Public Overrides ReadOnly Property BuyerofferEntityUsingContact() As IEntityRelation
	        Get
				' Relation is overridden  in a subclass, so the relation has to be retrieved with the mapping stored in that subclass. 
	            Dim toReturn As IEntityRelation = New EntityRelation(SD.LLBLGen.Pro.ORMSupportClasses.RelationType.OneToMany, "Buyeroffer", True)
				' Field pairs always go primary-key field first, foreign-key field second.
				' Swapping them reverses the join direction.
				toReturn.AddEntityFieldPair(LenderFields.Contactid, BuyerofferFields.Contact)
				' In every relation in these files, True goes to the entity the class describes
				' (here Lender) and False to the other side, whichever side holds the key.
				toReturn.InheritanceInfoPkSideEntity = InheritanceInfoProviderSingleton.GetInstance().GetInheritanceInfo("LenderEntity", True)
                toReturn.InheritanceInfoFkSideEntity = InheritanceInfoProviderSingleton.GetInstance().GetInheritanceInfo("BuyerofferEntity", False)

	            Return toReturn
	        End Get
	    End Property

	    Public Overrides ReadOnly Property CalllogEntityUsingLien() As IEntityRelation
	        Get
				' Relation is overridden  in a subclass, so the relation has to be retrieved with the mapping stored in that subclass. 
	            Dim toReturn As IEntityRelation = New EntityRelation(SD.LLBLGen.Pro.ORMSupportClasses.RelationType.OneToMany, "Calllog", True)
				toReturn.AddEntityFieldPair(LenderFields.Contactid, CalllogFields.Lien)
				toReturn.InheritanceInfoPkSideEntity = InheritanceInfoProviderSingleton.GetInstance().GetInheritanceInfo("LenderEntity", True)
                toReturn.InheritanceInfoFkSideEntity = InheritanceInfoProviderSingleton.GetInstance().GetInheritanceInfo("CalllogEntity", False)

	            Return toReturn
	        End Get
	    End Property

	    Public Overrides ReadOnly Property ContactlocationsEntityUsingContact() As IEntityRelation
	        Get
				' Relation is overridden  in a subclass, so the relation has to be retrieved with the mapping stored in that subclass. 
	            Dim toReturn As IEntityRelation = New EntityRelation(SD.LLBLGen.Pro.ORMSupportClasses.RelationType.OneToMany, "Contactlocations", True)
				toReturn.AddEntityFieldPair(LenderFields.Contactid, ContactlocationsFields.Contact)
				toReturn.InheritanceInfoPkSideEntity = InheritanceInfoProviderSingleton.GetInstance().GetInheritanceInfo("LenderEntity", True)
                toReturn.InheritanceInfoFkSideEntity = InheritanceInfoProviderSingleton.GetInstance().GetInheritanceInfo("ContactlocationsEntity", False)

	            Return toReturn
	        End Get
	    End Property

	    Public Overrides ReadOnly Property ContactreminderEntityUsingContact() As IEntityRelation
	        Get
				' Relation is overridden  in a subclass, so the relation has to be retrieved with the mapping stored in that subclass. 
	            Dim toReturn As IEntityRelation = New EntityRelation(SD.LLBLGen.Pro.ORMSupportClasses.RelationType.OneToMany, "Contactreminder", True)
				toReturn.AddEntityFieldPair(LenderFields.Contactid, ContactreminderFields.Contact)
				toReturn.InheritanceInfoPkSideEntity = InheritanceInfoProviderSingleton.GetInstance().GetInheritanceInfo("LenderEntity", True)
                toReturn.InheritanceInfoFkSideEntity = InheritanceInfoProviderSingleton.GetInstance().GetInheritanceInfo("ContactreminderEntity", False)

	            Return toReturn
	        End Get
	    End Property

	    Public Overrides ReadOnly Property EmploymentEntityUsingContactId() As IEntityRelation
	        Get
				' Relation is overridden  in a subclass, so the relation has to be retrieved with the mapping stored in that subclass. 
	            Dim toReturn As IEntityRelation = New EntityRelation(SD.LLBLGen.Pro.ORMSupportClasses.RelationType.OneToMany, "Employment", True)
				toReturn.AddEntityFieldPair(LenderFields.Contactid, EmploymentFields.ContactId)
				toReturn.InheritanceInfoPkSideEntity = InheritanceInfoProviderSingleton.GetInstance().GetInheritanceInfo("LenderEntity", True)
                toReturn.InheritanceInfoFkSideEntity = InheritanceInfoProviderSingleton.GetInstance().GetInheritanceInfo("EmploymentEntity", False)

	            Return toReturn
	        End Get
	    End Property

	    Public Overrides ReadOnly Property FileEntityUsingContact() As IEntityRelation
	        Get
				' Relation is overridden  in a subclass, so the relation has to be retrieved with the mapping stored in that subclass. 
	            Dim toReturn As IEntityRelation = New EntityRelation(SD.LLBLGen.Pro.ORMSupportClasses.RelationType.OneToMany, "File", True)
				toReturn.AddEntityFieldPair(LenderFields.Contactid, FileFields.Contact)
				toReturn.InheritanceInfoPkSideEntity = InheritanceInfoProviderSingleton.GetInstance().GetInheritanceInfo("LenderEntity", True)
                toReturn.InheritanceInfoFkSideEntity = InheritanceInfoProviderSingleton.GetInstance().GetInheritanceInfo("FileEntity", False)

	            Return toReturn
	        End Get
	    End Property

	    ''' <summary>
	    ''' Overridable rather than Overrides, so this relation is new at the Lender level. It is
	    ''' keyed on Lenderid: Investment.Privatelender holds a lender id.
	    ''' </summary>
	    Public Overridable ReadOnly Property InvestmentEntityUsingPrivatelender() As IEntityRelation
	        Get
	            Dim toReturn As IEntityRelation = New EntityRelation(SD.LLBLGen.Pro.ORMSupportClasses.RelationType.OneToMany, "Investment", True)
				' Lenderid equals the matching Contact's Contactid through the supertype relation
				' at the end of this class, so it names the same lender as Contactid does.
				toReturn.AddEntityFieldPair(LenderFields.Lenderid, InvestmentFields.Privatelender)
				toReturn.InheritanceInfoPkSideEntity = InheritanceInfoProviderSingleton.GetInstance().GetInheritanceInfo("LenderEntity", True)
                toReturn.InheritanceInfoFkSideEntity = InheritanceInfoProviderSingleton.GetInstance().GetInheritanceInfo("InvestmentEntity", False)

	            Return toReturn
	        End Get
	    End Property

	    Public Overrides ReadOnly Property LetterrecipientEntityUsingContact() As IEntityRelation
	        Get
				' Relation is overridden  in a subclass, so the relation has to be retrieved with the mapping stored in that subclass. 
	            Dim toReturn As IEntityRelation = New EntityRelation(SD.LLBLGen.Pro.ORMSupportClasses.RelationType.OneToMany, "Letterrecipient", True)
				toReturn.AddEntityFieldPair(LenderFields.Contactid, LetterrecipientFields.Contact)
				toReturn.InheritanceInfoPkSideEntity = InheritanceInfoProviderSingleton.GetInstance().GetInheritanceInfo("LenderEntity", True)
                toReturn.InheritanceInfoFkSideEntity = InheritanceInfoProviderSingleton.GetInstance().GetInheritanceInfo("LetterrecipientEntity", False)

	            Return toReturn
	        End Get
	    End Property

	    ''' <summary>
	    ''' New at the Lender level and keyed on Lenderid; Lien.Lender holds the lender id.
	    ''' </summary>
	    Public Overridable ReadOnly Property LienEntityUsingLender() As IEntityRelation
	        Get
	            Dim toReturn As IEntityRelation = New EntityRelation(SD.LLBLGen.Pro.ORMSupportClasses.RelationType.OneToMany, "Lien", True)
				toReturn.AddEntityFieldPair(LenderFields.Lenderid, LienFields.Lender)
				toReturn.InheritanceInfoPkSideEntity = InheritanceInfoProviderSingleton.GetInstance().GetInheritanceInfo("LenderEntity", True)
                toReturn.InheritanceInfoFkSideEntity = InheritanceInfoProviderSingleton.GetInstance().GetInheritanceInfo("LienEntity", False)

	            Return toReturn
	        End Get
	    End Property

	    Public Overrides ReadOnly Property NoteEntityUsingContact() As IEntityRelation
	        Get
				' Relation is overridden  in a subclass, so the relation has to be retrieved with the mapping stored in that subclass. 
	            Dim toReturn As IEntityRelation = New EntityRelation(SD.LLBLGen.Pro.ORMSupportClasses.RelationType.OneToMany, "Note", True)
				toReturn.AddEntityFieldPair(LenderFields.Contactid, NoteFields.Contact)
				toReturn.InheritanceInfoPkSideEntity = InheritanceInfoProviderSingleton.GetInstance().GetInheritanceInfo("LenderEntity", True)
                toReturn.InheritanceInfoFkSideEntity = InheritanceInfoProviderSingleton.GetInstance().GetInheritanceInfo("NoteEntity", False)

	            Return toReturn
	        End Get
	    End Property

	    Public Overrides ReadOnly Property RepairbidEntityUsingContact() As IEntityRelation
	        Get
				' Relation is overridden  in a subclass, so the relation has to be retrieved with the mapping stored in that subclass. 
	            Dim toReturn As IEntityRelation = New EntityRelation(SD.LLBLGen.Pro.ORMSupportClasses.RelationType.OneToMany, "Repairbid", True)
				toReturn.AddEntityFieldPair(LenderFields.Contactid, RepairbidFields.Contact)
				toReturn.InheritanceInfoPkSideEntity = InheritanceInfoProviderSingleton.GetInstance().GetInheritanceInfo("LenderEntity", True)
                toReturn.InheritanceInfoFkSideEntity = InheritanceInfoProviderSingleton.GetInstance().GetInheritanceInfo("RepairbidEntity", False)

	            Return toReturn
	        End Get
	    End Property

	    Public Overrides ReadOnly Property ResidenceEntityUsingContact() As IEntityRelation
	        Get
				' Relation is overridden  in a subclass, so the relation has to be retrieved with the mapping stored in that subclass. 
	            Dim toReturn As IEntityRelation = New EntityRelation(SD.LLBLGen.Pro.ORMSupportClasses.RelationType.OneToMany, "Residence", True)
				toReturn.AddEntityFieldPair(LenderFields.Contactid, ResidenceFields.Contact)
				toReturn.InheritanceInfoPkSideEntity = InheritanceInfoProviderSingleton.GetInstance().GetInheritanceInfo("LenderEntity", True)
                toReturn.InheritanceInfoFkSideEntity = InheritanceInfoProviderSingleton.GetInstance().GetInheritanceInfo("ResidenceEntity", False)

	            Return toReturn
	        End Get
	    End Property

	    ''' <summary>
	    ''' New at the Lender level and keyed on Lenderid; Shortsalerequirement.Lender holds the
	    ''' lender id.
	    ''' </summary>
	    Public Overridable ReadOnly Property ShortsalerequirementEntityUsingLender() As IEntityRelation
	        Get
	            Dim toReturn As IEntityRelation = New EntityRelation(SD.LLBLGen.Pro.ORMSupportClasses.RelationType.OneToMany, "Shortsalerequirement", True)
				toReturn.AddEntityFieldPair(LenderFields.Lenderid, ShortsalerequirementFields.Lender)
				toReturn.InheritanceInfoPkSideEntity = InheritanceInfoProviderSingleton.GetInstance().GetInheritanceInfo("LenderEntity", True)
                toReturn.InheritanceInfoFkSideEntity = InheritanceInfoProviderSingleton.GetInstance().GetInheritanceInfo("ShortsalerequirementEntity", False)

	            Return toReturn
	        End Get
	    End Property

      ''' <summary>
      ''' Many lenders can point at one marketing row, so Marketing is the PK side. The start flag
      ''' is False because the lender is the foreign-key side.
      ''' </summary>
      Public Overrides ReadOnly Property MarketingEntityUsingMarketing() As IEntityRelation
	        Get
          ' The mapped name Marketing_ differs from the field LenderFields.Marketing only by the
          ' underscore; keep the two names distinct.
          Dim toReturn As IEntityRelation = New EntityRelation(SD.LLBLGen.Pro.ORMSupportClasses.RelationType.ManyToOne, "Marketing_", False)
            toReturn.AddEntityFieldPair(MarketingFields.Marketingid, LenderFields.Marketing)

            toReturn.InheritanceInfoPkSideEntity = InheritanceInfoProviderSingleton.GetInstance().GetInheritanceInfo("MarketingEntity", False)
            toReturn.InheritanceInfoFkSideEntity = InheritanceInfoProviderSingleton.GetInstance().GetInheritanceInfo("LenderEntity", True)

            Return toReturn
	        End Get
	    End Property


		#End Region

        #Region "Custom Relation Functions"
        ' __LLBLGENPRO_USER_CODE_REGION_START CustomRelationFunctions
        ' __LLBLGENPRO_USER_CODE_REGION_END
        #End Region

		#Region "Inheritance meta-data relation"
		''' <summary>Creates the relation object between the subtype entity and the supertype entity of the inheritance hierarchy.</summary>
		''' <returns>The relation between the subtype and the supertype entity of this inheritance hierarchy.</returns>
		Public Overrides Function GetSubTypeRelation(subTypeEntityName As String) As IEntityRelation
			' Lender has no subtypes, so no name, Nothing included, yields a relation.
			Return Nothing
		End Function
		''' <summary>Creates the relation object between the supertype entity and the subtype entity of the inheritance hierarchy.</summary>
		''' <returns>The relation between the supertype and the subtype entity of this inheritance hierarchy.</returns>
		Public Overrides Function GetSuperTypeRelation() As IEntityRelation
			' Contact is the supertype of Lender; this is the link between the two tables.
			Return RelationToSuperTypeContactEntity
		End Function
		#End Region

		#Region "Inheritance meta-data relation private property"


		Friend ReadOnly Property RelationToSuperTypeContactEntity() As IEntityRelation
			Get
				' One-to-one with no mapped field name, so it gives no navigator, only the key
				' match between the two tables. A new object is built on each call.
				Dim relation As IEntityRelation = New EntityRelation(SD.LLBLGen.Pro.ORMSupportClasses.RelationType.OneToOne, False)
				' A lender row's Lenderid must equal its contact row's Contactid. This ties the
				' Contactid-keyed relations above to the same lender as the Lenderid-keyed ones.
				relation.AddEntityFieldPair(ContactFields.Contactid, LenderFields.Lenderid)
				Return relation
			End Get
		End Property
		#End Region

	End Class


	End Namespace
