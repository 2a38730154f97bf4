' Shared helpers for WinForms screens built on DevExpress controls. InterfaceLayout saves,
' restores and deletes the layouts of grid views, layout controls, charts and reports as files,
' either in a per-user folder or in a directory the caller passes. PrintItem opens a selection
' dialog for a template, chart or report, then passes the chosen item and the caller's entities to
' a merge class, a chart form or a report factory. Apart from the shared dialog and worker fields
' in PrintItem, nothing keeps state between calls, and every method is Shared.
Imports System.ComponentModel
Imports AlneLio.Company
Imports AlneLio.RealEstate.Data
Imports AlneLio.RealEstate.Data.HelperClasses
Imports SD.LLBLGen.Pro.ORMSupportClasses
Imports AlneLio.RealEstate.Data.EntityClasses
Imports DevExpress.XtraEditors
Imports DevExpress.XtraCharts
Imports DevExpress.XtraReports


''' <summary>
''' Static layout persistence. Each control kind has a default-folder overload and an explicit-path
''' overload, and every save or restore rebuilds the file name from the layout name.
''' </summary>
Public Class InterfaceLayout

#Region "Save And Restore Layouts"

    ''' <summary>
    ''' Builds the per-user layout folder under LocalApplicationData, creating it on first use. The
    ''' trailing backslash is required because callers append the layout name directly, e.g.
    ''' "Contacts" becomes "&lt;LocalAppData&gt;\AlneLio\Contacts.xml".
    ''' </summary>
    Private Shared Function FolderPath() As String
        ' This path is rebuilt and its folder checked on every save, restore and delete, because
        ' each of those calls FolderPath again.
        Dim PathName As String = System.Environment.GetFolderPath(System.Environment.SpecialFolder.LocalApplicationData) & "\AlneLio\"

        Dim di As New System.IO.DirectoryInfo(PathName)

        If di.Exists Then
            Return PathName
        Else
            ' If creation fails the user sees a message and an empty string comes back, so callers
            ' build a bare name such as "Contacts.xml", which resolves against the process's
            ' current directory.
            Try
                System.IO.Directory.CreateDirectory(PathName)
                Return PathName
            Catch ex As Exception
                DevExpress.XtraEditors.XtraMessageBox.Show("Could not create directory")
                Return ""
            End Try
        End If
    End Function

#Region "Grid Layout"
    ''' <summary>
    ''' Any failure is shown with the full exception text and is not rethrown, so callers cannot
    ''' tell whether the save succeeded.
    ''' </summary>
    Public Shared Sub SaveLayout(ByVal LayoutName As String, ByVal Control As DevExpress.XtraGrid.Views.Grid.GridView)
        Try
            Control.SaveLayoutToXml(FolderPath() & LayoutName & ".xml")
        Catch ex As Exception
            XtraMessageBox.Show(ex.ToString, "Layout Error")
        End Try
    End Sub

    ''' <summary>
    ''' A missing file is ignored without a message, so a first run with nothing saved keeps the
    ''' control's current layout; any other error is shown to the user.
    ''' </summary>
    Public Shared Sub RestoreLayout(ByVal LayoutName As String, ByVal Control As DevExpress.XtraGrid.Views.Grid.GridView)
        Try
            Control.RestoreLayoutFromXml(FolderPath() & LayoutName & ".xml")
        Catch ex As System.IO.FileNotFoundException
        Catch ex As Exception
            XtraMessageBox.Show(ex.ToString, "Layout Error")
        End Try
    End Sub

    ''' <summary>
    ''' Path is joined to the name as it stands, so it must end with a separator: "D:\L" with "Grid"
    ''' gives "D:\LGrid.xml", not a file inside D:\L.
    ''' </summary>
    Public Shared Sub SaveLayout(ByVal LayoutName As String, ByVal Control As DevExpress.XtraGrid.Views.Grid.GridView, ByVal Path As String)
        Try
            Control.SaveLayoutToXml(Path & LayoutName & ".xml")
        Catch ex As Exception
            XtraMessageBox.Show(ex.ToString, "Layout Error")
        End Try
    End Sub

    ''' <summary>
    ''' Reads the file name built the same way as the matching save, so both calls must get the same
    ''' Path and LayoutName.
    ''' </summary>
    Public Shared Sub RestoreLayout(ByVal LayoutName As String, ByVal Control As DevExpress.XtraGrid.Views.Grid.GridView, ByVal Path As String)
        Try
            Control.RestoreLayoutFromXml(Path & LayoutName & ".xml")
        Catch ex As System.IO.FileNotFoundException
        Catch ex As Exception
            XtraMessageBox.Show(ex.ToString, "Layout Error")
        End Try
    End Sub
#End Region

#Region "LayoutControl"
    ''' <summary>
    ''' Uses the same "&amp;lt;name&amp;gt;.xml" naming as the grid overloads, so a grid view and a
    ''' layout control saved under one LayoutName in one folder write to the same file.
    ''' </summary>
    Public Shared Sub SaveLayout(ByVal LayoutName As String, ByVal Control As DevExpress.XtraLayout.LayoutControl)
        Try
            Control.SaveLayoutToXml(FolderPath() & LayoutName & ".xml")
        Catch ex As Exception
            XtraMessageBox.Show(ex.ToString, "Layout Error")
        End Try
    End Sub

    Public Shared Sub RestoreLayout(ByVal LayoutName As String, ByVal Control As DevExpress.XtraLayout.LayoutControl)
        Try
            Control.RestoreLayoutFromXml(FolderPath() & LayoutName & ".xml")
        Catch ex As System.IO.FileNotFoundException
        Catch ex As Exception
            XtraMessageBox.Show(ex.ToString, "Layout Error")
        End Try
    End Sub

    Public Shared Sub SaveLayout(ByVal LayoutName As String, ByVal Control As DevExpress.XtraLayout.LayoutControl, ByVal Path As String)
        Try
            Control.SaveLayoutToXml(Path & LayoutName & ".xml")
        Catch ex As Exception
            XtraMessageBox.Show(ex.ToString, "Layout Error")
        End Try
    End Sub

    Public Shared Sub RestoreLayout(ByVal LayoutName As String, ByVal Control As DevExpress.XtraLayout.LayoutControl, ByVal Path As String)
        Try
            Control.RestoreLayoutFromXml(Path & LayoutName & ".xml")
        Catch ex As System.IO.FileNotFoundException
        Catch ex As Exception
            XtraMessageBox.Show(ex.ToString, "Layout Error")
        End Try
    End Sub

#End Region

#Region "Chart Layout"
    ''' <summary>
    ''' No extension is added for charts: "Sales" is written to exactly
    ''' "&amp;lt;folder&amp;gt;Sales". It therefore cannot clash with a grid or layout control saved
    ''' as "Sales", which becomes "Sales.xml".
    ''' </summary>
    Public Shared Sub SaveLayout(ByVal LayoutName As String, ByVal Control As DevExpress.XtraCharts.ChartControl)
        Try
            Control.SaveLayoutToFile(FolderPath() & LayoutName)
        Catch ex As Exception
            XtraMessageBox.Show(ex.ToString, "Layout Error")
        End Try
    End Sub

    ''' <summary>
    ''' A missing chart layout file is skipped without a message, the same as for grids.
    ''' </summary>
    Public Shared Sub RestoreLayout(ByVal LayoutName As String, ByVal Control As DevExpress.XtraCharts.ChartControl)
        Try
            Control.RestoreLayoutFromFile(FolderPath() & LayoutName)
        Catch ex As System.IO.FileNotFoundException
        Catch ex As Exception
            XtraMessageBox.Show(ex.ToString, "Layout Error")
        End Try
    End Sub
    ''' <summary>
    ''' Path must end with a separator, as in the grid overload, and no extension is added.
    ''' </summary>
    Public Shared Sub SaveLayout(ByVal LayoutName As String, ByVal Control As DevExpress.XtraCharts.ChartControl, ByVal Path As String)
        Try
            Control.SaveLayoutToFile(Path & LayoutName)
        Catch ex As Exception
            XtraMessageBox.Show(ex.ToString, "Layout Error")
        End Try
    End Sub

    ''' <summary>
    ''' Must receive the same Path and LayoutName that were used to save.
    ''' </summary>
    Public Shared Sub RestoreLayout(ByVal LayoutName As String, ByVal Control As DevExpress.XtraCharts.ChartControl, ByVal Path As String)
        Try
            Control.RestoreLayoutFromFile(Path & LayoutName)
        Catch ex As System.IO.FileNotFoundException
        Catch ex As Exception
            XtraMessageBox.Show(ex.ToString, "Layout Error")
        End Try
    End Sub
#End Region

#Region "XtraReports"
    ''' <summary>
    ''' Writes the report's layout to the exact name given, with no extension added.
    ''' </summary>
    Public Shared Sub SaveLayout(ByVal LayoutName As String, ByVal Control As DevExpress.XtraReports.UI.XtraReport)
        Try
            Control.SaveLayout(FolderPath() & LayoutName)
        Catch ex As Exception
            XtraMessageBox.Show(ex.ToString, "Layout Error")
        End Try
    End Sub

    ''' <summary>
    ''' LoadLayout replaces the layout of the report instance passed in. A missing file leaves that
    ''' report unchanged.
    ''' </summary>
    Public Shared Sub RestoreLayout(ByVal LayoutName As String, ByVal Control As DevExpress.XtraReports.UI.XtraReport)
        Try
            Control.LoadLayout(FolderPath() & LayoutName)
        Catch ex As System.IO.FileNotFoundException
        Catch ex As Exception
            XtraMessageBox.Show(ex.ToString, "Layout Error")
        End Try
    End Sub

    ''' <summary>
    ''' Path is joined to the name directly, so it must end with a separator.
    ''' </summary>
    Public Shared Sub SaveLayout(ByVal LayoutName As String, ByVal Control As DevExpress.XtraReports.UI.XtraReport, ByVal Path As String)
        Try
            Control.SaveLayout(Path & LayoutName)
        Catch ex As Exception
            XtraMessageBox.Show(ex.ToString, "Layout Error")
        End Try
    End Sub

    ''' <summary>
    ''' Pairs with the explicit-path save above, using the same naming.
    ''' </summary>
    Public Shared Sub RestoreLayout(ByVal LayoutName As String, ByVal Control As DevExpress.XtraReports.UI.XtraReport, ByVal Path As String)
        Try
            Control.LoadLayout(Path & LayoutName)
        Catch ex As System.IO.FileNotFoundException
        Catch ex As Exception
            XtraMessageBox.Show(ex.ToString, "Layout Error")
        End Try
    End Sub
