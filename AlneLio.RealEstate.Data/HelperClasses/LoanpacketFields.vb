Imports System
Imports SD.LLBLGen.Pro.ORMSupportClasses
Imports AlneLio.RealEstate.Data.FactoryClasses
Imports AlneLio.RealEstate.Data.RelationClasses



Namespace HelperClasses

	''' <summary>
	''' Field Creation Class for entity LoanpacketEntity
	''' </summary>
	Public  Class LoanpacketFields

		''' <summary>
		''' Creates a new LoanpacketFields.Loanpacketid field instance
		''' </summary>
		Public Shared ReadOnly Property Loanpacketid() As EntityField2 
			Get
				' Each read calls the factory again and nothing is kept in a shared field, so code
				' that needs one field object in both a filter and a sort should hold its own
				' reference instead of reading the property twice.
				Return CType(EntityFieldFactory.Create(LoanpacketFieldIndex.Loanpacketid),EntityField2)
			End Get
		End Property

		''' <summary>
		''' Creates a new LoanpacketFields.Team field instance
		''' </summary>
		Public Shared ReadOnly Property Team() As EntityField2 
			Get
				' CType throws InvalidCastException if the factory returns any type other than
				' EntityField2, and passes Nothing through unchanged, so a null result reaches the
				' caller's predicate.
				Return CType(EntityFieldFactory.Create(LoanpacketFieldIndex.Team),EntityField2)
			End Get
		End Property

		''' <summary>
		''' Creates a new LoanpacketFields.Buyer field instance
		''' </summary>
		Public Shared ReadOnly Property Buyer() As EntityField2 
			Get
				Return CType(EntityFieldFactory.Create(LoanpacketFieldIndex.Buyer),EntityField2)
			End Get
		End Property

		''' <summary>
		''' Creates a new LoanpacketFields.Datecompleted field instance
		''' </summary>
		Public Shared ReadOnly Property Datecompleted() As EntityField2 
			Get
				' The enum member, not the property name, picks the field; renaming one without
				' the other leaves the names disagreeing while the query still targets the member
				' given here.
				Return CType(EntityFieldFactory.Create(LoanpacketFieldIndex.Datecompleted),EntityField2)
			End Get
		End Property

		''' <summary>
		''' Creates a new LoanpacketFields.Datesubmitted field instance
		''' </summary>
		Public Shared ReadOnly Property Datesubmitted() As EntityField2 
			Get
				Return CType(EntityFieldFactory.Create(LoanpacketFieldIndex.Datesubmitted),EntityField2)
			End Get
		End Property

		''' <summary>
		''' Creates a new LoanpacketFields.Note field instance
		''' </summary>
		Public Shared ReadOnly Property Note() As EntityField2 
			Get
				Return CType(EntityFieldFactory.Create(LoanpacketFieldIndex.Note),EntityField2)
			End Get
		End Property

		''' <summary>
		''' Creates a new LoanpacketFields.Createtimestamp field instance
		''' </summary>
		Public Shared ReadOnly Property Createtimestamp() As EntityField2 
			Get
				Return CType(EntityFieldFactory.Create(LoanpacketFieldIndex.Createtimestamp),EntityField2)
			End Get
		End Property

		''' <summary>
		''' Creates a new LoanpacketFields.Updatetimestamp field instance
		''' </summary>
		Public Shared ReadOnly Property Updatetimestamp() As EntityField2 
			Get
				Return CType(EntityFieldFactory.Create(LoanpacketFieldIndex.Updatetimestamp),EntityField2)
			End Get
		End Property

		''' <summary>
		''' Creates a new LoanpacketFields.Createuser field instance
		''' </summary>
		Public Shared ReadOnly Property Createuser() As EntityField2 
			Get
				Return CType(EntityFieldFactory.Create(LoanpacketFieldIndex.Createuser),EntityField2)
			End Get
		End Property

		''' <summary>
		''' Creates a new LoanpacketFields.Updateuser field instance
		''' </summary>
		Public Shared ReadOnly Property Updateuser() As EntityField2 
			Get
				Return CType(EntityFieldFactory.Create(LoanpacketFieldIndex.Updateuser),EntityField2)
			End Get
		End Property

		''' <summary>
		''' Creates a new LoanpacketFields.Datepurchased field instance
		''' </summary>
		Public Shared ReadOnly Property Datepurchased() As EntityField2 
			Get
				' Only LoanpacketFieldIndex values appear in this class; passing another entity's
				' index would pick a field from that entity instead.
				Return CType(EntityFieldFactory.Create(LoanpacketFieldIndex.Datepurchased),EntityField2)
			End Get
		End Property

		''' <summary>
		''' Creates a new LoanpacketFields.Purchaseamount field instance
		''' </summary>
		Public Shared ReadOnly Property Purchaseamount() As EntityField2 
			Get
				' Property order in this class has no effect on the field chosen; only the index
				' argument matters.
				Return CType(EntityFieldFactory.Create(LoanpacketFieldIndex.Purchaseamount),EntityField2)
			End Get
		End Property

		''' <summary>
		''' Creates a new LoanpacketFields.Downpayment field instance
		''' </summary>
		Public Shared ReadOnly Property Downpayment() As EntityField2 
			Get
				Return CType(EntityFieldFactory.Create(LoanpacketFieldIndex.Downpayment),EntityField2)
			End Get
		End Property

		''' <summary>
		''' Creates a new LoanpacketFields.Appraisalamount field instance
		''' </summary>
		Public Shared ReadOnly Property Appraisalamount() As EntityField2 
			Get
				Return CType(EntityFieldFactory.Create(LoanpacketFieldIndex.Appraisalamount),EntityField2)
			End Get
		End Property

		''' <summary>
		''' Creates a new LoanpacketFields.Appraisaldate field instance
		''' </summary>
		Public Shared ReadOnly Property Appraisaldate() As EntityField2 
			Get
				Return CType(EntityFieldFactory.Create(LoanpacketFieldIndex.Appraisaldate),EntityField2)
			End Get
		End Property

		''' <summary>
		''' Creates a new LoanpacketFields.Propertylead field instance
		''' </summary>
		Public Shared ReadOnly Property Propertylead() As EntityField2 
			Get
				Return CType(EntityFieldFactory.Create(LoanpacketFieldIndex.Propertylead),EntityField2)
			End Get
		End Property


	End Class

End Namespace
