' Defines the import pieces for liens, lenders, properties, comparables, sellers and suppliers.
' Each Import subclass registers entity field indexes with captions in Fields and supplies the
' entity collection that receives rows. Each builder drives a wizard that goes from a file page to
' a column-mapping grid. When the grid page is reached, the builder passes the chosen delimiter
' and file to its import and asks it to read the file's columns. On OK, the builder stamps each
' entity in the collection with creation and update times and the current user, then saves the
' whole collection with SaveAll.
Imports AlneLio.RealEstate.Data.EntityClasses
Imports AlneLio.RealEstate.Data.Builder
Imports AlneLio.RealEstate.Data.Builder.LenderBuilder
Imports AlneLio.RealEstate.Data.HelperClasses
Imports AlneLio.RealEstate.Data
Imports DevExpress.XtraEditors

''' <summary>
''' Lien rows go into a LienEntity collection, which the constructor assigns before Setup, so it is
''' already in place when Setup ends in MapComboItem.
''' </summary>
Public Class LienImport
    Inherits Import

    Public Sub New()
        EntityCollection = New EntityCollection(Of LienEntity)
        Setup()
    End Sub
    Private Sub Setup()
        ' Each Add pairs a LienFieldIndex with its caption; 45 lien fields are registered here,
        ' and none come from a property or contact base.
        With Fields
            .Add(LienFieldIndex.ArrearsAmount, "Arrears Amount")
            .Add(LienFieldIndex.AttorneyAddress, "Attorney Address")
            .Add(LienFieldIndex.AttorneyCaseNumber, "Attorney Case Number")
            .Add(LienFieldIndex.AttorneyCity, "Attorney City")
            .Add(LienFieldIndex.AttorneyContact, "Attorney Contact")
            .Add(LienFieldIndex.AttorneyDivision, "Attorney Division")
            .Add(LienFieldIndex.AttorneyEmail, "Attorney Email")
            .Add(LienFieldIndex.AttorneyFax, "Attorney Fax")
            .Add(LienFieldIndex.AttorneyFirm, "Attoreny Firm")
            .Add(LienFieldIndex.AttorneyPhone, "Attorny Phone")
            .Add(LienFieldIndex.AttorneyState, "Attorney State")
            .Add(LienFieldIndex.AttorneyZip, "Attorney Zip")
            .Add(LienFieldIndex.AuctionAmount, "Auction Amount")
            .Add(LienFieldIndex.AuctionDate, "Auction Date")
            .Add(LienFieldIndex.AuctionWinner, "Auction Winner")
            .Add(LienFieldIndex.AuctionWinningAmount, "Auction Winning Amount")
            .Add(LienFieldIndex.BalloonAmount, "Balloon Amount")
            .Add(LienFieldIndex.BalloonDate, "Balloon Date")
            .Add(LienFieldIndex.BookLiber, "Book/Liber")
            .Add(LienFieldIndex.BookPage, "Book/Page")
            .Add(LienFieldIndex.BPOAmount, "BPO Amount")
            .Add(LienFieldIndex.BPOContact, "BPO Contact")
            .Add(LienFieldIndex.BPOPhone, "BPO Phone")
            .Add(LienFieldIndex.Fax, "Fax")
            .Add(LienFieldIndex.InterestRate, "Interest Rate")
            .Add(LienFieldIndex.LienAmount, "Lien Amount")
            .Add(LienFieldIndex.LienPosition, "Lien Position")
            .Add(LienFieldIndex.Lender, "Lender Name")
            .Add(LienFieldIndex.LoanCost, "Loan Cost")
            .Add(LienFieldIndex.LoanNumber, "Loan Number")
            .Add(LienFieldIndex.LoanTerm, "Loan Term")
            .Add(LienFieldIndex.LoanType, "Loan Type")
            .Add(LienFieldIndex.NOD, "NOD")
            .Add(LienFieldIndex.PaymentAddress, "Payment Address")
            .Add(LienFieldIndex.PaymentAmount, "Payment Amount")
            .Add(LienFieldIndex.PaymentCity, "Payment City")
            .Add(LienFieldIndex.PaymentSchedule, "Payment Schedule")
            .Add(LienFieldIndex.PaymentState,  "Payment State")
            .Add(LienFieldIndex.PaymentType, "Payment Type")
            .Add(LienFieldIndex.PaymentZip, "Payment Zip")
            .Add(LienFieldIndex.PayoffAmount, "Payoff Amount")
            ' The lowercase phone index is captioned as the payment phone, so that is the name
            ' shown for it.
            .Add(LienFieldIndex.phone, "Payment Phone")
            .Add(LienFieldIndex.PrepaymentPenalty, "Prepayment Penalty")
            .Add(LienFieldIndex.RecordingDate, "Recording Date")
            .Add(LienFieldIndex.RedemptionDate, "Redemption Date")
        End With

        ' MapComboItem is called only after the last Add, so all 45 fields are in Fields when it
        ' runs.
        MapComboItem()
    End Sub
