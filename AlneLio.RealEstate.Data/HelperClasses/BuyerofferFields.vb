Imports System
Imports System.ComponentModel
Imports SD.LLBLGen.Pro.ORMSupportClasses
Imports AlneLio.RealEstate.Data.FactoryClasses
Imports AlneLio.RealEstate.Data.HelperClasses

Namespace HelperClasses
	''' <summary>Field Creation Class for entity BuyerofferEntity</summary>
	Public Class BuyerofferFields
		''' <summary>Creates a new BuyerofferFields.Purchaseofferid field instance</summary>
		Public Shared ReadOnly Property Purchaseofferid() As EntityField2
			Get
				' The property takes its name from BuyerofferFieldIndex.Purchaseofferid rather
				' than from the class name, so both have to change together.
				Return EntityFieldFactory.Create(BuyerofferFieldIndex.Purchaseofferid)
			End Get
		End Property
		''' <summary>Creates a new BuyerofferFields.Submissiondate field instance</summary>
		Public Shared ReadOnly Property Submissiondate() As EntityField2
			Get
				Return EntityFieldFactory.Create(BuyerofferFieldIndex.Submissiondate)
			End Get
		End Property
		''' <summary>Creates a new BuyerofferFields.Offeramount field instance</summary>
		Public Shared ReadOnly Property Offeramount() As EntityField2
			Get
				Return EntityFieldFactory.Create(BuyerofferFieldIndex.Offeramount)
			End Get
		End Property
		''' <summary>Creates a new BuyerofferFields.Counterofferamount field instance</summary>
		Public Shared ReadOnly Property Counterofferamount() As EntityField2
			Get
				' Most offer values have a counter twin, such as Offeramount and
				' Counterofferamount or Cashamount and Countercashamount. The twins differ only in
				' the enum member passed, so an argument swapped between them still compiles and
				' returns the other side of the offer.
				Return EntityFieldFactory.Create(BuyerofferFieldIndex.Counterofferamount)
			End Get
		End Property
		''' <summary>Creates a new BuyerofferFields.Counterofferdate field instance</summary>
		Public Shared ReadOnly Property Counterofferdate() As EntityField2
			Get
				Return EntityFieldFactory.Create(BuyerofferFieldIndex.Counterofferdate)
			End Get
		End Property
		''' <summary>Creates a new BuyerofferFields.Description field instance</summary>
		Public Shared ReadOnly Property Description() As EntityField2
			Get
				Return EntityFieldFactory.Create(BuyerofferFieldIndex.Description)
			End Get
		End Property
		''' <summary>Creates a new BuyerofferFields.Propertyvalue field instance</summary>
		Public Shared ReadOnly Property Propertyvalue() As EntityField2
			Get
				Return EntityFieldFactory.Create(BuyerofferFieldIndex.Propertyvalue)
			End Get
		End Property
		''' <summary>Creates a new BuyerofferFields.Offertype field instance</summary>
		Public Shared ReadOnly Property Offertype() As EntityField2
			Get
				Return EntityFieldFactory.Create(BuyerofferFieldIndex.Offertype)
			End Get
		End Property
		''' <summary>Creates a new BuyerofferFields.Cashamount field instance</summary>
		Public Shared ReadOnly Property Cashamount() As EntityField2
			Get
				Return EntityFieldFactory.Create(BuyerofferFieldIndex.Cashamount)
			End Get
		End Property
		''' <summary>Creates a new BuyerofferFields.Monthlypayment field instance</summary>
		Public Shared ReadOnly Property Monthlypayment() As EntityField2
			Get
				Return EntityFieldFactory.Create(BuyerofferFieldIndex.Monthlypayment)
			End Get
		End Property
		''' <summary>Creates a new BuyerofferFields.Interestrate field instance</summary>
		Public Shared ReadOnly Property Interestrate() As EntityField2
			Get
				Return EntityFieldFactory.Create(BuyerofferFieldIndex.Interestrate)
			End Get
		End Property
		''' <summary>Creates a new BuyerofferFields.Paymentschedule field instance</summary>
		Public Shared ReadOnly Property Paymentschedule() As EntityField2
			Get
				Return EntityFieldFactory.Create(BuyerofferFieldIndex.Paymentschedule)
			End Get
		End Property
		''' <summary>Creates a new BuyerofferFields.Countercashamount field instance</summary>
		Public Shared ReadOnly Property Countercashamount() As EntityField2
			Get
				Return EntityFieldFactory.Create(BuyerofferFieldIndex.Countercashamount)
			End Get
		End Property
		''' <summary>Creates a new BuyerofferFields.Countermonthlypayment field instance</summary>
		Public Shared ReadOnly Property Countermonthlypayment() As EntityField2
			Get
				Return EntityFieldFactory.Create(BuyerofferFieldIndex.Countermonthlypayment)
			End Get
		End Property
		''' <summary>Creates a new BuyerofferFields.Counterinterestrate field instance</summary>
		Public Shared ReadOnly Property Counterinterestrate() As EntityField2
			Get
				Return EntityFieldFactory.Create(BuyerofferFieldIndex.Counterinterestrate)
			End Get
		End Property
		''' <summary>Creates a new BuyerofferFields.Counterpaymentschedule field instance</summary>
		Public Shared ReadOnly Property Counterpaymentschedule() As EntityField2
			Get
				Return EntityFieldFactory.Create(BuyerofferFieldIndex.Counterpaymentschedule)
			End Get
		End Property
		''' <summary>Creates a new BuyerofferFields.Updatetimestamp field instance</summary>
		Public Shared ReadOnly Property Updatetimestamp() As EntityField2
			Get
				Return EntityFieldFactory.Create(BuyerofferFieldIndex.Updatetimestamp)
			End Get
		End Property
		''' <summary>Creates a new BuyerofferFields.Createtimestamp field instance</summary>
		Public Shared ReadOnly Property Createtimestamp() As EntityField2
			Get
				Return EntityFieldFactory.Create(BuyerofferFieldIndex.Createtimestamp)
			End Get
		End Property
		''' <summary>Creates a new BuyerofferFields.Updateuser field instance</summary>
		Public Shared ReadOnly Property Updateuser() As EntityField2
			Get
				Return EntityFieldFactory.Create(BuyerofferFieldIndex.Updateuser)
			End Get
		End Property
		''' <summary>Creates a new BuyerofferFields.Createuser field instance</summary>
		Public Shared ReadOnly Property Createuser() As EntityField2
			Get
				Return EntityFieldFactory.Create(BuyerofferFieldIndex.Createuser)
			End Get
		End Property
		''' <summary>Creates a new BuyerofferFields.Downpayment field instance</summary>
		Public Shared ReadOnly Property Downpayment() As EntityField2
			Get
				' Downpayment has no counter twin in this class, unlike Rentcredit below. A
				' counter-offer down payment therefore cannot be reached through these helpers.
				Return EntityFieldFactory.Create(BuyerofferFieldIndex.Downpayment)
			End Get
		End Property
		''' <summary>Creates a new BuyerofferFields.Rentcredit field instance</summary>
		Public Shared ReadOnly Property Rentcredit() As EntityField2
			Get
				Return EntityFieldFactory.Create(BuyerofferFieldIndex.Rentcredit)
			End Get
		End Property
		''' <summary>Creates a new BuyerofferFields.Counterrentcredit field instance</summary>
		Public Shared ReadOnly Property Counterrentcredit() As EntityField2
			Get
				Return EntityFieldFactory.Create(BuyerofferFieldIndex.Counterrentcredit)
			End Get
		End Property
		''' <summary>Creates a new BuyerofferFields.Discriminator field instance</summary>
		Public Shared ReadOnly Property Discriminator() As EntityField2
			Get
				' Discriminator is spelled this way in BuyerofferFieldIndex, while
				' BuyerReportFields uses Descriminator for its own index. Code written against
				' either class must use that class's spelling.
				Return EntityFieldFactory.Create(BuyerofferFieldIndex.Discriminator)
			End Get
		End Property
		''' <summary>Creates a new BuyerofferFields.Propertylead field instance</summary>
		Public Shared ReadOnly Property Propertylead() As EntityField2
			Get
				Return EntityFieldFactory.Create(BuyerofferFieldIndex.Propertylead)
			End Get
		End Property
		''' <summary>Creates a new BuyerofferFields.Contact field instance</summary>
		Public Shared ReadOnly Property Contact() As EntityField2
			Get
				Return EntityFieldFactory.Create(BuyerofferFieldIndex.Contact)
			End Get
		End Property
	End Class

End Namespace
