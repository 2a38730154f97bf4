' Builds tables that map merge placeholder text such as "<<User Phone>>" to an entity field index,
' and fills a DevExpress TreeList with those placeholders grouped under captions. Each
' EntityMergeField subclass adds its keys in its constructor, and VB runs the base constructor
' first, so a subclass's table holds every key its ancestors added plus its own. For example,
' RetailMergeFields holds the contact, buyer and move-in keys. Each TreeBuilder subclass creates
' these tables as fields and, in its constructor, appends one top-level group node per table with
' one child node per key. The base TreeBuilder constructor adds the user group before any derived
' group, and its sort methods can reorder the nodes afterwards.
Imports AlneLio.RealEstate.Data
Imports AlneLio.RealEstate.Data.CollectionClasses
Imports AlneLio.RealEstate.Data.EntityClasses
Imports AlneLio.RealEstate.Data.HelperClasses
Imports SD.LLBLGen.Pro.ORMSupportClasses
Imports DevExpress.XtraTreeList.Nodes
Imports DevExpress.XtraTreeList

''' <summary>
''' Base for every placeholder table: it holds one Hashtable from placeholder text to field index,
''' filled by the subclass constructors and read by lookups and tree filling.
''' </summary>
Public MustInherit Class EntityMergeField
    ''' <summary>
    ''' Created by the field initializer before any subclass constructor body runs, so the AddFields
    ''' calls in every level of the hierarchy go into this one table.
    ''' </summary>
    Protected Fields As New Hashtable
    Private MergeField As String
    Private ImportField As String

    ''' <summary>
    ''' Keys must be unique across the whole inheritance chain, because Hashtable.Add throws
    ''' ArgumentException on a key that is already present. A repeated key would make the subclass
    ''' constructor fail. The enum value passed in is widened to Integer and stored boxed.
    ''' </summary>
    Public Sub AddFields(ByVal MergeField As String, ByVal FieldIndex As Integer)
        Fields.Add(MergeField, FieldIndex)
    End Sub
    ''' <summary>
    ''' Exposes the live table rather than a copy, so callers that enumerate it see exactly what the
    ''' constructors added.
    ''' </summary>
    Public Property MergeFields() As Hashtable
        Get
            Return Me.Fields
        End Get
        Set(ByVal value As Hashtable)
            ' Replacing the table discards every key the constructors added; later lookups and
            ' tree fills use only the new table.
            Me.Fields = value
        End Set
    End Property

    ''' <summary>
    ''' The stored value comes back as a boxed Object and is converted to Integer on return.
    ''' </summary>
    Public Function GetFieldIndex(ByVal Key As String) As Integer
        If Fields.ContainsKey(Key) Then
            Return Fields(Key)
        End If
        ' Nothing converted to Integer is 0, so a missing key returns the same value as a field
        ' whose index is 0; ContainsKey tells the two cases apart.
        Return Nothing
    End Function

    ''' <summary>
    ''' The declaration has no return type, so the Boolean from Hashtable.ContainsKey is returned as
    ''' Object.
    ''' </summary>
    Public Function ContainsKey(ByVal Key As String)
        Return Fields.ContainsKey(Key)
    End Function

    ''' <summary>
    ''' Appends one child per key under Node, so the group node must already exist in the same
    ''' TreeList.
    ''' </summary>
    Public Sub SetTreeItems(ByVal TreeView As TreeList, ByVal Node As TreeListNode)
        ' Hashtable enumeration follows hash order, not the order of the AddFields calls, so
        ' children do not appear in the order written in the constructors.
        For Each item As DictionaryEntry In Me.Fields
            Dim RootNode As TreeListNode = TreeView.AppendNode(New Object() {item.Key}, Node)
            ' The placeholder text is kept in Tag as well as in the cell, so code that reads a
            ' selected node gets the key without reading the column.
            RootNode.Tag = item.Key
        Next
    End Sub

End Class

