' Wraps a TX Text Control editor in a user control and exposes document, formatting, table,
' header/footer, page-number, drag-drop and spell-check commands as public methods that a host
' form can call. Most methods forward directly to the TextControl or its current selection, while
' file operations go through the shared FileHandler1 instance. Two pieces of state link separate
' event handlers: PageNumbersInitialized lets the Changed event refresh the total-page text field
' once InsertPageNumber has placed it. ChangeAllFlag is set by the spell checker's DialogAction
' event and consumed by its Changed event.
Imports TXTextControl
Imports System.IO
Imports DevExpress.XtraBars
Imports System.ComponentModel
Imports DevExpress.XtraEditors
Imports DevExpress.XtraGrid.Views.Grid
Imports DevExpress.XtraGrid
Imports DevExpress.XtraGrid.Views.Base
Imports System.Drawing.Design
Imports DevExpress.XtraCharts
Imports DevExpress.XtraEditors.Controls
Imports DevExpress.XtraReports.UI
Imports DevExpress.XtraTreeList
Imports DevExpress.XtraTreeList.Nodes

Partial Public Class uiTemplateTextControl

#Region "Properties & Variables"

    ''' <summary>
    ''' Shared by OpenFile, SaveAs and PDF, so the dirty flag, current file name and PDF options
    ''' live in one place for the control's lifetime.
    ''' </summary>
    Dim FileHandler1 As New FileHandler
    Dim ActiveHeaderFooter As HeaderFooter
    ''' <summary>
    ''' Text field that UpdatePageNumber fills with the total page count; only the Arabic and
    ''' default branches of InsertPageNumber place it in a header or footer.
    ''' </summary>
    Dim CurrentPage As New TextField
    Dim HeaderText As New TextField
    Dim FooterText As New TextField
    ''' <summary>
    ''' Screen resolution captured in the Paint handler and used by DragOver to convert pixels to
    ''' twips.
    ''' </summary>
    Private dpiX, dpiY As Single

    ''' <summary>
    ''' Stays False until InsertPageNumber succeeds, so the Changed handler does not update a
    ''' page-count field that is not yet in the document.
    ''' </summary>
    Dim PageNumbersInitialized As Boolean
    ''' <summary>
    ''' Set by C1Spell1_DialogAction when the user picks Change All, then read and reset by
    ''' C1Spell1_Changed.
    ''' </summary>
    Dim ChangeAllFlag As Boolean

#End Region

#Region "Initialization"
    Sub New()
        MyBase.New()

        ' This call is required by the Windows Form Designer.
        InitializeComponent()

        ' Ruler bars and status bar are attached before the control handle is created, so the
        ' editor is bound to them from its first display.
        TextControl.RulerBar = RulerBar1
        TextControl.VerticalRulerBar = RulerBar2
        TextControl.StatusBar = StatusBar1
        Me.TextControl.CreateControl()

        ' The editor always starts in page layout rather than normal view.
        Me.ViewPage()

    End Sub

