Imports System.Windows.Forms
Imports SD.LLBLGen.Pro.ORMSupportClasses
Imports AlneLio.RealEstate.Data
Imports AlneLio.RealEstate.Data.Builder
Imports AlneLio.RealEstate.Data.EntityClasses
Imports AlneLio.RealEstate.Data.HelperClasses

''' <summary>
''' The data layer through its Database and Builder calls, on one file made by SetupDatabase:
''' a seller with a note, owning a property lead in Springfield.
''' </summary>
<Collection("Database")>
Public Class DataLayerTests
    Implements IDisposable

    ''' <summary>An error the program shows closes at once, so the test fails instead of waiting.</summary>
    Private ReadOnly Answer As New DialogAnswer(DialogResult.OK)
    ''' <summary>
    ''' Folder is shared and stays Nothing only until the first instance runs; xUnit makes a new
    ''' instance per test, so the file is built and seeded once and every later instance reuses it.
    ''' </summary>
    Private Shared Folder As String
    ''' <summary>
    ''' Seller and Lead keep the seeded entities; once saved, their keys (Contactid, Sellerid,
    ''' Propertyleadid) are read by the tests to fetch or compare rows.
    ''' </summary>
    Private Shared Seller As SellerEntity
    Private Shared Lead As PropertyleadEntity

    Public Sub New()
        ' The first instance creates the temporary folder, builds the file and saves the seed
        ' graph; the Else branch only re-points the shared Database settings at that folder.
        If Folder Is Nothing Then
            Folder = UseTempFolder()
            ' If setup fails, the assert message joins the captions of the dialogs Answer closed,
            ' so the failure shows which errors the program raised.
            Assert.True(New Database(Database.DatabaseType.Local).SetupDatabase(), String.Join(" | ", Answer.Captions))
            Seller = New SellerEntity
            Seller.Firstname = "Ann"
            Seller.Lastname = "Lee"
            Seller.Leadtype = "Probate"
            Seller.Module = "Seller"
            Dim note As New NoteEntity
            note.Note = "Called back"
            Seller.Note.Add(note)
            Lead = New PropertyleadEntity
            Lead.City = "Springfield"
            Lead.Leadtype = "Probate"
            Dim owner As New PropertyownerEntity
            ' The owner row links the seller to the lead: it points at Lead here and joins
            ' Seller's owner collection below, which gives the Seller -> Propertyowner ->
            ' Propertylead path the filters and prefetches use.
            owner.Propertylead = Lead
            Seller.Propertyowner.Add(owner)
            ' One save of Seller also stores the note, the owner row and the lead, because all of
            ' them hang in its graph.
            Assert.True(Database.SaveEntity(Seller))
        Else
            ' Database settings are shared, and other classes in the "Database" collection point
            ' them at their own folders, so each instance sets all three again before its test.
            Database.DirectoryPath = Folder
            ' The file name must match the one SetupDatabase created in this folder.
            Database.DataPath = Folder & "PRIVAROREALESTATE.tgr"
            Database.ConnectionType = Database.DatabaseType.Local
        End If
    End Sub

    ''' <summary>
    ''' Stops the answer timer so it closes no dialog after this test.
    ''' </summary>
    Public Sub Dispose() Implements IDisposable.Dispose
        Answer.Dispose()
    End Sub

    <Fact>
    Public Sub NewRepairBidSavesWithItsDocument()
        ' As uiRepairBid attaches a file: a new bid of a contractor, with the document keyed by the bid.
        Dim contractor As New ContractorEntity
        contractor.Firstname = "Bob"
        Dim bid As New RepairbidEntity
        Dim document As New DocumentEntity
        ' The document is attached to the bid and takes the bid's key, which is why it is fetched
        ' below by bid.Bidid.
        bid.Document = document
        document.Filetype = ".pdf"
        document.File = New Byte() {1, 2, 3}
        contractor.Repairbid.Add(bid)
        ' Saving the contractor saves the whole graph: contractor, bid and document.
        Assert.True(Database.SaveEntity(contractor), String.Join(" | ", Answer.Captions))

        Dim fetched As New DocumentEntity(bid.Bidid)
        Database.GetEntity(fetched)
        Assert.Equal(".pdf", fetched.Filetype)
    End Sub

    <Fact>
    Public Sub SellerComesBackAsItsSubtypeWithContactFields()
        Dim filter As New PredicateExpression
        ' The filter is on the base contact's key, but the collection is typed as the base entity.
        filter.Add(ContactFields.Contactid = Seller.Contactid)
        Dim contacts As New EntityCollection(Of ContactEntity)
        Database.GetCollection(contacts, New RelationPredicateBucket(filter))

        ' IsType passes only when the row comes back as a SellerEntity rather than as a plain
        ' contact.
        Dim found As SellerEntity = Assert.IsType(Of SellerEntity)(Assert.Single(contacts))
        Assert.Equal("Ann", found.Firstname)
        Assert.Equal("Probate", found.Leadtype)
        ' Both keys are trimmed, so surrounding spaces play no part in the comparison.
        Assert.Equal(Seller.Contactid.Trim(), found.Sellerid.Trim())
    End Sub

    <Fact>
    Public Sub FilteredFetchesWithLikeAndJoin()
        Dim lender As New LenderEntity
        lender.Companyname = "Cash Fund"
        lender.Discriminator = LenderBuilder.LenderTypes.PrivateLender
        lender.Propertytypes = "SFR, Condo"
        Assert.True(Database.SaveEntity(lender))
        ' Only the property-type argument is set. "Condo" lies inside "SFR, Condo", so the
        ' like-match finds this lender, while "Duplex" appears in no row.
        Assert.Single(PrivateLenderBuilder.FilterLenderCollection(0, "", "", "", 0, 0, "", "Condo", "", 0, "", 0))
        Assert.Empty(PrivateLenderBuilder.FilterLenderCollection(0, "", "", "", 0, 0, "", "Duplex", "", 0, "", 0))

        ' Seller -> Propertyowner -> Propertylead, filtered on the property's city.
        Dim sellers = SellerBuilder.FilterCollection("Springfield", "", "", "", "", "", 0, 0, 0, 0, 0, 0, "", "", "", "")
        ' Only the seed seller owns a lead in Springfield, so the join yields just Lee.
        Assert.Equal("Lee", Assert.Single(sellers).Lastname)
        Assert.Empty(SellerBuilder.FilterCollection("Shelbyville", "", "", "", "", "", 0, 0, 0, 0, 0, 0, "", "", "", ""))
    End Sub

    <Fact>
    Public Sub SupplierSearchFiltersOnTheSuppliersCityAndState()
        ' The Supplier list's Search, by city and state.
        For Each place In {"Austin TX", "Boston MA"}
            Dim supplier As New SupplierEntity
            ' "Austin TX" splits into city "Austin" and state "TX".
            supplier.City = place.Split(" "c)(0)
            supplier.State = place.Split(" "c)(1)
            Assert.True(Database.SaveEntity(supplier))
        Next
        ' Both city and state must match, so the Austin row is left out.
        Assert.Equal("Boston", Assert.Single(SupplierBuilder.FilterCollection("", "", "Boston", "MA")).City)
    End Sub

    <Fact>
    Public Sub PrefetchFillsTheSellersCollections()
        ' The new entity carries only the key; GetSellerLeadData loads its fields and prefetches
        ' its collections.
        Dim fetched As New SellerEntity(Seller.Sellerid)
        SellerBuilder.GetSellerLeadData(fetched)
        Assert.Equal("Called back", Assert.Single(fetched.Note).Note)
        Assert.Single(fetched.Propertyowner)
        ' The lead is reached through the many-to-many path via the owner row, not through a
        ' direct relation.
        Assert.Equal("Springfield", Assert.Single(fetched.PropertyleadCollectionViaPropertyowner).City)
    End Sub

    <Fact>
    Public Sub FetchedRowsKeepTheirCreationTime()
        ' A fetched owner row keeps its stored Createtimestamp, so saving the seller again does not overwrite it.
        Dim fetched As New SellerEntity(Seller.Sellerid)
        SellerBuilder.GetSellerLeadData(fetched)
        ' A row whose fetched values are unchanged is not dirty, so saving its graph writes
        ' nothing for it.
        Assert.False(Assert.Single(fetched.Propertyowner).IsDirty)
    End Sub

    <Fact>
    Public Sub TypedListsFillTheReportDataset()
        Dim ds As New System.Data.DataSet
        SellerReportBuilder.GetReportDataset(10, ds)
        Dim sellerRow As System.Data.DataRow = Assert.Single(ds.Tables("Sellers").Rows.Cast(Of System.Data.DataRow)())
        Assert.Equal("Probate", sellerRow("SellerLeadtype"))
        ' Propertyid holds the key of the seed lead. Both values are trimmed before they are
        ' compared.
        Assert.Equal(Lead.Propertyleadid.Trim(), CStr(sellerRow("Propertyid")).Trim())
        ' The property list joins comparables without weak relations: a lead without one is left out.
        Assert.Empty(ds.Tables("Properties").Rows)
    End Sub

    <Fact>
    Public Sub UnitOfWorkSavesAndDeletesInOneCommit()
        Dim first As New AreaEntity
        first.Areaname = "Old"
        ' The first area must already be stored so that the unit of work has a row to delete.
        Assert.True(Database.SaveEntity(first))

        Dim second As New AreaEntity
        second.Areaname = "New"
        Dim uow As New UnitOfWork2
        uow.AddForSave(second)
        uow.AddForDelete(first)
        ' The save and the delete are committed together.
        Assert.True(Database.SaveUnitOfWork(uow))

        Dim areas As New EntityCollection(Of AreaEntity)
        Database.GetCollection(areas)
        ' Only the two names this test uses are kept; the result {"New"} shows that Old is gone
        ' and New is stored.
        Assert.Equal({"New"}, areas.Where(Function(a) a.Areaname = "New" OrElse a.Areaname = "Old").Select(Function(a) a.Areaname).ToArray())
    End Sub

    <Fact>
    Public Sub UpdateWritesOnlyTheChangedFields()
        Dim one As New SellerEntity(Seller.Sellerid)
        Database.GetEntity(one)
        Dim other As New SellerEntity(Seller.Sellerid)
        ' Two copies fetched in the same state. If a save wrote every field, the second save would
        ' put the old City back.
        Database.GetEntity(other)

        one.City = "Ogdenville"
        Assert.True(Database.SaveEntity(one))
        other.Status = "Hot"
        Assert.True(Database.SaveEntity(other))

        Dim fetched As New SellerEntity(Seller.Sellerid)
        Database.GetEntity(fetched)
        Assert.Equal("Ogdenville", fetched.City)
        Assert.Equal("Hot", fetched.Status)
        ' A field that neither copy changed keeps its seeded value.
        Assert.Equal("Ann", fetched.Firstname)
    End Sub

    <Fact>
    Public Sub SettingTheSameLenderAgainKeepsTheInvestmentInItsGraph()
        ' As the runtime does when it sets a lender that an investment already has: the investment
        ' stays in the lender's collection and is saved with the lender.
        Dim lender As New LenderEntity
        lender.Companyname = "First Capital"
        lender.Discriminator = LenderBuilder.LenderTypes.Bank
        Dim investment As New InvestmentEntity
        investment.Amount = 5000
        investment.Lender = lender
        ' The lender is set a second time, on an investment that already has it; the investment
        ' must stay in the lender's collection.
        investment.SetRelatedEntity(lender, "Lender")
        ' Only the lender is saved; the investment reaches the file through the lender's graph.
        Assert.True(Database.SaveEntity(lender), String.Join(" | ", Answer.Captions))

        Dim filter As New PredicateExpression
        filter.Add(InvestmentFields.Privatelender = lender.Lenderid)
        Dim investments As New EntityCollection(Of InvestmentEntity)
        Database.GetCollection(investments, New RelationPredicateBucket(filter))
        ' Single also shows that the repeated assignment did not store the investment twice.
        Assert.Equal(5000D, Assert.Single(investments).Amount)
    End Sub

End Class
