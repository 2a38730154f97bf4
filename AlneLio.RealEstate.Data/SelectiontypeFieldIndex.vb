''' <summary>Enumeration used to specify a field by a numeric index in the Field() property of IEntity</summary>
Public Enum SelectiontypeFieldIndex
	''' <summary>
	''' Only four positions: Selectioncategory is 0, Createtimestamp 3, AmountOfFields 4.
	''' </summary>
	Selectioncategory
	Selectionvalue
	Updatetimestamp
	Createtimestamp
	''' <summary>It's the number of fields in the Selectiontype table/entity</summary>
	AmountOfFields
End Enum
