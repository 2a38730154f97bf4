' Stand-in for TX Text Control (namespace TXTextControl): the selection of a TextControl or of a header
' or footer, with its character, list and paragraph formatting, as uiTextControl and the dialogs use it.
Imports System.Drawing
Imports System.Text.RegularExpressions
Imports System.Windows.Forms

Namespace TXTextControl

    Public Class Selection
        Private ReadOnly Box As RichTextBox

        Public ReadOnly Property ListFormat As ListFormat
        Public ReadOnly Property ParagraphFormat As ParagraphFormat

        Friend Sub New(ByVal box As RichTextBox)
            Me.Box = box
            ListFormat = New ListFormat(box)
            ParagraphFormat = New ParagraphFormat(box)
        End Sub

        ''' <summary>0-based start; setting it leaves an empty selection there.</summary>
        Public Property Start As Integer
            Get
                Return Box.SelectionStart
            End Get
            Set(ByVal value As Integer)
                Box.Select(Math.Max(0, Math.Min(value, Box.TextLength)), 0)
            End Set
        End Property

        Public Property Length As Integer
            Get
                Return Box.SelectionLength
            End Get
            Set(ByVal value As Integer)
                Box.Select(Box.SelectionStart, Math.Max(0, Math.Min(value, Box.TextLength - Box.SelectionStart)))
            End Set
        End Property

        ''' <summary>The selected text; setting it replaces the selection and leaves the input position after it.</summary>
        Public Property Text As String
            Get
                Return Box.SelectedText
            End Get
            Set(ByVal value As String)
                Dim start As Integer = Box.SelectionStart
                value = If(value, "").Replace(vbCrLf, vbLf)
                Box.SelectedText = value
                Box.Select(start + value.Length, 0)
            End Set
        End Property

        ''' <summary>Inserts RTF or plain text in place of the selection.</summary>
        Public Sub Load(ByVal data As String, ByVal type As StringStreamType)
            ' Any type but PlainText is read as RTF. TX Text Control also loads HTML and its other
            ' string formats through this call.
            If type = StringStreamType.PlainText Then Box.SelectedText = data Else Box.SelectedRtf = data
        End Sub

        Private ReadOnly Property CurrentFont As Font
            Get
                Return If(Box.SelectionFont, Box.Font)
            End Get
        End Property

        Public Property FontName As String
            Get
                Return CurrentFont.Name
            End Get
            Set(ByVal value As String)
                ChangeFont(Function(f) New Font(value, f.Size, f.Style, f.Unit))
            End Set
        End Property

        ''' <summary>Font size in twips (points * 20).</summary>
        Friend Property FontSize As Integer
            Get
                Return CInt(CurrentFont.SizeInPoints * 20)
            End Get
            Set(ByVal value As Integer)
                ChangeFont(Function(f) New Font(f.FontFamily, value / 20.0F, f.Style, GraphicsUnit.Point))
            End Set
        End Property

        Public Property Bold As Boolean
            Get
                Return CurrentFont.Bold
            End Get
            Set(ByVal value As Boolean)
                ChangeStyle(FontStyle.Bold, value)
            End Set
        End Property

        Public Property Italic As Boolean
            Get
                Return CurrentFont.Italic
            End Get
            Set(ByVal value As Boolean)
                ChangeStyle(FontStyle.Italic, value)
            End Set
        End Property

        ''' <summary>
        ''' Any style but None is set, and read back, as a single underline. TX Text Control keeps
        ''' each underline style it offers.
        ''' </summary>
        Public Property Underline As FontUnderlineStyle
            Get
                Return If(CurrentFont.Underline, FontUnderlineStyle.Single, FontUnderlineStyle.None)
            End Get
            Set(ByVal value As FontUnderlineStyle)
                ChangeStyle(FontStyle.Underline, value <> FontUnderlineStyle.None)
            End Set
        End Property

        Public Property ForeColor As Color
            Get
                Return Box.SelectionColor
            End Get
            Set(ByVal value As Color)
                Box.SelectionColor = value
            End Set
        End Property

        Public Property TextBackColor As Color
            Get
                Return Box.SelectionBackColor
            End Get
            Set(ByVal value As Color)
                Box.SelectionBackColor = value
            End Set
        End Property

        Private Sub ChangeStyle(ByVal style As FontStyle, ByVal value As Boolean)
            ChangeFont(Function(f) New Font(f, If(value, f.Style Or style, f.Style And Not style)))
        End Sub

        ' Changes each run of one font in the selection on its own (the input font when nothing is selected).
        Private Sub ChangeFont(ByVal change As Func(Of Font, Font))
            Dim s As Integer = Box.SelectionStart
            Dim n As Integer = Box.SelectionLength
            If n = 0 Then
                Box.SelectionFont = change(CurrentFont)
                Return
            End If
            Dim i As Integer = s
            While i < s + n
                Box.Select(i, 1)
                Dim f As Font = CurrentFont
                Dim j As Integer = i + 1
                While j < s + n
                    Box.Select(j, 1)
                    If Not f.Equals(CurrentFont) Then Exit While
                    j += 1
                End While
                Box.Select(i, j - i)
                Box.SelectionFont = change(f)
                i = j
            End While
            Box.Select(s, n)
        End Sub
    End Class

    ''' <summary>Bullets and numbers, written as "• " or "1. " at the start of each selected paragraph.</summary>
    Public Class ListFormat
        Private ReadOnly Box As RichTextBox
        Private Shared ReadOnly Mark As New Regex("^(• |\d+\. )")

        Friend Sub New(ByVal box As RichTextBox)
            Me.Box = box
        End Sub

        ' Starts of the paragraphs the selection touches.
        Friend Shared Function Paragraphs(ByVal box As RichTextBox) As List(Of Integer)
            Dim text As String = box.Text
            Dim s As Integer = box.SelectionStart
            Dim e As Integer = Math.Max(s + box.SelectionLength, s + 1)
            Dim starts As New List(Of Integer)
            Dim p As Integer = If(s = 0, 0, text.LastIndexOf(ChrW(10), s - 1) + 1)
            Do
                starts.Add(p)
                Dim nl As Integer = text.IndexOf(ChrW(10), p)
                If nl < 0 OrElse nl + 1 >= e Then Exit Do
                p = nl + 1
            Loop
            Return starts
        End Function

        ''' <summary>
        ''' The bullet or number is ordinary text here, so it is saved, copied and searched with the
        ''' text. Renumbering restarts at 1 for the selection. In TX Text Control, a list is a
        ''' paragraph attribute and its marks are not part of the text.
        ''' </summary>
        Public Property Type As ListType
            Get
                Dim text As String = Box.Text
                Dim m As Match = Mark.Match(text.Substring(Paragraphs(Box)(0)))
                If Not m.Success Then Return ListType.None
                Return If(m.Value = "• ", ListType.Bullet, ListType.ArabicNumbers)
            End Get
            Set(ByVal value As ListType)
                Dim text As String = Box.Text
                Dim starts As List(Of Integer) = Paragraphs(Box)
                For k As Integer = starts.Count - 1 To 0 Step -1
                    Dim m As Match = Mark.Match(text.Substring(starts(k)))
                    Box.Select(starts(k), m.Length)
                    Box.SelectedText = If(value = ListType.Bullet, "• ", If(value = ListType.ArabicNumbers, (k + 1).ToString() & ". ", ""))
                Next
            End Set
        End Property
    End Class

    Public Class ParagraphFormat
        Private ReadOnly Box As RichTextBox

        Friend Sub New(ByVal box As RichTextBox)
            Me.Box = box
        End Sub

        Public Property Alignment As HorizontalAlignment
            Get
                Return Box.SelectionAlignment
            End Get
            Set(ByVal value As HorizontalAlignment)
                Box.SelectionAlignment = value
            End Set
        End Property

        ''' <summary>Indents in twips.</summary>
        Friend Property LeftIndent As Integer
            Get
                Return Box.SelectionIndent * 15
            End Get
            Set(ByVal value As Integer)
                Box.SelectionIndent = value \ 15
            End Set
        End Property

        Friend Property RightIndent As Integer
            Get
                Return Box.SelectionRightIndent * 15
            End Get
            Set(ByVal value As Integer)
                Box.SelectionRightIndent = value \ 15
            End Set
        End Property

        Friend Property HangingIndent As Integer
            Get
                Return Box.SelectionHangingIndent * 15
            End Get
            Set(ByVal value As Integer)
                Box.SelectionHangingIndent = value \ 15
            End Set
        End Property
    End Class

End Namespace
