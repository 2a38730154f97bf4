' Stand-in for TX Text Control (namespace TXTextControl): TextControl, the word processor control of
' uiTextControl / uiTemplateTextControl (frmDocument, frmTemplate, frmCall, frmNote and their dialogs),
' built on RichTextBox. Documents load and save as RTF, plain text, or the internal format: an XML
' document holding the RTF and exact text of the body, headers and footers with their merge fields,
' page numbers, links, images, tables and text frames. Positions are 0-based, sizes in twips.
Imports System.ComponentModel
Imports System.Drawing
Imports System.IO
Imports System.Text.RegularExpressions
Imports System.Windows.Forms
Imports System.Xml.Linq

Namespace TXTextControl

    ''' <summary>
    ''' This control is a RichTextBox, so every RichTextBox member it does not shadow stays public
    ''' on it. TX Text Control's TextControl does not derive from RichTextBox.
    ''' </summary>
    <ToolboxItem(True)>
    Public Class TextControl
        Inherits RichTextBox

        Friend ReadOnly Tracker As PartTracker
        Private m_ViewMode As ViewMode = ViewMode.DraftView
        Private m_Zoom As Integer = 100
        Private m_RulerBar, m_VerticalRulerBar As RulerBar
        Private m_StatusBar As StatusBar
        Private ReadOnly UndoStates As New List(Of XElement)
        Private ReadOnly RedoStates As New Stack(Of XElement)
        Private State As XElement
        Private Restoring As Boolean
        Private Pending As Boolean

        Public Event Changed As EventHandler
        Public Event TextFieldClicked As EventHandler(Of TextFieldEventArgs)
        Public Event TextFieldDeleted As EventHandler(Of TextFieldEventArgs)

        Public ReadOnly Property Selection As Selection
        Public ReadOnly Property TextFields As TextFieldCollection
        Public ReadOnly Property HypertextLinks As HyperTextLinkCollection
        Public ReadOnly Property Images As ImageCollection
        Public ReadOnly Property Tables As TableCollection
        Public ReadOnly Property TextFrames As TextFrameCollection
        Public ReadOnly Property HeadersAndFooters As HeaderFooterCollection

        Public Sub New()
            AllowDrop = True
            HideSelection = False
            AcceptsTab = True
            Tracker = New PartTracker(Me)
            AddHandler Tracker.Removed, Sub(part) If TypeOf part Is TextField Then RaiseEvent TextFieldDeleted(Me, New TextFieldEventArgs(CType(part, TextField)))
            Selection = New Selection(Me)
            TextFields = New TextFieldCollection(Tracker)
            HypertextLinks = New HyperTextLinkCollection(Tracker)
            Images = New ImageCollection(Tracker)
            Tables = New TableCollection(Tracker)
            TextFrames = New TextFrameCollection(Me)
            HeadersAndFooters = New HeaderFooterCollection(Me)
        End Sub

