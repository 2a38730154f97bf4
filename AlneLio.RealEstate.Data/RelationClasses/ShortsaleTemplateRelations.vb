Imports SD.LLBLGen.Pro.ORMSupportClasses
Imports AlneLio.RealEstate.Data.HelperClasses


Namespace RelationClasses
	''' <summary>Implements the relations factory for the entity: Shortsaletemplate. </summary>
	Public Class ShortsaletemplateRelations
		Inherits TemplateRelations

		''' <summary>All relations of the type 'ShortsaletemplateEntity' </summary>
		Public Overrides Function GetAllRelations() As Global.System.Collections.Generic.List(Of Global.SD.LLBLGen.Pro.ORMSupportClasses.IEntityRelation)
            ' The base list is returned unchanged. This class adds no relation of its own. It only
            ' overrides relations that TemplateRelations declares, so each one is built from the
            ' Shortsaletemplate side.
            Dim toReturn As Global.System.Collections.Generic.List(Of Global.SD.LLBLGen.Pro.ORMSupportClasses.IEntityRelation) = MyBase.GetAllRelations
            Return toReturn
		End Function
        
		#Region "Class Property Declarations"
		''' <summary>Returns a new IEntityRelation object, between ShortsaletemplateEntity and LetterscheduleEntity over the 1:n relation they have, using the relation between the fields: Shortsaletemplate.Templateid - Letterschedule.Lettertemplate</summary>
		Public Overrides ReadOnly Property LetterscheduleEntityUsingLettertemplate() As IEntityRelation
			Get
				' Each Get builds a new object, so a caller can alter the returned relation
				' without affecting what later calls return.
				Dim relation As IEntityRelation = New EntityRelation(SD.LLBLGen.Pro.ORMSupportClasses.RelationType.OneToMany, "Letterschedule", True)
                ' The pair is always given as PK field first, then FK field. Swapping them would
                ' reverse which side of the join holds the key.
                relation.AddEntityFieldPair(ShortsaletemplateFields.Templateid, LetterscheduleFields.Lettertemplate)
                ' True is passed only for the entity this class describes. The related entity
                ' always gets False.
                relation.InheritanceInfoPkSideEntity = InheritanceInfoProviderSingleton.GetInstance().GetInheritanceInfo("ShortsaletemplateEntity", True)
                relation.InheritanceInfoFkSideEntity = InheritanceInfoProviderSingleton.GetInstance().GetInheritanceInfo("LetterscheduleEntity", False)
				Return relation
			End Get
		End Property

		''' <summary>Returns a new IEntityRelation object, between ShortsaletemplateEntity and MailcampaignletterEntity over the 1:n relation they have, using the relation between the fields: Shortsaletemplate.Templateid - Mailcampaignletter.Lettertemplate</summary>
		Public Overrides ReadOnly Property MailcampaignletterEntityUsingLettertemplate() As IEntityRelation
			Get
				Dim relation As IEntityRelation = New EntityRelation(SD.LLBLGen.Pro.ORMSupportClasses.RelationType.OneToMany, "Mailcampaignletter", True)
                relation.AddEntityFieldPair(ShortsaletemplateFields.Templateid, MailcampaignletterFields.Lettertemplate)
                relation.InheritanceInfoPkSideEntity = InheritanceInfoProviderSingleton.GetInstance().GetInheritanceInfo("ShortsaletemplateEntity", True)
                relation.InheritanceInfoFkSideEntity = InheritanceInfoProviderSingleton.GetInstance().GetInheritanceInfo("MailcampaignletterEntity", False)
				Return relation
			End Get
		End Property

		''' <summary>Returns a new IEntityRelation object, between ShortsaletemplateEntity and DocumentEntity over the 1:1 relation they have, using the relation between the fields: Shortsaletemplate.Templateid - Document.Documentid</summary>
		Public Overrides ReadOnly Property DocumentEntityUsingDocumentid() As IEntityRelation
			Get
				' This is a 1:1 link on equal keys. A document belongs to a template when
				' Document.Documentid equals Shortsaletemplate.Templateid; for example, template
				' 42 pairs with document 42.
				Dim relation As IEntityRelation = New EntityRelation(SD.LLBLGen.Pro.ORMSupportClasses.RelationType.OneToOne, "Document", True)
                relation.AddEntityFieldPair(ShortsaletemplateFields.Templateid, DocumentFields.Documentid)
                relation.InheritanceInfoPkSideEntity = InheritanceInfoProviderSingleton.GetInstance().GetInheritanceInfo("ShortsaletemplateEntity", True)
                relation.InheritanceInfoFkSideEntity = InheritanceInfoProviderSingleton.GetInstance().GetInheritanceInfo("DocumentEntity", False)
				Return relation
			End Get
		End Property
        
		#End Region
	
		''' <summary>Returns Nothing: no subtype relation is defined for ShortsaletemplateEntity. </summary>
		''' <param name="subTypeEntityName">Name of the subtype entity in the inheritance hierarchy to return the relation object for.</param>
		Public Overrides Function GetSubTypeRelation(ByVal subTypeEntityName As String) As IEntityRelation
			' Returns Nothing for every name, including Nothing or an empty string.
			Return Nothing
		End Function

		''' <summary>Returns Nothing: no super type relation is defined here for ShortsaletemplateEntity. </summary>
		Public Overrides Function GetSuperTypeRelation() As IEntityRelation
			' Returns Nothing, so no join to a base entity is added from this class.
			Return Nothing
		End Function

	End Class
End Namespace
