''' <summary>Enumeration used to specify a field by a numeric index in the Field() property of IEntity</summary>
Public Enum PrivateLenderScriptFieldIndex
	''' <summary>
	''' Values count from 0, so Discriminator is 7 and AmountOfFields is 8.
	''' </summary>
	Scriptid
	Scriptname
	Createtimestamp
	Updatetimestamp
	Createuser
	Updateuser
	Category
	Discriminator
	''' <summary>It's the number of fields in the PrivateLenderScript table/entity</summary>
	AmountOfFields
End Enum
