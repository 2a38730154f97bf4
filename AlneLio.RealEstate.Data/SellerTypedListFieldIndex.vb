''' <summary>Enumeration used to specify a field by a numeric index in the Field() property of IEntity</summary>
Public Enum SellerTypedListFieldIndex
	''' <summary>
	''' Values count from 0: Propertyid is 0, Sellby 6, AmountOfFields 7.
	''' </summary>
	Propertyid
	Sellerid
	SellerLeadtype
	SellerStatus
	Sellingreason
	SellerCalldate
	Sellby
	''' <summary>It's the number of fields in the SellerTypedList table/entity</summary>
	AmountOfFields
End Enum
