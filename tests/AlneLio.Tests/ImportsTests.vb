Imports System.IO
Imports System.Collections
Imports System.Windows.Forms
Imports SD.LLBLGen.Pro.ORMSupportClasses
Imports AlneLio.RealEstate.BelnoZo
Imports AlneLio.RealEstate.Data
Imports AlneLio.RealEstate.Data.Builder
Imports AlneLio.RealEstate.Data.EntityClasses
Imports AlneLio.RealEstate.Data.HelperClasses

''' <summary>
''' The import jobs as a user runs them: Import on a list form opens the wizard, the file is
''' picked, its columns are mapped on the named pages and imported, Finished saves; then the list and
''' a fresh load from the file made by SetupDatabase are checked.
''' </summary>
<Collection("Database")>
Public Class ImportsTests
    Implements IDisposable

    ''' <summary>
    ''' Shared, so only the first instance creates the file and logs Admin in; later instances
    ''' re-point Database at the same folder.
    ''' </summary>
    Private Shared Folder As String

    Public Sub New()
        ' OK closes any dialog raised during setup, and the captions feed the assert message. The
        ' answer is disposed at once, because during the tests themselves WizardUser answers the
        ' dialogs.
        Using answer As New DialogAnswer(DialogResult.OK)
            Folder = UseSetupDatabase(Folder, answer.Captions)
        End Using
    End Sub

    Public Sub Dispose() Implements IDisposable.Dispose
        ' Disposes the forms each test showed, so the next test's timers scanning
        ' Application.OpenForms do not find stale ones.
        DisposeOpenForms()
    End Sub

#Region " Helpers "

    ''' <summary>
    ''' Plays the user of the import wizard: picks the file, maps on each named page the columns whose
    ''' header is one of the page's field captions, presses Import, and goes on to Finished (or presses
    ''' Cancel on the file page). Message boxes are answered, Retry for a value of the wrong type.
    ''' </summary>
    Private Class WizardUser
        Implements IDisposable
        ''' <summary>
        ''' A Windows Forms timer ticks on the UI thread while messages are pumped, including inside
        ''' the wizard's modal loop, so it can act while the Import click has not yet returned.
        ''' </summary>
        Private WithEvents Timer As New Timer With {.Interval = 50}
        Private ReadOnly FileName As String
        Private ReadOnly Pages As String()
        Private ReadOnly Cancel As Boolean
        ''' <summary>
        ''' Set while a step is queued, so a later tick cannot queue a second step before the first
        ''' has run.
        ''' </summary>
        Private Busy As Boolean
        ''' <summary>
        ''' Caption of every message box this user answered, in order.
        ''' </summary>
        Public ReadOnly Captions As New List(Of String)
        ''' <summary>The file columns offered on the last mapped page.</summary>
        Public Columns As String()
        ''' <summary>A page the user first leaves with Prev, to come back to it.</summary>
        Public Back As String
        ''' <summary>The answer to a value of the wrong type: Retry skips the value, Cancel the column.</summary>
        Public Skip As DialogResult = DialogResult.Retry

        ''' <summary>
        ''' cancel True makes the user press Cancel on the file page instead of going on.
        ''' </summary>
        Public Sub New(ByVal file As String, ByVal pages As String(), ByVal cancel As Boolean)
            FileName = file
            Me.Pages = pages
            Me.Cancel = cancel
            Timer.Start()
        End Sub

        ''' <summary>
        ''' Each tick first answers every other visible modal form that has no result yet, then
        ''' queues at most one wizard step.
        ''' </summary>
        Private Sub Timer_Tick(ByVal sender As Object, ByVal e As EventArgs) Handles Timer.Tick
            Dim wizard As Form = Nothing
            For Each form As Form In Application.OpenForms.Cast(Of Form)().ToList()
                If TypeOf form Is dlgImportWizard Then
                    wizard = form
                ElseIf form.Modal AndAlso form.Visible AndAlso form.DialogResult = DialogResult.None AndAlso Not TypeOf form Is AlneLio.RealEstate.BelnoZo.dlgProgress Then
                    Captions.Add(form.Text)
                    ' An "Import Error" box gets Skip (Retry or Cancel); every other box gets OK.
                    form.DialogResult = If(form.Text = "Import Error", Skip, DialogResult.OK)
                End If
            Next
            ' Nothing to drive when no wizard is open, a step is still pending or the wizard is
            ' hidden.
            If wizard Is Nothing OrElse Busy OrElse Not wizard.Visible Then Return
            Busy = True
            ' BeginInvoke runs the step from the message loop after this tick returns; Finally
            ' clears Busy even if the step throws, so later ticks can go on.
            wizard.BeginInvoke(New Action(Sub()
                                              Try
                                                  NextStep(wizard)
                                              Finally
                                                  Busy = False
                                              End Try
                                          End Sub))
        End Sub

        Private Sub NextStep(ByVal wizard As Form)
            ' The page currently shown is the selected tab of the wizard's TabControl.
            Dim page As TabPage = CType(wizard.Controls.Find("TabControl", True)(0), TabControl).SelectedTab
            ' On the Back page the user presses Prev once and clears Back, so the next visit maps
            ' normally. With Back = "Property", the user goes Property -> FilePage (file set
            ' again) -> Property (mapped).
            If page.Name = Back Then
                Back = Nothing
                CType(wizard.Controls.Find("btnPrev", True)(0), Button).PerformClick()
                Return
            ElseIf page.Name = "FilePage" Then
                ' Used when the file has no lines.
                If Cancel Then
                    CType(wizard.Controls.Find("btnCancel", True)(0), Button).PerformClick()
                    Return
                End If
                ' Sets the file name and then falls through to Next.
                wizard.Controls.Find("txtFile", True)(0).Text = FileName
            ElseIf Pages.Contains(page.Name) Then
                Dim mapper As UIImportMapper = page.Controls.OfType(Of UIImportMapper)().First()
                Dim grid As DevExpress.XtraGrid.GridControl = mapper.Controls.Find("GridControl1", True)(0)
                ' The mapping choices come from the grid's first repository item: each has a field
                ' caption as its Description and the target field as its Value.
                Dim choices = CType(grid.RepositoryItems(0), DevExpress.XtraEditors.Repository.RepositoryItemImageComboBox).Items
                ' Columns is overwritten on every mapped page, so it holds the file columns of the
                ' last page mapped.
                Columns = CType(grid.DataSource, IEnumerable).Cast(Of ImportItem)().Select(Function(c) c.FieldName).ToArray()
                For Each column As ImportItem In CType(grid.DataSource, IEnumerable)
                    ' Header and caption must match exactly; for example "Asking Price" maps only
                    ' if a choice reads "Asking Price", and headers without a match stay unmapped.
                    Dim choice = choices.FirstOrDefault(Function(c) c.Description = column.FieldName)
                    If choice IsNot Nothing Then column.MappedField = choice.Value
                Next
                ' Each mapped page is imported before the wizard moves on.
                CType(mapper.Controls.Find("btnImport", True)(0), Button).PerformClick()
            End If
            ' Pages not listed in Pages are passed without mapping.
            CType(wizard.Controls.Find("btnNext", True)(0), Button).PerformClick()
        End Sub

        Public Sub Dispose() Implements IDisposable.Dispose
            ' Stops the timer, so no more dialogs are answered or steps queued.
            Timer.Dispose()
        End Sub
    End Class

    ''' <summary>
    ''' Shows the list form, clicks its Import item with the wizard user mapping the given pages of a
    ''' file of these lines, and returns the list control; the message captions seen go to Captions.
    ''' </summary>
    Private Function Import(ByVal list As Form, ByVal pages As String(), ByVal ParamArray lines As String()) As uiListBase
        ' No page is left with Prev, and a value of the wrong type is skipped value by value.
        Return Import(list, Nothing, DialogResult.Retry, pages, lines)
    End Function
    Private Function Import(ByVal list As Form, ByVal back As String, ByVal skip As DialogResult, ByVal pages As String(), ByVal lines As String()) As uiListBase
        ' A new file name per call, in the class's data folder.
        Dim file As String = Path.Combine(Folder, Guid.NewGuid().ToString("N") & ".csv")
        System.IO.File.WriteAllLines(file, lines)
        list.Show()
        ' Lets the shown list form finish loading before its menu item is clicked.
        Application.DoEvents()
        ' No lines means an empty file, and the user cancels on the file page.
        Using user As New WizardUser(file, pages, lines.Length = 0) With {.Back = back, .Skip = skip}
            ' The import item's name depends on the form: itmPropertyImport on the agent form,
            ' itmCompImport on a property lead form, itmImport on list forms.
            CType(Part(list, If(TypeOf list Is frmAgent, "itmPropertyImport", If(TypeOf list Is frmPropertyLead, "itmCompImport", "itmImport"))), DevExpress.XtraBars.BarButtonItem).PerformClick()
            ' Captions and Columns are copied after the click returns, before the user is
            ' disposed.
            Captions = user.Captions
            Columns = user.Columns
        End Using
        If TypeOf list Is frmAgent Then Return Part(list, "UiMLSPropertyList1")
        ' A property lead form returns Nothing; callers of that case only read the file.
        Return If(TypeOf list Is frmContactList, Part(list, "uiList"), Nothing)
    End Function
    Private Captions As List(Of String)
    Private Columns As String()

    ''' <summary>The values of one field of the list's rows, in order.</summary>
    Private Shared Function Column(ByVal entities As IEnumerable, ByVal name As String) As String()
        ' CStr leaves a null field value as Nothing, so unparsed values appear as Nothing.
        Return entities.Cast(Of IEntity2)().Select(Function(e) CStr(e.Fields(name).CurrentValue)).ToArray()
    End Function

