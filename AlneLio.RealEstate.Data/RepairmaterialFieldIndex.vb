''' <summary>Enumeration used to specify a field by a numeric index in the Field() property of IEntity</summary>
Public Enum RepairmaterialFieldIndex
	''' <summary>
	''' Values count from 0: Repair is 0, Quantity 9, AmountOfFields 10.
	''' </summary>
	Repair
	Material
	Deliverydate
	Materialcost
	Invoicenumber
	Createtimestamp
	Updatetimestamp
	Createuser
	Updateuser
	Quantity
	''' <summary>It's the number of fields in the Repairmaterial table/entity</summary>
	AmountOfFields
End Enum
