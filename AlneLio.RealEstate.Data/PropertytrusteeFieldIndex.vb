''' <summary>Enumeration used to specify a field by a numeric index in the Field() property of IEntity</summary>
Public Enum PropertytrusteeFieldIndex
	''' <summary>
	''' Values count from 0: Trustee is 0, Createuser 6, AmountOfFields 7.
	''' </summary>
	Trustee
	Propertyid
	Trustname
	Createtimestamp
	Updatetimestamp
	Updateuser
	Createuser
	''' <summary>It's the number of fields in the Propertytrustee table/entity</summary>
	AmountOfFields
End Enum
