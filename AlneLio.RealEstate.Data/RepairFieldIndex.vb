''' <summary>Enumeration used to specify a field by a numeric index in the Field() property of IEntity</summary>
Public Enum RepairFieldIndex
	''' <summary>
	''' Repairid sits at position 5, not 0. Inspectiondate is 14 and AmountOfFields is 15.
	''' </summary>
	Repairname
	Repairamount
	Createtimestamp
	Updatetimestamp
	Repairdescription
	Repairid
	Laborcost
	Startdate
	Enddate
	Contractor
	Propertylead
	Status
	Label
	Repairtype
	Inspectiondate
	''' <summary>It's the number of fields in the Repair table/entity</summary>
	AmountOfFields
End Enum