''' <summary>
''' Placeholders for the user's own details, mapped to UserFieldIndex values.
''' </summary>
Public Class UserMergeFields
    Inherits EntityMergeField
    Private User As New UserEntity
    Sub New()
        Me.AddFields("<<User Company Name>>", UserFieldIndex.CompanyName)
        Me.AddFields("<<User Full Name>>", UserFieldIndex.FullName)
        Me.AddFields("<<User First Name>>", UserFieldIndex.FirstName)
        Me.AddFields("<<User Last Name>>", UserFieldIndex.LastName)
        Me.AddFields("<<User Phone>>", UserFieldIndex.Phone)
        Me.AddFields("<<User Fax>>", UserFieldIndex.Fax)
        Me.AddFields("<<User Mobile>>", UserFieldIndex.Mobile)
        Me.AddFields("<<User Address>>", UserFieldIndex.Address)
        Me.AddFields("<<User City>>", UserFieldIndex.City)
        Me.AddFields("<<User State>>", UserFieldIndex.StateID)
        Me.AddFields("<<User Zip>>", UserFieldIndex.ZipCode)
        Me.AddFields("<<User Email>>", UserFieldIndex.EmailAddress)
        Me.AddFields("<<User Website>>", UserFieldIndex.Website)
    End Sub
    ''' <summary>
    ''' Shadows the two-argument method by signature only; callers holding an EntityMergeField
    ''' reference see just the base overload.
    ''' </summary>
    Public Overloads Sub SetTreeItems(ByVal TreeView As TreeList)
        ' A parent id of -1 puts the "User Fields" caption at the top level; the keys are then
        ' added beneath it by the base method.
        Dim RootNode As TreeListNode = TreeView.AppendNode(New Object() {"User Fields"}, -1)
        Me.SetTreeItems(TreeView, RootNode)
    End Sub
End Class
''' <summary>
''' Common contact placeholders. Every seller, team, doorknocker, birdog, buyer and lender table
''' inherits these thirteen keys, because those constructors run this one first.
''' </summary>
Public Class ContactMergeFields
    Inherits EntityMergeField
   
    Private contact As New ContactEntity

    Sub New()
        ' Import the fields into fields collection
        Me.AddFields("<<Full Name>>", ContactFieldIndex.Name)
        Me.AddFields("<<First Name>>", ContactFieldIndex.FirstName)
        Me.AddFields("<<Last Name>>", ContactFieldIndex.LastName)
        Me.AddFields("<<Phone>>", ContactFieldIndex.Phone)
        Me.AddFields("<<Fax>>", ContactFieldIndex.Fax)
        Me.AddFields("<<Mobile>>", ContactFieldIndex.Mobile)
        Me.AddFields("<<Work Phone>>", ContactFieldIndex.WorkPhone)
        Me.AddFields("<<Address>>", ContactFieldIndex.Address)
        Me.AddFields("<<City>>", ContactFieldIndex.City)
        Me.AddFields("<<State>>", ContactFieldIndex.StateID)
        Me.AddFields("<<Zip>>", ContactFieldIndex.ZipCode)
        Me.AddFields("<<County>>", ContactFieldIndex.CountyID)
        Me.AddFields("<<Email>>", ContactFieldIndex.EmailAddress)
    End Sub

End Class
''' <summary>
''' The table mixes ContactFieldIndex values from the base with SellerFieldIndex values, so a stored
''' index only has meaning together with the entity enum it was added from.
''' </summary>
Public Class SellerMergeFields
    Inherits ContactMergeFields
    ''' <summary>
    ''' The implicit MyBase.New() call runs first, so the seller keys are added after the thirteen
    ''' contact keys.
    ''' </summary>
    Sub New()
        Me.AddFields("<<Seller LeadType>>", SellerFieldIndex.LeadTypeID)
        Me.AddFields("<<Seller Status>>", SellerFieldIndex.Status)
        Me.AddFields("<<Seller SellingReason>>", SellerFieldIndex.SellReason)
        Me.AddFields("<<Seller CallDate>>", SellerFieldIndex.CallDateTime)
        Me.AddFields("<<Seller SellBy>>", SellerFieldIndex.SellBy)
    End Sub
End Class
Public Class TeamMergeFields
    Inherits ContactMergeFields

    Sub New()
        Me.AddFields("<<Team Profession>>", TeamFieldIndex.ProfessionID)
        Me.AddFields("<<Team CompanyName>>", TeamFieldIndex.CompanyName)
        Me.AddFields("<<Team Website>>", TeamFieldIndex.Website)
    End Sub
End Class
Public Class DoorknockerMergeFields
    Inherits ContactMergeFields
    Sub New()
        Me.AddFields("<<Doorknocker RepID>>", DoorknockerFieldIndex.RepID)
        Me.AddFields("<<Doorknocker Password>>", DoorknockerFieldIndex.Password)
    End Sub
End Class
Public Class BirdogMergeFields
    Inherits ContactMergeFields
    Sub New()
        Me.AddFields("<<Birdog RepID>>", BirdogFieldIndex.RepID)
        Me.AddFields("<<Birdog Password>>", BirdogFieldIndex.Password)
    End Sub
End Class

''' <summary>
''' Buyer keys sit on top of the contact keys; the retail, work-for-equity, owner-finance, landlord
''' and rehab tables below all build on this set.
''' </summary>
Public Class BuyerMergeFields
    Inherits ContactMergeFields
    Sub New()
        Me.AddFields("<<Credit Score>>", BuyerFieldIndex.CreditScoreID)
        Me.AddFields("<<Down Payment>>", BuyerFieldIndex.DownPayment)
        Me.AddFields("<<Funding Type>>", BuyerFieldIndex.FundingTypeID)
        Me.AddFields("<<Income Type>>", BuyerFieldIndex.IncomeTypeID)
        ' This key lacks the second closing bracket, so it differs from the "<<Lead Type>>" text
        ' added by PrivateLenderMergeFields.
        Me.AddFields("<<Lead Type>", BuyerFieldIndex.LeadTypeID)
        Me.AddFields("<<Monthly Income>>", BuyerFieldIndex.MonthlyIncome)
        Me.AddFields("<<Monthly Payment>>", BuyerFieldIndex.MonthlyPayment)
        Me.AddFields("<<Price Range>>", BuyerFieldIndex.PriceRange)
    End Sub
End Class

''' <summary>
''' Contact keys plus buyer keys plus a move-in date. The extra overload gives this table its own
''' top-level caption in the tree.
''' </summary>
Public Class RetailMergeFields
    Inherits BuyerMergeFields
    Sub New()
        Me.AddFields("<<Move In Date>>", BuyerFieldIndex.MoveInDate)
    End Sub

    Public Overloads Sub SetTreeItems(ByVal TreeView As TreeList)
        Dim RootNode As TreeListNode = TreeView.AppendNode(New Object() {"Retail Buyer Fields"}, -1)
        Me.SetTreeItems(TreeView, RootNode)
    End Sub
End Class
''' <summary>
''' Adds the move-in date and work type to the buyer set; its one-argument overload shows the table
''' under "Work For Equity Buyer Fields".
''' </summary>
Public Class WorkEquityMergeFields
    Inherits BuyerMergeFields
    Sub New()
        Me.AddFields("<<Move In Date>>", BuyerFieldIndex.MoveInDate)
        Me.AddFields("<<Work Type>>", BuyerFieldIndex.Worktype)
    End Sub

    Public Overloads Sub SetTreeItems(ByVal TreeView As TreeList)
        Dim RootNode As TreeListNode = TreeView.AppendNode(New Object() {"Work For Equity Buyer Fields"}, -1)
        Me.SetTreeItems(TreeView, RootNode)
    End Sub
End Class
''' <summary>
''' Has the same keys as RetailMergeFields; only the caption its SetTreeItems overload creates is
''' different.
''' </summary>
Public Class OwnerFinanceMergeFields
    Inherits BuyerMergeFields
    Sub New()
        Me.AddFields("<<Move In Date>>", BuyerFieldIndex.MoveInDate)
    End Sub
    Public Overloads Sub SetTreeItems(ByVal TreeView As TreeList)
        Dim RootNode As TreeListNode = TreeView.AppendNode(New Object() {"Owner Finance Buyers Fields"}, -1)
        Me.SetTreeItems(TreeView, RootNode)
    End Sub
End Class
''' <summary>
''' Adds minimum cash flow, company name and property amount to the buyer keys. "&lt;&lt;Company
''' Name&gt;&gt;" here maps to BuyerFieldIndex, not to the user or team company fields.
''' </summary>
Public Class LandlordMergeFields
    Inherits BuyerMergeFields
    Sub New()
        Me.AddFields("<<Minimum Cashflow>>", BuyerFieldIndex.MinCashFlow)
        Me.AddFields("<<Company Name>>", BuyerFieldIndex.CompanyName)
        Me.AddFields("<<Property Amount>>", BuyerFieldIndex.Propertyamount)
    End Sub
    Public Overloads Sub SetTreeItems(ByVal TreeView As TreeList)
        Dim RootNode As TreeListNode = TreeView.AppendNode(New Object() {"Landlord Buyers Fields"}, -1)
        Me.SetTreeItems(TreeView, RootNode)
    End Sub
End Class
''' <summary>
''' Adds the same last two keys as LandlordMergeFields, with minimum profit instead of minimum cash
''' flow.
''' </summary>
Public Class RehabberMergeFields
    Inherits BuyerMergeFields
    Sub New()
        Me.AddFields("<<Minimum Profit>>", BuyerFieldIndex.Minimumprofit)
        Me.AddFields("<<Company Name>>", BuyerFieldIndex.CompanyName)
        Me.AddFields("<<Property Amount>>", BuyerFieldIndex.Propertyamount)
    End Sub
    Public Overloads Sub SetTreeItems(ByVal TreeView As TreeList)
        Dim RootNode As TreeListNode = TreeView.AppendNode(New Object() {"Rehab Buyers Fields"}, -1)
        Me.SetTreeItems(TreeView, RootNode)
    End Sub
End Class
''' <summary>
''' MustInherit, so only a subclass such as PropertyLeadMergeFields can be created; every subclass
''' starts with these property keys.
''' </summary>
Public MustInherit Class PropertyMergeFields
    Inherits EntityMergeField
    Sub New()
        Me.AddFields("<<Property Address>>", PropertyFieldIndex.Address)
        Me.AddFields("<<Property Area>>", PropertyFieldIndex.AreaID)
        Me.AddFields("<<Property Baths>>", PropertyFieldIndex.Baths)
        Me.AddFields("<<Property Beds>>", PropertyFieldIndex.Beds)
        Me.AddFields("<<Property City>>", PropertyFieldIndex.City)
        Me.AddFields("<<Property Cooling>>", PropertyFieldIndex.CoolingTypeID)
        Me.AddFields("<<Property County>>", PropertyFieldIndex.CountyID)
        Me.AddFields("<<Days On Market>>", PropertyFieldIndex.DOM)
        Me.AddFields("<<Property Exterior>>", PropertyFieldIndex.ExteriorTypeID)
        Me.AddFields("<<Property Foundation>>", PropertyFieldIndex.FoundationTypeID)
        Me.AddFields("<<Property Garage>>", PropertyFieldIndex.GarageTypeID)
        Me.AddFields("<<Property Insurance>>", PropertyFieldIndex.InsuranceAmount)
        Me.AddFields("<<Property Legal>>", PropertyFieldIndex.LegalDec)
        Me.AddFields("<<Property LotSize>>", PropertyFieldIndex.LotSize)
        Me.AddFields("<<MLS Number>>", PropertyFieldIndex.MLSNum)
        Me.AddFields("<<Property Type>>", PropertyFieldIndex.PropertyTypeID)
        Me.AddFields("<<Property Salesdate>>", PropertyFieldIndex.SaleDate)
        Me.AddFields("<<Property Salesprice>>", PropertyFieldIndex.SalePrice)
        Me.AddFields("<<Property Squarefeet>>", PropertyFieldIndex.Sqft)
        Me.AddFields("<<Property State>>", PropertyFieldIndex.StateID)
        Me.AddFields("<<Property Style>>", PropertyFieldIndex.StyleTypeID)
        Me.AddFields("<<Property Taxes>>", PropertyFieldIndex.Taxes)
        Me.AddFields("<<Property TotalRooms>>", PropertyFieldIndex.TotalRooms)
        Me.AddFields("<<Property YearBuilt>>", PropertyFieldIndex.YearBuilt)
        Me.AddFields("<<Property Zip>>", PropertyFieldIndex.ZipCode)
    End Sub
End Class
''' <summary>
''' Property placeholders plus lead values (status, asking price, equity, FMV) mapped to
''' PropertyLeadFieldIndex.
''' </summary>
Public Class PropertyLeadMergeFields
    Inherits PropertyMergeFields
    Sub New()
        ' Runs the base constructor first, as the implicit call would, so the property keys come
        ' before the lead keys.
        MyBase.new()
        Me.AddFields("<<Property Status>>", PropertyLeadFieldIndex.Status)
        Me.AddFields("<<Property AskingPrice>>", PropertyLeadFieldIndex.AskingPrice)
        Me.AddFields("<<Property Equity>>", PropertyLeadFieldIndex.Equity)
        Me.AddFields("<<Property FMV>>", PropertyLeadFieldIndex.FMV)
    End Sub
End Class
''' <summary>
''' Contact keys plus lender terms. It is MustInherit, so each lender kind below decides which extra
''' keys it adds.
''' </summary>
Public MustInherit Class LenderMergeFields
    Inherits ContactMergeFields
    Sub New()
        Me.AddFields("<<Lender CompanyName>>", LenderFieldIndex.CompanyID)
        Me.AddFields("<<Credit Types>>", LenderFieldIndex.CreditScoreTypeIDs)
        Me.AddFields("<<Lender DealTypes>>", LenderFieldIndex.DealTypeIDs)
        Me.AddFields("<<Lender Documentation>>", LenderFieldIndex.Documentation)
        Me.AddFields("<<Funding Time>>", LenderFieldIndex.FundingTime)
        Me.AddFields("<<Lending Area>>", LenderFieldIndex.LendingArea)
        Me.AddFields("<<Lien Position>>", LenderFieldIndex.LienPositionIDs)
        Me.AddFields("<<Loan Term>>", LenderFieldIndex.LoanTerm)
        Me.AddFields("<<Maximum Loan Amount>>", LenderFieldIndex.MaxLoanAmount)
        Me.AddFields("<<Maximum LTV>>", LenderFieldIndex.MaxLTV)
        Me.AddFields("<<Minimum FICO>>", LenderFieldIndex.MinFICO)
        Me.AddFields("<<Minimum Loan Amount>>", LenderFieldIndex.MinLoanAmount)
        Me.AddFields("<<Payment Type>>", LenderFieldIndex.PaymentTypeID)
        Me.AddFields("<<Points>>", LenderFieldIndex.Points)
        Me.AddFields("<<Prepayment Penalty>>", LenderFieldIndex.PrePaymentPenalty)
        Me.AddFields("<<Lender PropertyTypes>>", LenderFieldIndex.PropertyTypeIDs)
        Me.AddFields("<<Lender Website>>", LenderFieldIndex.Website)
    End Sub
End Class

''' <summary>
''' Adds nothing, so its table has exactly the contact and shared lender keys.
''' </summary>
Public Class BankLenderMergeFields
    Inherits LenderMergeFields
    Sub New()
        MyBase.New()
    End Sub
