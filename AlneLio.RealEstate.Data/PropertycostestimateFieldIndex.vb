''' <summary>Enumeration used to specify a field by a numeric index in the Field() property of IEntity</summary>
Public Enum PropertycostestimateFieldIndex
	''' <summary>
	''' Values count from 0: Estimateid is 0, Propertylead 10, AmountOfFields 11.
	''' </summary>
	Estimateid
	Updatetimestamp
	Createtimestamp
	Updateuser
	Createuser
	Estimatename
	Action
	Estimatetype
	Amount
	Discriminator
	Propertylead
	''' <summary>It's the number of fields in the Propertycostestimate table/entity</summary>
	AmountOfFields
End Enum
