' Hosts a chart control tied to one ChartEntity, whose Chartid keys the saved layout under
' Database.DirectoryPath and whose Name seeds export file names and titles. LoadChart and
' SaveChart pass that id to InterfaceLayout, so Chart must be set before either is called. Print,
' preview and the four exports act only when the control reports printing as available. Each
' export shares one save dialog and builds its own format settings. Failures are shown in a
' message box and are not rethrown, so callers never see the exception.
Imports DevExpress.XtraCharts
Imports DevExpress.XtraEditors
Imports AlneLio.RealEstate.Data.EntityClasses
Imports System.Windows.Forms

Public Class uiChart
    ''' <summary>
    ''' Starts as a new, empty entity, so layout calls made before a real chart is assigned use that
    ''' empty entity's id.
    ''' </summary>
    Public Property Chart As New ChartEntity
    ''' <summary>
    ''' Setting this replaces ChartControl1, so every later load, save, print and export acts on the
    ''' new control.
    ''' </summary>
    Public Property ChartCntrl As DevExpress.XtraCharts.ChartControl
        Get
            Return ChartControl1
        End Get
        Set(ByVal value As DevExpress.XtraCharts.ChartControl)
            ChartControl1 = value
        End Set
    End Property
    Public Sub LoadChart()
        Try
            InterfaceLayout.RestoreLayout(Chart.Chartid, ChartControl1, Database.DirectoryPath)
        Catch ex As Exception
            XtraMessageBox.Show(ex.ToString, "Error Saving Document")
        End Try
    End Sub
    Public Sub SaveChart()
        Try
            InterfaceLayout.SaveLayout(Chart.Chartid, ChartControl1, Database.DirectoryPath)
        Catch ex As Exception
            XtraMessageBox.Show(ex.ToString, "Error Saving Chart")
        End Try
    End Sub
    Public Sub PrintChart()
        ' When printing is unavailable the call does nothing and gives no message; every export
        ' below uses the same guard.
        If ChartControl1.IsPrintingAvailable Then
            ChartControl1.Print()
        End If
    End Sub
    Public Sub PrintPreview()
        If ChartControl1.IsPrintingAvailable Then
            ChartControl1.ShowPrintPreview()
        End If
    End Sub
    Public Sub ExportPDF()
        If ChartControl1.IsPrintingAvailable Then
            ' The dialog is shared by all exports, so each one resets extension, filter and
            ' default name rather than relying on the previous export's settings.
            SavedDialog.DefaultExt = "*.pdf"
            SavedDialog.Filter = "PDF|*.pdf"
            SavedDialog.FileName = Chart.Name
            ' Cancelling the dialog skips the export entirely and writes no file.
            If SavedDialog.ShowDialog = System.Windows.Forms.DialogResult.OK Then
                Try
                    ChartControl1.ExportToPdf(SavedDialog.FileName)
                Catch ex As Exception
                    XtraMessageBox.Show(ex.ToString, "PDF Export Error")
                End Try
            End If
        End If
    End Sub
    Public Sub ExportHTML()
        If ChartControl1.IsPrintingAvailable Then
            SavedDialog.DefaultExt = "*.html"
            SavedDialog.Filter = "HTML|*.html"
            SavedDialog.FileName = Chart.Name
            If SavedDialog.ShowDialog = System.Windows.Forms.DialogResult.OK Then
                Try

                    Dim options As New DevExpress.XtraPrinting.HtmlExportOptions()
                    ' The character set and page title are passed through options, so the HTML
                    ' file carries the chart's name as its title.
                    options.CharacterSet = "utf-8"
                    options.RemoveSecondarySymbols = False
                    options.Title = Chart.Name
                    ChartControl1.ExportToHtml(SavedDialog.FileName, options)
                Catch ex As Exception
                    XtraMessageBox.Show(ex.ToString, "HTML Export Error")
                End Try
            End If
        End If
    End Sub
    Public Sub ExportMHT()
        If ChartControl1.IsPrintingAvailable Then
            SavedDialog.DefaultExt = "*.mht"
            SavedDialog.Filter = "MHT|*.mht"
            SavedDialog.FileName = Chart.Name
            If SavedDialog.ShowDialog = System.Windows.Forms.DialogResult.OK Then
                Try

                    Dim options As New DevExpress.XtraPrinting.MhtExportOptions()
                    options.CharacterSet = "utf-8"
                    options.Title = Chart.Name
                    ChartControl1.ExportToMht(SavedDialog.FileName, options)
                Catch ex As Exception
                    XtraMessageBox.Show(ex.ToString, "MHT Export Error")
                End Try
            End If
        End If
    End Sub
    Public Sub ExportXLS()
        If ChartControl1.IsPrintingAvailable Then
            SavedDialog.DefaultExt = "*.xls"
            SavedDialog.Filter = "Excel|*.xls"
            SavedDialog.FileName = Chart.Name
            If SavedDialog.ShowDialog = System.Windows.Forms.DialogResult.OK Then
                Try

                    ' Unlike HTML and MHT, PDF and Excel exports use the control's default
                    ' options.
                    ChartControl1.ExportToXls(SavedDialog.FileName)
                Catch ex As Exception
                    XtraMessageBox.Show(ex.ToString, "Excel Export Error")
                End Try
            End If
        End If
    End Sub
End Class