#End Region

    Public Property RTFControlText() As String
        Get
            ' Save fills the string through its ByRef argument, so an empty starting value is
            ' enough.
            Dim text As String = ""
            ' Round-trips the whole document as RTF; setting the property replaces the current
            ' content.
            TextControl.Save(text, StringStreamType.RichTextFormat)
            Return text
        End Get
        Set(ByVal value As String)
            TextControl.Load(value, StringStreamType.RichTextFormat)
        End Set
    End Property
    Public Property InternalControlText() As Byte()
        Get
            Dim data() As Byte
            ' The internal binary format keeps TX-specific content such as fields, and the setter
            ' loads it back into the editor.
            Me.TextControl.Save(data, BinaryStreamType.InternalFormat)
            Return data
        End Get
        Set(ByVal value As Byte())
            Me.TextControl.Load(value, BinaryStreamType.InternalFormat)
        End Set
    End Property
    Public Sub SaveDocument(ByVal path As String)
        Try
            TextControl.Save(path, StreamType.InternalFormat)
        Catch ex As Exception
            ' The full exception text, including the stack trace, is shown rather than only the
            ' message.
            XtraMessageBox.Show(ex.ToString, "Error Saving Document")
        End Try
    End Sub
    Public Property TXTextControl() As TextControl
        Get
            Return TextControl
        End Get
        Set(ByVal value As TextControl)
            TextControl = value
        End Set
    End Property
    Public Sub Print(ByVal DocumentName As String)
        Try
            TextControl.Print(DocumentName)
        Catch ex As Exception
            XtraMessageBox.Show(ex.Message, "Print Error")
        End Try
    End Sub
    Public Sub PrintPreview(ByVal DocumentName As String)
        Try
            TextControl.PrintPreview(DocumentName)
        Catch ex As Exception
            XtraMessageBox.Show(ex.Message, "Print Preview Error")
        End Try
    End Sub
    Public Sub SaveAs()
        Try

            FileHandler1.FileSaveAs()
        Catch ex As Exception
            XtraMessageBox.Show(ex.Message, "Save Error")
        End Try
    End Sub
    Public Sub InsertPage()
        ' A form-feed character in the selection acts as a manual page break.
        TextControl.Selection.Text = vbFormFeed
    End Sub
    Public Sub ViewNormal()
        TextControl.ViewMode = ViewMode.NormalView

    End Sub
    Public Sub ViewPage()
        TextControl.ViewMode = ViewMode.PageView
    End Sub
    Public Sub StyleDialog()
        Try
            ' Any exception from the dialog is ignored, so the command fails silently.
            TextControl.FormattingStylesDialog()
        Catch ex As Exception
        End Try
    End Sub
    Public Sub PDF()
        Try
            Using myDlg As New dlgPdfOptions(FileHandler1)
                ' The PDF options dialog gets FileHandler1, so the options chosen there are used
                ' by SavePDF; Cancel exports nothing.
                If myDlg.ShowDialog() = DialogResult.OK Then
                    FileHandler1.SavePDF()
                End If
            End Using
        Catch ex As Exception
            XtraMessageBox.Show(ex.Message, "Save Error")
        End Try
    End Sub
    Private Sub TextControl_Changed(ByVal sender As Object, ByVal e As System.EventArgs) Handles TextControl.Changed

        ' Every edit can change the page count, so the count field is refreshed here once it
        ' exists.
        If PageNumbersInitialized = True Then
            UpdatePageNumber()
        End If

    End Sub
    Public Sub OpenFile()
        'If document is dirty - save first
        If FileHandler1.DocumentDirty Then
            ' Yes saves first, No discards changes and opens, and Cancel aborts the open.
            Dim answer As DialogResult = MessageBox.Show("Save changes to " + Me.Text + "?", "Question", MessageBoxButtons.YesNoCancel)
            If answer = Windows.Forms.DialogResult.Yes Then
                FileHandler1.FileSave()
                ' If the file name is still empty after FileSave, the save dialog was cancelled,
                ' so the open is abandoned to avoid losing unsaved work.
                If FileHandler1.DocumentFileName = "" Then
                    'user cancelled dialog
                    Exit Sub
                End If
            ElseIf answer = Windows.Forms.DialogResult.Cancel Then
                Exit Sub
            End If
        End If

        ' Open new file
        FileHandler1.FileOpen()
    End Sub

    Public Sub Cut()
        TextControl.Cut()
    End Sub
    Public Sub Copy()
        TextControl.Copy()
    End Sub
    Public Sub Paste()
        TextControl.Paste()
    End Sub
    Public Sub Undo()
        TextControl.Undo()
    End Sub
    Public Sub Redo()
        TextControl.Redo()
    End Sub
    Public Sub SelectAll()
        TextControl.SelectAll()
    End Sub
    Public Sub Find()
        TextControl.Find()
    End Sub
    Public Sub Replace()
        TextControl.Replace()
    End Sub

    Public Sub Hyperlink()
        Dim dlg As New dlgHyperLink
        ' The dialog acts directly on this editor instance rather than on a copy of its text.
        dlg.tx = TextControl
        dlg.ShowDialog()
        dlg.Dispose()
    End Sub
    Public Sub Zoom(ByVal percentage As Integer)
        ' The value is a percentage, so 100 is actual size and 200 doubles it.
        TextControl.ZoomFactor = percentage
    End Sub

    Public Sub NewImage()
        Dim img As New TXTextControl.Image()
        ' The image is stored inside the document data rather than as a file reference; Add with
        ' position -1 anchors it to the current paragraph.
        img.SaveMode = ImageSaveMode.SaveAsData
        TextControl.Images.Add(img, HorizontalAlignment.Left, -1, ImageInsertionMode.CurrentParagraph)
    End Sub
    Public Sub ImageDialog()
        Try
            TextControl.ImageAttributesDialog()
        Catch ex As Exception
        End Try
    End Sub

    Public Sub NewTextFrame()
        'create new text frame
        Dim textFrameSize As New Size(2000, 1000)
        ' The frame is created at a fixed size and anchored to the current paragraph, left
        ' aligned.
        Dim textFrame As New TXTextControl.TextFrame(textFrameSize)

        'add the frame to the text frames collection
        TextControl.TextFrames.Add(textFrame, HorizontalAlignment.Left, -1, TextFrameInsertionMode.CurrentParagraph)
    End Sub

    Public Sub TextFrameDialog()
        Try
            TextControl.TextFrameAttributesDialog()
        Catch ex As Exception
        End Try
    End Sub
    Public Sub RemoveTextFields()
        ' GetItem returns the text field at the input position; when the caret is not in a field
        ' nothing is removed.
        If Me.TextControl.TextFields.GetItem Is Nothing Then
        Else
            Me.TextControl.TextFields.Remove(Me.TextControl.TextFields.GetItem)
        End If

    End Sub

    Private Sub TextControl_DragDrop(ByVal sender As Object, ByVal e As System.Windows.Forms.DragEventArgs) Handles TextControl.DragDrop
        'Adding Expanded TextField

        Dim node As TreeListNode = CType(e.Data.GetData(GetType(TreeListNode)), TreeListNode)
        ' The dragged tree node's Tag string is used both as the visible text and as the field
        ' name, so every Tag must be a String.
        Dim expandedTextField As New TextField(CType(node.Tag, String))
        expandedTextField.Name = CType(node.Tag, String)

        ' Read-only but deletable, so the field is inserted and removed as a unit and its text
        ' cannot be edited in place.
        expandedTextField.ShowActivated = True
        expandedTextField.DoubledInputPosition = True
        expandedTextField.Deleteable = True
        expandedTextField.Editable = False

        ' The field is inserted at the input position that DragOver kept moving under the mouse.
        TextControl.TextFields.Add(expandedTextField)
        TextControl.Focus()
    End Sub

    Private Sub TextControl_DragEnter(ByVal sender As Object, ByVal e As System.Windows.Forms.DragEventArgs) Handles TextControl.DragEnter
        ' Only tree list nodes are accepted; other drag data leaves the effect unchanged, so the
        ' drop is refused.
        If e.Data.GetDataPresent(GetType(TreeListNode)) Then
            e.Effect = DragDropEffects.Copy
        End If
    End Sub

    Private Sub uiTextControl_Paint(ByVal sender As Object, ByVal e As System.Windows.Forms.PaintEventArgs) Handles Me.Paint
        ' get screen resolution (in 1440 twips = 1 logical inch)
        Dim myGraphics As System.Drawing.Graphics = e.Graphics
        ' Paint is the first point where a Graphics object for this control's screen is available
        ' to read the DPI.
        dpiX = myGraphics.DpiX
        dpiY = myGraphics.DpiY
    End Sub

    Private Sub TextControl_DragOver(ByVal sender As Object, ByVal e As System.Windows.Forms.DragEventArgs) Handles TextControl.DragOver
        ' get scroll location
        Dim x, y As Integer
        Dim p As New Point()

        y = TextControl.ScrollLocation.Y
        x = TextControl.ScrollLocation.X
        ' Drag coordinates arrive in screen pixels and must be made relative to the editor first.
        p = TextControl.PointToClient(New System.Drawing.Point(e.X, e.Y))
        ' Pixels are scaled to twips and the scroll offset is added, because InputPosition expects
        ' document coordinates; at 96 DPI the factor is 15, so client point (10,20) with scroll
        ' (0,300) becomes (150,600).
        p.X = p.X * CInt(1440.0F / dpiX) + x
        p.Y = p.Y * CInt(1440.0F / dpiY) + y

        ' Moving the caret during the drag shows where the field will be inserted and sets the
        ' position that DragDrop uses.
        TextControl.InputPosition = New InputPosition(p)
        TextControl.Focus()
    End Sub

    Public Property CurrentFontName() As String
        Get
            Return TextControl.Selection.FontName
        End Get
        Set(ByVal value As String)
            TextControl.Selection.FontName = value
        End Set
    End Property
    Public Property FontColor() As Color
        Get
            Return TextControl.Selection.ForeColor
        End Get
        Set(ByVal value As Color)
            TextControl.Selection.ForeColor = value
        End Set
    End Property
    Public Property FontBackgroundColor() As Color
        Get
            Return TextControl.Selection.TextBackColor
        End Get
        Set(ByVal value As Color)
            TextControl.Selection.TextBackColor = value
        End Set
    End Property
    Public Sub TabDialog()
        TextControl.TabDialog()
    End Sub
    Public Sub ParagraphDialog()
        TextControl.ParagraphFormatDialog()
    End Sub
    Public Sub Bullets()
        ' Applies to the paragraphs touched by the selection, not only to selected characters.
        TextControl.Selection.ListFormat.Type = ListType.BulletList
    End Sub
    Public Sub BulletsNumber()
        TextControl.Selection.ListFormat.Type = ListType.NumberList
    End Sub
    Public Sub FontDialog()
        TextControl.FontDialog()
    End Sub

    Public Sub AlignCenter()

        TextControl.Selection.ParagraphFormat.Alignment = HorizontalAlignment.Center

    End Sub
    Public Sub AlignLeft()
        TextControl.Selection.ParagraphFormat.Alignment = HorizontalAlignment.Left
    End Sub
    Public Sub AlignRight()
        TextControl.Selection.ParagraphFormat.Alignment = HorizontalAlignment.Right
    End Sub
    Public Sub FontBold()

        ' Toggles from the selection's current state: bold text becomes plain and plain text
        ' becomes bold.
        TextControl.Selection.Bold = Not TextControl.Selection.Bold

    End Sub
    Public Sub FontItalics()

        TextControl.Selection.Italic = Not TextControl.Selection.Italic

    End Sub

    Public Sub Underline()
        ' This switches between the Single and None underline styles.
        If CType(TextControl.Selection.Underline, Integer) = FontUnderlineStyle.Single Then
            TextControl.Selection.Underline = FontUnderlineStyle.None
        Else
            TextControl.Selection.Underline = FontUnderlineStyle.Single
        End If
    End Sub

