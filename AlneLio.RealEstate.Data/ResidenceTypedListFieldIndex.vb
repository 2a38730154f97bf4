''' <summary>Enumeration used to specify a field by a numeric index in the Field() property of IEntity</summary>
Public Enum ResidenceTypedListFieldIndex
	''' <summary>
	''' Positions differ from ResidenceFieldIndex: Contact is 5 here, Rental 14, AmountOfFields 15.
	''' </summary>
	ResidenceAddress
	ResidenceCity
	ResidenceState
	ResidenceZip
	ResidenceCounty
	Contact
	Landlordname
	Landlordphone
	Landlordfax
	Yearslived
	Monthlypayment
	Landlordcontact
	Beginningdate
	Endingdate
	Rental
	''' <summary>It's the number of fields in the ResidenceTypedList table/entity</summary>
	AmountOfFields
End Enum
