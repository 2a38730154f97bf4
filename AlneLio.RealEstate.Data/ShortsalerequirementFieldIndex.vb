''' <summary>Enumeration used to specify a field by a numeric index in the Field() property of IEntity</summary>
Public Enum ShortsalerequirementFieldIndex
	''' <summary>
	''' Shortsalerequirementid sits at position 2. Createuser is 8 and AmountOfFields is 9.
	''' </summary>
	Requirementname
	Description
	Shortsalerequirementid
	Lender
	Filelocation
	Createtimestamp
	Updatetimestamp
	Updateuser
	Createuser
	''' <summary>It's the number of fields in the Shortsalerequirement table/entity</summary>
	AmountOfFields
End Enum
