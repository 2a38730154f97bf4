Imports SD.LLBLGen.Pro.ORMSupportClasses
Imports AlneLio.RealEstate.Data.HelperClasses

Namespace RelationClasses
	''' <summary>Implements the relations factory for the entity: Template. </summary>
	Public Class TemplateRelations 
		Implements SD.LLBLGen.Pro.ORMSupportClasses.IRelationFactory
		' __LLBLGENPRO_USER_CODE_REGION_START CustomRelationsMethods
		' __LLBLGENPRO_USER_CODE_REGION_END
	
#Region "Class Property Declarations"
		''' <summary>Returns all IEntityRelation objects, plus the IEntityRelation objects of inherited classes</summary>
		Public Overridable Function GetAllRelations() As List(Of SD.LLBLGen.Pro.ORMSupportClasses.IEntityRelation) Implements SD.LLBLGen.Pro.ORMSupportClasses.IRelationFactory.GetAllRelations
			' A new list is built on each call, so callers may add to or remove from it freely.
			' The entries come in the order they are added below.
			Dim toReturn As New List(Of SD.LLBLGen.Pro.ORMSupportClasses.IEntityRelation)()
			toReturn.Add(Me.LetterscheduleEntityUsingLettertemplate)
			toReturn.Add(Me.MailcampaignletterEntityUsingLettertemplate)
			' Unlike the first two, this relation is one-to-one, keyed on the template's own
			' identifier.
			toReturn.Add(Me.DocumentEntityUsingDocumentid)
			
			Return toReturn
		End Function

		''' <summary>Returns a new IEntityRelation object, between TemplateEntity and LetterscheduleEntity over the 1:n relation they have, using the relation between the fields: Template.Templateid - Letterschedule.Lettertemplate</summary>
		Public Overridable ReadOnly Property LetterscheduleEntityUsingLettertemplate() As IEntityRelation
			Get
				' True puts Template on the primary-key side, so letter schedules hold the foreign
				' key in Lettertemplate.
				Dim _toReturn As IEntityRelation = New EntityRelation(SD.LLBLGen.Pro.ORMSupportClasses.RelationType.OneToMany, "Letterschedule", True)
				_toReturn.AddEntityFieldPair(TemplateFields.Templateid, LetterscheduleFields.Lettertemplate)
				_toReturn.InheritanceInfoPkSideEntity = AlneLio.RealEstate.Data.HelperClasses.InheritanceInfoProviderSingleton.GetInstance().GetInheritanceInfo("TemplateEntity", True)
				_toReturn.InheritanceInfoFkSideEntity = AlneLio.RealEstate.Data.HelperClasses.InheritanceInfoProviderSingleton.GetInstance().GetInheritanceInfo("LetterscheduleEntity", False)
				Return _toReturn
			End Get
		End Property
		
		''' <summary>Returns a new IEntityRelation object, between TemplateEntity and MailcampaignletterEntity over the 1:n relation they have, using the relation between the fields: Template.Templateid - Mailcampaignletter.Lettertemplate</summary>
		Public Overridable ReadOnly Property MailcampaignletterEntityUsingLettertemplate() As IEntityRelation
			Get
				Dim _toReturn As IEntityRelation = New EntityRelation(SD.LLBLGen.Pro.ORMSupportClasses.RelationType.OneToMany, "Mailcampaignletter", True)
				' Mail campaign letters point at a template through Lettertemplate, the same field
				' name the letter schedule uses.
				_toReturn.AddEntityFieldPair(TemplateFields.Templateid, MailcampaignletterFields.Lettertemplate)
				_toReturn.InheritanceInfoPkSideEntity = AlneLio.RealEstate.Data.HelperClasses.InheritanceInfoProviderSingleton.GetInstance().GetInheritanceInfo("TemplateEntity", True)
				_toReturn.InheritanceInfoFkSideEntity = AlneLio.RealEstate.Data.HelperClasses.InheritanceInfoProviderSingleton.GetInstance().GetInheritanceInfo("MailcampaignletterEntity", False)
				Return _toReturn
			End Get
		End Property
		
		''' <summary>Returns a new IEntityRelation object, between TemplateEntity and DocumentEntity over the 1:1 relation they have, using the relation between the fields: Template.Templateid - Document.Documentid</summary>
		Public Overridable ReadOnly Property DocumentEntityUsingDocumentid() As IEntityRelation
			Get
				Dim _toReturn As IEntityRelation = New EntityRelation(SD.LLBLGen.Pro.ORMSupportClasses.RelationType.OneToOne, "Document", True)
				' A template and its document share one key value. For example, Templateid 7
				' matches Documentid 7.
				_toReturn.AddEntityFieldPair(TemplateFields.Templateid, DocumentFields.Documentid)
				_toReturn.InheritanceInfoPkSideEntity = AlneLio.RealEstate.Data.HelperClasses.InheritanceInfoProviderSingleton.GetInstance().GetInheritanceInfo("TemplateEntity", True)
				_toReturn.InheritanceInfoFkSideEntity = AlneLio.RealEstate.Data.HelperClasses.InheritanceInfoProviderSingleton.GetInstance().GetInheritanceInfo("DocumentEntity", False)
				Return _toReturn
			End Get
		End Property

	
#End Region
	
#Region "SubTypes Relation Member"

		''' <summary>Returns the IEntityRelation object for the relation with the sub type specified in the PersistenceHierarchyType.TargetPerEntityHierarchy inheritance structure</summary>
		Public Overridable Function GetSubTypeRelation(ByVal subTypeEntityName As String) As SD.LLBLGen.Pro.ORMSupportClasses.IEntityRelation Implements SD.LLBLGen.Pro.ORMSupportClasses.IRelationFactory.GetSubTypeRelation
			' Returns Nothing for any name, so no subtype joins are added for Template.
			Return Nothing
		End Function
		
#End Region
	
		''' <summary>Returns the IEntityRelation object for the relation with the supertype in the PersistenceHierarchyType.TargetPerEntityHierarchy inheritance structure</summary>
		Public Overridable Function GetSuperTypeRelation() As SD.LLBLGen.Pro.ORMSupportClasses.IEntityRelation Implements SD.LLBLGen.Pro.ORMSupportClasses.IRelationFactory.GetSuperTypeRelation
			' Template has no supertype relation, so callers get Nothing and no inheritance join
			' is added.
			Return Nothing
		End Function
#Region "Included Code"

#End Region

	End Class
End Namespace