End Class
''' <summary>
''' The only addition is the interest rate, which the shared lender set does not include.
''' </summary>
Public Class HardmoneyLenderMergeFields
    Inherits LenderMergeFields
    Sub New()
        MyBase.New()
        Me.AddFields("<<Interest Rate>>", LenderFieldIndex.InterestRate)
    End Sub
End Class
Public Class NotebuyerLenderMergeFields
    Inherits LenderMergeFields
    Sub New()
        MyBase.New()
        Me.AddFields("<<Note Types>>", LenderFieldIndex.Notetypes)
        Me.AddFields("<<Yield>>", LenderFieldIndex.Yield)
        Me.AddFields("<<ITV>>", LenderFieldIndex.Itv)
    End Sub
End Class
''' <summary>
''' Adds private-lender details; "&lt;&lt;Interest Rate&gt;&gt;" and "&lt;&lt;Lead Type&gt;&gt;" are
''' not in the inherited contact or lender keys, so Add does not throw here.
''' </summary>
Public Class PrivateLenderMergeFields
    Inherits LenderMergeFields
    Sub New()
        MyBase.New()
        Me.AddFields("<<Private Type>>", LenderFieldIndex.Privatetype)
        Me.AddFields("<<Fico Score>>", LenderFieldIndex.FicoScore)
        Me.AddFields("<<Gross Salary>>", LenderFieldIndex.GrossSalary)
        Me.AddFields("<<Social Security>>", LenderFieldIndex.SocialSecurity)
        Me.AddFields("<<Advisor Type>>", LenderFieldIndex.AdvisorType)
        Me.AddFields("<<Interest Rate>>", LenderFieldIndex.InterestRate)
        Me.AddFields("<<Lead Type>>", LenderFieldIndex.LeadType)
    End Sub
End Class
''' <summary>
''' Lien placeholders: payment, attorney, auction, balloon, BPO and recording details mapped to
''' LienFieldIndex. It does not inherit the contact keys.
''' </summary>
Public Class LienMergeFields
    Inherits EntityMergeField
    Sub New()
        Me.AddFields("<<Lien ArrearsAmount>>", LienFieldIndex.ArrearsAmount)
        Me.AddFields("<<Attorney Address>>", LienFieldIndex.AttorneyAddress)
        Me.AddFields("<<Attorney CaseNumber>>", LienFieldIndex.AttorneyCaseNumber)
        Me.AddFields("<<Attorney City>>", LienFieldIndex.AttorneyCity)
        Me.AddFields("<<Attorney Contact>>", LienFieldIndex.AttorneyContact)
        Me.AddFields("<<Attorney Division>>", LienFieldIndex.AttorneyDivision)
        Me.AddFields("<<Attorney Email>>", LienFieldIndex.AttorneyEmail)
        Me.AddFields("<<Attorney Fax>>", LienFieldIndex.AttorneyFax)
        Me.AddFields("<<Attoreny Firm>>", LienFieldIndex.AttorneyFirm)
        Me.AddFields("<<Attorny Phone>>", LienFieldIndex.AttorneyPhone)
        Me.AddFields("<<Attorney State>>", LienFieldIndex.AttorneyState)
        Me.AddFields("<<Attorney Zip>>", LienFieldIndex.AttorneyZipCode)
        Me.AddFields("<<Auction Amount>>", LienFieldIndex.AuctionAmount)
        Me.AddFields("<<Auction Date>>", LienFieldIndex.AuctionDate)
        Me.AddFields("<<Auction Winner>>", LienFieldIndex.AuctionWinner)
        Me.AddFields("<<Auction WinningAmount>>", LienFieldIndex.AuctionWinningAmount)
        Me.AddFields("<<Balloon Amount>>", LienFieldIndex.BalloonAmount)
        Me.AddFields("<<Balloon Date>>", LienFieldIndex.BalloonDate)
        Me.AddFields("<<Book/Liber>>", LienFieldIndex.BookLiber)
        Me.AddFields("<<Book/Page>>", LienFieldIndex.BookPage)
        Me.AddFields("<<BPO Amount>>", LienFieldIndex.BPOAmount)
        Me.AddFields("<<BPO Contact>>", LienFieldIndex.BPOContact)
        Me.AddFields("<<BPO Phone>>", LienFieldIndex.BPOPhone)
        Me.AddFields("<<Payment Fax>>", LienFieldIndex.CompanyFax)
        Me.AddFields("<<Interest Rate>>", LienFieldIndex.InterestRate)
        Me.AddFields("<<Lien Amount>>", LienFieldIndex.LienAmount)
        Me.AddFields("<<Lien Position>>", LienFieldIndex.LienPositionID)
        Me.AddFields("<<Lender Name>>", LienFieldIndex.Lender)
        Me.AddFields("<<Loan Cost>>", LienFieldIndex.LoanCost)
        Me.AddFields("<<Loan Number>>", LienFieldIndex.LoanNumber)
        Me.AddFields("<<Loan Term>>", LienFieldIndex.LoanTerm)
        Me.AddFields("<<Loan Type>>", LienFieldIndex.LoanTypeID)
        Me.AddFields("<<NOD>>", LienFieldIndex.NOD)
        Me.AddFields("<<Payment Address>>", LienFieldIndex.PaymentAddress)
        ' This key has no closing brackets, so it is stored and shown exactly as written.
        Me.AddFields("<<Lien PaymentAmount", LienFieldIndex.PaymentAmount)
        Me.AddFields("<<Payment City>>", LienFieldIndex.PaymentCity)
        Me.AddFields("<<Lien PaymentSchedule>>", LienFieldIndex.PaymentSchedule)
        Me.AddFields("<<Payment State>>", LienFieldIndex.PaymentState)
        Me.AddFields("<<Lien PaymentType>>", LienFieldIndex.PaymentType)
        Me.AddFields("<<Payment Zip>>", LienFieldIndex.PaymentZipCode)
        Me.AddFields("<<Lien PayoffAmount>>", LienFieldIndex.PayoffAmount)
        Me.AddFields("<<Payment Phone>>", LienFieldIndex.PaymentPhone)
        Me.AddFields("<<Lien PrepaymentPenalty>>", LienFieldIndex.PrePaymentPenalty)
        ' The closing brackets come before "Date" in this key, so it is stored and shown exactly
        ' as written.
        Me.AddFields("<<Lien Recording>>Date", LienFieldIndex.RecordingDate)
        Me.AddFields("<<Redemption Date>>", LienFieldIndex.RedemptionDate)
    End Sub
End Class
''' <summary>
''' Purchase-offer placeholders, including the counter-offer values, mapped to
''' PurchaseofferFieldIndex.
''' </summary>
Public Class PurchaseOffersMergeFields
    Inherits EntityMergeField
    Sub New()
        Me.AddFields("<<Offer CashAmount>>", PurchaseofferFieldIndex.CashAmount)
        Me.AddFields("<<Offer CounterCash>>", PurchaseofferFieldIndex.Countercashamount)
        Me.AddFields("<<Offer CounterInterestRate>>", PurchaseofferFieldIndex.CounterInterestRate)
        Me.AddFields("<<Offer CounterPayment>>", PurchaseofferFieldIndex.CounterMonthlyPayment)
        Me.AddFields("<<Offer CounterAmount>>", PurchaseofferFieldIndex.CounterOfferAmount)
        Me.AddFields("<<Offer CounterDate>>", PurchaseofferFieldIndex.CounterOfferDate)
        Me.AddFields("<<Offer CounterSchedule>>", PurchaseofferFieldIndex.CounterPaymentSchedule)
        Me.AddFields("<<Offer Description>>", PurchaseofferFieldIndex.Description)
        Me.AddFields("<<Offer InterestRate>>", PurchaseofferFieldIndex.InterestRate)
        Me.AddFields("<<Offer MonthlyPayment>>", PurchaseofferFieldIndex.MonthlyPayment)
        Me.AddFields("<<Offer Amount>>", PurchaseofferFieldIndex.OfferAmount)
        Me.AddFields("<<Offer Type>>", PurchaseofferFieldIndex.Offertype)
        Me.AddFields("<<Offer PaymentSchedule>>", PurchaseofferFieldIndex.PaymentSchedule)
        Me.AddFields("<<Offer PropertyValue>>", PurchaseofferFieldIndex.PropertyValue)
        Me.AddFields("<<Offer SubmissionDate>>", PurchaseofferFieldIndex.SubmissionDate)
    End Sub
End Class
''' <summary>
''' Fills a TreeList with grouped placeholder nodes when constructed. Subclasses pick the groups,
''' and the sort methods reorder the finished tree.
''' </summary>
Public MustInherit Class TreeBuilder
    ''' <summary>
    ''' Initialized before the constructor body runs, so the user group can be built at once.
    ''' </summary>
    Protected UserFields As New UserMergeFields
    ''' <summary>
    ''' Shared loop variable: every For Each in this class and its subclasses writes to this one
    ''' field, so after construction it holds the last entry visited.
    ''' </summary>
    Protected item As DictionaryEntry
    
    ''' <summary>
    ''' Kept only so the sort methods can reach the control passed to the constructor.
    ''' </summary>
    Private TreeControl As TreeList

    ''' <summary>
    ''' Builds the user group itself rather than calling UserMergeFields.SetTreeItems, so the user
    ''' group always comes first, ahead of any subclass group.
    ''' </summary>
    Public Sub New(ByVal TreeView As TreeList)
        TreeControl = TreeView
        Dim RootNode As TreeListNode = TreeView.AppendNode(New Object() {"User Fields"}, -1)
        Dim SubNode As TreeListNode
        For Each item In UserFields.MergeFields
            SubNode = TreeView.AppendNode(New Object() {item.Key}, RootNode)
            SubNode.Tag = item.Key
        Next
    End Sub

    ''' <summary>
    ''' Applies an ascending order to every column, so the placeholders show in text order instead
    ''' of the Hashtable order they were appended in.
    ''' </summary>
    Public Sub SortAscending()
        Dim i As Integer = 0
        For i = 0 To TreeControl.Columns.Count - 1
            ' The loop covers every column from 0 to Count - 1; a TreeList with no columns is left
            ' unchanged.
            TreeControl.Columns(i).SortOrder = Windows.Forms.SortOrder.Ascending
        Next
        i = 0
    End Sub
    ''' <summary>
    ''' Mirrors SortAscending with a descending order on every column.
    ''' </summary>
    Public Sub SortDescending()
        Dim i As Integer = 0
        For i = 0 To TreeControl.Columns.Count - 1
            TreeControl.Columns(i).SortOrder = Windows.Forms.SortOrder.Descending
        Next
        i = 0
    End Sub