#Region "Events"

        ''' <summary>Mono's RichTextBox drops the formatting of a document loaded before its handle exists: it is put back.</summary>
        Protected Overrides Sub CreateHandle()
            Dim keep As XElement = If(TextLength > 0, New XElement("State", New XAttribute("at", SelectionStart), EditorXml("Body", Me, Tracker)), Nothing)
            MyBase.CreateHandle()
            If keep IsNot Nothing Then Restore(keep)
        End Sub

        Protected Overrides Sub OnTextChanged(ByVal e As EventArgs)
            MyBase.OnTextChanged(e)
            ' The state is taken once the edit is done, so an edit of several steps is undone at once.
            If Not Restoring AndAlso Not Pending Then
                If IsHandleCreated Then
                    Pending = True
                    BeginInvoke(New MethodInvoker(AddressOf Remember))
                Else
                    Remember()
                End If
            End If
            RaiseEvent Changed(Me, e)
            UpdateBars()
        End Sub

        Protected Overrides Sub OnSelectionChanged(ByVal e As EventArgs)
            MyBase.OnSelectionChanged(e)
            UpdateBars()
        End Sub

        ' Ctrl+Z and Ctrl+Y go to this control's own Undo and Redo.
        Protected Overrides Sub OnKeyDown(ByVal e As KeyEventArgs)
            If e.Control AndAlso (e.KeyCode = Keys.Z OrElse e.KeyCode = Keys.Y) Then
                If e.KeyCode = Keys.Z Then Undo() Else Redo()
                e.Handled = True
                e.SuppressKeyPress = True
                Return
            End If
            MyBase.OnKeyDown(e)
        End Sub

        ' A field that is not editable takes no typing inside it.
        Protected Overrides Sub OnKeyPress(ByVal e As KeyPressEventArgs)
            Dim s As Integer = SelectionStart
            Dim t As Integer = SelectionStart + SelectionLength
            If Tracker.Parts.OfType(Of TextField)().Any(Function(f) Not f.Editable AndAlso f.Pos < t AndAlso s < f.Pos + f.Len) Then
                e.Handled = True
                Return
            End If
            MyBase.OnKeyPress(e)
        End Sub

        ' Going back to the text leaves an active header or footer.
        Protected Overrides Sub OnEnter(ByVal e As EventArgs)
            MyBase.OnEnter(e)
            For Each hf As HeaderFooter In HeadersAndFooters.Where(Function(h) h.Active)
                hf.Deactivate()
            Next
        End Sub

        Protected Overrides Sub OnMouseUp(ByVal e As MouseEventArgs)
            MyBase.OnMouseUp(e)
            Dim field As TextField = TextFields.GetItem()
            If field IsNot Nothing Then RaiseEvent TextFieldClicked(Me, New TextFieldEventArgs(field))
        End Sub

#End Region

#Region "View"

        Friend ReadOnly Property Dpi As Single
            Get
                If Not IsHandleCreated Then Return 96
                Using g As Graphics = CreateGraphics()
                    Return g.DpiX
                End Using
            End Get
        End Property

        Public Property ViewMode As ViewMode
            Get
                Return m_ViewMode
            End Get
            Set(ByVal value As ViewMode)
                m_ViewMode = value
                ApplyLayout()
                For Each hf As HeaderFooter In HeadersAndFooters
                    hf.Refresh()
                Next
            End Set
        End Property

        ''' <summary>Zoom in percent (10 to 400).</summary>
        Public Shadows Property ZoomFactor As Integer
            Get
                Return m_Zoom
            End Get
            Set(ByVal value As Integer)
                m_Zoom = Math.Max(10, Math.Min(400, value))
                MyBase.ZoomFactor = m_Zoom / 100.0F
                ApplyLayout()
            End Set
        End Property

        ' Page view wraps the text at the width of a printed page.
        Private Sub ApplyLayout()
            RightMargin = If(m_ViewMode = ViewMode.PageView, CInt(Printer.TextWidth / 100.0F * Dpi * m_Zoom / 100), 0)
            UpdateBars()
        End Sub

        Public Property RulerBar As RulerBar
            Get
                Return m_RulerBar
            End Get
            Set(ByVal value As RulerBar)
                m_RulerBar = value
                UpdateBars()
            End Set
        End Property

        Public Property VerticalRulerBar As RulerBar
            Get
                Return m_VerticalRulerBar
            End Get
            Set(ByVal value As RulerBar)
                m_VerticalRulerBar = value
                UpdateBars()
            End Set
        End Property

        Public Property StatusBar As StatusBar
            Get
                Return m_StatusBar
            End Get
            Set(ByVal value As StatusBar)
                m_StatusBar = value
                UpdateBars()
            End Set
        End Property

        Private Sub UpdateBars()
            For Each bar As RulerBar In New RulerBar() {m_RulerBar, m_VerticalRulerBar}
                If bar IsNot Nothing Then bar.SetScale(m_Zoom, Dpi)
            Next
            If m_StatusBar IsNot Nothing Then
                Dim p As InputPosition = InputPosition
                m_StatusBar.Text = String.Format("Page {0} of {1}   Line {2}   Column {3}   {4}%", p.Page, Pages, p.Line, p.Column, m_Zoom)
            End If
        End Sub

        ''' <summary>How far the view is scrolled, in twips.</summary>
        Public ReadOnly Property ScrollLocation As Point
            Get
                Dim origin As Point = GetPositionFromCharIndex(0)
                Return New Point(CInt(-origin.X * 1440 / Dpi), CInt(-origin.Y * 1440 / Dpi))
            End Get
        End Property

        ''' <summary>The input position; set from a point in twips of the document.</summary>
        Public Property InputPosition As InputPosition
            Get
                Dim index As Integer = SelectionStart
                Dim line As Integer = GetLineFromCharIndex(index)
                Return New InputPosition(PageOf(index), line + 1, index - GetFirstCharIndexFromLine(line) + 1)
            End Get
            Set(ByVal value As InputPosition)
                Dim origin As Point = GetPositionFromCharIndex(0)
                Dim p As New Point(CInt(value.Location.X * Dpi / 1440) + origin.X, CInt(value.Location.Y * Dpi / 1440) + origin.Y)
                [Select](GetCharIndexFromPosition(p), 0)
            End Set
        End Property

        ' Where each page begins: after a form feed, or where the text runs past a page's height.
        Friend Function PageStarts() As List(Of Integer)
            Dim starts As New List(Of Integer) From {0}
            Dim text As String = Me.Text
            Dim height As Single = Printer.TextHeight / 100.0F * Dpi * m_Zoom / 100
            Dim breaks As New SortedSet(Of Integer)
            For line As Integer = 1 To GetLineFromCharIndex(text.Length)
                breaks.Add(GetFirstCharIndexFromLine(line))
            Next
            Dim i As Integer = text.IndexOf(ChrW(12))
            While i >= 0
                breaks.Add(i + 1)
                i = text.IndexOf(ChrW(12), i + 1)
            End While
            Dim top As Integer = GetPositionFromCharIndex(0).Y
            For Each index As Integer In breaks
                If index <= 0 OrElse index > text.Length Then Continue For
                Dim y As Integer = GetPositionFromCharIndex(index).Y
                If text(index - 1) = ChrW(12) OrElse y - top >= height Then
                    starts.Add(index)
                    top = y
                End If
            Next
            Return starts
        End Function

        Friend Function PageOf(ByVal index As Integer) As Integer
            Return PageStarts().Where(Function(s) s <= index).Count()
        End Function

        ''' <summary>The number of pages of the document.</summary>
        Public ReadOnly Property Pages As Integer
            Get
                Return PageStarts().Count
            End Get
        End Property

        Public ReadOnly Property TextChars As TextCharCollection
            Get
                Return New TextCharCollection(TextLength)
            End Get
        End Property

        ''' <summary>The lines as shown (wrapped), not the paragraphs.</summary>
        Public Shadows ReadOnly Property Lines As LineCollection
            Get
                Return New LineCollection(GetLineFromCharIndex(TextLength) + 1)
            End Get
        End Property

