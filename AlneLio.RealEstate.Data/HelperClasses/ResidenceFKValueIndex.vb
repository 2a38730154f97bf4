'<summary>Contains the various enums for this project which represent lists of fields and lists of related foreign key values.</summary> 
Namespace HelperClasses

	''' <summary>Enum definition for the related foreign key values of the Residence table.</summary>
	Public Enum ResidenceFKValueIndex
		''' <summary>
		''' This is the only foreign key value of a residence, at position 0.
		''' </summary>
		Contact
	End Enum
End namespace
