' Stand-in for ComponentOne C1Spell (namespace C1.Win.C1Spell): only the members this program calls
' (uiTextControl, uiTemplateTextControl, frmDocument, frmTemplate). Words are checked against the
' word list named by MainDictFile (one word a line; C1SP_AE.dct beside the binaries by default),
' with a plain dialog offering Ignore, Ignore All, Change, Change All and Cancel.
Imports System.ComponentModel
Imports System.IO
Imports System.Text.RegularExpressions
Imports System.Windows.Forms

Namespace C1.Win.C1Spell

    Public Enum BadWordDialogEnum
        NoDialog
        OKDialog
        NoSuggestionsBox
    End Enum

    Public Enum DialogActionEnum
        Ignore
        IgnoreAll
        Change
        ChangeAll
        Cancel
    End Enum

    Public Class BadWordEventArgs
        Inherits EventArgs
        Public ReadOnly Word As String
        Public Sub New(ByVal word As String)
            Me.Word = word
        End Sub
    End Class

    Public Class DialogActionEventArgs
        Inherits EventArgs
        Public ReadOnly Action As DialogActionEnum
        Public Sub New(ByVal action As DialogActionEnum)
            Me.Action = action
        End Sub
    End Class

    Public Class CompleteEventArgs
        Inherits EventArgs
        Public ReadOnly Cancelled As Boolean
        Public Sub New(ByVal cancelled As Boolean)
            Me.Cancelled = cancelled
        End Sub
    End Class

    Public Class C1Spell
        Inherits Component

        Private Shared ReadOnly Loaded As New Dictionary(Of String, List(Of String))(StringComparer.OrdinalIgnoreCase)
        Private Shared ReadOnly WordPattern As New Regex("[A-Za-z]+('[A-Za-z]+)?")
        Private ReadOnly IgnoreAll As New HashSet(Of String)(StringComparer.OrdinalIgnoreCase)

        Public Property MainDictFile As String = Path.Combine(AppDomain.CurrentDomain.BaseDirectory, "C1SP_AE.dct")
        Public Property SelStart As Integer
        Public Property SelLength As Integer
        Public Property CheckWord As String = ""
        Public Property DialogChangedWord As String = ""

        Public Event BadWord As EventHandler(Of BadWordEventArgs)
        Public Event Changed As EventHandler
        Public Event Complete As EventHandler(Of CompleteEventArgs)
        Public Event DialogAction As EventHandler(Of DialogActionEventArgs)

        Public Sub New()
        End Sub

        Public Sub New(ByVal container As IContainer)
            container.Add(Me)
        End Sub

        ' The word list (most common words first), read once per file. A missing file gives an empty
        ' list, so every word passes.
        Private Function Words() As List(Of String)
            Dim file As String = If(MainDictFile, "")
            If Not System.IO.File.Exists(file) Then file = file.Replace("\"c, Path.DirectorySeparatorChar)
            Dim list As List(Of String) = Nothing
            If Not Loaded.TryGetValue(file, list) Then
                list = New List(Of String)
                If System.IO.File.Exists(file) Then list.AddRange(System.IO.File.ReadAllLines(file).Select(Function(w) w.Trim()).Where(Function(w) w <> ""))
                Loaded(file) = list
            End If
            Return list
        End Function

        ' A word is known as listed, or as a listed word with a common ending (houses, listed, asking).
        Private Function IsKnown(ByVal list As HashSet(Of String), ByVal word As String) As Boolean
            If list.Count = 0 OrElse list.Contains(word) OrElse IgnoreAll.Contains(word) Then Return True
            If word.Length > 1 AndAlso word.ToUpperInvariant() = word Then Return True
            Dim w As String = word.ToLowerInvariant()
            If w.EndsWith("'s") Then Return list.Contains(w.Substring(0, w.Length - 2))
            For Each ending As String In New String() {"s", "es", "ed", "d", "ing", "ly", "er", "est", "ies", "ied"}
                If w.Length > ending.Length + 1 AndAlso w.EndsWith(ending) Then
                    Dim stem As String = w.Substring(0, w.Length - ending.Length)
                    If list.Contains(stem) OrElse list.Contains(stem & "e") OrElse list.Contains(stem & "y") Then Return True
                    If stem.Length > 2 AndAlso stem(stem.Length - 1) = stem(stem.Length - 2) AndAlso list.Contains(stem.Substring(0, stem.Length - 1)) Then Return True
                End If
            Next
            Return False
        End Function

        ' Listed words closest to the bad word (edits up to 2), the nearest and most common first, capitalised like it.
        Private Function Suggestions(ByVal list As List(Of String), ByVal word As String) As List(Of String)
            Dim w As String = word.ToLowerInvariant()
            Dim found = From s In list Where Math.Abs(s.Length - w.Length) <= 2 Let d = Distance(s, w) Where d <= 2 Order By d Select s
            Return found.Take(8).Select(Function(s) If(Char.IsUpper(word(0)), Char.ToUpper(s(0)) & s.Substring(1), s)).ToList()
        End Function

        Private Shared Function Distance(ByVal a As String, ByVal b As String) As Integer
            Dim d(a.Length, b.Length) As Integer
            For i As Integer = 0 To a.Length : d(i, 0) = i : Next
            For j As Integer = 0 To b.Length : d(0, j) = j : Next
            For i As Integer = 1 To a.Length
                For j As Integer = 1 To b.Length
                    d(i, j) = Math.Min(Math.Min(d(i - 1, j) + 1, d(i, j - 1) + 1), d(i - 1, j - 1) + If(a(i - 1) = b(j - 1), 0, 1))
                    If i > 1 AndAlso j > 1 AndAlso a(i - 1) = b(j - 2) AndAlso a(i - 2) = b(j - 1) Then d(i, j) = Math.Min(d(i, j), d(i - 2, j - 2) + 1)
                Next
            Next
            Return d(a.Length, b.Length)
        End Function

        ''' <summary>
        ''' Checks every word of text. For each unknown word SelStart/SelLength/CheckWord are set and
        ''' BadWord is raised; with a dialog the user's choice raises DialogAction and, for a change,
        ''' Changed with DialogChangedWord. Offsets follow the text as changed so far. Returns the
        ''' number of unknown words met.
        ''' </summary>
        Public Function CheckString(ByVal text As String, ByVal dialog As BadWordDialogEnum) As Integer
            Dim list As List(Of String) = Words()
            Dim known As New HashSet(Of String)(list, StringComparer.OrdinalIgnoreCase)
            Dim work As String = If(text, "")
            Dim count As Integer = 0
            Dim pos As Integer = 0
            Dim cancelled As Boolean = False
            Do
                Dim m As Match = WordPattern.Match(work, pos)
                If Not m.Success Then Exit Do
                Dim start As Integer = m.Index
                pos = start + m.Length
                If IsKnown(known, m.Value) Then Continue Do
                count += 1
                CheckWord = m.Value
                SelStart = start
                SelLength = m.Length
                RaiseEvent BadWord(Me, New BadWordEventArgs(m.Value))
                If dialog = BadWordDialogEnum.NoDialog Then Continue Do

                Dim action As DialogActionEnum
                Using dlg As New SpellDialog(m.Value, If(dialog = BadWordDialogEnum.NoSuggestionsBox, New List(Of String), Suggestions(list, m.Value)))
                    dlg.ShowDialog()
                    action = dlg.Action
                    DialogChangedWord = dlg.NewWord
                End Using
                RaiseEvent DialogAction(Me, New DialogActionEventArgs(action))
                Select Case action
                    Case DialogActionEnum.Cancel
                        cancelled = True
                        Exit Do
                    Case DialogActionEnum.IgnoreAll
                        IgnoreAll.Add(m.Value)
                    Case DialogActionEnum.Change
                        RaiseEvent Changed(Me, EventArgs.Empty)
                        work = work.Substring(0, start) & DialogChangedWord & work.Substring(pos)
                        pos = start + DialogChangedWord.Length
                    Case DialogActionEnum.ChangeAll
                        RaiseEvent Changed(Me, EventArgs.Empty)
                        Dim pattern As New Regex("\b" & Regex.Escape(m.Value) & "\b", RegexOptions.IgnoreCase)
                        Dim before As Integer = pattern.Matches(work.Substring(0, start)).Count
                        work = pattern.Replace(work, DialogChangedWord.Replace("$", "$$"))
                        pos = start + before * (DialogChangedWord.Length - m.Length) + DialogChangedWord.Length
                End Select
            Loop
            RaiseEvent Complete(Me, New CompleteEventArgs(cancelled))
            Return count
        End Function

        ''' <summary>Forgets the words ignored with Ignore All and the last bad word.</summary>
        Public Sub Clear()
            IgnoreAll.Clear()
            CheckWord = ""
            DialogChangedWord = ""
            SelStart = 0
            SelLength = 0
        End Sub

        ' The plain dialog shown for each unknown word.
        Private Class SpellDialog
            Inherits Form
            Public Action As DialogActionEnum = DialogActionEnum.Cancel
            Private ReadOnly txtNew As New TextBox
            Private ReadOnly lstSuggest As New ListBox

            Public Sub New(ByVal word As String, ByVal suggestions As List(Of String))
                Text = "Spelling"
                FormBorderStyle = FormBorderStyle.FixedDialog
                StartPosition = FormStartPosition.CenterParent
                ClientSize = New Drawing.Size(360, 210)
                Controls.Add(New Label With {.Text = "Not in dictionary: " & word, .Location = New Drawing.Point(10, 10), .AutoSize = True})
                txtNew.SetBounds(10, 34, 220, 22)
                txtNew.Text = If(suggestions.Count > 0, suggestions(0), word)
                lstSuggest.SetBounds(10, 62, 220, 136)
                lstSuggest.Items.AddRange(suggestions.ToArray())
                lstSuggest.Visible = suggestions.Count > 0
                AddHandler lstSuggest.SelectedIndexChanged, Sub() If lstSuggest.SelectedItem IsNot Nothing Then txtNew.Text = CStr(lstSuggest.SelectedItem)
                Controls.AddRange(New Control() {txtNew, lstSuggest})
                Dim y As Integer = 10
                For Each a As DialogActionEnum In New DialogActionEnum() {DialogActionEnum.Ignore, DialogActionEnum.IgnoreAll, DialogActionEnum.Change, DialogActionEnum.ChangeAll, DialogActionEnum.Cancel}
                    Dim chosen As DialogActionEnum = a
                    Dim b As New Button With {.Text = Regex.Replace(a.ToString(), "(\B[A-Z])", " $1"), .Bounds = New Drawing.Rectangle(250, y, 100, 26)}
                    AddHandler b.Click, Sub()
                                            Action = chosen
                                            Close()
                                        End Sub
                    Controls.Add(b)
                    If a = DialogActionEnum.Cancel Then CancelButton = b
                    y += 34
                Next
            End Sub

            Public ReadOnly Property NewWord As String
                Get
                    Return txtNew.Text
                End Get
            End Property
        End Class

    End Class

End Namespace