#End Region

#Region "Delete Layout"
    ''' <summary>
    ''' The name is used as given, with no ".xml" added, so deleting a grid or layout-control layout
    ''' needs "Contacts.xml", while a chart or report layout needs just its name. Unlike save and
    ''' restore, errors from File.Delete are not caught and reach the caller.
    ''' </summary>
    Public Shared Sub DeleteLayout(ByVal LayoutName As String)
        If System.IO.File.Exists(FolderPath() & LayoutName) Then
            System.IO.File.Delete(FolderPath() & LayoutName)
        End If
    End Sub

    ''' <summary>
    ''' Same naming rule as the overload above; path must end with a separator.
    ''' </summary>
    Public Shared Sub DeleteLayout(ByVal LayoutName As String, ByVal path As String)
        If System.IO.File.Exists(path & LayoutName) Then
            System.IO.File.Delete(path & LayoutName)
        End If
    End Sub
#End Region

#End Region

End Class

''' <summary>
''' Entry points for printing. Each one shows a modal selection dialog, acts only on an OK result
''' with a non-null selection, and disposes the dialog in a Finally block.
''' </summary>
Public Class PrintItem

    ''' <summary>
    ''' The values are numbered by position and the two enums list their members in different
    ''' orders. For example, BuyerChart is 3 but BuyerReport is 1, so converting between them by
    ''' number picks the wrong kind.
    ''' </summary>
    Public Enum ChartType
        PropertyChart
        SellerChart
        LenderChart
        BuyerChart
        ComparableChart
    End Enum

    Public Enum ReportType
        PropertyReport
        SellerReport
        BuyerReport
        LenderReport
        ComparableReport
    End Enum

    ''' <summary>
    ''' A single shared field that each letter, envelope or form method overwrites with a new
    ''' dialog. This works because ShowDialog keeps each call modal until it returns.
    ''' </summary>
    Private Shared WithEvents dlg As dlgTemplateSelection
    ''' <summary>
    ''' WithEvents on a Shared field makes the Handles clauses at the end of the class attach
    ''' whenever an instance is assigned here.
    ''' </summary>
    Private Shared WithEvents LetterWorker As System.ComponentModel.BackgroundWorker

    ''' <summary>
    ''' Contacts is not checked for Nothing here. It goes straight to ContactMailMerge after a
    ''' template is chosen.
    ''' </summary>
    Public Shared Sub PrintLetter(ByVal Contacts As IEntityCollection2)

        ' Only the entity type of the new, empty collection differs between these dialogs. It is
        ' the sole input telling each dialog which template kind the call is about.
        dlg = New dlgTemplateSelection(New EntityCollection(Of EntityClasses.LettertemplateEntity))
        Try

        If dlg.ShowDialog() = Windows.Forms.DialogResult.OK Then
            ' Exit Sub inside the Try still runs the Finally, so the dialog is disposed on every
            ' path.
            If dlg.SelectedTemplates Is Nothing Then Exit Sub

            Try
                ' The selected template's data is fetched first, then the merge is constructed
                ' from SelectedDocument and the contacts. The merge object is not referenced
                ' afterward.
                Builder.TemplateBuilder.GetTemplateData(dlg.SelectedTemplate)
                Dim mm As New ContactMailMerge(dlg.SelectedDocument, Contacts)
            Catch ex As Exception
                ' Only failures from loading the template or building the merge are caught here.
                ' Errors raised by ShowDialog itself propagate, though Finally still disposes the
                ' dialog.
                DevExpress.XtraEditors.XtraMessageBox.Show(ex.ToString, "Letter Merge Error")
            End Try
        End If
        Finally
            dlg.Dispose()
        End Try

    End Sub

    ''' <summary>
    ''' Same flow as PrintLetter, but it lists envelope templates, and its null check is on
    ''' SelectedTemplate.
    ''' </summary>
    Public Shared Sub PrintEnvelopes(ByVal Contacts As IEntityCollection2)

        dlg = New dlgTemplateSelection(New EntityCollection(Of EntityClasses.EnvelopeEntity))

        Try
        If dlg.ShowDialog() = Windows.Forms.DialogResult.OK Then
            If dlg.SelectedTemplate Is Nothing Then Exit Sub
            Try
                Builder.TemplateBuilder.GetTemplateData(dlg.SelectedTemplate)
                Dim mm As New ContactMailMerge(dlg.SelectedDocument, Contacts)
            Catch ex As Exception
                DevExpress.XtraEditors.XtraMessageBox.Show(ex.ToString, "Envelope Merge Error")
            End Try
        End If
        Finally
            dlg.Dispose()
        End Try
    End Sub

    ''' <summary>
    ''' A Nothing lien returns before any dialog is created, so nothing needs disposing.
    ''' </summary>
    Public Shared Sub PrintShortSaleForm(ByVal Lien As LienEntity)
        If Lien Is Nothing Then Exit Sub

        dlg = New dlgTemplateSelection(New EntityCollection(Of EntityClasses.ShortsaletemplateEntity))

        Try
        If dlg.ShowDialog() = Windows.Forms.DialogResult.OK Then
            If dlg.SelectedTemplate Is Nothing Then Exit Sub
            Try
                Builder.TemplateBuilder.GetTemplateData(dlg.SelectedTemplate)
                Dim mm As New ShortSaleMailMerge(dlg.SelectedDocument, Lien)
            Catch ex As Exception
                DevExpress.XtraEditors.XtraMessageBox.Show(ex.ToString, "Form Merge Error")
            End Try
        End If
        Finally
            dlg.Dispose()
        End Try
    End Sub

    ''' <summary>
    ''' Overloads are picked by argument type. A property lead goes to PurchaseMailMerge, while the
    ''' PurchaseofferEntity overload below lists the same purchase templates but merges with
    ''' PurchaseOfferMerge.
    ''' </summary>
    Public Shared Sub PrintPurchaseForm(ByVal Propertylead As PropertyleadEntity)
        If Propertylead Is Nothing Then Exit Sub

        dlg = New dlgTemplateSelection(New EntityCollection(Of EntityClasses.PurchasetemplateEntity))

        Try
        If dlg.ShowDialog() = Windows.Forms.DialogResult.OK Then
            If dlg.SelectedTemplate Is Nothing Then Exit Sub
            Try
                Builder.TemplateBuilder.GetTemplateData(dlg.SelectedTemplate)
                Dim mm As New PurchaseMailMerge(dlg.SelectedDocument, Propertylead)
            Catch ex As Exception
                DevExpress.XtraEditors.XtraMessageBox.Show(ex.ToString, "Form Merge Error")
            End Try
        End If
        Finally
            dlg.Dispose()
        End Try
    End Sub

    ''' <summary>
    ''' Returns before creating a dialog when Offer is Nothing.
    ''' </summary>
    Public Shared Sub PrintPurchaseForm(ByVal Offer As PurchaseofferEntity)
        If Offer Is Nothing Then Exit Sub

        dlg = New dlgTemplateSelection(New EntityCollection(Of EntityClasses.PurchasetemplateEntity))

        Try
        If dlg.ShowDialog() = Windows.Forms.DialogResult.OK Then
            If dlg.SelectedTemplate Is Nothing Then Exit Sub
            Try
                Builder.TemplateBuilder.GetTemplateData(dlg.SelectedTemplate)
                Dim mm As New PurchaseOfferMerge(dlg.SelectedDocument, Offer)
            Catch ex As Exception
                DevExpress.XtraEditors.XtraMessageBox.Show(ex.ToString, "Offer Merge Error")
            End Try
        End If
        Finally
            dlg.Dispose()
        End Try
    End Sub

    ''' <summary>
    ''' Lists selling templates and merges them with the property lead through SellingMailMerge.
    ''' </summary>
    Public Shared Sub PrintSellingForm(ByVal Propertylead As PropertyleadEntity)
        If Propertylead Is Nothing Then Exit Sub

        dlg = New dlgTemplateSelection(New EntityCollection(Of EntityClasses.SellingtemplateEntity))

        Try
        If dlg.ShowDialog() = Windows.Forms.DialogResult.OK Then
            If dlg.SelectedTemplate Is Nothing Then Exit Sub
            Try
                Builder.TemplateBuilder.GetTemplateData(dlg.SelectedTemplate)
                Dim mm As New SellingMailMerge(dlg.SelectedDocument, Propertylead)
            Catch ex As Exception
                DevExpress.XtraEditors.XtraMessageBox.Show(ex.ToString, "Form Merge Error")
            End Try
        End If
        Finally
            dlg.Dispose()
        End Try
    End Sub

    ''' <summary>
    ''' Lists the same selling templates as the property-lead overload, but a buyer offer is merged
    ''' through BuyerOfferMerge.
    ''' </summary>
    Public Shared Sub PrintSellingForm(ByVal Offer As BuyerofferEntity)
        If Offer Is Nothing Then Exit Sub

        dlg = New dlgTemplateSelection(New EntityCollection(Of EntityClasses.SellingtemplateEntity))

        Try
        If dlg.ShowDialog() = Windows.Forms.DialogResult.OK Then
            If dlg.SelectedTemplate Is Nothing Then Exit Sub
            Try
                Builder.TemplateBuilder.GetTemplateData(dlg.SelectedTemplate)
                Dim mm As New BuyerOfferMerge(dlg.SelectedDocument, Offer)
            Catch ex As Exception
                DevExpress.XtraEditors.XtraMessageBox.Show(ex.ToString, "Offer Merge Error")
            End Try
        End If
        Finally
            dlg.Dispose()
        End Try
    End Sub

#Region "Print Charts"
    ''' <summary>
    ''' Builds a chart dialog for the requested kind, then opens a chart window over items. Nothing
    ''' is caught here, so errors from the dialog or the form reach the caller.
    ''' </summary>
    Public Shared Sub PrintChart(ByVal items As IEntityCollection2, ByVal type As ChartType)
        If items Is Nothing Then Exit Sub

        Dim chartDlg As dlgChartSelection = Nothing

        ' Each named ChartType value maps to a dialog over an empty collection of its matching
        ' chart entity type.
        Select Case type
            Case ChartType.BuyerChart
                chartDlg = New dlgChartSelection(New EntityCollection(Of EntityClasses.BuyerChartEntity))
            Case ChartType.LenderChart
                chartDlg = New dlgChartSelection(New EntityCollection(Of EntityClasses.LenderChartEntity))
            Case ChartType.PropertyChart
                chartDlg = New dlgChartSelection(New EntityCollection(Of EntityClasses.PropertyChartEntity))
            Case ChartType.SellerChart
                chartDlg = New dlgChartSelection(New EntityCollection(Of EntityClasses.SellerChartEntity))
            Case ChartType.ComparableChart
                chartDlg = New dlgChartSelection(New EntityCollection(Of EntityClasses.ComparableChartEntity))
        End Select

        Try
        If chartDlg.ShowDialog() = Windows.Forms.DialogResult.OK Then
            If chartDlg.SelectedChart Is Nothing Then Exit Sub
            ' The form is shown modelessly, so this method returns while the chart window stays
            ' open.
            Dim frm As New frmChart(chartDlg.SelectedChart, items)
            frm.Show()
            ' Clearing the local reference does not close the window; the form stays open until
            ' the user closes it.
            frm = Nothing
        End If
        Finally
            ' Runs even on the Exit Sub above, so the selection dialog is released once the chart
            ' form has been built or the user cancels.
            chartDlg.Dispose()
        End Try
        chartDlg = Nothing

    End Sub

#End Region

#Region "Print Reports"

    ''' <summary>
    ''' Takes a non-generic EntityCollection, unlike PrintChart. Each named ReportType value maps to
    ''' a dialog over an empty collection of its matching report entity type.
    ''' </summary>
    Public Shared Sub PrintReport(ByVal items As EntityCollection, ByVal report As ReportType)
        If items Is Nothing Then Exit Sub

        Dim reportDlg As dlgReportSelection = Nothing

        Select Case report
            Case ReportType.BuyerReport
                reportDlg = New dlgReportSelection(New EntityCollection(Of EntityClasses.BuyerReportEntity))
            Case ReportType.LenderReport
                reportDlg = New dlgReportSelection(New EntityCollection(Of EntityClasses.LenderReportEntity))
            Case ReportType.PropertyReport
                reportDlg = New dlgReportSelection(New EntityCollection(Of EntityClasses.PropertyReportEntity))
            Case ReportType.SellerReport
                reportDlg = New dlgReportSelection(New EntityCollection(Of EntityClasses.SellerReportEntity))
            Case ReportType.ComparableReport
                reportDlg = New dlgReportSelection(New EntityCollection(Of EntityClasses.ComparableReportEntity))
        End Select

        Try
        If reportDlg.ShowDialog() = Windows.Forms.DialogResult.OK Then
            If reportDlg.SelectedReport Is Nothing Then Exit Sub
            Try
                ' The factory combines the chosen report definition with items and returns an
                ' rptBase. ShowPreview then opens the print preview.
                Dim rpt As rptBase = ReportFactory.SetReportData(reportDlg.SelectedReport, items)
                rpt.ShowPreview()
            Catch ex As Exception
                ' Failures while building or previewing the report are shown and swallowed. A
                ' cancelled dialog or empty selection returns without any message.
                XtraMessageBox.Show(ex.ToString, "Error Loading Report")
            End Try
        End If
        Finally
            reportDlg.Dispose()
        End Try
        reportDlg = Nothing
    End Sub
#End Region

#Region "Background Workers"

    ''' <summary>
    ''' Empty handler, attached through the WithEvents field, so a worker started on LetterWorker
    ''' would finish without doing any work.
    ''' </summary>
    Private Shared Sub LetterWorker_DoWork(ByVal sender As System.Object, ByVal e As System.ComponentModel.DoWorkEventArgs) Handles LetterWorker.DoWork

    End Sub

    ''' <summary>
    ''' Empty completion handler. Nothing reports or inspects the worker's result or error.
    ''' </summary>
    Private Shared Sub LetterWorker_RunWorkerCompleted(ByVal sender As System.Object, ByVal e As System.ComponentModel.RunWorkerCompletedEventArgs) Handles LetterWorker.RunWorkerCompleted

    End Sub

#End Region

End Class
