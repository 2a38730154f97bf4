Imports System
Imports SD.LLBLGen.Pro.ORMSupportClasses
Imports AlneLio.RealEstate.Data.FactoryClasses
Imports AlneLio.RealEstate.Data.RelationClasses



Namespace HelperClasses

	''' <summary>
	''' Field Creation Class for entity MailcampaignEntity
	''' </summary>
	Public  Class MailcampaignFields

		''' <summary>
		''' Creates a new MailcampaignFields.Mailcampaignid field instance
		''' </summary>
		Public Shared ReadOnly Property Mailcampaignid() As EntityField2 
			Get
				' The property has no setter and no backing field, so every access goes through
				' the factory with the same MailcampaignFieldIndex value.
				Return CType(EntityFieldFactory.Create(MailcampaignFieldIndex.Mailcampaignid),EntityField2)
			End Get
		End Property

		''' <summary>
		''' Creates a new MailcampaignFields.Updatetimestamp field instance
		''' </summary>
		Public Shared ReadOnly Property Updatetimestamp() As EntityField2 
			Get
				Return CType(EntityFieldFactory.Create(MailcampaignFieldIndex.Updatetimestamp),EntityField2)
			End Get
		End Property

		''' <summary>
		''' Creates a new MailcampaignFields.Createtimestamp field instance
		''' </summary>
		Public Shared ReadOnly Property Createtimestamp() As EntityField2 
			Get
				Return CType(EntityFieldFactory.Create(MailcampaignFieldIndex.Createtimestamp),EntityField2)
			End Get
		End Property

		''' <summary>
		''' Creates a new MailcampaignFields.Updateuser field instance
		''' </summary>
		Public Shared ReadOnly Property Updateuser() As EntityField2 
			Get
				Return CType(EntityFieldFactory.Create(MailcampaignFieldIndex.Updateuser),EntityField2)
			End Get
		End Property

		''' <summary>
		''' Creates a new MailcampaignFields.Createuser field instance
		''' </summary>
		Public Shared ReadOnly Property Createuser() As EntityField2 
			Get
				Return CType(EntityFieldFactory.Create(MailcampaignFieldIndex.Createuser),EntityField2)
			End Get
		End Property

		''' <summary>
		''' Creates a new MailcampaignFields.Name field instance
		''' </summary>
		Public Shared ReadOnly Property Name() As EntityField2 
			Get
				' Name here resolves through MailcampaignFieldIndex.Name, not MaterialFields.Name;
				' the classes share member names but each passes its own entity's index.
				Return CType(EntityFieldFactory.Create(MailcampaignFieldIndex.Name),EntityField2)
			End Get
		End Property

		''' <summary>
		''' Creates a new MailcampaignFields.Description field instance
		''' </summary>
		Public Shared ReadOnly Property Description() As EntityField2 
			Get
				' A cast failure surfaces as InvalidCastException on the first read of a property,
				' not when the class loads, because nothing is evaluated until a property is read.
				Return CType(EntityFieldFactory.Create(MailcampaignFieldIndex.Description),EntityField2)
			End Get
		End Property


	End Class

End Namespace
