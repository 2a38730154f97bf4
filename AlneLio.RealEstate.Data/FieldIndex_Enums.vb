''' <summary>Enumeration which defines all the fields for Activation in this model.</summary>
Public Enum ActivationFieldIndex
	''' <summary>
	''' Members take implicit values from 0 upward, so each value is the field's position; inserting
	''' or moving a member renumbers every member after it.
	''' </summary>
	ModuleName
	ActivationDate
	ActivationModule
	ActivationType
	ActivationTrialPeriod
	ActivationEmail
	''' <summary>
	''' AmountOfFields always sits last, so its value equals the field count: 6 here.
	''' </summary>
	AmountOfFields
End Enum
''' <summary>Enumeration which defines all the fields for Agent in this model.</summary>
Public Enum AgentFieldIndex
	''' <summary>
	''' Indexes 0 to 19 follow ContactFieldIndex in the same order; Agent's own fields start at 20
	''' with Agentid.
	''' </summary>
	Contactid
	Name
	Address
	City
	State
	Zip
	County
	Phone
	Fax
	Workphone
	Mobile
	Email
	Updatetimestamp
	Createtimestamp
	Updateuser
	Createuser
	Firstname
	Lastname
	Website
	Marketing
	Agentid
	Companyname
	''' <summary>
	''' The 20 Contact fields plus Agentid and Companyname give 22.
	''' </summary>
	AmountOfFields
End Enum
''' <summary>Enumeration which defines all the fields for Appinfo in this model.</summary>
Public Enum AppinfoFieldIndex
	PropertyName
	Value
	AmountOfFields
End Enum
''' <summary>Enumeration which defines all the fields for Area in this model.</summary>
Public Enum AreaFieldIndex
	Areaname
	City
	Zip
	Onebedrent
	Twobedrent
	Threebedrent
	Fourbedrent
	Fivebedrent
	Createuser
	Updateuser
	Createtimestamp
	Updatetimestamp
	Averagesalary
	Daysonmarket
	Description
	Beds
	Baths
	Squarefeet
	Year
	Averageprice
	Propertytype
	Insurance
	Taxes
	State
	''' <summary>
	''' Areaid comes last, at index 24.
	''' </summary>
	Areaid
	AmountOfFields
End Enum
''' <summary>Enumeration which defines all the fields for Areacostestimate in this model.</summary>
Public Enum AreacostestimateFieldIndex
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
	''' <summary>
	''' Fields 0 to 9 repeat EstimateFieldIndex in the same order; Area_ is the one field added, at
	''' 10, giving 11.
	''' </summary>
	Area_
	AmountOfFields
End Enum
''' <summary>Enumeration which defines all the fields for Arearepairestimate in this model.</summary>
Public Enum ArearepairestimateFieldIndex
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
	''' <summary>
	''' Same layout as AreacostestimateFieldIndex, field for field.
	''' </summary>
	Area_
	AmountOfFields
End Enum
''' <summary>Enumeration which defines all the fields for Birdog in this model.</summary>
Public Enum BirdogFieldIndex
	Contactid
	Name
	Address
	City
	State
	Zip
	County
	Phone
	Fax
	Workphone
	Mobile
	Email
	Updatetimestamp
	Createtimestamp
	Updateuser
	Createuser
	Firstname
	Lastname
	Website
	Marketing
	''' <summary>
	''' The Contact fields fill 0 to 19, and Birdogid starts this type's own fields at 20.
	''' </summary>
	Birdogid
	Repid
	Reppassword
	AmountOfFields
	' Names the merge fields and imports use for the same fields.
	Password = Reppassword