#Region "Page Numbers"
    Private Sub UpdatePageNumber()
        ' Pages is the document's total page count, so this field shows the "of N" part, while the
        ' PageNumberField shows the current page.
        CurrentPage.Text = CStr(TextControl.Pages)
    End Sub

    Public Sub InsertPageNumber()
        Dim Dialog As New dlgPageNumbers()
        If Dialog.ShowDialog() = System.Windows.Forms.DialogResult.OK Then
            Dim PageNumberField1 As PageNumberField
            Dim ActiveHeaderFooter As HeaderFooter

            ' Any placement other than Header, including an empty choice, puts the number in the
            ' footer.
            Select Case Dialog.PlacementType

                Case "Header"
                    ' Adding all header and footer types to an empty collection makes sure GetItem
                    ' finds the requested one.
                    If TextControl.HeadersAndFooters.Count = 0 Then
                        TextControl.HeadersAndFooters.Add(HeaderFooterType.All)
                    End If
                    ActiveHeaderFooter = TextControl.HeadersAndFooters.GetItem(HeaderFooterType.Header)

                Case "Footer"
                    If TextControl.HeadersAndFooters.Count = 0 Then
                        TextControl.HeadersAndFooters.Add(HeaderFooterType.All)
                    End If
                    ActiveHeaderFooter = TextControl.HeadersAndFooters.GetItem(HeaderFooterType.Footer)
                Case Else
                    If TextControl.HeadersAndFooters.Count = 0 Then
                        TextControl.HeadersAndFooters.Add(HeaderFooterType.All)

                    End If
                    ActiveHeaderFooter = TextControl.HeadersAndFooters.GetItem(HeaderFooterType.Footer)
            End Select

            ' The header or footer must be active before its Selection can be used to insert text
            ' and fields.
            ActiveHeaderFooter.Activate()

            Select Case Dialog.NumberType
                Case "Arabic"
                    PageNumberField1 = New PageNumberField(1, NumberFormat.Arabic)
                    ' The two captions are written with a separating space, and the caret is then
                    ' placed right after the first caption so the page-number field goes there.
                    ActiveHeaderFooter.Selection.Text = Dialog.FirstText & " " & Dialog.SecondText & " "
                    ActiveHeaderFooter.Selection.Start = Dialog.FirstText.Length

                    ActiveHeaderFooter.PageNumberFields.Add(PageNumberField1)
                    ' The caret is then moved past the second caption so the total-page field is
                    ' added after it; with captions "Page" and "of" the starts are 4 and then 10.
                    ActiveHeaderFooter.Selection.Start = Dialog.FirstText.Length + Dialog.SecondText.Length + 4

                    ActiveHeaderFooter.TextFields.Add(CurrentPage)
                Case "SmallRoman"
                    PageNumberField1 = New PageNumberField(1, NumberFormat.SmallRoman)
                    ' Roman and letter formats write only the first caption plus three spaces and
                    ' set the caret two characters past it, inside the padding; no total-page
                    ' field is added in these branches.
                    ActiveHeaderFooter.Selection.Text = Dialog.FirstText & "   "
                    ActiveHeaderFooter.Selection.Start = Dialog.FirstText.Length + 2
                    ActiveHeaderFooter.PageNumberFields.Add(PageNumberField1)


                Case "LargeRoman"
                    PageNumberField1 = New PageNumberField(1, NumberFormat.LargeRoman)
                    ActiveHeaderFooter.Selection.Text = Dialog.FirstText & "   "
                    ActiveHeaderFooter.Selection.Start = Dialog.FirstText.Length + 2
                    ActiveHeaderFooter.PageNumberFields.Add(PageNumberField1)

                Case "Letters"
                    PageNumberField1 = New PageNumberField(1, NumberFormat.Letters)
                    ActiveHeaderFooter.Selection.Text = Dialog.FirstText & "   "
                    ActiveHeaderFooter.Selection.Start = Dialog.FirstText.Length + 2
                    ActiveHeaderFooter.PageNumberFields.Add(PageNumberField1)

                Case "CapitalLetters"
                    PageNumberField1 = New PageNumberField(1, NumberFormat.CapitalLetters)
                    ActiveHeaderFooter.Selection.Text = Dialog.FirstText & "   "
                    ActiveHeaderFooter.Selection.Start = Dialog.FirstText.Length + 2
                    ActiveHeaderFooter.PageNumberFields.Add(PageNumberField1)

                Case Else

                    ' Unknown number types fall back to the same Arabic layout with the total-page
                    ' field.
                    PageNumberField1 = New PageNumberField(1, NumberFormat.Arabic)
                    ActiveHeaderFooter.Selection.Text = Dialog.FirstText & " " & Dialog.SecondText & " "
                    ActiveHeaderFooter.Selection.Start = Dialog.FirstText.Length
                    ActiveHeaderFooter.PageNumberFields.Add(PageNumberField1)
                    ActiveHeaderFooter.Selection.Start = Dialog.FirstText.Length + Dialog.SecondText.Length + 4
                    ActiveHeaderFooter.TextFields.Add(CurrentPage)
            End Select

            'deactivate the HeaderFooter object        
            ActiveHeaderFooter.Deactivate()

            ' From here on, every Changed event keeps the total-page field current.
            PageNumbersInitialized = True

            UpdatePageNumber()

        End If


        Dialog.Dispose()


    End Sub

