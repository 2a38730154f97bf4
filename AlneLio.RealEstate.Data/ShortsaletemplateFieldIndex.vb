''' <summary>Enumeration used to specify a field by a numeric index in the Field() property of IEntity</summary>
Public Enum ShortsaletemplateFieldIndex
	''' <summary>
	''' Values count from 0: Templateid is 0, Descriminator 8, AmountOfFields 9.
	''' </summary>
	Templateid
	Name
	Description
	Templatetype
	Createtimestamp
	Updatetimestamp
	Createuser
	Updateuser
	Descriminator
	''' <summary>It's the number of fields in the Shortsaletemplate table/entity</summary>
	AmountOfFields
End Enum
