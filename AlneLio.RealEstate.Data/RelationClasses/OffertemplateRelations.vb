Imports System
Imports System.Collections.Generic

Imports SD.LLBLGen.Pro.ORMSupportClasses
Imports AlneLio.RealEstate.Data.HelperClasses
Imports AlneLio.RealEstate.Data.FactoryClasses
Imports AlneLio.RealEstate.Data.RelationClasses

Namespace RelationClasses

	 ' __LLBLGENPRO_USER_CODE_REGION_START AdditionalUsingStatements
	 ' __LLBLGENPRO_USER_CODE_REGION_END

	''' <summary>
	''' Implements the relations factory for the entity: Offertemplate. </summary>
	Public Class OffertemplateRelations
		Inherits TemplateRelations 
		
#Region "Class Member Declarations"
		
#End Region
	
		''' <summary> CTor</summary>
		Public Sub New()
	
		End Sub


		''' <summary> Creates the relations collection to all other entities to which this entity has a relation.</summary>
		''' <returns>List with the relations of this entity and other entities.</returns>
		Public Overrides Function GetAllRelations() As System.Collections.Generic.List(Of IEntityRelation)
			' Relations come only from TemplateRelations. The three overrides below change the
			' result only if the base builds its list through these overridable properties.
			Dim toReturn As List(Of IEntityRelation) = MyBase.GetAllRelations()
	 		Return  toReturn
		End Function

#Region "Create Relation Objects"

		''' <summary> Creates the relation Offertemplate 1:n Letterschedule using the relation between the entities: Offertemplate and Letterschedule. </summary>
		Public Overrides ReadOnly Property LetterscheduleEntityUsingLettertemplate() As IEntityRelation
			Get
				' Offertemplate is the key side, so the flag is True; one template can have many
				' letter schedules.
				Dim relation As IEntityRelation = New EntityRelation(RelationType.OneToMany, "Letterschedule", True)

				' Templateid is stored in Letterschedule's Lettertemplate field. For example,
				' template 5 is used by every schedule whose Lettertemplate is 5.
				relation.AddEntityFieldPair(OffertemplateFields.Templateid, LetterscheduleFields.Lettertemplate)

				relation.InheritanceInfoPkSideEntity = InheritanceInfoProviderSingleton.GetInstance().GetInheritanceInfo("OffertemplateEntity", True)
				relation.InheritanceInfoFkSideEntity = InheritanceInfoProviderSingleton.GetInstance().GetInheritanceInfo("LetterscheduleEntity", False)

			    Return relation
			End Get
		End Property

		''' <summary> Creates the relation Offertemplate 1:n Mailcampaignletter using the relation between the entities: Offertemplate and Mailcampaignletter. </summary>
		Public Overrides ReadOnly Property MailcampaignletterEntityUsingLettertemplate() As IEntityRelation
			Get
				' Mail campaign letters refer to the template the same way, through their
				' Lettertemplate field.
				Dim relation As IEntityRelation = New EntityRelation(RelationType.OneToMany, "Mailcampaignletter", True)

				' Templateid is the key side; many Mailcampaignletter rows can share one template.
				relation.AddEntityFieldPair(OffertemplateFields.Templateid, MailcampaignletterFields.Lettertemplate)

				relation.InheritanceInfoPkSideEntity = InheritanceInfoProviderSingleton.GetInstance().GetInheritanceInfo("OffertemplateEntity", True)
				relation.InheritanceInfoFkSideEntity = InheritanceInfoProviderSingleton.GetInstance().GetInheritanceInfo("MailcampaignletterEntity", False)

			    Return relation
			End Get
		End Property

		''' <summary> Creates the relation Offertemplate 1:1 Document using the relation between the entities: Offertemplate and Document. </summary>
		Public Overrides ReadOnly Property DocumentEntityUsingDocumentid() As IEntityRelation
			Get
				' This is a 1:1 link with Document, keyed on Templateid rather than on a separate
				' document column.
				Dim relation As IEntityRelation = New EntityRelation(RelationType.OneToOne, "Document", True)

				' Templateid is the key side and Documentid the foreign side, so the matching
				' Document carries the template's id as its own.
				relation.AddEntityFieldPair(OffertemplateFields.Templateid, DocumentFields.Documentid)

				relation.InheritanceInfoPkSideEntity = InheritanceInfoProviderSingleton.GetInstance().GetInheritanceInfo("OffertemplateEntity", True)
				relation.InheritanceInfoFkSideEntity = InheritanceInfoProviderSingleton.GetInstance().GetInheritanceInfo("DocumentEntity", False)

			    Return relation
			End Get
		End Property

#End Region
	
#Region "Get Methods for sub type relations"

		''' <summary>Returns the correct relation to a subtype if the provided name is known. If not, Nothing is returned.</summary>
		''' <returns>IEntityRelation instance which represents the relation between this type and subtype.</returns>
		Public Overrides Function GetSubTypeRelation(ByVal subTypeEntityName As String) As IEntityRelation

		    ' __LLBLGENPRO_USER_CODE_REGION_START GetSubTypeRelation
		    ' __LLBLGENPRO_USER_CODE_REGION_END
			Return Nothing
		End Function
		
		''' <summary>
		''' Always returns Nothing.
		''' </summary>
		Public Overrides Function GetSuperTypeRelation() As IEntityRelation

		    ' __LLBLGENPRO_USER_CODE_REGION_START GetSuperTypeRelation
		    ' __LLBLGENPRO_USER_CODE_REGION_END
			Return Nothing
		End Function

#End Region

#Region "Included code"

#End Region

	End Class
End Namespace