End Class
''' <summary>
''' Tree for contact templates: the user group from the base constructor, then a "Contact Fields"
''' group with the thirteen contact keys.
''' </summary>
Public Class ContactTreeBuilder
    Inherits TreeBuilder
    ''' <summary>
    ''' A derived field initializer runs after MyBase.New returns, so this table exists by the time
    ''' the constructor body below uses it, but the base constructor could not use it.
    ''' </summary>
    Private ContactFields As New ContactMergeFields

    Public Sub New(ByVal TreeView As TreeList)
        MyBase.New(TreeView)
        Dim RootNode As TreeListNode = TreeView.AppendNode(New Object() {"Contact Fields"}, -1)
        Dim SubNode As TreeListNode
        ' Without a local declaration, item here is the inherited field, the same variable that
        ' the Me.item form uses in the builders below.
        For Each item In ContactFields.MergeFields
            SubNode = TreeView.AppendNode(New Object() {item.Key}, RootNode)
            SubNode.Tag = item.Key
        Next

    End Sub
End Class
''' <summary>
''' Tree for short-sale templates: user, seller, property-lead, lien and offer groups, appended in
''' that order as top-level nodes.
''' </summary>
Public Class ShortSaleTreeBuilder
    Inherits TreeBuilder
   
    ''' <summary>
    ''' The seller table holds the contact keys as well, so the seller group lists the contact
    ''' placeholders too.
    ''' </summary>
    Private SellerFields As New SellerMergeFields
    Private PropertyFields As New PropertyLeadMergeFields
    Private LienFields As New LienMergeFields
    Private OfferFields As New PurchaseOffersMergeFields
    Public Sub New(ByVal TreeView As TreeList)
        MyBase.New(TreeView)
        ' RootNode is reused for each group; each new group is appended at the top level with
        ' parent id -1, after the groups added before it.
        Dim RootNode As TreeListNode = TreeView.AppendNode(New Object() {"Seller Fields"}, -1)
        Dim SubNode As TreeListNode
        For Each Me.item In SellerFields.MergeFields
            SubNode = TreeView.AppendNode(New Object() {item.Key}, RootNode)
            SubNode.Tag = item.Key
        Next
        RootNode = TreeView.AppendNode(New Object() {"Property Fields"}, -1)
        For Each Me.item In PropertyFields.MergeFields
            SubNode = TreeView.AppendNode(New Object() {item.Key}, RootNode)
            SubNode.Tag = item.Key
        Next
        RootNode = TreeView.AppendNode(New Object() {"Lien Fields"}, -1)
        For Each item In LienFields.MergeFields
            SubNode = TreeView.AppendNode(New Object() {item.Key}, RootNode)
            SubNode.Tag = item.Key
        Next
        RootNode = TreeView.AppendNode(New Object() {"Offer Fields"}, -1)
        For Each item In OfferFields.MergeFields
            SubNode = TreeView.AppendNode(New Object() {item.Key}, RootNode)
            SubNode.Tag = item.Key
        Next

    End Sub