End Enum
''' <summary>Enumeration which defines all the fields for BuyerChart in this model.</summary>
Public Enum BuyerChartFieldIndex
	Chartid
	Name
	Description
	Charttype
	Createtimestamp
	Updatetimestamp
	Createuser
	Updateuser
	''' <summary>
	''' Spelled Descriminator in every Chart, Report and Template enum, while the Buyer, Lender,
	''' Estimate and Script enums use Discriminator; code naming a member must match each spelling.
	''' </summary>
	Descriminator
	AmountOfFields
End Enum
''' <summary>Enumeration which defines all the fields for Buyer in this model.</summary>
Public Enum BuyerFieldIndex
	Contactid
	Name
	Address
	City
	State
	Zip
	County
	Phone
	Fax
	Workphone
	Mobile
	Email
	Updatetimestamp
	Createtimestamp
	Updateuser
	Createuser
	Firstname
	Lastname
	Website
	Marketing
	''' <summary>
	''' Buyerid is index 20, directly after the 20 Contact fields.
	''' </summary>
	Buyerid
	Pricerange
	Downpayment
	Socialsecurity
	Creditscore
	Fundingtype
	Monthlyincome
	Monthlypayment
	Incometype
	Leadtype
	Companyname
	Mincashflow
	Propertyamount
	Moveindate
	Worktype
	Minimumprofit
	''' <summary>
	''' Discriminator is index 36, so AmountOfFields is 37.
	''' </summary>
	Discriminator
	AmountOfFields
	' Names the merge fields and imports use for the same fields.
	CreditScoreID = Creditscore : FundingTypeID = Fundingtype : IncomeTypeID = Incometype : LeadTypeID = Leadtype
	MinimumCashflow = Mincashflow : PropertiesNeeded = Propertyamount
End Enum
''' <summary>Enumeration which defines all the fields for BuyerReport in this model.</summary>
Public Enum BuyerReportFieldIndex
	Reportid
	Name
	Description
	Reporttype
	Createtimestamp
	Updatetimestamp
	Createuser
	Updateuser
	Descriminator
	AmountOfFields
End Enum
''' <summary>Enumeration which defines all the fields for BuyerTypedList in this model.</summary>
Public Enum BuyerTypedListFieldIndex
	''' <summary>
	''' Typed-list indexes are counted on their own: Pricerange is 0 here but 21 in BuyerFieldIndex,
	''' so values from the two enums cannot be swapped.
	''' </summary>
	Pricerange
	Downpayment
	Socialsecurity
	Creditscore
	Fundingtype
	Monthlyincome
	Monthlypayment
	Incometype
	''' <summary>
	''' Named BuyerLeadtype here, while BuyerFieldIndex names it Leadtype.
	''' </summary>
	BuyerLeadtype
	Companyname
	Mincashflow
	Propertyamount
	Moveindate
	Worktype
	Minimumprofit
	''' <summary>
	''' Buyerid comes last here, at 15, giving 16 fields.
	''' </summary>
	Buyerid
	AmountOfFields
End Enum
''' <summary>Enumeration which defines all the fields for Buyerarea in this model.</summary>
Public Enum BuyerareaFieldIndex
	Buyercriteria
	Updatetimestamp
	Createtimestamp
	Area
	AmountOfFields
End Enum
''' <summary>Enumeration which defines all the fields for Buyercriteria in this model.</summary>
Public Enum BuyercriteriaFieldIndex
	''' <summary>
	''' Indexes 0 to 38, Propertyid through Area, match ComparablepropertyFieldIndex in the same
	''' order; the two enums differ only after Area.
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
	''' <summary>
	''' Spelled Latitiude, as in ComparablepropertyFieldIndex.
	''' </summary>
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
	Buyer
	''' <summary>
	''' Buyercriteriaid sits at 40, after Buyer at 39.
	''' </summary>
	Buyercriteriaid
	AmountOfFields
End Enum
''' <summary>Enumeration which defines all the fields for Buyeroffer in this model.</summary>
Public Enum BuyerofferFieldIndex
	Purchaseofferid
	Submissiondate
	Offeramount
	Counterofferamount
	Counterofferdate
	Description
	Propertyvalue
	Offertype
	Cashamount
	Monthlypayment
	Interestrate
	Paymentschedule
	Countercashamount
	Countermonthlypayment
	Counterinterestrate
	Counterpaymentschedule
	Updatetimestamp
	Createtimestamp
	Updateuser
	Createuser
	Downpayment
	Rentcredit
	Counterrentcredit
	Discriminator
	Propertylead
	Contact
	AmountOfFields
