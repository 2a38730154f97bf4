''' <summary>Enumeration used to specify a field by a numeric index in the Field() property of IEntity</summary>
Public Enum ReminderFieldIndex
	''' <summary>
	''' Values count from 0 in listed order: Reminderid is 0, User 15, AmountOfFields 16.
	''' </summary>
	Reminderid
	Enddate
	Description
	Subject
	Recurrencepattern
	Remindertype
	Startdate
	Reminderinfo
	Status
	Label
	Location
	Eventtype
	Allday
	Updatetimestamp
	Createtimestamp
	User
	''' <summary>It's the number of fields in the Reminder table/entity</summary>
	AmountOfFields
End Enum
