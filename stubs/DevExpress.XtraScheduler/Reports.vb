' Stand-in for DevExpress reports and the end-user report designer (XtraReports.UI, .UserDesigner, .Design) and the
' print-preview ribbon items (XtraPrinting.Preview): a report is a title and chosen columns of DataSource/DataMember,
' kept in a .repx file of this stand-in's own XML, previewed, printed and exported as a table; the designer shows it and
' lets the user set the title and pick the columns. Written from this program's calls only.
Imports System.ComponentModel
Imports System.ComponentModel.Design
Imports System.Drawing
Imports System.Drawing.Printing
Imports System.Windows.Forms
Imports System.Xml.Linq
Imports DevExpress.XtraPrinting
Imports DevExpress.XtraReports.UI
Imports DevExpress.XtraReports.UserDesigner

Namespace DevExpress.XtraReports.UI

    ''' <summary>
    ''' The report draws, prints and exports its rows as one plain table built from Title and
    ''' Columns, while Bands are only stored and never read; a DevExpress report instead lays out
    ''' the controls placed in its bands. The designer panel is only a title box, a checked list of
    ''' fields and a picture of the first page, not DevExpress's design surface where report
    ''' controls are placed and arranged. Designer commands reach the panel's own handlers and then
    ''' a few built-in cases, and the ribbon controller's EndInit wires each ribbon button to the
    ''' panel.
    ''' </summary>
    Public Class Band
        Public Property Name As String
        Public Property Height As Integer = 30
    End Class
    Public Class DetailBand : Inherits Band : End Class
    Public Class PageHeaderBand : Inherits Band : End Class
    Public Class PageFooterBand : Inherits Band : End Class
    Public Class BandCollection
        Inherits System.Collections.ObjectModel.Collection(Of Band)
        Public Sub AddRange(bands As Band())
            For Each b In bands
                Add(b)
            Next
        End Sub
    End Class

    ''' <summary>A table report: Title over the Columns (all fields when none is chosen) of the rows of DataSource/DataMember.</summary>
    Public Class XtraReport
        Inherits Component
        Implements ISupportInitialize
        Private _source As Object
        Private _member As String = ""
        Private pageIndex As Integer
        Private document As PrintDocument
        Public ReadOnly Property Bands As New BandCollection
        Public Property Title As String = ""
        Public ReadOnly Property Columns As New List(Of String)
        Friend Event DataChanged As EventHandler
        Public Property DataSource As Object
            Get
                Return _source
            End Get
            Set(value As Object)
                _source = value : RaiseEvent DataChanged(Me, EventArgs.Empty)
            End Set
        End Property
        Public Property DataMember As String
            Get
                Return _member
            End Get
            Set(value As String)
                _member = If(value, "") : RaiseEvent DataChanged(Me, EventArgs.Empty)
            End Set
        End Property

        ''' <summary>The fields the data source offers (name, caption); a data dictionary may rename or hide them.</summary>
        Friend Function AvailableFields() As List(Of KeyValuePair(Of String, String))
            Dim dict = TryCast(_source, DevExpress.Data.IDataDictionary), r As New List(Of KeyValuePair(Of String, String))
            For Each f In DataRows.Fields(_source, _member)
                Dim caption = If(dict Is Nothing, f, dict.GetObjectDisplayName(If(_member = "", f, _member & "." & f)))
                If caption IsNot Nothing Then r.Add(New KeyValuePair(Of String, String)(f, caption.Substring(caption.LastIndexOf("."c) + 1)))
            Next
            Return r
        End Function
        ''' <summary>The report as text cells: the captions, then one line per row.</summary>
        Friend Function Table() As List(Of String())
            Dim fields = AvailableFields()
            Dim cols = If(Columns.Count > 0, Columns.Select(Function(c) fields.FirstOrDefault(Function(f) f.Key = c)).Where(Function(f) f.Key IsNot Nothing).ToList(), fields)
            Dim r As New List(Of String()) From {cols.Select(Function(c) c.Value).ToArray()}
            For Each row In DataRows.GetList(_source, _member)
                r.Add(cols.Select(Function(c) Convert.ToString(DataRows.Read(row, c.Key))).ToArray())
            Next
            Return r
        End Function

        ''' <summary>Draws one page into bounds; returns True when more pages follow.</summary>
        Friend Function RenderPage(g As Graphics, bounds As Rectangle, page As Integer, Optional t As List(Of String()) = Nothing) As Boolean
            t = If(t, Table())
            Using f As New Font(FontFamily.GenericSansSerif, 9), bold As New Font(FontFamily.GenericSansSerif, 9, FontStyle.Bold), big As New Font(FontFamily.GenericSansSerif, 16, FontStyle.Bold)
                Dim rowH = f.Height + 4, y = bounds.Top
                g.DrawString(If(Title = "", _member, Title), big, Brushes.Black, bounds.Left, y)
                y += big.Height + 10
                Dim perPage = Math.Max(1, (bounds.Height - big.Height - 10 - 2 * rowH - 10) \ rowH)
                Dim pages = Math.Max(1, CInt(Math.Ceiling((t.Count - 1) / perPage)))
                Dim cw = bounds.Width / Math.Max(1, t(0).Length)
                For Each line In {t(0)}.Concat(t.Skip(1 + page * perPage).Take(perPage))
                    For c = 0 To line.Length - 1
                        g.DrawString(line(c), If(line Is t(0), bold, f), Brushes.Black, New RectangleF(CSng(bounds.Left + c * cw), y, CSng(cw - 4), rowH))
                    Next
                    y += rowH
                    If line Is t(0) Then g.DrawLine(Pens.Black, bounds.Left, y - 2, bounds.Right, y - 2)
                Next
                g.DrawString("Page " & (page + 1) & " of " & pages, f, Brushes.Gray, bounds.Left, bounds.Bottom - rowH)
                Return page + 1 < pages
            End Using
        End Function
        ''' <summary>The report's print document (one per report, so page settings chosen stay for printing).</summary>
        Friend Function CreateDocument() As PrintDocument
            If document IsNot Nothing Then Return document
            document = New PrintDocument With {.DocumentName = If(Title = "", "Report", Title)}
            Dim t As List(Of String()) = Nothing
            AddHandler document.BeginPrint, Sub(s, e)
                                                pageIndex = 0 : t = Table()
                                            End Sub
            AddHandler document.PrintPage, Sub(s, e)
                                               e.HasMorePages = RenderPage(e.Graphics, e.MarginBounds, pageIndex, t)
                                               pageIndex += 1
                                           End Sub
            Return document
        End Function
        Public Sub ShowPreview()
            Dim t = Table()
            Dim p As New PreviewForm(If(Title = "", "Report", Title), CreateDocument(), Function(g, r, n) RenderPage(g, r, n, t))
            AddHandler p.FormClosed, Sub() p.Dispose()
            p.Show()
        End Sub
        ''' <summary>Writes the report to a file of the format the command names.</summary>
        Friend Sub Export(command As PrintingSystemCommand, path As String)
            Dim t = Table()
            Select Case command
                Case PrintingSystemCommand.ExportPdf, PrintingSystemCommand.ExportGraphic
                    Dim pages As New List(Of Image), more = True
                    While more
                        Dim b As New Bitmap(794, 1123)
                        Using g = Graphics.FromImage(b)
                            g.Clear(Color.White)
                            more = RenderPage(g, New Rectangle(40, 40, 714, 1043), pages.Count, t)
                        End Using
                        pages.Add(b)
                    End While
                    If command = PrintingSystemCommand.ExportPdf Then Exporter.WritePdf(path, pages) Else pages(0).Save(path, Imaging.ImageFormat.Png)
                Case PrintingSystemCommand.ExportXls
                    Exporter.WriteXls(path, If(_member = "", "Report", _member), t.Cast(Of Object()), Nothing)
                Case PrintingSystemCommand.ExportHtm, PrintingSystemCommand.ExportMht
                    Dim body = "<h1>" & Net.WebUtility.HtmlEncode(Title) & "</h1><table border=""1"" cellspacing=""0"">" &
                        String.Concat(t.Select(Function(r) "<tr>" & String.Concat(r.Select(Function(c) "<td>" & Net.WebUtility.HtmlEncode(c) & "</td>")) & "</tr>")) & "</table>"
                    Dim page = Exporter.Html(Title, "utf-8", body)
                    If command = PrintingSystemCommand.ExportHtm Then IO.File.WriteAllText(path, page) Else Exporter.WriteMht(path, page, "utf-8", "", Nothing)
                Case PrintingSystemCommand.ExportCsv
                    IO.File.WriteAllLines(path, t.Select(Function(r) String.Join(",", r.Select(Function(c) """" & c.Replace("""", """""") & """"))))
                Case PrintingSystemCommand.ExportRtf
                    Dim esc = Function(s As String) s.Replace("\", "\\").Replace("{", "\{").Replace("}", "\}")
                    IO.File.WriteAllText(path, "{\rtf1\ansi{\fonttbl{\f0 Arial;}}\f0\fs20 {\b\fs32 " & esc(Title) & "}\par " &
                        String.Concat(t.Select(Function(r) String.Join("\tab ", r.Select(esc)) & "\par ")) & "}")
                Case Else
                    IO.File.WriteAllLines(path, {Title}.Concat(t.Select(Function(r) String.Join(vbTab, r))))
            End Select
        End Sub
        ''' <summary>Writes the title and columns as this stand-in's .repx XML.</summary>
        Public Sub SaveLayout(fileName As String)
            Dim x As New XElement("Report", New XAttribute("Title", Title), Columns.Select(Function(c) New XElement("Column", New XAttribute("Name", c))))
            x.Save(fileName)
        End Sub
        ''' <summary>Reads a layout written by SaveLayout; a missing file throws FileNotFoundException.</summary>
        Public Sub LoadLayout(fileName As String)
            If Not IO.File.Exists(fileName) Then Throw New IO.FileNotFoundException("Report layout not found.", fileName)
            Dim x = XElement.Load(fileName)
            Title = If(x.@Title, "")
            Columns.Clear()
            Columns.AddRange(x.<Column>.Select(Function(c) c.@Name))
            RaiseEvent DataChanged(Me, EventArgs.Empty)
        End Sub
        Public Sub BeginInit() Implements ISupportInitialize.BeginInit
        End Sub
        Public Sub EndInit() Implements ISupportInitialize.EndInit
        End Sub
    End Class

End Namespace

Namespace DevExpress.XtraReports.Design
    Public NotInheritable Class ReportDesigner
        ''' <summary>Adds a component (the report's data) to the designer host's container, when there is a host.</summary>
        Public Shared Sub AddToContainer(host As IDesignerHost, component As IComponent)
            If host IsNot Nothing AndAlso component IsNot Nothing Then host.Container.Add(component)
        End Sub
    End Class
End Namespace

Namespace DevExpress.XtraReports.UserDesigner

    Public Enum ReportState
        Opened
        Changed
        Saved
    End Enum
    Public Enum ReportCommand
        AlignBottom
        AlignHorizontalCenters
        AlignLeft
        AlignRight
        AlignToGrid
        AlignTop
        AlignVerticalCenters
        BackColor
        BringToFront
        CenterHorizontally
        CenterVertically
        Closing
        Copy
        Cut
        FontBold
        FontItalic
        FontUnderline
        ForeColor
        HorizSpaceConcatenate
        HorizSpaceDecrease
        HorizSpaceIncrease
        HorizSpaceMakeEqual
        HtmlBackward
        HtmlFind
        HtmlForward
        HtmlHome
        HtmlRefresh
        JustifyCenter
        JustifyJustify
        JustifyLeft
        JustifyRight
        NewReport
        NewReportWizard
        OpenFile
        Paste
        Redo
        SaveFile
        SaveFileAs
        SendToBack
        SizeToControl
        SizeToControlHeight
        SizeToControlWidth
        SizeToGrid
        Undo
        VertSpaceConcatenate
        VertSpaceDecrease
        VertSpaceIncrease
        VertSpaceMakeEqual
        Zoom
        ZoomIn
        ZoomOut
    End Enum
    Public Enum XRDesignRibbonPageGroupKind
        Report
        Edit
        Font
        Alignment
        SizeAndLayout
        Zoom
        View
        HtmlNavigation
    End Enum

    Public Interface ICommandHandler
        Sub HandleCommand(command As ReportCommand, args As Object(), ByRef handled As Boolean)
        Function CanHandleCommand(command As ReportCommand) As Boolean
    End Interface

    ''' <summary>
    ''' The designer surface: the report's title, the fields of its data to tick as columns, and its first page drawn as
    ''' it will print. Commands go to the added handlers first; unhandled Save/Open/New/Closing do the plain thing.
    ''' </summary>
    Public Class XRDesignPanel
        Inherits Panel
        Implements ISupportInitialize
        Private _report As XtraReport
        Private ReadOnly handlers As New List(Of ICommandHandler)
        Private ReadOnly titleBox As New TextBox With {.Dock = DockStyle.Fill}
        Private ReadOnly fieldList As New CheckedListBox With {.Dock = DockStyle.Left, .Width = 200, .CheckOnClick = True}
        Private ReadOnly page As New PictureBox With {.Dock = DockStyle.Fill, .BackColor = Color.Gray, .SizeMode = PictureBoxSizeMode.Zoom}
        Private ReadOnly fieldKeys As New List(Of String)
        Private filling As Boolean
        Private form As Form
        Public Property ReportState As ReportState

        Public Sub New()
            Dim top As New Panel With {.Dock = DockStyle.Top, .Height = 26, .Padding = New Padding(2)}
            top.Controls.Add(titleBox)
            top.Controls.Add(New System.Windows.Forms.Label With {.Text = "Report title:", .Dock = DockStyle.Left, .Width = 80, .TextAlign = ContentAlignment.MiddleLeft})
            Controls.Add(page) : Controls.Add(fieldList) : Controls.Add(top)
            AddHandler titleBox.TextChanged, Sub()
                                                 If filling OrElse _report Is Nothing Then Exit Sub
                                                 _report.Title = titleBox.Text : Changed()
                                             End Sub
            AddHandler fieldList.ItemCheck, Sub(s, e) If Not filling AndAlso IsHandleCreated Then BeginInvoke(New MethodInvoker(AddressOf ColumnsPicked))
        End Sub
        Public ReadOnly Property Report As XtraReport
            Get
                Return _report
            End Get
        End Property
        Public Sub OpenReport(report As XtraReport)
            If _report IsNot Nothing Then RemoveHandler _report.DataChanged, AddressOf ShowReport
            _report = report
            AddHandler _report.DataChanged, AddressOf ShowReport
            ReportState = ReportState.Opened
            ShowReport(Me, EventArgs.Empty)
        End Sub
        Public Sub OpenReport(fileName As String)
            Dim r As New XtraReport
            r.LoadLayout(fileName)
            OpenReport(r)
        End Sub
        Public Sub AddCommandHandler(handler As ICommandHandler)
            handlers.Add(handler)
        End Sub
        ''' <summary>
        ''' This only forwards to Component.GetService, which answers from the control's Site and
        ''' gives Nothing when the panel is not sited. The DevExpress panel serves the designer's
        ''' services, such as IDesignerHost, from the report it has open, so callers here get
        ''' Nothing where the library would return a host.
        ''' </summary>
        Public Shadows Function GetService(serviceType As Type) As Object
            Return MyBase.GetService(serviceType)
        End Function

        Private Sub ShowReport(sender As Object, e As EventArgs)
            filling = True
            titleBox.Text = _report.Title
            fieldList.Items.Clear() : fieldKeys.Clear()
            For Each f In _report.AvailableFields()
                fieldKeys.Add(f.Key)
                fieldList.Items.Add(f.Value, _report.Columns.Contains(f.Key))
            Next
            filling = False
            DrawPage()
        End Sub
        Private Sub ColumnsPicked()
            If filling OrElse _report Is Nothing Then Exit Sub
            _report.Columns.Clear()
            _report.Columns.AddRange(fieldList.CheckedIndices.Cast(Of Integer).Select(Function(i) fieldKeys(i)))
            Changed()
        End Sub
        Private Sub Changed()
            ReportState = ReportState.Changed
            DrawPage()
        End Sub
        Private Sub DrawPage()
            Dim b As New Bitmap(794, 1123)
            Using g = Graphics.FromImage(b)
                g.Clear(Color.White)
                _report.RenderPage(g, New Rectangle(40, 40, 714, 1043), 0)
            End Using
            If page.Image IsNot Nothing Then page.Image.Dispose()
            page.Image = b
        End Sub

        ''' <summary>Runs a designer command: the first handler that takes it, else the plain action.</summary>
        Friend Sub ExecCommand(command As ReportCommand)
            Dim handled = False
            For Each h In handlers
                If h.CanHandleCommand(command) Then h.HandleCommand(command, New Object() {}, handled)
                If handled Then Exit Sub
            Next
            If _report Is Nothing Then Exit Sub
            ' Only saving, opening, the two new-report commands and Closing have a built-in action
            ' here. Any other unhandled command, such as Undo, Copy, Paste or Zoom, does nothing,
            ' whereas the DevExpress designer carries these out itself.
            Select Case command
                Case ReportCommand.SaveFile, ReportCommand.SaveFileAs
                    Using d As New SaveFileDialog With {.Filter = "Report layout|*.repx", .DefaultExt = "repx"}
                        If d.ShowDialog(FindForm()) = DialogResult.OK Then _report.SaveLayout(d.FileName) : ReportState = ReportState.Saved
                    End Using
                Case ReportCommand.OpenFile
                    Using d As New OpenFileDialog With {.Filter = "Report layout|*.repx"}
                        If d.ShowDialog(FindForm()) = DialogResult.OK Then
                            Dim r As New XtraReport With {.DataSource = _report.DataSource, .DataMember = _report.DataMember}
                            r.LoadLayout(d.FileName) : OpenReport(r)
                        End If
                    End Using
                ' NewReportWizard opens no wizard in this stub: like NewReport, it opens a blank
                ' report with the current DataSource and DataMember. DevExpress shows its report
                ' wizard for this command.
                Case ReportCommand.NewReport, ReportCommand.NewReportWizard
                    OpenReport(New XtraReport With {.DataSource = _report.DataSource, .DataMember = _report.DataMember})
                Case ReportCommand.Closing
                    If ReportState = ReportState.Changed AndAlso MessageBox.Show(FindForm(), "Save the changes to the report?", "Report",
                        MessageBoxButtons.YesNo, MessageBoxIcon.Question) = DialogResult.Yes Then ExecCommand(ReportCommand.SaveFile)
            End Select
        End Sub
        Protected Overrides Sub OnParentChanged(e As EventArgs)
            MyBase.OnParentChanged(e)
            If form IsNot Nothing Then RemoveHandler form.FormClosing, AddressOf OnFormClosing
            form = FindForm()
            If form IsNot Nothing Then AddHandler form.FormClosing, AddressOf OnFormClosing
        End Sub
        Private Sub OnFormClosing(sender As Object, e As FormClosingEventArgs)
            ExecCommand(ReportCommand.Closing)
        End Sub
        ''' <summary>The print-preview commands of the ribbon: print, page setup, exports; the others show the preview.</summary>
        Friend Sub ExecPrintCommand(command As PrintingSystemCommand)
            If _report Is Nothing Then Exit Sub
            Select Case command
                Case PrintingSystemCommand.Print, PrintingSystemCommand.PrintDirect
                    PreviewForm.Print(_report.CreateDocument(), FindForm(), command = PrintingSystemCommand.Print)
                Case PrintingSystemCommand.PageSetup, PrintingSystemCommand.PageMargins, PrintingSystemCommand.PageOrientation, PrintingSystemCommand.PaperSize
                    Using d As New PageSetupDialog With {.Document = _report.CreateDocument()}
                        d.ShowDialog(FindForm())
                    End Using
                Case PrintingSystemCommand.ExportPdf, PrintingSystemCommand.ExportHtm, PrintingSystemCommand.ExportMht, PrintingSystemCommand.ExportXls,
                     PrintingSystemCommand.ExportCsv, PrintingSystemCommand.ExportTxt, PrintingSystemCommand.ExportRtf, PrintingSystemCommand.ExportGraphic
                    Dim ext = command.ToString().Substring(6).ToLower().Replace("graphic", "png")
                    Using d As New SaveFileDialog With {.Filter = ext.ToUpper() & "|*." & ext, .DefaultExt = ext, .FileName = _report.Title}
                        If d.ShowDialog(FindForm()) = DialogResult.OK Then _report.Export(command, d.FileName)
                    End Using
                Case PrintingSystemCommand.ClosePreview
                Case Else
                    _report.ShowPreview()
            End Select
        End Sub
        Public Sub BeginInit() Implements ISupportInitialize.BeginInit
        End Sub
        Public Sub EndInit() Implements ISupportInitialize.EndInit
        End Sub
    End Class

    ''' <summary>A ribbon button that runs its designer command on the panel its controller connects.</summary>
    Public Class CommandBarItem
        Inherits DevExpress.XtraBars.BarButtonItem
        Public Property Command As ReportCommand
        Friend Panel As XRDesignPanel
        Protected Overrides Sub OnClick(link As DevExpress.XtraBars.BarItemLink)
            MyBase.OnClick(link)
            If Panel IsNot Nothing Then Panel.ExecCommand(Command)
        End Sub
    End Class
    Public Class CommandColorBarItem : Inherits CommandBarItem : End Class
    ''' <summary>Holds buttons shown side by side; its controller puts them in the ribbon group in its place.</summary>
    Public Class XRDesignBarButtonGroup
        Inherits DevExpress.XtraBars.BarItem
        Public ReadOnly Property ItemLinks As New DevExpress.XtraBars.BarItemLinkCollection
    End Class
    Public Class BarDockPanelsListItem
        Inherits DevExpress.XtraBars.BarItem
        Public Property ShowCustomizationItem As Boolean
        Public Property ShowDockPanels As Boolean
        Public Property ShowToolbars As Boolean
    End Class
    Public Class XRDesignRibbonPage : Inherits DevExpress.XtraBars.Ribbon.RibbonPage : End Class
    Public Class XRHtmlRibbonPage : Inherits DevExpress.XtraBars.Ribbon.RibbonPage : End Class
    Public Class XRDesignRibbonPageGroup
        Inherits DevExpress.XtraBars.Ribbon.RibbonPageGroup
        Public Property Kind As XRDesignRibbonPageGroupKind
    End Class

    ''' <summary>Connects the ribbon's designer and print-preview items to the design panel.</summary>
    Public Class XRDesignRibbonController
        Inherits Component
        Implements ISupportInitialize
        Public Property RibbonControl As DevExpress.XtraBars.Ribbon.RibbonControl
        Public Property RibbonStatusBar As DevExpress.XtraBars.Ribbon.RibbonStatusBar
        Public Property XRDesignDockManager As XRDesignDockManager
        Public Property XRDesignPanel As XRDesignPanel
        Public Sub BeginInit() Implements ISupportInitialize.BeginInit
        End Sub
        Public Sub EndInit() Implements ISupportInitialize.EndInit
            If RibbonControl Is Nothing Then Exit Sub
            ' The commands this designer carries out are enabled; the others stay as the designer code left them.
            Dim working = {ReportCommand.SaveFile, ReportCommand.SaveFileAs, ReportCommand.OpenFile, ReportCommand.NewReport, ReportCommand.NewReportWizard}
            For Each item In RibbonControl.Items
                Dim c = TryCast(item, CommandBarItem), p = TryCast(item, DevExpress.XtraPrinting.Preview.PrintPreviewBarItem)
                If c IsNot Nothing Then c.Panel = XRDesignPanel : c.Enabled = c.Enabled OrElse working.Contains(c.Command)
                If p IsNot Nothing Then p.Panel = XRDesignPanel : p.Enabled = p.Command <> PrintingSystemCommand.ClosePreview
            Next
            For Each group In RibbonControl.Pages.SelectMany(Function(p) p.Groups)
                For i = group.ItemLinks.Count - 1 To 0 Step -1
                    Dim buttons = TryCast(group.ItemLinks(i).Item, XRDesignBarButtonGroup)
                    If buttons Is Nothing Then Continue For
                    group.ItemLinks.RemoveAt(i)
                    For j = buttons.ItemLinks.Count - 1 To 0 Step -1
                        group.ItemLinks.Insert(i, New DevExpress.XtraBars.BarItemLink(buttons.ItemLinks(j).Item, j = 0))
                    Next
                Next
            Next
        End Sub
    End Class

    Public Class XRDesignDockManager
        Inherits DevExpress.XtraBars.Docking.DockManager
        Public Property XRDesignPanel As XRDesignPanel
        Public Property ImageStream As DevExpress.Utils.ImageCollectionStreamer
    End Class
    Public Class DesignControlContainer : Inherits DevExpress.XtraBars.Docking.ControlContainer : End Class
    Public Class ToolBoxDockPanel
        Inherits DevExpress.XtraBars.Docking.DockPanel
        Public Property XRDesignPanel As XRDesignPanel
    End Class
    Public Class FieldListDockPanel
        Inherits DevExpress.XtraBars.Docking.DockPanel
        Public Property XRDesignPanel As XRDesignPanel
    End Class
    Public Class ReportExplorerDockPanel
        Inherits DevExpress.XtraBars.Docking.DockPanel
        Public Property XRDesignPanel As XRDesignPanel
    End Class
    Public Class PropertyGridDockPanel
        Inherits DevExpress.XtraBars.Docking.DockPanel
        Public Property XRDesignPanel As XRDesignPanel
    End Class

    Public Class RecentlyUsedItemsComboBox : Inherits DevExpress.XtraEditors.Repository.RepositoryItemComboBox : End Class
    Public Class DesignRepositoryItemComboBox : Inherits DevExpress.XtraEditors.Repository.RepositoryItemComboBox : End Class

    ''' <summary>Images of the designer commands (plain glyphs, 32 pixels for *Large).</summary>
    Public Class XRDesignRibbonControllerResources
        Public Shared _
            RibbonUserDesigner_AlignBottom, RibbonUserDesigner_AlignHorizontalCenters, RibbonUserDesigner_AlignLeft, RibbonUserDesigner_AlignRight,
            RibbonUserDesigner_AlignToGrid, RibbonUserDesigner_AlignTop, RibbonUserDesigner_AlignVerticalCenters, RibbonUserDesigner_BackColor,
            RibbonUserDesigner_BringToFront, RibbonUserDesigner_CenterHorizontally, RibbonUserDesigner_CenterVertically, RibbonUserDesigner_Copy,
            RibbonUserDesigner_CopyLarge, RibbonUserDesigner_Cut, RibbonUserDesigner_CutLarge, RibbonUserDesigner_Edit, RibbonUserDesigner_Font,
            RibbonUserDesigner_FontBold, RibbonUserDesigner_FontItalic, RibbonUserDesigner_FontUnderline, RibbonUserDesigner_ForeColor,
            RibbonUserDesigner_HorizSpaceConcatenate, RibbonUserDesigner_HorizSpaceDecrease, RibbonUserDesigner_HorizSpaceIncrease,
            RibbonUserDesigner_HorizSpaceMakeEqual, RibbonUserDesigner_HtmlBackward, RibbonUserDesigner_HtmlBackwardLarge, RibbonUserDesigner_HtmlFind,
            RibbonUserDesigner_HtmlFindLarge, RibbonUserDesigner_HtmlForward, RibbonUserDesigner_HtmlForwardLarge, RibbonUserDesigner_HtmlHome,
            RibbonUserDesigner_HtmlHomeLarge, RibbonUserDesigner_HtmlRefresh, RibbonUserDesigner_HtmlRefreshLarge, RibbonUserDesigner_JustifyCenter,
            RibbonUserDesigner_JustifyJustify, RibbonUserDesigner_JustifyLeft, RibbonUserDesigner_JustifyRight, RibbonUserDesigner_NewReport,
            RibbonUserDesigner_NewReportLarge, RibbonUserDesigner_NewReportWizard, RibbonUserDesigner_NewReportWizardLarge, RibbonUserDesigner_OpenFile,
            RibbonUserDesigner_OpenFileLarge, RibbonUserDesigner_Paste, RibbonUserDesigner_PasteLarge, RibbonUserDesigner_Redo, RibbonUserDesigner_RedoLarge,
            RibbonUserDesigner_Report, RibbonUserDesigner_SaveFile, RibbonUserDesigner_SaveFileAs, RibbonUserDesigner_SaveFileAsLarge,
            RibbonUserDesigner_SaveFileLarge, RibbonUserDesigner_SendToBack, RibbonUserDesigner_SizeToControl, RibbonUserDesigner_SizeToControlHeight,
            RibbonUserDesigner_SizeToControlWidth, RibbonUserDesigner_SizeToGrid, RibbonUserDesigner_Undo, RibbonUserDesigner_UndoLarge,
            RibbonUserDesigner_VertSpaceConcatenate, RibbonUserDesigner_VertSpaceDecrease, RibbonUserDesigner_VertSpaceIncrease,
            RibbonUserDesigner_VertSpaceMakeEqual, RibbonUserDesigner_Windows, RibbonUserDesigner_WindowsLarge, RibbonUserDesigner_Zoom,
            RibbonUserDesigner_ZoomIn, RibbonUserDesigner_ZoomInLarge, RibbonUserDesigner_ZoomLarge, RibbonUserDesigner_ZoomOut,
            RibbonUserDesigner_ZoomOutLarge As Image
        Shared Sub New()
            For Each f In GetType(XRDesignRibbonControllerResources).GetFields()
                f.SetValue(Nothing, DevExpress.XtraPrinting.Preview.PrintRibbonControllerResources.Glyph(f.Name))
            Next
        End Sub
    End Class

End Namespace

Namespace DevExpress.XtraPrinting.Preview

    Public Enum PrintPreviewRibbonPageGroupKind
        Print
        PageSetup
        Navigation
        Zoom
        Background
        Export
    End Enum

    ''' <summary>A ribbon button that runs its print command on the report of the design panel its controller connects.</summary>
    Public Class PrintPreviewBarItem
        Inherits DevExpress.XtraBars.BarButtonItem
        Public Property Command As PrintingSystemCommand
        Public Property GroupIndex As Integer
        Friend Panel As XRDesignPanel
        Protected Overrides Sub OnClick(link As DevExpress.XtraBars.BarItemLink)
            MyBase.OnClick(link)
            If Panel IsNot Nothing Then Panel.ExecPrintCommand(Command)
        End Sub
    End Class
    Public Class PrintPreviewStaticItem
        Inherits DevExpress.XtraBars.BarStaticItem
        Public Property Type As String
        Public Property LeftIndent As Integer
        Public Property RightIndent As Integer
    End Class
    Public Class PrintPreviewRibbonPage : Inherits DevExpress.XtraBars.Ribbon.RibbonPage : End Class
    Public Class PrintPreviewRibbonPageGroup
        Inherits DevExpress.XtraBars.Ribbon.RibbonPageGroup
        Public Property Kind As PrintPreviewRibbonPageGroupKind
    End Class

End Namespace
