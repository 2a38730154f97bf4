''' <summary>Enumeration used to specify a field by a numeric index in the Field() property of IEntity</summary>
Public Enum PropertyownerFieldIndex
	''' <summary>
	''' Values count from 0: Seller is 0, Updateuser 5, AmountOfFields 6.
	''' </summary>
	Seller
	Propertyid
	Createtimestamp
	Updatetimestamp
	Createuser
	Updateuser
	''' <summary>It's the number of fields in the Propertyowner table/entity</summary>
	AmountOfFields
End Enum