End Enum
''' <summary>Enumeration which defines all the fields for Calllog in this model.</summary>
Public Enum CalllogFieldIndex
	Calllogid
	''' <summary>
	''' Brackets are needed because Call is a Visual Basic keyword.
	''' </summary>
	[Call]
	Calldate
	Updatetimestamp
	Createtimestamp
	Createuser
	Updateuser
	Lien
	Lien_
	AmountOfFields
End Enum
''' <summary>Enumeration which defines all the fields for Chart in this model.</summary>
Public Enum ChartFieldIndex
	Chartid
	Name
	Description
	Charttype
	Createtimestamp
	Updatetimestamp
	Createuser
	Updateuser
	Descriminator
	AmountOfFields
End Enum
''' <summary>Enumeration which defines all the fields for ComparableChart in this model.</summary>
Public Enum ComparableChartFieldIndex
	Chartid
	Name
	Description
	Charttype
	Createtimestamp
	Updatetimestamp
	Createuser
	Updateuser
	Descriminator
	AmountOfFields
End Enum
''' <summary>Enumeration which defines all the fields for ComparableReport in this model.</summary>
Public Enum ComparableReportFieldIndex
	Reportid
	Name
	Description
	Reporttype
	Createtimestamp
	Updatetimestamp
	Createuser
	Updateuser
	Descriminator
	AmountOfFields
End Enum
''' <summary>Enumeration which defines all the fields for Comparableproperty in this model.</summary>
Public Enum ComparablepropertyFieldIndex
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
	''' Comparablepropertyid is 39, and Datesold and Pricesold follow at 40 and 41, giving 42.
	''' </summary>
	Comparablepropertyid
	Datesold
	Pricesold
	AmountOfFields
	' Names the merge fields and imports use for the same fields.
	DateListed = Listeddate
End Enum
''' <summary>Enumeration which defines all the fields for ComparablesTypedList in this model.</summary>
Public Enum ComparablesTypedListFieldIndex
	''' <summary>
	''' Datesold is 0 here against 40 in ComparablepropertyFieldIndex.
	''' </summary>
	Datesold
	Pricesold
	AmountOfFields
End Enum
''' <summary>Enumeration which defines all the fields for Contact in this model.</summary>
Public Enum ContactFieldIndex
	''' <summary>
	''' This 20-field block, Contactid through Marketing, opens Agent, Birdog, Buyer, Contractor,
	''' Doorknocker and Lender in the same order; keep all six in step when changing it.
	''' </summary>
	Contactid
	Name
	Address
	City
	State
	Zip
	County
	Phone
	Fax
	Workphone
	Mobile
	Email
	Updatetimestamp
	Createtimestamp
	Updateuser
	Createuser
	Firstname
	Lastname
	Website
	Marketing
	AmountOfFields
	' Names the merge fields and imports use for the same fields.
	StateID = State : ZipCode = Zip : CountyID = County : EmailAddress = Email
	PartnerName = Name
End Enum
''' <summary>Enumeration which defines all the fields for Contactlocations in this model.</summary>
Public Enum ContactlocationsFieldIndex
	Contact
	Updatetimestamp
	Createtimestamp
	Area
	AmountOfFields
End Enum
''' <summary>Enumeration which defines all the fields for Contactreminder in this model.</summary>
Public Enum ContactreminderFieldIndex
	Reminder
	Contact
	Updatetimestamp
	Createtimestamp
	AmountOfFields
End Enum
''' <summary>Enumeration which defines all the fields for Contractor in this model.</summary>
Public Enum ContractorFieldIndex
	Contactid
	Name
	Address
	City
	State
	Zip
	County
	Phone
	Fax
	Workphone
	Mobile
	Email
	Updatetimestamp
	Createtimestamp
	Updateuser
	Createuser
	Firstname
	Lastname
	Website
	Marketing
	Contractorid
	Companyname
	Contractortype
	Leadtype
	Licensenumber
	AmountOfFields
	' Names the merge fields and imports use for the same fields.
	Type = Contractortype
