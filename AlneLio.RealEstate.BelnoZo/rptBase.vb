Imports AlneLio.RealEstate.Data.EntityClasses
''' <summary>
''' Empty base report with only a detail band, page header and page footer.
''' </summary>
Public Class rptBase
    Private rprt As ReportEntity
    Public Sub New()

        ' This call is required by the Windows Form Designer.
        InitializeComponent()

        ' Add any initialization after the InitializeComponent() call.

    End Sub

End Class
