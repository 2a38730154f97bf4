Imports System
Imports SD.LLBLGen.Pro.ORMSupportClasses
Imports AlneLio.RealEstate.Data.FactoryClasses
Imports AlneLio.RealEstate.Data.RelationClasses



Namespace HelperClasses

	''' <summary>
	''' Field Creation Class for entity MailcampaignletterEntity
	''' </summary>
	Public  Class MailcampaignletterFields

		''' <summary>
		''' Creates a new MailcampaignletterFields.Mailcampaign field instance
		''' </summary>
		Public Shared ReadOnly Property Mailcampaign() As EntityField2 
			Get
				' This class declares no constructor, so Visual Basic supplies a public one; an
				' instance can be created but adds nothing, since every member is Shared.
				Return CType(EntityFieldFactory.Create(MailcampaignletterFieldIndex.Mailcampaign),EntityField2)
			End Get
		End Property

		''' <summary>
		''' Creates a new MailcampaignletterFields.Lettertemplate field instance
		''' </summary>
		Public Shared ReadOnly Property Lettertemplate() As EntityField2 
			Get
				Return CType(EntityFieldFactory.Create(MailcampaignletterFieldIndex.Lettertemplate),EntityField2)
			End Get
		End Property

		''' <summary>
		''' Creates a new MailcampaignletterFields.Maildays field instance
		''' </summary>
		Public Shared ReadOnly Property Maildays() As EntityField2 
			Get
				' Maildays comes back as a plain EntityField2; the cast checks only the field
				' class, not the column's data type, so comparing it to a value of the wrong type
				' is not caught here.
				Return CType(EntityFieldFactory.Create(MailcampaignletterFieldIndex.Maildays),EntityField2)
			End Get
		End Property

		''' <summary>
		''' Creates a new MailcampaignletterFields.Updatetimestamp field instance
		''' </summary>
		Public Shared ReadOnly Property Updatetimestamp() As EntityField2 
			Get
				Return CType(EntityFieldFactory.Create(MailcampaignletterFieldIndex.Updatetimestamp),EntityField2)
			End Get
		End Property

		''' <summary>
		''' Creates a new MailcampaignletterFields.Createtimestamp field instance
		''' </summary>
		Public Shared ReadOnly Property Createtimestamp() As EntityField2 
			Get
				Return CType(EntityFieldFactory.Create(MailcampaignletterFieldIndex.Createtimestamp),EntityField2)
			End Get
		End Property

		''' <summary>
		''' Creates a new MailcampaignletterFields.Updateuser field instance
		''' </summary>
		Public Shared ReadOnly Property Updateuser() As EntityField2 
			Get
				Return CType(EntityFieldFactory.Create(MailcampaignletterFieldIndex.Updateuser),EntityField2)
			End Get
		End Property

		''' <summary>
		''' Creates a new MailcampaignletterFields.Createuser field instance
		''' </summary>
		Public Shared ReadOnly Property Createuser() As EntityField2 
			Get
				Return CType(EntityFieldFactory.Create(MailcampaignletterFieldIndex.Createuser),EntityField2)
			End Get
		End Property

		''' <summary>
		''' Creates a new MailcampaignletterFields.Mailcampaignletterid field instance
		''' </summary>
		Public Shared ReadOnly Property Mailcampaignletterid() As EntityField2 
			Get
				' The id accessor sits last here; declaration order is irrelevant because only the
				' MailcampaignletterFieldIndex member passed in selects the field.
				Return CType(EntityFieldFactory.Create(MailcampaignletterFieldIndex.Mailcampaignletterid),EntityField2)
			End Get
		End Property


	End Class

End Namespace
