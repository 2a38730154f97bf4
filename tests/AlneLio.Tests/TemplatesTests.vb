Imports System.IO
Imports System.Collections
Imports System.Windows.Forms
Imports SD.LLBLGen.Pro.ORMSupportClasses
Imports AlneLio.RealEstate.BelnoZo
Imports AlneLio.RealEstate.Builder
Imports AlneLio.RealEstate.Data
Imports AlneLio.RealEstate.Data.EntityClasses
Imports AlneLio.RealEstate.Data.HelperClasses

''' <summary>
''' The template, letter and document jobs as the program runs them: the Templates menu
''' items' lists, frmTemplate's ribbon, the list's Print items and the mail merges, on one file
''' made by SetupDatabase.
''' </summary>
<Collection("Database")>
Public Class TemplatesTests
    Implements IDisposable

    ''' <summary>
    ''' Shared across every instance of the class: each constructor passes the last value to
    ''' UseSetupDatabase and keeps what it returns. Tests build a template's file path by plain
    ''' concatenation, as Folder &amp; Templateid, so the value is used as a path prefix.
    ''' </summary>
    Private Shared Folder As String
    ''' <summary>Answers each modal window: the test's own step when it sets one, else OK.</summary>
    Private WithEvents Timer As New Timer With {.Interval = 100}
    ''' <summary>
    ''' Modal forms already handled. A dialog stays open across several ticks, so without this list
    ''' it would be answered, and its caption recorded, more than once.
    ''' </summary>
    Private ReadOnly Seen As New List(Of Form)
    Private ReadOnly Captions As New List(Of String)
    ''' <summary>
    ''' The current test's own step for the next modal dialogs. Nothing means every dialog just gets
    ''' OK.
    ''' </summary>
    Private Answer As Action(Of Form)
    ''' <summary>
    ''' Set to the number of preview pages once Choose sees a Print Preview window. The -1 start
    ''' makes the tests' checks for 1 or 2 pages fail when no preview ever opened.
    ''' </summary>
    Private Pages As Integer = -1
    ''' <summary>
    ''' The templates the selection dialog listed, as recorded by Choose. Tests use it to check
    ''' which kinds of templates were offered.
    ''' </summary>
    Private Offered As List(Of TemplateEntity)

    Public Sub New()
        ' Started before the setup call, so modal dialogs that the setup raises are already
        ' answered and their captions collected.
        Timer.Start()
        Folder = UseSetupDatabase(Folder, Captions)
    End Sub

    Public Sub Dispose() Implements IDisposable.Dispose
        DisposeOpenForms()
        Timer.Dispose()
    End Sub

#Region " Helpers "

    ''' <summary>
    ''' A WinForms timer ticks only while messages are pumped. Here that happens during
    ''' Application.DoEvents or inside a modal dialog's own loop, which is how a ShowDialog call
    ''' made deep in the program gets answered.
    ''' </summary>
    Private Sub Timer_Tick(ByVal sender As Object, ByVal e As EventArgs) Handles Timer.Tick
        For Each form As Form In Application.OpenForms.Cast(Of Form)().ToList()
            If form.Modal AndAlso Not Seen.Contains(form) Then
                Seen.Add(form)
                Captions.Add(form.Text)
                ' The step runs first and may set its own result, such as Yes or Cancel, or click
                ' a button itself.
                If Answer IsNot Nothing Then Answer(form)
                ' Only a result still left at None is replaced by OK, so a result chosen by the
                ' step is kept and the modal loop still ends.
                If form.DialogResult = DialogResult.None Then form.DialogResult = DialogResult.OK
            End If
        Next
    End Sub

    ''' <summary>Runs a parameterless member of the object (any access), as a click handler would.</summary>
    Private Shared Sub Run(ByVal owner As Object, ByVal name As String, ByVal ParamArray args As Object())
        ' Looks the method up by name among instance members of any access. This lets protected
        ' handlers such as OnDoubleClick be called with the given arguments.
        owner.GetType().GetMethod(name, Reflection.BindingFlags.Instance Or Reflection.BindingFlags.Public Or Reflection.BindingFlags.NonPublic).Invoke(owner, args)
    End Sub

    ''' <summary>Shows the menu item's list, clicks New and returns the template form that opens.</summary>
    Private Shared Function NewTemplate(ByVal item As TemplateItem) As frmTemplate
        item.ListForm.Show()
        Application.DoEvents()
        ' A snapshot of the template forms already open. After NewDetail, Except leaves only the
        ' new one, and Single fails unless exactly one opened.
        Dim before As List(Of frmTemplate) = Application.OpenForms.OfType(Of frmTemplate)().ToList()
        item.NewDetail()
        Application.DoEvents()
        Return Application.OpenForms.OfType(Of frmTemplate)().Except(before).Single()
    End Function

    ''' <summary>Selects the list's row and clicks Open; returns the template form that opens.</summary>
    Private Shared Function OpenTemplate(ByVal item As TemplateItem, ByVal doc As TemplateEntity) As frmTemplate
        Dim ui As uiListBase = Part(item.ListForm, "uiList")
        ' The row is found by Templateid in the list's entity order, which assumes the grid shows
        ' its rows in that same order. A template not in the list gives -1, and Rows(-1) then
        ' throws.
        Dim row As Integer = ui.Entities.Cast(Of TemplateEntity)().ToList().FindIndex(Function(t) t.Templateid = doc.Templateid)
        Dim grid As DataGridView = Part(Part(ui, "GridControl1"), "Grid")
        ' Clearing the selection first leaves the target as the only selected row when Open reads
        ' the selection.
        grid.ClearSelection()
        ' CurrentCell has to be a visible cell, so the first visible cell of the row is used
        ' rather than cell 0.
        grid.CurrentCell = grid.Rows(row).Cells.Cast(Of DataGridViewCell)().First(Function(c) c.Visible)
        grid.Rows(row).Selected = True
        Dim before As List(Of frmTemplate) = Application.OpenForms.OfType(Of frmTemplate)().ToList()
        CType(item.ListForm, frmList).OpenEntity()
        Application.DoEvents()
        Return Application.OpenForms.OfType(Of frmTemplate)().Except(before).Single()
    End Function

    Private Shared Function Editor(ByVal form As Form) As TXTextControl.TextControl
        Return CType(Part(form, "UiTextControl1"), uiTextControl).TXTextControl
    End Function

    ''' <summary>Double-clicks the merge field's node in the form's tree, as the user inserts it.</summary>
    Private Shared Sub InsertField(ByVal form As frmTemplate, ByVal field As String)
        Dim tree As DevExpress.XtraTreeList.TreeList = CType(Part(form, "UiMergeFieldTreeList1"), uiMergeFieldTreeList).FieldTree
        ' Searches the whole tree through Nodes, not just the top level, and takes the first node
        ' whose text matches exactly. First throws if the field is not offered.
        tree.SelectedNode = Nodes(tree.Nodes).First(Function(n) n.Text = field)
        Run(tree, "OnDoubleClick", EventArgs.Empty)
    End Sub

    Private Shared Function Nodes(ByVal list As TreeNodeCollection) As IEnumerable(Of TreeNode)
        ' Depth-first, parent before children. For example, a group node comes before each field
        ' under it.
        Return list.Cast(Of TreeNode)().SelectMany(Function(n) {n}.Concat(Nodes(n.Nodes)))
    End Function

    ''' <summary>Types the name into the name dialog and clicks OK, as Save asks for it.</summary>
    Private Function NameAs(ByVal name As String) As Action(Of Form)
        Return Sub(form As Form)
                   ' Other dialogs are left alone, so Timer_Tick closes them with OK.
                   If TypeOf form Is dlgDocumentName Then
                       CType(Part(form, "txtName"), Control).Text = name
                       CType(Part(form, "btnOk"), Button).PerformClick()
                   End If
               End Sub
    End Function

    ''' <summary>Writes a template of the item's kind holding the text and merge fields; returns its entity.</summary>
    Private Function SaveTemplate(ByVal item As TemplateItem, ByVal name As String, ByVal ParamArray parts As String()) As TemplateEntity
        Dim form As frmTemplate = NewTemplate(item)
        For Each text As String In parts
            ' A part written as <<Name>> is inserted as a merge field from the tree. Anything else
            ' is typed at the caret, so the parts end up in the given order.
            If text.StartsWith("<<") Then InsertField(form, text) Else Editor(form).Selection.Text = text
        Next
        ' Set only around Save, so the name dialog that Save raises gets the name. Dialogs raised
        ' later get a plain OK again.
        Answer = NameAs(name)
        form.Save()
        Answer = Nothing
        form.Close()
        ' The entity is read after Close, so it reflects the saved state. For example, IsNew is
        ' false and Name is set.
        Return CType(Part(form, "Doc"), TemplateEntity)
    End Function

    ''' <summary>Picks the named template in the selection dialog and counts the pages of the preview.</summary>
    Private Function Choose(ByVal name As String) As Action(Of Form)
        Return Sub(dialog As Form)
                   If TypeOf dialog Is dlgTemplateSelection Then
                       Dim choice As DataGridView = Part(Part(dialog, "GridControl1"), "Grid")
                       ' Every row the dialog lists is recorded before picking, so a test can
                       ' check that every offered template is of the right kind.
                       Offered = choice.Rows.Cast(Of DataGridViewRow)().Select(Function(r) CType(r.DataBoundItem, TemplateEntity)).ToList()
                       ' Matched by template name. A name not offered gives -1, and Rows(-1) then
                       ' throws.
                       Dim row As DataGridViewRow = choice.Rows(Offered.FindIndex(Function(t) t.Name = name))
                       choice.CurrentCell = row.Cells.Cast(Of DataGridViewCell)().First(Function(c) c.Visible)
                       row.Selected = True
                   ElseIf dialog.Text.StartsWith("Print Preview") Then
                       ' The picture boxes inside the preview's first control are taken as its
                       ' pages. For example, two merged letters give 2.
                       Pages = dialog.Controls(0).Controls.OfType(Of PictureBox)().Count()
                   End If
               End Sub
    End Function

    ''' <summary>The merged copies a merge made (rich text, one per record).</summary>
    Private Shared Function Merged(ByVal merge As MailMerge) As List(Of String)
        ' The Documents field holds one rich-text copy per record. Each copy is turned into plain
        ' text through a RichTextBox, so tests can compare strings.
        Return CType(Part(merge, "Documents"), List(Of String)).Select(Function(rtf) PlainText(rtf)).ToList()
    End Function

    Private Shared Function PlainText(ByVal rtf As String) As String
        Using box As New RichTextBox
            box.Rtf = rtf
            Return box.Text
        End Using
    End Function

    Private Shared Function NewSeller(ByVal first As String, ByVal last As String, ByVal address As String) As SellerEntity
        Dim seller As New SellerEntity
        seller.Firstname = first
        seller.Lastname = last
        ' Name is stored separately from the first and last names. The merges' <<Full Name>>
        ' output, "Ann Lee", is what the letter test expects.
        seller.Name = first & " " & last
        seller.Address = address
        seller.City = "Springfield"
        ' Sellers are saved in the seller-leads module. The print tests expect them to show in the
        ' Property Owner list after RefreshData.
        seller.Module = AlneLio.RealEstate.Data.Builder.SellerModuleTypes.GetModuleName(AlneLio.RealEstate.Data.Builder.SellerModuleTypes.SellerModules.SellerLeads)
        Assert.True(Database.SaveEntity(seller))
        Return seller
    End Function