#End Region

#Region "Load and save"

        Public Overloads Sub Save(ByRef data As String, ByVal type As StringStreamType)
            ' Every type but PlainText gives RTF here. TX Text Control writes HTML and its other
            ' string formats when asked.
            data = If(type = StringStreamType.PlainText, Text, RtfOf(Me))
        End Sub

        Public Overloads Sub Save(ByRef data As Byte(), ByVal type As BinaryStreamType)
            ' The type argument is ignored: every binary type gives the XML document. In TX Text
            ' Control, each BinaryStreamType has its own format, such as MS Word.
            data = System.Text.Encoding.UTF8.GetBytes(ToXml().ToString())
        End Sub

        Public Overloads Sub Save(ByVal path As String, ByVal type As StreamType)
            Select Case type
                Case StreamType.RichTextFormat : File.WriteAllText(path, RtfOf(Me))
                Case StreamType.PlainText : File.WriteAllText(path, Text)
                Case StreamType.AdobePDF
                    Dim pdf As New Printer(Me)
                    Printer.WritePdf(path, pdf.Render(), pdf.PdfText)
                ' HTML, Word and every other stream type not named above are written as the XML
                ' internal format. TX Text Control writes each of them in its own format.
                Case Else
                    Dim data As Byte() = Nothing
                    Save(data, BinaryStreamType.InternalUnicodeFormat)
                    File.WriteAllBytes(path, data)
            End Select
        End Sub

        Public Overloads Sub Load(ByVal data As String, ByVal type As StringStreamType)
            Clear()
            If type = StringStreamType.PlainText Then Text = data Else SetRtf(Me, data, Nothing)
            ForgetUndo()
        End Sub

        Public Overloads Sub Load(ByVal data As Byte(), ByVal type As BinaryStreamType)
            Dim text As String = System.Text.Encoding.UTF8.GetString(If(data, New Byte() {})).TrimStart(ChrW(&HFEFF))
            ' The type argument is ignored. Data that begins with "<" after a byte order mark and
            ' white space is read as the XML document, and anything else as RTF. TX Text Control
            ' reads each binary type in its own format.
            If text.TrimStart().StartsWith("<") Then
                LoadXml(XElement.Parse(text))
            Else
                Load(text, StringStreamType.RichTextFormat)
            End If
        End Sub

        Public Overloads Sub Load(ByVal path As String, ByVal type As StreamType)
            Select Case type
                Case StreamType.RichTextFormat : Load(File.ReadAllText(path), StringStreamType.RichTextFormat)
                Case StreamType.PlainText : Load(File.ReadAllText(path), StringStreamType.PlainText)
                Case Else : Load(File.ReadAllBytes(path), BinaryStreamType.InternalUnicodeFormat)
            End Select
        End Sub

        ''' <summary>Empties the document: text, fields, headers, footers and frames.</summary>
        Public Shadows Sub Clear()
            Tracker.Clear()
            HeadersAndFooters.Remove(HeaderFooterType.All)
            TextFrames.Clear()
            MyBase.Clear()
        End Sub

        Private Function ToXml() As XElement
            Dim doc As New XElement("TXDocument", EditorXml("Body", Me, Tracker))
            For Each hf As HeaderFooter In HeadersAndFooters
                Dim el As XElement = EditorXml("HeaderFooter", hf.Editor, hf.Tracker)
                el.Add(New XAttribute("type", hf.Type.ToString()), New XAttribute("distance", hf.Distance))
                doc.Add(el)
            Next
            For Each frame As TextFrame In TextFrames
                doc.Add(frame.ToXml())
            Next
            Return doc
        End Function

        Private Sub LoadXml(ByVal doc As XElement)
            Clear()
            LoadEditor(doc.Element("Body"), Me, Tracker)
            For Each el As XElement In doc.Elements("HeaderFooter")
                Dim type As HeaderFooterType = CType([Enum].Parse(GetType(HeaderFooterType), el.@type), HeaderFooterType)
                HeadersAndFooters.Add(type)
                Dim hf As HeaderFooter = HeadersAndFooters.GetItem(type)
                hf.Distance = CInt(el.@distance)
                LoadEditor(el, hf.Editor, hf.Tracker)
                hf.Refresh()
            Next
            For Each el As XElement In doc.Elements("TextFrame")
                TextFrames.Load(el)
            Next
            ForgetUndo()
        End Sub

        Friend Shared Function EditorXml(ByVal name As String, ByVal box As RichTextBox, ByVal tracker As PartTracker) As XElement
            Return New XElement(name, New XAttribute("text", Encode(box.Text)), New XAttribute("rtf", Encode(RtfOf(box))), tracker.Parts.Select(Function(p) p.ToXml()))
        End Function

        Friend Shared Sub LoadEditor(ByVal el As XElement, ByVal box As RichTextBox, ByVal tracker As PartTracker)
            tracker.Clear()
            SetRtf(box, Decode(el.@rtf), Decode(el.@text))
            For Each child As XElement In el.Elements()
                Dim part As TextPart = TextPart.Read(child)
                If part IsNot Nothing AndAlso part.Pos + part.Len <= box.TextLength Then tracker.Attach(part, part.Pos, part.Len)
            Next
        End Sub

        ''' <summary>
        ''' The RTF of box. Mono's writer gives a character above 255 as \'XXXX, which no reader takes;
        ''' such a character of the text is written \uN? instead.
        ''' </summary>
        Friend Shared Function RtfOf(ByVal box As RichTextBox) As String
            Dim text As String = box.Text
            Return Regex.Replace(box.Rtf, "\\'([0-9A-F]{4})", Function(m)
                                                                    Dim c As Integer = Convert.ToInt32(m.Groups(1).Value, 16)
                                                                    If c <= 255 OrElse text.IndexOf(ChrW(c)) < 0 Then Return m.Value
                                                                    Return "\u" & (c - If(c > 32767, 65536, 0)).ToString() & "?"
                                                                End Function)
        End Function

        Friend Shared Function Encode(ByVal s As String) As String
            Return Convert.ToBase64String(System.Text.Encoding.UTF8.GetBytes(s))
        End Function

        Friend Shared Function Decode(ByVal s As String) As String
            Return System.Text.Encoding.UTF8.GetString(Convert.FromBase64String(If(s, "")))
        End Function

        ''' <summary>
        ''' Loads RTF (or plain text) into box. The RTF reader adds a line end for the closing paragraph
        ''' mark, which is dropped; given the exact text, characters the RTF lost (page breaks) are put back.
        ''' </summary>
        Friend Shared Sub SetRtf(ByVal box As RichTextBox, ByVal rtf As String, ByVal exact As String)
            If rtf IsNot Nothing AndAlso rtf.TrimStart().StartsWith("{\rtf") Then
                box.Rtf = rtf
                If box.Text.EndsWith(vbLf) Then
                    box.Select(box.TextLength - 1, 1)
                    box.SelectedText = ""
                End If
            Else
                box.Text = If(rtf, "")
            End If
            If exact Is Nothing Then Return
            For guard As Integer = 0 To 1000
                Dim now As String = box.Text
                If now = exact Then Exit For
                Dim i As Integer = 0
                While i < now.Length AndAlso i < exact.Length AndAlso now(i) = exact(i)
                    i += 1
                End While
                If guard < 1000 AndAlso now.Length < exact.Length AndAlso exact(i) = ChrW(12) Then
                    box.Select(i, 0)
                    box.SelectedText = ChrW(12)
                ElseIf guard < 1000 AndAlso now.Length > exact.Length Then
                    box.Select(i, 1)
                    box.SelectedText = ""
                Else
                    box.Select(i, now.Length - i)
                    box.SelectedText = exact.Substring(i)
                End If
            Next
            box.Select(0, 0)
        End Sub

#End Region

#Region "Editing"

        ' After each change the document as it was before is kept for Undo (the last 100 states).
        Private Sub Remember()
            Pending = False
            Dim now As XElement = EditorXml("Body", Me, Tracker)
            If State IsNot Nothing AndAlso XNode.DeepEquals(now, State.Element("Body")) Then Return
            now = New XElement("State", New XAttribute("at", SelectionStart), now)
            If State IsNot Nothing Then UndoStates.Add(State)
            If UndoStates.Count > 100 Then UndoStates.RemoveAt(0)
            RedoStates.Clear()
            State = now
        End Sub

        Private Sub ForgetUndo()
            UndoStates.Clear()
            RedoStates.Clear()
            State = Nothing
            Remember()
        End Sub

        Private Sub Restore(ByVal el As XElement)
            Restoring = True
            Try
                LoadEditor(el.Element("Body"), Me, Tracker)
                [Select](Math.Min(CInt(el.@at), TextLength), 0)
            Finally
                Restoring = False
            End Try
        End Sub

        Public Shadows Sub Undo()
            If Pending Then Remember()
            If UndoStates.Count = 0 Then Return
            RedoStates.Push(State)
            State = UndoStates.Last()
            UndoStates.RemoveAt(UndoStates.Count - 1)
            Restore(State)
        End Sub

        Public Shadows Sub Redo()
            If Pending Then Remember()
            If RedoStates.Count = 0 Then Return
            UndoStates.Add(State)
            State = RedoStates.Pop()
            Restore(State)
        End Sub

        Public Overloads Sub Find()
            FindDialog.Open(Me, False)
        End Sub

        Public Overloads Sub Replace()
            FindDialog.Open(Me, True)
        End Sub

        ''' <summary>Selects the next match of text from start on; its position, or -1.</summary>
        Public Overloads Function Find(ByVal text As String, ByVal start As Integer, ByVal options As FindOptions) As Integer
            If String.IsNullOrEmpty(text) OrElse start >= TextLength Then Return -1
            Dim finds As RichTextBoxFinds = RichTextBoxFinds.None
            If (options And FindOptions.MatchCase) <> 0 Then finds = finds Or RichTextBoxFinds.MatchCase
            If (options And FindOptions.WholeWord) <> 0 Then finds = finds Or RichTextBoxFinds.WholeWord
            Dim found As Integer = MyBase.Find(text, Math.Max(start, 0), finds)
            If found >= 0 Then [Select](found, text.Length)
            Return found
        End Function

        Public Function FontDialog() As DialogResult
            Using dlg As New System.Windows.Forms.FontDialog With {.ShowColor = True, .Font = If(SelectionFont, Font), .Color = SelectionColor}
                Dim result As DialogResult = dlg.ShowDialog(Me)
                If result = DialogResult.OK Then
                    Selection.FontName = dlg.Font.Name
                    Selection.FontSize = CInt(dlg.Font.SizeInPoints * 20)
                    Selection.Bold = dlg.Font.Bold
                    Selection.Italic = dlg.Font.Italic
                    Selection.Underline = If(dlg.Font.Underline, FontUnderlineStyle.Single, FontUnderlineStyle.None)
                    Selection.ForeColor = dlg.Color
                End If
                Return result
            End Using
        End Function

        Public Function ParagraphFormatDialog() As DialogResult
            Return AttributesDialog.Edit(Me, "Paragraph", New ParagraphSheet(Selection.ParagraphFormat))
        End Function

        Public Function TabDialog() As DialogResult
            Return AttributesDialog.Edit(Me, "Tabs", New TabSheet(Me))
        End Function

        Public Function FormattingStylesDialog() As DialogResult
            Return AttributesDialog.Edit(Me, "Styles", New StyleSheet(Me))
        End Function

        Public Function TableFormatDialog() As DialogResult
            Dim table As Table = Tables.GetItem()
            If table Is Nothing Then Return DialogResult.None
            Return AttributesDialog.Edit(Me, "Table", New TableSheet(table, Tables))
        End Function

        Public Function ImageAttributesDialog() As DialogResult
            Dim image As Image = Images.GetItem()
            If image Is Nothing Then Return DialogResult.None
            Return AttributesDialog.Edit(Me, "Image", New ImageSheet(image))
        End Function

        Public Function TextFrameAttributesDialog() As DialogResult
            Dim frame As TextFrame = TextFrames.Current
            If frame Is Nothing Then Return DialogResult.None
            Return AttributesDialog.Edit(Me, "Text Frame", New FrameSheet(frame, Me))
        End Function