End Enum
''' <summary>Enumeration which defines all the fields for Document in this model.</summary>
Public Enum DocumentFieldIndex
	Documentid
	File
	Filetype
	Datecreated
	AmountOfFields
End Enum
''' <summary>Enumeration which defines all the fields for Doorknocker in this model.</summary>
Public Enum DoorknockerFieldIndex
	Contactid
	Name
	Address
	City
	State
	Zip
	County
	Phone
	Fax
	Workphone
	Mobile
	Email
	Updatetimestamp
	Createtimestamp
	Updateuser
	Createuser
	Firstname
	Lastname
	Website
	Marketing
	Doorknockerid
	Repid
	Password
	AmountOfFields
End Enum
''' <summary>Enumeration which defines all the fields for Doorknockerschedule in this model.</summary>
Public Enum DoorknockerscheduleFieldIndex
	Scheduleid
	Doorknocker
	''' <summary>
	''' Brackets are needed because Property is a Visual Basic keyword.
	''' </summary>
	[Property]
	Subject
	Scheduledate
	Updatetimestamp
	Createtimestamp
	Createuser
	Updateuser
	Status
	Label
	AmountOfFields
End Enum
''' <summary>Enumeration which defines all the fields for Emailaccount in this model.</summary>
Public Enum EmailaccountFieldIndex
	Email
	User
	Emailpassword
	Pop3
	Smtp
	AmountOfFields
End Enum
''' <summary>Enumeration which defines all the fields for Employment in this model.</summary>
Public Enum EmploymentFieldIndex
	Employmentid
	Companyname
	Address
	City
	State
	Zip
	Phone
	Fax
	Updatetimestamp
	Createtimestamp
	Updateuser
	Createuser
	Startdate
	Enddate
	Monthlyincome
	Position
	ContactId
	Yearsemployed
	AmountOfFields
End Enum
''' <summary>Enumeration which defines all the fields for EmploymentTypedList in this model.</summary>
Public Enum EmploymentTypedListFieldIndex
	Companyname
	''' <summary>
	''' Company prefixes replace the plain names of EmploymentFieldIndex, which has 18 fields
	''' against 13 here.
	''' </summary>
	CompanyAddress
	CompanyCity
	CompanyState
	CompanyZip
	CompanyPhone
	CompanyFax
	Startdate
	Enddate
	Monthlyincome
	Position
	ContactId
	Yearsemployed
	AmountOfFields
End Enum

''' <summary>Enumeration which defines all the fields for Envelope in this model.</summary>
Public Enum EnvelopeFieldIndex
	Templateid
	Name
	Description
	Templatetype
	Createtimestamp
	Updatetimestamp
	Createuser
	Updateuser
	Descriminator
	AmountOfFields
End Enum
''' <summary>Enumeration which defines all the fields for Estimate in this model.</summary>
Public Enum EstimateFieldIndex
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
	AmountOfFields
End Enum
''' <summary>Enumeration which defines all the fields for File in this model.</summary>
Public Enum FileFieldIndex
	Fileid
	Filename
	Description
	Updatetimestamp
	Createtimestamp
	Createuser
	Updateuser
	Contact
	Lien
	[Property]
	Repair
	AmountOfFields
End Enum
''' <summary>Enumeration which defines all the fields for HardMoneyScript in this model.</summary>
Public Enum HardMoneyScriptFieldIndex
	Scriptid
	Scriptname
	Createtimestamp
	Updatetimestamp
	Createuser
	Updateuser
	Category
	Discriminator
	AmountOfFields
End Enum
''' <summary>Enumeration which defines all the fields for Investment in this model.</summary>
Public Enum InvestmentFieldIndex
	Investmentid
	Privatelender
	Amount
	Createtimestamp
	Updatetimestamp
	Createuser
	Updateuser
	Investmenttype
	AmountOfFields
