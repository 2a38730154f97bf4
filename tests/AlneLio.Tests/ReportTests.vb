Imports System.Collections
Imports System.Data
Imports System.IO
Imports System.Windows.Forms
Imports SD.LLBLGen.Pro.ORMSupportClasses
Imports AlneLio.RealEstate.BelnoZo
Imports AlneLio.RealEstate.Builder
Imports AlneLio.RealEstate.Data
Imports AlneLio.RealEstate.Data.EntityClasses
Imports AlneLio.RealEstate.Data.HelperClasses
Imports AlneLio.RealEstate.Data.Builder
Imports AlneLio.RealEstate.Data.FactoryClasses

''' <summary>
''' The report and chart jobs as the main menu's Reports and Charts groups and the lists'
''' Report and Chart items run them: design, save, list, reopen, delete, run on selected rows, export.
''' </summary>
<Collection("Database")>
Public Class ReportTests
    Implements IDisposable

    ''' <summary>
    ''' Created anew for each test instance; its timer starts at construction, so modal windows
    ''' raised during database setup and by every step of the test are answered without blocking.
    ''' </summary>
    Private ReadOnly Answer As New UserAnswer
    ''' <summary>
    ''' Shared across test instances and reassigned by each constructor. Report layouts are written
    ''' here as the trimmed report id plus ".repx", and chart exports are written here too.
    ''' </summary>
    Private Shared Folder As String
    ''' <summary>Where frmChart keeps chart layouts (InterfaceLayout's per-user folder).</summary>
    Private Shared ReadOnly ChartFolder As String = Environment.GetFolderPath(Environment.SpecialFolder.LocalApplicationData) & "\AlneLio\"

    Public Sub New()
        ' The Folder value left by an earlier instance is passed back into the setup call.
        ' Captions collected while setting up are then cleared, so each test's assertions on
        ' Answer.Captions see only the windows its own steps raised.
        Folder = UseSetupDatabase(Folder, Answer.Captions)
        Answer.Captions.Clear()
    End Sub

    ''' <summary>
    ''' The answering timer is disposed before the remaining forms are closed, so no further ticks
    ''' run while they are torn down.
    ''' </summary>
    Public Sub Dispose() Implements IDisposable.Dispose
        Answer.Dispose()
        DisposeOpenForms()
    End Sub

    ''' <summary>
    ''' PerformClick raises the bar item's click as a user click would. DoEvents then pumps the
    ''' queued messages, including timer ticks that answer any modal window the click opened, before
    ''' the test goes on.
    ''' </summary>
    Private Shared Sub Click(ByVal form As Object, ByVal item As String)
        CType(Part(form, item), DevExpress.XtraBars.BarItem).PerformClick()
        Application.DoEvents()
    End Sub

    Private Shared Function Grid(ByVal owner As Object) As DataGridView
        Return CType(Part(Part(owner, "GridControl1"), "Grid"), DataGridView)
    End Function

    ''' <summary>Shows a menu item's list as the menu does and selects the rows of the given records.</summary>
    Private Shared Function ListWith(ByVal list As Form, ByVal ParamArray rows As IEntity2()) As uiListBase
        ' ListWith turns the records into grid row positions by matching each one's first
        ' primary-key field against ui.Entities. It relies on the grid rows following the order of
        ' Entities. For example, with listed keys [7, 3, 9] and records 9 and 7 requested, indexes
        ' is [2, 0]. A record that is not listed gives IndexOf -1, and g.Rows(-1) then throws.
        list.Show()
        Application.DoEvents()
        Dim ui As uiListBase = CType(Part(list, "uiList"), uiListBase)
        Dim keys As List(Of Object) = ui.Entities.Cast(Of IEntity2)().Select(Function(e) e.PrimaryKeyFields(0).CurrentValue).ToList()
        Dim indexes As List(Of Integer) = rows.Select(Function(r) keys.IndexOf(r.PrimaryKeyFields(0).CurrentValue)).ToList()
        Dim g As DataGridView = Grid(ui)
        ' The current cell must be a visible one, so the first visible cell of the first requested
        ' row is used. Setting it selects that cell, which is why the selection is cleared
        ' afterwards and only the requested rows are then selected.
        g.CurrentCell = g.Rows(indexes(0)).Cells.Cast(Of DataGridViewCell)().First(Function(c) c.Visible)
        g.ClearSelection()
        indexes.ForEach(Sub(i) g.Rows(i).Selected = True)
        Application.DoEvents()
        Return ui
    End Function

    ''' <summary>
    ''' The whole table is loaded and filtered in memory on the first primary-key field. An empty
    ''' result is how the delete tests prove a row is gone.
    ''' </summary>
    Private Shared Function Stored(Of T As {EntityBase2, New})(ByVal id As Object) As List(Of T)
        Dim rows As New EntityCollection(Of T)
        Database.GetCollection(rows)
        Return rows.Where(Function(e) e.PrimaryKeyFields(0).CurrentValue.Equals(id)).ToList()
    End Function

    ''' <summary>Sellers as typed in, each owning one property lead.</summary>
    Private Shared Function NewSellers(ByVal count As Integer) As List(Of SellerEntity)
        ' Seller i gets "Status i" and "Reason i", so a test can tell from report rows which
        ' sellers were selected.
        Dim sellers As New List(Of SellerEntity)
        For i As Integer = 1 To count
            Dim seller As New SellerEntity With {.Firstname = "Seller" & i, .Status = "Status " & i, .Sellingreason = "Reason " & i,
                .Module = SellerModuleTypes.GetModuleName(SellerModuleTypes.SellerModules.SellerLeads)}
            Assert.True(Database.SaveEntity(seller))
            Dim lead As New PropertyleadEntity With {.Address = i & " Elm St", .Module = PropertyModuleTypes.GetModuleName(PropertyModuleTypes.Modules.PropertyLead)}
            Assert.True(Database.SaveEntity(lead))
            ' The owner row links seller.Sellerid to lead.Propertyid, so both saves above must
            ' succeed first for those ids to be filled.
            Assert.True(Database.SaveEntity(New PropertyownerEntity With {.Seller = seller.Sellerid, .Propertyid = lead.Propertyid}))
            sellers.Add(seller)
        Next
        Return sellers
    End Function

    ''' <summary>New on a report list, two columns chosen in the designer, named, Save; returns the designer.</summary>
    Private Shared Function DesignReport(ByVal item As MenuListItem, ByVal ParamArray columns As String()) As frmReport
        ' NewDetail opens the designer from the shown list. Single() below then requires that
        ' exactly one frmReport is open, so any earlier designer must already be closed.
        item.ListForm.Show()
        Application.DoEvents()
        item.NewDetail()
        Application.DoEvents()
        Dim form As frmReport = Application.OpenForms.OfType(Of frmReport)().Single()
        CType(Part(Part(form, "XrDesignPanel1"), "Report"), DevExpress.XtraReports.UI.XtraReport).Columns.AddRange(columns)
        ' The first six hex characters of a new GUID give each saved report a distinct name across
        ' runs.
        CType(Part(form, "ReportItem"), ReportEntity).Name = "Report " & Guid.NewGuid().ToString("N").Substring(0, 6)
        Click(form, "itmSave")
        Return form
    End Function

    ''' <summary>New on a chart list, the wizard answered with the argument and value, named, Save; returns the chart window.</summary>
    Private Function DesignChart(ByVal item As MenuListItem, ByVal argument As String, ByVal value As String) As frmChart
        ' The wizard answers are set before NewDetail, because the chart wizard is shown modally
        ' during that call and the timer reads them while it is open.
        Answer.ChartArgument = argument
        Answer.ChartValue = value
        item.ListForm.Show()
        Application.DoEvents()
        item.NewDetail()
        Application.DoEvents()
        Dim form As frmChart = Application.OpenForms.OfType(Of frmChart)().Single()
        CType(Part(form, "chart"), ChartEntity).Name = "Chart " & Guid.NewGuid().ToString("N").Substring(0, 6)
        Click(form, "itmSave")
        Return form
    End Function

    ''' <summary>
    ''' Until disposed, answers modal windows as the user would: picks Pick in a report or chart selection,
    ''' fills the chart wizard, types SaveTo into a save dialog; any other window gets Yes and its caption is kept.
    ''' </summary>
    Private Class UserAnswer
        Implements IDisposable
        ''' <summary>
        ''' This is a Windows Forms timer, so ticks run on the UI thread only while messages are
        ''' pumped: during DoEvents or a modal message loop. Each tick therefore sees the modal
        ''' window that is currently blocking.
        ''' </summary>
        Private WithEvents Timer As New Timer With {.Interval = 100}
        Public ReadOnly Captions As New List(Of String)
        Public Pick As IEntity2
        Public ChartArgument, ChartValue, SaveTo As String

        Public Sub New()
            Timer.Start()
        End Sub

        Private Sub Timer_Tick(ByVal sender As Object, ByVal e As EventArgs) Handles Timer.Tick
            ' The open forms are copied with ToList because answering a window closes it, which
            ' changes Application.OpenForms during the loop.
            For Each form As Form In Application.OpenForms.Cast(Of Form)().Where(Function(f) f.Modal).ToList()
                Dim controls As New List(Of Control)
                ' The control tree is walked depth first with an explicit stack. The save dialog's
                ' name box and Save button sit inside nested containers, not in the form's own
                ' Controls.
                Dim pending As New Stack(Of Control)({form})
                While pending.Count > 0
                    Dim c As Control = pending.Pop()
                    controls.Add(c)
                    For Each child As Control In c.Controls
                        pending.Push(child)
                    Next
                End While
                If TypeOf form Is dlgReportSelection OrElse TypeOf form Is dlgChartSelection Then
                    Dim g As DataGridView = Grid(form)
                    Dim list As IList = CType(Part(form, "GridControl1"), DevExpress.XtraGrid.GridControl).DataSource
                    ' The row to pick is found by matching Pick's first primary-key field in the
                    ' grid's DataSource, on the assumption that rows follow DataSource order. If
                    ' Pick is not listed, FindIndex gives -1 and the row lookup throws.
                    Dim row As DataGridViewRow = g.Rows(list.Cast(Of IEntity2)().ToList().FindIndex(Function(r) r.PrimaryKeyFields(0).CurrentValue.Equals(Pick.PrimaryKeyFields(0).CurrentValue)))
                    g.CurrentCell = row.Cells.Cast(Of DataGridViewCell)().First(Function(c) c.Visible)
                    Click(form, "itmSelect")
                ElseIf form.Text = "Chart Wizard" Then
                    ' Only the wizard's direct ComboBox children are taken, and their positions
                    ' decide the roles: index 1 gets the argument column and index 2 gets the
                    ' value column. Setting DialogResult on a modal form closes it.
                    Dim combos As List(Of ComboBox) = form.Controls.OfType(Of ComboBox)().ToList()
                    combos(1).SelectedItem = ChartArgument
                    combos(2).SelectedItem = ChartValue
                    form.DialogResult = DialogResult.OK
                ElseIf form.GetType().Name = "DialogForm" Then
                    ' The editable DropDown-style combo is the file name box. The button is
                    ' matched on its text with the mnemonic "&" removed, so "&Save" also matches.
                    controls.OfType(Of ComboBox)().First(Function(c) c.DropDownStyle = ComboBoxStyle.DropDown).Text = SaveTo
                    controls.OfType(Of Button)().First(Function(b) b.Text.Replace("&", "") = "Save").PerformClick()
                Else
                    ' Any other modal window, such as a confirmation or an error box, is answered
                    ' Yes. Its caption is recorded so that tests can assert which prompts
                    ' appeared.
                    Captions.Add(form.Text)
                    form.DialogResult = DialogResult.Yes
                End If
            Next
        End Sub

        Public Sub Dispose() Implements IDisposable.Dispose
            Timer.Dispose()
        End Sub
    End Class

    <Fact>
    Public Sub ReportIsSavedListedReopenedAndDeletedWithItsLayoutFile()
        Dim item As New SellerReportItem
        Dim form As frmReport = DesignReport(item, "SellerStatus", "Sellingreason")
        Dim report As ReportEntity = Part(form, "ReportItem")
        ' The layout file name is built the same way the designer saves it: Folder, then the
        ' trimmed Reportid, then ".repx".
        Dim layoutFile As String = Folder & Trim(report.Reportid) & ".repx"
        Assert.True(File.Exists(layoutFile))
        Assert.Contains(report, CType(Part(item.ListForm, "uiList"), uiListBase).Entities.Cast(Of ReportEntity)())
        form.Close()

        ' A fresh list form is used so the reopened report comes from a newly loaded list, not the
        ' one the designer just updated.
        Dim list As Form = New SellerReportItem().ListForm
        ListWith(list, report)
        Click(list, "itmOpen")
        Dim again As frmReport = Application.OpenForms.OfType(Of frmReport)().Single()
        Assert.Equal({"SellerStatus", "Sellingreason"}, CType(Part(Part(again, "XrDesignPanel1"), "Report"), DevExpress.XtraReports.UI.XtraReport).Columns)

        ' Deleting from the designer is expected to raise exactly one prompt, captioned "Delete
        ' Confirm". Deleting from a list raises "Delete Confirmation".
        Click(again, "itmDelete")
        Assert.Equal({"Delete Confirm"}, Answer.Captions)
        Assert.False(File.Exists(layoutFile))
        Assert.Empty(Stored(Of SellerReportEntity)(report.Reportid))
    End Sub

    <Fact>
    Public Sub ReportDeletedFromItsListLeavesNoLayoutFile()
        Dim item As New PropertyReportItem
        Dim report As ReportEntity = Part(DesignReport(item, "Status", "Askingprice"), "ReportItem")
        Dim layoutFile As String = Folder & Trim(report.Reportid) & ".repx"
        Assert.True(File.Exists(layoutFile))

        ListWith(item.ListForm, report)
        Click(item.ListForm, "itmDelete")
        Assert.Contains("Delete Confirmation", Answer.Captions)
        Assert.False(File.Exists(layoutFile))
        Assert.Empty(Stored(Of PropertyReportEntity)(report.Reportid))
    End Sub

    <Fact>
    Public Sub ReportOnSelectedSellersPreviewsExactlyThoseSellers()
        ' Four sellers are made and rows 0, 1 and 3 are selected, so seller 3 must be left out of
        ' the report.
        Dim sellers As List(Of SellerEntity) = NewSellers(4)
        Dim report As ReportEntity = Part(DesignReport(New SellerReportItem, "SellerStatus", "Sellingreason"), "ReportItem")
        ' Pick tells the timer which report to choose when the report selection dialog opens.
        Answer.Pick = report
        Dim owners As Form = New PropertyOwnerItem().ListForm
        Dim ui As uiListBase = ListWith(owners, sellers(0), sellers(1), sellers(3))

        Click(owners, "itmPrintReport")
        ' No captions means the run raised no confirmation or error window besides the selection
        ' dialog.
        Assert.Empty(Answer.Captions)
        Assert.Single(Application.OpenForms.Cast(Of Form)(), Function(f) f.GetType().Name = "PreviewForm")
        ' The preview's data is rebuilt by calling SetReportData on the same selected rows, so its
        ' rows can be inspected. With sellers 1, 2 and 4 selected, the sorted statuses are "Status
        ' 1", "Status 2" and "Status 4". Sorting removes any dependence on row order.
        Dim rpt As DevExpress.XtraReports.UI.XtraReport = ReportFactory.SetReportData(report, ui.GetSelectedRows())
        Assert.Equal({"SellerStatus", "Sellingreason"}, rpt.Columns)
        Dim rows As DataTable = CType(rpt.DataSource, DataSet).Tables(rpt.DataMember)
        Assert.Equal({"Status 1", "Status 2", "Status 4"}, rows.Rows.Cast(Of DataRow)().Select(Function(r) CStr(r("SellerStatus"))).OrderBy(Function(s) s))
    End Sub

    <Fact>
    Public Sub ReportOnASelectedPropertyWithTwoOwnersListsItOnce()
        Dim lead As New PropertyleadEntity With {.Address = "9 Oak St", .Module = PropertyModuleTypes.GetModuleName(PropertyModuleTypes.Modules.PropertyLead)}
        Assert.True(Database.SaveEntity(lead))
        ' Both new sellers also own the Oak St lead, so it has two owner rows. The report must
        ' still produce one row for it.
        For Each seller As SellerEntity In NewSellers(2)
            Assert.True(Database.SaveEntity(New PropertyownerEntity With {.Seller = seller.Sellerid, .Propertyid = lead.Propertyid}))
        Next
        Dim report As ReportEntity = Part(DesignReport(New PropertyReportItem, "Status", "Askingprice"), "ReportItem")
        Dim ui As uiListBase = ListWith(New PropertyLeadItem().ListForm, lead)

        Dim rpt As DevExpress.XtraReports.UI.XtraReport = ReportFactory.SetReportData(report, ui.GetSelectedRows())
        Dim rows As DataTable = CType(rpt.DataSource, DataSet).Tables(rpt.DataMember)
        Assert.Equal({lead.Propertyleadid}, rows.Rows.Cast(Of DataRow)().Select(Function(r) CStr(r("Propertyleadid"))))
    End Sub

    <Fact>
    Public Sub ReportWithoutItsLayoutFileShowsTheErrorAndNoPreview()
        Dim seller As SellerEntity = NewSellers(1)(0)
        ' The report is saved straight to the database without the designer, so no layout file
        ' exists for it.
        Dim report As New SellerReportEntity With {.Name = "No file"}
        Assert.True(Database.SaveEntity(report))
        Answer.Pick = report
        Dim items As New EntityCollection(New SellerEntityFactory)
        items.Add(seller)

        ' PrintReport is called directly rather than through a list. Its error box is answered by
        ' the timer and recorded as "Error Generating Report".
        PrintItem.PrintReport(items, PrintItem.ReportType.SellerReport)
        Application.DoEvents()
        Assert.Contains("Error Generating Report", Answer.Captions)
        Assert.DoesNotContain(Application.OpenForms.Cast(Of Form)(), Function(f) f.GetType().Name = "PreviewForm")
    End Sub

    <Fact>
    Public Sub ChartIsSavedRestoredAndDeletedWithItsLayoutInOneFolder()
        Dim item As New SellerChartItem
        Dim form As frmChart = DesignChart(item, "Seller City", "Seller Zip Code")
        Dim chart As ChartEntity = Part(form, "chart")
        ' Chart layouts are stored in ChartFolder under the bare Chartid, with no extension,
        ' unlike report layouts.
        Assert.True(File.Exists(ChartFolder & chart.Chartid))
        form.Close()

        Dim list As Form = New SellerChartItem().ListForm
        ListWith(list, chart)
        Click(list, "itmOpen")
        Dim again As frmChart = Application.OpenForms.OfType(Of frmChart)().Single()
        ' The reopened chart must restore the single series with the argument and value columns
        ' chosen in the wizard.
        Dim series As DevExpress.XtraCharts.Series = CType(Part(Part(again, "UiChart1"), "ChartCntrl"), DevExpress.XtraCharts.ChartControl).SeriesSerializable.Single()
        Assert.Equal("Seller City", series.ArgumentDataMember)
        Assert.Equal("Seller Zip Code", series.ValueDataMembersSerializable)
        again.Close()

        ListWith(list, chart)
        Click(list, "itmDelete")
        ' Captions must hold only the delete prompt; the open and close steps before it raise no
        ' window.
        Assert.Equal({"Delete Confirmation"}, Answer.Captions)
        Assert.False(File.Exists(ChartFolder & chart.Chartid))
        Assert.Empty(Stored(Of SellerChartEntity)(chart.Chartid))
    End Sub

    <Fact>
    Public Sub LenderChartListListsLenderChartsOnly()
        ' A seller chart is saved alongside the lender chart. The lender list must include its own
        ' chart and contain nothing but LenderChartEntity rows.
        Dim lender As New LenderChartEntity With {.Name = "Lender chart"}
        Dim seller As New SellerChartEntity With {.Name = "Seller chart"}
        Assert.True(Database.SaveEntity(lender))
        Assert.True(Database.SaveEntity(seller))
        Dim list As Form = New LenderChartItem().ListForm
        list.Show()
        Application.DoEvents()
        Dim listed As List(Of ChartEntity) = CType(Part(list, "uiList"), uiListBase).Entities.Cast(Of ChartEntity)().ToList()
        Assert.Contains(listed, Function(c) c.Chartid = lender.Chartid)
        Assert.All(listed, Sub(c) Assert.IsType(Of LenderChartEntity)(c))
    End Sub

    <Fact>
    Public Sub ChartOfSelectedPropertiesHasOnePointPerProperty()
        Dim leads As New List(Of PropertyleadEntity)
        For Each price As Decimal In {120000D, 360000D, 240000D, 90000D}
            ' Each city is "C" plus its price, for example "C120000", so every point names the
            ' lead it came from.
            leads.Add(New PropertyleadEntity With {.City = "C" & price, .Askingprice = price, .Module = PropertyModuleTypes.GetModuleName(PropertyModuleTypes.Modules.PropertyLead)})
            Assert.True(Database.SaveEntity(leads.Last()))
        Next
        Dim design As frmChart = DesignChart(New PropertyChartItem, "Property City", "Asking Price")
        ' Pick is set to the designed chart before its window closes, so the chart selection
        ' dialog opened by itmChart chooses it.
        Answer.Pick = Part(design, "chart")
        design.Close()
        Dim list As Form = New PropertyLeadItem().ListForm
        ListWith(list, leads(0), leads(1), leads(2))

        Click(list, "itmChart")
        Dim chart As frmChart = Application.OpenForms.OfType(Of frmChart)().Single()
        Dim control As DevExpress.XtraCharts.ChartControl = Part(Part(chart, "UiChart1"), "ChartCntrl")
        Dim points As DataTable = control.DataSource
        ' Leads 0 to 2 are selected and the 90000 lead is not, so three points are expected.
        ' Formatting with "0" drops decimals, giving "C120000=120000", and the strings are sorted
        ' so point order does not matter.
        Assert.Equal({"C120000=120000", "C240000=240000", "C360000=360000"}, points.Rows.Cast(Of DataRow)().Select(Function(r) r("Property City") & "=" & CDec(r("Asking Price")).ToString("0")).OrderBy(Function(s) s))
        Assert.Equal("Asking Price", control.SeriesSerializable.Single().ValueDataMembersSerializable)
    End Sub

    <Fact>
    Public Sub ChartExportsWriteFilesThatHoldTheChart()
        Dim form As frmChart = DesignChart(New PropertyChartItem, "Property City", "Asking Price")
        Dim name As String = Path.Combine(Folder, "export")
        For Each export As String In {"PDF", "Excel", "HTML", "MHT"}
            ' SaveTo must be set before each click, because the timer types it into the save
            ' dialog. Excel maps to "xls"; the other formats use their lowercased name as the
            ' extension.
            Answer.SaveTo = name & "." & If(export = "Excel", "xls", export.ToLower())
            Click(form, "itmExport" & export)
            Assert.True(File.Exists(Answer.SaveTo), export)
        Next
        Assert.Empty(Answer.Captions)
        ' Each file's content is checked by format: the PDF header text, the first four bytes of
        ' the xls, the chart's name as the HTML title with an embedded PNG data URI, and a PNG
        ' part inside the MHT.
        Assert.StartsWith("%PDF", File.ReadAllText(name & ".pdf"))
        Assert.Equal(New Byte() {&HD0, &HCF, &H11, &HE0}, File.ReadAllBytes(name & ".xls").Take(4))
        Dim title As String = CType(Part(form, "chart"), ChartEntity).Name
        Assert.Contains("<title>" & title & "</title>", File.ReadAllText(name & ".html"))
        Assert.Contains("data:image/png;base64,", File.ReadAllText(name & ".html"))
        Assert.Contains("Content-Type: image/png", File.ReadAllText(name & ".mht"))
        ' The application menu's Export item drops down the export list.
        Assert.Equal(DevExpress.XtraBars.BarButtonStyle.DropDown, CType(Part(form, "Export"), DevExpress.XtraBars.BarButtonItem).ButtonStyle)
    End Sub

End Class