End Class 
''' <summary>
''' Like ShortSaleTreeBuilder but without the lien group: user, seller, property-lead and offer
''' groups.
''' </summary>
Public Class BuyingTreeBuilder
    Inherits TreeBuilder

    Private SellerFields As New SellerMergeFields
    Private PropertyFields As New PropertyLeadMergeFields
    Private OfferFields As New PurchaseOffersMergeFields
    Public Sub New(ByVal TreeView As TreeList)
        MyBase.New(TreeView)
        Dim RootNode As TreeListNode = TreeView.AppendNode(New Object() {"Seller Fields"}, -1)
        Dim SubNode As TreeListNode
        ' Me.item makes it explicit that the loop writes to the inherited field, the same as the
        ' plain item form used for the offer group.
        For Each Me.item In SellerFields.MergeFields
            SubNode = TreeView.AppendNode(New Object() {item.Key}, RootNode)
            SubNode.Tag = item.Key
        Next
        RootNode = TreeView.AppendNode(New Object() {"Property Fields"}, -1)
        For Each Me.item In PropertyFields.MergeFields
            SubNode = TreeView.AppendNode(New Object() {item.Key}, RootNode)
            SubNode.Tag = item.Key
        Next
        RootNode = TreeView.AppendNode(New Object() {"Offer Fields"}, -1)
        For Each item In OfferFields.MergeFields
            SubNode = TreeView.AppendNode(New Object() {item.Key}, RootNode)
            SubNode.Tag = item.Key
        Next

    End Sub
End Class 
