''' <summary>Enumeration used to specify a field by a numeric index in the Field() property of IEntity</summary>
Public Enum PropertyleadFieldIndex
	''' <summary>
	''' Members Propertyid through Area hold values 0 to 38, the same as in PropertyFieldIndex.
	''' </summary>
	Propertyid
	Address
	City
	State
	Zip
	County
	Beds
	Baths
	Totalrooms
	Lotsize
	Squarefeet
	Garage
	Foundation
	Heating
	Cooling
	Style
	Exterior
	Yearbuilt
	Longitude
	Latitiude
	Propertytype
	Updatetimestamp
	Createtimestamp
	Updateuser
	Createuser
	Insurance
	Taxes
	Taxassessedvalue
	Salesprice
	Salesdate
	Mlsnumber
	Daysonmarket
	Legal
	Directions
	Listeddate
	Listedprice
	AssessorNumber
	Fmv
	Area
	''' <summary>
	''' From here values go on past Area: Propertyleadid is 39, Garagedoorqty 55, AmountOfFields 56.
	''' </summary>
	Propertyleadid
	Leadtype
	Status
	Priority
	''' <summary>
	''' Brackets escape the Module keyword; the member is named Module and has value 43.
	''' </summary>
	[Module]
	Purchasedate
	Vacant
	Askingprice
	Equity
	Shortsalefmv
	Lockboxcode
	Casenumber
	Birdog
	Agent
	Windowqty
	Doorqty
	Garagedoorqty
	''' <summary>It's the number of fields in the Propertylead table/entity</summary>
	AmountOfFields
End Enum
