''' <summary>Enumeration used to specify a field by a numeric index in the Field() property of IEntity</summary>
Public Enum PropertyChartFieldIndex
	''' <summary>
	''' Values count from 0: Chartid is 0, Descriminator 8, AmountOfFields 9.
	''' </summary>
	Chartid
	Name
	Description
	Charttype
	Createtimestamp
	Updatetimestamp
	Createuser
	Updateuser
	Descriminator
	''' <summary>It's the number of fields in the PropertyChart table/entity</summary>
	AmountOfFields
End Enum