End Enum
''' <summary>Enumeration which defines all the fields for LandlordBuyerScript in this model.</summary>
Public Enum LandlordBuyerScriptFieldIndex
	Scriptid
	Scriptname
	Createtimestamp
	Updatetimestamp
	Createuser
	Updateuser
	Category
	Discriminator
	AmountOfFields
End Enum
''' <summary>Enumeration which defines all the fields for Layout in this model.</summary>
Public Enum LayoutFieldIndex
	Layoutname
	User
	Layoutdata
	AmountOfFields
End Enum
''' <summary>Enumeration which defines all the fields for LenderChart in this model.</summary>
Public Enum LenderChartFieldIndex
	Chartid
	Name
	Description
	Charttype
	Createtimestamp
	Updatetimestamp
	Createuser
	Updateuser
	Descriminator
	AmountOfFields
End Enum
''' <summary>Enumeration which defines all the fields for Lender in this model.</summary>
Public Enum LenderFieldIndex
	Contactid
	Name
	Address
	City
	State
	Zip
	County
	Phone
	Fax
	Workphone
	Mobile
	Email
	Updatetimestamp
	Createtimestamp
	Updateuser
	Createuser
	Firstname
	Lastname
	''' <summary>
	''' Website_Contact holds the Contact-block position 18; the lender's own Website is a separate
	''' member at 33.
	''' </summary>
	Website_Contact
	Marketing
	Lenderid
	''' <summary>
	''' Lenderid is 20 and Fundingtime 21; Lender's own fields run to Leadtype at 49.
	''' </summary>
	Fundingtime
	Maxltv
	Fmvdetermination
	Propertytypes
	Dealtypes
	Loanterm
	Lendingarea
	Documentation
	Minloanamount
	Maxloanamount
	Lienpositions
	Approvaltime
	Website
	Credittypes
	Companyname
	Prepaymentpenalty
	Points
	Paymenttype
	Minficoscore
	Interestrate
	Notetypes
	Yield
	Itv
	Privatetype
	Ficoscore
	Grosssalary
	Socialsecurity
	Advisortypes
	Leadtype
	Discriminator
	''' <summary>
	''' Discriminator at 50 gives 51 fields.
	''' </summary>
	AmountOfFields
	' Names the merge fields and imports use for the same fields.
	DealType = Dealtypes : DealTypeIDs = Dealtypes : LienPosition = Lienpositions : LienPositionIDs = Lienpositions
	MaximumLoanAmount = Maxloanamount : MaximumLTV = Maxltv : Fico = Minficoscore : MinFICO = Minficoscore
	MinimumloanAmount = Minloanamount : PropertyType = Propertytypes : PropertyTypeIDs = Propertytypes : AdvisorType = Advisortypes
	CompanyID = Companyname : CreditScoreTypeIDs = Credittypes : PaymentTypeID = Paymenttype
End Enum
''' <summary>Enumeration which defines all the fields for LenderReport in this model.</summary>
Public Enum LenderReportFieldIndex
	Reportid
	Name
	Description
	Reporttype
	Createtimestamp
	Updatetimestamp
	Createuser
	Updateuser
	Descriminator
	AmountOfFields
End Enum
''' <summary>Enumeration which defines all the fields for LendersTypedList in this model.</summary>
Public Enum LendersTypedListFieldIndex
	''' <summary>
	''' Fundingtime is 0 here but 21 in LenderFieldIndex; add 21 to map across, so Leadtype 28 here
	''' is 49 there.
	''' </summary>
	Fundingtime
	Maxltv
	Fmvdetermination
	Propertytypes
	Dealtypes
	Loanterm
	Lendingarea
	Documentation
	Minloanamount
	Maxloanamount
	Lienpositions
	Approvaltime
	Website
	Credittypes
	Companyname
	Prepaymentpenalty
	Points
	Paymenttype
	Minficoscore
	Interestrate
	Notetypes
	Yield
	Itv
	Privatetype
	Ficoscore
	Grosssalary
	Socialsecurity
	Advisortypes
	Leadtype
	AmountOfFields