End Class


''' <summary>
''' Shared wizard logic for the four lender kinds. A subclass passes its lender type to this
''' constructor and then assigns Lender, and Importing applies that type to every imported row.
''' </summary>
MustInherit Class LenderImportBuilder
    Inherits ImportBuilder
    ''' <summary>
    ''' Each subclass constructor sets this after MyBase.New returns. Importing and TabPageText both
    ''' dereference it, so it must be assigned before either one runs.
    ''' </summary>
    Protected Lender  As Import
    ''' <summary>
    ''' This is written once by the constructor and copied into each imported entity's
    ''' Discriminator. That is how the four lender kinds share the LenderEntity rows.
    ''' </summary>
    Private Type As LenderBuilder.LenderTypes
    ''' <summary>
    ''' Names the mapping page. TabPageText recognises that page by comparing its value against this
    ''' same string, so both uses must stay identical.
    ''' </summary>
    Private Const Gridname As String = "Lender"

    Sub New(ByVal item As LenderBuilder.LenderTypes)
        MyBase.New
        Type = item
    End Sub

    ''' <summary>
    ''' Sets the wizard prompt for the page named in value. On the grid page it also gives the
    ''' import the delimiter and file chosen on the file page, setting both before SetFileFields so
    ''' the file is read with the user's choices. Any other page name leaves Message unchanged.
    ''' </summary>
    Protected Overrides Sub TabPageText(ByVal value As String)
        Select Case value
            Case FilePage
                Message = "Select the File to be imported and the Delimiter type."
            Case Gridname
                Message = "Please map the file columns to the Lender columns. Click the import button when finished."
                Lender.Delimiter = Delimiter
                Lender.File = File
                Lender.SetFileFields()
        End Select
    End Sub

    Public Overrides Function Importing() As Boolean
        AddPanelGrid(Lender.Grid, Gridname)
        ' Starts the wizard on its first page, the file page, each time Importing runs.
        Wizard.TabControl.SelectedTabPage = Wizard.TabControl.TabPages(0)
        Try
            If Wizard.ShowDialog = DialogResult.OK Then
                ' For Each casts every element to LenderEntity. For example, with the Private
                ' builder each row gets Discriminator = LenderTypes.Private and the same user ID
                ' in both user fields.
                For Each LenderItem As LenderEntity In Lender.EntityCollection
                    With LenderItem
                        .Discriminator = Type
                        .Updatetimestamp = Date.Now
                        .Createtimestamp = Date.Now
                        .Updateuser = CurrentUser.GetCurrentUser.UserID
                        .Createuser = CurrentUser.GetCurrentUser.UserID
                    End With
                Next
                ' Saving happens only after every entity is stamped, and the whole collection goes
                ' to SaveAll in one call.
                SaveAll(Lender.EntityCollection)
                Return True
            Else : Return False
            End If

        Catch ex As Exception
                ' Any exception from the dialog, the stamping or the save is shown with its full
                ' text and reported as False instead of being rethrown.
                XtraMessageBox.Show(ex.ToString, "Error Importing")
                Return False

        End Try

    End Function

End Class

''' <summary>
''' Pairs the Private lender type with its own import. The base constructor stores the type before
''' Lender is assigned, and the three builders below follow the same pattern.
''' </summary>
Class PrivateLenderImportBuilder
    Inherits LenderImportBuilder

    Sub new ()
        MyBase.New(LenderBuilder.LenderTypes.[Private])
        Lender = New PrivateLenderImport
    End Sub

End Class
Class HardmoneyImportBuilder
    Inherits LenderImportBuilder
    Sub new
        MyBase.New(LenderBuilder.LenderTypes.Hardmoney)
        Lender = New HardMoneyLenderImport
    End Sub

 End Class

Class BankImportBuilder
    Inherits LenderImportBuilder
    Sub New ()
        MyBase.New(LenderBuilder.LenderTypes.Bank)
        Lender = New BankLenderImport
    End Sub

 End Class

 Class NotebuyerImportBuilder
    Inherits LenderImportBuilder
    Sub New()
        MyBase.New(LenderBuilder.LenderTypes.Notebuyer)
        Lender = New NoteBuyerLenderImport
    End Sub

 End Class

''' <summary>
''' Holds the 32 property fields shared by leads and comparables. VB runs this constructor before a
''' derived constructor's body, so derived classes add their own fields after these and only then
''' call MapComboItem. No collection is set here, so each subclass supplies its own.
''' </summary>
Public MustInherit Class PropertyImport
    Inherits Import
    Public Sub New()
        With Fields
            .Add(PropertyFieldIndex.Address, "Address")
            .Add(PropertyFieldIndex.Area, "Area")
            .Add(PropertyFieldIndex.AssessorNumber, "Assessor Number")
            .Add(PropertyFieldIndex.Directions, "Directions")
            .Add(PropertyFieldIndex.Baths, "Baths")
            .Add(PropertyFieldIndex.Beds, "Beds")
            .Add(PropertyFieldIndex.City, "City")
            .Add(PropertyFieldIndex.Cooling, "Cooling")
            .Add(PropertyFieldIndex.County, "County")
            .Add(PropertyFieldIndex.DaysOnMarket, "Days On Market")
            .Add(PropertyFieldIndex.Exterior, "Exterior")
            .Add(PropertyFieldIndex.Heating, "Heating")
            .Add(PropertyFieldIndex.Foundation, "Foundation")
            .Add(PropertyFieldIndex.Garage, "Garage")
            .Add(PropertyFieldIndex.Insurance, "Insurance")
            .Add(PropertyFieldIndex.Legal, "Legal")
            .Add(PropertyFieldIndex.ListingDate, "Listing Date")
            .Add(PropertyFieldIndex.ListingPrice, "Listing Price")
            .Add(PropertyFieldIndex.LotSize, "Lot Size")
            .Add(PropertyFieldIndex.MLSNumber, "MLS Number")
            .Add(PropertyFieldIndex.PropertyType, "Property Type")
            .Add(PropertyFieldIndex.SalesDate, "Sales Date")
            .Add(PropertyFieldIndex.SalesPrice, "Sales Price")
            .Add(PropertyFieldIndex.sqft, "Square Feet")
            .Add(PropertyFieldIndex.State, "State")
            .Add(PropertyFieldIndex.Style, "Style")
            .Add(PropertyFieldIndex.Taxes, "Taxes")
            .Add(PropertyFieldIndex.TaxAssessedValue, "Tax Assessed Value")
            .Add(PropertyFieldIndex.TotalRooms, "Total Rooms")
            .Add(PropertyFieldIndex.YearBuilt, "Year Built")
            .Add(PropertyFieldIndex.Zip, "Zip")
            .Add(PropertyFieldIndex.FMV, "FMV")
        End With
    End Sub
