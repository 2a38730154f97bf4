''' <summary>Enumeration used to specify a field by a numeric index in the Field() property of IEntity</summary>
Public Enum ShortsalecomparableFieldIndex
	''' <summary>
	''' Values count from 0: Propertyid is 0, Updateuser 5, AmountOfFields 6.
	''' </summary>
	Propertyid
	Comparable
	Createtimestamp
	Updatetimestamp
	Createuser
	Updateuser
	''' <summary>It's the number of fields in the Shortsalecomparable table/entity</summary>
	AmountOfFields
End Enum
