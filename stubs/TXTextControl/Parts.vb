' Stand-in for TX Text Control (namespace TXTextControl): the objects placed in a document's text that
' this program uses - merge fields (TextField), page numbers, hypertext links, images and tables - and
' their collections. Each keeps its place in the text of the editor holding it as that text is edited.
Imports System.Drawing
Imports System.Windows.Forms
Imports System.Xml.Linq

Namespace TXTextControl

    ''' <summary>A range of the text of one editor (0-based position and length), kept up to date by a PartTracker.</summary>
    Public MustInherit Class TextPart
        Friend Tracker As PartTracker
        Friend Pos As Integer
        Friend Len As Integer

        Friend Function Covers(ByVal index As Integer) As Boolean
            Return Tracker IsNot Nothing AndAlso Pos <= index AndAlso index <= Pos + Len
        End Function

        Friend ReadOnly Property Shown As String
            Get
                Return Tracker.Box.Text.Substring(Pos, Len)
            End Get
        End Property

        ' The part as saved in the internal format, and read back.
        Friend Overridable Function ToXml() As XElement
            Return New XElement(Me.GetType().Name, New XAttribute("pos", Pos), New XAttribute("len", Len))
        End Function

        Friend Overridable Sub FromXml(ByVal el As XElement)
        End Sub

        Friend Shared Function Read(ByVal el As XElement) As TextPart
            Dim part As TextPart
            Select Case el.Name.LocalName
                Case "TextField" : part = New TextField()
                Case "PageNumberField" : part = New PageNumberField()
                Case "HyperTextLink" : part = New HyperTextLink("", "")
                Case "Image" : part = New Image()
                Case "Table" : part = New Table()
                Case Else : Return Nothing
            End Select
            part.Pos = CInt(el.@pos)
            part.Len = CInt(el.@len)
            part.FromXml(el)
            Return part
        End Function
    End Class

    ''' <summary>
    ''' Follows the edits of one editor's text: after each change the parts after it move, a part
    ''' edited inside grows or shrinks, and a part whose text is deleted whole is dropped (Removed).
    ''' </summary>
    Friend Class PartTracker
        Friend ReadOnly Box As RichTextBox
        Friend ReadOnly Parts As New List(Of TextPart)
        Friend Event Removed(ByVal part As TextPart)
        Private Last As String
        Private Busy As Boolean

        Friend Sub New(ByVal box As RichTextBox)
            Me.Box = box
            Last = box.Text
            AddHandler box.TextChanged, AddressOf OnTextChanged
        End Sub

        Private Sub OnTextChanged(ByVal sender As Object, ByVal e As EventArgs)
            Dim now As String = Box.Text
            If Not Busy AndAlso Parts.Count > 0 Then
                Dim p As Integer = 0
                Dim most As Integer = Math.Min(Last.Length, now.Length)
                While p < most AndAlso Last(p) = now(p)
                    p += 1
                End While
                Dim s As Integer = 0
                While s < most - p AndAlso Last(Last.Length - 1 - s) = now(now.Length - 1 - s)
                    s += 1
                End While
                Shift(p, Last.Length - s, now.Length - s - p, Nothing)
            End If
            Last = now
        End Sub

        ' The text from p to oldEnd was replaced by m characters.
        Friend Sub Shift(ByVal p As Integer, ByVal oldEnd As Integer, ByVal m As Integer, ByVal keep As TextPart)
            Dim delta As Integer = m - (oldEnd - p)
            For Each part As TextPart In Parts.ToArray()
                If part Is keep Then Continue For
                Dim a As Integer = part.Pos
                Dim b As Integer = part.Pos + part.Len
                If a >= oldEnd Then
                    part.Pos += delta
                ElseIf b <= p Then
                ElseIf p >= a AndAlso oldEnd <= b Then
                    part.Len += delta
                ElseIf a < p Then
                    part.Len = p - a
                ElseIf b > oldEnd Then
                    part.Pos = p + m
                    part.Len = b - oldEnd
                Else
                    Detach(part)
                    RaiseEvent Removed(part)
                End If
            Next
        End Sub

        ''' <summary>Replaces a stretch of the text, moving every part but keep.</summary>
        Friend Sub Edit(ByVal start As Integer, ByVal length As Integer, ByVal text As String, ByVal keep As TextPart)
            Busy = True
            Try
                Box.Select(start, length)
                Box.SelectedText = text
            Finally
                Busy = False
            End Try
            Last = Box.Text
            Shift(start, start + length, text.Length, keep)
        End Sub

        ''' <summary>Puts part into the text at the input position (replacing the selection), showing text.</summary>
        Friend Sub Insert(ByVal part As TextPart, ByVal text As String, Optional ByVal at As Integer = -1)
            If part.Tracker IsNot Nothing Then part.Tracker.Detach(part)
            Dim start As Integer = If(at < 0, Box.SelectionStart, Math.Min(at, Box.TextLength))
            Edit(start, If(at < 0, Box.SelectionLength, 0), text, Nothing)
            Attach(part, start, text.Length)
            Box.Select(start + text.Length, 0)
        End Sub

        Friend Sub Attach(ByVal part As TextPart, ByVal pos As Integer, ByVal len As Integer)
            part.Tracker = Me
            part.Pos = pos
            part.Len = len
            Parts.Add(part)
        End Sub

        Friend Sub Detach(ByVal part As TextPart)
            Parts.Remove(part)
            part.Tracker = Nothing
        End Sub

        ''' <summary>Removes part with its text.</summary>
        Friend Sub Delete(ByVal part As TextPart)
            Edit(part.Pos, part.Len, "", part)
            Detach(part)
        End Sub

        ''' <summary>The part of type T at the input position, or Nothing.</summary>
        Friend Function At(Of T As TextPart)() As T
            Return Parts.OfType(Of T)().FirstOrDefault(Function(x) x.Covers(Box.SelectionStart))
        End Function

        Friend Sub Clear()
            For Each part As TextPart In Parts.ToArray()
                Detach(part)
            Next
            Last = Box.Text
        End Sub
    End Class

    ''' <summary>A base for the collections of parts of one kind in one editor.</summary>
    Public Class PartCollection(Of T As TextPart)
        Implements IEnumerable(Of T)
        Friend ReadOnly Tracker As PartTracker

        Friend Sub New(ByVal tracker As PartTracker)
            Me.Tracker = tracker
        End Sub

        ''' <summary>The item at the current input position, or Nothing.</summary>
        Public Function GetItem() As T
            Return Tracker.At(Of T)()
        End Function

        Public Function GetEnumerator() As IEnumerator(Of T) Implements IEnumerable(Of T).GetEnumerator
            Return Tracker.Parts.OfType(Of T)().OrderBy(Function(x) x.Pos).ToList().GetEnumerator()
        End Function

        Private Function GetEnumerator1() As IEnumerator Implements IEnumerable.GetEnumerator
            Return GetEnumerator()
        End Function
    End Class

#Region "Merge fields"

    ''' <summary>A named field in the text (a merge field); setting Text replaces what it shows.</summary>
    Public Class TextField
        Inherits TextPart
        Private m_Text As String = ""

        Public Property Name As String = ""
        Public Property ShowActivated As Boolean
        Public Property DoubledInputPosition As Boolean
        ''' <summary>
        ''' Deleteable and Editable are only stored and saved in this stub and nothing enforces
        ''' them, so the user can still edit or delete the field's text; in TX Text Control they
        ''' stop the end user from deleting or editing the field.
        ''' </summary>
        Public Property Deleteable As Boolean = True
        Public Property Editable As Boolean = True

        Public Sub New()
        End Sub

        Public Sub New(ByVal text As String)
            m_Text = If(text, "")
        End Sub

        Public Property Text As String
            Get
                Return If(Tracker Is Nothing, m_Text, Shown)
            End Get
            Set(ByVal value As String)
                m_Text = If(value, "")
                If Tracker IsNot Nothing Then
                    Tracker.Edit(Pos, Len, m_Text, Me)
                    Len = m_Text.Length
                End If
            End Set
        End Property

        Friend Overrides Function ToXml() As XElement
            Dim el As XElement = MyBase.ToXml()
            el.Add(New XAttribute("name", Name), New XAttribute("activated", ShowActivated), New XAttribute("doubled", DoubledInputPosition),
                   New XAttribute("deleteable", Deleteable), New XAttribute("editable", Editable))
            Return el
        End Function

        Friend Overrides Sub FromXml(ByVal el As XElement)
            Name = el.@name
            ShowActivated = CBool(el.@activated)
            DoubledInputPosition = CBool(el.@doubled)
            Deleteable = CBool(el.@deleteable)
            Editable = CBool(el.@editable)
        End Sub
    End Class

    Public Class TextFieldEventArgs
        Inherits EventArgs
        Public ReadOnly TextField As TextField
        Public Sub New(ByVal field As TextField)
            TextField = field
        End Sub
    End Class

    Public Class TextFieldCollection
        Inherits PartCollection(Of TextField)

        Friend Sub New(ByVal tracker As PartTracker)
            MyBase.New(tracker)
        End Sub

        ''' <summary>Inserts the field at the input position; an activated field is shaded.</summary>
        Public Function Add(ByVal field As TextField) As Boolean
            Tracker.Insert(field, field.Text)
            If field.ShowActivated AndAlso field.Len > 0 Then
                Tracker.Box.Select(field.Pos, field.Len)
                Tracker.Box.SelectionBackColor = Color.Gainsboro
                Tracker.Box.Select(field.Pos + field.Len, 0)
            End If
            Return True
        End Function

        ''' <summary>The field at the input position, or Nothing.</summary>
        Public Function GetItem() As TextField
            Return Me.FirstOrDefault(Function(f) Tracker.Box.SelectionStart >= f.Pos AndAlso Tracker.Box.SelectionStart <= f.Pos + f.Len)
        End Function

        ''' <summary>Removes the field and its text.</summary>
        Public Sub Remove(ByVal field As TextField)
            If field IsNot Nothing AndAlso field.Tracker Is Tracker Then Tracker.Delete(field)
        End Sub
    End Class

