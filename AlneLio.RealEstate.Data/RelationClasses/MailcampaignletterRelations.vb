' Gives the two outgoing links of the Mailcampaignletter entity, each from its foreign key side.
' One points to the campaign the letter belongs to, and the other to the template it uses.
' GetAllRelations returns them in that order.
Imports System
Imports System.Collections.Generic
Imports SD.LLBLGen.Pro.ORMSupportClasses
Imports AlneLio.RealEstate.Data.HelperClasses
Imports AlneLio.RealEstate.Data.FactoryClasses

Namespace RelationClasses
	''' <summary>
	''' Implements the relations factory for the entity: Mailcampaignletter.<br/><br/>
	''' </summary>
	Public Class MailcampaignletterRelations
		''' <summary>
		''' Builds a new two-entry list on each call, with the campaign first.
		''' </summary>
		Public Overridable Function GetAllRelations() As List(Of IEntityRelation)
			Dim toReturn As New List(Of IEntityRelation)()
			toReturn.Add(Me.MailcampaignEntityUsingMailcampaign)
			toReturn.Add(Me.TemplateEntityUsingLettertemplate)
			Return toReturn
		End Function

		Public Overridable ReadOnly Property MailcampaignEntityUsingMailcampaign() As IEntityRelation
			Get
				' False marks the letter as the foreign key side. The matching OneToMany relation
				' lives in MailcampaignRelations.
				Dim relation As IEntityRelation = New EntityRelation(RelationType.ManyToOne, "Mailcampaign_", False)

				relation.AddEntityFieldPair(MailcampaignFields.Mailcampaignid, MailcampaignletterFields.Mailcampaign)
				relation.InheritanceInfoPkSideEntity = InheritanceInfoProviderSingleton.GetInstance().GetInheritanceInfo("MailcampaignEntity", False)
				relation.InheritanceInfoFkSideEntity = InheritanceInfoProviderSingleton.GetInstance().GetInheritanceInfo("MailcampaignletterEntity", True)
				Return relation
			End Get
		End Property

		Public Overridable ReadOnly Property TemplateEntityUsingLettertemplate() As IEntityRelation
			Get
				Dim relation As IEntityRelation = New EntityRelation(RelationType.ManyToOne, "Template", False)

				' The letter's Lettertemplate field holds a Templateid and joins TemplateFields
				' here. LettertemplateRelations pairs LettertemplateFields.Templateid with the
				' same field as OneToOne.
				relation.AddEntityFieldPair(TemplateFields.Templateid, MailcampaignletterFields.Lettertemplate)
				relation.InheritanceInfoPkSideEntity = InheritanceInfoProviderSingleton.GetInstance().GetInheritanceInfo("TemplateEntity", False)
				relation.InheritanceInfoFkSideEntity = InheritanceInfoProviderSingleton.GetInstance().GetInheritanceInfo("MailcampaignletterEntity", True)
				Return relation
			End Get
		End Property

		''' <summary>
		''' Returns Nothing for every name.
		''' </summary>
		Public Overridable Function GetSubTypeRelation(subTypeEntityName As String) As IEntityRelation
			Return Nothing
		End Function

		Public Overridable Function GetSuperTypeRelation() As IEntityRelation
			Return Nothing
		End Function
	End Class
End Namespace
