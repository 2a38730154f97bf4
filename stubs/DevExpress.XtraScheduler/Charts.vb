' Stand-in for the DevExpress chart control (XtraCharts, .Wizard): series read from a bound DataTable, DataSet, binding
' source or entity collection by argument and value member, drawn as bars, lines, areas or a pie; layout saved as plain
' XML; print, preview and PDF / XLS / HTML / MHT exports of the drawn chart. Written from this program's calls only.
Imports System.ComponentModel
Imports System.Drawing
Imports System.Drawing.Printing
Imports System.Windows.Forms
Imports System.Xml.Linq

Namespace DevExpress.XtraCharts

    Public Enum ScaleType
        Numerical
    End Enum
    Public Enum PointView
        ArgumentAndValues
    End Enum
    Public Enum LegendAlignmentVertical
        Center
    End Enum

    ''' <summary>Base of the chart pieces the designer code initialises.</summary>
    Public MustInherit Class ChartElement
        Implements ISupportInitialize
        Public Sub BeginInit() Implements ISupportInitialize.BeginInit
        End Sub
        Public Sub EndInit() Implements ISupportInitialize.EndInit
        End Sub
    End Class

    Public MustInherit Class SeriesViewBase
        Inherits ChartElement
    End Class
    Public Class ManhattanBarSeriesView : Inherits SeriesViewBase : End Class
    Public Class LineSeriesView : Inherits SeriesViewBase : End Class
    Public Class AreaSeriesView : Inherits SeriesViewBase : End Class
    Public Class Pie3DSeriesView : Inherits SeriesViewBase : End Class

    Public Class SeriesLabelBase
        Inherits ChartElement
        Public Property Visible As Boolean = True
        Public Property HiddenSerializableString As String
    End Class
    Public Class Bar3DSeriesLabel : Inherits SeriesLabelBase : End Class

    Public Class PercentOptions
        Public Property ValueAsPercent As Boolean = True
    End Class
    Public Class PointOptions
        Inherits ChartElement
        Public Property PointView As PointView
        Public Property HiddenSerializableString As String
    End Class
    Public Class PiePointOptions
        Inherits PointOptions
        Public ReadOnly Property PercentOptions As New PercentOptions
    End Class

    ''' <summary>One series: points taken from its (or the chart's) data source.</summary>
    Public Class Series
        Inherits ChartElement
        Public Property Name As String = ""
        Public Property ArgumentDataMember As String = ""
        ''' <summary>The value field names, separated by ';' (the first is drawn).</summary>
        Public Property ValueDataMembersSerializable As String = ""
        Public Property ArgumentScaleType As ScaleType
        Public Property View As SeriesViewBase = New ManhattanBarSeriesView
        ''' <summary>
        ''' Labels are never drawn, whatever Visible holds, unlike DevExpress, which shows point
        ''' labels when the series label is visible.
        ''' </summary>
        Public Property Label As SeriesLabelBase = New SeriesLabelBase
        Public Property PointOptions As PointOptions = New PointOptions
        Public Property PointOptionsTypeName As String = "PointOptions"
        Public Property DataSource As Object
        ''' <summary>The (argument, value) pairs of the rows whose value is a number.</summary>
        Friend Function Points(chartSource As Object) As List(Of KeyValuePair(Of String, Double))
            Dim r As New List(Of KeyValuePair(Of String, Double))
            Dim valueMember = ValueDataMembersSerializable.Split(";"c)(0).Trim()
            If ArgumentDataMember = "" OrElse valueMember = "" Then Return r
            For Each row In DataRows.GetList(If(DataSource, chartSource), "")
                Dim v = DataRows.Read(row, valueMember), d As Double
                If v IsNot Nothing AndAlso Double.TryParse(Convert.ToString(v), d) Then
                    r.Add(New KeyValuePair(Of String, Double)(Convert.ToString(DataRows.Read(row, ArgumentDataMember)), d))
                End If
            Next
            Return r
        End Function
    End Class

    Public Class AxisRange
        Public Property SideMarginsEnabled As Boolean
    End Class
    Public Class Axis
        Public Property Name As String
        Public ReadOnly Property Range As New AxisRange
    End Class
    Public MustInherit Class Diagram
        Inherits ChartElement
    End Class
    Public Class XYDiagram
        Inherits Diagram
        ''' <summary>
        ''' The axis ranges and the scrolling and zooming flags are never read, so the value axis
        ''' always spans zero to the data's extremes, unlike DevExpress, where these settings take
        ''' effect.
        ''' </summary>
        Public ReadOnly Property AxisX As New Axis
        Public ReadOnly Property AxisY As New Axis
        Public Property EnableScrolling As Boolean
        Public Property EnableZooming As Boolean
    End Class
    Public MustInherit Class Diagram3D
        Inherits Diagram
        Public Property RuntimeRotation As Boolean
        Public Property RuntimeScrolling As Boolean
        Public Property RuntimeZooming As Boolean
        Public Property RotationMatrixSerializable As String
        Public Property ZoomPercent As Integer = 100
    End Class
    Public Class XYDiagram3D
        Inherits Diagram3D
        Public ReadOnly Property AxisX As New Axis
        Public ReadOnly Property AxisY As New Axis
    End Class
    Public Class SimpleDiagram3D : Inherits Diagram3D : End Class
    Public Class Legend
        Public Property AlignmentVertical As LegendAlignmentVertical
        Public Property EquallySpacedItems As Boolean = True
    End Class

    ''' <summary>Draws its series over the bound data: a pie when the first series has a pie view, else bars, lines or areas.</summary>
    Public Class ChartControl
        Inherits Control
        Implements ISupportInitialize
        Private Shared ReadOnly Palette As Color() = {Color.SteelBlue, Color.IndianRed, Color.OliveDrab, Color.Goldenrod, Color.MediumPurple, Color.Teal, Color.Chocolate, Color.SlateGray}
        Private _source As Object
        Private _series As Series() = New Series() {}
        Public Property Diagram As Diagram
        Public ReadOnly Property Legend As New Legend
        ''' <summary>
        ''' SeriesTemplate, AppearanceName, PaletteBaseColorNumber and the runtime flags are stored
        ''' but never used in drawing, unlike DevExpress, where they shape generated series, colours
        ''' and mouse interaction.
        ''' </summary>
        Public Property SeriesTemplate As New Series
        Public Property AppearanceName As String
        Public Property PaletteBaseColorNumber As Integer
        Public Property RuntimeHitTesting As Boolean
        Public Property RuntimeSelection As Boolean

        Public Sub New()
            SetStyle(ControlStyles.AllPaintingInWmPaint Or ControlStyles.OptimizedDoubleBuffer Or ControlStyles.ResizeRedraw Or ControlStyles.SupportsTransparentBackColor, True)
            BackColor = Color.White
        End Sub
        Public Property DataSource As Object
            Get
                Return _source
            End Get
            Set(value As Object)
                Dim old = TryCast(_source, IBindingList)
                If old IsNot Nothing Then RemoveHandler old.ListChanged, AddressOf OnListChanged
                _source = value
                Dim l = TryCast(value, IBindingList)
                If l IsNot Nothing Then AddHandler l.ListChanged, AddressOf OnListChanged
                Invalidate()
            End Set
        End Property
        Private Sub OnListChanged(sender As Object, e As ListChangedEventArgs)
            Invalidate()
        End Sub
        Public Property SeriesSerializable As Series()
            Get
                Return _series
            End Get
            Set(value As Series())
                _series = If(value, New Series() {}) : Invalidate()
            End Set
        End Property

        ''' <summary>Draws the chart into bounds (the screen, a bitmap or a printed page).</summary>
        Friend Sub Render(g As Graphics, bounds As Rectangle)
            g.FillRectangle(Brushes.White, bounds)
            Dim data = _series.Select(Function(s) s.Points(_source)).ToList()
            If data.All(Function(p) p.Count = 0) Then Exit Sub
            Dim f = Font
            ' Diagram is not consulted: the first series' view decides the chart type, the 3D
            ' settings are ignored and the pie is drawn flat, using only the first series' points.
            If TypeOf _series(0).View Is Pie3DSeriesView Then
                Dim pts = data(0), total = pts.Sum(Function(p) Math.Abs(p.Value))
                Dim d = Math.Min(bounds.Height - 20, bounds.Width * 2 \ 3 - 20), angle = -90.0F
                For i = 0 To pts.Count - 1
                    Dim sweep = If(total = 0, 0.0F, CSng(Math.Abs(pts(i).Value) / total * 360))
                    Using b As New SolidBrush(Palette(i Mod Palette.Length))
                        g.FillPie(b, bounds.X + 10, bounds.Y + 10, d, d, angle, sweep)
                        g.FillRectangle(b, bounds.X + d + 30, bounds.Y + 10 + i * (f.Height + 4), 10, 10)
                    End Using
                    g.DrawString(pts(i).Key & ": " & pts(i).Value.ToString("N2"), f, Brushes.Black, bounds.X + d + 44, bounds.Y + 8 + i * (f.Height + 4))
                    angle += sweep
                Next
                Exit Sub
            End If
            Dim args = data.SelectMany(Function(p) p.Select(Function(x) x.Key)).Distinct().ToList()
            Dim all = data.SelectMany(Function(p) p.Select(Function(x) x.Value)).ToList()
            Dim lo = Math.Min(0, all.Min()), hi = Math.Max(0, all.Max())
            If hi = lo Then hi = lo + 1
            Dim plot As New Rectangle(bounds.X + 60, bounds.Y + 10 + f.Height * _series.Length, bounds.Width - 70, bounds.Height - 40 - f.Height * _series.Length)
            If plot.Width < 10 OrElse plot.Height < 10 Then Exit Sub
            Dim yOf = Function(v As Double) CSng(plot.Bottom - (v - lo) / (hi - lo) * plot.Height)
            For t = 0 To 4
                Dim v = lo + (hi - lo) * t / 4
                g.DrawLine(Pens.Gainsboro, plot.Left, yOf(v), plot.Right, yOf(v))
                g.DrawString(v.ToString("N0"), f, Brushes.Black, bounds.X, yOf(v) - f.Height \ 2)
            Next
            g.DrawRectangle(Pens.Gray, plot)
            Dim slot = plot.Width / args.Count, bw = slot * 0.8 / _series.Length
            For i = 0 To args.Count - 1 Step Math.Max(1, CInt(Math.Ceiling(args.Count * 60 / plot.Width)))
                g.DrawString(args(i), f, Brushes.Black, CSng(plot.Left + i * slot), plot.Bottom + 2)
            Next
            For k = 0 To _series.Length - 1
                Dim c = Palette(k Mod Palette.Length), view = _series(k).View
                Dim pts = data(k).Select(Function(p) New PointF(CSng(plot.Left + (args.IndexOf(p.Key) + 0.5) * slot), yOf(p.Value))).ToArray()
                Using b As New SolidBrush(Color.FromArgb(If(TypeOf view Is AreaSeriesView, 150, 255), c)), pen As New Pen(c, 2)
                    g.FillRectangle(b, plot.Left + k * 120, bounds.Y + 4 + k * f.Height, 10, 10)
                    g.DrawString(_series(k).Name, f, Brushes.Black, plot.Left + k * 120 + 14, bounds.Y + 2 + k * f.Height)
                    If TypeOf view Is LineSeriesView AndAlso pts.Length > 1 Then
                        g.DrawLines(pen, pts)
                    ElseIf TypeOf view Is AreaSeriesView AndAlso pts.Length > 1 Then
                        g.FillPolygon(b, {New PointF(pts(0).X, yOf(0))}.Concat(pts).Concat({New PointF(pts(pts.Length - 1).X, yOf(0))}).ToArray())
                    ElseIf Not TypeOf view Is LineSeriesView AndAlso Not TypeOf view Is AreaSeriesView Then
                        For Each p In pts
                            Dim x = CSng(p.X - slot * 0.4 + k * bw), top = Math.Min(p.Y, yOf(0))
                            g.FillRectangle(b, x, top, CSng(bw), Math.Abs(p.Y - yOf(0)))
                        Next
                    End If
                End Using
            Next
        End Sub
        Protected Overrides Sub OnPaint(e As PaintEventArgs)
            MyBase.OnPaint(e)
            Render(e.Graphics, ClientRectangle)
        End Sub
        Private Function ToBitmap() As Bitmap
            Dim b As New Bitmap(If(Width > 50, Width, 800), If(Height > 50, Height, 600))
            Using g = Graphics.FromImage(b)
                Render(g, New Rectangle(0, 0, b.Width, b.Height))
            End Using
            Return b
        End Function
        Private Function Png() As Byte()
            Using b = ToBitmap(), m As New IO.MemoryStream
                b.Save(m, Imaging.ImageFormat.Png)
                Return m.ToArray()
            End Using
        End Function

        Public ReadOnly Property IsPrintingAvailable As Boolean
            Get
                ' This property always returns True, unlike DevExpress, where it reports whether
                ' the printing library is available.
                Return True
            End Get
        End Property
        Private Function NewPrintDocument() As PrintDocument
            Dim d As New PrintDocument With {.DocumentName = Name}
            AddHandler d.PrintPage, Sub(s, e) Render(e.Graphics, e.MarginBounds)
            Return d
        End Function
        Public Sub Print()
            PreviewForm.Print(NewPrintDocument(), FindForm(), True)
        End Sub
        Public Sub ShowPrintPreview()
            Using p As New PreviewForm(Name, NewPrintDocument(), Function(g, r, n)
                                                                              Render(g, r)
                                                                              Return False
                                                                          End Function)
                p.ShowDialog(FindForm())
            End Using
        End Sub
        Public Sub ExportToPdf(fileName As String)
            Using b = ToBitmap()
                Exporter.WritePdf(fileName, {b})
            End Using
        End Sub
        Public Sub ExportToHtml(fileName As String, options As DevExpress.XtraPrinting.HtmlExportOptions)
            Dim img = "<img src=""data:image/png;base64," & Convert.ToBase64String(Png()) & """ alt="""">"
            IO.File.WriteAllText(fileName, Exporter.Html(options.Title, options.CharacterSet, img), Exporter.TextEncoding(options.CharacterSet))
        End Sub
        Public Sub ExportToMht(fileName As String, options As DevExpress.XtraPrinting.MhtExportOptions)
            Exporter.WriteMht(fileName, Exporter.Html(options.Title, options.CharacterSet, "<img src=""chart.png"" alt="""">"), options.CharacterSet, "chart.png", Png())
        End Sub
        ''' <summary>A sheet holding the chart picture and, below it, the points of each series.</summary>
        Public Sub ExportToXls(fileName As String)
            Dim rows As New List(Of Object())
            For Each s In _series
                rows.Add({s.Name, s.ValueDataMembersSerializable})
                For Each p In s.Points(_source)
                    rows.Add({p.Key, p.Value})
                Next
            Next
            Exporter.WriteXls(fileName, If(String.IsNullOrEmpty(Name), "Chart", Name), rows, Png())
        End Sub

        ''' <summary>Writes the diagram kind and each series' view and data members as XML.</summary>
        Public Sub SaveLayoutToFile(path As String)
            ' Only the diagram type and each series' name, view and data members are saved, unlike
            ' DevExpress, whose layout file keeps the chart's full settings.
            Dim x As New XElement("Chart", New XAttribute("Diagram", If(Diagram Is Nothing, "", Diagram.GetType().Name)),
                _series.Select(Function(s) New XElement("Series", New XAttribute("Name", s.Name), New XAttribute("View", s.View.GetType().Name),
                    New XAttribute("ArgumentDataMember", s.ArgumentDataMember), New XAttribute("ValueDataMembers", s.ValueDataMembersSerializable))))
            x.Save(path)
        End Sub
        ''' <summary>Reads a layout written by SaveLayoutToFile; a missing file throws FileNotFoundException.</summary>
        Public Sub RestoreLayoutFromFile(path As String)
            If Not IO.File.Exists(path) Then Throw New IO.FileNotFoundException("Chart layout not found.", path)
            Dim x = XElement.Load(path)
            Dim make = Function(n As String) If(n = "", Nothing, Activator.CreateInstance(GetType(ChartControl).Assembly.GetType("DevExpress.XtraCharts." & n, True)))
            Diagram = CType(make(CStr(x.@Diagram)), Diagram)
            ' Restored series are new objects, so their DataSource, Label and PointOptions go back
            ' to their defaults, unlike DevExpress, which restores them from the layout.
            SeriesSerializable = x.<Series>.Select(Function(s) New Series With {.Name = s.@Name, .View = CType(make(s.@View), SeriesViewBase),
                .ArgumentDataMember = s.@ArgumentDataMember, .ValueDataMembersSerializable = s.@ValueDataMembers}).ToArray()
        End Sub
        Public Sub BeginInit() Implements ISupportInitialize.BeginInit
        End Sub
        Public Sub EndInit() Implements ISupportInitialize.EndInit
        End Sub
    End Class

End Namespace

Namespace DevExpress.XtraCharts.Wizard
    ''' <summary>A plain dialog that sets the chart's kind, argument and value members and series name.</summary>
    Public Class ChartWizard
        Private ReadOnly chart As ChartControl
        Public Sub New(chart As ChartControl)
            Me.chart = chart
        End Sub
        Public Function ShowDialog() As DialogResult
            Dim fields = DataRows.Fields(chart.DataSource)
            Dim first = chart.SeriesSerializable.FirstOrDefault()
            Using f As New Form With {.Text = "Chart Wizard", .FormBorderStyle = FormBorderStyle.FixedDialog, .StartPosition = FormStartPosition.CenterParent,
                    .ClientSize = New Size(330, 190), .MinimizeBox = False, .MaximizeBox = False}
                Dim kinds As New ComboBox With {.DropDownStyle = ComboBoxStyle.DropDownList}
                kinds.Items.AddRange({"Bar", "Line", "Area", "Pie"})
                Dim arg As New ComboBox With {.DropDownStyle = ComboBoxStyle.DropDownList}, val As New ComboBox With {.DropDownStyle = ComboBoxStyle.DropDownList}
                arg.Items.AddRange(fields) : val.Items.AddRange(fields)
                Dim name As New TextBox With {.Text = If(first Is Nothing, "Series 1", first.Name)}
                kinds.SelectedIndex = If(first Is Nothing, 0, If(TypeOf first.View Is LineSeriesView, 1, If(TypeOf first.View Is AreaSeriesView, 2, If(TypeOf first.View Is Pie3DSeriesView, 3, 0))))
                If first IsNot Nothing Then arg.SelectedItem = first.ArgumentDataMember : val.SelectedItem = first.ValueDataMembersSerializable
                Dim y = 12
                For Each c In New Control() {kinds, arg, val, name}
                    f.Controls.Add(New System.Windows.Forms.Label With {.Text = {"Chart type", "Argument", "Value", "Series name"}(y \ 34), .Location = New Point(12, y + 3), .AutoSize = True})
                    c.SetBounds(110, y, 205, 21) : f.Controls.Add(c) : y += 34
                Next
                Dim ok As New Button With {.Text = "OK", .DialogResult = DialogResult.OK, .Location = New Point(160, 155)}
                Dim cancel As New Button With {.Text = "Cancel", .DialogResult = DialogResult.Cancel, .Location = New Point(240, 155)}
                f.Controls.Add(ok) : f.Controls.Add(cancel) : f.AcceptButton = ok : f.CancelButton = cancel
                If f.ShowDialog() <> DialogResult.OK Then Return DialogResult.Cancel
                ' Every existing series is replaced by one new series, unlike the DevExpress
                ' wizard, which edits the chart's existing series.
                Dim view As SeriesViewBase = {CType(New ManhattanBarSeriesView, SeriesViewBase), New LineSeriesView, New AreaSeriesView, New Pie3DSeriesView}(kinds.SelectedIndex)
                chart.Diagram = If(TypeOf view Is Pie3DSeriesView, CType(New SimpleDiagram3D, Diagram), New XYDiagram)
                chart.SeriesSerializable = {New Series With {.Name = name.Text, .View = view, .ArgumentDataMember = If(CStr(arg.SelectedItem), ""),
                    .ValueDataMembersSerializable = If(CStr(val.SelectedItem), "")}}
                Return DialogResult.OK
            End Using
        End Function
    End Class
End Namespace