End Enum
''' <summary>Enumeration which defines all the fields for Lettercampaign in this model.</summary>
Public Enum LettercampaignFieldIndex
	Lettercampaignid
	Startdate
	Updatetimestamp
	Createtimestamp
	Updateuser
	Createuser
	Campaignname
	AmountOfFields
End Enum
''' <summary>Enumeration which defines all the fields for Letterrecipient in this model.</summary>
Public Enum LetterrecipientFieldIndex
	Letterschedule
	Contact
	Updatetimestamp
	Createtimestamp
	Updateuser
	Createuser
	AmountOfFields
End Enum
''' <summary>Enumeration which defines all the fields for Letterschedule in this model.</summary>
Public Enum LetterscheduleFieldIndex
	Letterscheduleid
	Lettertemplate
	''' <summary>
	''' Spelled Sheduledate.
	''' </summary>
	Sheduledate
	Updatetimestamp
	Updateuser
	Createuser
	Lettercampaign
	Printdate
	AmountOfFields
End Enum
''' <summary>Enumeration which defines all the fields for Lettertemplate in this model.</summary>
Public Enum LettertemplateFieldIndex
	Templateid
	Name
	Description
	Templatetype
	Createtimestamp
	Updatetimestamp
	Createuser
	Updateuser
	Descriminator
	AmountOfFields
End Enum
''' <summary>Enumeration which defines all the fields for Lien in this model.</summary>
Public Enum LienFieldIndex
	Lienid
	Lender
	Startdate
	Lienposition
	Lienamount
	Loancost
	Prepaypenalty
	Paymentamount
	Paymentschedule
	Paymenttype
	Interestrate
	Balloonamount
	Balloondate
	Recordingdate
	Loantype
	Bpocontact
	Bpoamount
	Auctionamount
	Auctiondate
	Auctionwinnername
	Auctionwinningamount
	Bookliber
	Bookpage
	Redemptiondate
	Loannumber
	Nod
	Arrearsamount
	Propertylead
	Loanterm
	Attorneycasenumber
	Attorneydivision
	Bpocontactphone
	Attorneycontact
	Attorneyemail
	Paymentaddress
	Paymentcity
	Paymentstate
	Paymentzip
	Phone
	Fax
	Attorneyfirm
	Attorneyaddress
	Attorneystate
	Attorneyzip
	Attorneycity
	Attorneyphone
	Attorneyfax
	Createtimestamp
	Updatetimestamp
	Createuser
	Updateuser
	Datecollected
	Discountamount
	Payoffamount
	Offerdescription
	Payoffdate
	Acceptancedate
	Counteroffer
	Submitteddate
	Counterdate
	Lossmitigationfullname
	Lossmitigationaddress
	Lossmitigationcity
	Lossmitigationstate
	Lossmitigationzip
	Lossmitigationcounty
	Lossmitigationphone
	Lossmitigationfax
	Lossmitigationmobile
	Lossmitigationemail
	Lossmitigationfirstname
	Lossmitigationlastname
	''' <summary>
	''' Lienid at 0 through Lossmitigationlastname at 71 make 72.
	''' </summary>
	AmountOfFields
	' Names the merge fields and imports use for the same fields.
	AuctionWinner = Auctionwinnername : BPOPhone = Bpocontactphone : PrepaymentPenalty = Prepaypenalty : AttorneyZipCode = Attorneyzip
	CompanyFax = Fax : LienPositionID = Lienposition : LoanTypeID = Loantype : PaymentZipCode = Paymentzip
	PaymentPhone = Phone
End Enum
''' <summary>Enumeration which defines all the fields for LienTypedList in this model.</summary>
Public Enum LienTypedListFieldIndex
	''' <summary>
	''' Leaves out Lienid, Lender and the four create and update fields, so 72 Lien fields become
	''' 66; the offset to LienFieldIndex is 2 up to Attorneyfax and 6 from here on after it, so
	''' Startdate is 2 there and 0 here.
	''' </summary>
	Startdate
	Lienposition
	Lienamount
	Loancost
	Prepaypenalty
	Paymentamount
	Paymentschedule
	Paymenttype
	Interestrate
	Balloonamount
	Balloondate
	Recordingdate
	Loantype
	Bpocontact
	Bpoamount
	Auctionamount
	Auctiondate
	Auctionwinnername
	Auctionwinningamount
	Bookliber
	Bookpage
	Redemptiondate
	Loannumber
	Nod
	Arrearsamount
	Propertylead
	Loanterm
	Attorneycasenumber
	Attorneydivision
	Bpocontactphone
	Attorneycontact
	Attorneyemail
	Paymentaddress
	Paymentcity
	Paymentstate
	Paymentzip
	''' <summary>
	''' Named LienPhone and LienFax where LienFieldIndex has Phone and Fax.
	''' </summary>
	LienPhone
	LienFax
	Attorneyfirm
	Attorneyaddress
	Attorneystate
	Attorneyzip
	Attorneycity
	Attorneyphone
	Attorneyfax
	''' <summary>
	''' Named Dateshortsalecollected where LienFieldIndex has Datecollected, which is 51 there and
	''' 45 here.
	''' </summary>
	Dateshortsalecollected
	Discountamount
	Payoffamount
	Offerdescription
	Payoffdate
	Acceptancedate
	Counteroffer
	Submitteddate
	Counterdate
	Lossmitigationfullname
	Lossmitigationaddress
	Lossmitigationcity
	Lossmitigationstate
	Lossmitigationzip
	Lossmitigationcounty
	Lossmitigationphone
	Lossmitigationfax
	Lossmitigationmobile
	Lossmitigationemail
	Lossmitigationfirstname
	Lossmitigationlastname
	AmountOfFields