#End Region

#Region "Header & Footer"

    Public Sub Header()
        Dim tmp As New dlgHeaderFooter
        tmp.Text = "Header"
        ' Headers and footers are only visible in page view, so the view is switched before
        ' activating one.
        If TextControl.ViewMode <> ViewMode.PageView Then
            TextControl.ViewMode = ViewMode.PageView
        End If
        If TextControl.HeadersAndFooters.Count = 0 Then
            TextControl.HeadersAndFooters.Add(HeaderFooterType.All)
        End If
        ' The caret's page decides which header is edited: the first-page header on page 1 and the
        ' regular header elsewhere.
        If TextControl.InputPosition.Page = 1 Then
            With TextControl.HeadersAndFooters.GetItem(HeaderFooterType.FirstPageHeader)
                .Activate()
            End With

        Else
            With TextControl.HeadersAndFooters.GetItem(HeaderFooterType.Header)
                .Activate()
            End With
        End If
    End Sub
    Public Sub Footer()
        Dim tmp As New dlgHeaderFooter
        tmp.Text = "Footer"

        ' The footer is only created and activated when the user confirms the dialog.
        If tmp.ShowDialog = DialogResult.OK Then

            If TextControl.HeadersAndFooters.Count = 0 Then
                TextControl.HeadersAndFooters.Add(HeaderFooterType.All)
            End If
            ' On page 1 the first-page footer is edited, on other pages the regular footer.
            If TextControl.InputPosition.Page = 1 Then
                With TextControl.HeadersAndFooters.GetItem(HeaderFooterType.FirstPageFooter)
                    .Activate()
                End With
            Else
                With TextControl.HeadersAndFooters.GetItem(HeaderFooterType.Footer)
                    .Activate()
                End With
            End If


        End If
        tmp.Dispose()


    End Sub

    Public Sub HeaderAttributes()
        ' The settings dialog is only offered once at least one header or footer exists.
        If TextControl.HeadersAndFooters.Count = 0 Then
            Exit Sub
        End If

        Try
            Using tmp As New dlgHeaderSettings
                tmp.tx = TextControl
                tmp.ShowDialog()
            End Using
        Catch ex As Exception

        End Try

    End Sub
    Public Sub HeaderFooterDialog()
        Try
            HeaderAttributes()
        Catch ex As Exception

        End Try

    End Sub

