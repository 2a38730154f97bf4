' Turns LLBLGen adapter entity collections into ADO.NET DataTables, one table layout per entity
' kind, for property leads, comparable properties, sellers, liens, buyers and lenders.
' GetDataTable looks at the collection's entity factory and passes the collection to the matching
' table builder. Each builder fills a fresh projector list from its own Set...ProjectorFields
' routine. It then asks the collection's default view to project every entity into a new named
' table. The projector lists decide both the column names and their order. The builders share no
' state; each call works only on the collection it is given and the locals it creates.
Imports SD.LLBLGen.Pro.ORMSupportClasses
Imports AlneLio.RealEstate.Data
Imports AlneLio.RealEstate.Data.EntityClasses
Imports AlneLio.RealEstate.Data.FactoryClasses
Imports AlneLio.RealEstate.Data.HelperClasses


''' <summary>
''' Holds only Shared members, so callers use it without creating an instance; every builder returns
''' a new DataTable per call and keeps nothing between calls.
''' </summary>
Public Class DataTableProjection

    ''' <summary>
    ''' Picks the table layout from the collection's EntityFactoryToUse rather than from the
    ''' entities inside it, so even an empty collection can be routed. items must not be Nothing
    ''' here, because its factory is read before any builder's own Nothing check. If the factory
    ''' matches none of the six cases, control reaches End Function and the function returns
    ''' Nothing, the default for a reference type. For example, a collection built with
    ''' SellerEntityFactory goes to SellerDataTable and comes back as a table named "Seller".
    ''' </summary>
    Public Shared Function GetDataTable(ByVal items As SD.LLBLGen.Pro.ORMSupportClasses.IEntityCollection2) As System.Data.DataTable
        ' Select Case True tests each TypeOf expression in order and runs the first branch that is
        ' True. Because each factory type appears once, the order only matters if a factory type
        ' derives from another listed one.
        Select Case True
            ' The property lead layout is reached through PropertyleadEntityFactory. It is the
            ' only builder that tries to load data itself when the collection is empty.
            Case TypeOf items.EntityFactoryToUse Is PropertyleadEntityFactory
                Return PropertyDataTable(items)
            Case TypeOf items.EntityFactoryToUse Is SellerEntityFactory
                Return SellerDataTable(items)
            Case TypeOf items.EntityFactoryToUse Is LienEntityFactory
                Return LienDataTable(items)
            Case TypeOf items.EntityFactoryToUse Is BuyerEntityFactory
                Return BuyerDataTable(items)
            Case TypeOf items.EntityFactoryToUse Is LenderEntityFactory
                Return LenderDataTable(items)
            Case TypeOf items.EntityFactoryToUse Is ComparablepropertyEntityFactory
                ' Comparable properties use their own, shorter column set, built by
                ' SetComparableProjectorFields.
                Return ComparableDataTable(items)
        End Select
    End Function