#End Region

    <Fact>
    Public Sub BuyingTemplateSavesListsAndReopensWithItsField()
        Dim item As New BuyingTemplateItem
        item.ListForm.Show()
        Dim ui As uiListBase = Part(item.ListForm, "uiList")
        ' Taken before the save, so the next check shows the save added exactly one row to the
        ' list that is already open.
        Dim count As Integer = ui.Entities.Count
        Dim doc As TemplateEntity = SaveTemplate(item, "Offer", "Offer for ", "<<Property Address>>")
        ' The captions of any dialogs that appeared are joined into the failure message, which
        ' shows what interrupted the save.
        Assert.False(doc.IsNew, String.Join(" | ", Captions))
        Assert.Equal("Offer", doc.Name)
        Assert.True(File.Exists(Folder & doc.Templateid))
        Assert.Equal(count + 1, ui.Entities.Count)

        ' Refresh reloads the list before the row is looked up by Templateid.
        CType(Part(item.ListForm, "itmRefresh"), DevExpress.XtraBars.BarItem).PerformClick()
        Dim again As frmTemplate = OpenTemplate(item, doc)
        Assert.Equal("Offer for <<Property Address>>", Editor(again).Text)
        ' Checks that the field came back as a real merge field, not as typed text.
        Assert.Equal({"<<Property Address>>"}, Editor(again).TextFields.Cast(Of TXTextControl.TextField)().Select(Function(f) f.Text).ToArray())
    End Sub

    <Fact>
    Public Sub SellingTemplateOffersTheSellingFields()
        Dim item As New SellingTemplateItem
        Dim form As frmTemplate = NewTemplate(item)
        Assert.Equal("Selling Template", form.Text)
        InsertField(form, "<<Property AskingPrice>>")
        Answer = NameAs("Listing")
        form.Save()
        Dim doc As TemplateEntity = Part(form, "Doc")
        Assert.IsType(Of SellingtemplateEntity)(doc)
        Assert.False(doc.IsNew)
        ' A selling template also offers the buyer group of fields.
        Assert.Contains("Buyer Fields", Nodes(CType(Part(form, "UiMergeFieldTreeList1"), uiMergeFieldTreeList).FieldTree.Nodes).Select(Function(n) n.Text))
    End Sub

    <Fact>
    Public Sub ShortSaleTemplateOffersTheLienFields()
        Dim form As frmTemplate = NewTemplate(New ShortSaleTemplateItem)
        Dim tree As DevExpress.XtraTreeList.TreeList = CType(Part(form, "UiMergeFieldTreeList1"), uiMergeFieldTreeList).FieldTree
        ' Exactly these five top-level groups, in this order.
        Assert.Equal({"Lien Fields", "Offer Fields", "Property Fields", "Seller Fields", "User Fields"}, tree.Nodes.Cast(Of TreeNode)().Select(Function(n) n.Text).ToArray())
    End Sub

    <Fact>
    Public Sub LetterListHoldsOnlyLetterTemplates()
        ' A buying template is saved first, so the letter list has a template of another kind to
        ' leave out.
        SaveTemplate(New BuyingTemplateItem, "Not a letter", "Offer")
        Dim item As New LetterTemplateItem
        Dim doc As TemplateEntity = SaveTemplate(item, "Welcome", "Dear ", "<<Full Name>>")
        Dim list As New LetterTemplateItem
        list.ListForm.Show()
        Application.DoEvents()
        Dim ui As uiListBase = Part(list.ListForm, "uiList")
        Assert.True(ui.Entities.Count > 0)
        Assert.All(ui.Entities.Cast(Of TemplateEntity)(), Sub(t) Assert.IsType(Of LettertemplateEntity)(t))
        Assert.Contains(doc.Templateid, ui.Entities.Cast(Of TemplateEntity)().Select(Function(t) t.Templateid))
    End Sub

    <Fact>
    Public Sub EnvelopeTemplateIsDeletedWithItsFile()
        Dim item As New EnvelopeTemplateItem
        Dim doc As TemplateEntity = SaveTemplate(item, "Window envelope", "<<Address>>")
        Assert.True(File.Exists(Folder & doc.Templateid))
        Dim form As frmTemplate = OpenTemplate(item, doc)
        ' The delete confirmation is answered Yes. Without it, the timer's default OK would be the
        ' answer.
        Answer = Sub(box As Form) box.DialogResult = DialogResult.Yes
        CType(Part(form, "itmDelete"), DevExpress.XtraBars.BarItem).PerformClick()
        Assert.False(File.Exists(Folder & doc.Templateid))
        Dim ui As uiListBase = Part(item.ListForm, "uiList")
        ' The template is checked in three places: its file, the list and the stored envelope
        ' rows.
        Assert.DoesNotContain(doc, ui.Entities.Cast(Of TemplateEntity)())
        Dim stored As New EntityCollection(Of EnvelopeEntity)
        Database.GetCollection(stored)
        Assert.DoesNotContain(doc.Templateid, stored.Select(Function(t) t.Templateid))
    End Sub

    <Fact>
    Public Sub EditedTemplateKeepsBoldAndWritesPdf()
        Dim form As frmTemplate = NewTemplate(New LetterTemplateItem)
        Dim body As TXTextControl.TextControl = Editor(form)
        body.Selection.Text = "Dear "
        Dim tree As DevExpress.XtraTreeList.TreeList = CType(Part(form, "UiMergeFieldTreeList1"), uiMergeFieldTreeList).FieldTree
        tree.SelectedNode = Nodes(tree.Nodes).First(Function(n) n.Text = "<<First Name>>")
        ' The ribbon's Add inserts the selected First Name field. Last Name is then inserted by
        ' double-click and removed by itmMergeFieldsDelete, so "Dear <<First Name>>" is what
        ' stays.
        CType(Part(form, "itmMergeFieldsAdd"), DevExpress.XtraBars.BarItem).PerformClick()
        InsertField(form, "<<Last Name>>")
        CType(Part(form, "itmMergeFieldsDelete"), DevExpress.XtraBars.BarItem).PerformClick()
        CType(Part(form, "itmSelectAll"), DevExpress.XtraBars.BarItem).PerformClick()
        CType(Part(form, "itmBold"), DevExpress.XtraBars.BarItem).PerformClick()
        Dim pdf As String = Folder & "letter.pdf"
        Answer = Sub(dialog As Form)
                     If TypeOf dialog Is dlgPdfOptions Then
                         CType(Part(dialog, "txtFileName"), Control).Text = pdf
                         CType(Part(dialog, "btnOk"), Button).PerformClick()
                     End If
                 End Sub
        CType(Part(form, "itmPDF"), DevExpress.XtraBars.BarItem).PerformClick()
        ' Read as ASCII so the "%PDF" header and the text can be found. The "(Dear" check expects
        ' the body text to appear as a PDF string literal.
        Dim written As String = System.Text.Encoding.ASCII.GetString(File.ReadAllBytes(pdf))
        Assert.StartsWith("%PDF", written)
        Assert.Contains("(Dear", written)
        Answer = NameAs("Bold letter")
        form.Save()
        Dim again As New frmTemplate(CType(Part(form, "Doc"), TemplateEntity))
        Assert.Equal("Dear <<First Name>>", Editor(again).Text)
        ' Position 1 lies inside "Dear", which Select All made bold, so the check shows the bold
        ' formatting survived the save.
        Editor(again).Selection.Start = 1
        Assert.True(Editor(again).Selection.Bold)
    End Sub

    <Fact>
    Public Sub ChangeAllToACaseOnlyCorrectionChangesEachCopyOnce()
        Dim form As frmTemplate = NewTemplate(New LetterTemplateItem)
        Editor(form).Selection.Text = "Ask about my iphone and your iphone"
        Answer = Sub(dialog As Form)
                     If dialog.Text <> "Spelling" Then Return
                     ' The dialog's single label ends with the word in question. Only the iphone
                     ' words get Change All with "iPhone", and any other flagged word gets Ignore
                     ' All.
                     Dim word As String = dialog.Controls.OfType(Of Label)().Single().Text
                     dialog.Controls.OfType(Of TextBox)().Single().Text = "iPhone"
                     dialog.Controls.OfType(Of Button)().Single(Function(b) b.Text = If(word.EndsWith("iphone"), "Change All", "Ignore All")).PerformClick()
                 End Sub
        CType(Part(form, "itmSpellCheck"), DevExpress.XtraBars.BarItem).PerformClick()
        ' Both copies change, and each changes once. A second pass over a copy already changed
        ' would alter the text beyond "iPhone".
        Assert.Equal("Ask about my iPhone and your iPhone", Editor(form).Text)
    End Sub

    <Fact>
    Public Sub LettersArePrintedForTheSelectedSellers()
        Dim template As TemplateEntity = SaveTemplate(New LetterTemplateItem, "Offer letter", "Dear ", "<<Full Name>>", ", ", "<<Address>>")
        NewSeller("Ann", "Lee", "1 Elm St")
        NewSeller("Bob", "Ray", "2 Oak Ave")
        Dim item As New PropertyOwnerItem
        item.ListForm.Show()
        CType(item.ListForm, frmContactList).RefreshData()
        Dim ui As uiListBase = Part(item.ListForm, "uiList")
        Dim grid As DataGridView = Part(Part(ui, "GridControl1"), "Grid")
        grid.SelectAll()
        ' The message reports the list size and selection when the count is not 2, which means
        ' only the two new sellers are expected in the list.
        Assert.True(ui.GetSelectedRows().Count = 2, ui.Entities.Count & " rows, " & grid.SelectedRows.Count & " selected")
        Answer = Choose("Offer letter")
        CType(Part(item.ListForm, "itmPrintLetter"), DevExpress.XtraBars.BarItem).PerformClick()
        ' One letter per selected seller gives two preview pages.
        Assert.True(Pages = 2, String.Join(" | ", Captions))

        Dim merge As New ContactMailMerge(template, ui.GetSelectedRows())
        ' The copies are sorted before comparing, so the order in which the merge makes them does
        ' not matter.
        Assert.Equal({"Dear Ann Lee, 1 Elm St", "Dear Bob Ray, 2 Oak Ave"}, Merged(merge).Select(Function(t) t.Trim()).OrderBy(Function(t) t).ToArray())
    End Sub

    <Fact>
    Public Sub EnvelopesArePrintedFromEnvelopeTemplatesOnly()
        ' A letter that also holds <<Address>> is saved first, so an envelope choice that listed
        ' letters would show up in Offered.
        SaveTemplate(New LetterTemplateItem, "Letter, not envelope", "<<Address>>")
        SaveTemplate(New EnvelopeTemplateItem, "Plain envelope", "<<Full Name>>", vbCrLf, "<<Address>>")
        NewSeller("Cy", "Moe", "3 Pine Rd")
        NewSeller("Di", "Fox", "4 Bay Ct")
        Dim item As New PropertyOwnerItem
        item.ListForm.Show()
        CType(item.ListForm, frmContactList).RefreshData()
        CType(Part(Part(Part(item.ListForm, "uiList"), "GridControl1"), "Grid"), DataGridView).SelectAll()
        Answer = Choose("Plain envelope")
        CType(Part(item.ListForm, "itmPrintEnvelope"), DevExpress.XtraBars.BarItem).PerformClick()
        Assert.All(Offered, Sub(t) Assert.IsType(Of EnvelopeEntity)(t))
        ' Every row is selected, so each listed contact gets one envelope page.
        Assert.Equal(CType(Part(item.ListForm, "uiList"), uiListBase).Entities.Count, Pages)
    End Sub

    <Fact>
    Public Sub PurchaseFormHoldsThePropertyAddressAndPrice()
        Dim template As TemplateEntity = SaveTemplate(New BuyingTemplateItem, "Purchase form", "<<Property Address>>", " for ", "<<Property AskingPrice>>")
        Dim lead As New PropertyleadEntity
        lead.Address = "9 Hill Rd"
        lead.Askingprice = 150000D
        Assert.True(Database.SaveEntity(lead))
        Dim form As New frmPropertyLead(lead)
        form.Show()
        Answer = Choose("Purchase form")
        CType(Part(form, "itmPrintPurchaseForm"), DevExpress.XtraBars.BarItem).PerformClick()
        Assert.True(Pages = 1, String.Join(" | ", Captions))
        ' The price of 150000 is expected in the merged text as "150,000".
        Assert.Equal("9 Hill Rd for 150,000", Merged(New PurchaseMailMerge(template, lead)).Single().Trim())
    End Sub

    <Fact>
    Public Sub ShortSaleFormMergesTheLienIntoAShortSaleTemplate()
        Dim template As TemplateEntity = SaveTemplate(New ShortSaleTemplateItem, "Payoff request", "<<Lien Amount>>", " case ", "<<Attorney CaseNumber>>")
        Dim lien As New LienEntity
        lien.Lienamount = 95000D
        lien.Attorneycasenumber = "CV-17"
        Assert.True(Database.SaveEntity(lien))
        Answer = Choose("Payoff request")
        ' Called directly with the lien. The selection dialog must then list only short-sale
        ' templates.
        PrintItem.PrintShortSaleForm(lien)
        Assert.All(Offered, Sub(t) Assert.IsType(Of ShortsaletemplateEntity)(t))
        Assert.True(Pages = 1, String.Join(" | ", Captions))
        Assert.Equal("95,000 case CV-17", Merged(New ShortSaleMailMerge(template, lien)).Single().Trim())
    End Sub

    <Fact>
    Public Sub NoteKeepsItsFormattedText()
        Dim notes As New uiNotes
        notes.NewNote()
        ' The note window that NewNote just opened is the last frmNote.
        Dim form As frmNote = Application.OpenForms.OfType(Of frmNote)().Last()
        Editor(form).Selection.Text = "Called twice"
        Editor(form).Selection.Start = 0
        Editor(form).Selection.Length = 6
        Editor(form).Selection.Bold = True
        ' A second note window opened before the first is saved; the first stays handled.
        notes.NewNote()
        form.Save()
        ' Single below requires exactly one stored note after both saves. The empty second window
        ' must add none, and the first must not be stored twice.
        notes.SaveAll()
        Dim stored As New EntityCollection(Of NoteEntity)
        Database.GetCollection(stored)
        Dim again As New frmNote
        again.NoteDetail = stored.Single()
        again.Show()
        Assert.Equal("Called twice", Editor(again).Text)
        ' Position 1 lies inside "Called", whose first six characters were made bold.
        Editor(again).Selection.Start = 1
        Assert.True(Editor(again).Selection.Bold)
    End Sub

    <Fact>
    Public Sub StatisticsCountTheDocument()
        Dim body As New TXTextControl.TextControl
        body.CreateControl()
        ' This gives 4 words ("One", "two", "three", "four") despite the double space, and 2
        ' paragraphs split at the line break. It gives 15 characters without spaces: 3 + 3 + 5 +
        ' 4.
        body.Selection.Text = "One two  three" & vbCrLf & "four"
        Dim stats As New dlgStatistics(body)
        Assert.Equal("4", CType(Part(stats, "txtWords"), Control).Text)
        Assert.Equal("2", CType(Part(stats, "txtParagraphs"), Control).Text)
        Assert.Equal("15", CType(Part(stats, "txtCharactersNoSpaces"), Control).Text)
        Assert.Equal("1", CType(Part(stats, "txtPages"), Control).Text)
    End Sub

    <Fact>
    Public Sub CancelledTemplateChoicePrintsNothing()
        SaveTemplate(New LetterTemplateItem, "Unused letter", "<<Full Name>>")
        Dim contacts As New EntityCollection(Of SellerEntity)
        contacts.Add(NewSeller("Eve", "Nash", "5 Lake Dr"))
        Answer = Sub(dialog As Form)
                     ' Only the selection dialog is cancelled. Any later dialog would get the
                     ' default OK.
                     If TypeOf dialog Is dlgTemplateSelection Then dialog.DialogResult = DialogResult.Cancel
                 End Sub
        PrintItem.PrintLetter(contacts)
        ' With the choice cancelled, no Print Preview window may open.
        Assert.DoesNotContain(Captions, Function(c) c.StartsWith("Print Preview"))
    End Sub

End Class
