''' <summary>Enumeration used to specify a field by a numeric index in the Field() property of IEntity</summary>
Public Enum SellerReportFieldIndex
	''' <summary>
	''' Values count from 0: Reportid is 0, Descriminator 8, AmountOfFields 9.
	''' </summary>
	Reportid
	Name
	Description
	Reporttype
	Createtimestamp
	Updatetimestamp
	Createuser
	Updateuser
	Descriminator
	''' <summary>It's the number of fields in the SellerReport table/entity</summary>
	AmountOfFields
End Enum
