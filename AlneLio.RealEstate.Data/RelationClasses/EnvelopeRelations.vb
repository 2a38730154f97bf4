Imports SD.LLBLGen.Pro.ORMSupportClasses
Imports AlneLio.RealEstate.Data.EntityClasses
Imports AlneLio.RealEstate.Data.HelperClasses
Imports AlneLio.RealEstate.Data.FactoryClasses
Imports AlneLio.RealEstate.Data.RelationClasses

Namespace RelationClasses
	''' <summary>Implements the relations factory for the entity: Envelope. </summary>
	Public Class EnvelopeRelations
		Inherits TemplateRelations

		''' <summary>
		''' Envelope adds no relations of its own. The list is exactly what TemplateRelations
		''' returns.
		''' </summary>
		Public Overrides Function GetAllRelations() As System.Collections.Generic.List(Of IEntityRelation)	'Fix to class inheritance for LLBLGen Pro
			Dim toReturn As List(Of IEntityRelation) = MyBase.GetAllRelations()
			Return toReturn
		End Function

		Public Overrides ReadOnly Property LetterscheduleEntityUsingLettertemplate() As IEntityRelation	'Fix to class inheritance for LLBLGen Pro
			Get
				Dim relation As IEntityRelation = New EntityRelation(RelationType.OneToMany, "Letterschedule", True)
				' Letterschedule.Lettertemplate holds the envelope's Templateid, so a schedule
				' reaches an envelope through the template key.
				relation.AddEntityFieldPair(EnvelopeFields.Templateid, LetterscheduleFields.Lettertemplate)
				relation.InheritanceInfoPkSideEntity = InheritanceInfoProviderSingleton.GetInstance().GetInheritanceInfo("EnvelopeEntity", True)
				relation.InheritanceInfoFkSideEntity = InheritanceInfoProviderSingleton.GetInstance().GetInheritanceInfo("LetterscheduleEntity", False)
				Return relation
			End Get
		End Property

		Public Overrides ReadOnly Property MailcampaignletterEntityUsingLettertemplate() As IEntityRelation	'Fix to class inheritance for LLBLGen Pro
			Get
				Dim relation As IEntityRelation = New EntityRelation(RelationType.OneToMany, "Mailcampaignletter", True)
				' Mail campaign letters use the same Templateid key as letter schedules.
				relation.AddEntityFieldPair(EnvelopeFields.Templateid, MailcampaignletterFields.Lettertemplate)
				relation.InheritanceInfoPkSideEntity = InheritanceInfoProviderSingleton.GetInstance().GetInheritanceInfo("EnvelopeEntity", True)
				relation.InheritanceInfoFkSideEntity = InheritanceInfoProviderSingleton.GetInstance().GetInheritanceInfo("MailcampaignletterEntity", False)
				Return relation
			End Get
		End Property

		Public Overrides ReadOnly Property DocumentEntityUsingDocumentid() As IEntityRelation	'Fix to class inheritance for LLBLGen Pro
			Get
				' One-to-one with the envelope as the primary-key side. Document.Documentid takes
				' the envelope's Templateid, so envelope template 7 pairs with document 7.
				Dim relation As IEntityRelation = New EntityRelation(RelationType.OneToOne, "Document", True)
				relation.AddEntityFieldPair(EnvelopeFields.Templateid, DocumentFields.Documentid)
				relation.InheritanceInfoPkSideEntity = InheritanceInfoProviderSingleton.GetInstance().GetInheritanceInfo("EnvelopeEntity", True)
				relation.InheritanceInfoFkSideEntity = InheritanceInfoProviderSingleton.GetInstance().GetInheritanceInfo("DocumentEntity", False)
				Return relation
			End Get
		End Property

		' __LLBLGENPRO_USER_CODE_REGION_START CustomEnvelopeRelations
		' __LLBLGENPRO_USER_CODE_REGION_END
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
			Return Nothing
		End Function

	#End Region
	#Region "ResultsetFields"

	#End Region

	End Class
End Namespace
