''' <summary>Enumeration used to specify a field by a numeric index in the Field() property of IEntity</summary>
Public Enum PropertyTypedListFieldIndex
	''' <summary>
	''' Values count from 0: Propertyleadid is 0, Comparableid 14, AmountOfFields 15.
	''' </summary>
	Propertyleadid
	Leadtype
	Status
	Priority
	Purchasedate
	Vacant
	Askingprice
	Equity
	Shortsalefmv
	Lockboxcode
	Casenumber
	Windowquantity
	Doorquantity
	GaragedoorQuantity
	Comparableid
	''' <summary>It's the number of fields in the PropertyTypedList table/entity</summary>
	AmountOfFields
End Enum
