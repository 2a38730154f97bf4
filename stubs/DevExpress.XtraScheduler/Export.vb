' Helpers of the DevExpress scheduler/chart/report stand-in: reading rows and fields of a bound data source, and writing
' the export files (PDF pages of images, HTML, MHT, XLS through NPOI). Written for this program's calls only.
Imports System.ComponentModel
Imports System.Data
Imports System.Drawing
Imports System.Text
Imports System.Windows.Forms

Friend Module DataRows
    ''' <summary>The rows of a data source: a list, a list source (DataTable), a DataSet table (by member or the first one).</summary>
    Function GetList(source As Object, member As String) As IList
        If source Is Nothing Then Return New ArrayList
        Dim ds = TryCast(source, DataSet)
        If ds IsNot Nothing AndAlso String.IsNullOrEmpty(member) Then
            If ds.Tables.Count = 0 Then Return New ArrayList
            member = ds.Tables(0).TableName
        End If
        Return If(TryCast(ListBindingHelper.GetList(source, If(member, "")), IList), New ArrayList)
    End Function
    ''' <summary>The field names of the rows of a data source.</summary>
    Function Fields(source As Object, Optional member As String = "") As String()
        Dim l = GetList(source, member)
        Return ListBindingHelper.GetListItemProperties(l).Cast(Of PropertyDescriptor)().
            Where(Function(p) Not GetType(IList).IsAssignableFrom(p.PropertyType)).Select(Function(p) p.Name).ToArray()
    End Function
    Function Read(row As Object, field As String) As Object
        If row Is Nothing OrElse String.IsNullOrEmpty(field) Then Return Nothing
        Dim p = TypeDescriptor.GetProperties(row).Find(field, True)
        Dim v = If(p Is Nothing, Nothing, p.GetValue(row))
        Return If(TypeOf v Is DBNull, Nothing, v)
    End Function
End Module