#End Region


    Public Sub TableGridLines()
        ' Toggles the on-screen grid lines for all tables in the document.
        TextControl.Tables.GridLines = Not TextControl.Tables.GridLines
    End Sub
    Public Sub TableProperties()
        Try
            ' Exceptions, such as when the caret is not inside a table, are ignored.
            TextControl.TableFormatDialog()
        Catch ex As Exception

        End Try

    End Sub
    Public Sub TableColumnLeftInsert()
        ' Tables.GetItem returns the table at the input position; Before and After are relative to
        ' the column containing the caret.
        TextControl.Tables.GetItem.Columns.Add(TableAddPosition.Before)
    End Sub
    Public Sub TableColumnRightInsert()
        TextControl.Tables.GetItem.Columns.Add(TableAddPosition.After)
    End Sub
    Public Sub TableDelete()
        ' Removes the table at the current input position.
        TextControl.Tables.Remove()
    End Sub
    Public Sub TableInsert()
        Dim t As New dlgInsertTable
        t.tx = TextControl
        t.ShowDialog()
        t.Dispose()
    End Sub
    Public Sub TableRowInsertAbove()
        ' Adds one row relative to the row containing the caret.
        TextControl.Tables.GetItem.Rows.Add(TableAddPosition.Before, 1)
    End Sub
    Public Sub TableRowInsertBelow()
        TextControl.Tables.GetItem.Rows.Add(TableAddPosition.After, 1)
    End Sub
    Public Sub TableSelect()
        TextControl.Tables.GetItem.Select()
    End Sub
    Public Sub TableCellSelect()

        TextControl.Tables.GetItem.Cells.GetItem.Select()

    End Sub
    Public Sub TableRowSelect()
        TextControl.Tables.GetItem.Rows.GetItem.Select()
    End Sub
    Public Sub TableSplitAbove()

        ' Splits the current table at the caret's row, creating the new table before or after that
        ' point.
        TextControl.Tables.GetItem.Split(TableAddPosition.Before)

    End Sub
    Public Sub TableSplitBelow()

        TextControl.Tables.GetItem.Split(TableAddPosition.After)

    End Sub

    Public Sub TableDeleteColumn()

        TextControl.Tables.GetItem.Columns.Remove()

    End Sub
    Public Sub TableDeleteRow()

        TextControl.Tables.GetItem.Rows.Remove()

    End Sub

    Public Sub SpellCheck()
        Dim text As String = ""
        ' The document is exported as plain text so the spell checker works on characters only.
        TextControl.Save(text, StringStreamType.PlainText)
        ' Carriage returns are removed so each line break counts once in the checked string,
        ' because BadWord uses the checker's offsets directly as editor selection positions.
        text = text.Replace(vbCr, "")


        ' The check runs through the spell checker's dialog, which raises the BadWord,
        ' DialogAction, Changed and Complete events below while it runs.
        C1Spell1.CheckString(text, C1.Win.C1Spell.BadWordDialogEnum.NoSuggestionsBox)

        C1Spell1.Clear()

    End Sub

    Private Sub C1Spell1_BadWord(ByVal sender As Object, ByVal e As C1.Win.C1Spell.BadWordEventArgs) Handles C1Spell1.BadWord
        ' Selecting the flagged word lets the user see it in context and lets Changed replace it
        ' through the selection.
        TextControl.Selection.Start = CInt(C1Spell1.SelStart)
        TextControl.Selection.Length = CInt(C1Spell1.SelLength)
    End Sub
    Private Sub C1Spell1_Changed(ByVal sender As Object, ByVal e As System.EventArgs) Handles C1Spell1.Changed
        '	Replaces selected word with the word in the spell dialog. 
        '	All occurrences of the word in the SpellCheck dialog are replaced. 
        Dim position As Integer = 0
        Dim selstart As Integer = 0

        If ChangeAllFlag = True Then
            ' For Change All, this relies on DialogAction having set the flag before Changed
            ' fires; each case-sensitive Find match is selected and overwritten.
            position = TextControl.Find(C1Spell1.CheckWord, selstart, FindOptions.MatchCase)

            While position <> -1
                TextControl.Selection.Text = C1Spell1.DialogChangedWord ' Replaces selected word with the word in the spell dialog. 

                ' The search resumes after the inserted replacement, so a replacement that
                ' contains the original word is not found again in a loop.
                selstart = position + C1Spell1.DialogChangedWord.Length
                position = TextControl.Find(C1Spell1.CheckWord, selstart, FindOptions.MatchCase)
            End While

            ' The flag is reset so the next single Change replaces only the current selection.
            ChangeAllFlag = False
        Else
            TextControl.Selection.Text = C1Spell1.DialogChangedWord ' Replaces selected word with the word in the spell dialog. 
        End If
    End Sub

    Private Sub C1Spell1_Complete(ByVal sender As Object, ByVal e As C1.Win.C1Spell.CompleteEventArgs) Handles C1Spell1.Complete

        If e.Cancelled Then
            XtraMessageBox.Show("Spelling Check has been cancelled.")
        Else
            XtraMessageBox.Show("Spelling Check has completed successfully.")
        End If

    End Sub

    Private Sub C1Spell1_DialogAction(ByVal sender As Object, ByVal e As C1.Win.C1Spell.DialogActionEventArgs) Handles C1Spell1.DialogAction

        ' Only Change All is recorded; every other action leaves the flag unchanged, so Changed
        ' replaces just the current word.
        If e.Action = C1.Win.C1Spell.DialogActionEnum.ChangeAll Then
            ChangeAllFlag = True
        End If

    End Sub

    Private Sub TextControl_TextFieldClicked(ByVal sender As Object, ByVal e As TXTextControl.TextFieldEventArgs) Handles TextControl.TextFieldClicked

    End Sub

    Private Sub TextControl_TextFieldDeleted(ByVal sender As Object, ByVal e As TXTextControl.TextFieldEventArgs) Handles TextControl.TextFieldDeleted

    End Sub
End Class
