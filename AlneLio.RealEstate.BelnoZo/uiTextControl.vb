' Wraps a TX Text Control editor in a DevExpress user control and exposes its editing, formatting,
' table, image, header/footer, printing and file operations as simple public methods for a host
' form. The constructor links the rulers and status bar and hands the editor to a FileHandler,
' which then carries out opening, save-as and PDF export. Page numbering shares the CurrentPage
' text field between InsertPageNumber, which places it, and the Changed handler, which refreshes
' its text once PageNumbersInitialized is set. Drag-and-drop from a DevExpress tree list inserts
' text fields, using the DPI captured in Paint to map the cursor into the document. Spell checking
' sends plain text to a C1Spell component whose events select and replace words in the editor,
' with ChangeAllFlag carrying the Change All choice from one event to the next.
Imports AlneLio.RealEstate.Data
Imports AlneLio.RealEstate.Data.HelperClasses
Imports AlneLio.RealEstate.Data.EntityClasses
Imports AlneLio.RealEstate.Data.FactoryClasses

Imports DevExpress.XtraEditors
Imports TXTextControl


Partial Public Class uiTextControl

    Inherits DevExpress.XtraEditors.XtraUserControl


    ''' <summary>
    ''' Receives the editor in the constructor; OpenFile, SaveAs and PDF go through it, and its
    ''' DocumentDirty and DocumentFileName values drive the save prompt in OpenFile.
    ''' </summary>
    Private FileHandler1 As New FileHandler

    Private ActiveHeaderFooter As TXTextControl.HeaderFooter
    ''' <summary>
    ''' One text field reused as the total page count display; the Arabic branches of
    ''' InsertPageNumber place it, and UpdatePageNumber rewrites its text.
    ''' </summary>
    Private CurrentPage As New TXTextControl.TextField
    Private HeaderText As New TXTextControl.TextField
    Private FooterText As New TXTextControl.TextField

    ''' <summary>
    ''' Screen resolution in dots per inch, set only by the Paint handler and read by DragOver; both
    ''' stay zero until the control has painted once.
    ''' </summary>
    Private dpiX As Single
    Private dpiY As Single
    ''' <summary>
    ''' Stays False until a page-number dialog has been confirmed; until then Changed events skip
    ''' UpdatePageNumber.
    ''' </summary>
    Private PageNumbersInitialized As Boolean
    ''' <summary>
    ''' Set by DialogAction when Change All is chosen and cleared by the Changed handler after it
    ''' has replaced every occurrence, so it covers a single spell-check change.
    ''' </summary>
    Private ChangeAllFlag As Boolean
   

    Public Sub New()
        MyBase.new()
        ' This call is required by the Windows Form Designer.
        InitializeComponent()

        Me.TextControl.RulerBar = RulerBar1
        Me.TextControl.VerticalRulerBar = RulerBar2
        Me.TextControl.StatusBar = StatusBar1

        ' CreateControl runs after the rulers and status bar are assigned, so the editor is
        ' created with them already linked.
        Me.TextControl.CreateControl()

        ' assign textcontrol
        Me.FileHandler1.TextControl = TextControl
    End Sub

    ''' <summary>
    ''' The getter serialises the whole document to an RTF string; the setter loads RTF but ignores
    ''' an empty string, so the current content stays rather than being cleared.
    ''' </summary>
    Public Property RTFControlText() As String
        Get
            Dim Text As String = ""
            TextControl.Save(Text, StringStreamType.RichTextFormat)
            Return Text
        End Get
        Set(ByVal value As String)
            Dim Text As String = value
            If Not Text = "" Then
                TextControl.Load(Text, StringStreamType.RichTextFormat)
            End If
        End Set
    End Property

    ''' <summary>
    ''' Round-trips the document as a byte array in TX Text Control's internal Unicode format;
    ''' unlike the RTF setter, there is no empty-value check.
    ''' </summary>
    Public Property InternalControlText() As Byte()
        Get
            Dim Text As Byte()
            TextControl.Save(Text, BinaryStreamType.InternalUnicodeFormat)
            Return Text
        End Get
        Set(ByVal value As Byte())
            Dim Text As Byte() = value
            TextControl.Load(Text, BinaryStreamType.InternalUnicodeFormat)
        End Set
    End Property


    ''' <summary>
    ''' Writes to the given path in the internal Unicode format; a failure shows the full exception
    ''' text in a message box and is not passed on to the caller.
    ''' </summary>
    Public Sub SaveDocument(ByVal path As String)
        Try
            TextControl.Save(path, StreamType.InternalUnicodeFormat)

        Catch ex As Exception
            XtraMessageBox.Show(ex.ToString, "Error Saving Document")
        End Try
    End Sub

    ''' <summary>
    ''' Gives the host direct access to the wrapped editor for operations this control does not
    ''' wrap.
    ''' </summary>
    Public Property TXTextControl() As TextControl
        Get
            Return TextControl
        End Get
        Set(ByVal Value As TextControl)
            TextControl = Value
        End Set
    End Property

    ''' <summary>
    ''' Print and PrintPreview pass DocumentName straight to the editor and show failures in a
    ''' message box instead of throwing.
    ''' </summary>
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
            Me.FileHandler1.FileSaveAs()
        Catch ex As Exception
            XtraMessageBox.Show(ex.Message, "Save Error")
        End Try
    End Sub

    ''' <summary>
    ''' Chr(12) is the form-feed character; written into the selection, it replaces any selected
    ''' text and acts as a page break.
    ''' </summary>
    Public Sub InsertPage()
        TextControl.Selection.Text = Chr(12)
    End Sub


    ''' <summary>
    ''' DraftView shows continuous text, while PageView shows laid-out pages, which Header switches
    ''' to before editing headers.
    ''' </summary>
    Public Sub ViewNormal()
        TextControl.ViewMode = ViewMode.DraftView
    End Sub

    Public Sub ViewPage()
        TextControl.ViewMode = ViewMode.PageView
    End Sub

    ''' <summary>
    ''' Errors from this dialog are swallowed without a message, as in the image, text frame, header
    ''' and table property dialogs.
    ''' </summary>
    Public Sub StyleDialog()
        Try
            TextControl.FormattingStylesDialog()
        Catch ex As Exception
        End Try
    End Sub

    Public Sub PDF()
        Try
            ' FileHandler1 is shared with the options dialog, and SavePDF runs only when that
            ' dialog closes with OK.
            Dim pdfDialog As New dlgPdfOptions(Me.FileHandler1)
            If pdfDialog.ShowDialog = Windows.Forms.DialogResult.OK Then
                Me.FileHandler1.SavePDF()
            End If
            pdfDialog.Dispose()
        Catch ex As Exception
            XtraMessageBox.Show(ex.Message, "Save Error")
        End Try
    End Sub

    Private Sub TextControl_Changed(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TextControl.Changed
        ' Refreshes the page count on each edit, but only after InsertPageNumber has placed
        ' CurrentPage in a header or footer.
        If PageNumbersInitialized = True Then
            UpdatePageNumber()
        End If
    End Sub

    Public Sub OpenFile()
        'Check if dirty and prompt for save state if needed
        If FileHandler1.DocumentDirty = True Then
            Dim result As DialogResult = MessageBox.Show("Save changes to " & Me.Text & "?", "Question", MessageBoxButtons.YesNoCancel)
            If result = Windows.Forms.DialogResult.Yes Then
                Me.FileHandler1.FileSave()
                ' Yes runs FileSave, and a DocumentFileName that is still empty afterwards counts
                ' as a failed save, so the open is abandoned and unsaved text is not replaced; No
                ' goes straight to FileOpen.
                If FileHandler1.DocumentFileName = "" Then
                    'they couldn't save so get out of here
                    Exit Sub
                End If
            ElseIf result = Windows.Forms.DialogResult.Cancel Then
                Exit Sub
            End If
        End If

        Me.FileHandler1.FileOpen()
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
        Dim hide As New dlgHyperLink
        ' The hyperlink dialog works on the editor directly through its tx field.
        hide.tx = TextControl
        hide.ShowDialog()
        hide.Dispose()
    End Sub

    Public Sub Zoom(ByVal percentage As Integer)
        ' The percentage goes to ZoomFactor unchecked, so 100 means actual size.
        TextControl.ZoomFactor = percentage
    End Sub

    'Image Stuff
    Public Sub NewImage()
        Dim newImg As New TXTextControl.Image
        ' SaveAsReference keeps a reference to the image file in saved documents instead of
        ' embedding the image data.
        newImg.SaveMode = ImageSaveMode.SaveAsReference
        TextControl.Images.Add(newImg, HorizontalAlignment.Left, -1, ImageInsertionMode.InsertingInline)
    End Sub

    Public Sub ImageDialog()
        Try
            TextControl.ImageAttributesDialog()
        Catch ex As Exception
        End Try
    End Sub
    'end image

    'textframe
    Public Sub NewTextFrame()
        ' TX Text Control measures frame sizes in twips, so at 1440 twips per inch 2000 by 1000
        ' gives a frame of roughly 1.39 by 0.69 inches.
        Const fWidth As Integer = 2000
        Const fHeight As Integer = 1000

        Dim newTextFrameSize As New Size(fWidth, fHeight)
        Dim newFrame As New TXTextControl.TextFrame(newTextFrameSize)
        TextControl.TextFrames.Add(newFrame, HorizontalAlignment.Left, -1, TextFrameInsertionMode.InsertingInline)
    End Sub

    Public Sub TextFrameDialog()
        Try
            TextControl.TextFrameAttributesDialog()
        Catch ex As Exception
        End Try
    End Sub
    'end textframe

    Public Sub AddTextField(ByVal text As String)
        Dim tf As New TextField(text)
        ' ShowActivated highlights the field while the caret is in it, and DoubledInputPosition
        ' gives the caret a stop on each side so text can be typed next to the field; Focus
        ' returns keyboard input to the editor after a drop.
        tf.ShowActivated = True
        tf.DoubledInputPosition = True

        TextControl.TextFields.Add(tf)

        TextControl.Focus()
    End Sub


    Private Sub TextControl_DragDrop(ByVal sender As Object, ByVal e As System.Windows.Forms.DragEventArgs) Handles TextControl.DragDrop
        ' Inserts the first-column display text of the dragged tree-list node as a text field at
        ' the input position that DragOver last set.
        Dim node As DevExpress.XtraTreeList.Nodes.TreeListNode = GetDragNode(e.Data)
        If node IsNot Nothing Then
            AddTextField(node.GetDisplayText(0))
        End If
    End Sub

    Private Function GetDragNode(ByVal data As System.Windows.Forms.IDataObject) As DevExpress.XtraTreeList.Nodes.TreeListNode
        ' TryCast yields Nothing when the payload is not a TreeListNode, and the drop handler
        ' checks for that.
        Return TryCast(data.GetData(GetType(DevExpress.XtraTreeList.Nodes.TreeListNode)), DevExpress.XtraTreeList.Nodes.TreeListNode)
    End Function

    Private Sub TextControl_DragEnter(ByVal sender As Object, ByVal e As System.Windows.Forms.DragEventArgs) Handles TextControl.DragEnter
        ' Only tree-list node payloads are given an effect; other drags keep None and cannot be
        ' dropped.
        If e.Data.GetDataPresent(GetType(DevExpress.XtraTreeList.Nodes.TreeListNode)) Then
            e.Effect = DragDropEffects.All
        End If
    End Sub

    Private Sub TextControl_DragOver(ByVal sender As Object, ByVal e As System.Windows.Forms.DragEventArgs) Handles TextControl.DragOver
        Dim position As New Point
        Dim yDrop As Integer = TextControl.ScrollLocation.Y
        Dim xDrop As Integer = TextControl.ScrollLocation.X
        position = TextControl.PointToClient(New Point(e.X, e.Y))

        ' Converts client pixels to twips and adds the scroll offset; at 96 dpi the factor is
        ' 1440/96 = 15, so a cursor 40 pixels in with a horizontal scroll of 300 gives 40*15+300 =
        ' 900; CInt rounds the factor to a whole number.
        position.X = position.X * CInt(1440.0F / dpiX) + xDrop
        position.Y = position.Y * CInt(1440.0F / dpiY) + yDrop

        ' Moving the input position during the drag makes the caret follow the cursor, so the drop
        ' lands where the cursor is.
        TextControl.InputPosition = New InputPosition(position)

        TextControl.Focus()
    End Sub


    Private Sub uiTextControl_Paint(ByVal sender As System.Object, ByVal e As System.Windows.Forms.PaintEventArgs) Handles Me.Paint
        Dim g As Graphics
        g = e.Graphics
        ' Stores the DPI of the control's paint surface for the pixel-to-twip conversion in
        ' DragOver.
        dpiX = g.DpiX
        dpiY = g.DpiY
    End Sub

    Public Property CurrentFontName() As String
        Get
            ' The font and colour properties read and write the current selection, so they act on
            ' the selected text or on text typed next at the caret.
            Return TextControl.Selection.FontName
        End Get
        Set(ByVal Value As String)
            TextControl.Selection.FontName = Value
        End Set
    End Property

    Public Property FontColor() As System.Drawing.Color
        Get
            Return TextControl.Selection.ForeColor
        End Get
        Set(ByVal value As Color)
            TextControl.Selection.ForeColor = value

        End Set
    End Property

    Public Property FontBackgroundColor() As System.Drawing.Color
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
        ' Sets the list type for the paragraphs in the selection; BulletsNumber does the same with
        ' Arabic numbering.
        TextControl.Selection.ListFormat.Type = ListType.Bullet
    End Sub

    Public Sub BulletsNumber()
        TextControl.Selection.ListFormat.Type = ListType.ArabicNumbers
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
        ' FontBold and FontItalics toggle from the selection's current value, so each call
        ' reverses the previous one.
        TextControl.Selection.Bold = Not (TextControl.Selection.Bold)
    End Sub

    Public Sub FontItalics()
        TextControl.Selection.Italic = Not (TextControl.Selection.Italic)
    End Sub

    Public Sub Underline()
        ' The underline toggles between Single and None. Any state other than Single,
        ' including a mixed selection, is switched to it.
        If CInt(TextControl.Selection.Underline) = FontUnderlineStyle.Single Then
            TextControl.Selection.Underline = FontUnderlineStyle.None
        Else
            TextControl.Selection.Underline = FontUnderlineStyle.Single
        End If
    End Sub

    Private Sub UpdatePageNumber()
        ' Shows the total page count, not the number of the page the field sits on; the per-page
        ' number comes from the PageNumberField.
        CurrentPage.Text = CStr(TextControl.Pages)
    End Sub

    Public Sub InsertPageNumber()
        ' Uses the dialog's PlacementType, NumberType, FirstText and SecondText; a set of headers
        ' and footers for all pages is created if none exists, "Header" targets the odd-page
        ' header, and any other placement targets the odd-page footer.
        Dim PageDialog As New dlgPageNumbers
        If PageDialog.ShowDialog = Windows.Forms.DialogResult.OK Then
            Dim PageNumber As TXTextControl.PageNumberField
            Dim HeadFoot As TXTextControl.HeaderFooter

            'Set headerfooter object
            Select Case PageDialog.PlacementType
                Case "Header"
                    If TextControl.HeadersAndFooters.Count = 0 Then
                        'if count=0 then there is no header footer activated currently
                        TextControl.HeadersAndFooters.Add(HeaderFooterType.AllPages)
                    End If
                    HeadFoot = TextControl.HeadersAndFooters.GetItem(HeaderFooterType.HeaderOddPages)
                Case "Footer"
                    If TextControl.HeadersAndFooters.Count = 0 Then
                        'if count=0 then there is no header footer activated currently
                        TextControl.HeadersAndFooters.Add(HeaderFooterType.AllPages)
                    End If
                    HeadFoot = TextControl.HeadersAndFooters.GetItem(HeaderFooterType.FooterOddPages)
                Case Else
                    If TextControl.HeadersAndFooters.Count = 0 Then
                        'if count=0 then there is no header footer activated currently
                        TextControl.HeadersAndFooters.Add(HeaderFooterType.AllPages)
                    End If
                    HeadFoot = TextControl.HeadersAndFooters.GetItem(HeaderFooterType.FooterOddPages)
            End Select
            ' Activate makes this header or footer the target of the Selection edits below, until
            ' Deactivate returns editing to the main text.
            HeadFoot.Activate()

            'Assign numbering type
            Select Case PageDialog.NumberType
                Case "Arabic"
                    ' With FirstText "Page" and SecondText "of", the text written is "Page of ";
                    ' the page number field goes at offset 4, right after "Page", and the caret
                    ' then moves to 4+2+4 = 10, where CurrentPage is added to show the total.
                    PageNumber = New PageNumberField(1, NumberFormat.ArabicCharacters)
                    HeadFoot.Selection.Text = PageDialog.FirstText & " " & PageDialog.SecondText & " "
                    HeadFoot.Selection.Start = PageDialog.FirstText.Length
                    HeadFoot.PageNumberFields.Add(PageNumber)
                    HeadFoot.Selection.Start = PageDialog.FirstText.Length + PageDialog.SecondText.Length + 4
                    HeadFoot.TextFields.Add(CurrentPage)
                Case "SmallRoman"
                    ' The Roman and letter formats write FirstText plus three spaces and place the
                    ' number at FirstText.Length+2, so "Page" puts it at 6, between the second and
                    ' third space; no total count field is added.
                    PageNumber = New PageNumberField(1, NumberFormat.SmallRomanCharacters)
                    HeadFoot.Selection.Text = PageDialog.FirstText & "   "
                    HeadFoot.Selection.Start = PageDialog.FirstText.Length + 2
                    HeadFoot.PageNumberFields.Add(PageNumber)
                Case "LargeRoman"
                    PageNumber = New PageNumberField(1, NumberFormat.LargeRomanCharacters)
                    HeadFoot.Selection.Text = PageDialog.FirstText & "   "
                    HeadFoot.Selection.Start = PageDialog.FirstText.Length + 2
                    HeadFoot.PageNumberFields.Add(PageNumber)
                Case "Letters"
                    PageNumber = New PageNumberField(1, NumberFormat.SmallLetters)
                    HeadFoot.Selection.Text = PageDialog.FirstText & "   "
                    HeadFoot.Selection.Start = PageDialog.FirstText.Length + 2
                    HeadFoot.PageNumberFields.Add(PageNumber)
                Case "CapitalLetters"
                    PageNumber = New PageNumberField(1, NumberFormat.LargeLetters)
                    HeadFoot.Selection.Text = PageDialog.FirstText & "   "
                    HeadFoot.Selection.Start = PageDialog.FirstText.Length + 2
                    HeadFoot.PageNumberFields.Add(PageNumber)
                Case Else
                    ' An unrecognised NumberType gets the same layout as Arabic.
                    PageNumber = New PageNumberField(1, NumberFormat.ArabicCharacters)
                    HeadFoot.Selection.Text = PageDialog.FirstText & " " & PageDialog.SecondText & " "
                    HeadFoot.Selection.Start = PageDialog.FirstText.Length
                    HeadFoot.PageNumberFields.Add(PageNumber)
                    HeadFoot.Selection.Start = PageDialog.FirstText.Length + PageDialog.SecondText.Length + 4
                    HeadFoot.TextFields.Add(CurrentPage)
            End Select
            HeadFoot.Deactivate()
            ' Setting the flag enables refreshes on later edits, and the immediate
            ' UpdatePageNumber fills CurrentPage now instead of waiting for the next change.
            PageNumbersInitialized = True
            UpdatePageNumber()
        End If
        PageDialog.Dispose()
    End Sub

    Public Sub Header()
        Dim headerDialog As New dlgHeaderFooter
        headerDialog.Text = "Header"

        ' Headers are edited in page layout, so the view is forced to PageView and a set of
        ' headers and footers for all pages is created if none exists.
        If TextControl.ViewMode <> ViewMode.PageView Then
            TextControl.ViewMode = ViewMode.PageView
        End If

        If TextControl.HeadersAndFooters.Count = 0 Then
            TextControl.HeadersAndFooters.Add(HeaderFooterType.AllPages)
        End If

        ' On page 1 the first-page header is activated, and on any other page the odd-page header;
        ' it is left active so the user can type into it.
        If TextControl.InputPosition.Page = 1 Then
            Dim HeadFoot As TXTextControl.HeaderFooter
            HeadFoot = TextControl.HeadersAndFooters.GetItem(HeaderFooterType.HeaderFirstPage)
            HeadFoot.Activate()
            HeadFoot = Nothing
        Else
            Dim HeadFoot As TXTextControl.HeaderFooter
            HeadFoot = TextControl.HeadersAndFooters.GetItem(HeaderFooterType.HeaderOddPages)
            HeadFoot.Activate()
            HeadFoot = Nothing
        End If

    End Sub

    Public Sub Footer()
        Dim footerDialog As New dlgHeaderFooter
        footerDialog.Text = "Footer"

        If footerDialog.ShowDialog = Windows.Forms.DialogResult.OK Then
            ' Runs only after the dialog closes with OK; like Header, it picks the first-page
            ' footer on page 1 and the odd-page footer elsewhere and leaves it active.
            If TextControl.HeadersAndFooters.Count = 0 Then
                'if count=0 then there is no header footer activated currently
                TextControl.HeadersAndFooters.Add(HeaderFooterType.AllPages)
            End If
            If TextControl.InputPosition.Page = 1 Then
                'first page
                Dim HeadFoot As TXTextControl.HeaderFooter
                HeadFoot = TextControl.HeadersAndFooters.GetItem(HeaderFooterType.FooterFirstPage)
                HeadFoot.Activate()
                HeadFoot = Nothing
            Else
                'odd page
                Dim HeadFoot As TXTextControl.HeaderFooter
                HeadFoot = TextControl.HeadersAndFooters.GetItem(HeaderFooterType.FooterOddPages)
                HeadFoot.Activate()
                HeadFoot = Nothing
            End If
        End If
        footerDialog.Dispose()
    End Sub

    Public Sub HeaderAttributes()
        ' Without any header or footer there is nothing to configure, so no dialog opens; the
        ' settings dialog edits the editor through its tx field.
        If TextControl.HeadersAndFooters.Count = 0 Then
            Exit Sub
        End If
        Try
            Dim settings As New dlgHeaderSettings
            settings.tx = TextControl
            settings.ShowDialog()
            settings.Dispose()
        Catch ex As Exception
        End Try
    End Sub

    Public Sub HeaderFooterDialog()
        Try
            Me.HeaderAttributes()
        Catch ex As Exception

        End Try
    End Sub

    Public Sub TableGridLines()
        ' Toggles the on-screen gridlines for tables from their current setting.
        TextControl.Tables.GridLines = Not (TextControl.Tables.GridLines)
    End Sub

    Public Sub TableProperties()
        Try
            TextControl.TableFormatDialog()
        Catch ex As Exception
        End Try
    End Sub

    Public Sub TableColumnLeftInsert()
        ' These table commands act on Tables.GetItem, the table at the input position, with Before
        ' and After relative to the current column or row.
        TextControl.Tables.GetItem.Columns.Add(TableAddPosition.Before)
    End Sub

    Public Sub TableColumnRightInsert()
        TextControl.Tables.GetItem.Columns.Add(TableAddPosition.After)
    End Sub

    Public Sub TableDelete()
        TextControl.Tables.Remove()
    End Sub

    Public Sub TableInsert()
        Dim inserttable As New dlgInsertTable
        inserttable.tx = TextControl
        inserttable.ShowDialog()
        inserttable.Dispose()
    End Sub

    Public Sub TableRowInsertAbove()
        ' The count of 1 adds a single row.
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
        Dim lsText As String = ""
        TextControl.Save(lsText, StringStreamType.PlainText)
        ' Removing carriage returns leaves one character per line break, which keeps the offsets
        ' C1Spell reports in step with the Selection.Start positions set in BadWord; Clear resets
        ' the checker after the run.
        lsText = lsText.Replace(vbCr, "")
        C1Spell1.CheckString(lsText, C1.Win.C1Spell.BadWordDialogEnum.OKDialog)
        C1Spell1.Clear()
    End Sub

    Private Sub C1Spell1_BadWord(ByVal sender As Object, ByVal e As C1.Win.C1Spell.BadWordEventArgs) Handles C1Spell1.BadWord
        ' Selects the flagged word in the editor, so a following Changed event replaces exactly
        ' that word through Selection.Text.
        Me.TextControl.Selection.Start = Me.C1Spell1.SelStart
        Me.TextControl.Selection.Length = Me.C1Spell1.SelLength
    End Sub

    Private Sub C1Spell1_Changed(ByVal sender As Object, ByVal e As System.EventArgs) Handles C1Spell1.Changed
        'Using parts of the Dialog Action's code to fix the Change All Button in the Spell Control
        Dim lCheckStart As Integer = 0
        Dim nCurrentPos As Integer = 0

        If Me.ChangeAllFlag Then
            ' Change All searches whole words from position 0, with each match selected and then
            ' overwritten; for CheckWord "teh" found at 10 and replaced by "the", the search
            ' resumes at 13, past the new text, so a replacement is never matched again.
            lCheckStart = Me.TextControl.Find(Me.C1Spell1.CheckWord, nCurrentPos, FindOptions.WholeWord)
            Do Until lCheckStart = -1
                Me.TextControl.Selection.Text = Me.C1Spell1.DialogChangedWord
                nCurrentPos = lCheckStart + Me.C1Spell1.DialogChangedWord.Length
                lCheckStart = Me.TextControl.Find(Me.C1Spell1.CheckWord, nCurrentPos, FindOptions.WholeWord)
            Loop

            ' Cleared so the next single change replaces only the selection set in BadWord.
            Me.ChangeAllFlag = False

        Else
            ' A single change overwrites the word that BadWord selected.
            Me.TextControl.Selection.Text = Me.C1Spell1.DialogChangedWord
        End If

    End Sub

    Private Sub C1Spell1_Complete(ByVal sender As Object, ByVal e As C1.Win.C1Spell.CompleteEventArgs) Handles C1Spell1.Complete
        ' Reports whether the run was cancelled or finished.
        If e.Cancelled Then
            XtraMessageBox.Show("Spelling Check has been cancelled.")
        Else
            XtraMessageBox.Show("Spelling Check has completed successfully.")
        End If
    End Sub

    'Modified DialogAction Event handler
    Private Sub C1Spell1_DialogAction(ByVal sender As Object, ByVal e As C1.Win.C1Spell.DialogActionEventArgs) Handles C1Spell1.DialogAction
        'Using only the ChangeAll state to reimplement the ChangeAll Button
        If e.Action = C1.Win.C1Spell.DialogActionEnum.ChangeAll Then
            ' Only Change All is recorded here; the Changed handler reads the flag when the
            ' replacement word arrives.
            Me.ChangeAllFlag = True
        End If
    End Sub

End Class
