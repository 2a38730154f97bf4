Imports SD.LLBLGen.Pro.ORMSupportClasses
Imports AlneLio.RealEstate.Data.HelperClasses
Imports System

Namespace EntityClasses
	Partial Public Class ShortsaletemplateEntity


		''' <summary>Member names of referenced entities via navigator properties.</summary>
		Public NotInheritable Class MemberNames
			''' <summary>Member name Letterschedule</summary>
			Public Shared ReadOnly Letterschedule As String = "Letterschedule"
			''' <summary>Member name Mailcampaignletter</summary>
			Public Shared ReadOnly Mailcampaignletter As String = "Mailcampaignletter"
			''' <summary>Member name LettercampaignCollectionViaLetterschedule</summary>
			Public Shared ReadOnly LettercampaignCollectionViaLetterschedule As String = "LettercampaignCollectionViaLetterschedule"
			''' <summary>Member name MailcampaignCollectionViaMailcampaignletter</summary>
			Public Shared ReadOnly MailcampaignCollectionViaMailcampaignletter As String = "MailcampaignCollectionViaMailcampaignletter"
			''' <summary>Member name Document</summary>
			Public Shared ReadOnly Document As String = "Document"

			Private Sub New()
			End Sub
		End Class

	End Class
End Namespace
