''' <summary>Enumeration used to specify a field by a numeric index in the Field() property of IEntity</summary>
Public Enum PrivateLenderInvestmentsTypedListFieldIndex
	''' <summary>
	''' Only three positions: Privatelender 0, Investmenttype 2, AmountOfFields 3.
	''' </summary>
	Privatelender
	Amount
	Investmenttype
	''' <summary>It's the number of fields in the PrivateLenderInvestmentsTypedList table/entity</summary>
	AmountOfFields
End Enum
