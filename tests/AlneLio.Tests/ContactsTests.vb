Imports System.IO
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
''' The contact jobs as the main menu runs them: the menu item's list form, New/Open on its
''' list control, the detail form's fields and Save, the list's Save, on one file made by SetupDatabase.
''' </summary>
<Collection("Database")>
Public Class ContactsTests
    Implements IDisposable

    ''' <summary>Confirmations are answered Yes; an error box closes too and its caption is kept.</summary>
    Private Answer As New DialogAnswer(DialogResult.Yes)
    Private Shared Folder As String

    ''' <summary>
    ''' xUnit builds a new instance for each test, so this constructor runs before every test. The
    ''' shared Folder from the previous instance goes into UseSetupDatabase, and its result replaces
    ''' it. The Answer's caption list goes along too, so every test starts with the same folder and
    ''' the same live caption list.
    ''' </summary>
    Public Sub New()
        Folder = UseSetupDatabase(Folder, Answer.Captions)
    End Sub

    ''' <summary>
    ''' xUnit calls this after each test. Forms the test left open are disposed first, then the Yes
    ''' answer for that test ends.
    ''' </summary>
    Public Sub Dispose() Implements IDisposable.Dispose
        DisposeOpenForms()
        Answer.Dispose()
    End Sub

#Region " Helpers "

    ''' <summary>The list control of a list form.</summary>
    Private Shared Function ListOf(ByVal list As Form) As uiListBase
        ' The cast throws InvalidCastException if the part named "uiList" is not a uiListBase.
        Return CType(Part(list, "uiList"), uiListBase)
    End Function

    ''' <summary>Shows the list form as the menu does, clicks New and returns the detail form that opens.</summary>
    Private Shared Function NewDetail(ByVal item As AlneLio.RealEstate.Builder.MenuItem) As frmDetail
        ' Shows the list form first because the later Rows, SelectRow and OpenDetail calls read
        ' item.ListForm. DoEvents lets the show and load messages run before New is clicked.
        item.ListForm.Show()
        Application.DoEvents()
        ' Takes a snapshot of the detail forms already open. Several detail forms can be open at
        ' once, since tests open nested detail windows.
        Dim before As List(Of frmDetail) = Application.OpenForms.OfType(Of frmDetail)().ToList()
        item.NewDetail()
        Application.DoEvents()
        ' Except(before).Single() throws unless exactly one new frmDetail appeared. So a New that
        ' opens no window, or opens two, fails the test here. For example, with one detail form
        ' open before and one opened by New, the difference holds exactly one form.
        Return Application.OpenForms.OfType(Of frmDetail)().Except(before).Single()
    End Function

    ''' <summary>Clicks the entity's row in the list's grid, as the user selects it.</summary>
    Private Shared Sub SelectRow(ByVal ui As uiListBase, ByVal entity As IEntity2)
        Dim grid As DataGridView = Part(Part(ui, "GridControl1"), "Grid")
        ' The position in Entities is used as the grid row index, so this relies on the grid
        ' showing rows in Entities order. An entity not in the list gives -1, and Rows(-1) throws.
        Dim row As Integer = ui.Entities.IndexOf(entity)
        ' Clears the selection first so that only the target row ends up selected. Commands act on
        ' the selected rows.
        grid.ClearSelection()
        ' DataGridView refuses a current cell in a hidden column, so the first visible cell of the
        ' row is used.
        grid.CurrentCell = grid.Rows(row).Cells.Cast(Of DataGridViewCell)().First(Function(c) c.Visible)
        grid.Rows(row).Selected = True
    End Sub

    ''' <summary>Clicks the first card or row of a control's grid, as the user picks it.</summary>
    Private Shared Sub ClickFirstRow(ByVal control As Control)
        Dim grid As DataGridView = Part(Part(control, "GridControl1"), "Grid")
        ' Unlike SelectRow, this keeps any existing selection. An empty grid makes Rows(0) throw.
        grid.CurrentCell = grid.Rows(0).Cells.Cast(Of DataGridViewCell)().First(Function(c) c.Visible)
        grid.Rows(0).Selected = True
    End Sub

    ''' <summary>Selects the row of the entity in the list and clicks Open; returns the detail form that opens.</summary>
    Private Shared Function OpenDetail(ByVal item As AlneLio.RealEstate.Builder.MenuItem, ByVal entity As IEntity2) As frmDetail
        ' The row is selected on the list control before Open, because OpenItem acts on the list's
        ' selected row.
        Dim ui As uiListBase = ListOf(item.ListForm)
        SelectRow(ui, entity)
        Dim before As List(Of frmDetail) = Application.OpenForms.OfType(Of frmDetail)().ToList()
        ' Casts to frmContactList because OpenItem is called on that type. Every menu item used
        ' here must give a list form of that type.
        CType(item.ListForm, frmContactList).OpenItem()
        Application.DoEvents()
        ' Same snapshot-and-difference check as NewDetail. Open must bring up exactly one new
        ' detail window.
        Return Application.OpenForms.OfType(Of frmDetail)().Except(before).Single()
    End Function

#End Region

    ''' <summary>The list rows whose entity field is the value.</summary>
    Private Shared Function Rows(ByVal item As AlneLio.RealEstate.Builder.MenuItem, ByVal field As String, ByVal value As String) As List(Of IEntity2)
        ' The field is the entity's stored field name (for example "Firstname"), not the panel
        ' property name. Object.Equals compares the boxed value with the string, so a null field
        ' never matches. The filter reads only what the list currently holds, not the database.
        Return ListOf(item.ListForm).Entities.Cast(Of IEntity2)().Where(Function(e) Object.Equals(e.Fields(field).CurrentValue, value)).ToList()
    End Function

    ''' <summary>
    ''' A contact kind from its menu item: two records typed into New and saved show in the list and
    ''' still after Refresh, all rows are of the kind, Open shows the typed value again, and Delete plus
    ''' Save removes one. Returns the first record.
    ''' </summary>
    Private Function RoundTrip(ByVal item As AlneLio.RealEstate.Builder.MenuItem, ByVal panel As String, ByVal field As String, ByVal column As String, ByVal ofKind As Func(Of IEntity2, Boolean)) As IEntity2
        ' Format "N" gives 32 hex digits with no hyphens; the first 8 are kept. The two names
        ' become, for example, "A1b2c3d4e" and "B1b2c3d4e". They are unlikely to clash with rows
        ' saved by other tests in the shared database.
        Dim stamp As String = Guid.NewGuid().ToString("N").Substring(0, 8)
        For Each value As String In {"A" & stamp, "B" & stamp}
            Dim form As frmDetail = NewDetail(item)
            ' CallByName sets the panel property by name at run time. This lets one helper serve
            ' panels of different types that share no declared member.
            CallByName(Part(form, panel), field, CallType.Let, value)
            CallByName(form, "Save", CallType.Method)
            ' Exactly one row with the typed value must appear in the list right after Save,
            ' without a Refresh.
            Assert.Equal(1, Rows(item, column, value).Count)
            ' IsNew is false only once the entity has been stored. The captions of any boxes shown
            ' go into the failure message, so a failed save explains itself.
            Assert.False(Rows(item, column, value)(0).IsNew, String.Join(" | ", Answer.Captions))
        Next
        ' Refresh reloads the list, so the next check sees what the list query returns rather than
        ' what the form added.
        CType(item.ListForm, frmContactList).RefreshData()
        ' ofKind is the test's rule for membership in this list, such as a type test or a
        ' discriminator value. Every reloaded row must pass it, so another kind's records never
        ' leak into this menu item.
        Assert.All(ListOf(item.ListForm).Entities.Cast(Of IEntity2)(), Sub(e) Assert.True(ofKind(e)))
        Dim first As IEntity2 = Rows(item, column, "A" & stamp).Single()
        ' Reopening goes through the list's Open on the stored entity. Reading the property back
        ' checks the value that was loaded, not the one typed.
        Dim again As frmDetail = OpenDetail(item, first)
        Assert.Equal("A" & stamp, CallByName(Part(again, panel), field, CallType.Get))

        ' Deletes only B, so the check afterwards also proves that A was not taken with it.
        SelectRow(ListOf(item.ListForm), Rows(item, column, "B" & stamp).Single())
        ListOf(item.ListForm).DeleteEntities()
        ' DeleteEntities alone does not reach the database here; SaveAll does, and the Refresh
        ' after it confirms the result.
        CType(item.ListForm, frmContactList).SaveAll()
        CType(item.ListForm, frmContactList).RefreshData()
        Assert.Empty(Rows(item, column, "B" & stamp))
        Assert.Single(Rows(item, column, "A" & stamp))
        ' The only box allowed during the whole round trip is the delete confirmation, which
        ' Answer answers Yes. Any other caption, such as an error box, fails the test.
        Assert.Empty(Answer.Captions.Where(Function(c) c <> "Delete Confirmation"))
        Return first
    End Function

    ''' <summary>
    ''' Each round-trip test passes the menu item, the panel name, the panel property, the entity
    ''' field the list is searched by, and the rule every listed row must satisfy.
    ''' </summary>
    <Fact>
    Public Sub AgentRoundTrip()
        RoundTrip(New AgentItem, "UiAgentDetail1", "FirstName", "Firstname", Function(e) TypeOf e Is AgentEntity)
    End Sub

    <Fact>
    Public Sub ForeclosureOwnerRoundTrip()
        ' Foreclosure owners are sellers whose Module is "Foreclosure". The list must show only
        ' those.
        RoundTrip(New ForeclosureOwnerItem, "UiSellerInformation1", "FirstName", "Firstname", Function(e) CType(e, SellerEntity).Module = "Foreclosure")
    End Sub

    <Fact>
    Public Sub RetailBuyerRoundTrip()
        ' The buyer menu items share BuyerEntity and differ by Discriminator. This test and the
        ' next four each pin the value their list must hold.
        RoundTrip(New RetailBuyerItem, "UiRetailBuyerDetail1", "FirstName", "Firstname", Function(e) CType(e, BuyerEntity).Discriminator = 0)
    End Sub

    <Fact>
    Public Sub RehabBuyerRoundTrip()
        RoundTrip(New RehabBuyerItem, "UiRehabBuyerDetail1", "FirstName", "Firstname", Function(e) CType(e, BuyerEntity).Discriminator = 1)
    End Sub

    <Fact>
    Public Sub LandlordRoundTrip()
        RoundTrip(New LandlordItem, "UiLandlordBuyerDetail1", "FirstName", "Firstname", Function(e) CType(e, BuyerEntity).Discriminator = 2)
    End Sub

    <Fact>
    Public Sub OwnerFinanceBuyerRoundTrip()
        RoundTrip(New OwnerFinanceItem, "UiOwnerFinanceBuyerDetail1", "FirstName", "Firstname", Function(e) CType(e, BuyerEntity).Discriminator = 3)
    End Sub

    <Fact>
    Public Sub WorkEquityBuyerRoundTrip()
        RoundTrip(New WorkEquityBuyerItem, "UiWorkEquityBuyerDetail1", "FirstName", "Firstname", Function(e) CType(e, BuyerEntity).Discriminator = 4)
    End Sub

    <Fact>
    Public Sub NoteBuyerRoundTrip()
        ' Lender kinds are searched by company. "Company" is the panel property and "Companyname"
        ' is the stored field.
        RoundTrip(New NoteBuyerItem, "UiNoteBuyerDetail1", "Company", "Companyname", Function(e) CType(e, LenderEntity).Discriminator = 2)
    End Sub

    ''' <summary>
    ''' The notes control adds a note on an unsaved record, and the record is then saved. The note
    ''' is then deleted on the reopened form, and the second Save must remove it from storage.
    ''' </summary>
    <Fact>
    Public Sub NoteDeletedOnASavedNoteBuyerIsGoneAfterSave()
        Dim item As New NoteBuyerItem
        Dim name As String = "Notes " & Guid.NewGuid().ToString("N").Substring(0, 6)
        Dim form As frmDetail = NewDetail(item)
        Part(form, "UiNoteBuyerDetail1").Company = name
        ' Opened returns the note window that NewNote brings up, so the text is typed into that
        ' window.
        Dim entry As frmNote = Opened(Of frmNote)(Sub() Part(form, "UiNotes1").NewNote())
        ' The editor takes RTF, so the plain text is wrapped in a minimal RTF document.
        Part(entry, "UiTextControl1").RTFControlText = "{\rtf1\ansi Call in May\par}"
        entry.Save()
        CallByName(form, "Save", CallType.Method)
        Dim again As frmDetail = OpenDetail(item, Rows(item, "Companyname", name).Single())
        ' Checks that the note was stored with the record before it is deleted. Otherwise an empty
        ' list after the delete would prove nothing.
        Assert.Equal(1, Part(again, "UiNotes1").Notes.Count)
        ' The delete confirmation is answered Yes by Answer. Its caption is the one allowed at the
        ' end.
        Part(again, "UiNotes1").Delete()
        CallByName(again, "Save", CallType.Method)
        ' Opens the record a third time so that the note list comes from storage after the second
        ' Save.
        Assert.Empty(Part(OpenDetail(item, Rows(item, "Companyname", name).Single()), "UiNotes1").Notes)
        Assert.Empty(Answer.Captions.Where(Function(c) c <> "Delete Confirm"))
    End Sub

    ''' <summary>
    ''' Same flow as the note-buyer test, on a buyer found by first name instead of company.
    ''' </summary>
    <Fact>
    Public Sub NoteDeletedOnASavedRehabBuyerIsGoneAfterSave()
        Dim item As New RehabBuyerItem
        Dim name As String = "Rehab " & Guid.NewGuid().ToString("N").Substring(0, 6)
        Dim form As frmDetail = NewDetail(item)
        Part(form, "UiRehabBuyerDetail1").FirstName = name
        Dim entry As frmNote = Opened(Of frmNote)(Sub() Part(form, "UiNotes1").NewNote())
        Part(entry, "UiTextControl1").RTFControlText = "{\rtf1\ansi Wants a yard\par}"
        entry.Save()
        CallByName(form, "Save", CallType.Method)
        Dim again As frmDetail = OpenDetail(item, Rows(item, "Firstname", name).Single())
        Part(again, "UiNotes1").Delete()
        CallByName(again, "Save", CallType.Method)
        Assert.Empty(Part(OpenDetail(item, Rows(item, "Firstname", name).Single()), "UiNotes1").Notes)
    End Sub

    <Fact>
    Public Sub HardMoneyLenderRoundTrip()
        RoundTrip(New HardmoneyItem, "UiHardMoneyDetail1", "Company", "Companyname", Function(e) CType(e, LenderEntity).Discriminator = 1)
    End Sub

    <Fact>
    Public Sub ForeclosureBankRoundTrip()
        RoundTrip(New ForeclosureBankItem, "UiBankDetail1", "Company", "Companyname", Function(e) CType(e, LenderEntity).Discriminator = 0)
    End Sub

    <Fact>
    Public Sub BankRoundTrip()
        RoundTrip(New BankItem, "UiBankDetail1", "Company", "Companyname", Function(e) CType(e, LenderEntity).Discriminator = 0)
    End Sub

    <Fact>
    Public Sub PrivateLenderRoundTrip()
        RoundTrip(New PrivateLenderItem, "UiPrivateLenderDetail1", "Company", "Companyname", Function(e) CType(e, LenderEntity).Discriminator = 3)
    End Sub

    <Fact>
    Public Sub SupplierRoundTrip()
        RoundTrip(New SupplierItem, "UiSupplierDetail1", "FirstName", "Firstname", Function(e) TypeOf e Is SupplierEntity)
    End Sub

    <Fact>
    Public Sub ContractorRoundTrip()
        RoundTrip(New ContractorItem, "UiContractorDetail1", "FirstName", "Firstname", Function(e) TypeOf e Is ContractorEntity)
    End Sub

    <Fact>
    Public Sub TeamMemberRoundTrip()
        RoundTrip(New TeamMemberItem, "UiTeamDetail1", "FirstName", "Firstname", Function(e) TypeOf e Is TeamEntity)
    End Sub

    <Fact>
    Public Sub BirdogRoundTrip()
        RoundTrip(New BirdogItem, "UiBirdogDetail1", "FirstName", "Firstname", Function(e) TypeOf e Is BirdogEntity)
    End Sub

    <Fact>
    Public Sub DoorknockerRoundTrip()
        RoundTrip(New DoorknockerItem, "UiDoorKnockerDetail1", "FirstName", "Firstname", Function(e) TypeOf e Is DoorknockerEntity)
    End Sub

    ''' <summary>
    ''' Until disposed, types the path into the open or save file dialog shown on this thread and
    ''' clicks its Open/Save button, as the user picks a file; other windows are closed with OK.
    ''' The test's own answer is paused meanwhile.
    ''' </summary>
    Private Class FileAnswer
        Implements IDisposable
        ''' <summary>
        ''' A Windows Forms timer ticks on the UI thread through the message loop. It keeps firing
        ''' while a modal dialog runs its own loop, so each tick can act on that dialog.
        ''' </summary>
        Private WithEvents Timer As New Timer With {.Interval = 100}
        Private ReadOnly FilePath As String

        Public Sub New(ByVal filePath As String)
            Me.FilePath = filePath
            Timer.Start()
        End Sub

        Private Sub Timer_Tick(ByVal sender As Object, ByVal e As EventArgs) Handles Timer.Tick
            ' ToList takes a snapshot because setting DialogResult closes a modal form, and that
            ' changes OpenForms during the loop.
            For Each form As Form In Application.OpenForms.Cast(Of Form)().Where(Function(f) f.Modal).ToList()
                Dim controls As List(Of Control) = All(form).ToList()
                ' The file-name box is recognised as the first editable combo box (DropDown style)
                ' anywhere in the window.
                Dim name As ComboBox = controls.OfType(Of ComboBox)().FirstOrDefault(Function(c) c.DropDownStyle = ComboBoxStyle.DropDown)
                ' The "&" mnemonic marker is removed before comparing, so "&Open" and "&Save"
                ' match.
                Dim ok As Button = controls.OfType(Of Button)().FirstOrDefault(Function(b) b.Text.Replace("&", "") = "Open" OrElse b.Text.Replace("&", "") = "Save")
                ' A modal window without both a name box and an Open/Save button is closed with
                ' OK. A message shown during the file step therefore does not block the test.
                If name Is Nothing OrElse ok Is Nothing Then
                    form.DialogResult = DialogResult.OK
                    Continue For
                End If
                name.Text = FilePath
                ' The same path is typed on each tick until the dialog closes, so a dialog that is
                ' slow to build is handled on a later tick.
                ok.PerformClick()
            Next
        End Sub

        ''' <summary>
        ''' Yields the children depth first, each parent before its own children. Controls nested in
        ''' panels are then found as well.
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
            ' Disposing the timer stops the ticks, so no later dialog is answered with this path.
            Timer.Dispose()
        End Sub
    End Class

    ''' <summary>
    ''' A known byte pattern is attached to a new seller, and the file written back from the
    ''' reopened record must match it byte for byte.
    ''' </summary>
    <Fact>
    Public Sub FileAttachedToASellerIsSavedBackByteForByte()
        Dim item As New PropertyOwnerItem
        Dim form As frmDetail = NewDetail(item)
        Part(form, "UiSellerInformation1").FirstName = "Files"
        Dim source As String = Path.Combine(Folder, "deed.bin")
        ' 3000 bytes of i Mod 251 run 0 to 250 and then repeat. For example, byte 251 is 0 and
        ' byte 2999 is 238. Any dropped, shifted or changed byte breaks the comparison.
        Dim bytes As Byte() = Enumerable.Range(0, 3000).Select(Function(i) CByte(i Mod 251)).ToArray()
        ' The Yes answer is disposed so that FileAnswer alone acts on the modal windows during the
        ' file steps. It is made again after the last file step.
        Answer.Dispose()
        File.WriteAllBytes(source, bytes)
        Using New FileAnswer(source)
            Part(form, "UiFiles1").NewFile()
        End Using
        ' One document must be listed on the form before Save, and then again after reopening.
        Assert.Equal(1, Part(form, "UiFiles1").DocumentList.Count)
        CallByName(form, "Save", CallType.Method)
        Dim seller As SellerEntity = Rows(item, "Firstname", "Files").Single()

        Dim again As frmDetail = OpenDetail(item, seller)
        ' Held as Object, so DocumentList and SaveAs are resolved at run time.
        Dim files As Object = Part(again, "UiFiles1")
        Assert.Equal(1, files.DocumentList.Count)
        Dim copy As String = Path.Combine(Folder, "copy.bin")
        Using New FileAnswer(copy)
            files.SaveAs()
        End Using
        ' Restores the Yes answer for the rest of the test and for Dispose.
        Answer = New DialogAnswer(DialogResult.Yes)
        Assert.Equal(bytes, File.ReadAllBytes(copy))
    End Sub

    ''' <summary>
    ''' Each export writes agents.&lt;kind&gt; through the save dialog answered by FileAnswer. The
    ''' text saved just before must then be found in the file.
    ''' </summary>
    <Fact>
    Public Sub ListExportsToTheFiveFormatsWithItsRows()
        Dim item As New AgentItem
        Dim form As frmDetail = NewDetail(item)
        Part(form, "UiAgentDetail1").FirstName = "Exported"
        CallByName(form, "Save", CallType.Method)
        Dim list As frmContactList = item.ListForm
        Answer.Dispose()
        For Each kind As String In {"Excel", "RTF", "HTML", "MHT", "PDF"}
            Dim target As String = Path.Combine(Folder, "agents." & kind)
            Using New FileAnswer(target)
                ' The export method name is built from the kind, for example "Export" & "PDF"
                ' gives ExportPDF.
                CallByName(list, "Export" & kind, CallType.Method)
            End Using
            Assert.True(File.Exists(target), kind)
            ' Code page 28591 maps every byte to exactly one character. Binary formats therefore
            ' read without decoding errors, and plain text still shows through.
            Dim content As String = Text.Encoding.GetEncoding(28591).GetString(File.ReadAllBytes(target))
            ' The web archive carries the page as base64 after the part's headers.
            If kind = "MHT" Then content = Text.Encoding.UTF8.GetString(Convert.FromBase64String(content.Split({vbCrLf & vbCrLf}, StringSplitOptions.None)(2)))
            ' The kind is not in this message. A miss shows only which text was sought.
            Assert.Contains("Exported", content)
        Next
        Answer = New DialogAnswer(DialogResult.Yes)
    End Sub

    ''' <summary>The window the action opens (a window not open before it).</summary>
    Private Shared Function Opened(Of T As Form)(ByVal action As Action) As T
        ' Same snapshot-and-difference rule as NewDetail, for any window type. Exactly one new T
        ' must open, or Single throws.
        Dim before As List(Of T) = Application.OpenForms.OfType(Of T)().ToList()
        action()
        ' DoEvents lets the new window finish loading before it is looked up and used.
        Application.DoEvents()
        Return Application.OpenForms.OfType(Of T)().Except(before).Single()
    End Function

    ''' <summary>Saves a new seller with one call or note written on its page; returns the reopened form.</summary>
    Private Function SellerWithPageEntry(Of T As frmDocument)(ByVal page As String, ByVal newEntry As String, ByVal name As String, ByVal text As String) As frmDetail
        Dim item As New PropertyOwnerItem
        Dim form As frmDetail = NewDetail(item)
        Part(form, "UiSellerInformation1").FirstName = name
        ' Both the page control and its command are named by strings. One helper thus serves the
        ' calls page with NewCall and the notes page with NewNote.
        Dim entry As T = Opened(Of T)(Sub() CallByName(Part(form, page), newEntry, CallType.Method))
        Dim editor As Object = Part(entry, "UiTextControl1")
        ' The text is placed inside the RTF document as written. Callers can therefore pass RTF
        ' control words such as \b.
        editor.RTFControlText = "{\rtf1\ansi " & text & "\par}"
        entry.Save()
        CallByName(form, "Save", CallType.Method)
        ' Reopens through the list, so the returned form shows the stored entry.
        Return OpenDetail(item, Rows(item, "Firstname", name).Single())
    End Function

    <Fact>
    Public Sub CallOnAContactIsSavedAndReopenedWithItsText()
        Dim again As frmDetail = SellerWithPageEntry(Of frmCall)("UiCalls1", "NewCall", "Caller", "Asked for the price")
        ' Keeps a reference to the collection itself, so the later count reflects changes made
        ' through any window.
        Dim calls As IEntityCollection2 = Part(again, "UiCalls1").Calls
        Assert.Equal(1, calls.Count)
        Dim reopened As frmCall = Opened(Of frmCall)(Sub() Part(again, "UiCalls1").OpenCall())
        ' CStr converts the run-time value so that Contains gets a string.
        Assert.Contains("Asked for the price", CStr(Part(reopened, "UiTextControl1").RTFControlText))
        ' A second call window opened after it; deleting in the first still reaches the list.
        Opened(Of frmCall)(Sub() Part(again, "UiCalls1").NewCall())
        reopened.Delete()
        ' Zero here shows that the first window's Delete removed the call from the page's
        ' collection, even though a newer call window was opened after it.
        Assert.Equal(0, calls.Count)
    End Sub

    <Fact>
    Public Sub NoteOnAContactIsSavedAndPreviewed()
        Dim again As frmDetail = SellerWithPageEntry(Of frmNote)("UiNotes1", "NewNote", "Noted", "Roof is new")
        Dim notes As Object = Part(again, "UiNotes1")
        Assert.Equal(1, notes.Notes.Count)
        Dim reopened As frmNote = Opened(Of frmNote)(Sub() notes.OpenNote())
        Assert.Contains("Roof is new", CStr(Part(reopened, "UiTextControl1").RTFControlText))
        ' The preview must not raise an error box. Answer closes such boxes and keeps their
        ' captions, which the next line checks.
        reopened.PrintPreview()
        Assert.Empty(Answer.Captions.Where(Function(c) c.Contains("Error")))
    End Sub

    <Fact>
    Public Sub NoteReopensBoldAndPreviewFromItsPageKeepsIt()
        ' The RTF \b and \b0 wrap the text in bold. The reopened editor must still carry the \b
        ' control word.
        Dim again As frmDetail = SellerWithPageEntry(Of frmNote)("UiNotes1", "NewNote", "Bolded", "\b Gate code\b0")
        Dim notes As Object = Part(again, "UiNotes1")
        Dim reopened As frmNote = Opened(Of frmNote)(Sub() notes.OpenNote())
        Assert.Contains("\b Gate code", CStr(Part(reopened, "UiTextControl1").RTFControlText))
        ' Preview is started from the notes page instead of the note window. The stored note must
        ' still hold the text afterwards.
        notes.PrintPreviewNote()
        Assert.Contains("Gate code", CStr(notes.Notes(0).Note))
    End Sub

    <Fact>
    Public Sub RowEditedInTheGridKeepsItsValueAfterSaveAndRefresh()
        Dim item As New TeamMemberItem
        Dim form As frmDetail = NewDetail(item)
        Part(form, "UiTeamDetail1").FirstName = "Grid"
        CallByName(form, "Save", CallType.Method)
        Dim list As frmContactList = item.ListForm
        Dim member As IEntity2 = Rows(item, "Firstname", "Grid").Single()
        SelectRow(ListOf(list), member)
        Dim grid As DataGridView = Part(Part(ListOf(list), "GridControl1"), "Grid")
        ' Finds the City column by its bound property name, not by position or header text.
        Dim cell As DataGridViewCell = grid.CurrentRow.Cells.Cast(Of DataGridViewCell)().First(Function(c) c.OwningColumn.DataPropertyName = "City")
        grid.CurrentCell = cell
        ' BeginEdit returns False when the cell cannot enter edit mode. That fails here instead of
        ' silently typing nothing.
        Assert.True(grid.BeginEdit(False))
        grid.EditingControl.Text = "Dover"
        ' EndEdit commits the editor text to the bound entity. The next two checks read it from
        ' the entity and see it marked changed.
        grid.EndEdit()
        Assert.Equal("Dover", member.Fields("City").CurrentValue)
        Assert.True(member.IsDirty)
        ' Only SaveAll on the list stores the edit. The Refresh then reloads it from storage for
        ' the final check.
        list.SaveAll()
        list.RefreshData()
        Assert.Equal("Dover", Rows(item, "Firstname", "Grid").Single().Fields("City").CurrentValue)
    End Sub

    ''' <summary>
    ''' Until disposed, picks in the selection dialog shown on this thread the row whose field has the
    ''' value (focus on it, then Select), as the user chooses from the list; with no value, unselects
    ''' every row and clicks OK.
    ''' </summary>
    Private Class PickAnswer
        Implements IDisposable
        Private WithEvents Timer As New Timer With {.Interval = 100}
        ''' <summary>
        ''' Field is the stored entity field the rows are matched on, and Value is the text sought.
        ''' A Value of Nothing selects the unselect-and-OK path.
        ''' </summary>
        Private ReadOnly Field, Value As String

        Public Sub New(ByVal field As String, ByVal value As String)
            Me.Field = field
            Me.Value = value
            Timer.Start()
        End Sub

        Private Sub Timer_Tick(ByVal sender As Object, ByVal e As EventArgs) Handles Timer.Tick
            ' Only modal selection dialogs are handled. ToList takes a snapshot because closing a
            ' dialog changes OpenForms.
            For Each form As dlgSelectionBase In Application.OpenForms.OfType(Of dlgSelectionBase)().Where(Function(f) f.Modal).ToList()
                Dim rows As IList = form.Entities
                ' The rows may not be loaded yet on this tick. The dialog is skipped and tried
                ' again 100 ms later.
                If rows Is Nothing Then Continue For
                Dim grid As DataGridView = Part(Part(form, "GridControl1"), "Grid")
                If Value Is Nothing Then
                    ' Clearing the selection before OK returns the dialog with nothing chosen. The
                    ' no-lead test relies on that.
                    grid.ClearSelection()
                    form.DialogResult = DialogResult.OK
                    Continue For
                End If
                ' FindIndex gives -1 when no row matches yet, and the dialog is then left for a
                ' later tick. As in SelectRow, the index in Entities is used as the grid row.
                Dim row As Integer = rows.Cast(Of IEntity2)().ToList().FindIndex(Function(r) Object.Equals(r.Fields(Field).CurrentValue, Value))
                If row < 0 Then Continue For
                grid.CurrentCell = grid.Rows(row).Cells.Cast(Of DataGridViewCell)().First(Function(c) c.Visible)
                grid.Rows(row).Selected = True
                ' itmSelect is clicked, not OK, because choosing a row in this dialog is done
                ' through its Select command.
                Part(form, "itmSelect").PerformClick()
            Next
        End Sub

        Public Sub Dispose() Implements IDisposable.Dispose
            Timer.Dispose()
        End Sub
    End Class

    <Fact>
    Public Sub ServiceAreaOfAnAgentIsKeptAfterSaveAndReopen()
        Dim area As New AreaEntity
        area.Areaname = "Riverside " & Guid.NewGuid().ToString("N").Substring(0, 6)
        ' The area is stored directly, so it exists before the selection dialog loads its rows.
        ' The Guid suffix keeps its name distinct from areas saved by other tests.
        Assert.True(Database.SaveEntity(area))
        Dim item As New AgentItem
        Dim form As frmDetail = NewDetail(item)
        Part(form, "UiAgentDetail1").FirstName = "Areas"
        ' The Yes answer is paused so PickAnswer alone handles the modal selection dialog. It is
        ' made again right after.
        Answer.Dispose()
        Using New PickAnswer("Areaname", area.Areaname)
            Part(form, "UiAgentDetail1").AddArea()
        End Using
        Answer = New DialogAnswer(DialogResult.Yes)
        CallByName(form, "Save", CallType.Method)
        Dim again As frmDetail = OpenDetail(item, Rows(item, "Firstname", "Areas").Single())
        Dim areas As IList = Part(again, "UiAgentDetail1").Area
        ' Comparing arrays checks that exactly the one chosen area came back, with no extras.
        Assert.Equal({area.Areaname}, areas.Cast(Of AreaEntity)().Select(Function(a) a.Areaname).ToArray())
    End Sub

    <Fact>
    Public Sub AreaAddedToASavedContractorOrDoorknockerIsKept()
        Dim area As New AreaEntity
        area.Areaname = "Hillside " & Guid.NewGuid().ToString("N").Substring(0, 6)
        Assert.True(Database.SaveEntity(area))
        ' Each pair holds the menu item and the panel name. The loop body is shared by both kinds
        ' and reads the pair through Object, so its members are resolved at run time.
        For Each kind In {New Object() {New ContractorItem, "UiContractorDetail1"}, New Object() {New DoorknockerItem, "UiDoorKnockerDetail1"}}
            Dim item As AlneLio.RealEstate.Builder.MenuItem = kind(0)
            Dim form As frmDetail = NewDetail(item)
            Part(form, kind(1)).FirstName = "Worker"
            ' Saved before the area is added, so this covers adding to a stored record, not to a
            ' new one.
            CallByName(form, "Save", CallType.Method)
            Answer.Dispose()
            Using New PickAnswer("Areaname", area.Areaname)
                Part(form, kind(1)).AddArea()
            End Using
            Answer = New DialogAnswer(DialogResult.Yes)
            CallByName(form, "Save", CallType.Method)
            ' Closes the window that holds the detail before reopening. The reopen then has to
            ' load a new form.
            CType(form.TopLevelControl, Form).Close()
            Application.DoEvents()
            Dim again As frmDetail = OpenDetail(item, Rows(item, "Firstname", "Worker").Single())
            Dim areas As IList = Part(again, kind(1)).Area
            Assert.Equal({area.Areaname}, areas.Cast(Of AreaEntity)().Select(Function(a) a.Areaname).ToArray())
            ' The area grid's name depends on the kind. Its first row is clicked because
            ' RemoveArea acts on the picked area.
            ClickFirstRow(Part(Part(again, kind(1)), If(kind(1) = "UiContractorDetail1", "UiContractorArea1", "UiDoorKnockerArea1")))
            Part(again, kind(1)).RemoveArea()
            ' No Save follows RemoveArea. The empty list is read from a form newly opened through
            ' the list.
            Assert.Empty(Part(OpenDetail(item, Rows(item, "Firstname", "Worker").Single()), kind(1)).Area)
        Next
    End Sub

    <Fact>
    Public Sub FieldHiddenByCustomizeStaysHiddenOnTheNextForm()
        ' The variable is process-wide, so the old value is kept and put back in Finally even when
        ' an assertion fails. Later tests then see the environment unchanged.
        Dim appData As String = Environment.GetEnvironmentVariable("XDG_DATA_HOME")
        Environment.SetEnvironmentVariable("XDG_DATA_HOME", Folder)
        Try
            Dim item As New AgentItem
            Dim form As frmDetail = NewDetail(item)
            Dim customizer As Form = Opened(Of Form)(Sub() Part(form, "itmCustomize").PerformClick())
            ' The customize window's first control holds its list boxes. The last list box holds
            ' the items currently shown.
            Dim lists As List(Of ListBox) = customizer.Controls(0).Controls.OfType(Of ListBox)().ToList()
            Dim shown As ListBox = lists.Last()
            ' The first shown item's name is kept so the same layout item can be looked up by name
            ' on the next form.
            Dim hidden As String = CType(shown.Items(0), DevExpress.XtraLayout.BaseLayoutItem).Name
            shown.SelectedIndex = 0
            ' Exactly one panel and one "<< Hide" button are expected. Single throws otherwise.
            customizer.Controls(0).Controls.OfType(Of Panel)().Single().Controls.OfType(Of Button)().Single(Function(b) b.Text = "<< Hide").PerformClick()
            customizer.Close()
            form.Close()

            Dim next_ As frmDetail = NewDetail(item)
            ' The layout item is looked up on a new form of the same kind. It stays invisible only
            ' if the hidden state was kept across forms.
            Dim restored As DevExpress.XtraLayout.BaseLayoutItem = CType(Part(Part(next_, "UiAgentDetail1"), hidden), DevExpress.XtraLayout.BaseLayoutItem)
            Assert.False(restored.Visible)
        Finally
            Environment.SetEnvironmentVariable("XDG_DATA_HOME", appData)
        End Try
    End Sub

    <Fact>
    Public Sub VisitAddedForAChosenLeadIsKeptWithTheDoorknocker()
        Dim lead As New PropertyleadEntity
        ' A random prefix keeps the address unique, so PickAnswer matches exactly this lead in the
        ' selection dialog.
        lead.Address = Guid.NewGuid().ToString("N").Substring(0, 6) & " Elm St"
        lead.Module = PropertyModuleTypes.GetModuleName(PropertyModuleTypes.Modules.ForeclosureProperty)
        Assert.True(Database.SaveEntity(lead))
        Dim item As New DoorknockerItem
        Dim form As frmDetail = NewDetail(item)
        Part(form, "UiDoorKnockerDetail1").FirstName = "Knock"
        Answer.Dispose()
        Using New PickAnswer("Address", lead.Address)
            ' The button opens the selection dialog, and PickAnswer chooses the lead by its
            ' address.
            Part(form, "itmSchedulePropertyAdd").PerformClick()
        End Using
        Answer = New DialogAnswer(DialogResult.Yes)
        CallByName(form, "Save", CallType.Method)

        Dim knocker As DoorknockerEntity = Rows(item, "Firstname", "Knock").Single()
        Dim visits As New EntityCollection(Of DoorknockerscheduleEntity)
        ' Loads all stored visits and filters them in memory by the lead's id. This checks storage
        ' directly, not through the form.
        Database.GetCollection(visits)
        Dim mine As List(Of DoorknockerscheduleEntity) = visits.Where(Function(v) v.Property = lead.Propertyleadid).ToList()
        Assert.Single(mine)
        ' The stored visit must point at the saved doorknocker's id, so the link is set when the
        ' record is saved.
        Assert.Equal(knocker.Contactid, mine(0).Doorknocker)
        Dim again As frmDetail = OpenDetail(item, knocker)
        Assert.Equal(1, Part(again, "UiDoorKnockerSchedule1").PropertySchedule.Count)
    End Sub

    <Fact>
    Public Sub VisitDialogClosedWithNoLeadChosenAddsNothing()
        Dim form As frmDetail = NewDetail(New DoorknockerItem)
        Answer.Dispose()
        ' A Nothing value makes PickAnswer clear the selection and click OK.
        Using New PickAnswer("Address", Nothing)
            Part(form, "itmSchedulePropertyAdd").PerformClick()
        End Using
        Answer = New DialogAnswer(DialogResult.Yes)
        ' No Save is needed. Nothing may be added to the form's schedule when the dialog returns
        ' with no row chosen.
        Assert.Equal(0, Part(form, "UiDoorKnockerSchedule1").PropertySchedule.Count)
    End Sub

    <Fact>
    Public Sub PropertiesChosenForASellerAreLinkedAndReopened()
        Dim leads As New List(Of PropertyleadEntity)
        For Each street As String In {"Oak", "Ash"}
            Dim lead As New PropertyleadEntity
            lead.Address = Guid.NewGuid().ToString("N").Substring(0, 6) & " " & street
            lead.Module = PropertyModuleTypes.GetModuleName(PropertyModuleTypes.Modules.PropertyLead)
            Assert.True(Database.SaveEntity(lead))
            leads.Add(lead)
        Next
        Dim item As New PropertyOwnerItem
        Dim form As frmDetail = NewDetail(item)
        Part(form, "UiSellerInformation1").FirstName = "Owner"
        Answer.Dispose()
        For Each lead As PropertyleadEntity In leads
            ' A new PickAnswer is made for each lead, so each dialog picks its own address and the
            ' old timer stops before the next dialog opens.
            Using New PickAnswer("Address", lead.Address)
                Part(form, "itmPropertyAdd").PerformClick()
            End Using
        Next
        Answer = New DialogAnswer(DialogResult.Yes)
        CallByName(form, "Save", CallType.Method)

        Dim again As frmDetail = OpenDetail(item, Rows(item, "Firstname", "Owner").Single())
        Dim linked As IEnumerable = Part(again, "UiContactPropertyList1").Entities
        ' Both sides are sorted, so the order in which the form lists the linked leads does not
        ' matter. Only the set of addresses must match.
        Assert.Equal(leads.Select(Function(l) l.Address).OrderBy(Function(a) a), linked.Cast(Of PropertyleadEntity)().Select(Function(l) l.Address).OrderBy(Function(a) a))
    End Sub

    ''' <summary>Until disposed, fills the modal window shown on this thread with the action (which clicks its OK).</summary>
    Private Class FillAnswer
        Implements IDisposable
        Private WithEvents Timer As New Timer With {.Interval = 100}
        ''' <summary>
        ''' The action gets the window as Object, so its controls and properties are reached at run
        ''' time.
        ''' </summary>
        Private ReadOnly Fill As Action(Of Object)

        Public Sub New(ByVal fill As Action(Of Object))
            Me.Fill = fill
            Timer.Start()
        End Sub

        Private Sub Timer_Tick(ByVal sender As Object, ByVal e As EventArgs) Handles Timer.Tick
            ' Every open modal window on each tick is passed to the action. The action must close
            ' the window, usually by clicking OK, or it is filled again 100 ms later.
            For Each form As Form In Application.OpenForms.Cast(Of Form)().Where(Function(f) f.Modal).ToList()
                Fill(form)
            Next
        End Sub

        Public Sub Dispose() Implements IDisposable.Dispose
            Timer.Dispose()
        End Sub
    End Class

    <Fact>
    Public Sub EmploymentAndResidenceAreSavedWithTheBuyer()
        Dim item As New RetailBuyerItem
        Dim form As frmDetail = NewDetail(item)
        Part(form, "UiRetailBuyerDetail1").FirstName = "History"
        Answer.Dispose()
        ' The action fills the residence window's address box and confirms it.
        Using New FillAnswer(Sub(dlg)
                                 Part(dlg, "txtAddress").Text = "12 Mill Rd"
                                 Part(dlg, "btnOK").PerformClick()
                             End Sub)
            Part(form, "itmResidenceNew").PerformClick()
        End Using
        Using New FillAnswer(Sub(dlg)
                                 ' The employment window's Company property is set directly before
                                 ' OK.
                                 dlg.Company = "Acme Works"
                                 Part(dlg, "btnOK").PerformClick()
                             End Sub)
            Part(form, "itmEmploymentNew").PerformClick()
        End Using
        Answer = New DialogAnswer(DialogResult.Yes)
        CallByName(form, "Save", CallType.Method)

        Dim again As frmDetail = OpenDetail(item, Rows(item, "Firstname", "History").Single())
        ' Both lists must hold exactly one row each, with the text typed into the windows.
        Assert.Equal({"12 Mill Rd"}, ListOf2(again, "UiResidenceList1").Cast(Of ResidenceEntity)().Select(Function(r) r.Address).ToArray())
        Assert.Equal({"Acme Works"}, ListOf2(again, "UiEmploymentList1").Cast(Of EmploymentEntity)().Select(Function(r) r.Companyname).ToArray())
    End Sub

    ''' <summary>The rows of a list control on a detail form.</summary>
    Private Shared Function ListOf2(ByVal form As Form, ByVal name As String) As IEnumerable
        ' The cast throws InvalidCastException if the named part is not a uiListBase.
        Return CType(Part(form, name), uiListBase).Entities
    End Function

    <Fact>
    Public Sub CriteriaWithANoteAreSavedWithTheBuyerAndARemovedNoteIsDeleted()
        Dim item As New RehabBuyerItem
        Dim form As frmDetail = NewDetail(item)
        Part(form, "UiRehabBuyerDetail1").FirstName = "Wants"
        ' Criteria open in their own detail window, which has its own notes and its own Save.
        Dim criteria As frmDetail = Opened(Of frmDetail)(Sub() Part(form, "itmCriteriaNew").PerformClick())
        Part(criteria, "UiPropertyCriteria1").Beds = "3"
        Dim note As frmNote = Opened(Of frmNote)(Sub() Part(criteria, "itmNoteNew").PerformClick())
        Part(note, "UiTextControl1").RTFControlText = "{\rtf1\ansi Near a school\par}"
        note.Save()
        ' The criteria are saved in their window first. The buyer Save then stores the criteria
        ' together with the buyer.
        Part(criteria, "itmSave").PerformClick()
        CallByName(form, "Save", CallType.Method)

        Dim buyer As BuyerEntity = Rows(item, "Firstname", "Wants").Single()
        Dim again As frmDetail = OpenDetail(item, buyer)
        Dim saved As BuyercriteriaEntity = ListOf2(again, "UiBuyerCriteriaList1").Cast(Of BuyercriteriaEntity)().Single()
        ' Beds is compared as the text "3" that was typed.
        Assert.Equal("3", saved.Beds)

        ' The note removed from the criteria goes at the criteria's next Save.
        SelectRow(CType(Part(again, "UiBuyerCriteriaList1"), uiListBase), saved)
        Dim reopened As frmDetail = Opened(Of frmDetail)(Sub() Part(again, "itmCriteriaOpen").PerformClick())
        Dim notes As Object = Part(reopened, "UiNotes1")
        Assert.Equal(1, notes.Notes.Count)
        notes.Delete()
        ' Only the criteria window is saved after the delete, not the buyer.
        Part(reopened, "itmSave").PerformClick()
        Dim fetched As New EntityCollection(Of NoteEntity)
        Database.GetCollection(fetched)
        ' All stored notes are read back, and none may hold the text. The null check skips notes
        ' that have no text.
        Assert.DoesNotContain(fetched.Cast(Of NoteEntity)(), Function(n) n.Note IsNot Nothing AndAlso n.Note.Contains("Near a school"))
    End Sub

    <Fact>
    Public Sub LiensHeldByANoteBuyerAreListedAndOpen()
        Dim item As New NoteBuyerItem
        Dim form As frmDetail = NewDetail(item)
        Part(form, "UiNoteBuyerDetail1").Company = "Paper Co"
        CallByName(form, "Save", CallType.Method)
        Dim lender As LenderEntity = Rows(item, "Companyname", "Paper Co").Single()
        Dim lien As New LienEntity
        lien.Lender = lender.Contactid
        lien.Lienamount = 45000D
        ' The lien is stored directly with the lender's id. The form must find it through that
        ' link alone.
        Assert.True(Database.SaveEntity(lien))

        Dim again As frmDetail = OpenDetail(item, lender)
        Dim liens As uiListBase = Part(again, "UiLienList1")
        Assert.Equal({45000D}, liens.Entities.Cast(Of LienEntity)().Select(Function(l) l.Lienamount).ToArray())
        SelectRow(liens, liens.Entities(0))
        ' Opened asks only for a frmDetail. IsType then requires the window to be exactly a
        ' frmLien.
        Assert.IsType(Of frmLien)(Opened(Of frmDetail)(Sub() Part(again, "itmLienOpen").PerformClick()))
    End Sub

    ''' <summary>Saves a new bank of that company with one short-sale document named document, loaded from a file.</summary>
    Private Sub SaveBankWithDocument(ByVal item As ForeclosureBankItem, ByVal company As String, ByVal document As String)
        Dim form As frmDetail = NewDetail(item)
        Part(form, "UiBankDetail1").Company = company
        Dim source As String = Path.Combine(Folder, document & ".txt")
        File.WriteAllText(source, document & " letter")
        Answer.Dispose()
        Using New FileAnswer(source)
            ' The short-sale New opens a file dialog, which FileAnswer answers with this file.
            Part(form, "itmShortSaleNew").PerformClick()
        End Using
        Answer = New DialogAnswer(DialogResult.Yes)
        CallByName(form, "Save", CallType.Method)
    End Sub

    <Fact>
    Public Sub BankKeepsItsShortSaleDocumentsAndLiens()
        Dim item As New ForeclosureBankItem
        ' The bank is saved together with a document from the file hardship.txt.
        SaveBankWithDocument(item, "Short Bank", "hardship")
        Dim bank As LenderEntity = Rows(item, "Companyname", "Short Bank").Single()
        Dim lien As New LienEntity
        lien.Lender = bank.Contactid
        lien.Lienamount = 98000D
        Assert.True(Database.SaveEntity(lien))

        Dim again As frmDetail = OpenDetail(item, bank)
        Dim forms As IEnumerable = Part(again, "UiShortSaleBankRequirements1").ShortSaleForms
        ' The stored requirement name must be "hardship", the file name without its extension.
        Assert.Equal({"hardship"}, forms.Cast(Of ShortsalerequirementEntity)().Select(Function(r) r.Requirementname).ToArray())
        Dim liens As uiListBase = Part(again, "UiForeclosureLienList1")
        Assert.Equal({98000D}, liens.Entities.Cast(Of LienEntity)().Select(Function(l) l.Lienamount).ToArray())
    End Sub

    <Fact>
    Public Sub ShortSaleDocumentRemovedFromABankIsDeletedOnSave()
        Dim item As New ForeclosureBankItem
        SaveBankWithDocument(item, "Drop Bank", "payoff")

        Dim again As frmDetail = OpenDetail(item, Rows(item, "Companyname", "Drop Bank").Single())
        ' The document grid sits inside the requirements control. Its first row is clicked so that
        ' Delete acts on it.
        ClickFirstRow(Part(Part(again, "UiShortSaleBankRequirements1"), "UiShortSaleDocuments1"))
        Part(again, "itmShortSaleDelete").PerformClick()
        CallByName(again, "Save", CallType.Method)
        Dim stored As New EntityCollection(Of ShortsalerequirementEntity)
        Database.GetCollection(stored)
        ' Checks storage directly. After the Save, no stored requirement may still carry that
        ' name.
        Assert.DoesNotContain(stored.Cast(Of ShortsalerequirementEntity)(), Function(r) r.Requirementname = "payoff")
    End Sub

    <Fact>
    Public Sub LeadsBroughtByABirdogAreListedOnItsPropertiesPage()
        Dim item As New BirdogItem
        Dim form As frmDetail = NewDetail(item)
        Part(form, "UiBirdogDetail1").FirstName = "Scout"
        CallByName(form, "Save", CallType.Method)
        Dim scout As BirdogEntity = Rows(item, "Firstname", "Scout").Single()
        Dim lead As New PropertyleadEntity
        lead.Address = "7 Scout Ln"
        ' The lead points at the birdog by contact id and is stored directly. The birdog's
        ' properties page must list it.
        lead.Birdog = scout.Contactid
        Assert.True(Database.SaveEntity(lead))

        Dim again As frmDetail = OpenDetail(item, scout)
        Assert.Equal({"7 Scout Ln"}, ListOf2(again, "UiPropertyLeadList1").Cast(Of PropertyleadEntity)().Select(Function(l) l.Address).ToArray())
    End Sub

    <Fact>
    Public Sub MaterialOfASupplierIsSavedAndReopensInItsForm()
        Dim item As New SupplierItem
        Dim form As frmDetail = NewDetail(item)
        Part(form, "UiSupplierDetail1").FirstName = "Lumber"
        Dim material As frmDetail = Opened(Of frmDetail)(Sub() Part(form, "itmMaterialNew").PerformClick())
        Part(material, "UiMaterialDetail1").MaterialName = "Pine board"
        ' The material window is saved first. The supplier Save then stores the supplier with its
        ' link to the material.
        CallByName(material, "Save", CallType.Method)
        CallByName(form, "Save", CallType.Method)

        Dim again As frmDetail = OpenDetail(item, Rows(item, "Firstname", "Lumber").Single())
        Dim materials As uiListBase = Part(again, "UiSupplierMaterialList1")
        Dim link As SuppliermaterialEntity = materials.Entities.Cast(Of SuppliermaterialEntity)().Single()
        ' The list holds link entities. The material's name is reached through Material_.
        Assert.Equal("Pine board", link.Material_.Name)
        SelectRow(materials, link)
        Dim reopened As frmDetail = Opened(Of frmDetail)(Sub() Part(again, "itmMaterialOpen").PerformClick())
        Assert.Equal("Pine board", Part(reopened, "UiMaterialDetail1").MaterialName)
    End Sub

    <Fact>
    Public Sub PriceTypedOnANewMaterialLinkIsSavedWithTheSupplier()
        Dim item As New SupplierItem
        Dim form As frmDetail = NewDetail(item)
        Part(form, "UiSupplierDetail1").FirstName = "Priced"
        Dim material As frmDetail = Opened(Of frmDetail)(Sub() Part(form, "itmMaterialNew").PerformClick())
        Part(material, "UiMaterialDetail1").MaterialName = "Oak board"
        CallByName(material, "Save", CallType.Method)
        Dim link As SuppliermaterialEntity = CType(Part(form, "UiSupplierMaterialList1"), uiListBase).Entities.Cast(Of SuppliermaterialEntity)().Single()
        ' The price fields are set on the link entity itself before the supplier is saved. The
        ' reopened link must carry them.
        link.Sku = "SKU-9"
        link.Costperunit = 2.99D
        CallByName(form, "Save", CallType.Method)

        Dim again As frmDetail = OpenDetail(item, Rows(item, "Firstname", "Priced").Single())
        Dim stored As SuppliermaterialEntity = CType(Part(again, "UiSupplierMaterialList1"), uiListBase).Entities.Cast(Of SuppliermaterialEntity)().Single()
        Assert.Equal("SKU-9", stored.Sku)
        Assert.Equal(2.99D, stored.Costperunit)
    End Sub

    <Fact>
    Public Sub ContractorShowsItsRepairsAndSavesABidBackToDisk()
        Dim item As New ContractorItem
        Dim form As frmDetail = NewDetail(item)
        Part(form, "UiContractorDetail1").FirstName = "Builder"
        CallByName(form, "Save", CallType.Method)
        Dim contractor As ContractorEntity = Rows(item, "Firstname", "Builder").Single()
        Dim repair As New RepairEntity
        repair.Contractor = contractor.Contactid
        ' Both the repair and the bid are stored directly against the contractor's id. The form
        ' must load each through that id.
        Assert.True(Database.SaveEntity(repair))
        Dim bid As New RepairbidEntity
        bid.Contact = contractor.Contactid
        ' The bid's document is built inline, with its file type and file bytes, and saved
        ' together with the bid.
        bid.Document = New DocumentEntity
        bid.Document.Filetype = ".bin"
        bid.Document.File = New Byte() {0, 7, 255, 9}
        Assert.True(Database.SaveEntity(bid))

        Dim again As frmDetail = OpenDetail(item, contractor)
        Assert.Equal(1, Part(again, "UiRepairTimeline1").PropertyRepairs.Count)
        Dim bids As Object = Part(again, "UiRepairBid1")
        Assert.Equal(1, bids.DocumentList.Count)
        Dim copy As String = Path.Combine(Folder, "bid-copy.bin")
        Answer.Dispose()
        Using New FileAnswer(copy)
            Part(again, "itmBidSaveAs").PerformClick()
        End Using
        Answer = New DialogAnswer(DialogResult.Yes)
        ' The file written through the bid's Save As must equal the stored bytes exactly.
        Assert.Equal(New Byte() {0, 7, 255, 9}, File.ReadAllBytes(copy))
    End Sub

    <Fact>
    Public Sub DeleteOnARepairWindowRemovesThatRepairNotTheOnePickedInTheCalendar()
        Dim item As New ContractorItem
        Dim form As frmDetail = NewDetail(item)
        Part(form, "UiContractorDetail1").FirstName = "Fixer"
        CallByName(form, "Save", CallType.Method)
        Dim contractor As ContractorEntity = Rows(item, "Firstname", "Fixer").Single()
        For Each name As String In {"Roof", "Porch"}
            ' Both repairs span today, so both appear as appointments in the calendar.
            Assert.True(Database.SaveEntity(New RepairEntity With {.Contractor = contractor.Contactid, .Repairname = name, .Startdate = Date.Today, .Enddate = Date.Today}))
        Next
        Dim again As frmDetail = OpenDetail(item, contractor)
        Dim calendar As DevExpress.XtraScheduler.SchedulerControl = Part(Part(again, "UiRepairTimeline1"), "SchedulerControl1")
        Dim pick As Action(Of String) = Sub(name)
                                            calendar.SelectedAppointments.Clear()
                                            ' Finds the appointment by the repair behind it,
                                            ' through GetRow on the calendar storage. It then
                                            ' makes that appointment the only one selected.
                                            calendar.SelectedAppointments.Add(calendar.Storage.GetAppointments(Date.MinValue, Date.MaxValue).Cast(Of DevExpress.XtraScheduler.Appointment)().Single(Function(a) CType(a.GetRow(calendar.Storage), RepairEntity).Repairname = name))
                                        End Sub
        ' Roof is opened, then Porch is picked in the calendar, then Delete is clicked on Roof's window.
        pick("Roof")
        Dim roof As frmDetail = Opened(Of frmDetail)(Sub() Part(again, "itmScheduleOpen").PerformClick())
        pick("Porch")
        ' At this point the calendar selection is Porch, but Delete is clicked on Roof's window.
        ' The window's own repair must be the one deleted.
        Part(roof, "itmDelete").PerformClick()
        CallByName(again, "Save", CallType.Method)
        ' A new contractor with the same id is filled from storage, so the check reads stored
        ' repairs, not the open form.
        Dim stored As New ContractorEntity(contractor.Contactid)
        ContractorBuilder.GetContractorData(stored)
        Assert.Equal({"Porch"}, stored.Repair.Select(Function(r) r.Repairname).ToArray())
    End Sub

    <Fact>
    Public Sub LoanPacketWithADocumentIsSavedAndTheDocumentComesBackIdentical()
        Dim item As New RetailBuyerItem
        Dim form As frmDetail = NewDetail(item)
        Part(form, "UiRetailBuyerDetail1").FirstName = "Borrower"
        Dim packet As frmDetail = Opened(Of frmDetail)(Sub() Part(form, "itmPacketNew").PerformClick())
        ' The amount is set with decimal 125000D, so the later Assert.Equal compares decimal with
        ' decimal.
        Part(packet, "UiLoanPacket1").PurchaseAmount = 125000D
        Dim source As String = Path.Combine(Folder, "w2.bin")
        File.WriteAllBytes(source, New Byte() {3, 1, 4, 1, 5, 9})
        Answer.Dispose()
        Using New FileAnswer(source)
            Part(packet, "itmDocumentNew").PerformClick()
        End Using
        Answer = New DialogAnswer(DialogResult.Yes)
        ' The packet is saved in its own window before the buyer Save stores everything.
        Part(packet, "itmPacketSave").PerformClick()
        CallByName(form, "Save", CallType.Method)

        Dim again As frmDetail = OpenDetail(item, Rows(item, "Firstname", "Borrower").Single())
        Dim packets As uiListBase = Part(again, "UiLoanPackets1")
        Dim saved As LoanpacketEntity = packets.Entities.Cast(Of LoanpacketEntity)().Single()
        Assert.Equal(125000D, saved.Purchaseamount)
        SelectRow(packets, saved)
        Dim reopened As frmDetail = Opened(Of frmDetail)(Sub() Part(again, "itmPacketOpen").PerformClick())
        Dim copy As String = Path.Combine(Folder, "w2-copy.bin")
        ' The first document row is clicked inside the packet's document list, because Save As
        ' acts on the picked document.
        ClickFirstRow(Part(Part(reopened, "UiLoanPacket1"), "UiLoanDocuments1"))
        Answer.Dispose()
        Using New FileAnswer(copy)
            Part(reopened, "itmDocumentSaveAs").PerformClick()
        End Using
        Answer = New DialogAnswer(DialogResult.Yes)
        ' The bytes written through Save As must match the six bytes loaded into the packet.
        Assert.Equal(New Byte() {3, 1, 4, 1, 5, 9}, File.ReadAllBytes(copy))
    End Sub

    <Fact>
    Public Sub RehabBuyerLoanPacketComesBackWhenTheBuyerIsOpenedAgain()
        Dim item As New RehabBuyerItem
        ' An 8-character Guid suffix keeps the first name unique, so Single finds only this buyer.
        Dim name As String = "Rehab" & Guid.NewGuid().ToString("N").Substring(0, 8)
        Dim form As frmDetail = NewDetail(item)
        Part(form, "UiRehabBuyerDetail1").FirstName = name
        Dim packet As frmDetail = Opened(Of frmDetail)(Sub() Part(form, "itmPacketNew").PerformClick())
        Part(packet, "UiLoanPacket1").PurchaseAmount = 98000D
        Part(packet, "itmPacketSave").PerformClick()
        CallByName(form, "Save", CallType.Method)

        Dim again As frmDetail = OpenDetail(item, Rows(item, "Firstname", name).Single())
        Dim packets As uiListBase = Part(again, "UiLoanPackets1")
        ' Only the packet amount is checked. It must come back with the reopened buyer.
        Assert.Equal(98000D, packets.Entities.Cast(Of LoanpacketEntity)().Single().Purchaseamount)
    End Sub

    <Fact>
    Public Sub PropertyOwnerRoundTrip()
        ' Property owners are sellers whose Module is "Seller Lead". The list must show only
        ' those.
        RoundTrip(New PropertyOwnerItem, "UiSellerInformation1", "FirstName", "Firstname", Function(e) CType(e, SellerEntity).Module = "Seller Lead")
    End Sub

End Class
