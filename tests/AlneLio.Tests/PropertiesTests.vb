Imports System.Collections
Imports System.Windows.Forms
Imports SD.LLBLGen.Pro.ORMSupportClasses
Imports AlneLio.RealEstate.BelnoZo
Imports AlneLio.RealEstate.Builder
Imports AlneLio.RealEstate.Data
Imports AlneLio.RealEstate.Data.Builder
Imports AlneLio.RealEstate.Data.EntityClasses
Imports AlneLio.RealEstate.Data.HelperClasses

''' <summary>
''' The property jobs and areas as the main menu runs them: the menu item's list form,
''' New/Open on its list control, the detail form's fields and Save, on one file made by SetupDatabase.
''' </summary>
<Collection("Database")>
Public Class PropertiesTests
    Implements IDisposable

    ''' <summary>Confirmations are answered Yes; an error box closes too and its caption is kept.</summary>
    Private Answer As New DialogAnswer(DialogResult.Yes)
    ''' <summary>
    ''' Shared, so the path outlives each test instance: xUnit builds a new PropertiesTests for
    ''' every test, and each constructor passes the current value to UseSetupDatabase and keeps what
    ''' it returns. Later tests write the export page, the bitmaps and the payoff text file under
    ''' this folder.
    ''' </summary>
    Private Shared Folder As String

    ''' <summary>
    ''' Runs before every test. It hands the dialog answerer's caption list to UseSetupDatabase
    ''' along with the folder, so dialogs seen during setup and during the test land in the same
    ''' list that the tests assert empty.
    ''' </summary>
    Public Sub New()
        Folder = UseSetupDatabase(Folder, Answer.Captions)
    End Sub

    ''' <summary>
    ''' Runs after every test. Open forms are closed before the answerer is disposed, so any
    ''' confirmation raised while they close is still answered. Tests that swap Answer assign a new
    ''' DialogAnswer, and that newest one is the one disposed here.
    ''' </summary>
    Public Sub Dispose() Implements IDisposable.Dispose
        DisposeOpenForms()
        Answer.Dispose()
    End Sub

#Region " Helpers "

    ''' <summary>
    ''' The list control of a list form is the part named uiList. Every list-level call in these
    ''' tests goes through it: Entities, DeleteEntities and the grid.
    ''' </summary>
    Private Shared Function ListOf(ByVal list As Form) As uiListBase
        Return CType(Part(list, "uiList"), uiListBase)
    End Function

    ''' <summary>Runs the action and returns the one detail form it opens.</summary>
    Private Shared Function Opened(ByVal action As Action) As frmDetail
        ' A snapshot of the detail forms already open, taken so that the parent form stays out of
        ' the result, for example when a lien form is opened from a property form.
        Dim before As List(Of frmDetail) = Application.OpenForms.OfType(Of frmDetail)().ToList()
        action()
        ' Lets queued window messages run, so a form shown through a posted message is in
        ' OpenForms before the lookup.
        Application.DoEvents()
        ' Single fails the test if the action opened no new detail form or more than one.
        Return Application.OpenForms.OfType(Of frmDetail)().Except(before).Single()
    End Function

    ''' <summary>Clicks the entity's row in the list's grid, as the user selects it.</summary>
    Private Shared Sub SelectRow(ByVal ui As Object, ByVal entity As IEntity2)
        Dim grid As DataGridView = Part(Part(ui, "GridControl1"), "Grid")
        ' The row index is the entity's position in the grid's data source. This assumes grid rows
        ' follow data source order. An entity that is not listed gives -1, and Rows(-1) then
        ' throws.
        Dim row As Integer = CType(Part(Part(ui, "GridControl1"), "DataSource"), IList).IndexOf(entity)
        grid.ClearSelection()
        ' WinForms throws if CurrentCell is set to a hidden cell, so the first visible cell of the
        ' row is used.
        grid.CurrentCell = grid.Rows(row).Cells.Cast(Of DataGridViewCell)().First(Function(c) c.Visible)
        ' The row is marked selected explicitly after the current cell moves. Code that reads the
        ' grid's selected rows, such as Open and Delete, then sees this row whatever the grid's
        ' selection mode is.
        grid.Rows(row).Selected = True
    End Sub

    ''' <summary>
    ''' Matches by exact address. The GUID stamps in the addresses make Single safe even though
    ''' earlier tests leave rows in the same file.
    ''' </summary>
    Private Shared Function Rows(ByVal item As AlneLio.RealEstate.Builder.MenuItem, ByVal address As String) As List(Of PropertyEntity)
        Return ListOf(item.ListForm).Entities.Cast(Of PropertyEntity)().Where(Function(e) e.Address = address).ToList()
    End Function

    ''' <summary>
    ''' A property kind from its menu item: New opens the kind's form; two properties typed and saved
    ''' list at once and after Refresh, the list holds its kind only, Open shows the same values in the
    ''' same form, Delete plus Save removes one.
    ''' </summary>
    Private Sub RoundTrip(ByVal item As AlneLio.RealEstate.Builder.MenuItem, ByVal formType As Type, ByVal ofKind As Func(Of PropertyEntity, Boolean))
        item.ListForm.Show()
        ' The first 8 hex digits of a new GUID, for example "1 3f9a0c2e" and "2 3f9a0c2e". They
        ' keep this run's two rows apart from rows any other test or kind has saved to the shared
        ' file.
        Dim stamp As String = Guid.NewGuid().ToString("N").Substring(0, 8)
        For Each address As String In {"1 " & stamp, "2 " & stamp}
            Dim form As frmDetail = Opened(AddressOf item.NewDetail)
            Assert.IsType(formType, form)
            ' Declared As Object so the panel's properties (Address, City, SquareFeet) are set by
            ' name at run time, the same way the user's typing reaches them.
            Dim info As Object = Part(form, "UiPropertyInformation1")
            info.Address = address
            info.City = "Springfield"
            ' Square feet go in as text; the reopened form must give back 1200 as a decimal.
            info.SquareFeet = "1200"
            CObj(form).Save()
            ' The row must be in the list and no longer new straight after Save, before any
            ' refresh. The failure message joins the recorded dialog captions, so an error box
            ' raised during Save shows in the test output.
            Assert.False(Rows(item, address).Single().IsNew, String.Join(" | ", Answer.Captions))
        Next
        ' Reloads the list from the file. Every row must then satisfy ofKind, so a list never
        ' shows properties of another module.
        CType(item.ListForm, frmContactList).RefreshData()
        Assert.All(ListOf(item.ListForm).Entities.Cast(Of PropertyEntity)(), Sub(e) Assert.True(ofKind(e)))
        Dim first As PropertyEntity = Rows(item, "1 " & stamp).Single()
        SelectRow(ListOf(item.ListForm), first)
        ' Opening the selected row must give the same form type as New did, with the values typed
        ' before.
        Dim again As frmDetail = Opened(AddressOf CType(item.ListForm, frmContactList).OpenItem)
        Assert.IsType(formType, again)
        Assert.Equal("Springfield", Part(again, "UiPropertyInformation1").City)
        Assert.Equal(1200D, CDec(Part(again, "UiPropertyInformation1").SquareFeet))

        ' Selects the second row, deletes it from the list, and writes the deletion with SaveAll.
        ' The refresh then proves it is gone from the file while the first row is still there.
        SelectRow(ListOf(item.ListForm), Rows(item, "2 " & stamp).Single())
        ListOf(item.ListForm).DeleteEntities()
        CType(item.ListForm, frmContactList).SaveAll()
        CType(item.ListForm, frmContactList).RefreshData()
        Assert.Empty(Rows(item, "2 " & stamp))
        Assert.Single(Rows(item, "1 " & stamp))
        ' The only dialog allowed during the whole round trip is the delete confirmation, which
        ' Answer answered Yes.
        Assert.Empty(Answer.Captions.Where(Function(c) c <> "Delete Confirmation"))
    End Sub

    ''' <summary>
    ''' Builds the kind test for lead-based lists: a row belongs if its Module text equals the
    ''' module name of the kind. The cast throws for rows that are not leads, so the comparable
    ''' round trip passes a type test instead.
    ''' </summary>
    Private Shared Function OfModule(ByVal kind As PropertyModuleTypes.Modules) As Func(Of PropertyEntity, Boolean)
        Return Function(e) CType(e, PropertyleadEntity).Module = PropertyModuleTypes.GetModuleName(kind)
    End Function

    ''' <summary>Until disposed, runs the action once on each modal window of the type this thread shows.</summary>
    Private Class ModalDo
        Implements IDisposable
        ''' <summary>
        ''' A Windows Forms timer ticks on the UI thread's message loop. It therefore keeps ticking
        ''' while a modal dialog runs its own loop, which is what lets it fill that dialog from
        ''' inside the blocking click. It checks every 100 ms.
        ''' </summary>
        Private WithEvents Timer As New Timer With {.Interval = 100}
        Private ReadOnly Kind As Type
        Private ReadOnly Work As Action(Of Form)
        ''' <summary>
        ''' Windows the work has already finished on, so each dialog is filled only once even though
        ''' it stays open across several ticks.
        ''' </summary>
        Private ReadOnly Done As New List(Of Form)
        ''' <summary>
        ''' One count for all windows, not reset between them. Once it passes 30 (about 3 s at 100
        ''' ms), each further failure cancels the window it happened on.
        ''' </summary>
        Private Failures As Integer
        ''' <summary>
        ''' Captions of the other modal windows this class closed. The owner test asserts that none
        ''' appeared.
        ''' </summary>
        Public ReadOnly Others As New List(Of String)

        Public Sub New(ByVal kind As Type, ByVal work As Action(Of Form))
            Me.Kind = kind
            Me.Work = work
            ' The timer starts at construction, so the Using block must be entered before the
            ' click that shows the dialog.
            Timer.Start()
        End Sub

        Private Sub Timer_Tick(ByVal sender As Object, ByVal e As EventArgs) Handles Timer.Tick
            ' Any other modal window (an error box) is closed and its caption kept.
            For Each form As Form In Application.OpenForms.Cast(Of Form)().Where(Function(f) f.Modal AndAlso Not Kind.IsInstanceOfType(f)).ToList()
                Others.Add(form.Text)
                ' Setting DialogResult on a modal form closes it and ends its ShowDialog call.
                form.DialogResult = DialogResult.Cancel
            Next
            ' ToList takes a copy first, because the work usually closes the dialog, and
            ' enumerating OpenForms while it changes would throw.
            For Each form As Form In Application.OpenForms.Cast(Of Form)().Where(Function(f) f.Modal AndAlso Kind.IsInstanceOfType(f) AndAlso Not Done.Contains(f)).ToList()
                ' A window still loading its rows is tried again on the next tick, for up to 3 s.
                Try
                    Work(form)
                    ' Only reached if the work did not throw, so a window whose work failed is
                    ' tried again on a later tick.
                    Done.Add(form)
                Catch ex As Exception
                    Failures += 1
                    If Failures > 30 Then form.DialogResult = DialogResult.Cancel
                End Try
            Next
        End Sub

        Public Sub Dispose() Implements IDisposable.Dispose
            ' Stops the ticks. A dialog still open at this point is no longer answered.
            Timer.Dispose()
        End Sub
    End Class

    ''' <summary>Calls a private method of the object, as the control's own event would.</summary>
    Private Shared Sub Raise(ByVal owner As Object, ByVal name As String, ByVal ParamArray args As Object())
        ' Finds the method by name among public and non-public instance methods and invokes it
        ' with the given arguments. Event handlers are passed (Nothing, Nothing) for sender and e.
        ' A missing name makes GetMethod return Nothing, and Invoke then throws. An overloaded
        ' name throws an ambiguous match error.
        owner.GetType().GetMethod(name, Reflection.BindingFlags.Instance Or Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Public).Invoke(owner, args)
    End Sub

    ''' <summary>A comparable typed into the comparable form opened from the property's Comparables page.</summary>
    Private Shared Sub NewComparable(ByVal form As frmDetail, ByVal price As Decimal, ByVal squareFeet As String)
        ' The comparable form is opened from the parent property form, so its Save links it to
        ' that property.
        Dim comp As frmDetail = Opened(Sub() Part(form, "itmComparableNew").PerformClick())
        Dim info As Object = Part(comp, "UiPropertyInformation1")
        ' The address carries the square feet, for example "Comp 1000", so the three comparables
        ' of one test have different addresses.
        info.Address = "Comp " & squareFeet
        info.SquareFeet = squareFeet
        info.SoldPrice = price
        CObj(comp).Save()
    End Sub

#End Region

    <Fact>
    Public Sub FMVIsSquareFeetTimesTheAveragePricePerSquareFootOfTheComparables()
        Dim item As New PropertyLeadItem
        item.ListForm.Show()
        Dim form As frmDetail = Opened(AddressOf item.NewDetail)
        Dim info As Object = Part(form, "UiPropertyInformation1")
        info.Address = "FMV " & Guid.NewGuid().ToString("N").Substring(0, 6)
        info.SquareFeet = "1500"
        ' 200, 250 and 150 a square foot: 200 on average, times 1500.
        NewComparable(form, 200000D, "1000")
        NewComparable(form, 300000D, "1200")
        NewComparable(form, 165000D, "1100")
        ' Presses the FMV field's button through its handler, as the user's click would. The form
        ' then computes the value from the comparables typed above.
        Raise(info, "txtFMV_ButtonClick", Nothing, Nothing)
        Assert.Equal(300000D, CDec(info.FMV))
        ' No lien has been added, so the equity equals the FMV. The lien test shows the deduction:
        ' 300000 − 120000 = 180000.
        Raise(info, "txtEquity_ButtonClick", Nothing, Nothing)
        Assert.Equal(300000D, CDec(info.Equity))
        CObj(form).Save()
        Dim lead As PropertyleadEntity = Rows(item, info.Address).Single()
        ' Reads every comparable link in the file and counts those that point at this lead's id.
        ' All three comparables must have been linked when the lead was saved.
        Dim links As New EntityCollection(Of PropertycomparableEntity)
        Database.GetCollection(links)
        Assert.Equal(3, links.Cast(Of PropertycomparableEntity)().Count(Function(c) c.Propertyid = lead.Propertyleadid))
        Assert.Empty(Answer.Captions)
    End Sub

    <Fact>
    Public Sub ClearingTheSquareFeetOfALoadedPropertyStoresZero()
        ' The same field is checked on two kinds of property form; both expose the edited entity
        ' as the part PropertyLead.
        For Each item As AlneLio.RealEstate.Builder.MenuItem In {New PropertyLeadItem, New WholesaleInventoryItem}
            item.ListForm.Show()
            Dim form As frmDetail = Opened(AddressOf item.NewDetail)
            ' The text box inside the editor, as the user types into it.
            Dim box As Control = CType(Part(Part(form, "UiPropertyInformation1"), "txtSqFeet"), Control).Controls(0)
            ' Typing updates the entity at once, without a Save.
            box.Text = "1200"
            Assert.Equal(1200D, CType(Part(form, "PropertyLead"), PropertyleadEntity).Squarefeet)
            ' Clearing the box must store 0, not leave the old 1200 in place.
            box.Text = ""
            Assert.Equal(0D, CType(Part(form, "PropertyLead"), PropertyleadEntity).Squarefeet)
        Next
        ' A comparable whose square feet are cleared is saved with 0.
        Dim comparables As New PropertyComparableItem
        comparables.ListForm.Show()
        Dim comparable As frmDetail = Opened(AddressOf comparables.NewDetail)
        Dim address As String = "1 " & Guid.NewGuid().ToString("N").Substring(0, 8)
        Part(comparable, "UiPropertyInformation1").Address = address
        ' The square feet are set through the panel as empty text; after Save the stored value
        ' must be 0.
        Part(comparable, "UiPropertyInformation1").SquareFeet = ""
        CObj(comparable).Save()
        Assert.Equal(0D, Rows(comparables, address).Single().Squarefeet)
        Assert.Empty(Answer.Captions)
    End Sub

    <Fact>
    Public Sub AreaWithEstimateRowsIsSavedAndShownAgain()
        Dim list As New frmAreaList
        list.Show()
        Dim form As frmDetail = Opened(AddressOf list.NewEntity)
        Dim name As String = "Area " & Guid.NewGuid().ToString("N").Substring(0, 6)
        Part(form, "UiArea1").AreaName = name
        ' Days on market is typed so the test can check that the area's own field survives the
        ' same Save as its estimate rows.
        Part(form, "UiArea1").DaysonMarket = 45
        ' The answerer is disposed while the estimate dialog runs, leaving that window to ModalDo
        ' alone. A new DialogAnswer is made afterwards for the rest of the test and for Dispose.
        Answer.Dispose()
        Using New ModalDo(GetType(dlgAreaEstimate), Sub(dlg)
                                                      Part(dlg, "txtEstimateName").Text = "Paint"
                                                      ' The action is stored as the value text that
                                                      ' GetEstimateActionTypeValue returns, not as the
                                                      ' enum member.
                                                      Part(dlg, "txtAction").Text = EstimateBuilder.GetEstimateActionTypeValue(EstimateBuilder.EstimateActionType.MultiplyBySquareFeet)
                                                      Part(dlg, "txtAmount").EditValue = 2D
                                                      Part(dlg, "btnOK").PerformClick()
                                                  End Sub)
            ' The click blocks in the dialog's modal loop. ModalDo fills the dialog and presses OK
            ' during that loop, and the click returns once the dialog has closed.
            Part(form, "itmExpenseEstimateAdd").PerformClick()
        End Using
        Answer = New DialogAnswer(DialogResult.Yes)
        CObj(form).Save()
        ' Refresh reloads the areas from the file, so the area found next is the saved one and not
        ' the form's copy in memory.
        Part(list, "itmRefresh").PerformClick()
        Dim area As AreaEntity = CType(Part(list, "uiList"), uiListBase).Entities.Cast(Of AreaEntity)().Single(Function(a) a.Areaname = name)
        ' Loads the area's children; Areacostestimate_ is only checked after this call.
        AreaBuilder.GetArea(area)
        Assert.Equal(45, area.Daysonmarket)
        Dim rows As List(Of AreacostestimateEntity) = area.Areacostestimate_.Cast(Of AreacostestimateEntity)().ToList()
        Assert.Equal("Paint", rows.Single().Estimatename)
        Assert.Equal(2D, rows.Single().Amount)
        Assert.Equal(EstimateBuilder.GetEstimateActionTypeValue(EstimateBuilder.EstimateActionType.MultiplyBySquareFeet), rows.Single().Action)
        Assert.Empty(Answer.Captions)
    End Sub

    <Fact>
    Public Sub CostEstimatesFromTheAreaCatalogueFollowTheirRule()
        ' The catalogue is written straight to the file, without the area form: three rules, one
        ' for each action type.
        Dim area As New AreaEntity
        area.Areaname = "Catalogue " & Guid.NewGuid().ToString("N").Substring(0, 6)
        area.Daysonmarket = 30
        For Each rule As Object() In {New Object() {"Paint", EstimateBuilder.EstimateActionType.MultiplyBySquareFeet, 2D},
                                      New Object() {"Holding", EstimateBuilder.EstimateActionType.MultiplyDaysOnMarket, 10D},
                                      New Object() {"Permit", EstimateBuilder.EstimateActionType.LumpSum, 500D}}
            Dim estimate As New AreacostestimateEntity
            estimate.Estimatename = rule(0)
            estimate.Action = EstimateBuilder.GetEstimateActionTypeValue(rule(1))
            estimate.Amount = rule(2)
            area.Areacostestimate_.Add(estimate)
        Next
        ' The area and its estimate rows are saved through the area.
        Assert.True(Database.SaveEntity(area))

        Dim item As New PropertyLeadItem
        item.ListForm.Show()
        Dim form As frmDetail = Opened(AddressOf item.NewDetail)
        ' 1500 square feet is the base for the per-square-foot rule.
        Part(form, "UiPropertyInformation1").SquareFeet = "1500"
        ' Calls the form's handler for a changed area with the saved area, as if the user had
        ' picked it. This gives the form the catalogue to offer.
        Raise(form, "UiPropertyInformation1_Area_Changed", area)
        Answer.Dispose()
        Using New ModalDo(GetType(dlgAreaEstimateSelection), Sub(dlg)
                                                                 ' Every catalogue row is selected, so all three
                                                                 ' rules are copied. Per rule: Paint 2 × 1500 sq ft =
                                                                 ' 3000, Holding 10 × 30 days = 300, Permit stays
                                                                 ' 500.
                                                                 CType(Part(Part(dlg, "GridControl1"), "Grid"), DataGridView).SelectAll()
                                                                 Part(dlg, "itmSelect").PerformClick()
                                                             End Sub)
            Part(form, "itmCostEstimateAdd").PerformClick()
        End Using
        Answer = New DialogAnswer(DialogResult.Yes)
        ' Keyed by estimate name. ToDictionary throws on a duplicate name, so each rule must have
        ' been added exactly once.
        Dim amounts As Dictionary(Of String, Decimal) = CType(Part(form, "UiCostEstimates"), uiListBase).Entities.Cast(Of PropertycostestimateEntity)().ToDictionary(Function(e) e.Estimatename, Function(e) e.Amount)
        Assert.Equal(3000D, amounts("Paint"))
        Assert.Equal(300D, amounts("Holding"))
        Assert.Equal(500D, amounts("Permit"))
        Assert.Empty(Answer.Captions)
    End Sub

    ''' <summary>A new property lead from the menu with the address typed; returns its form.</summary>
    Private Shared Function NewLead(ByVal address As String) As frmDetail
        ' A new menu item for each call, so the lead's form has its own list form behind it.
        Dim item As New PropertyLeadItem
        item.ListForm.Show()
        Dim form As frmDetail = Opened(AddressOf item.NewDetail)
        Part(form, "UiPropertyInformation1").Address = address
        Return form
    End Function

    ''' <summary>The saved lead with this address, read again from the file with its children.</summary>
    Private Shared Function Reloaded(ByVal address As String) As PropertyleadEntity
        ' Only reads the PropertyLead module. Tests whose leads belong to another module, such as
        ' the foreclosure and rehab tests, read their lead themselves.
        Dim leads As EntityCollection(Of PropertyleadEntity) = PropertyLeadBuilder.GetPropertyLeads(PropertyModuleTypes.Modules.PropertyLead)
        Dim lead As PropertyleadEntity = leads.Cast(Of PropertyleadEntity)().Single(Function(l) l.Address = address)
        ' Loads the lead's children (offers, liens, owners, comparables, pictures) from the file;
        ' without this call those collections are not checked against the file.
        PropertyLeadBuilder.GetPropertyLeadData(lead)
        Return lead
    End Function

    <Fact>
    Public Sub OfferTypedInTheOfferDialogIsSavedWithTheProperty()
        Dim address As String = "Offer " & Guid.NewGuid().ToString("N").Substring(0, 6)
        Dim form As frmDetail = NewLead(address)
        Answer.Dispose()
        Using New ModalDo(GetType(dlgOffer), Sub(dlg)
                                                 ' The amounts are set on the dialog's editors by
                                                 ' EditValue, and OK takes them into the property's
                                                 ' offers.
                                                 Part(dlg, "txtOfferAmnt").EditValue = 95000D
                                                 Part(dlg, "txtCash").EditValue = 20000D
                                                 Part(dlg, "btnOK").PerformClick()
                                             End Sub)
            ' The click blocks in the offer dialog's modal loop while ModalDo fills it and presses
            ' OK.
            Part(form, "itmOfferNew").PerformClick()
        End Using
        Answer = New DialogAnswer(DialogResult.Yes)
        CObj(form).Save()
        ' Single: exactly one offer must be stored for this lead.
        Dim offer As PurchaseofferEntity = Reloaded(address).Purchaseoffer.Cast(Of PurchaseofferEntity)().Single()
        Assert.Equal(95000D, offer.Offeramount)
        Assert.Equal(20000D, offer.Cashamount)
        Assert.Empty(Answer.Captions)
    End Sub

    <Fact>
    Public Sub LienIsSavedWithThePropertyAndLowersTheEquity()
        Dim address As String = "Lien " & Guid.NewGuid().ToString("N").Substring(0, 6)
        Dim form As frmDetail = NewLead(address)
        Dim info As Object = Part(form, "UiPropertyInformation1")
        ' FMV 300000 is the base that the lien is subtracted from.
        info.FMV = 300000D
        Dim lien As frmDetail = Opened(Sub() Part(form, "itmLienNew").PerformClick())
        Part(lien, "UiLienDetail1").LoanAmount = 120000D
        Part(lien, "UiLienDetail1").LoanNumber = "L-1"
        ' The lien is saved from its own form before the lead form's first Save, and is then
        ' written with the lead.
        CObj(lien).Save()
        Raise(info, "txtEquity_ButtonClick", Nothing, Nothing)
        ' 300000 FMV − 120000 lien = 180000 equity.
        Assert.Equal(180000D, CDec(info.Equity))
        CObj(form).Save()
        Dim saved As LienEntity = Reloaded(address).Lien.Cast(Of LienEntity)().Single()
        Assert.Equal("L-1", saved.Loannumber)
        Assert.Equal(120000D, saved.Lienamount)
        Assert.Empty(Answer.Captions)
    End Sub

    <Fact>
    Public Sub LegalDescriptionTypedInTheDialogIsSavedWithTheProperty()
        Dim address As String = "Legal " & Guid.NewGuid().ToString("N").Substring(0, 6)
        Dim form As frmDetail = NewLead(address)
        Answer.Dispose()
        Dim title As String = Nothing
        Using New ModalDo(GetType(dlgDescription), Sub(dlg)
                                                       ' The title is captured inside the dialog's work and
                                                       ' checked only after the Using block, once the form
                                                       ' has been saved.
                                                       title = CType(dlg, dlgDescription).Title
                                                       CType(dlg, dlgDescription).Description = "Lot 7 of Block 3"
                                                       Part(dlg, "btnOK").PerformClick()
                                                   End Sub)
            Part(form, "itmLegal").PerformClick()
        End Using
        Answer = New DialogAnswer(DialogResult.Yes)
        CObj(form).Save()
        Assert.Equal("Legal Description", title)
        ' Contains, not Equal: the stored legal text only has to include what was typed.
        Assert.Contains("Lot 7 of Block 3", Reloaded(address).Legal)
        Assert.Empty(Answer.Captions)
    End Sub

    ''' <summary>In a selection window, selects the rows of its grid that match and clicks Select.</summary>
    Private Shared Sub Pick(ByVal dlg As Form, ByVal list As Object, ByVal match As Func(Of Object, Boolean))
        ' The grid and the entity list are read from the list part. In the comparable search the
        ' grid sits in a nested list control, while a plain selection dialog is its own list part.
        Dim grid As DataGridView = Part(Part(list, "GridControl1"), "Grid")
        Dim rows As IList = CType(Part(list, "Entities"), IList)
        grid.ClearSelection()
        For i As Integer = 0 To rows.Count - 1
            ' Grid row i is taken to show Entities(i), so the two are matched by position.
            If match(rows(i)) Then grid.Rows(i).Selected = True
        Next
        ' Select takes whichever grid rows are selected at that moment.
        Part(dlg, "itmSelect").PerformClick()
    End Sub

    <Fact>
    Public Sub OwnerChosenForThePropertyIsLinkedToIt()
        Dim seller As New SellerEntity
        seller.Firstname = "Owner " & Guid.NewGuid().ToString("N").Substring(0, 6)
        Assert.True(Database.SaveEntity(seller))
        Dim address As String = "Owned " & Guid.NewGuid().ToString("N").Substring(0, 6)
        Dim form As frmDetail = NewLead(address)
        Answer.Dispose()
        ' The seller selection dialog holds its own grid and Entities, so it is passed both as the
        ' window and as the list.
        Using chooser As New ModalDo(GetType(dlgSellerSelection), Sub(dlg) Pick(dlg, dlg, Function(r) CType(r, SellerEntity).Sellerid = seller.Sellerid))
            Part(form, "itmSellerAdd").PerformClick()
            ' Checked inside the block: no other modal window, such as an error box, may have
            ' appeared while the owner was being added.
            Assert.Empty(chooser.Others)
        End Using
        Answer = New DialogAnswer(DialogResult.Yes)
        CObj(form).Save()
        ' The lead must have exactly one owner link, and it must point at the seller saved above.
        Assert.Equal({seller.Sellerid}, Reloaded(address).Propertyowner.Cast(Of PropertyownerEntity)().Select(Function(o) o.Seller).ToArray())
        Assert.Empty(Answer.Captions)
    End Sub

    <Fact>
    Public Sub OwnerMadeWithNewOnTheOwnersPageIsLinkedToIt()
        Dim address As String = "New owner " & Guid.NewGuid().ToString("N").Substring(0, 6)
        Dim form As frmDetail = NewLead(address)
        ' The seller form is opened from the lead's owners page and saved with nothing typed. That
        ' Save must still produce a link once the lead is saved.
        Dim owner As frmDetail = Opened(Sub() Part(form, "itmSellerNew").PerformClick())
        CObj(owner).Save()
        CObj(form).Save()
        Assert.Single(Reloaded(address).Propertyowner)
        Assert.Empty(Answer.Captions)
    End Sub

    <Fact>
    Public Sub LienNewOnAForeclosureLeadOpensTheLienAndIsSaved()
        Dim address As String = "FC lien " & Guid.NewGuid().ToString("N").Substring(0, 6)
        Dim item As New ForeclosureLeadItem
        item.ListForm.Show()
        Dim form As frmDetail = Opened(AddressOf item.NewDetail)
        Part(form, "UiPropertyInformation1").Address = address
        Dim lien As frmDetail = Opened(Sub() Part(form, "itmLienNew").PerformClick())
        Part(lien, "UiLienDetail1").LoanAmount = 50000D
        CObj(lien).Save()
        CObj(form).Save()
        ' Read by the foreclosure module, because Reloaded only searches property leads.
        Dim lead As PropertyleadEntity = PropertyLeadBuilder.GetPropertyLeads(PropertyModuleTypes.Modules.ForeclosureProperty).Cast(Of PropertyleadEntity)().Single(Function(l) l.Address = address)
        PropertyLeadBuilder.GetPropertyLeadData(lead)
        Assert.Equal(50000D, lead.Lien.Cast(Of LienEntity)().Single().Lienamount)
        Assert.Empty(Answer.Captions)
    End Sub

    <Fact>
    Public Sub ComparablesChosenInTheSearchAreLinkedToTheProperty()
        Dim ids As New List(Of String)
        ' Two comparables are saved straight to the file: 900 and 1000 sq ft, priced at size ×
        ' 100, so 90000 and 100000.
        For Each size As Integer In {900, 1000}
            Dim comp As New ComparablepropertyEntity
            comp.Address = "Search " & Guid.NewGuid().ToString("N").Substring(0, 6)
            comp.Squarefeet = size
            comp.Salesprice = size * 100
            Assert.True(Database.SaveEntity(comp))
            ids.Add(comp.Comparablepropertyid)
        Next
        Dim address As String = "Comps " & Guid.NewGuid().ToString("N").Substring(0, 6)
        Dim form As frmDetail = NewLead(address)
        Answer.Dispose()
        ' Only the two comparables saved above are selected, matched by id, in the nested
        ' comparable list of the search dialog.
        Using New ModalDo(GetType(dlgPropertyComparableSearch), Sub(dlg) Pick(dlg, Part(dlg, "UiComparableList1"), Function(r) ids.Contains(CType(r, ComparablepropertyEntity).Comparablepropertyid)))
            Part(form, "itmCompAdd").PerformClick()
        End Using
        Answer = New DialogAnswer(DialogResult.Yes)
        CObj(form).Save()
        ' Both id lists are sorted first, because the order of the stored links is not fixed.
        Assert.Equal(ids.OrderBy(Function(i) i), Reloaded(address).Propertycomparable.Cast(Of PropertycomparableEntity)().Select(Function(c) c.Comparableid).OrderBy(Function(i) i))
        Assert.Empty(Answer.Captions)
    End Sub

    <Fact>
    Public Sub SearchInTheComparablesDialogListsTheComparablesOfTheBedsAndPriceTyped()
        Dim ids As New List(Of String)
        ' Two comparables at the same price and recent sale date, differing only in beds; a search
        ' for 3 beds must return only the first.
        For Each beds As Integer In {3, 2}
            Dim comp As New ComparablepropertyEntity
            comp.Address = "Beds " & beds
            comp.Beds = beds
            comp.Salesprice = 777000
            comp.Salesdate = Now.AddDays(-10)
            Assert.True(Database.SaveEntity(comp))
            ids.Add(comp.Comparablepropertyid)
        Next
        ' The dialog the Comparables page's Add opens; its Search opens the search dialog.
        Dim dlg As New dlgPropertyComparableSearch
        ' The search dialog is shown directly, not through a property's Comparables page.
        dlg.Show()
        Answer.Dispose()
        Using New ModalDo(GetType(dlgComparableSearch), Sub(search)
                                                            Part(search, "txtBeds").Text = "3"
                                                            ' From and to price are both 777000, a range that
                                                            ' holds exactly the saved price.
                                                            Part(search, "txtFromSalesPrice").Text = "777000"
                                                            Part(search, "txtToSalesPrice").Text = "777000"
                                                            Part(search, "btnOK").PerformClick()
                                                        End Sub)
            Part(dlg, "itmSearch").PerformClick()
        End Using
        Answer = New DialogAnswer(DialogResult.Yes)
        ' The list must hold exactly the 3-bed comparable's id.
        Assert.Equal({ids(0)}, CType(Part(Part(dlg, "UiComparableList1"), "Entities"), IEnumerable).Cast(Of ComparablepropertyEntity)().Select(Function(c) c.Comparablepropertyid))
        Assert.Empty(Answer.Captions)
    End Sub

    <Fact>
    Public Sub RepairTypedOnTheRehabPropertyIsSavedWithIt()
        Dim item As New RehabInventoryItem
        item.ListForm.Show()
        Dim form As frmDetail = Opened(AddressOf item.NewDetail)
        Dim address As String = "Rehab " & Guid.NewGuid().ToString("N").Substring(0, 6)
        Part(form, "UiPropertyInformation1").Address = address
        Dim repair As frmDetail = Opened(Sub() Part(form, "itmRepairNew").PerformClick())
        Part(repair, "UiRepairDetail1").RepairName = "Roof"
        ' Start and end dates are typed before the first material, so the repair carries them when
        ' a material's Save writes it.
        Part(repair, "UiRepairDetail1").StartDate = New DateTime(2026, 3, 2)
        Part(repair, "UiRepairDetail1").EndDate = New DateTime(2026, 3, 6)
        ' Each new material's Save already writes the repair before the repair's own first Save.
        For Each name As String In {"Shingles", "Nails"}
            Dim mat As frmDetail = Opened(Sub() Part(repair, "itmMaterialNew").PerformClick())
            Part(mat, "UiMaterialDetail1").MaterialName = name
            CObj(mat).Save()
        Next
        ' Saves the repair form by calling its Save method by name.
        Raise(repair, "Save")
        ' The property's timeline must hold one repair, so the material saves did not add a second
        ' one.
        Assert.Single(Part(Part(form, "UiRepairTimeline1"), "PropertyRepairs"))
        ' Closing the window disposes its items; the note Print drop-down keeps only Print Preview.
        Dim printLinks As IEnumerable = Part(repair, "popPrint").ItemLinks
        ' The links were read before Close, because closing disposes the window.
        repair.Close()
        Assert.Equal({"Print Preview"}, printLinks.Cast(Of Object)().Select(Function(l) CStr(l.Item.Caption)))
        CObj(form).Save()
        Dim lead As PropertyleadEntity = PropertyLeadBuilder.GetPropertyLeads(PropertyModuleTypes.Modules.Rehab).Cast(Of PropertyleadEntity)().Single(Function(l) l.Address = address)
        ' GetRehabData loads the lead's repairs, which the assertion below reads.
        PropertyLeadBuilder.GetRehabData(lead)
        Assert.Equal({"Roof"}, lead.Repair.Cast(Of RepairEntity)().Select(Function(r) r.Repairname).ToArray())
        Assert.Empty(Answer.Captions)
    End Sub

    <Fact>
    Public Sub PropertyLeadRoundTrip()
        ' Each round trip passes the menu item, the exact form type it must open, and the test
        ' that every row of its list must pass.
        RoundTrip(New PropertyLeadItem, GetType(frmPropertyLead), OfModule(PropertyModuleTypes.Modules.PropertyLead))
    End Sub

    <Fact>
    Public Sub MLSPropertyRoundTrip()
        RoundTrip(New MLSPropertyItem, GetType(frmMLSProperty), OfModule(PropertyModuleTypes.Modules.MLSProperty))
    End Sub

    <Fact>
    Public Sub ForeclosureLeadRoundTrip()
        RoundTrip(New ForeclosureLeadItem, GetType(frmForeclosureProperty), OfModule(PropertyModuleTypes.Modules.ForeclosureProperty))
    End Sub

    <Fact>
    Public Sub RetailInventoryRoundTrip()
        RoundTrip(New RetailInventoryItem, GetType(frmRetailProperty), OfModule(PropertyModuleTypes.Modules.RetailInventory))
    End Sub

    <Fact>
    Public Sub WholesaleInventoryRoundTrip()
        RoundTrip(New WholesaleInventoryItem, GetType(frmWholesaleProperty), OfModule(PropertyModuleTypes.Modules.WholesaleInventory))
    End Sub

    <Fact>
    Public Sub RehabInventoryRoundTrip()
        RoundTrip(New RehabInventoryItem, GetType(frmRehabProperty), OfModule(PropertyModuleTypes.Modules.RehabProperty))
    End Sub

    <Fact>
    Public Sub OwnerFinanceInventoryRoundTrip()
        RoundTrip(New OwnerFinanceInventoryItem, GetType(frmOwnerFinanceProperty), OfModule(PropertyModuleTypes.Modules.OwnerFinanceProperty))
    End Sub

    <Fact>
    Public Sub WorkEquityInventoryRoundTrip()
        RoundTrip(New WorkEquityInventoryItem, GetType(frmWorkEquityProperty), OfModule(PropertyModuleTypes.Modules.WorkEquityProperty))
    End Sub

    <Fact>
    Public Sub ComparableRoundTrip()
        ' Comparables are not property leads, so membership is a type test rather than a module
        ' name.
        RoundTrip(New PropertyComparableItem, GetType(frmComparable), Function(e) TypeOf e Is ComparablepropertyEntity)
    End Sub

    ''' <summary>Two new areas, saved; returns them.</summary>
    Private Shared Function TwoAreas() As AreaEntity()
        ' Both areas share one 6-digit stamp, for example "First 1a2b3c" and "Second 1a2b3c".
        Dim stamp As String = Guid.NewGuid().ToString("N").Substring(0, 6)
        Dim areas As AreaEntity() = {New AreaEntity With {.Areaname = "First " & stamp}, New AreaEntity With {.Areaname = "Second " & stamp}}
        For Each area As AreaEntity In areas
            Assert.True(Database.SaveEntity(area))
        Next
        Return areas
    End Function

    ''' <summary>Picks the area in the property panel's area dialog, as the user does.</summary>
    Private Shared Sub PickArea(ByVal form As frmDetail, ByVal area As AreaEntity)
        ' Calls the area button's handler for an item chosen in its area dialog, with the area as
        ' the selected item.
        Raise(Part(Part(form, "UiPropertyInformation1"), "UiAreaTextButton1"), "dlgArea_Item_Selected", area)
    End Sub

    <Fact>
    Public Sub AreaPickedOnASavedWorkEquityPropertyReplacesItsAreaAndRenamesNone()
        Dim areas As AreaEntity() = TwoAreas()
        ' The lead is written straight to the file with the first area and the work equity module,
        ' so it appears in that list already holding an area.
        Dim lead As New PropertyleadEntity With {.Address = "Area " & areas(0).Areaname, .Area = areas(0).Areaid,
                                                 .Module = PropertyModuleTypes.GetModuleName(PropertyModuleTypes.Modules.WorkEquityProperty)}
        Assert.True(Database.SaveEntity(lead))
        Dim item As New WorkEquityInventoryItem
        item.ListForm.Show()
        SelectRow(ListOf(item.ListForm), Rows(item, lead.Address).Single())
        Dim form As frmDetail = Opened(AddressOf CType(item.ListForm, frmContactList).OpenItem)
        ' The panel shows the area's name, not its id.
        Assert.Equal(areas(0).Areaname, Part(form, "UiPropertyInformation1").Area)
        PickArea(form, areas(1))
        CObj(form).Save()
        ' A fresh entity fetched by id, so the check reads the file rather than the form's copy.
        Dim saved As New PropertyleadEntity(lead.Propertyleadid)
        Database.GetEntity(saved)
        Assert.Equal(areas(1).Areaid, saved.Area)
        ' The first area's name must be unchanged: picking another area changes the lead's link
        ' and leaves the old area record alone.
        Dim first As New AreaEntity(areas(0).Areaid)
        Database.GetEntity(first)
        Assert.Equal(areas(0).Areaname, first.Areaname)
        Assert.Empty(Answer.Captions)
    End Sub

    <Fact>
    Public Sub AreaPickedOnANewComparableIsSavedWithIt()
        Dim area As AreaEntity = TwoAreas()(0)
        Dim item As New PropertyComparableItem
        item.ListForm.Show()
        Dim form As frmDetail = Opened(AddressOf item.NewDetail)
        Part(form, "UiPropertyInformation1").Address = "Comp " & area.Areaname
        PickArea(form, area)
        CObj(form).Save()
        ' The list row is cast to the comparable type to get the id used to fetch it again.
        Dim saved As New ComparablepropertyEntity(CType(Rows(item, "Comp " & area.Areaname).Single(), ComparablepropertyEntity).Comparablepropertyid)
        Database.GetEntity(saved)
        Assert.Equal(area.Areaid, saved.Area)
        Assert.Empty(Answer.Captions)
    End Sub

    ''' <summary>Until disposed, answers each file dialog this thread shows with the path.</summary>
    Private Class FileAnswer
        Implements IDisposable
        Private WithEvents Timer As New Timer With {.Interval = 100}
        Private ReadOnly FilePath As String
        Public Sub New(ByVal filePath As String)
            Me.FilePath = filePath
            Timer.Start()
        End Sub
        ''' <summary>
        ''' For each modal window, the file name box is taken to be the first drop-down style
        ''' ComboBox and the confirm button the first button reading Open or Save with its
        ''' accelerator ampersand removed. It then types the path and presses that button.
        ''' </summary>
        Private Sub Timer_Tick(ByVal sender As Object, ByVal e As EventArgs) Handles Timer.Tick
            For Each form As Form In Application.OpenForms.Cast(Of Form)().Where(Function(f) f.Modal).ToList()
                Dim controls As List(Of Control) = All(form).ToList()
                Dim name As ComboBox = controls.OfType(Of ComboBox)().FirstOrDefault(Function(c) c.DropDownStyle = ComboBoxStyle.DropDown)
                Dim ok As Button = controls.OfType(Of Button)().FirstOrDefault(Function(b) b.Text.Replace("&", "") = "Open" OrElse b.Text.Replace("&", "") = "Save")
                ' A modal window without both controls is closed with OK, so any other dialog that
                ' appears during the file action is accepted.
                If name Is Nothing OrElse ok Is Nothing Then
                    form.DialogResult = DialogResult.OK
                    Continue For
                End If
                name.Text = FilePath
                ok.PerformClick()
            Next
        End Sub
        ''' <summary>
        ''' Walks the control tree depth-first, yielding each control before its children, so nested
        ''' boxes and buttons are found.
        ''' </summary>
        Private Shared Iterator Function All(ByVal parent As Control) As IEnumerable(Of Control)
            For Each c As Control In parent.Controls
                Yield c
                For Each d As Control In All(c)
                    Yield d
                Next
            Next
        End Function
        Public Sub Dispose() Implements IDisposable.Dispose
            Timer.Dispose()
        End Sub
    End Class

    <Fact>
    Public Sub PropertyEditedInTheGridKeepsItsValueAndIsExported()
        Dim item As New PropertyLeadItem
        Dim address As String = "Grid " & Guid.NewGuid().ToString("N").Substring(0, 6)
        ' The lead is made through its own menu item; item here is a second one, whose list form
        ' reads the same file.
        Dim form As frmDetail = NewLead(address)
        CObj(form).Save()
        ' The grid edits the bound row; Save writes it and Refresh reads it back.
        Dim list As frmContactList = CType(item.ListForm, frmContactList)
        list.Show()
        Dim grid As DataGridView = Part(Part(ListOf(list), "GridControl1"), "Grid")
        Dim row As Integer = ListOf(list).Entities.IndexOf(Rows(item, address).Single())
        ' Edits the City cell of the lead's row in the grid, the cell whose column is bound to
        ' City.
        grid.Rows(row).Cells.Cast(Of DataGridViewCell)().Single(Function(c) c.OwningColumn.DataPropertyName = "City").Value = "Gridville"
        ' SaveAll writes the edited row, and RefreshData reads it back, so the assertion sees the
        ' stored value.
        list.SaveAll()
        list.RefreshData()
        Assert.Equal("Gridville", Rows(item, address).Single().City)
        Dim target As String = IO.Path.Combine(Folder, "leads.html")
        Answer.Dispose()
        Using New FileAnswer(target)
            ' ExportHTML is called by name. Its file dialog is answered with the target path, and
            ' the page must then contain the lead's address.
            CallByName(list, "ExportHTML", CallType.Method)
        End Using
        Answer = New DialogAnswer(DialogResult.Yes)
        Assert.Contains(address, IO.File.ReadAllText(target))
        Assert.Empty(Answer.Captions)
    End Sub

    <Fact>
    Public Sub LeadListShowsTheBathsOfASavedLead()
        Dim item As New PropertyLeadItem
        Dim address As String = "Baths " & Guid.NewGuid().ToString("N").Substring(0, 6)
        CObj(NewLead(address)).Save()
        Dim list As frmContactList = CType(item.ListForm, frmContactList)
        list.Show()
        Dim grid As DataGridView = Part(Part(ListOf(list), "GridControl1"), "Grid")
        Dim row As Integer = ListOf(list).Entities.IndexOf(Rows(item, address).Single())
        ' The Baths column's "d" format does not fit a decimal: the cell shows the value as it is.
        Dim cell As DataGridViewCell = grid.Rows(row).Cells.Cast(Of DataGridViewCell)().Single(Function(c) c.OwningColumn.DataPropertyName = "Baths")
        ' The cell's formatted text must equal the raw value's text.
        Assert.Equal(cell.Value.ToString(), cell.FormattedValue)
    End Sub

    ''' <summary>Loads a square picture of each size on the form through Load's file dialog.</summary>
    Private Shared Sub LoadPictures(ByVal form As frmDetail, ByVal ParamArray sizes As Integer())
        For Each size As Integer In sizes
            ' One BMP per size under the shared folder, for example pict3.bmp holding a 3 × 3
            ' bitmap.
            Dim file As String = IO.Path.Combine(Folder, "pict" & size & ".bmp")
            Using bmp As New Drawing.Bitmap(size, size)
                bmp.Save(file, Drawing.Imaging.ImageFormat.Bmp)
            End Using
            ' The file dialog that Load opens is answered with this bitmap's path. The pictures
            ' are loaded in the order given, 3 then 5.
            Using New FileAnswer(file)
                Part(form, "itmImageLoad").PerformClick()
            End Using
        Next
    End Sub

    <Fact>
    Public Sub PicturesLoadedOnThePropertyAreSavedAndBrowsedAfterReopen()
        Dim address As String = "Pictures " & Guid.NewGuid().ToString("N").Substring(0, 6)
        Dim form As frmDetail = NewLead(address)
        Answer.Dispose()
        LoadPictures(form, 3, 5)
        Answer = New DialogAnswer(DialogResult.Yes)
        CObj(form).Save()
        Dim pictures As List(Of PropertypictureEntity) = Reloaded(address).Propertypicture.Cast(Of PropertypictureEntity)().ToList()
        ' Each stored picture is decoded from its bytes to get its width. The widths are sorted
        ' because the order of the stored pictures is not fixed.
        Dim widths As Integer() = pictures.Select(Function(p) New Drawing.Bitmap(New IO.MemoryStream(p.Picture)).Width).OrderBy(Function(w) w).ToArray()
        Assert.Equal({3, 5}, widths)
        ' Reopened from its list, Next moves the editor from the first picture to the second.
        Dim item As New PropertyLeadItem
        item.ListForm.Show()
        SelectRow(ListOf(item.ListForm), Rows(item, address).Single())
        Dim again As frmDetail = Opened(AddressOf CType(item.ListForm, frmContactList).OpenItem)
        ' The pictures in the order the reopened editor holds them. After one Next the editor must
        ' show the bytes of the second one.
        Dim shown As List(Of PropertypictureEntity) = CType(Part(again, "UiPropertyPicture1"), UIPropertyPicture).Pictures.Cast(Of PropertypictureEntity)().ToList()
        Part(again, "itmImageNext").PerformClick()
        Assert.Equal(shown(1).Picture, CType(Part(Part(again, "UiPropertyPicture1"), "PictureEdit1").EditValue, Byte()))
        Assert.Empty(Answer.Captions)
    End Sub

    <Fact>
    Public Sub DeleteRemovesThePictureOnDisplay()
        Dim address As String = "Picture delete " & Guid.NewGuid().ToString("N").Substring(0, 6)
        Dim form As frmDetail = NewLead(address)
        Answer.Dispose()
        LoadPictures(form, 3, 5)
        ' The picture loaded last is on display, and Delete removes that one.
        Answer = New DialogAnswer(DialogResult.Yes)
        ' Delete acts on the picture on display, the 5 × 5 one, so only the 3 × 3 picture stays in
        ' the file.
        Part(form, "itmImageDelete").PerformClick()
        CObj(form).Save()
        Dim widths As Integer() = Reloaded(address).Propertypicture.Cast(Of PropertypictureEntity)().Select(Function(p) New Drawing.Bitmap(New IO.MemoryStream(p.Picture)).Width).ToArray()
        Assert.Equal({3}, widths)
        ' The delete confirmation is the only dialog, and Answer records its caption after
        ' answering it Yes.
        Assert.Equal({"Delete Confirm"}, Answer.Captions)
    End Sub

    <Fact>
    Public Sub ForeclosureLienKeepsItsAuctionAndShortSaleData()
        Dim item As New ForeclosureBankItem
        item.ListForm.Show()
        Dim bankForm As frmDetail = Opened(AddressOf item.NewDetail)
        Dim company As String = "Auction Bank " & Guid.NewGuid().ToString("N").Substring(0, 6)
        Part(bankForm, "UiBankDetail1").Company = company
        CObj(bankForm).Save()
        Dim bank As LenderEntity = ListOf(item.ListForm).Entities.Cast(Of LenderEntity)().Single(Function(b) b.Companyname = company)
        Dim lien As New LienEntity
        ' The lien is written straight to the file with the bank's contact id as lender, so it
        ' shows in the bank's foreclosure lien list.
        lien.Lender = bank.Contactid
        lien.Lienamount = 150000D
        Assert.True(Database.SaveEntity(lien))
        SelectRow(ListOf(item.ListForm), bank)
        Dim again As frmDetail = Opened(AddressOf CType(item.ListForm, frmContactList).OpenItem)
        Dim liens As uiListBase = Part(again, "UiForeclosureLienList1")
        ' The bank is new, so its lien list must hold exactly this one lien.
        SelectRow(liens, liens.Entities.Cast(Of LienEntity)().Single())
        Dim lienForm As frmDetail = Opened(Sub() Part(again, "itmLienOpen").PerformClick())
        Assert.IsType(Of frmLienForeclose)(lienForm)
        Dim document As String = IO.Path.Combine(Folder, "payoff.txt")
        IO.File.WriteAllText(document, "payoff letter")
        Answer.Dispose()
        Using New FileAnswer(document)
            ' New document reads the file chosen in the dialog. Its requirement name is the file
            ' name without its extension: payoff.txt gives "payoff".
            Part(lienForm, "itmDocNew").PerformClick()
        End Using
        Using New ModalDo(GetType(dlgLossMitigation), Sub(dlg)
                                                          Part(dlg, "txtLastName").Text = "Mitigator"
                                                          Part(dlg, "btnOK").PerformClick()
                                                      End Sub)
            Part(lienForm, "itmLossMitigation").PerformClick()
        End Using
        Answer = New DialogAnswer(DialogResult.Yes)
        ' A first Save stores the document and the loss mitigation name. The auction and short
        ' sale fields are then typed and saved again; the lien amount must still be 150000 after
        ' both.
        CObj(lienForm).Save()
        Part(lienForm, "UiAuctionDetail1").AuctionAmount = 140000D
        Part(lienForm, "UiAuctionDetail1").WinningBidder = "High Bidder"
        Part(lienForm, "UiShortSalePackage1").DiscountAmount = 20000D
        CObj(lienForm).Save()
        Dim saved As New LienEntity(lien.Lienid)
        LienBuilder.GetLien(saved)
        Assert.Equal(140000D, saved.Auctionamount)
        Assert.Equal("High Bidder", saved.Auctionwinnername)
        Assert.Equal(20000D, saved.Discountamount)
        Assert.Equal(150000D, saved.Lienamount)
        Assert.Equal("Mitigator", saved.Lossmitigationlastname)
        Assert.Equal({"payoff"}, saved.Shortsaleform.Cast(Of ShortsaleformEntity)().Select(Function(f) f.Requirementname).ToArray())
        Assert.Empty(Answer.Captions)
    End Sub

    ''' <summary>
    ''' Analyse a deal: each row's cash ROI is the cash flow over the investment. Wholesale: $15,000 profit
    ''' on $5,000 invested is 3.0. Owner finance: $100,000 sold at 6 % over 15 years pays $843.86 a month,
    ''' $10,126.28 a year, on $20,000 invested is 0.5063.
    ''' </summary>
    <Fact>
    Public Sub AnalyzersCashROIIsTheCashFlowOverTheInvestment()
        ' The analyzer dialogs are answered by ModalDo alone.
        Answer.Dispose()
        Dim wholesale As New uiWholesaleAnalyzer
        Dim dlgWholesale As dlgWholesalerAnalyzer = Part(wholesale, "dlgWholesale")
        dlgWholesale.WholesalingProfit = 15000
        dlgWholesale.InitialInvestment = 5000
        dlgWholesale.DaysonMarket = 3
        Using New ModalDo(GetType(dlgWholesalerAnalyzer), Sub(dlg) Part(dlg, "btnOK").PerformClick())
            Raise(wholesale, "OpenDlg")
        End Using
        ' Each of the three rows: 15000 profit / 5000 invested = 3.0.
        Assert.Equal({3.0, 3.0, 3.0}, wholesale.Items.Select(Function(y) y.CashROI).ToArray())

        Dim finance As New uiOwnerFinanceAnalyzer
        Dim dlgFinance As dlgOwnerFinanceAnalyzer = Part(finance, "dlg")
        dlgFinance.SoldLoanAmount = 100000
        dlgFinance.SoldInterestRate = 0.06
        dlgFinance.FinancingTerm = 15
        dlgFinance.InitialInvestment = 20000
        Using New ModalDo(GetType(dlgOwnerFinanceAnalyzer), Sub(dlg) Part(dlg, "btnOK").PerformClick())
            Raise(finance, "OpenDlg")
        End Using
        Assert.Equal(30, finance.Items.Count)
        ' Compared to 4 decimal places, so the computed 10126.28 / 20000 = 0.506314 counts as
        ' 0.5063.
        Assert.All(finance.Items, Sub(y) Assert.Equal(0.5063, y.CashROI, 4))
        ' A new answerer is made so the Dispose after the test has a live one to dispose.
        Answer = New DialogAnswer(DialogResult.Yes)
    End Sub

End Class
