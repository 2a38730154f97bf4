''' <summary>Enumeration used to specify a field by a numeric index in the Field() property of IEntity</summary>
Public Enum PropertyComparableTypedListFieldIndex
	''' <summary>
	''' Values count from 0: Comparablepropertyid is 0, Propertyid 3, AmountOfFields 4.
	''' </summary>
	Comparablepropertyid
	ComparableDatesold
	ComparablePricesold
	Propertyid
	''' <summary>It's the number of fields in the PropertyComparableTypedList table/entity</summary>
	AmountOfFields
End Enum
