''' <summary>Enumeration used to specify a field by a numeric index in the Field() property of IEntity</summary>
Public Enum NoteFieldIndex
	''' <summary>
	''' Values count from 0, so Lien is 10 and AmountOfFields is 11.
	''' </summary>
	Noteid
	Note
	Notedate
	Updatetimestamp
	Createtimestamp
	Createuser
	Updateuser
	Contact
	Propertyid
	Repair
	Lien
	''' <summary>It's the number of fields in the Note table/entity</summary>
	AmountOfFields
End Enum
