''' <summary>Enumeration used to specify a field by a numeric index in the Field() property of IEntity</summary>
Public Enum PropertycomparableFieldIndex
	''' <summary>
	''' Only two positions: Propertyid is 0, Comparableid 1, AmountOfFields 2.
	''' </summary>
	Propertyid
	Comparableid
	''' <summary>It's the number of fields in the Propertycomparable table/entity</summary>
	AmountOfFields
End Enum
