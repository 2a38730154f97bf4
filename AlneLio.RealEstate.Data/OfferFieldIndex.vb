''' <summary>Enumeration used to specify a field by a numeric index in the Field() property of IEntity</summary>
Public Enum OfferFieldIndex
	''' <summary>
	''' Values count from 0 in listed order: Discriminator is 23 and AmountOfFields 24. Inserting or
	''' moving a member shifts every later value.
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
	''' <summary>It's the number of fields in the Offer table/entity</summary>
	AmountOfFields
End Enum
