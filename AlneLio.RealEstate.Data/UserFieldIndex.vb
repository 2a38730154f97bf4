''' <summary>Enumeration used to specify a field by a numeric index in the Field() property of IEntity</summary>
Public Enum UserFieldIndex
	''' <summary>
	''' Values count from 0 in listed order: Userid is 0, Password 1, Skin 17, AmountOfFields 18.
	''' </summary>
	Userid
	Password
	Companyname
	Website
	Updatetimestamp
	Createtimestamp
	Address
	City
	State
	Zip
	Phone
	Mobile
	Fax
	Email
	Name
	Firstname
	Lastname
	Skin
	''' <summary>It's the number of fields in the User table/entity</summary>
	AmountOfFields
	' Names the merge fields and imports use for the same fields.
	FullName = Name : StateID = State : ZipCode = Zip : EmailAddress = Email
End Enum
