''' <summary>Enumeration used to specify a field by a numeric index in the Field() property of IEntity</summary>
Public Enum PurchaseofferFieldIndex
	''' <summary>
	''' Purchaseofferid through Discriminator match OfferFieldIndex values 0 to 23.
	''' </summary>
	Purchaseofferid
	Submissiondate
	Offeramount
	Counterofferamount
	Counterofferdate
	Description
	Propertyvalue
	Offertype
	Cashamount
	Monthlypayment
	Interestrate
	Paymentschedule
	Countercashamount
	Countermonthlypayment
	Counterinterestrate
	Counterpaymentschedule
	Updatetimestamp
	Createtimestamp
	Updateuser
	Createuser
	Downpayment
	Rentcredit
	Counterrentcredit
	Discriminator
	''' <summary>
	''' Propertylead adds position 24, making AmountOfFields 25.
	''' </summary>
	Propertylead
	''' <summary>It's the number of fields in the Purchaseoffer table/entity</summary>
	AmountOfFields
End Enum
