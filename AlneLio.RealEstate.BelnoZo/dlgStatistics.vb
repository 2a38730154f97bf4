''' <summary>
''' Shows text statistics for the TextControl passed to the second constructor. The control's
''' content is saved once as plain text into m_strData. The counting functions scan that string for
''' line feeds, spaces and word starts, and GetStats combines those counts with the control's own
''' page, line and character counts in the text boxes.
''' </summary>
Public Class dlgStatistics

    Dim tx As TXTextControl.TextControl
    Dim m_strData As String

    Public Sub New()

        ' This call is required by the Windows Form Designer.
        InitializeComponent()

        ' Add any initialization after the InitializeComponent() call.

    End Sub


    Public Sub New(ByRef value As TXTextControl.TextControl)

        ' This call is required by the Windows Form Designer.
        InitializeComponent()

        ' Add any initialization after the InitializeComponent() call.
        tx = value
        GetStats()

    End Sub


    Private Sub GetStats()
        Dim intSpaces As Integer = 0
        Dim intReturns As Integer = 0
        Dim intCharacters As Integer = 0

        ' The counting functions all read m_strData, so this save must come first; with the
        ' parameterless constructor, GetStats never runs.
        tx.Save(m_strData, TXTextControl.StringStreamType.PlainText)

        intSpaces = CountSpaces()
        intReturns = CountReturns()

        intCharacters = tx.TextChars.Count

        txtPages.Text = tx.Pages.ToString
        txtWords.Text = CountWords.ToString
        ' Subtracts line feeds and spaces found in the plain-text copy from TextChars.Count. For
        ' example, 20 characters, 2 line feeds and 3 spaces give 15 here and 18 below.
        txtCharactersNoSpaces.Text = (intCharacters - intReturns - intSpaces).ToString
        txtCharacterSpaces.Text = (intCharacters - intReturns).ToString
        ' Empty text has no line feeds yet still reports one paragraph.
        txtParagraphs.Text = (intReturns + 1).ToString
        txtLines.Text = tx.Lines.Count.ToString

    End Sub

    Private Function CountReturns() As Integer
        Dim intReturns As Integer = 0
        Dim i As Integer

        For i = 0 To m_strData.Length - 1
            If m_strData.Chars(i) = ControlChars.Lf Then
                intReturns = intReturns + 1
            End If
        Next

        Return intReturns

    End Function


    Private Function CountSpaces() As Integer
        Dim intSpaces As Integer = 0
        Dim i As Integer

        For i = 0 To m_strData.Length - 1
            If m_strData.Chars(i) = Chr(32) Then
                intSpaces = intSpaces + 1
            End If
        Next

        Return intSpaces

    End Function


    Private Function IsControlChar(ByVal c As Char) As Boolean
        Return (c < " "c)
    End Function

    Private Function IsSpaceRet(ByVal c As Char) As Boolean
        Return (c = ControlChars.Lf Or c = ControlChars.Cr _
                Or c = " "c)
    End Function


    Private Function CountWords() As Integer
        Dim intWords As Integer = 0
        Dim i As Integer
        Dim prev As Char
        prev = " "c

        For i = 0 To m_strData.Length - 1
            ' A word starts at a printable character whose predecessor is a space, CR or LF.
            ' Because prev starts as a space, a word at the first position counts. A tab is
            ' neither, so "a\tb" counts as one word.
            If Not IsSpaceRet(m_strData.Chars(i)) And _
               Not IsControlChar(m_strData.Chars(i)) Then
                If IsSpaceRet(prev) Then
                    intWords = intWords + 1
                End If
            End If
            prev = m_strData.Chars(i)
        Next

        Return intWords

    End Function

    Private Sub btnOk_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnOk.Click
        Me.Close()
    End Sub

End Class