Friend Module Exporter
    Function TextEncoding(charset As String) As System.Text.Encoding
        Try
            Return System.Text.Encoding.GetEncoding(If(String.IsNullOrEmpty(charset), "utf-8", charset))
        Catch ex As ArgumentException
            Return System.Text.Encoding.UTF8
        End Try
    End Function
    Function Html(title As String, charset As String, body As String) As String
        Return "<!DOCTYPE html>" & vbCrLf & "<html><head><meta http-equiv=""Content-Type"" content=""text/html; charset=" & If(charset, "utf-8") &
            """><title>" & Net.WebUtility.HtmlEncode(If(title, "")) & "</title></head><body>" & vbCrLf & body & vbCrLf & "</body></html>"
    End Function
    ''' <summary>A MIME web archive: the page, then one base64 part for the picture the page names.</summary>
    Sub WriteMht(path As String, page As String, charset As String, pictureName As String, picture As Byte())
        Const b = "----=_NextPart_000_0000"
        Dim s As New StringBuilder
        s.Append("MIME-Version: 1.0" & vbCrLf & "Content-Type: multipart/related; boundary=""" & b & """; type=""text/html""" & vbCrLf & vbCrLf)
        s.Append("--" & b & vbCrLf & "Content-Type: text/html; charset=""" & charset & """" & vbCrLf & "Content-Transfer-Encoding: base64" & vbCrLf &
            "Content-Location: file:///index.html" & vbCrLf & vbCrLf & Base64(TextEncoding(charset).GetBytes(page)))
        If picture IsNot Nothing Then
            s.Append("--" & b & vbCrLf & "Content-Type: image/png" & vbCrLf & "Content-Transfer-Encoding: base64" & vbCrLf &
                "Content-Location: " & pictureName & vbCrLf & vbCrLf & Base64(picture))
        End If
        s.Append("--" & b & "--" & vbCrLf)
        IO.File.WriteAllText(path, s.ToString(), System.Text.Encoding.ASCII)
    End Sub
    Private Function Base64(data As Byte()) As String
        Return Convert.ToBase64String(data, Base64FormattingOptions.InsertLineBreaks) & vbCrLf & vbCrLf
    End Function
    ''' <summary>An Excel 97 workbook: the rows as cells, and the picture (if any) above them.</summary>
    Sub WriteXls(path As String, sheetName As String, rows As IEnumerable(Of Object()), picture As Byte())
        Dim wb As New NPOI.HSSF.UserModel.HSSFWorkbook()
        Dim sh = wb.CreateSheet(If(String.IsNullOrEmpty(sheetName), "Sheet1", sheetName))
        Dim r = 0
        If picture IsNot Nothing Then
            Dim idx = wb.AddPicture(picture, NPOI.SS.UserModel.PictureType.PNG)
            sh.CreateDrawingPatriarch().CreatePicture(New NPOI.HSSF.UserModel.HSSFClientAnchor(0, 0, 0, 0, 0, 0, 8, 22), idx)
            r = 24
        End If
        For Each values In rows
            Dim row = sh.CreateRow(r) : r += 1
            For c = 0 To values.Length - 1
                Dim v = values(c)
                If v Is Nothing Then Continue For
                If TypeOf v Is Date Then
                    row.CreateCell(c).SetCellValue(CDate(v).ToString("d"))
                ElseIf TypeOf v IsNot String AndAlso TypeOf v IsNot Boolean AndAlso IsNumeric(v) Then
                    row.CreateCell(c).SetCellValue(CDbl(v))
                Else
                    row.CreateCell(c).SetCellValue(v.ToString())
                End If
            Next
        Next
        Using f As New IO.FileStream(path, IO.FileMode.Create)
            wb.Write(f)
        End Using
    End Sub
    ''' <summary>A PDF with one page per image, each drawn full page (96 pixels to the inch).</summary>
    Sub WritePdf(path As String, pages As IEnumerable(Of Image))
        Dim offsets As New List(Of Long)
        Using fs As New IO.FileStream(path, IO.FileMode.Create)
            Dim put = Sub(s As String)
                          Dim bytes = System.Text.Encoding.ASCII.GetBytes(s)
                          fs.Write(bytes, 0, bytes.Length)
                      End Sub
            Dim obj = Sub(body As String)
                          offsets.Add(fs.Position)
                          put((offsets.Count) & " 0 obj" & vbLf & body & vbLf & "endobj" & vbLf)
                      End Sub
            Dim list = pages.ToList()
            put("%PDF-1.4" & vbLf)
            obj("<< /Type /Catalog /Pages 2 0 R >>")
            obj("<< /Type /Pages /Count " & list.Count & " /Kids [" & String.Join(" ", list.Select(Function(p, i) (3 + 3 * i) & " 0 R")) & "] >>")
            For i = 0 To list.Count - 1
                Dim w = list(i).Width * 72 \ 96, h = list(i).Height * 72 \ 96, n = 3 + 3 * i
                obj("<< /Type /Page /Parent 2 0 R /MediaBox [0 0 " & w & " " & h & "] /Resources << /XObject << /Im0 " & (n + 2) & " 0 R >> >> /Contents " & (n + 1) & " 0 R >>")
                Dim content = "q " & w & " 0 0 " & h & " 0 0 cm /Im0 Do Q"
                obj("<< /Length " & content.Length & " >>" & vbLf & "stream" & vbLf & content & vbLf & "endstream")
                Dim jpeg As Byte()
                Using m As New IO.MemoryStream
                    list(i).Save(m, Imaging.ImageFormat.Jpeg)
                    jpeg = m.ToArray()
                End Using
                offsets.Add(fs.Position)
                put((n + 2) & " 0 obj" & vbLf & "<< /Type /XObject /Subtype /Image /Width " & list(i).Width & " /Height " & list(i).Height &
                    " /ColorSpace /DeviceRGB /BitsPerComponent 8 /Filter /DCTDecode /Length " & jpeg.Length & " >>" & vbLf & "stream" & vbLf)
                fs.Write(jpeg, 0, jpeg.Length)
                put(vbLf & "endstream" & vbLf & "endobj" & vbLf)
            Next
            Dim xref = fs.Position
            put("xref" & vbLf & "0 " & (offsets.Count + 1) & vbLf & "0000000000 65535 f " & vbLf)
            For Each o In offsets
                put(o.ToString("0000000000") & " 00000 n " & vbLf)
            Next
            put("trailer" & vbLf & "<< /Size " & (offsets.Count + 1) & " /Root 1 0 R >>" & vbLf & "startxref" & vbLf & xref & vbLf & "%%EOF" & vbLf)
        End Using
    End Sub
End Module

''' <summary>
''' Print preview drawn by the stand-in itself (the platform's preview needs an installed printer): the pages as pictures,
''' paged with the arrows, and a Print button that opens the print dialog.
''' </summary>
Friend Class PreviewForm
    Inherits Form
    Private ReadOnly pages As New List(Of Image)
    Private ReadOnly box As New PictureBox With {.Dock = DockStyle.Fill, .SizeMode = PictureBoxSizeMode.Zoom, .BackColor = Color.Gray}
    Private ReadOnly pageLabel As New ToolStripLabel
    Private index As Integer
    ''' <summary>renderPage draws page n into the bounds and returns True when another page follows.</summary>
    Sub New(title As String, document As Printing.PrintDocument, renderPage As Func(Of Graphics, Rectangle, Integer, Boolean))
        Text = title : Size = New Size(800, 900) : StartPosition = FormStartPosition.CenterParent
        Dim more = True
        While more AndAlso pages.Count < 1000
            ' Pages are drawn into fixed 850 by 1100 bitmaps with 50-pixel margins, not from the
            ' document's page settings as the platform's PrintPreviewDialog does, so the preview
            ' and the printout can differ.
            Dim b As New Bitmap(850, 1100)
            Using g = Graphics.FromImage(b)
                g.Clear(Color.White)
                more = renderPage(g, New Rectangle(50, 50, 750, 1000), pages.Count)
            End Using
            pages.Add(b)
        End While
        Dim bar As New ToolStrip
        bar.Items.Add("Print...", Nothing, Sub() Print(document, Me, True))
        bar.Items.Add("<", Nothing, Sub() ShowPage(index - 1))
        bar.Items.Add(pageLabel)
        bar.Items.Add(">", Nothing, Sub() ShowPage(index + 1))
        bar.Items.Add("Close", Nothing, Sub() Close())
        Controls.Add(box) : Controls.Add(bar)
        ShowPage(0)
    End Sub
    ''' <summary>Prints the document, after the print dialog when asked; a printing failure is shown, not thrown.</summary>
    Shared Sub Print(document As Printing.PrintDocument, owner As IWin32Window, withDialog As Boolean)
        Try
            Using d As New PrintDialog With {.Document = document, .UseEXDialog = True}
                If Not withDialog OrElse d.ShowDialog(owner) = DialogResult.OK Then document.Print()
            End Using
        Catch ex As Exception
            MessageBox.Show(owner, ex.Message, "Print", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try
    End Sub
    Private Sub ShowPage(i As Integer)
        index = Math.Max(0, Math.Min(pages.Count - 1, i))
        box.Image = pages(index)
        pageLabel.Text = "Page " & (index + 1) & " of " & pages.Count
    End Sub
    Protected Overrides Sub Dispose(disposing As Boolean)
        If disposing Then pages.ForEach(Sub(p) p.Dispose())
        MyBase.Dispose(disposing)
    End Sub
End Class
