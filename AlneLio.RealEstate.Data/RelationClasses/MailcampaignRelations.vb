' Holds the single relation of the Mailcampaign entity, from a campaign to its many campaign
' letters. It exposes that relation on its own and through GetAllRelations.
Imports System
Imports System.Collections.Generic
Imports SD.LLBLGen.Pro.ORMSupportClasses
Imports AlneLio.RealEstate.Data.HelperClasses
Imports AlneLio.RealEstate.Data.FactoryClasses

Namespace RelationClasses
	''' <summary>
	''' Implements the relations factory for the entity: Mailcampaign.<br/><br/>
	''' </summary>
	Public Class MailcampaignRelations
		''' <summary>
		''' Returns a one-entry list, new on each call.
		''' </summary>
		Public Overridable Function GetAllRelations() As List(Of IEntityRelation)
			Dim toReturn As New List(Of IEntityRelation)()
			toReturn.Add(Me.MailcampaignletterEntityUsingMailcampaign)
			Return toReturn
		End Function

		Public Overridable ReadOnly Property MailcampaignletterEntityUsingMailcampaign() As IEntityRelation
			Get
				' A campaign with Mailcampaignid 2 owns every campaign letter whose Mailcampaign
				' field is 2. MailcampaignletterRelations holds the same pair as ManyToOne.
				Dim relation As IEntityRelation = New EntityRelation(RelationType.OneToMany, "Mailcampaignletter", True)

				relation.AddEntityFieldPair(MailcampaignFields.Mailcampaignid, MailcampaignletterFields.Mailcampaign)
				relation.InheritanceInfoPkSideEntity = InheritanceInfoProviderSingleton.GetInstance().GetInheritanceInfo("MailcampaignEntity", True)
				relation.InheritanceInfoFkSideEntity = InheritanceInfoProviderSingleton.GetInstance().GetInheritanceInfo("MailcampaignletterEntity", False)
				Return relation
			End Get
		End Property

		''' <summary>
		''' Returns Nothing for any name.
		''' </summary>
		Public Overridable Function GetSubTypeRelation(subTypeEntityName As String) As IEntityRelation
			Return Nothing
		End Function

		''' <summary>
		''' Returns Nothing, so no super-type relation is reported.
		''' </summary>
		Public Overridable Function GetSuperTypeRelation() As IEntityRelation
			Return Nothing
		End Function
	End Class
End Namespace
