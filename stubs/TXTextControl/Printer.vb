' Stand-in for TX Text Control (namespace TXTextControl): printing of a TextControl through
' System.Drawing.Printing, and its preview and PDF output drawn without a printer. The body is laid out
' in lines and pages with its fonts, colours, alignment, page breaks and images; headers and footers
' with their page numbers; text frames on the first page.
Imports System.Drawing
Imports System.Drawing.Printing
Imports System.Text.RegularExpressions
Imports System.Windows.Forms

Namespace TXTextControl

    Friend Class Printer
        ' The printed text area in 1/100 inch: a Letter page less 1-inch margins.
        Friend Const TextWidth As Integer = 650
        Friend Const TextHeight As Integer = 900

        Private Class Run
            Public Text As String
            Public Font As Font
            Public Color As Color
            Public Align As HorizontalAlignment
            Public Picture As Image
        End Class

        Private Class Piece
            Public Text As String
            Public Font As Font
            Public Color As Color
            Public Picture As System.Drawing.Image
            Public X, Width, Height, Ascent As Single
        End Class

        Private Class Line
            Public ReadOnly Pieces As New List(Of Piece)
            Public Align As HorizontalAlignment
            Public MinHeight As Single
            Public PageBreak As Boolean
            Public ReadOnly Property Height As Single
                Get
                    Return Math.Max(MinHeight, If(Pieces.Count = 0, 0, Pieces.Max(Function(p) p.Height)))
                End Get
            End Property
        End Class

        Private ReadOnly Owner As TextControl
        Private ReadOnly Format As StringFormat
        Private Pages As List(Of List(Of Line))
        Private PageIndex As Integer
        ''' <summary>Per rendered page, its drawn text as invisible PDF text (points from the bottom left), so a PDF can be searched and copied.</summary>
        Friend ReadOnly PdfText As New List(Of System.Text.StringBuilder)

        Friend Sub New(ByVal owner As TextControl)
            Me.Owner = owner
            Format = CType(StringFormat.GenericTypographic.Clone(), StringFormat)
            Format.FormatFlags = Format.FormatFlags Or StringFormatFlags.MeasureTrailingSpaces
        End Sub

        Friend Function Document(ByVal name As String) As PrintDocument
            Dim doc As New PrintDocument With {.DocumentName = If(String.IsNullOrEmpty(name), "Document", name)}
            Try
                doc.DefaultPageSettings.Margins = New Margins(100, 100, 100, 100)
            Catch ex As Exception
            End Try
            AddHandler doc.BeginPrint, Sub()
                                           Pages = Nothing
                                           PageIndex = 0
                                       End Sub
            AddHandler doc.PrintPage, AddressOf PrintPage
            Return doc
        End Function

        ''' <summary>The pages drawn on Letter-size bitmaps at 100 dpi, a pixel to the 1/100 inch of the layout (no printer needed).</summary>
        Friend Function Render() As List(Of Bitmap)
            Dim result As New List(Of Bitmap)
            Pages = Nothing
            PageIndex = 0
            Dim more As Boolean
            Do
                ' Every page is rendered as a Letter sheet at 100 dpi with 1-inch margins,
                ' whatever the document's own page settings. TX Text Control takes the page size
                ' and margins from the document.
                Dim bmp As New Bitmap(850, 1100)
                bmp.SetResolution(100, 100)
                Using g As Graphics = Graphics.FromImage(bmp)
                    g.Clear(Color.White)
                    g.PageUnit = GraphicsUnit.Pixel
                    Dim e As New PrintPageEventArgs(g, New Rectangle(100, 100, TextWidth, TextHeight), New Rectangle(0, 0, 850, 1100), Nothing)
                    PdfText.Add(New System.Text.StringBuilder)
                    PrintPage(Me, e)
                    more = e.HasMorePages
                End Using
                result.Add(bmp)
            Loop While more
            Return result
        End Function

        ''' <summary>Writes the pages as a PDF file, one JPEG image a Letter page with its text laid over it unseen.</summary>
        Friend Shared Sub WritePdf(ByVal path As String, ByVal pages As List(Of Bitmap), ByVal texts As List(Of System.Text.StringBuilder))
            ' The PDF stores each page as a JPEG picture. The text is laid over it in Helvetica
            ' with render mode 3 (invisible), so fonts and vector drawing are lost. TX Text
            ' Control's PDF export writes the text as drawn text in its own fonts.
            Using file As New IO.FileStream(path, IO.FileMode.Create)
                Dim offsets As New List(Of Long)
                Dim write = Sub(text As String)
                                Dim bytes As Byte() = System.Text.Encoding.ASCII.GetBytes(text)
                                file.Write(bytes, 0, bytes.Length)
                            End Sub
                Dim startObject = Sub(text As String)
                                      offsets.Add(file.Position)
                                      write(offsets.Count & " 0 obj" & vbLf & text)
                                  End Sub
                write("%PDF-1.4" & vbLf)
                startObject("<< /Type /Catalog /Pages 2 0 R >>" & vbLf & "endobj" & vbLf)
                startObject("<< /Type /Pages /Count " & pages.Count & " /Kids [" & String.Join(" ", pages.Select(Function(p, i) (3 + 3 * i) & " 0 R")) & "] >>" & vbLf & "endobj" & vbLf)
                For i As Integer = 0 To pages.Count - 1
                    Dim jpeg As New IO.MemoryStream
                    pages(i).Save(jpeg, Imaging.ImageFormat.Jpeg)
                    Dim content As String = "q 612 0 0 792 0 0 cm /Im0 Do Q " & texts(i).ToString()
                    startObject("<< /Type /Page /Parent 2 0 R /MediaBox [0 0 612 792] /Resources << /Font << /F1 << /Type /Font /Subtype /Type1 /BaseFont /Helvetica >> >> /XObject << /Im0 " & (5 + 3 * i) & " 0 R >> >> /Contents " & (4 + 3 * i) & " 0 R >>" & vbLf & "endobj" & vbLf)
                    startObject("<< /Length " & content.Length & " >>" & vbLf & "stream" & vbLf & content & vbLf & "endstream" & vbLf & "endobj" & vbLf)
                    startObject("<< /Type /XObject /Subtype /Image /Width " & pages(i).Width & " /Height " & pages(i).Height & " /ColorSpace /DeviceRGB /BitsPerComponent 8 /Filter /DCTDecode /Length " & jpeg.Length & " >>" & vbLf & "stream" & vbLf)
                    jpeg.WriteTo(file)
                    write(vbLf & "endstream" & vbLf & "endobj" & vbLf)
                Next
                Dim xref As Long = file.Position
                write("xref" & vbLf & "0 " & (offsets.Count + 1) & vbLf & "0000000000 65535 f " & vbLf)
                For Each offset As Long In offsets
                    write(offset.ToString("0000000000") & " 00000 n " & vbLf)
                Next
                write("trailer" & vbLf & "<< /Size " & (offsets.Count + 1) & " /Root 1 0 R >>" & vbLf & "startxref" & vbLf & xref & vbLf & "%%EOF" & vbLf)
            End Using
        End Sub

        Private Sub PrintPage(ByVal sender As Object, ByVal e As PrintPageEventArgs)
            Dim g As Graphics = e.Graphics
            Dim area As Rectangle = e.MarginBounds
            If Pages Is Nothing Then Pages = Paginate(Layout(g, Runs(Owner, Owner.Tracker, 0), area.Width), area.Height)
            Draw(g, Pages(PageIndex), area.Left, area.Top, area.Width)
            Dim page As Integer = PageIndex + 1
            Dim header As HeaderFooter = Owner.HeadersAndFooters.ForPage(page, False)
            If header IsNot Nothing Then Draw(g, Layout(g, Runs(header.Editor, header.Tracker, page), area.Width), area.Left, e.PageBounds.Top + header.Distance / 14.4F, area.Width)
            Dim footer As HeaderFooter = Owner.HeadersAndFooters.ForPage(page, True)
            If footer IsNot Nothing Then
                Dim lines As List(Of Line) = Layout(g, Runs(footer.Editor, footer.Tracker, page), area.Width)
                Draw(g, lines, area.Left, e.PageBounds.Bottom - footer.Distance / 14.4F - lines.Sum(Function(l) l.Height), area.Width)
            End If
            ' Text frames are drawn on the first page only, offset from the text area by their
            ' twip location. In TX Text Control, a frame prints on the page it was placed on.
            If page = 1 Then
                For Each frame As TextFrame In Owner.TextFrames
                    Dim box As New RectangleF(area.Left + frame.Location.X / 14.4F, area.Top + frame.Location.Y / 14.4F, frame.Size.Width / 14.4F, frame.Size.Height / 14.4F)
                    g.DrawRectangle(Pens.Black, box.X, box.Y, box.Width, box.Height)
                    Draw(g, Layout(g, Runs(frame.Editor, Nothing, 0), box.Width - 4), box.Left + 2, box.Top + 2, box.Width - 4)
                Next
            End If
            PageIndex += 1
            e.HasMorePages = PageIndex < Pages.Count
        End Sub

        ' The text of box cut in runs of one font, colour and alignment; page numbers show page, and each
        ' image placeholder becomes a run of its own.
        Private Function Runs(ByVal box As RichTextBox, ByVal tracker As PartTracker, ByVal page As Integer) As List(Of Run)
            Dim result As New List(Of Run)
            Dim images As New List(Of Image)
            Using copy As New RichTextBox
                TextControl.SetRtf(copy, TextControl.RtfOf(box), box.Text)
                If tracker IsNot Nothing Then
                    For Each field As PageNumberField In tracker.Parts.OfType(Of PageNumberField)().OrderByDescending(Function(p) p.Pos)
                        copy.Select(field.Pos, field.Len)
                        copy.SelectedText = field.Format(page)
                    Next
                    images = tracker.Parts.OfType(Of Image)().OrderBy(Function(p) p.Pos).ToList()
                End If
                Dim text As String = copy.Text
                Dim i As Integer = 0
                While i < text.Length
                    copy.Select(i, 1)
                    Dim f As Font = If(copy.SelectionFont, copy.Font)
                    Dim c As Color = copy.SelectionColor
                    ' A run takes only the font, colour, alignment and picture from the text.
                    ' Paragraph indents and text background colours are not printed here, unlike
                    ' TX Text Control.
                    Dim run As New Run With {.Font = f, .Color = c, .Align = copy.SelectionAlignment}
                    Dim j As Integer = i + 1
                    If text(i) = ChrW(&HFFFC) Then
                        If images.Count > 0 Then
                            run.Picture = images(0)
                            images.RemoveAt(0)
                        End If
                    Else
                        While j < text.Length AndAlso text(j) <> ChrW(&HFFFC)
                            copy.Select(j, 1)
                            If Not f.Equals(If(copy.SelectionFont, copy.Font)) OrElse copy.SelectionColor <> c Then Exit While
                            j += 1
                        End While
                    End If
                    run.Text = text.Substring(i, j - i)
                    result.Add(run)
                    i = j
                End While
            End Using
            Return result
        End Function

        ' Lines of at most width (1/100 inch): words wrap, line feeds end a line, form feeds a page.
        Private Function Layout(ByVal g As Graphics, ByVal runs As List(Of Run), ByVal width As Single) As List(Of Line)
            Dim lines As New List(Of Line) From {New Line()}
            Dim x As Single = 0
            For Each r As Run In runs
                Dim height As Single = r.Font.GetHeight(g)
                Dim ascent As Single = r.Font.SizeInPoints / 72 * 100 * r.Font.FontFamily.GetCellAscent(r.Font.Style) / r.Font.FontFamily.GetEmHeight(r.Font.Style)
                Dim line As Line = lines.Last()
                If line.Pieces.Count = 0 Then line.Align = r.Align
                line.MinHeight = Math.Max(line.MinHeight, If(line.Pieces.Count = 0, height, 0))
                If r.Picture IsNot Nothing Then
                    Dim pic As System.Drawing.Image = r.Picture.Picture
                    If pic Is Nothing Then Continue For
                    Dim w As Single = r.Picture.Size.Width / 14.4F
                    Dim h As Single = r.Picture.Size.Height / 14.4F
                    If x + w > width AndAlso line.Pieces.Count > 0 Then
                        line = New Line With {.Align = r.Align}
                        lines.Add(line)
                        x = 0
                    End If
                    line.Pieces.Add(New Piece With {.Picture = pic, .X = x, .Width = w, .Height = h, .Ascent = h})
                    x += w
                    Continue For
                End If
                For Each token As String In Regex.Split(r.Text, "(\n|\f|\t| +)")
                    If token = "" Then Continue For
                    If token = vbLf OrElse token = ChrW(12) Then
                        line.PageBreak = token = ChrW(12)
                        line = New Line With {.Align = r.Align, .MinHeight = height}
                        lines.Add(line)
                        x = 0
                        Continue For
                    End If
                    ' A tab reaches the next multiple of 50, half an inch. For example, at x = 120
                    ' it is 50 - 20 = 30 wide. Tab stops set on the paragraph are not used here,
                    ' unlike TX Text Control.
                    Dim w As Single = If(token = vbTab, 50 - x Mod 50, g.MeasureString(token, r.Font, PointF.Empty, Format).Width)
                    If x + w > width AndAlso line.Pieces.Count > 0 AndAlso token.Trim() <> "" Then
                        line = New Line With {.Align = r.Align, .MinHeight = height}
                        lines.Add(line)
                        x = 0
                    End If
                    line.Pieces.Add(New Piece With {.Text = If(token = vbTab, "", token), .Font = r.Font, .Color = r.Color, .X = x, .Width = w, .Height = height, .Ascent = ascent})
                    x += w
                Next
            Next
            Return lines
        End Function

        Private Shared Function Paginate(ByVal lines As List(Of Line), ByVal height As Single) As List(Of List(Of Line))
            Dim pages As New List(Of List(Of Line)) From {New List(Of Line)}
            Dim y As Single = 0
            For Each line As Line In lines
                If y + line.Height > height AndAlso pages.Last().Count > 0 Then
                    pages.Add(New List(Of Line))
                    y = 0
                End If
                pages.Last().Add(line)
                y += line.Height
                If line.PageBreak Then
                    pages.Add(New List(Of Line))
                    y = 0
                End If
            Next
            Return pages
        End Function

        Private Sub Draw(ByVal g As Graphics, ByVal lines As List(Of Line), ByVal left As Single, ByVal top As Single, ByVal width As Single)
            Dim y As Single = top
            For Each line As Line In lines
                Dim used As Single = If(line.Pieces.Count = 0, 0, line.Pieces.Last().X + line.Pieces.Last().Width)
                Dim shift As Single = If(line.Align = HorizontalAlignment.Center, (width - used) / 2, If(line.Align = HorizontalAlignment.Right, width - used, 0))
                Dim ascent As Single = If(line.Pieces.Count = 0, 0, line.Pieces.Max(Function(p) p.Ascent))
                For Each p As Piece In line.Pieces
                    If p.Picture IsNot Nothing Then
                        g.DrawImage(p.Picture, left + shift + p.X, y + ascent - p.Height, p.Width, p.Height)
                    ElseIf p.Text.Trim() <> "" Then
                        Using brush As New SolidBrush(p.Color)
                            g.DrawString(p.Text, p.Font, brush, left + shift + p.X, y + ascent - p.Ascent, Format)
                            If PdfText.Count > 0 Then PdfText.Last().AppendFormat(Globalization.CultureInfo.InvariantCulture, "BT /F1 {0:0.#} Tf 3 Tr {1:0.#} {2:0.#} Td ({3}) Tj ET ", p.Font.SizeInPoints, (left + shift + p.X) * 0.72, 792 - (y + ascent) * 0.72, p.Text.Replace("\", "\\").Replace("(", "\(").Replace(")", "\)"))
                        End Using
                    End If
                Next
                y += line.Height
            Next
        End Sub
    End Class

End Namespace
