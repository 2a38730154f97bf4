Imports System
Imports AlneLio.RealEstate.Data.HelperClasses
Imports AlneLio.RealEstate.Data.FactoryClasses
Imports AlneLio.RealEstate.Data.CollectionClasses
Imports AlneLio.RealEstate.Data.RelationClasses
Imports AlneLio.RealEstate.Data.InheritanceInfoProviders
Imports AlneLio.RealEstate.Data.DaoClasses
Imports AlneLio.RealEstate.Data.EntityClasses
Imports System.ComponentModel
Imports SD.LLBLGen.Pro.ORMSupportClasses
Namespace HelperClasses
''' <summary>Field Creation Class for entity PurchaseofferEntity</summary>
Public Class PurchaseofferFields
	''' <summary>Creates a new PurchaseofferFields.Purchaseofferid field instance</summary>
	Public Shared ReadOnly Property Purchaseofferid() As EntityField2 
 			Get
				' Nothing is cached, so each read goes through the factory again. Holding the
				' returned field in a local saves the repeated call when one field appears in
				' several predicates.
				Return CType(EntityFieldFactory.Create(PurchaseofferFieldIndex.Purchaseofferid), EntityField2)
			End Get
	End Property
	''' <summary>Creates a new PurchaseofferFields.Submissiondate field instance</summary>
	Public Shared ReadOnly Property Submissiondate() As EntityField2 
 			Get
				Return CType(EntityFieldFactory.Create(PurchaseofferFieldIndex.Submissiondate), EntityField2)
			End Get
	End Property
	''' <summary>Creates a new PurchaseofferFields.Offeramount field instance</summary>
	Public Shared ReadOnly Property Offeramount() As EntityField2 
 			Get
				' The CType conversion is checked only at run time. If the factory's return type
				' ever stops being EntityField2, this still compiles but throws when the property
				' is read.
				Return CType(EntityFieldFactory.Create(PurchaseofferFieldIndex.Offeramount), EntityField2)
			End Get
	End Property
	''' <summary>Creates a new PurchaseofferFields.Counterofferamount field instance</summary>
	Public Shared ReadOnly Property Counterofferamount() As EntityField2 
 			Get
				' Each Counter accessor passes its own PurchaseofferFieldIndex member. A predicate
				' on Counterofferamount therefore never reads Offeramount, and offer and counter
				' columns have to be filtered separately.
				Return CType(EntityFieldFactory.Create(PurchaseofferFieldIndex.Counterofferamount), EntityField2)
			End Get
	End Property
	''' <summary>Creates a new PurchaseofferFields.Counterofferdate field instance</summary>
	Public Shared ReadOnly Property Counterofferdate() As EntityField2 
 			Get
				Return CType(EntityFieldFactory.Create(PurchaseofferFieldIndex.Counterofferdate), EntityField2)
			End Get
	End Property
	''' <summary>Creates a new PurchaseofferFields.Description field instance</summary>
	Public Shared ReadOnly Property Description() As EntityField2 
 			Get
				Return CType(EntityFieldFactory.Create(PurchaseofferFieldIndex.Description), EntityField2)
			End Get
	End Property
	''' <summary>Creates a new PurchaseofferFields.Propertyvalue field instance</summary>
	Public Shared ReadOnly Property Propertyvalue() As EntityField2 
 			Get
				Return CType(EntityFieldFactory.Create(PurchaseofferFieldIndex.Propertyvalue), EntityField2)
			End Get
	End Property
	''' <summary>Creates a new PurchaseofferFields.Offertype field instance</summary>
	Public Shared ReadOnly Property Offertype() As EntityField2 
 			Get
				Return CType(EntityFieldFactory.Create(PurchaseofferFieldIndex.Offertype), EntityField2)
			End Get
	End Property
	''' <summary>Creates a new PurchaseofferFields.Cashamount field instance</summary>
	Public Shared ReadOnly Property Cashamount() As EntityField2 
 			Get
				Return CType(EntityFieldFactory.Create(PurchaseofferFieldIndex.Cashamount), EntityField2)
			End Get
	End Property
	''' <summary>Creates a new PurchaseofferFields.Monthlypayment field instance</summary>
	Public Shared ReadOnly Property Monthlypayment() As EntityField2 
 			Get
				Return CType(EntityFieldFactory.Create(PurchaseofferFieldIndex.Monthlypayment), EntityField2)
			End Get
	End Property
	''' <summary>Creates a new PurchaseofferFields.Interestrate field instance</summary>
	Public Shared ReadOnly Property Interestrate() As EntityField2 
 			Get
				Return CType(EntityFieldFactory.Create(PurchaseofferFieldIndex.Interestrate), EntityField2)
			End Get
	End Property
	''' <summary>Creates a new PurchaseofferFields.Paymentschedule field instance</summary>
	Public Shared ReadOnly Property Paymentschedule() As EntityField2 
 			Get
				Return CType(EntityFieldFactory.Create(PurchaseofferFieldIndex.Paymentschedule), EntityField2)
			End Get
	End Property
	''' <summary>Creates a new PurchaseofferFields.Countercashamount field instance</summary>
	Public Shared ReadOnly Property Countercashamount() As EntityField2 
 			Get
				' The same pairing holds for Countercashamount and Cashamount,
				' Countermonthlypayment and Monthlypayment, and Counterinterestrate and
				' Interestrate. Each pair has two distinct enum members.
				Return CType(EntityFieldFactory.Create(PurchaseofferFieldIndex.Countercashamount), EntityField2)
			End Get
	End Property
	''' <summary>Creates a new PurchaseofferFields.Countermonthlypayment field instance</summary>
	Public Shared ReadOnly Property Countermonthlypayment() As EntityField2 
 			Get
				Return CType(EntityFieldFactory.Create(PurchaseofferFieldIndex.Countermonthlypayment), EntityField2)
			End Get
	End Property
	''' <summary>Creates a new PurchaseofferFields.Counterinterestrate field instance</summary>
	Public Shared ReadOnly Property Counterinterestrate() As EntityField2 
 			Get
				Return CType(EntityFieldFactory.Create(PurchaseofferFieldIndex.Counterinterestrate), EntityField2)
			End Get
	End Property
	''' <summary>Creates a new PurchaseofferFields.Counterpaymentschedule field instance</summary>
	Public Shared ReadOnly Property Counterpaymentschedule() As EntityField2 
 			Get
				Return CType(EntityFieldFactory.Create(PurchaseofferFieldIndex.Counterpaymentschedule), EntityField2)
			End Get
	End Property
	''' <summary>Creates a new PurchaseofferFields.Updatetimestamp field instance</summary>
	Public Shared ReadOnly Property Updatetimestamp() As EntityField2 
 			Get
				' Updatetimestamp precedes Createtimestamp, and Downpayment follows the audit
				' fields. This order has no effect, since every field is selected by its enum
				' member.
				Return CType(EntityFieldFactory.Create(PurchaseofferFieldIndex.Updatetimestamp), EntityField2)
			End Get
	End Property
	''' <summary>Creates a new PurchaseofferFields.Createtimestamp field instance</summary>
	Public Shared ReadOnly Property Createtimestamp() As EntityField2 
 			Get
				Return CType(EntityFieldFactory.Create(PurchaseofferFieldIndex.Createtimestamp), EntityField2)
			End Get
	End Property
	''' <summary>Creates a new PurchaseofferFields.Updateuser field instance</summary>
	Public Shared ReadOnly Property Updateuser() As EntityField2 
 			Get
				Return CType(EntityFieldFactory.Create(PurchaseofferFieldIndex.Updateuser), EntityField2)
			End Get
	End Property
	''' <summary>Creates a new PurchaseofferFields.Createuser field instance</summary>
	Public Shared ReadOnly Property Createuser() As EntityField2 
 			Get
				Return CType(EntityFieldFactory.Create(PurchaseofferFieldIndex.Createuser), EntityField2)
			End Get
	End Property
	''' <summary>Creates a new PurchaseofferFields.Downpayment field instance</summary>
	Public Shared ReadOnly Property Downpayment() As EntityField2 
 			Get
				Return CType(EntityFieldFactory.Create(PurchaseofferFieldIndex.Downpayment), EntityField2)
			End Get
	End Property
	''' <summary>Creates a new PurchaseofferFields.Rentcredit field instance</summary>
	Public Shared ReadOnly Property Rentcredit() As EntityField2 
 			Get
				Return CType(EntityFieldFactory.Create(PurchaseofferFieldIndex.Rentcredit), EntityField2)
			End Get
	End Property
	''' <summary>Creates a new PurchaseofferFields.Counterrentcredit field instance</summary>
	Public Shared ReadOnly Property Counterrentcredit() As EntityField2 
 			Get
				Return CType(EntityFieldFactory.Create(PurchaseofferFieldIndex.Counterrentcredit), EntityField2)
			End Get
	End Property
	''' <summary>Creates a new PurchaseofferFields.Discriminator field instance</summary>
	Public Shared ReadOnly Property Discriminator() As EntityField2 
 			Get
				' Callers must use the spelling Discriminator here, as in PurchaseofferFieldIndex.
				' PropertyReportFields, PurchasetemplateFields and RehabReportFields use
				' Descriminator.
				Return CType(EntityFieldFactory.Create(PurchaseofferFieldIndex.Discriminator), EntityField2)
			End Get
	End Property
	''' <summary>Creates a new PurchaseofferFields.Propertylead field instance</summary>
	Public Shared ReadOnly Property Propertylead() As EntityField2 
 			Get
				Return CType(EntityFieldFactory.Create(PurchaseofferFieldIndex.Propertylead), EntityField2)
			End Get
	End Property

End Class
End Namespace
