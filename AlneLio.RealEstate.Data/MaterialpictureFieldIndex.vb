''' <summary>Enumeration used to specify a field by a numeric index in the Field() property of IEntity</summary>
Public Enum MaterialpictureFieldIndex
	''' <summary>
	''' Values count up from 0 in listed order: Materialpictureid is 0, Updateuser 6, AmountOfFields
	''' 7.
	''' </summary>
	Materialpictureid
	Material
	Picture
	Createtimestamp
	Updatetimestamp
	Createuser
	Updateuser
	''' <summary>It's the number of fields in the Materialpicture table/entity</summary>
	AmountOfFields
End Enum