End Class

Public Class PropertyLeadImport
    Inherits PropertyImport
    Sub new
        ' Rows go into a PropertyleadEntity collection. The base constructor has already added its
        ' 32 fields by this point.
        EntityCollection = new EntityCollection(of PropertyleadEntity)
        Setup()
    End Sub
    Private Sub Setup()
        ' These four lead fields bring the total to 36 before MapComboItem runs.
        With Fields
            .Add(PropertyleadFieldIndex.Status, "Status")
            .Add(PropertyleadFieldIndex.AskingPrice, "Asking Price")
            .Add(PropertyleadFieldIndex.Equity, "Equity")
            .Add(PropertyleadFieldIndex.ShortSaleFMV, "Short Sale FMV")
        End With
            MapComboItem
    End Sub
End Class

Public Class ComparableImport
    Inherits PropertyImport
    Public Sub New()
        ' Comparable rows go into a ComparablepropertyEntity collection. Setup adds one field to
        ' the 32 inherited ones, so 33 are in Fields when MapComboItem runs.
        EntityCollection = new EntityCollection(Of ComparablepropertyEntity)
        setup()
    End Sub
    Private Sub setup()
        With Fields
            .Add(ComparablepropertyFieldIndex.DateListed, "Date Listed")
        End With

        MapComboItem()
    End Sub
End Class

