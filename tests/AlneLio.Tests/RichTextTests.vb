Imports System.Drawing
Imports DevExpress.XtraRichTextEdit

''' <summary>
''' The rich-text library through its own inserters, modifiers, history and formatter.
''' </summary>
Public Class RichTextTests

    <Fact>
    Public Sub InsertIsUndoneAndRedone()
        Using manager As New DocumentManager()
            Dim table As PieceTable = manager.PieceTable
            ' Offset 5 is just past "Hello", so the second insert appends and the text reads
            ' "Hello world".
            table.InsertText(0, "Hello")
            table.InsertText(5, " world")
            ' Typing on at the end of the last insert merges into the same history item.
            Assert.Equal(1, manager.History.Count)
            ' GetText ends with vbCr, the paragraph mark the document holds even when it is empty,
            ' so after Undo that mark alone remains, in a single range.
            Assert.Equal("Hello world" & vbCr, table.GetText())
            manager.History.Undo()
            Assert.Equal(vbCr, table.GetText())
            Assert.Equal(1, table.Ranges.Count)
            manager.History.Redo()
            Assert.Equal("Hello world" & vbCr, table.GetText())

            ' Offset 5 falls between "Hello" and " world", so the new mark splits the paragraph in
            ' two, each ending in vbCr.
            table.InsertParagraph(5)
            Assert.Equal(2, table.Paragraphs.Count)
            Assert.Equal("Hello" & vbCr & " world" & vbCr, table.GetText())
            ' The paragraph insert is its own history step, so this Undo removes only the mark and
            ' keeps the merged text.
            manager.History.Undo()
            Assert.Equal(1, table.Paragraphs.Count)
            Assert.Equal("Hello world" & vbCr, table.GetText())
        End Using
    End Sub

    <Fact>
    Public Sub RangeIsMadeBold()
        Using manager As New DocumentManager()
            Dim table As PieceTable = manager.PieceTable
            table.InsertText(0, "Hello world")
            ' Start 6 and length 5 select "world" in "Hello world".
            table.ModifyRange(6, 5, New RangeFontBoldModifier(True))
            ' The range was split at the selection: "Hello ", "world", paragraph mark.
            Assert.Equal(3, table.Ranges.Count)
            Assert.False(manager.GetFormatting(table.Ranges(0).FormattingOptionsIndex).Bold)
            Assert.True(manager.GetFormatting(table.Ranges(1).FormattingOptionsIndex).Bold)
            Assert.Equal(5, table.Ranges(1).Length)
            ' The same formatting index is checked twice: once as the bold option and once as the
            ' font built from it.
            Assert.True(manager.GetFontInfo(table.Ranges(1).FormattingOptionsIndex).Font.Bold)
            manager.History.Undo()
            ' Undo joins the split pieces again, leaving the text range and the paragraph mark.
            Assert.Equal(2, table.Ranges.Count)
            Assert.False(manager.GetFormatting(table.Ranges(0).FormattingOptionsIndex).Bold)
            manager.History.Redo()
            Assert.True(manager.GetFormatting(table.Ranges(1).FormattingOptionsIndex).Bold)
        End Using
    End Sub

    <Fact>
    Public Sub LongParagraphBreaksIntoRowsThatFitTheColumn()
        Using manager As New DocumentManager()
            ' Eight 44-character sentences joined by seven spaces give 359 characters in one
            ' paragraph.
            Dim text As String = String.Join(" ", Enumerable.Repeat("The quick brown fox jumps over the lazy dog.", 8))
            manager.PieceTable.InsertText(0, text)
            Dim formatter As New DocumentFormatter(manager)
            ' 2 x 30 inches in document units (1/300 inch).
            formatter.ColumnsController.Size = New Size(600, 9000)
            ' FormatNextRow lays out one row per call, so the empty loop runs until it reports
            ' Finish.
            Do While formatter.FormatNextRow() <> FormattingProcess.Finish
            Loop
            Dim rows As RowCollection = formatter.ColumnsController.Columns(0).Rows
            Assert.True(rows.Count >= 5, "rows: " & rows.Count)
            Dim laidOut As Integer = 0
            For i As Integer = 0 To rows.Count - 1
                Dim row As Row = rows(i)
                Assert.True(row.Height > 0)
                ' Each row must start exactly where the previous one ends, with no gap or overlap.
                If i > 0 Then Assert.Equal(rows(i - 1).Bounds.Bottom, row.Bounds.Top)
                ' The last non-space box is the one measured, so trailing spaces at a break are
                ' not held to the column width.
                Dim lastText As Integer = row.FindLastNonSpaceBoxIndex()
                Assert.True(lastText >= 0)
                Assert.True(row.Boxes(lastText).Bounds.Right <= 600, "row " & i & " ends at " & row.Boxes(lastText).Bounds.Right)
                For Each box As Box In row.Boxes
                    ' EndPos is treated as inclusive, so a box from offset 0 to 2 covers 3
                    ' characters; the sum must equal the 359 inserted characters, so none is
                    ' dropped or laid out twice, and the paragraph mark is not part of the total.
                    If TypeOf box Is DevExpress.XtraRichTextEdit.TextBox Then laidOut += box.EndPos.Offset - box.StartPos.Offset + 1
                Next
            Next
            Assert.Equal(text.Length, laidOut)
        End Using
    End Sub

End Class
