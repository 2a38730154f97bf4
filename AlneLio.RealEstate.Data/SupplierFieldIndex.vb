''' <summary>Enumeration used to specify a field by a numeric index in the Field() property of IEntity</summary>
Public Enum SupplierFieldIndex
	''' <summary>
	''' Contactid through Marketing hold 0 to 19. Companyname is 20, Supplierid 21, AmountOfFields
	''' 22.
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
	Companyname
	Supplierid
	''' <summary>It's the number of fields in the Supplier table/entity</summary>
	AmountOfFields
End Enum