#Region "Field Projectors"

    ''' <summary>
    ''' Appends 38 projectors for comparable property fields to the caller's list. The list order
    ''' becomes the DataTable column order, from "Property Address" first to "Property Zip Code"
    ''' last. The header strings become the exact column names that consumers of the table look up,
    ''' so renaming one changes the table's schema. Names within one list must stay distinct, since
    ''' a DataTable rejects duplicate column names.
    ''' </summary>
    Private Shared Sub SetComparableProjectorFields( _
    ByVal Projector As List(Of IEntityPropertyProjector))

        ' Each EntityPropertyProjector pairs one entity field with the column name its value is
        ' written under. Several headers match those in SetPropertyProjectorFields, so comparable
        ' and lead tables read alike column by column.
        Projector.Add(New EntityPropertyProjector(ComparablepropertyFields.Address, "Property Address"))
        Projector.Add(New EntityPropertyProjector(ComparablepropertyFields.Area, "Property Area"))
        Projector.Add(New EntityPropertyProjector(ComparablepropertyFields.AssessorNumber, "Assessor Number"))
        Projector.Add(New EntityPropertyProjector(ComparablepropertyFields.Baths, "Property Baths"))
        Projector.Add(New EntityPropertyProjector(ComparablepropertyFields.Beds, "Property Bedrooms"))
        Projector.Add(New EntityPropertyProjector(ComparablepropertyFields.City, "Property City"))
        Projector.Add(New EntityPropertyProjector(ComparablepropertyFields.Cooling, "Property Cooling"))
        Projector.Add(New EntityPropertyProjector(ComparablepropertyFields.County, "Property County"))
        Projector.Add(New EntityPropertyProjector(ComparablepropertyFields.Createtimestamp, "Property Date Created"))
        Projector.Add(New EntityPropertyProjector(ComparablepropertyFields.Createuser, "Property UserId Created"))
        Projector.Add(New EntityPropertyProjector(ComparablepropertyFields.Daysonmarket, "Property Days on Market"))
        Projector.Add(New EntityPropertyProjector(ComparablepropertyFields.Directions, "Property Directions"))
        Projector.Add(New EntityPropertyProjector(ComparablepropertyFields.Datesold, "Property Date Sold"))
        Projector.Add(New EntityPropertyProjector(ComparablepropertyFields.Exterior, "Property Exterior"))
        Projector.Add(New EntityPropertyProjector(ComparablepropertyFields.Fmv, "Property FMV"))
        Projector.Add(New EntityPropertyProjector(ComparablepropertyFields.Foundation, "Property Foundation"))
        Projector.Add(New EntityPropertyProjector(ComparablepropertyFields.Garage, "Property Garage"))
        Projector.Add(New EntityPropertyProjector(ComparablepropertyFields.Heating, "Property Heating"))
        Projector.Add(New EntityPropertyProjector(ComparablepropertyFields.Insurance, "Property Insurance"))
        Projector.Add(New EntityPropertyProjector(ComparablepropertyFields.Legal, "Property Legal"))
        Projector.Add(New EntityPropertyProjector(ComparablepropertyFields.Listeddate, "Property Listed Date"))
        Projector.Add(New EntityPropertyProjector(ComparablepropertyFields.Listedprice, "Property List Price"))
        Projector.Add(New EntityPropertyProjector(ComparablepropertyFields.Lotsize, "Property Lot Size"))
        Projector.Add(New EntityPropertyProjector(ComparablepropertyFields.Mlsnumber, "MLS Number"))
        Projector.Add(New EntityPropertyProjector(ComparablepropertyFields.Pricesold, "Property Price Sold"))
        Projector.Add(New EntityPropertyProjector(ComparablepropertyFields.Propertytype, "Property Type"))
        Projector.Add(New EntityPropertyProjector(ComparablepropertyFields.Salesdate, "Property Sales Date"))
        Projector.Add(New EntityPropertyProjector(ComparablepropertyFields.Salesprice, "Property Sales Price"))
        Projector.Add(New EntityPropertyProjector(ComparablepropertyFields.Squarefeet, "Property Square Feet"))
        Projector.Add(New EntityPropertyProjector(ComparablepropertyFields.State, "Property State"))
        Projector.Add(New EntityPropertyProjector(ComparablepropertyFields.Style, "Property Style"))
        Projector.Add(New EntityPropertyProjector(ComparablepropertyFields.Taxassessedvalue, "Property Tax Assessment"))
        Projector.Add(New EntityPropertyProjector(ComparablepropertyFields.Taxes, "Property Taxes"))
        Projector.Add(New EntityPropertyProjector(ComparablepropertyFields.Totalrooms, "Property Total Rooms"))
        Projector.Add(New EntityPropertyProjector(ComparablepropertyFields.Updatetimestamp, "Property Updated Date"))
        Projector.Add(New EntityPropertyProjector(ComparablepropertyFields.Updateuser, "Property UserId Updated"))
        Projector.Add(New EntityPropertyProjector(ComparablepropertyFields.Yearbuilt, "Property Year Built"))
        Projector.Add(New EntityPropertyProjector(ComparablepropertyFields.Zip, "Property Zip Code"))
    End Sub

    ''' <summary>
    ''' Appends 49 projectors for property lead fields. It covers the lead-only fields that
    ''' comparables lack, such as case number, equity, lock box code, priority, status and the door
    ''' and window quantities. The key field comes last.
    ''' </summary>
    Private Shared Sub SetPropertyProjectorFields( _
    ByVal Projector As List(Of IEntityPropertyProjector))

        ' This header is written without a space, unlike the other "Property ..." headers, so this
        ' column is looked up as "PropertyArea".
        Projector.Add(New EntityPropertyProjector(PropertyleadFields.Area, "PropertyArea"))
        Projector.Add(New EntityPropertyProjector(PropertyleadFields.Askingprice, "Asking Price"))
        Projector.Add(New EntityPropertyProjector(PropertyleadFields.AssessorNumber, "Assessor Number"))
        Projector.Add(New EntityPropertyProjector(PropertyleadFields.Baths, "Property Baths"))
        Projector.Add(New EntityPropertyProjector(PropertyleadFields.Beds, "Property Bedrooms"))
        Projector.Add(New EntityPropertyProjector(PropertyleadFields.Casenumber, "Property Case Number"))
        Projector.Add(New EntityPropertyProjector(PropertyleadFields.City, "Property City"))
        Projector.Add(New EntityPropertyProjector(PropertyleadFields.Cooling, "Property Cooling"))
        Projector.Add(New EntityPropertyProjector(PropertyleadFields.County, "Property County"))
        Projector.Add(New EntityPropertyProjector(PropertyleadFields.Createtimestamp, "Property Date Created"))
        Projector.Add(New EntityPropertyProjector(PropertyleadFields.Createuser, "Property UserId Created"))
        Projector.Add(New EntityPropertyProjector(PropertyleadFields.Daysonmarket, "Property Days on Market"))
        Projector.Add(New EntityPropertyProjector(PropertyleadFields.Directions, "Property Directions"))
        Projector.Add(New EntityPropertyProjector(PropertyleadFields.Doorqty, "Property Door Quantity"))
        Projector.Add(New EntityPropertyProjector(PropertyleadFields.Equity, "Property Equity"))
        Projector.Add(New EntityPropertyProjector(PropertyleadFields.Exterior, "Property Exterior"))
        Projector.Add(New EntityPropertyProjector(PropertyleadFields.Fmv, "Property FMV"))
        Projector.Add(New EntityPropertyProjector(PropertyleadFields.Foundation, "Property Foundation"))
        Projector.Add(New EntityPropertyProjector(PropertyleadFields.Garage, "Property Garage"))
        Projector.Add(New EntityPropertyProjector(PropertyleadFields.Garagedoorqty, "Property Garage Quantity"))
        Projector.Add(New EntityPropertyProjector(PropertyleadFields.Heating, "Property Heating"))
        Projector.Add(New EntityPropertyProjector(PropertyleadFields.Insurance, "Property Insurance"))
        Projector.Add(New EntityPropertyProjector(PropertyleadFields.Leadtype, "Property Lead Type"))
        Projector.Add(New EntityPropertyProjector(PropertyleadFields.Legal, "Property Legal"))
        Projector.Add(New EntityPropertyProjector(PropertyleadFields.Listeddate, "Property Listed Date"))
        Projector.Add(New EntityPropertyProjector(PropertyleadFields.Listedprice, "Property List Price"))
        Projector.Add(New EntityPropertyProjector(PropertyleadFields.Lockboxcode, "Property Lock Box Code"))
        Projector.Add(New EntityPropertyProjector(PropertyleadFields.Lotsize, "Property Lot Size"))
        Projector.Add(New EntityPropertyProjector(PropertyleadFields.Mlsnumber, "MLS Number"))
        Projector.Add(New EntityPropertyProjector(PropertyleadFields.Priority, "Property Priority"))
        Projector.Add(New EntityPropertyProjector(PropertyleadFields.Propertytype, "Property Type"))
        Projector.Add(New EntityPropertyProjector(PropertyleadFields.Purchasedate, "Property Purchase Date"))
        Projector.Add(New EntityPropertyProjector(PropertyleadFields.Salesdate, "Property Sales Date"))
        Projector.Add(New EntityPropertyProjector(PropertyleadFields.Salesprice, "Property Sales Price"))
        Projector.Add(New EntityPropertyProjector(PropertyleadFields.Shortsalefmv, "Property Short Sale FMV"))
        Projector.Add(New EntityPropertyProjector(PropertyleadFields.Squarefeet, "Property Square Feet"))
        Projector.Add(New EntityPropertyProjector(PropertyleadFields.State, "Property State"))
        Projector.Add(New EntityPropertyProjector(PropertyleadFields.Status, "Property Status"))
        Projector.Add(New EntityPropertyProjector(PropertyleadFields.Style, "Property Style"))
        Projector.Add(New EntityPropertyProjector(PropertyleadFields.Taxassessedvalue, "Property Tax Assessment"))
        Projector.Add(New EntityPropertyProjector(PropertyleadFields.Taxes, "Property Taxes"))
        Projector.Add(New EntityPropertyProjector(PropertyleadFields.Totalrooms, "Property Total Rooms"))
        Projector.Add(New EntityPropertyProjector(PropertyleadFields.Updatetimestamp, "Property Updated Date"))
        Projector.Add(New EntityPropertyProjector(PropertyleadFields.Updateuser, "Property UserId Updated"))
        Projector.Add(New EntityPropertyProjector(PropertyleadFields.Vacant, "Property Vacancy"))
        Projector.Add(New EntityPropertyProjector(PropertyleadFields.Windowqty, "Property Window Quantity"))
        Projector.Add(New EntityPropertyProjector(PropertyleadFields.Yearbuilt, "Property Year Built"))
        Projector.Add(New EntityPropertyProjector(PropertyleadFields.Zip, "Property Zip Code"))
        ' The primary key is projected last under "Property ID". SetLienProjectorFields uses the
        ' same column name for a lien's Propertylead value, so lead and lien tables share a column
        ' name.
        Projector.Add(New EntityPropertyProjector(PropertyleadFields.Propertyleadid, "Property ID"))
    End Sub

    ''' <summary>
    ''' Appends 23 projectors for seller contact and status fields. Every header starts with
    ''' "Seller" except "Selling Reason".
    ''' </summary>
    Private Shared Sub SetSellerProjectorFields( _
    ByVal Projector As List(Of IEntityPropertyProjector))

        Projector.Add(New EntityPropertyProjector(SellerFields.Address, "Seller Address"))
        Projector.Add(New EntityPropertyProjector(SellerFields.Calldate, "Seller Call Date"))
        Projector.Add(New EntityPropertyProjector(SellerFields.City, "Seller City"))
        Projector.Add(New EntityPropertyProjector(SellerFields.County, "Seller County"))
        Projector.Add(New EntityPropertyProjector(SellerFields.Createtimestamp, "Seller Date Created"))
        Projector.Add(New EntityPropertyProjector(SellerFields.Createuser, "Seller UserId Created"))
        Projector.Add(New EntityPropertyProjector(SellerFields.Email, "Seller Email"))
        Projector.Add(New EntityPropertyProjector(SellerFields.Fax, "Seller Fax"))
        Projector.Add(New EntityPropertyProjector(SellerFields.Firstname, "Seller First Name"))
        Projector.Add(New EntityPropertyProjector(SellerFields.Lastname, "Seller Last Name"))
        Projector.Add(New EntityPropertyProjector(SellerFields.Leadtype, "Seller Lead Type"))
        Projector.Add(New EntityPropertyProjector(SellerFields.Mobile, "Seller Mobile Phone"))
        Projector.Add(New EntityPropertyProjector(SellerFields.Name, "Seller Full Name"))
        Projector.Add(New EntityPropertyProjector(SellerFields.Phone, "Seller Phone"))
        Projector.Add(New EntityPropertyProjector(SellerFields.Sellby, "Seller Sell By"))
        Projector.Add(New EntityPropertyProjector(SellerFields.Sellingreason, "Selling Reason"))
        Projector.Add(New EntityPropertyProjector(SellerFields.State, "Seller State"))
        Projector.Add(New EntityPropertyProjector(SellerFields.Status, "Seller Status"))
        Projector.Add(New EntityPropertyProjector(SellerFields.Updatetimestamp, "Seller Date Updated"))
        Projector.Add(New EntityPropertyProjector(SellerFields.Updateuser, "Seller UserId Updated"))
        Projector.Add(New EntityPropertyProjector(SellerFields.Website, "Seller Website"))
        Projector.Add(New EntityPropertyProjector(SellerFields.Workphone, "Seller Work Phone"))
        Projector.Add(New EntityPropertyProjector(SellerFields.Zip, "Seller Zip Code"))
    End Sub

    ''' <summary>
    ''' Appends 71 projectors, the widest layout here. The columns cover attorney, auction, BPO,
    ''' offer, loan, loss mitigation, payment, payoff and recording details of a lien. Headers
    ''' without a "Lien" prefix, such as "Loan Term", "Payment Type" and "Prepayment Penalty", also
    ''' appear in the lender layout. That matters only if tables from both builders are merged.
    ''' </summary>
    Private Shared Sub SetLienProjectorFields( _
    ByVal Projector As List(Of IEntityPropertyProjector))

        ' Headers here are shorter than some field names. For example, Acceptancedate appears as
        ' "Lien Offer Acceptance Date", and Datecollected appears as "Lien SS Paper Collected", so
        ' search by field name rather than by header when changing a column.
        Projector.Add(New EntityPropertyProjector(LienFields.Acceptancedate, "Lien Offer Acceptance Date"))
        Projector.Add(New EntityPropertyProjector(LienFields.Arrearsamount, "Lien Arrears Amount"))
        Projector.Add(New EntityPropertyProjector(LienFields.Attorneyaddress, "Lien Attorney Address"))
        Projector.Add(New EntityPropertyProjector(LienFields.Attorneycasenumber, "Lien Attorney Case Number"))
        Projector.Add(New EntityPropertyProjector(LienFields.Attorneycity, "Lien Attorney City"))
        Projector.Add(New EntityPropertyProjector(LienFields.Attorneycontact, "Lien Attorney Contact Name"))
        Projector.Add(New EntityPropertyProjector(LienFields.Attorneydivision, "Lien Attorney Division"))
        Projector.Add(New EntityPropertyProjector(LienFields.Attorneyemail, "Lien Attorney Email"))
        Projector.Add(New EntityPropertyProjector(LienFields.Attorneyfax, "Lien Attorney Fax"))
        Projector.Add(New EntityPropertyProjector(LienFields.Attorneyfirm, "Lien Attorney Firm"))
        Projector.Add(New EntityPropertyProjector(LienFields.Attorneyphone, "Lien Attorney Phone"))
        Projector.Add(New EntityPropertyProjector(LienFields.Attorneystate, "Lien Attorney State"))
        Projector.Add(New EntityPropertyProjector(LienFields.Attorneyzip, "Lien Attorney Zip"))
        Projector.Add(New EntityPropertyProjector(LienFields.Auctionamount, "Lien Auction Amount"))
        Projector.Add(New EntityPropertyProjector(LienFields.Auctiondate, "Lien Auction Date"))
        Projector.Add(New EntityPropertyProjector(LienFields.Auctionwinnername, "Lien Auction Winner"))
        Projector.Add(New EntityPropertyProjector(LienFields.Auctionwinningamount, "Lien Auction Winning Amount"))
        Projector.Add(New EntityPropertyProjector(LienFields.Balloonamount, "Lien Balloon Amount"))
        Projector.Add(New EntityPropertyProjector(LienFields.Balloondate, "Lien Balloon Date"))
        Projector.Add(New EntityPropertyProjector(LienFields.Bookliber, "Lien Book Liber"))
        Projector.Add(New EntityPropertyProjector(LienFields.Bookpage, "Lien Book Page"))
        Projector.Add(New EntityPropertyProjector(LienFields.Bpoamount, "Lien BPO Amount"))
        Projector.Add(New EntityPropertyProjector(LienFields.Bpocontact, "Lien BPO Contact"))
        Projector.Add(New EntityPropertyProjector(LienFields.Bpocontactphone, "Lien BPO Phone"))
        Projector.Add(New EntityPropertyProjector(LienFields.Counterdate, "Lien Counter Offer Date"))
        Projector.Add(New EntityPropertyProjector(LienFields.Counteroffer, "Lien Counter Offer"))
        Projector.Add(New EntityPropertyProjector(LienFields.Createtimestamp, "Lien Date Created"))
        Projector.Add(New EntityPropertyProjector(LienFields.Createuser, "Lien UserId Created"))
        Projector.Add(New EntityPropertyProjector(LienFields.Datecollected, "Lien SS Paper Collected"))
        Projector.Add(New EntityPropertyProjector(LienFields.Discountamount, "Lien Discounted Amount"))
        Projector.Add(New EntityPropertyProjector(LienFields.Fax, "Lien Fax"))
        Projector.Add(New EntityPropertyProjector(LienFields.Interestrate, "Lien Interest Rate"))
        Projector.Add(New EntityPropertyProjector(LienFields.Lender, "Lien Lender Name"))
        Projector.Add(New EntityPropertyProjector(LienFields.Lienamount, "Lien Amount"))
        Projector.Add(New EntityPropertyProjector(LienFields.Lienposition, "Lien Position"))
        Projector.Add(New EntityPropertyProjector(LienFields.Loancost, "Loan Cost"))
        Projector.Add(New EntityPropertyProjector(LienFields.Loannumber, "Loan Number"))
        Projector.Add(New EntityPropertyProjector(LienFields.Loanterm, "Loan Term"))
        Projector.Add(New EntityPropertyProjector(LienFields.Loantype, "Loan Type"))
        Projector.Add(New EntityPropertyProjector(LienFields.Lossmitigationcity, "Loss Mitigation City"))
        Projector.Add(New EntityPropertyProjector(LienFields.Lossmitigationaddress, "Loss Mitigation Address"))
        Projector.Add(New EntityPropertyProjector(LienFields.Lossmitigationcounty, "Loss Mitigation County"))
        Projector.Add(New EntityPropertyProjector(LienFields.Lossmitigationemail, "Loss Mitigation Email"))
        Projector.Add(New EntityPropertyProjector(LienFields.Lossmitigationfax, "Loss Mitigation Fax"))
        Projector.Add(New EntityPropertyProjector(LienFields.Lossmitigationfirstname, "Loss Mitigation First Name"))
        Projector.Add(New EntityPropertyProjector(LienFields.Lossmitigationfullname, "Loss Mitigation Full Name"))
        Projector.Add(New EntityPropertyProjector(LienFields.Lossmitigationlastname, "Loss Mitigation Last Name"))
        Projector.Add(New EntityPropertyProjector(LienFields.Lossmitigationmobile, "Loss Mitigation Mobile"))
        Projector.Add(New EntityPropertyProjector(LienFields.Lossmitigationphone, "Loss Mitigation Phone"))
        Projector.Add(New EntityPropertyProjector(LienFields.Lossmitigationstate, "Loss Mitigation State"))
        Projector.Add(New EntityPropertyProjector(LienFields.Lossmitigationzip, "Loss Mitigation Zip"))
        Projector.Add(New EntityPropertyProjector(LienFields.Nod, "Notice Of Default"))
        Projector.Add(New EntityPropertyProjector(LienFields.Offerdescription, "Offer Description"))
        Projector.Add(New EntityPropertyProjector(LienFields.Paymentaddress, "Payment Address"))
        Projector.Add(New EntityPropertyProjector(LienFields.Paymentamount, "Payment Amount"))
        Projector.Add(New EntityPropertyProjector(LienFields.Paymentcity, "Payment City"))
        Projector.Add(New EntityPropertyProjector(LienFields.Paymentschedule, "Payment Schedule"))
        Projector.Add(New EntityPropertyProjector(LienFields.Paymentstate, "Payment State"))
        Projector.Add(New EntityPropertyProjector(LienFields.Paymenttype, "Payment Type"))
        Projector.Add(New EntityPropertyProjector(LienFields.Paymentzip, "Payment Zip"))
        Projector.Add(New EntityPropertyProjector(LienFields.Payoffamount, "Payoff Amount"))
        Projector.Add(New EntityPropertyProjector(LienFields.Payoffdate, "Payoff Date"))
        Projector.Add(New EntityPropertyProjector(LienFields.Phone, "Lien Phone"))
        Projector.Add(New EntityPropertyProjector(LienFields.Prepaypenalty, "Prepayment Penalty"))
        Projector.Add(New EntityPropertyProjector(LienFields.Recordingdate, "Recording Date"))
        Projector.Add(New EntityPropertyProjector(LienFields.Redemptiondate, "Redemption Date"))
        Projector.Add(New EntityPropertyProjector(LienFields.Startdate, "Lien Start Date"))
        Projector.Add(New EntityPropertyProjector(LienFields.Submitteddate, "SS Submitted Date"))
        Projector.Add(New EntityPropertyProjector(LienFields.Updatetimestamp, "Lien Updated Date"))
        Projector.Add(New EntityPropertyProjector(LienFields.Updateuser, "Lien UserId Updated"))
        ' The lien's Propertylead field is projected under "Property ID", the same column name
        ' PropertyDataTable gives Propertyleadid.
        Projector.Add(New EntityPropertyProjector(LienFields.Propertylead, "Property ID"))
    End Sub

    ''' <summary>
    ''' Appends 27 projectors for buyer contact and financing fields, including credit score, down
    ''' payment, income and the social security number column. Whatever reads this table receives
    ''' those values as plain columns.
    ''' </summary>
    Private Shared Sub SetBuyerProjectorFields( _
    ByVal Projector As List(Of IEntityPropertyProjector))

        Projector.Add(New EntityPropertyProjector(BuyerFields.Address, "Buyer Address"))
        Projector.Add(New EntityPropertyProjector(BuyerFields.City, "Buyer City"))
        Projector.Add(New EntityPropertyProjector(BuyerFields.County, "Buyer County"))
        Projector.Add(New EntityPropertyProjector(BuyerFields.Createtimestamp, "Buyer Date Created"))
        Projector.Add(New EntityPropertyProjector(BuyerFields.Createuser, "Buyer UserId Created"))
        Projector.Add(New EntityPropertyProjector(BuyerFields.Creditscore, "Buyer Credit Score"))
        Projector.Add(New EntityPropertyProjector(BuyerFields.Downpayment, "Buyer Down Payment"))
        Projector.Add(New EntityPropertyProjector(BuyerFields.Email, "Buyer Email"))
        Projector.Add(New EntityPropertyProjector(BuyerFields.Fax, "Buyer Fax"))
        Projector.Add(New EntityPropertyProjector(BuyerFields.Firstname, "Buyer First Name"))
        Projector.Add(New EntityPropertyProjector(BuyerFields.Fundingtype, "Buyer Funding Type"))
        Projector.Add(New EntityPropertyProjector(BuyerFields.Incometype, "Buyer Income Type"))
        Projector.Add(New EntityPropertyProjector(BuyerFields.Lastname, "Buyer Last Name"))
        Projector.Add(New EntityPropertyProjector(BuyerFields.Leadtype, "Buyer Lead Type"))
        Projector.Add(New EntityPropertyProjector(BuyerFields.Mobile, "Buyer Mobile Phone"))
        Projector.Add(New EntityPropertyProjector(BuyerFields.Monthlyincome, "Buyer Monthly Income"))
        Projector.Add(New EntityPropertyProjector(BuyerFields.Monthlypayment, "Buyer Monthly Payment"))
        Projector.Add(New EntityPropertyProjector(BuyerFields.Name, "Buyer Full Name"))
        Projector.Add(New EntityPropertyProjector(BuyerFields.Phone, "Buyer Phone"))
        Projector.Add(New EntityPropertyProjector(BuyerFields.Pricerange, "Price Range"))
        Projector.Add(New EntityPropertyProjector(BuyerFields.Socialsecurity, "Social Security Number"))
        Projector.Add(New EntityPropertyProjector(BuyerFields.State, "Buyer State"))
        Projector.Add(New EntityPropertyProjector(BuyerFields.Updatetimestamp, "Buyer Date Updated"))
        Projector.Add(New EntityPropertyProjector(BuyerFields.Updateuser, "Buyer UserId Updated"))
        Projector.Add(New EntityPropertyProjector(BuyerFields.Website, "Buyer Website"))
        Projector.Add(New EntityPropertyProjector(BuyerFields.Workphone, "Buyer Work Phone"))
        Projector.Add(New EntityPropertyProjector(BuyerFields.Zip, "Buyer Zip Code"))
    End Sub

    ''' <summary>
    ''' Appends 32 projectors for a lender's contact details and lending criteria, such as loan
    ''' amount limits, maximum LTV, minimum FICO, points and accepted property and credit types.
    ''' </summary>
    Private Shared Sub SetLenderProjectorFields( _
    ByVal Projector As List(Of IEntityPropertyProjector))

        Projector.Add(New EntityPropertyProjector(LenderFields.Address, "Lender Address"))
        Projector.Add(New EntityPropertyProjector(LenderFields.Approvaltime, "Lender Approval Time"))
        Projector.Add(New EntityPropertyProjector(LenderFields.City, "Lender City"))
        Projector.Add(New EntityPropertyProjector(LenderFields.Companyname, "Lender Company Name"))
        Projector.Add(New EntityPropertyProjector(LenderFields.County, "Lender County"))
        Projector.Add(New EntityPropertyProjector(LenderFields.Createtimestamp, "Lender Date Created"))
        Projector.Add(New EntityPropertyProjector(LenderFields.Createuser, "Lender UserId Created"))
        Projector.Add(New EntityPropertyProjector(LenderFields.Credittypes, "Lender Credit Types"))
        Projector.Add(New EntityPropertyProjector(LenderFields.Dealtypes, "Lender Deal Types"))
        Projector.Add(New EntityPropertyProjector(LenderFields.Documentation, "Lender Documentation"))
        Projector.Add(New EntityPropertyProjector(LenderFields.Email, "Lender Email"))
        Projector.Add(New EntityPropertyProjector(LenderFields.Fax, "Lender Fax"))
        Projector.Add(New EntityPropertyProjector(LenderFields.Firstname, "Lender First Name"))
        Projector.Add(New EntityPropertyProjector(LenderFields.Fmvdetermination, "FMV Deterination"))
        Projector.Add(New EntityPropertyProjector(LenderFields.Fundingtime, "Lender Funding Time"))
        Projector.Add(New EntityPropertyProjector(LenderFields.Lendingarea, "Lending Area"))
        Projector.Add(New EntityPropertyProjector(LenderFields.Lienpositions, "Lien Positions"))
        Projector.Add(New EntityPropertyProjector(LenderFields.Loanterm, "Loan Term"))
        Projector.Add(New EntityPropertyProjector(LenderFields.Maxloanamount, "Maximum Loan Amount"))
        Projector.Add(New EntityPropertyProjector(LenderFields.Maxltv, "Maximum LTV"))
        Projector.Add(New EntityPropertyProjector(LenderFields.Minficoscore, "Minimum FICO"))
        Projector.Add(New EntityPropertyProjector(LenderFields.Minloanamount, "Minium Loan Amount"))
        Projector.Add(New EntityPropertyProjector(LenderFields.Paymenttype, "Payment Type"))
        Projector.Add(New EntityPropertyProjector(LenderFields.Phone, "Lender Phone"))
        Projector.Add(New EntityPropertyProjector(LenderFields.Points, "Points"))
        Projector.Add(New EntityPropertyProjector(LenderFields.Prepaymentpenalty, "Prepayment Penalty"))
        Projector.Add(New EntityPropertyProjector(LenderFields.Propertytypes, "Property Types"))
        Projector.Add(New EntityPropertyProjector(LenderFields.State, "Lender State"))
        Projector.Add(New EntityPropertyProjector(LenderFields.Updatetimestamp, "Lender Date Updated"))
        Projector.Add(New EntityPropertyProjector(LenderFields.Updateuser, "Lender UserId Updated"))
        Projector.Add(New EntityPropertyProjector(LenderFields.Website, "Lender Website"))
        Projector.Add(New EntityPropertyProjector(LenderFields.Zip, "Lender Zip Code"))
    End Sub

#End Region

    ''' <summary>
    ''' Builds the "Property" table with 49 columns and one row per entity in items' default view.
    ''' Returns Nothing when items is Nothing. GetDataTable routes here only for collections created
    ''' with PropertyleadEntityFactory, but a direct caller can pass any collection.
    ''' </summary>
    Public Shared Function PropertyDataTable(ByVal items As IEntityCollection2) As DataTable
        ' Stops before the view is read, so a missing collection yields Nothing rather than an
        ' empty table.
        If items Is Nothing Then Return Nothing
        ' Unlike the other builders, an empty collection is not padded with a blank entity.
        ' Instead, the same collection object is passed with 20 to Database.GetCollection, and
        ' whatever that call leaves in items is what the view projects.
        If items.Count = 0 Then Database.GetCollection(items, 20)
        ' Create a projector to map the entity fields to datatable fields
        Dim projector As List(Of IEntityPropertyProjector)
        ' Creates projection of IPropertyProjector implementations where property values are retrieved from entity and
        ' projected into fields in a DataTable
        Dim view As EntityView2(Of EntityBase2) = items.DefaultView
        ' A new list per call keeps calls independent; the list is filled and then handed to
        ' CreateProjection.
        projector = New List(Of IEntityPropertyProjector)()
        ' The table name "Property" is the DataTable's TableName, which matters if the table is
        ' later added to a DataSet that already holds a table of that name.
        Dim table As New DataTable("Property")
        ' The list must be filled before CreateProjection runs, since the projectors are what
        ' supply the columns.
        SetPropertyProjectorFields(projector)
        ' The view reads each projector's field from every entity it holds and writes one row per
        ' entity into table, with columns in projector order. For example, a view over 3 lead
        ' entities gives a 3-row, 49-column table.
        view.CreateProjection(projector, table)

        ' Clears the local references once the projection has copied the values into table. The
        ' returned table holds no link to the view or the projector list.
        view = Nothing
        projector = Nothing
        Dim i As Integer
        For i = 0 To table.Columns.Count - 1
            Dim test As String = table.Columns(i).ColumnName
        Next


        ' Returns the filled table; the caller's collection keeps the entities, and the table
        ' holds projected values.
        Return table
    End Function

    ''' <summary>
    ''' Builds the "Comparable" table with 38 columns. Returns Nothing for a missing collection, and
    ''' a single row of default values for an empty one.
    ''' </summary>
    Public Shared Function ComparableDataTable(ByVal items As IEntityCollection2) As DataTable
        ' The Nothing check comes before Count is read, because reading Count on Nothing would
        ' throw.
        If items Is Nothing Then Return Nothing
        ' An empty collection is swapped for a new one so the projection always has at least one
        ' entity to read.
        If items.Count = 0 Then
            'Create a set of default values
            items = New EntityCollection()
            ' A freshly constructed entity supplies the default field values. For example, an
            ' empty input gives a 1-row table whose cells hold the new entity's defaults. Because
            ' items is passed ByVal, the caller's variable still refers to its own empty
            ' collection.
            items.Add(New ComparablepropertyEntity())
        End If

        ' Create a projector to map the entity fields to datatable fields
        Dim projector As List(Of IEntityPropertyProjector)
        ' Creates projection of IPropertyProjector implementations where property values are retrieved from entity and
        ' projected into fields in a DataTable
        Dim view As EntityView2(Of EntityBase2) = items.DefaultView
        projector = New List(Of IEntityPropertyProjector)()
        ' The name is set before projection so the returned table is already labelled
        ' "Comparable".
        Dim table As New DataTable("Comparable")
        SetComparableProjectorFields(projector)
        ' The projection uses SetComparableProjectorFields' order, so column 0 is "Property
        ' Address" and the last column is "Property Zip Code".
        view.CreateProjection(projector, table)

        view = Nothing
        projector = Nothing

        Return table
    End Function

    ''' <summary>
    ''' Builds the "Seller" table with 23 columns using the same pattern as ComparableDataTable. For
    ''' example, a collection of 3 sellers gives 3 rows, and an empty collection gives 1 row of
    ''' defaults.
    ''' </summary>
    Public Shared Function SellerDataTable(ByVal items As IEntityCollection2) As DataTable
        If items Is Nothing Then Return Nothing
        If items.Count = 0 Then
            'Create a set of default values
            items = New EntityCollection()
            ' The blank SellerEntity exists only inside this call and is never saved; it only
            ' gives the table one row of default values.
            items.Add(New SellerEntity())
        End If

        ' Create a projector to map the entity fields to datatable fields
        Dim projector As List(Of IEntityPropertyProjector)
        ' Creates projection of IPropertyProjector implementations where property values are retrieved from entity and
        ' projected into fields in a DataTable
        Dim view As EntityView2(Of EntityBase2) = items.DefaultView
        projector = New List(Of IEntityPropertyProjector)()
        ' "Seller" becomes the DataTable's TableName, which is what a DataSet or a binding would
        ' refer to.
        Dim table As New DataTable("Seller")
        SetSellerProjectorFields(projector)
        view.CreateProjection(projector, table)

        view = Nothing
        projector = Nothing

        Return table
    End Function

    ''' <summary>
    ''' Builds the "Lien" table with 71 columns. A missing collection returns Nothing, and an empty
    ''' one is projected from a single blank LienEntity.
    ''' </summary>
    Public Shared Function LienDataTable(ByVal items As IEntityCollection2) As DataTable
        If items Is Nothing Then Return Nothing
        If items.Count = 0 Then
            'Create a set of default values
            items = New EntityCollection()
            ' A blank LienEntity gives a one-row table. Its "Property ID" cell holds whatever
            ' default a new entity has for Propertylead.
            items.Add(New LienEntity())
        End If

        ' Create a projector to map the entity fields to datatable fields
        Dim projector As List(Of IEntityPropertyProjector)
        ' Creates projection of IPropertyProjector implementations where property values are retrieved from entity and
        ' projected into fields in a DataTable
        Dim view As EntityView2(Of EntityBase2) = items.DefaultView
        projector = New List(Of IEntityPropertyProjector)()
        Dim table As New DataTable("Lien")
        SetLienProjectorFields(projector)
        view.CreateProjection(projector, table)

        view = Nothing
        projector = Nothing

        Return table
    End Function

    ''' <summary>
    ''' Builds the "Lender" table with 32 columns, following the same Nothing, empty and projection
    ''' steps as the other builders.
    ''' </summary>
    Public Shared Function LenderDataTable(ByVal items As IEntityCollection2) As DataTable
        If items Is Nothing Then Return Nothing
        If items.Count = 0 Then
            'Create a set of default values
            items = New EntityCollection()
            ' A blank LenderEntity stands in for an empty input, so the table still has a complete
            ' column set and one row.
            items.Add(New LenderEntity())
        End If

        ' Create a projector to map the entity fields to datatable fields
        Dim projector As List(Of IEntityPropertyProjector)
        ' Creates projection of IPropertyProjector implementations where property values are retrieved from entity and
        ' projected into fields in a DataTable
        Dim view As EntityView2(Of EntityBase2) = items.DefaultView
        projector = New List(Of IEntityPropertyProjector)()
        Dim table As New DataTable("Lender")
        SetLenderProjectorFields(projector)
        view.CreateProjection(projector, table)

        view = Nothing
        projector = Nothing

        Return table
    End Function

    ''' <summary>
    ''' Builds the "Buyer" table with 27 columns. An empty input yields one row of a blank
    ''' BuyerEntity's defaults, and Nothing yields Nothing.
    ''' </summary>
    Public Shared Function BuyerDataTable(ByVal items As IEntityCollection2) As DataTable
        If items Is Nothing Then Return Nothing
        If items.Count = 0 Then
            'Create a set of default values
            items = New EntityCollection()
            ' The blank entity is added to a new collection, so the caller's own collection is
            ' never changed.
            items.Add(New BuyerEntity())
        End If

        ' Create a projector to map the entity fields to datatable fields
        Dim projector As List(Of IEntityPropertyProjector)
        ' Creates projection of IPropertyProjector implementations where property values are retrieved from entity and
        ' projected into fields in a DataTable
        Dim view As EntityView2(Of EntityBase2) = items.DefaultView
        projector = New List(Of IEntityPropertyProjector)()
        ' "Buyer" is the TableName given to the result. Each call returns a separate table, so
        ' callers may change it freely without affecting other calls.
        Dim table As New DataTable("Buyer")
        SetBuyerProjectorFields(projector)
        view.CreateProjection(projector, table)

        view = Nothing
        projector = Nothing

        Return table
    End Function

End Class
