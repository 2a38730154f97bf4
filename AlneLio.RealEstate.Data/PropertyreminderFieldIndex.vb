''' <summary>Enumeration used to specify a field by a numeric index in the Field() property of IEntity</summary>
Public Enum PropertyreminderFieldIndex
	''' <summary>
	''' Only four positions: Reminder is 0, Createtimestamp 3, AmountOfFields 4.
	''' </summary>
	Reminder
	Propertylead
	Updatetimestamp
	Createtimestamp
	''' <summary>It's the number of fields in the Propertyreminder table/entity</summary>
	AmountOfFields
End Enum
