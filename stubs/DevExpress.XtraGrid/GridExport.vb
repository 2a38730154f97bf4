' Stand-in for the DevExpress grid exports (GridControl.ExportToXls/Rtf/Pdf/Html/Mht): files holding the main
' view's visible columns and every bound row as the cells show them (XLS through NPOI, the others written here).
Imports System.Globalization
Imports System.Text
Imports DevExpress.XtraGrid.Columns
Imports DevExpress.XtraGrid.Views.Base

Namespace DevExpress.XtraGrid

    Friend Module GridExport

        ''' <summary>The visible columns in display order and, per bound row, their values.</summary>
        Private Function Values(view As BaseView) As (Cols As GridColumn(), Rows As List(Of Object()))
            Dim cols = view.Columns.Where(Function(c) c.Visible).OrderBy(Function(c) c.VisibleIndex).ToArray()
            Dim pds = cols.Select(Function(c) view.Prop(c.FieldName)).ToArray(), rows As New List(Of Object())
            For Each item In If(view.GridControl.List(), New Object() {})
                rows.Add(pds.Select(Function(pd) pd?.GetValue(item)).ToArray())
            Next
            Return (cols, rows)
        End Function

        Private Function Texts(view As BaseView) As (Cols As GridColumn(), Rows As List(Of String()))
            Dim t = Values(view), cols = t.Cols
            Return (cols, t.Rows.Select(Function(r) r.Select(Function(v, i) cols(i).GetDisplayText(v)).ToArray()).ToList())
        End Function

        Friend Function Html(view As BaseView) As String
            Dim t = Texts(view), sb As New StringBuilder("<!DOCTYPE html>" & vbCrLf & "<html><head><meta charset=""utf-8""><title>Export</title></head><body>" & vbCrLf &
                "<table border=""1"" cellspacing=""0"" cellpadding=""3""><tr>")
            For Each c In t.Cols : sb.Append("<th>").Append(Net.WebUtility.HtmlEncode(c.Caption)).Append("</th>") : Next
            sb.AppendLine("</tr>")
            For Each r In t.Rows
                sb.Append("<tr>")
                For Each s In r : sb.Append("<td>").Append(Net.WebUtility.HtmlEncode(s)).Append("</td>") : Next
                sb.AppendLine("</tr>")
            Next
            Return sb.AppendLine("</table></body></html>").ToString()
        End Function

        ''' <summary>The HTML export in a single-part MIME (web archive) wrapper.</summary>
        Friend Sub Mht(view As BaseView, fileName As String)
            Dim body = Convert.ToBase64String(Encoding.UTF8.GetBytes(Html(view)), Base64FormattingOptions.InsertLineBreaks)
            IO.File.WriteAllText(fileName, "MIME-Version: 1.0" & vbCrLf & "Content-Type: multipart/related; boundary=""----=_NextPart_000""; type=""text/html""" & vbCrLf & vbCrLf &
                "------=_NextPart_000" & vbCrLf & "Content-Type: text/html; charset=""utf-8""" & vbCrLf & "Content-Transfer-Encoding: base64" & vbCrLf &
                "Content-Location: file:///export.htm" & vbCrLf & vbCrLf & body & vbCrLf & vbCrLf & "------=_NextPart_000--" & vbCrLf)
        End Sub

        Friend Sub Rtf(view As BaseView, fileName As String)
            Dim t = Texts(view), sb As New StringBuilder("{\rtf1\ansi\deff0{\fonttbl{\f0 Arial;}}\f0\fs18" & vbCrLf)
            Dim row = Sub(cells As IEnumerable(Of String), bold As Boolean)
                          sb.Append("\trowd\trgaph60")
                          Dim x = 0
                          For Each c In t.Cols
                              x += c.Width * 15
                              sb.Append("\clbrdrt\brdrs\clbrdrl\brdrs\clbrdrb\brdrs\clbrdrr\brdrs\cellx" & x)
                          Next
                          For Each s In cells : sb.Append("\pard\intbl" & If(bold, "\b ", " ") & RtfText(s) & If(bold, "\b0", "") & "\cell") : Next
                          sb.AppendLine("\row")
                      End Sub
            row(t.Cols.Select(Function(c) c.Caption), True)
            For Each r In t.Rows : row(r, False) : Next
            IO.File.WriteAllText(fileName, sb.Append("}").ToString(), Encoding.ASCII)
        End Sub

        Private Function RtfText(s As String) As String
            Dim sb As New StringBuilder
            For Each ch In If(s, "")
                Select Case ch
                    Case "\"c, "{"c, "}"c : sb.Append("\" & ch)
                    Case vbLf(0) : sb.Append("\line ")
                    Case vbCr(0)
                    Case Else : If AscW(ch) > 126 Then sb.Append("\u" & AscW(ch).ToString() & "?") Else sb.Append(ch)
                End Select
            Next
            Return sb.ToString()
        End Function

        ''' <summary>A landscape Letter PDF in the standard Helvetica fonts, 42 rows a page under a repeated header.</summary>
        Friend Sub Pdf(view As BaseView, fileName As String)
            Const PerPage = 42
            Dim t = Texts(view), total = Math.Max(1, t.Cols.Sum(Function(c) c.Width)), x(t.Cols.Length) As Double
            For i = 0 To t.Cols.Length - 1 : x(i + 1) = x(i) + 720.0 * t.Cols(i).Width / total : Next
            Dim pages As New List(Of String)
            For p = 0 To Math.Max(0, (t.Rows.Count - 1) \ PerPage)
                Dim sb As New StringBuilder("BT" & vbLf)
                Dim line = Sub(cells As String(), font As String, y As Integer)
                               For i = 0 To cells.Length - 1
                                   Dim s = If(cells(i), ""), fit = CInt((x(i + 1) - x(i)) / 4.4)
                                   If s.Length > fit Then s = s.Substring(0, fit)
                                   sb.AppendFormat(CultureInfo.InvariantCulture, "/{0} 8 Tf 1 0 0 1 {1:0.##} {2} Tm ({3}) Tj" & vbLf, font, 36 + x(i), y, PdfText(s))
                               Next
                           End Sub
                line(t.Cols.Select(Function(c) c.Caption).ToArray(), "F2", 570)
                For r = p * PerPage To Math.Min(t.Rows.Count, (p + 1) * PerPage) - 1
                    line(t.Rows(r), "F1", 570 - 12 * (r - p * PerPage + 1))
                Next
                pages.Add(sb.Append("ET").ToString())
            Next
            Dim objs As New List(Of String) From {"<< /Type /Catalog /Pages 2 0 R >>",
                "<< /Type /Pages /Kids [" & String.Join(" ", pages.Select(Function(pg, k) (5 + 2 * k) & " 0 R")) & "] /Count " & pages.Count & " >>",
                "<< /Type /Font /Subtype /Type1 /BaseFont /Helvetica /Encoding /WinAnsiEncoding >>",
                "<< /Type /Font /Subtype /Type1 /BaseFont /Helvetica-Bold /Encoding /WinAnsiEncoding >>"}
            For k = 0 To pages.Count - 1
                objs.Add("<< /Type /Page /Parent 2 0 R /MediaBox [0 0 792 612] /Resources << /Font << /F1 3 0 R /F2 4 0 R >> >> /Contents " & (6 + 2 * k) & " 0 R >>")
                objs.Add("<< /Length " & pages(k).Length & " >>" & vbLf & "stream" & vbLf & pages(k) & vbLf & "endstream")
            Next
            Dim out As New StringBuilder("%PDF-1.4" & vbLf), offsets As New List(Of Integer)
            For i = 0 To objs.Count - 1
                offsets.Add(out.Length)
                out.Append((i + 1) & " 0 obj" & vbLf & objs(i) & vbLf & "endobj" & vbLf)
            Next
            Dim xref = out.Length
            out.Append("xref" & vbLf & "0 " & (objs.Count + 1) & vbLf & "0000000000 65535 f " & vbLf)
            For Each o In offsets : out.Append(o.ToString("0000000000") & " 00000 n " & vbLf) : Next
            out.Append("trailer" & vbLf & "<< /Size " & (objs.Count + 1) & " /Root 1 0 R >>" & vbLf & "startxref" & vbLf & xref & vbLf & "%%EOF" & vbLf)
            IO.File.WriteAllBytes(fileName, Encoding.GetEncoding("ISO-8859-1").GetBytes(out.ToString()))
        End Sub

        Private Function PdfText(s As String) As String
            ' Characters past Latin-1 are written as "?" in this stub, since it uses only the
            ' standard Helvetica fonts, unlike DevExpress's PDF export, which shows them.
            Return New String(s.Select(Function(ch) If(AscW(ch) > 255, "?"c, ch)).ToArray()).Replace("\", "\\").Replace("(", "\(").Replace(")", "\)")
        End Function

        ''' <summary>A BIFF8 workbook of one sheet: a caption row, then numbers as numbers and the rest as the shown text.</summary>
        Friend Sub Xls(view As BaseView, fileName As String)
            Dim t = Values(view), wb As New NPOI.HSSF.UserModel.HSSFWorkbook(), sheet = wb.CreateSheet("Sheet1"), head = sheet.CreateRow(0)
            For i = 0 To t.Cols.Length - 1 : head.CreateCell(i).SetCellValue(If(t.Cols(i).Caption, "")) : Next
            For r = 0 To t.Rows.Count - 1
                Dim row = sheet.CreateRow(r + 1)
                For i = 0 To t.Cols.Length - 1
                    Dim v = t.Rows(r)(i), code = If(v Is Nothing, TypeCode.Empty, Type.GetTypeCode(v.GetType()))
                    If code >= TypeCode.SByte AndAlso code <= TypeCode.Decimal Then
                        row.CreateCell(i).SetCellValue(CDbl(v))
                    Else
                        row.CreateCell(i).SetCellValue(t.Cols(i).GetDisplayText(v))
                    End If
                Next
            Next
            Using fs = IO.File.Create(fileName)
                wb.Write(fs)
            End Using
        End Sub

    End Module

End Namespace
