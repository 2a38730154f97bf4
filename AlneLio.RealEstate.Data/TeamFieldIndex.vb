''' <summary>Enumeration used to specify a field by a numeric index in the Field() property of IEntity</summary>
Public Enum TeamFieldIndex
	''' <summary>
	''' Contactid through Marketing hold 0 to 19. Teamid is 20, Companyname 22, AmountOfFields 23.
	''' </summary>
	Contactid
	Name
	Address
	City
	State
	Zip
	County
	Phone
	Fax
	Workphone
	Mobile
	Email
	Updatetimestamp
	Createtimestamp
	Updateuser
	Createuser
	Firstname
	Lastname
	Website
	Marketing
	Teamid
	Profession
	Companyname
	''' <summary>It's the number of fields in the Team table/entity</summary>
	AmountOfFields
	' Names the merge fields and imports use for the same fields.
	ProfessionID = Profession
End Enum