#End Region

#Region "Page numbers"

    ''' <summary>A page number in a header or footer: shows StartNumber while editing, the page number when printed.</summary>
    Public Class PageNumberField
        Inherits TextPart
        Public Property StartNumber As Integer = 1
        Public Property NumberFormat As NumberFormat

        Friend Sub New()
        End Sub

        Public Sub New(ByVal startNumber As Integer, ByVal format As NumberFormat)
            Me.StartNumber = startNumber
            NumberFormat = format
        End Sub

        ''' <summary>The number written in this field's format (page counts from StartNumber).</summary>
        Friend Function Format(ByVal page As Integer) As String
            Dim n As Integer = page + StartNumber - 1
            Select Case NumberFormat
                Case NumberFormat.SmallRomanCharacters, NumberFormat.LargeRomanCharacters
                    Dim r As String = ""
                    Dim values() As Integer = {1000, 900, 500, 400, 100, 90, 50, 40, 10, 9, 5, 4, 1}
                    Dim digits() As String = {"M", "CM", "D", "CD", "C", "XC", "L", "XL", "X", "IX", "V", "IV", "I"}
                    For i As Integer = 0 To values.Length - 1
                        While n >= values(i)
                            r &= digits(i)
                            n -= values(i)
                        End While
                    Next
                    Return If(NumberFormat = NumberFormat.SmallRomanCharacters, r.ToLowerInvariant(), r)
                Case NumberFormat.SmallLetters, NumberFormat.LargeLetters
                    Dim r As String = ""
                    While n > 0
                        r = ChrW(AscW("a"c) + (n - 1) Mod 26) & r
                        n = (n - 1) \ 26
                    End While
                    Return If(NumberFormat = NumberFormat.LargeLetters, r.ToUpperInvariant(), r)
                Case Else
                    Return n.ToString()
            End Select
        End Function

        Friend Overrides Function ToXml() As XElement
            Dim el As XElement = MyBase.ToXml()
            el.Add(New XAttribute("start", StartNumber), New XAttribute("format", NumberFormat.ToString()))
            Return el
        End Function

        Friend Overrides Sub FromXml(ByVal el As XElement)
            StartNumber = CInt(el.@start)
            NumberFormat = CType([Enum].Parse(GetType(NumberFormat), el.@format), NumberFormat)
        End Sub
    End Class

    Public Class PageNumberFieldCollection
        Inherits PartCollection(Of PageNumberField)

        Friend Sub New(ByVal tracker As PartTracker)
            MyBase.New(tracker)
        End Sub

        Public Function Add(ByVal field As PageNumberField) As Boolean
            ' Only the number for page 1 (StartNumber in the field's format) is written once as
            ' plain text and never updated in this stub, unlike TX Text Control, where the field
            ' shows the number of the page it is on.
            Tracker.Insert(field, field.Format(1))
            Return True
        End Function
    End Class

