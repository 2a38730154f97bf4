''' <summary>Enumeration used to specify a field by a numeric index in the Field() property of IEntity</summary>
Public Enum ShortsaleformFieldIndex
	''' <summary>
	''' Shortsaleformid sits at position 4, not 0. Note is 8 and AmountOfFields is 9.
	''' </summary>
	Shortsale
	Requirementname
	Updateuser
	Createuser
	Shortsaleformid
	Datecompleted
	Createtimestamp
	Updatetimestamp
	Note
	''' <summary>It's the number of fields in the Shortsaleform table/entity</summary>
	AmountOfFields
End Enum
