' Stand-in for TX Text Control (namespace TXTextControl): the status bar and rulers shown with a
' TextControl, its find / replace dialog, and the plain dialogs the ribbon opens (paragraph, tabs,
' styles, table, image, text frame), each a property sheet over the same settings.
Imports System.ComponentModel
Imports System.Drawing
Imports System.Windows.Forms

Namespace TXTextControl

    ''' <summary>Shows the input position, page count and zoom of the TextControl it is given to.</summary>
    Public Class StatusBar
        Inherits Label

        Public Sub New()
            AutoSize = False
            Height = 22
            TextAlign = ContentAlignment.MiddleLeft
            BorderStyle = BorderStyle.Fixed3D
        End Sub
    End Class

    ''' <summary>A ruler in inches (eighths marked) at the TextControl's zoom; upright when taller than wide.</summary>
    Public Class RulerBar
        Inherits Control
        Private Zoom As Integer = 100
        Private PixelsPerInch As Single = 96

        Public Sub New()
            DoubleBuffered = True
            BackColor = SystemColors.Control
            Size = New Size(200, 25)
        End Sub

        Friend Sub SetScale(ByVal zoom As Integer, ByVal dpi As Single)
            Me.Zoom = zoom
            PixelsPerInch = dpi
            Invalidate()
        End Sub

        ''' <summary>
        ''' Only the tick marks and the whole-inch numbers are drawn here, with no mouse handling.
        ''' TX Text Control's ruler bar also shows the current paragraph's indents and tab stops,
        ''' and the user can drag them to change the paragraph.
        ''' </summary>
        Protected Overrides Sub OnPaint(ByVal e As PaintEventArgs)
            MyBase.OnPaint(e)
            Dim upright As Boolean = Height > Width
            Dim length As Integer = If(upright, Height, Width)
            Dim depth As Integer = If(upright, Width, Height)
            Dim eighth As Single = PixelsPerInch * Zoom / 100 / 8
            Dim n As Integer = 0
            While n * eighth < length
                Dim at As Single = n * eighth
                Dim tick As Single = If(n Mod 8 = 0, depth / 2.0F, If(n Mod 4 = 0, depth / 3.0F, depth / 5.0F))
                If upright Then e.Graphics.DrawLine(SystemPens.ControlText, depth - tick, at, depth, at) Else e.Graphics.DrawLine(SystemPens.ControlText, at, depth - tick, at, depth)
                If n Mod 8 = 0 AndAlso n > 0 Then e.Graphics.DrawString((n \ 8).ToString(), Font, SystemBrushes.ControlText, If(upright, 1, at + 1), If(upright, at + 1, 1))
                n += 1
            End While
        End Sub
    End Class

    ''' <summary>Find (and replace) in a TextControl.</summary>
    Friend Class FindDialog
        Inherits Form
        Private ReadOnly Owner As TextControl
        Private ReadOnly txtFind As New TextBox
        Private ReadOnly txtReplace As New TextBox
        Private ReadOnly chkCase As New CheckBox With {.Text = "Match case", .AutoSize = True}
        Private ReadOnly chkWord As New CheckBox With {.Text = "Whole word", .AutoSize = True}

        Friend Shared Sub Open(ByVal owner As TextControl, ByVal replace As Boolean)
            Using dlg As New FindDialog(owner, replace)
                dlg.ShowDialog(owner)
            End Using
        End Sub

        Private Sub New(ByVal owner As TextControl, ByVal replace As Boolean)
            Me.Owner = owner
            Text = If(replace, "Replace", "Find")
            FormBorderStyle = FormBorderStyle.FixedDialog
            StartPosition = FormStartPosition.CenterParent
            MinimizeBox = False
            MaximizeBox = False
            ClientSize = New Size(400, 130)
            Controls.Add(New Label With {.Text = "Find what:", .Location = New Point(10, 14), .AutoSize = True})
            txtFind.SetBounds(100, 10, 180, 22)
            txtFind.Text = owner.SelectedText
            Controls.Add(txtFind)
            If replace Then
                Controls.Add(New Label With {.Text = "Replace with:", .Location = New Point(10, 44), .AutoSize = True})
                txtReplace.SetBounds(100, 40, 180, 22)
                Controls.Add(txtReplace)
            End If
            chkCase.Location = New Point(10, 74)
            chkWord.Location = New Point(10, 98)
            Controls.AddRange(New Control() {chkCase, chkWord})
            Dim y As Integer = 8
            For Each caption As String In If(replace, New String() {"Find Next", "Replace", "Replace All", "Close"}, New String() {"Find Next", "Close"})
                Dim b As New Button With {.Text = caption, .Bounds = New Rectangle(295, y, 95, 26)}
                AddHandler b.Click, AddressOf Button_Click
                Controls.Add(b)
                If caption = "Close" Then CancelButton = b
                If caption = "Find Next" Then AcceptButton = b
                y += 30
            Next
        End Sub

        Private Function Options() As FindOptions
            Return If(chkCase.Checked, FindOptions.MatchCase, FindOptions.None) Or If(chkWord.Checked, FindOptions.WholeWord, FindOptions.None)
        End Function

        Private Function FindNext() As Boolean
            Dim start As Integer = Owner.SelectionStart + Owner.SelectionLength
            Dim found As Integer = Owner.Find(txtFind.Text, start, Options())
            If found < 0 AndAlso start > 0 Then found = Owner.Find(txtFind.Text, 0, Options())
            If found < 0 Then MessageBox.Show(Me, "The search text was not found.", Text)
            Return found >= 0
        End Function

        Private Sub Button_Click(ByVal sender As Object, ByVal e As EventArgs)
            Select Case CType(sender, Button).Text
                Case "Find Next"
                    FindNext()
                Case "Replace"
                    If String.Compare(Owner.SelectedText, txtFind.Text, Not chkCase.Checked) = 0 AndAlso txtFind.Text <> "" Then Owner.Selection.Text = txtReplace.Text
                    FindNext()
                Case "Replace All"
                    Dim count As Integer = 0
                    Dim at As Integer = 0
                    While Owner.Find(txtFind.Text, at, Options()) >= 0
                        Owner.Selection.Text = txtReplace.Text
                        at = Owner.SelectionStart
                        count += 1
                    End While
                    MessageBox.Show(Me, count & " replacement(s) made.", Text)
                Case Else
                    Close()
            End Select
        End Sub
    End Class

    ''' <summary>Settings edited in a property sheet and applied on OK.</summary>
    Friend MustInherit Class Sheet
        Friend MustOverride Sub Apply()
    End Class

    Friend Class AttributesDialog
        Friend Shared Function Edit(ByVal owner As Control, ByVal title As String, ByVal sheet As Sheet) As DialogResult
            Using f As New Form With {.Text = title, .Size = New Size(380, 340), .StartPosition = FormStartPosition.CenterParent, .FormBorderStyle = FormBorderStyle.FixedDialog, .MinimizeBox = False, .MaximizeBox = False}
                Dim grid As New PropertyGrid With {.Dock = DockStyle.Fill, .SelectedObject = sheet, .ToolbarVisible = False}
                Dim bar As New FlowLayoutPanel With {.Dock = DockStyle.Bottom, .FlowDirection = FlowDirection.RightToLeft, .Height = 36}
                Dim ok As New Button With {.Text = "OK", .DialogResult = DialogResult.OK}
                Dim cancel As New Button With {.Text = "Cancel", .DialogResult = DialogResult.Cancel}
                bar.Controls.AddRange(New Control() {cancel, ok})
                f.Controls.Add(grid)
                f.Controls.Add(bar)
                f.AcceptButton = ok
                f.CancelButton = cancel
                Dim result As DialogResult = f.ShowDialog(owner)
                If result = DialogResult.OK Then sheet.Apply()
                Return result
            End Using
        End Function
    End Class

    Friend Class ParagraphSheet
        Inherits Sheet
        Private ReadOnly Format As ParagraphFormat
        Public Property Alignment As HorizontalAlignment
        <Description("Twips")> Public Property LeftIndent As Integer
        <Description("Twips")> Public Property RightIndent As Integer
        <Description("Twips")> Public Property HangingIndent As Integer

        Friend Sub New(ByVal format As ParagraphFormat)
            Me.Format = format
            Alignment = format.Alignment
            LeftIndent = format.LeftIndent
            RightIndent = format.RightIndent
            HangingIndent = format.HangingIndent
        End Sub

        Friend Overrides Sub Apply()
            Format.Alignment = Alignment
            Format.LeftIndent = LeftIndent
            Format.RightIndent = RightIndent
            Format.HangingIndent = HangingIndent
        End Sub
    End Class

    Friend Class TabSheet
        Inherits Sheet
        Private ReadOnly Box As RichTextBox
        <Description("Tab positions in twips, e.g. 720, 1440")> Public Property TabStops As String

        Friend Sub New(ByVal box As RichTextBox)
            Me.Box = box
            TabStops = String.Join(", ", If(box.SelectionTabs, New Integer() {}).Select(Function(t) t * 15))
        End Sub

        Friend Overrides Sub Apply()
            Box.SelectionTabs = TabStops.Split(","c).Where(Function(s) s.Trim() <> "").Select(Function(s) CInt(s.Trim()) \ 15).ToArray()
        End Sub
    End Class

    Friend Class StyleSheet
        Inherits Sheet
        Friend Enum StyleName
            Normal
            Heading1
            Heading2
            Heading3
            Title
            Quote
        End Enum
        Private ReadOnly Box As RichTextBox
        Public Property Style As StyleName

        Friend Sub New(ByVal box As RichTextBox)
            Me.Box = box
        End Sub

        ' The style's font is given to every paragraph the selection touches.
        Friend Overrides Sub Apply()
            Dim font As Font
            Select Case Style
                Case StyleName.Heading1 : font = New Font("Arial", 16, FontStyle.Bold)
                Case StyleName.Heading2 : font = New Font("Arial", 14, FontStyle.Bold)
                Case StyleName.Heading3 : font = New Font("Arial", 12, FontStyle.Bold)
                Case StyleName.Title : font = New Font("Arial", 20, FontStyle.Bold)
                Case StyleName.Quote : font = New Font("Times New Roman", 11, FontStyle.Italic)
                Case Else : font = Box.Font
            End Select
            Dim starts As List(Of Integer) = ListFormat.Paragraphs(Box)
            Dim last As Integer = Box.Text.IndexOf(ChrW(10), starts.Last())
            Box.Select(starts(0), If(last < 0, Box.TextLength, last) - starts(0))
            Box.SelectionFont = font
        End Sub
    End Class

    Friend Class TableSheet
        Inherits Sheet
        Private ReadOnly Table As Table
        Private ReadOnly Tables As TableCollection
        Public Property Rows As Integer
        Public Property Columns As Integer
        Public Property GridLines As Boolean

        Friend Sub New(ByVal table As Table, ByVal tables As TableCollection)
            Me.Table = table
            Me.Tables = tables
            Rows = table.Rows.Count
            Columns = table.Columns.Count
            GridLines = tables.GridLines
        End Sub

        ' Rows and columns are added or taken away at the end.
        Friend Overrides Sub Apply()
            Dim g As List(Of List(Of String)) = Table.Grid()
            While g.Count < Math.Max(Rows, 1)
                g.Add(New List(Of String))
            End While
            g.RemoveRange(Math.Max(Rows, 1), g.Count - Math.Max(Rows, 1))
            For Each r As List(Of String) In g
                While r.Count < Math.Max(Columns, 1)
                    r.Add("")
                End While
                r.RemoveRange(Math.Max(Columns, 1), r.Count - Math.Max(Columns, 1))
            Next
            Table.SetGrid(g)
            Tables.GridLines = GridLines
        End Sub
    End Class

    Friend Class ImageSheet
        Inherits Sheet
        Private ReadOnly Image As Image
        <Description("Twips")> Public Property Width As Integer
        <Description("Twips")> Public Property Height As Integer
        Public Property SaveMode As ImageSaveMode

        Friend Sub New(ByVal image As Image)
            Me.Image = image
            Width = image.Size.Width
            Height = image.Size.Height
            SaveMode = image.SaveMode
        End Sub

        Friend Overrides Sub Apply()
            Image.Size = New Size(Width, Height)
            Image.SaveMode = SaveMode
        End Sub
    End Class

    Friend Class FrameSheet
        Inherits Sheet
        Private ReadOnly Frame As TextFrame
        Private ReadOnly Owner As TextControl
        <Description("Twips")> Public Property Left As Integer
        <Description("Twips")> Public Property Top As Integer
        <Description("Twips")> Public Property Width As Integer
        <Description("Twips")> Public Property Height As Integer

        Friend Sub New(ByVal frame As TextFrame, ByVal owner As TextControl)
            Me.Frame = frame
            Me.Owner = owner
            Left = frame.Location.X
            Top = frame.Location.Y
            Width = frame.Size.Width
            Height = frame.Size.Height
        End Sub

        Friend Overrides Sub Apply()
            Frame.Location = New Point(Left, Top)
            Frame.Size = New Size(Width, Height)
            Frame.Place(Owner)
        End Sub
    End Class

End Namespace
