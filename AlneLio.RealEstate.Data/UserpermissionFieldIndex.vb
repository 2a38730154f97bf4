''' <summary>Enumeration used to specify a field by a numeric index in the Field() property of IEntity</summary>
Public Enum UserpermissionFieldIndex
	UserFunction
	Viewall
	''' <summary>
	''' Brackets let New and Open serve as member names. Their values are 2 and 3, and
	''' AmountOfFields is 9.
	''' </summary>
	[New]
	[Open]
	User
	Createtimestamp
	Updatetimestamp
	Createuser
	Updateuser
	''' <summary>It's the number of fields in the Userpermission table/entity</summary>
	AmountOfFields
End Enum