#End Region

#Region "Printing"

        ''' <summary>Asks for a printer and prints the document.</summary>
        Public Sub Print(ByVal documentName As String)
            Using doc As Drawing.Printing.PrintDocument = New Printer(Me).Document(documentName), dlg As New PrintDialog With {.Document = doc, .UseEXDialog = True}
                If dlg.ShowDialog(Me) = DialogResult.OK Then doc.Print()
            End Using
        End Sub

        ''' <summary>Shows the printed pages in a window.</summary>
        Public Sub PrintPreview(ByVal documentName As String)
            Dim pages As List(Of Bitmap) = New Printer(Me).Render()
            Using f As New Form With {.Text = "Print Preview " & documentName, .Size = New Size(760, 900), .StartPosition = FormStartPosition.CenterParent}
                Dim panel As New FlowLayoutPanel With {.Dock = DockStyle.Fill, .AutoScroll = True, .BackColor = Color.Gray}
                For Each page As Bitmap In pages
                    panel.Controls.Add(New PictureBox With {.Image = page, .Size = New Size(680, 880), .SizeMode = PictureBoxSizeMode.Zoom, .Margin = New Padding(10)})
                Next
                f.Controls.Add(panel)
                f.ShowDialog(Me)
            End Using
        End Sub

#End Region

    End Class

    ''' <summary>A place in the document: page, line and column (1-based), or a point in twips.</summary>
    Public Class InputPosition
        Public ReadOnly Property Page As Integer
        Friend ReadOnly Property Line As Integer
        Friend ReadOnly Property Column As Integer
        Friend ReadOnly Property Location As Point

        Public Sub New(ByVal location As Point)
            Me.Location = location
        End Sub

        Friend Sub New(ByVal page As Integer, ByVal line As Integer, ByVal column As Integer)
            Me.Page = page
            Me.Line = line
            Me.Column = column
        End Sub
    End Class

    ''' <summary>
    ''' Only a count of characters is kept. TX Text Control's TextChars gives each character itself.
    ''' </summary>
    Public Class TextCharCollection
        Public ReadOnly Property Count As Integer
        Friend Sub New(ByVal count As Integer)
            Me.Count = count
        End Sub
    End Class

    ''' <summary>
    ''' Only the number of displayed lines is kept. TX Text Control's Lines gives each line with its
    ''' text and position.
    ''' </summary>
    Public Class LineCollection
        Public ReadOnly Property Count As Integer
        Friend Sub New(ByVal count As Integer)
            Me.Count = count
        End Sub
    End Class

    ''' <summary>A header or footer: a text of its own, shown for editing above or below the text while active.</summary>
    Public Class HeaderFooter
        Friend ReadOnly Editor As New RichTextBox With {.Height = 64, .BorderStyle = BorderStyle.FixedSingle}
        Friend ReadOnly Tracker As PartTracker
        Private ReadOnly Owner As TextControl

        Public ReadOnly Property Type As HeaderFooterType
        ''' <summary>Distance from the page edge, in twips.</summary>
        Public Property Distance As Integer = 567
        Public ReadOnly Property Selection As Selection
        Public ReadOnly Property PageNumberFields As PageNumberFieldCollection
        Public ReadOnly Property TextFields As TextFieldCollection

        Friend Sub New(ByVal owner As TextControl, ByVal type As HeaderFooterType)
            Me.Owner = owner
            Me.Type = type
            Editor.Font = owner.Font
            Editor.Dock = If(IsFooter, DockStyle.Bottom, DockStyle.Top)
            Tracker = New PartTracker(Editor)
            Selection = New Selection(Editor)
            PageNumberFields = New PageNumberFieldCollection(Tracker)
            TextFields = New TextFieldCollection(Tracker)
        End Sub

        Friend ReadOnly Property IsFooter As Boolean
            Get
                Return Type = HeaderFooterType.Footer OrElse Type = HeaderFooterType.FirstPageFooter
            End Get
        End Property

        Friend Active As Boolean

        Public Sub Activate()
            Active = True
            Refresh()
            Editor.Focus()
        End Sub

        Public Sub Deactivate()
            Active = False
            Refresh()
        End Sub

        ' Shown above (or below) the text while active, and in page view while it holds text.
        Friend Sub Refresh(Optional ByVal removed As Boolean = False)
            ' A header or footer is edited in its own box docked to the top or bottom of the
            ' parent. In TX Text Control's page view, it is edited in place on the page.
            Dim show As Boolean = Not removed AndAlso (Active OrElse (Owner.ViewMode = ViewMode.PageView AndAlso Editor.TextLength > 0))
            If show AndAlso Editor.Parent Is Nothing Then CType(If(Owner.Parent, Owner), Control).Controls.Add(Editor)
            If Not show AndAlso Editor.Parent IsNot Nothing Then Editor.Parent.Controls.Remove(Editor)
        End Sub
    End Class

    Public Class HeaderFooterCollection
        Implements IEnumerable(Of HeaderFooter)
        Private ReadOnly Owner As TextControl
        Private ReadOnly Items As New List(Of HeaderFooter)

        Friend Sub New(ByVal owner As TextControl)
            Me.Owner = owner
        End Sub

        Public ReadOnly Property Count As Integer
            Get
                Return Items.Count
            End Get
        End Property

        ''' <summary>Adds the kinds named by type that are not there yet.</summary>
        Public Function Add(ByVal type As HeaderFooterType) As Boolean
            For Each kind As HeaderFooterType In New HeaderFooterType() {HeaderFooterType.Header, HeaderFooterType.Footer, HeaderFooterType.FirstPageHeader, HeaderFooterType.FirstPageFooter}
                If (type And kind) = kind AndAlso GetItem(kind) Is Nothing Then Items.Add(New HeaderFooter(Owner, kind))
            Next
            Return True
        End Function

        Public Sub Remove(ByVal type As HeaderFooterType)
            For Each hf As HeaderFooter In Items.ToArray()
                If (type And hf.Type) = hf.Type Then
                    hf.Refresh(True)
                    Items.Remove(hf)
                End If
            Next
        End Sub

        Public Function GetItem(ByVal type As HeaderFooterType) As HeaderFooter
            Return Items.FirstOrDefault(Function(h) h.Type = type)
        End Function

        ''' <summary>The header (or footer) printed on page: the first-page one on page 1 when it has text.</summary>
        Friend Function ForPage(ByVal page As Integer, ByVal footer As Boolean) As HeaderFooter
            Dim first As HeaderFooter = If(page = 1, GetItem(If(footer, HeaderFooterType.FirstPageFooter, HeaderFooterType.FirstPageHeader)), Nothing)
            If first IsNot Nothing AndAlso first.Editor.TextLength > 0 Then Return first
            Return GetItem(If(footer, HeaderFooterType.Footer, HeaderFooterType.Header))
        End Function

        Public Function GetEnumerator() As IEnumerator(Of HeaderFooter) Implements IEnumerable(Of HeaderFooter).GetEnumerator
            Return Items.ToList().GetEnumerator()
        End Function

        Private Function GetEnumerator1() As IEnumerator Implements IEnumerable.GetEnumerator
            Return GetEnumerator()
        End Function
    End Class

    ''' <summary>A framed text of its own placed over the document; size and location in twips.</summary>
    Public Class TextFrame
        Friend ReadOnly Editor As New RichTextBox With {.BorderStyle = BorderStyle.FixedSingle, .ScrollBars = RichTextBoxScrollBars.None}
        Friend Property Size As Size
        Friend Property Location As Point

        Public Sub New(ByVal size As Size)
            Me.Size = size
        End Sub

        ' Puts the editor where Location and Size say, in the owner's view.
        Friend Sub Place(ByVal owner As TextControl)
            Dim k As Single = owner.Dpi / 1440
            Dim origin As Point = owner.GetPositionFromCharIndex(0)
            Editor.Bounds = New Rectangle(CInt(Location.X * k) + origin.X, CInt(Location.Y * k) + origin.Y, CInt(Size.Width * k), CInt(Size.Height * k))
        End Sub

        Friend Function ToXml() As XElement
            Return New XElement("TextFrame", New XAttribute("x", Location.X), New XAttribute("y", Location.Y), New XAttribute("width", Size.Width),
                                New XAttribute("height", Size.Height), New XAttribute("text", TextControl.Encode(Editor.Text)), New XAttribute("rtf", TextControl.Encode(TextControl.RtfOf(Editor))))
        End Function
    End Class

    Public Class TextFrameCollection
        Implements IEnumerable(Of TextFrame)
        Private ReadOnly Owner As TextControl
        Private ReadOnly Items As New List(Of TextFrame)

        Friend Sub New(ByVal owner As TextControl)
            Me.Owner = owner
        End Sub

        ''' <summary>Places the frame on the line of textPosition (-1: the input position), aligned in the view.</summary>
        Public Function Add(ByVal frame As TextFrame, ByVal alignment As HorizontalAlignment, ByVal textPosition As Integer, ByVal mode As TextFrameInsertionMode) As Boolean
            ' The mode argument is ignored, and the frame simply floats over the text, which does
            ' not flow around it. TX Text Control places the frame and the text according to the
            ' insertion mode.
            Dim k As Single = Owner.Dpi / 1440
            Dim origin As Point = Owner.GetPositionFromCharIndex(0)
            Dim at As Point = Owner.GetPositionFromCharIndex(If(textPosition < 0, Owner.SelectionStart, Math.Min(textPosition, Owner.TextLength)))
            Dim width As Integer = CInt(frame.Size.Width * k)
            Dim x As Integer = at.X
            If alignment = HorizontalAlignment.Center Then x = (Owner.ClientSize.Width - width) \ 2
            If alignment = HorizontalAlignment.Right Then x = Owner.ClientSize.Width - width
            frame.Location = New Point(CInt((x - origin.X) / k), CInt((at.Y - origin.Y) / k))
            Items.Add(frame)
            Owner.Controls.Add(frame.Editor)
            frame.Place(Owner)
            frame.Editor.Focus()
            Return True
        End Function

        Public Sub Remove(ByVal frame As TextFrame)
            Items.Remove(frame)
            Owner.Controls.Remove(frame.Editor)
        End Sub

        ''' <summary>The frame being edited, or else the last one added.</summary>
        Friend ReadOnly Property Current As TextFrame
            Get
                Return If(Items.FirstOrDefault(Function(f) f.Editor.Focused), Items.LastOrDefault())
            End Get
        End Property

        Friend Sub Clear()
            For Each frame As TextFrame In Items.ToArray()
                Remove(frame)
            Next
        End Sub

        Friend Sub Load(ByVal el As XElement)
            Dim frame As New TextFrame(New Size(CInt(el.@width), CInt(el.@height))) With {.Location = New Point(CInt(el.@x), CInt(el.@y))}
            TextControl.SetRtf(frame.Editor, TextControl.Decode(el.@rtf), TextControl.Decode(el.@text))
            Items.Add(frame)
            Owner.Controls.Add(frame.Editor)
            frame.Place(Owner)
        End Sub

        Public Function GetEnumerator() As IEnumerator(Of TextFrame) Implements IEnumerable(Of TextFrame).GetEnumerator
            Return Items.ToList().GetEnumerator()
        End Function

        Private Function GetEnumerator1() As IEnumerator Implements IEnumerable.GetEnumerator
            Return GetEnumerator()
        End Function
    End Class

End Namespace
