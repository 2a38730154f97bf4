''' <summary>Enumeration used to specify a field by a numeric index in the Field() property of IEntity</summary>
Public Enum RepairbidFieldIndex
	''' <summary>
	''' Values count from 0: Bidid is 0, Submissiondate 11, AmountOfFields 12.
	''' </summary>
	Bidid
	Description
	Updatetimestamp
	Createtimestamp
	Createuser
	Updateuser
	Contact
	Repair
	Bidamount
	Startdate
	Enddate
	Submissiondate
	''' <summary>It's the number of fields in the Repairbid table/entity</summary>
	AmountOfFields
End Enum
