''' <summary>Enumeration used to specify a field by a numeric index in the Field() property of IEntity</summary>
Public Enum TrusteeFieldIndex
	''' <summary>
	''' Contactid through Marketing hold 0 to 19. Propertytrusteeid is 20, Companyname 21,
	''' AmountOfFields 22.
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
	Propertytrusteeid
	Companyname
	''' <summary>It's the number of fields in the Trustee table/entity</summary>
	AmountOfFields
End Enum