#End Region

    ''' <summary>Reloads the list form as Refresh does and returns one field of its rows, sorted.</summary>
    Private Shared Function Listed(ByVal list As frmContactList, ByVal name As String) As String()
        ' RefreshData reloads from the file, so the result shows what was stored, not what the
        ' grid held.
        list.RefreshData()
        Return Column(CType(Part(list, "uiList"), uiListBase).Entities, name).OrderBy(Function(v) v).ToArray()
    End Function

    <Fact>
    Public Sub PropertyLeadsComeWithTheirSellersAndLiens()
        Dim list As New frmPropertyLeadList
        Dim ui As uiListBase = Import(list, {"Property", "Seller1", "Lien1"},
            "Address,Asking Price,First Name,Last Name,Lien Amount,Lender Name",
            "1 Elm St,100000,Ann,Lee,50000,First Bank",
            "2 Oak St,120000,Bob,Ray,60000,First Bank",
            "3 Ash St,90000,Cy,Fox,40000,Second Bank",
            "4 Fir St,lots,Di,Ho,none,")
        ' The two values that do not parse are refused (the user skips them) and the rows come in without them.
        Assert.Equal(2, Captions.Where(Function(c) c = "Import Error").Count)
        ' The file is shared with earlier tests, so only addresses ending in " St" are compared.
        Assert.Equal({"1 Elm St", "2 Oak St", "3 Ash St", "4 Fir St"}, Column(ui.Entities, "Address").Where(Function(a) a IsNot Nothing AndAlso a.EndsWith(" St")))
        Assert.Equal({"1 Elm St", "2 Oak St", "3 Ash St", "4 Fir St"}, Listed(list, "Address").Where(Function(a) a IsNot Nothing AndAlso a.EndsWith(" St")))
        Dim leads = PropertyLeadBuilder.GetPropertyLeads(PropertyModuleTypes.Modules.PropertyLead).Where(Function(l) l.Address IsNot Nothing AndAlso l.Address.EndsWith(" St")).OrderBy(Function(l) l.Address).ToList()
        ' Sorted by address: 1 Elm, 2 Oak, 3 Ash, 4 Fir. "lots" did not parse, so 4 Fir St has no
        ' asking price.
        Assert.Equal({"100000", "120000", "90000", Nothing}, Column(leads, "Askingprice"))
        ' Property leads do not appear in the MLS list.
        Assert.DoesNotContain("1 Elm St", Listed(New frmMLSPropertyList, "Address"))
        ' Each lead has its seller, listed as a Property Owner, and the liens share one new lender per name.
        Assert.Equal({"Lee"}, Column(PropertyLeadBuilder.GetPropertyOwners(leads(0)), "Lastname"))
        Assert.Subset(Listed(New frmSellerList, "Lastname").ToHashSet(), {"Fox", "Ho", "Lee", "Ray"}.ToHashSet())
        Dim liens As New List(Of LienEntity)
        For Each lead As PropertyleadEntity In leads
            Dim found As New EntityCollection(Of LienEntity)
            ' Single shows that each lead has exactly one lien.
            Database.GetCollection(found, lead.GetRelationInfoLien())
            liens.Add(found.Single())
        Next
        ' Rows 1 and 2 both name "First Bank" and share one lender, 3 names "Second Bank", and 4's
        ' empty name leaves Lender "".
        Assert.Equal(liens(0).Lender, liens(1).Lender)
        Assert.NotEqual(liens(0).Lender, liens(2).Lender)
        Assert.True(liens(3).Lender = "")
    End Sub

    <Fact>
    Public Sub SellersComeWithTheirProperties()
        Dim list As New frmSellerList
        Import(list, {"Property", "Seller1"}, "Address,First Name,Last Name", "7 Bay Rd,Eve,Kim", "8 Bay Rd,Fay,Lum", "9 Bay Rd,Gil,Moe")
        Assert.Contains("Kim", Listed(list, "Lastname"))
        Dim seller As SellerEntity = CType(Part(list, "uiList"), uiListBase).Entities.Cast(Of SellerEntity)().Single(Function(x) x.Lastname = "Lum")
        ' Each seller owns only the property on its own row: Lum has 8 Bay Rd.
        Assert.Equal({"8 Bay Rd"}, Column(SellerBuilder.GetProperties(seller), "Address"))
        ' A property imported with a seller also lists as a property lead.
        Assert.Contains("9 Bay Rd", Listed(New frmPropertyLeadList, "Address"))
    End Sub

    <Fact>
    Public Sub MLSPropertiesAreListedAsMLS()
        Dim list As New frmMLSPropertyList
        Import(list, {"Property"}, "Address,MLS Number", "1 MLS Way,M1", "2 MLS Way,M2", "3 MLS Way,M3")
        Assert.Equal({"1 MLS Way", "2 MLS Way", "3 MLS Way"}, Listed(list, "Address").Where(Function(a) a.EndsWith("MLS Way")))
        ' MLS imports do not list as property leads.
        Assert.DoesNotContain("1 MLS Way", Listed(New frmPropertyLeadList, "Address"))
    End Sub

    <Fact>
    Public Sub MLSPropertiesImportedOnAnAgentsListingPageBelongToTheAgent()
        Dim form As New frmAgent(New AgentEntity)
        ' Read from the form so its key can be compared after the save.
        Dim agent As AgentEntity = Part(form, "Agent")
        Import(form, {"Property"}, "Address", "1 Agent Ave", "2 Agent Ave", "3 Agent Ave")
        ' Before the save, the imported rows already sit on the agent's listing page.
        Assert.Equal(3, CType(Part(form, "UiMLSPropertyList1"), uiListBase).Entities.Count)
        ' Saving the agent form stores the rows, which are then read back from the file.
        CObj(form).Save()
        Dim mls = PropertyLeadBuilder.GetPropertyLeads(PropertyModuleTypes.Modules.MLS).Where(Function(l) l.Address.EndsWith("Agent Ave"))
        Assert.Equal(3, mls.Count)
        ' Every imported MLS property carries the agent's Contactid.
        Assert.All(mls, Sub(l) Assert.Equal(agent.Contactid, l.Agent))
    End Sub

    <Fact>
    Public Sub EachInventoryKindIsListedInItsOwnList()
        ' Each kind imports addresses that start with its own form type name, so each list's rows
        ' can be told apart.
        Dim kinds As frmContactList() = {New frmForeclosurePropertyList, New frmRehabPropertyList, New frmRetailInventoryList,
                                         New frmWholesaleInventoryList, New frmOwnerFinanceInventoryList, New frmWorkEquityInventoryList}
        For Each list In kinds
            Dim name As String = list.GetType().Name
            Import(list, {"Property"}, "Address", name & " 1", name & " 2", name & " 3")
        Next
        For Each list In kinds
            Dim name As String = list.GetType().Name
            ' Exactly the list's own three rows under the "frm" prefix shows that no other kind
            ' leaks in.
            Assert.Equal({name & " 1", name & " 2", name & " 3"}, Listed(list, "Address").Where(Function(a) a IsNot Nothing AndAlso a.StartsWith("frm")))
        Next
    End Sub

    <Fact>
    Public Sub ComparablesAreListed()
        Dim list As New frmComparableList
        Import(list, {"Property"}, "Address,Sales Price", "1 Comp Ct,100", "2 Comp Ct,200", "3 Comp Ct,300")
        Assert.Equal({"1 Comp Ct", "2 Comp Ct", "3 Comp Ct"}, Listed(list, "Address").Where(Function(a) a.EndsWith("Comp Ct")))
    End Sub

    <Fact>
    Public Sub ComparablesImportedOnAPropertyAreLinkedToIt()
        Dim lead As New PropertyleadEntity With {.Address = "1 Subject Rd"}
        Dim form As New frmPropertyLead(lead)
        Import(form, {"Property"}, "Address", "1 Near Ct", "2 Near Ct", "3 Near Ct")
        CObj(form).Save()
        ' After the property form is saved, the imported comparables are linked to that lead.
        Assert.Equal({"1 Near Ct", "2 Near Ct", "3 Near Ct"}, Column(PropertyLeadBuilder.GetPropertyComparables(lead), "Address").OrderBy(Function(a) a))
    End Sub

    <Fact>
    Public Sub EachBuyerKindIsListedInItsOwnList()
        Dim kinds As frmContactList() = {New frmRetailList, New frmRehabBuyersList, New frmLandlordList, New frmOwnerFinanceList, New frmWorkEquityBuyersList}
        For Each list In kinds
            ' Three buyers per kind, named after the form type.
            Import(list, {"Buyer"}, "Last Name", list.GetType().Name & " 1", list.GetType().Name & " 2", list.GetType().Name & " 3")
        Next
        For Each list In kinds
            Dim name As String = list.GetType().Name
            ' Each buyer list shows only its own three.
            Assert.Equal({name & " 1", name & " 2", name & " 3"}, Listed(list, "Lastname").Where(Function(n) n IsNot Nothing AndAlso n.StartsWith("frm")))
        Next
    End Sub

    <Fact>
    Public Sub EachLenderKindIsListedInItsOwnList()
        Dim kinds As frmContactList() = {New frmNotebuyerList, New frmHardMoneyList, New frmBankList, New frmPrivateLenderList}
        For Each list In kinds
            ' Three lenders per kind, named after the form type.
            Import(list, {"Lender"}, "Last Name", list.GetType().Name & " 1", list.GetType().Name & " 2", list.GetType().Name & " 3")
        Next
        For Each list In kinds
            Dim name As String = list.GetType().Name
            ' Each lender list shows only its own three.
            Assert.Equal({name & " 1", name & " 2", name & " 3"}, Listed(list, "Lastname").Where(Function(n) n IsNot Nothing AndAlso n.StartsWith("frm")))
        Next
    End Sub

    <Fact>
    Public Sub BanksImportedOnTheBankListAreListed()
        ' The bank list form is taken from ForeclosureBankItem's ListForm.
        Dim list As frmContactList = New AlneLio.RealEstate.Builder.ForeclosureBankItem().ListForm
        Import(list, {"Lender"}, "Last Name", "Bank I7 1", "Bank I7 2")
        Assert.Equal({"Bank I7 1", "Bank I7 2"}, Listed(list, "Lastname").Where(Function(n) n IsNot Nothing AndAlso n.StartsWith("Bank I7")))
    End Sub

    <Fact>
    Public Sub AgentsComeWithTheirCompanyNames()
        Dim list As New frmAgentList
        ' Company Name is mapped alongside Last Name.
        Import(list, {"Agent"}, "Last Name,Company Name", "Agent I8 1,Co 1", "Agent I8 2,Co 2")
        Assert.Equal({"Co 1", "Co 2"}, Listed(list, "Companyname").Where(Function(n) n IsNot Nothing AndAlso n.StartsWith("Co ")))
    End Sub

    <Fact>
    Public Sub OtherContactsAreListed()
        Dim kinds As frmContactList() = {New frmAgentList, New frmBirdogList, New frmContractorList, New frmDoorknockerList, New frmSupplierList, New frmTeamList}
        For Each list In kinds
            ' All six page names are given, and each form's wizard maps whichever of them it
            ' shows.
            Import(list, {"Agent", "Birdog", "Contractor", "Doorknocker", "Supplier", "Team"}, "Last Name",
                   list.GetType().Name & " 1", list.GetType().Name & " 2", list.GetType().Name & " 3")
        Next
        For Each list In kinds
            Dim name As String = list.GetType().Name
            Assert.Equal({name & " 1", name & " 2", name & " 3"}, Listed(list, "Lastname").Where(Function(n) n IsNot Nothing AndAlso n.StartsWith("frm")))
        Next
    End Sub

    <Fact>
    Public Sub GoingBackToTheFilePageAndOnAgainKeepsOneColumnList()
        Dim list As New frmMLSPropertyList
        ' The Property page is left once with Prev and then mapped after passing the file page
        ' again.
        Import(list, "Property", DialogResult.Retry, {"Property"}, {"Address,MLS Number", "1 Back St,B1", "2 Back St,B2", "3 Back St,B3"})
        ' Both passes over the file page still give one list, with each header once.
        Assert.Equal({"Address", "MLS Number"}, Columns)
        Assert.Equal({"1 Back St", "2 Back St", "3 Back St"}, Listed(list, "Address").Where(Function(a) a.EndsWith("Back St")))
    End Sub

    <Fact>
    Public Sub CancelAtAValueOfTheWrongTypeSkipsTheWholeColumn()
        Dim list As New frmComparableList
        Import(list, Nothing, DialogResult.Cancel, {"Property"}, {"Address,Sales Price", "1 Skip Ct,none", "2 Skip Ct,200", "3 Skip Ct,300"})
        ' Cancel on "none" skips the whole column, so 200 and 300 raise no error and are not
        ' imported either; only one error box appears.
        Assert.Equal({"Import Error"}, Captions.Where(Function(c) c = "Import Error"))
        Dim rows = CType(Part(list, "uiList"), uiListBase).Entities.Cast(Of IEntity2)().Where(Function(e) CStr(e.Fields("Address").CurrentValue).EndsWith("Skip Ct"))
        Assert.Equal(3, rows.Count)
        ' All three rows come in, each without a sales price.
        Assert.All(rows, Sub(e) Assert.Null(e.Fields("Salesprice").CurrentValue))
    End Sub

    <Fact>
    Public Sub CancelledWizardLeavesTheListAsItWas()
        Dim list As New frmPropertyLeadList
        list.Show()
        ' The list is shown first so that its rows are loaded before they are captured.
        Dim before As String() = Column(CType(Part(list, "uiList"), uiListBase).Entities, "Address")
        ' No lines, so the user cancels on the file page.
        Dim ui As uiListBase = Import(list, {})
        Assert.Empty(Captions)
        ' Nothing was imported, and the list keeps its rows.
        Assert.Equal(before, Column(ui.Entities, "Address"))
    End Sub

End Class