End Enum
''' <summary>Enumeration which defines all the fields for Loandocument in this model.</summary>
Public Enum LoandocumentFieldIndex
	Loanpacket
	Documentname
	Note
	Createtimestamp
	Updatetimestamp
	Createuser
	Updateuser
	''' <summary>
	''' Loandocumentid comes after the other fields, at 7.
	''' </summary>
	Loandocumentid
	AmountOfFields
End Enum
''' <summary>Enumeration which defines all the fields for Loanpacket in this model.</summary>
Public Enum LoanpacketFieldIndex
	Loanpacketid
	Team
	Buyer
	Datecompleted
	Datesubmitted
	Note
	Createtimestamp
	Updatetimestamp
	Createuser
	Updateuser
	Datepurchased
	Purchaseamount
	Downpayment
	Appraisalamount
	Appraisaldate
	Propertylead
	AmountOfFields
End Enum
''' <summary>Enumeration which defines all the fields for Mailcampaign in this model.</summary>
Public Enum MailcampaignFieldIndex
	Mailcampaignid
	Updatetimestamp
	Createtimestamp
	Updateuser
	Createuser
	Name
	Description
	AmountOfFields
End Enum
''' <summary>Enumeration which defines all the fields for Mailcampaignletter in this model.</summary>
Public Enum MailcampaignletterFieldIndex
	Mailcampaign
	Lettertemplate
	Maildays
	Updatetimestamp
	Createtimestamp
	Updateuser
	Createuser
	''' <summary>
	''' Mailcampaignletterid comes after the other fields, at 7.
	''' </summary>
	Mailcampaignletterid
	AmountOfFields
End Enum
''' <summary>Enumeration which defines all the fields for Marketing in this model.</summary>
Public Enum MarketingFieldIndex
	Marketingid
	Marketingname
	Campaignprice
	Updateuser
	Createuser
	Updatetimestamp
	Createtimestamp
	AmountOfFields
End Enum
''' <summary>Enumeration which defines all the fields for Material in this model.</summary>
Public Enum MaterialFieldIndex
	Materialid
	Costperunit
	Modelnumber
	Upc
	Specification
	Description
	Name
	Createtimestamp
	Updatetimestamp
	Createuser
	Updateuser
	Category
	AmountOfFields
End Enum
