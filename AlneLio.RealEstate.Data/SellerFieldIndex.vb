''' <summary>Enumeration used to specify a field by a numeric index in the Field() property of IEntity</summary>
Public Enum SellerFieldIndex
	''' <summary>
	''' Contactid through Marketing hold 0 to 19, and Sellerid is 20.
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
	Sellerid
	Leadtype
	Status
	Sellingreason
	Calldate
	Sellby
	''' <summary>
	''' Brackets escape the Module keyword. Its value is 26 and AmountOfFields is 27.
	''' </summary>
	[Module]
	''' <summary>It's the number of fields in the Seller table/entity</summary>
	AmountOfFields
	' Names the merge fields and imports use for the same fields.
	LeadTypeID = Leadtype : SellReason = Sellingreason : CallDateTime = Calldate
End Enum
