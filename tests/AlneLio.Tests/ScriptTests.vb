Imports System.IO
Imports System.Windows.Forms
Imports SD.LLBLGen.Pro.ORMSupportClasses
Imports AlneLio.RealEstate.BelnoZo
Imports AlneLio.RealEstate.Builder
Imports AlneLio.RealEstate.Data
Imports AlneLio.RealEstate.Data.EntityClasses
Imports AlneLio.RealEstate.Data.HelperClasses

''' <summary>
''' The call-script jobs as the main menu's Scripts group runs them: the menu item's script
''' list, New on it, the script window's fields, Save, Refresh, layout Save and Delete.
''' </summary>
<Collection("Database")>
Public Class ScriptTests
    Implements IDisposable

    ''' <summary>
    ''' xUnit builds a new instance for each test, so each test gets its own answer, created with
    ''' Yes and disposed in Dispose after the test.
    ''' </summary>
    Private ReadOnly Answer As New DialogAnswer(DialogResult.Yes)
    ''' <summary>
    ''' The field is Shared, so the folder that UseSetupDatabase returns is passed into the next
    ''' test's constructor, and layout files are looked for at Folder &amp; Scriptid &amp; ".xml".
    ''' </summary>
    Private Shared Folder As String

    Public Sub New()
        Folder = UseSetupDatabase(Folder, Answer.Captions)
    End Sub

    Public Sub Dispose() Implements IDisposable.Dispose
        ' Open forms are disposed before the answer, so the answer is still alive while they
        ' close.
        DisposeOpenForms()
        Answer.Dispose()
    End Sub

    ''' <summary>Shows the script list as the menu does, clicks New and returns the script window that opens.</summary>
    Private Shared Function NewScript(ByVal item As MenuScriptItem) As frmScript
        ' Showing the list and pumping messages lets it load before NewDetail is called.
        item.ListForm.Show()
        Application.DoEvents()
        ' Windows that were already open are excluded, so Single throws unless exactly one new
        ' script window appeared.
        Dim before As List(Of frmScript) = Application.OpenForms.OfType(Of frmScript)().ToList()
        item.NewDetail()
        Application.DoEvents()
        Return Application.OpenForms.OfType(Of frmScript)().Except(before).Single()
    End Function

    ''' <summary>Clicks a bar item of the script window by its field name.</summary>
    Private Shared Sub Click(ByVal form As frmScript, ByVal name As String)
        ' Part returns the named member untyped, so the cast fails for a name that is not a bar
        ' item, and DoEvents lets the click's handlers run before the caller goes on.
        CType(Part(form, name), DevExpress.XtraBars.BarItem).PerformClick()
        Application.DoEvents()
    End Sub

    ''' <summary>Types a value into a script field by the field's name.</summary>
    Private Shared Sub Type(ByVal form As frmScript, ByVal field As String, ByVal value As Object)
        Dim editor As Object = Part(Part(form, "ScriptFields"), field)
        ' Editors deriving from BaseEdit take the value through EditValue, and any other editor
        ' gets it late-bound through its SelectedText property, so the value keeps whatever type
        ' the caller passed.
        If TypeOf editor Is DevExpress.XtraEditors.BaseEdit Then CType(editor, DevExpress.XtraEditors.BaseEdit).EditValue = value Else CallByName(editor, "SelectedText", CallType.Let, value)
    End Sub

    ''' <summary>The rows of a menu item's list (shown as the menu shows it) whose field holds the value.</summary>
    Private Shared Function Listed(ByVal list As Form, ByVal field As String, ByVal value As Object) As List(Of IEntity2)
        list.Show()
        Application.DoEvents()
        Dim ui As uiListBase = CType(Part(list, "uiList"), uiListBase)
        ' Object.Equals compares boxed values and tolerates a Nothing CurrentValue, so a row with
        ' an empty field simply does not match.
        Return ui.Entities.Cast(Of IEntity2)().Where(Function(e) Object.Equals(e.Fields(field).CurrentValue, value)).ToList()
    End Function

    ''' <summary>Rows of a table of the given kind whose field holds the value.</summary>
    Private Shared Function Saved(Of T As {EntityBase2, New})(ByVal field As String, ByVal value As Object) As List(Of T)
        ' The whole table is fetched and filtered in memory, so this reads the stored rows rather
        ' than what a list window shows.
        Dim rows As New EntityCollection(Of T)
        Database.GetCollection(rows)
        Return rows.Where(Function(e) Object.Equals(e.Fields(field).CurrentValue, value)).ToList()
    End Function

    ''' <summary>The layout item of a script field, by its caption.</summary>
    Private Shared Function Field(ByVal form As frmScript, ByVal caption As String) As DevExpress.XtraLayout.BaseLayoutItem
        Dim layout As DevExpress.XtraLayout.LayoutControl = Part(Part(form, "UiScript1"), "LayoutControl1")
        ' Items are matched by Name against the caption, and Single throws when none or more than
        ' one matches.
        Return layout.Root.Items.Single(Function(i) i.Name = caption)
    End Function

    ''' <summary>Selects the script's row in its list and clicks Open; returns the script window that opens.</summary>
    Private Shared Function OpenScript(ByVal list As frmBaseScriptList, ByVal script As IEntity2) As frmScript
        Dim ui As uiListBase = Part(list, "uiList")
        Dim grid As DataGridView = Part(Part(ui, "GridControl1"), "Grid")
        ' The grid row is taken at the entity's index in Entities, so this relies on the grid
        ' showing rows in that order.
        Dim row As Integer = ui.Entities.IndexOf(script)
        grid.ClearSelection()
        ' The first visible cell is used because a DataGridView refuses a hidden cell as its
        ' current cell, and ClearSelection beforehand leaves this row as the only selection.
        grid.CurrentCell = grid.Rows(row).Cells.Cast(Of DataGridViewCell)().First(Function(c) c.Visible)
        grid.Rows(row).Selected = True
        Dim before As List(Of frmScript) = Application.OpenForms.OfType(Of frmScript)().ToList()
        list.OpenEntity()
        Application.DoEvents()
        Return Application.OpenForms.OfType(Of frmScript)().Except(before).Single()
    End Function

    ''' <summary>
    ''' Until disposed, types the name into the script details dialog and clicks Ok, as the user names
    ''' a script; any other modal window is cancelled and its caption kept.
    ''' </summary>
    Private Class ScriptNameAnswer
        Implements IDisposable
        ''' <summary>
        ''' A Windows Forms timer ticks on the UI thread every 100 ms, but only while messages are
        ''' pumped, such as during DoEvents or inside a modal dialog's loop.
        ''' </summary>
        Private WithEvents Timer As New Timer With {.Interval = 100}
        Private ReadOnly Name As String
        Public ReadOnly Captions As New List(Of String)

        Public Sub New(ByVal name As String)
            Me.Name = name
            Timer.Start()
        End Sub

        Private Sub Timer_Tick(ByVal sender As Object, ByVal e As EventArgs) Handles Timer.Tick
            ' The modal forms are copied to a list first because closing them changes
            ' Application.OpenForms during the loop.
            For Each form As Form In Application.OpenForms.Cast(Of Form)().Where(Function(f) f.Modal).ToList()
                If TypeOf form Is dlgScriptDetail Then
                    CType(Part(form, "txtName"), Control).Text = Name
                    CType(Part(form, "btnOk"), Control).Select()
                    ' CallByName is used because Part returns the button untyped.
                    CallByName(Part(form, "btnOk"), "PerformClick", CallType.Method)
                Else
                    Captions.Add(form.Text)
                    ' Setting DialogResult on a modal form closes it, and its caption is kept so a
                    ' test can assert that no other dialog appeared.
                    form.DialogResult = DialogResult.Cancel
                End If
            Next
        End Sub

        Public Sub Dispose() Implements IDisposable.Dispose
            ' Disposing the timer stops it, so dialogs after the Using block are no longer
            ' answered.
            Timer.Dispose()
        End Sub
    End Class

    <Fact>
    Public Sub SavedScriptIsListedInItsOwnKindAndOpensInTheScriptWindow()
        ' Eight hex digits of a new Guid make the name unique, so it cannot match a script left by
        ' another test or run.
        Dim name As String = "S1 " & Guid.NewGuid().ToString("N").Substring(0, 8)
        Dim form As frmScript = NewScript(New HardMoneyScriptItem)
        ' The window's ribbon group is captioned for the kind of script the menu item creates.
        Assert.Equal("Hardmoney Lender", CType(Part(form, "RibbonPageGroup1"), DevExpress.XtraBars.Ribbon.RibbonPageGroup).Text)
        ' The name is set straight on the entity, so saving the layout must raise no dialog and
        ' Answer must collect no caption.
        CType(Part(form, "Script"), ScriptEntity).Scriptname = name
        Click(form, "itmLayoutSave")
        Assert.Empty(Answer.Captions)

        ' A second menu item instance supplies the list checked below.
        Dim list As frmBaseScriptList = New HardMoneyScriptItem().ListForm
        Dim script As IEntity2 = Listed(list, "Scriptname", name).Single()
        Assert.IsType(Of HardMoneyScriptEntity)(script)
        ' A Notebuyer script list does not show the script, so scripts are kept apart by kind.
        Assert.Empty(Listed(New NotebuyerScriptItem().ListForm, "Scriptname", name))
        ' The reopened window is titled with the script's name.
        Assert.Equal(name, OpenScript(list, script).Text)
    End Sub

    <Fact>
    Public Sub ScriptIsNamedAndReopensWithItsFieldsWhereTheUserPutThem()
        Dim name As String = "S2 " & Guid.NewGuid().ToString("N").Substring(0, 8)
        Dim item As New SellerScriptItem
        Dim form As frmScript = NewScript(item)
        ' A new script opens with the Customization window beside it.
        Assert.Contains(Application.OpenForms.Cast(Of Form)(), Function(f) f.Text = "Customization")
        Dim shown As DevExpress.XtraLayout.BaseLayoutItem = Field(form, "Seller First Name")
        ' The field is shown and moved so the reopened layout can be compared with a position the
        ' user chose.
        CType(Part(Part(form, "UiScript1"), "LayoutControl1"), DevExpress.XtraLayout.LayoutControl).ShowItem(shown)
        shown.Location = New Drawing.Point(0, 240)
        ' Answer is disposed so the name dialog is handled by ScriptNameAnswer, which types the
        ' name, rather than answered by Answer.
        Answer.Dispose()
        Using names As New ScriptNameAnswer(name)
            Click(form, "itmLayoutSave")
            Assert.Empty(names.Captions)
        End Using

        ' Both the same item's list and a fresh item's list show the saved script.
        Assert.Single(Listed(item.ListForm, "Scriptname", name))
        Dim list As frmBaseScriptList = New SellerScriptItem().ListForm
        Dim script As ScriptEntity = Listed(list, "Scriptname", name).Single()
        ' Saving the layout writes a file named after the script id into the folder.
        Assert.True(File.Exists(Folder & script.Scriptid & ".xml"))
        Dim again As frmScript = OpenScript(list, script)
        Assert.True(Field(again, "Seller First Name").Visible)
        Assert.Equal(New Drawing.Point(0, 240), Field(again, "Seller First Name").Location)
        ' A field the user did not show stays hidden after reopening.
        Assert.False(Field(again, "Seller Last Name").Visible)
    End Sub

    <Fact>
    Public Sub DeletedScriptLeavesTheListAndItsLayoutFile()
        Dim name As String = "S6 " & Guid.NewGuid().ToString("N").Substring(0, 8)
        Dim item As New RetailBuyerScriptItem
        Dim form As frmScript = NewScript(item)
        CType(Part(form, "Script"), ScriptEntity).Scriptname = name
        Click(form, "itmLayoutSave")
        Dim script As ScriptEntity = Listed(item.ListForm, "Scriptname", name).Single()
        Dim layoutFile As String = Folder & script.Scriptid & ".xml"
        Assert.True(File.Exists(layoutFile))

        ' Answer confirms the delete prompt with Yes, and it must be the only dialog; the layout
        ' file, the rows in both lists and the window all go.
        Click(form, "itmDelete")
        Assert.Equal({"Delete Confirm"}, Answer.Captions)
        Assert.False(File.Exists(layoutFile))
        Assert.Empty(Listed(item.ListForm, "Scriptname", name))
        Assert.Empty(Listed(New RetailBuyerScriptItem().ListForm, "Scriptname", name))
        Assert.True(form.IsDisposed)
    End Sub

    ''' <summary>
    ''' Two callers on one new script of the menu item: the first typed as first name "A" + stamp plus
    ''' what fill types, then Save, Refresh, the second as "B" + stamp, Save. Returns the stamp.
    ''' </summary>
    Private Function TwoCallers(ByVal item As MenuScriptItem, ByVal fill As Action(Of frmScript, String)) As String
        ' The stamp ties both callers to this run, so the lists can be searched for "A" and "B"
        ' plus the stamp.
        Dim stamp As String = Guid.NewGuid().ToString("N").Substring(0, 8)
        Dim form As frmScript = NewScript(item)
        Type(form, "FirstName", "A" & stamp)
        ' fill runs only for the first caller, so the values it types are not typed again for the
        ' second.
        If fill IsNot Nothing Then fill(form, stamp)
        ' Refresh after the first Save starts the next caller in the same window, so the second
        ' Save adds a separate record that the tests find alongside the first, and no dialog may
        ' appear throughout.
        Click(form, "itmSave")
        Click(form, "itmRefresh")
        Type(form, "FirstName", "B" & stamp)
        Click(form, "itmSave")
        Assert.Empty(Answer.Captions)
        Return stamp
    End Function

    <Fact>
    Public Sub SellerScriptSavesSellerWithPropertyLeadAndRefreshMakesTheNext()
        Dim stamp As String = TwoCallers(New SellerScriptItem, Sub(f, s)
                                                                   Type(f, "PropertyAddress", "1 Main " & s)
                                                                   Type(f, "LienLoanType1", "First")
                                                                   Type(f, "FMV", "150000")
                                                                   ' SalesPrice is passed as a Decimal and SalesDate as
                                                                   ' a Date, unlike the string fields, because Type
                                                                   ' hands the value on unchanged.
                                                                   Type(f, "SalesPrice", 140000D)
                                                                   Type(f, "SalesDate", #1/2/2020#)
                                                               End Sub)
        Dim first As SellerEntity = Listed(New PropertyOwnerItem().ListForm, "Firstname", "A" & stamp).Single()
        Dim second As SellerEntity = Listed(New PropertyOwnerItem().ListForm, "Firstname", "B" & stamp).Single()
        Dim lead As PropertyleadEntity = Listed(New PropertyLeadItem().ListForm, "Address", "1 Main " & stamp).Single()
        ' The first seller is linked to the lead through a property-owner row whose Propertyid is
        ' the lead's id, and that lead has exactly one lien.
        Assert.Equal(first.Sellerid, Saved(Of PropertyownerEntity)("Propertyid", lead.Propertyleadid).Single().Seller)
        Assert.Single(Saved(Of LienEntity)("Propertylead", lead.Propertyleadid))
        ' Refresh blanks every lien slot, lender included, and the value, price and date: the next
        ' caller's property has no lien and none of the first caller's sale values.
        Dim nextLead As String = Saved(Of PropertyownerEntity)("Seller", second.Sellerid).Single().Propertyid
        Assert.Empty(Saved(Of LienEntity)("Propertylead", nextLead))
        Dim values As PropertyleadEntity = Saved(Of PropertyleadEntity)("Propertyleadid", nextLead).Single()
        ' Zero and Date.MinValue are what the blanked fields read back as.
        Assert.Equal({0D, 0D}, {values.Fmv, values.Salesprice})
        Assert.Equal(Date.MinValue, values.Salesdate)
    End Sub

    <Fact>
    Public Sub RetailBuyerScriptSavesTwoRetailBuyers()
        Dim stamp As String = TwoCallers(New RetailBuyerScriptItem, Nothing)
        For Each name As String In {"A" & stamp, "B" & stamp}
            Dim buyer As BuyerEntity = Listed(New RetailBuyerItem().ListForm, "Firstname", name).Single()
            ' Both callers appear in the retail buyer list with discriminator 0.
            Assert.Equal(0, buyer.Discriminator)
        Next
    End Sub

    <Fact>
    Public Sub HardMoneyScriptSavesTwoHardMoneyLenders()
        Dim stamp As String = TwoCallers(New HardMoneyScriptItem, Sub(f, s)
                                                                      Type(f, "LenderCity", "Austin")
                                                                      Type(f, "LenderState", "TX")
                                                                  End Sub)
        For Each name As String In {"A" & stamp, "B" & stamp}
            Dim lender As LenderEntity = Listed(New HardmoneyItem().ListForm, "Firstname", name).Single()
            ' Both callers appear in the hard money list with discriminator 1.
            Assert.Equal(1, lender.Discriminator)
        Next
        Dim first As LenderEntity = Listed(New HardmoneyItem().ListForm, "Firstname", "A" & stamp).Single()
        ' Only the first caller was given a city and a state, so only that lender is checked for
        ' them.
        Assert.Equal({"Austin", "TX"}, {first.City, first.State})
    End Sub

    <Fact>
    Public Sub DeclinedDeleteKeepsTheScriptAndItsLayout()
        Dim name As String = "Kept " & Guid.NewGuid().ToString("N").Substring(0, 8)
        Dim item As New NotebuyerScriptItem
        Dim form As frmScript = NewScript(item)
        CType(Part(form, "Script"), ScriptEntity).Scriptname = name
        Click(form, "itmLayoutSave")
        Dim script As ScriptEntity = Listed(item.ListForm, "Scriptname", name).Single()
        ' Answer is disposed so the inner DialogAnswer declines the delete prompt with No.
        Answer.Dispose()
        Using New DialogAnswer(DialogResult.No)
            Click(form, "itmDelete")
        End Using
        ' Declining leaves the window open, the layout file on disk and the script in its list.
        Assert.False(form.IsDisposed)
        Assert.True(File.Exists(Folder & script.Scriptid & ".xml"))
        Assert.Single(Listed(New NotebuyerScriptItem().ListForm, "Scriptname", name))
    End Sub

End Class