#End Region

#Region "Hypertext links"

    Public Class HyperTextLink
        Inherits TextPart
        Private m_Text As String

        Public Property Target As String

        Public Sub New(ByVal text As String, ByVal target As String)
            m_Text = If(text, "")
            Me.Target = If(target, "")
        End Sub

        Public ReadOnly Property Text As String
            Get
                Return If(Tracker Is Nothing, m_Text, Shown)
            End Get
        End Property

        ''' <summary>1-based position of the first character.</summary>
        Public ReadOnly Property Start As Integer
            Get
                Return Pos + 1
            End Get
        End Property

        Public ReadOnly Property Length As Integer
            Get
                Return If(Tracker Is Nothing, m_Text.Length, Len)
            End Get
        End Property

        Friend Overrides Function ToXml() As XElement
            Dim el As XElement = MyBase.ToXml()
            el.Add(New XAttribute("target", Target))
            Return el
        End Function

        Friend Overrides Sub FromXml(ByVal el As XElement)
            Target = el.@target
        End Sub
    End Class

    Public Class HyperTextLinkCollection
        Inherits PartCollection(Of HyperTextLink)

        Friend Sub New(ByVal tracker As PartTracker)
            MyBase.New(tracker)
        End Sub

        ''' <summary>Inserts the link's text at the input position.</summary>
        Public Function Add(ByVal link As HyperTextLink) As Boolean
            Tracker.Insert(link, link.Text, Tracker.Box.SelectionStart)
            Return True
        End Function

        ''' <summary>Removes the link and its text.</summary>
        Public Sub Remove(ByVal link As HyperTextLink)
            If link IsNot Nothing AndAlso link.Tracker Is Tracker Then Tracker.Delete(link)
        End Sub
    End Class

#End Region

#Region "Images"

    ''' <summary>A picture in the text (one placeholder character); sizes in twips.</summary>
    Public Class Image
        Inherits TextPart
        Friend Data As Byte()

        Public Property FileName As String = ""
        Public Property SaveMode As ImageSaveMode
        Friend Property Size As Size

        Public Sub New()
        End Sub

        Friend ReadOnly Property Picture As System.Drawing.Image
            Get
                Try
                    If Data Is Nothing AndAlso IO.File.Exists(FileName) Then Data = IO.File.ReadAllBytes(FileName)
                    If Data IsNot Nothing Then Return System.Drawing.Image.FromStream(New IO.MemoryStream(Data))
                Catch ex As Exception
                End Try
                Return Nothing
            End Get
        End Property

        Friend Overrides Function ToXml() As XElement
            Dim el As XElement = MyBase.ToXml()
            el.Add(New XAttribute("file", FileName), New XAttribute("mode", SaveMode.ToString()), New XAttribute("width", Size.Width), New XAttribute("height", Size.Height))
            If SaveMode = ImageSaveMode.SaveAsData AndAlso Data IsNot Nothing Then el.Value = Convert.ToBase64String(Data)
            Return el
        End Function

        Friend Overrides Sub FromXml(ByVal el As XElement)
            FileName = el.@file
            SaveMode = CType([Enum].Parse(GetType(ImageSaveMode), el.@mode), ImageSaveMode)
            Size = New Size(CInt(el.@width), CInt(el.@height))
            If el.Value <> "" Then Data = Convert.FromBase64String(el.Value)
        End Sub
    End Class

    Public Class ImageCollection
        Inherits PartCollection(Of Image)

        Friend Sub New(ByVal tracker As PartTracker)
            MyBase.New(tracker)
        End Sub

        ''' <summary>
        ''' Puts the image at textPosition (-1: the input position). An image without a file asks for
        ''' one; False when none is chosen or it can't be read.
        ''' </summary>
        Public Function Add(ByVal image As Image, ByVal alignment As HorizontalAlignment, ByVal textPosition As Integer, ByVal mode As ImageInsertionMode) As Boolean
            If image.Data Is Nothing AndAlso Not IO.File.Exists(image.FileName) Then
                Using dlg As New OpenFileDialog With {.Filter = "Images|*.bmp;*.gif;*.jpg;*.jpeg;*.png;*.tif;*.tiff|All files|*.*"}
                    If dlg.ShowDialog() <> DialogResult.OK Then Return False
                    image.FileName = dlg.FileName
                End Using
            End If
            Dim pic As System.Drawing.Image = image.Picture
            If pic Is Nothing Then Return False
            If image.Size.IsEmpty Then image.Size = New Size(CInt(pic.Width * 1440 / pic.HorizontalResolution), CInt(pic.Height * 1440 / pic.VerticalResolution))
            Tracker.Insert(image, ChrW(&HFFFC), textPosition)
            Return True
        End Function
    End Class

