''' <summary>Enumeration used to specify a field by a numeric index in the Field() property of IEntity</summary>
Public Enum PropertyFieldIndex
	''' <summary>
	''' Values count from 0 in listed order: Propertyid is 0, Area 38, AmountOfFields 39.
	''' PropertyleadFieldIndex repeats these 39 names at the same values.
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
	''' <summary>It's the number of fields in the Property table/entity</summary>
	AmountOfFields
	' Names the merge fields and imports use for the same fields.
	ListingDate = Listeddate : ListingPrice = Listedprice : sqft = Squarefeet : AreaID = Area
	CoolingTypeID = Cooling : CountyID = County : DOM = Daysonmarket : ExteriorTypeID = Exterior
	FoundationTypeID = Foundation : GarageTypeID = Garage : InsuranceAmount = Insurance : LegalDec = Legal
	MLSNum = Mlsnumber : PropertyTypeID = Propertytype : SaleDate = Salesdate : SalePrice = Salesprice
	StateID = State : StyleTypeID = Style : ZipCode = Zip
End Enum