''' <summary>
''' Adds five seller fields after whatever ContactImport registers, and then maps.
''' </summary>
Public Class SellerImport
    Inherits ContactImport

    Public Sub New()
        EntityCollection = New EntityCollection(Of SellerEntity)
        Setup()
    End Sub
    Private Sub Setup()
        ' These are appended after the contact fields, so mapping sees the contact captions first
        ' and then these.
        With Fields
            .Add(SellerFieldIndex.LeadType, "Lead Type")
            .Add(SellerFieldIndex.Status,  "Status")
            .Add(SellerFieldIndex.SellingReason,  "Selling Reason")
            .Add(SellerFieldIndex.Calldate, "Call Date")
            .Add(SellerFieldIndex.Sellby, "Sell By")
        End With
        MapComboItem()
    End Sub
End Class

''' <summary>
''' Adds the company name to the contact fields before MapComboItem runs.
''' </summary>
Public Class SupplierImport
    Inherits ContactImport

    Sub New()
        Entities = New EntityCollection(Of SupplierEntity)
        setup()
    End Sub

    Private Sub setup()
        With Fields
            .Add(SupplierFieldIndex.CompanyName, "Company Name")
        End With

        MapComboItem()
    End Sub

End Class

''' <summary>
''' Runs the same file-then-grid wizard for suppliers, without a discriminator. TabPageText
''' recognises the mapping page by the Supplier name.
''' </summary>
Class SupplierImportBuilder
    Inherits ImportBuilder

    Private Supplier As SupplierImport
    Private Const Gridname As String = "Supplier"

    Sub New()
        Supplier = New SupplierImport
    End Sub

    Public Overrides Function Importing() As Boolean
        AddPanelGrid(Supplier.Grid, Gridname)
        Wizard.TabControl.SelectedTabPage = Wizard.TabControl.TabPages(0)

        ' There is no exception handler here, so a failure in the dialog or in SaveAll reaches the
        ' caller. Cancel returns False.
        If Wizard.ShowDialog = DialogResult.OK Then
            Dim SupplierItem As SupplierEntity
            For Each SupplierItem In Supplier.EntityCollection
                With SupplierItem
                    .Updatetimestamp = Date.Now
                    .Createtimestamp = Date.Now
                    .Updateuser = CurrentUser.GetCurrentUser.UserID
                    .Createuser = CurrentUser.GetCurrentUser.UserID
                End With
            Next
            SaveAll(Supplier.EntityCollection)
            SupplierItem = Nothing
            Return True
        End If
        Return False
    End Function

    ''' <summary>
    ''' On the Supplier page this sets the delimiter and file before SetFileFields, in the same
    ''' order as the lender builder, so the columns are read from the chosen file.
    ''' </summary>
    Protected Overrides Sub TabPageText(ByVal value As String)
        Select Case value
            Case FilePage
                Message = "Select the File to be imported and the Delimiter type."
            Case Gridname
                Message = "Please map the file columns to the Supplier columns. Click the import button when finished."
                Supplier.Delimiter = Delimiter
                Supplier.File = File
                Supplier.SetFileFields()
        End Select
    End Sub
End Class
''' <summary>
''' Imports comparables through the same wizard. Its grid page is named Property, and TabPageText
''' matches that same name to load the file columns.
''' </summary>
Class ComparableImportBuilder
    Inherits ImportBuilder

    Private Comparable As ComparableImport
    Private Const Gridname As String = "Property"

    Sub New()
        MyBase.new()
        Comparable = New ComparableImport
    End Sub

    Public Overrides Function Importing() As Boolean
        AddPanelGrid(Comparable.Grid, Gridname)
        Wizard.TabControl.SelectedTabPage = Wizard.TabControl.TabPages(0)
        Try

            ' On OK, every comparable gets both timestamps and the current user before the single
            ' SaveAll call.
            If Wizard.ShowDialog = DialogResult.OK Then
                Dim ComparableItem As ComparablepropertyEntity
                For Each ComparableItem In Comparable.EntityCollection
                    With ComparableItem
                        .Updatetimestamp = Date.Now
                        .Createtimestamp = Date.Now
                        .Updateuser = CurrentUser.GetCurrentUser.UserID
                        .Createuser = CurrentUser.GetCurrentUser.UserID
                    End With
                Next
                SaveAll(Comparable.EntityCollection)
                ComparableItem = Nothing
                Return True
            Else : Return False
            End If

        Catch ex As Exception
                ' After the message the function ends without a Return, so VB yields the default
                ' False.
                XtraMessageBox.Show(ex.ToString, "Import Error")
        End Try
    End Function

    ''' <summary>
    ''' The Property page case sets the delimiter and file and then reads the fields, matching the
    ''' order the other builders use.
    ''' </summary>
    Protected Overrides Sub TabPageText(ByVal value As String)
        Select Case value
            Case FilePage
                Message = "Select the File to be imported and the Delimiter type."
            Case Gridname
                Message = "Please map the file columns to the Property columns. Click the import button when finished."
                Comparable.Delimiter = Delimiter
                Comparable.File = File
                Comparable.SetFileFields()
        End Select
    End Sub
End Class