#End Region

#Region "Tables"

    ''' <summary>
    ''' A table in the text: one line a row, its cells parted by tabs. Rows, columns and cells act on
    ''' the row and column of the input position.
    ''' </summary>
    Public Class Table
        Inherits TextPart

        Friend Function Grid() As List(Of List(Of String))
            Return Shown.TrimEnd(ChrW(10)).Split(ChrW(10)).Select(Function(r) r.Split(ChrW(9)).ToList()).ToList()
        End Function

        Friend Sub SetGrid(ByVal grid As List(Of List(Of String)))
            If grid.Count = 0 OrElse grid(0).Count = 0 Then
                Tracker.Delete(Me)
                Return
            End If
            Dim text As String = String.Join(ChrW(10), grid.Select(Function(r) String.Join(ChrW(9), r))) & ChrW(10)
            Dim caret As Integer = Tracker.Box.SelectionStart
            Tracker.Edit(Pos, Len, text, Me)
            Len = text.Length
            Tracker.Box.Select(Math.Min(caret, Pos + Len - 1), 0)
        End Sub

        ' Row and column of the input position.
        Friend Sub Current(ByRef row As Integer, ByRef column As Integer)
            Dim before As String = Tracker.Box.Text.Substring(Pos, Math.Min(Math.Max(Tracker.Box.SelectionStart - Pos, 0), Len))
            row = before.Count(Function(c) c = ChrW(10))
            Dim lineStart As Integer = before.LastIndexOf(ChrW(10)) + 1
            column = before.Substring(lineStart).Count(Function(c) c = ChrW(9))
            Dim g As List(Of List(Of String)) = Grid()
            row = Math.Min(row, g.Count - 1)
        End Sub

        ' Offset in the text of cell (row, column), and its length.
        Friend Function CellRange(ByVal row As Integer, ByVal column As Integer, ByRef length As Integer) As Integer
            Dim g As List(Of List(Of String)) = Grid()
            Dim at As Integer = Pos
            For r As Integer = 0 To row - 1
                at += String.Join(ChrW(9), g(r)).Length + 1
            Next
            For c As Integer = 0 To column - 1
                at += g(row)(c).Length + 1
            Next
            length = g(row)(column).Length
            Return at
        End Function

        Public ReadOnly Property Rows As TableRowCollection
            Get
                Return New TableRowCollection(Me)
            End Get
        End Property

        Public ReadOnly Property Columns As TableColumnCollection
            Get
                Return New TableColumnCollection(Me)
            End Get
        End Property

        Public ReadOnly Property Cells As TableCellCollection
            Get
                Return New TableCellCollection(Me)
            End Get
        End Property

        Public Sub [Select]()
            Tracker.Box.Select(Pos, Len)
        End Sub

        ''' <summary>Splits the table before or after the current row into two tables with an empty line between.</summary>
        Public Function Split(ByVal position As TableAddPosition) As Boolean
            Dim row, column As Integer
            Current(row, column)
            Dim g As List(Of List(Of String)) = Grid()
            Dim cut As Integer = If(position = TableAddPosition.Before, row, row + 1)
            If cut <= 0 OrElse cut >= g.Count Then Return False
            Dim first As String = String.Join(ChrW(10), g.Take(cut).Select(Function(r) String.Join(ChrW(9), r))) & ChrW(10)
            Dim tracker As PartTracker = Me.Tracker
            tracker.Edit(Pos + first.Length, 0, ChrW(10), Me)
            Dim second As New Table()
            tracker.Attach(second, Pos + first.Length + 1, Len - first.Length)
            Len = first.Length
            Return True
        End Function
    End Class

    Public Class TableRow
        Private ReadOnly Table As Table
        Private ReadOnly Index As Integer
        Friend Sub New(ByVal table As Table, ByVal index As Integer)
            Me.Table = table
            Me.Index = index
        End Sub
        Public Sub [Select]()
            Dim length As Integer
            Dim at As Integer = Table.CellRange(Index, 0, length)
            Table.Tracker.Box.Select(at, String.Join(ChrW(9), Table.Grid()(Index)).Length)
        End Sub
    End Class

    Public Class TableCell
        Private ReadOnly Table As Table
        Private ReadOnly Row, Column As Integer
        Friend Sub New(ByVal table As Table, ByVal row As Integer, ByVal column As Integer)
            Me.Table = table
            Me.Row = row
            Me.Column = column
        End Sub
        Public Sub [Select]()
            Dim length As Integer
            Dim at As Integer = Table.CellRange(Row, Column, length)
            Table.Tracker.Box.Select(at, length)
        End Sub
    End Class

    Public Class TableRowCollection
        Private ReadOnly Table As Table
        Friend Sub New(ByVal table As Table)
            Me.Table = table
        End Sub
        Public ReadOnly Property Count As Integer
            Get
                Return Table.Grid().Count
            End Get
        End Property
        Public Function GetItem() As TableRow
            Dim row, column As Integer
            Table.Current(row, column)
            Return New TableRow(Table, row)
        End Function
        ''' <summary>Adds count empty rows before or after the current row.</summary>
        Public Function Add(ByVal position As TableAddPosition, ByVal count As Integer) As Boolean
            Dim row, column As Integer
            Table.Current(row, column)
            Dim g As List(Of List(Of String)) = Table.Grid()
            Dim width As Integer = g.Max(Function(r) r.Count)
            For i As Integer = 1 To count
                g.Insert(If(position = TableAddPosition.Before, row, row + 1), Enumerable.Repeat("", width).ToList())
            Next
            Table.SetGrid(g)
            Return True
        End Function
        Public Function Remove() As Boolean
            Dim row, column As Integer
            Table.Current(row, column)
            Dim g As List(Of List(Of String)) = Table.Grid()
            g.RemoveAt(row)
            Table.SetGrid(g)
            Return True
        End Function
    End Class

    Public Class TableColumnCollection
        Private ReadOnly Table As Table
        Friend Sub New(ByVal table As Table)
            Me.Table = table
        End Sub
        Public ReadOnly Property Count As Integer
            Get
                Return Table.Grid().Max(Function(r) r.Count)
            End Get
        End Property
        ''' <summary>Adds an empty column before or after the current column.</summary>
        Public Function Add(ByVal position As TableAddPosition) As Boolean
            Dim row, column As Integer
            Table.Current(row, column)
            Dim g As List(Of List(Of String)) = Table.Grid()
            For Each r As List(Of String) In g
                r.Insert(Math.Min(If(position = TableAddPosition.Before, column, column + 1), r.Count), "")
            Next
            Table.SetGrid(g)
            Return True
        End Function
        Public Function Remove() As Boolean
            Dim row, column As Integer
            Table.Current(row, column)
            Dim g As List(Of List(Of String)) = Table.Grid()
            For Each r As List(Of String) In g
                If column < r.Count Then r.RemoveAt(column)
            Next
            Table.SetGrid(g)
            Return True
        End Function
    End Class

    Public Class TableCellCollection
        Private ReadOnly Table As Table
        Friend Sub New(ByVal table As Table)
            Me.Table = table
        End Sub
        Public Function GetItem() As TableCell
            Dim row, column As Integer
            Table.Current(row, column)
            Return New TableCell(Table, row, Math.Min(column, Table.Grid()(row).Count - 1))
        End Function
    End Class

    Public Class TableCollection
        Inherits PartCollection(Of Table)

        ''' <summary>
        ''' GridLines is only stored in this stub and changes nothing on screen, unlike TX Text
        ''' Control, where it switches the display of table grid lines.
        ''' </summary>
        Public Property GridLines As Boolean = True

        Friend Sub New(ByVal tracker As PartTracker)
            MyBase.New(tracker)
        End Sub

        ''' <summary>Inserts a table of empty cells on a line of its own at the input position.</summary>
        Public Function Add(ByVal rows As Integer, ByVal columns As Integer) As Boolean
            Dim box As RichTextBox = Tracker.Box
            Dim at As Integer = box.SelectionStart
            If at > 0 AndAlso box.Text(at - 1) <> ChrW(10) Then
                Tracker.Edit(at, 0, ChrW(10), Nothing)
                at += 1
            End If
            Dim row As String = New String(ChrW(9), columns - 1) & ChrW(10)
            Tracker.Insert(New Table(), String.Concat(Enumerable.Repeat(row, rows)), at)
            box.Select(at, 0)
            Return True
        End Function

        ''' <summary>Removes the table at the input position with its text.</summary>
        Public Function Remove() As Boolean
            Dim t As Table = GetItem()
            If t Is Nothing Then Return False
            Tracker.Delete(t)
            Return True
        End Function
    End Class

#End Region

End Namespace
