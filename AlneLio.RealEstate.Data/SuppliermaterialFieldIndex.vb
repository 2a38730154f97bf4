''' <summary>Enumeration used to specify a field by a numeric index in the Field() property of IEntity</summary>
Public Enum SuppliermaterialFieldIndex
	''' <summary>
	''' Values count from 0 in listed order: Suppliermaterial is 0, Updateuser 10, AmountOfFields
	''' 11.
	''' </summary>
	Suppliermaterial
	Supplier
	Material
	Shippingdescription
	Sku
	Costperunit
	Catalognumber
	Createtimestamp
	Updatetimestamp
	Createuser
	Updateuser
	''' <summary>It's the number of fields in the Suppliermaterial table/entity</summary>
	AmountOfFields
End Enum
