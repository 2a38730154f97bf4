''' <summary>Enumeration used to specify a field by a numeric index in the Field() property of IEntity</summary>
Public Enum PropertybuyerFieldIndex
	''' <summary>
	''' Values count from 0: Buyer is 0, Rentcredit 15, AmountOfFields 16.
	''' </summary>
	Buyer
	PropertyLead
	Createtimestamp
	Updatetimestamp
	Createuser
	Updateuser
	Offeramount
	Description
	Propertyvalue
	Offertype
	Cashamount
	Monthlypayment
	Interestrate
	Paymentschedule
	Downpayment
	Rentcredit
	''' <summary>It's the number of fields in the Propertybuyer table/entity</summary>
	AmountOfFields
End Enum
