''' <summary>Enumeration used to specify a field by a numeric index in the Field() property of IEntity</summary>
Public Enum PropertypictureFieldIndex
	''' <summary>
	''' Values count from 0: Propertypictureid is 0, Updateuser 6, AmountOfFields 7.
	''' </summary>
	Propertypictureid
	Propertyid
	Picture
	Createtimestamp
	Updatetimestamp
	Createuser
	Updateuser
	''' <summary>It's the number of fields in the Propertypicture table/entity</summary>
	AmountOfFields
End Enum
