''' <summary>Enumeration used to specify a field by a numeric index in the Field() property of IEntity</summary>
Public Enum ResidenceFieldIndex
	''' <summary>
	''' Values count from 0: Contact is 6, Rental 19, AmountOfFields 20.
	''' </summary>
	Residentid
	Address
	City
	State
	Zip
	County
	Contact
	Updatetimestamp
	Createtimestamp
	Createuser
	Updateuser
	Landlordname
	Landlordphone
	Landlordfax
	Yearslived
	Monthlypayment
	Landlordcontact
	Beginningdate
	Endingdate
	Rental
	''' <summary>It's the number of fields in the Residence table/entity</summary>
	AmountOfFields
End Enum
