Imports AlneLio.RealEstate.Data.Builder

Partial Public Class uiReportTypeTextButton

    Public Sub New()
        ' Ties this button to the report type selection list.
        MyBase.New(SelectionTypeBuilder.ListType.ReportType)

        ' This call is required by the Windows Form Designer.
        InitializeComponent()

        ' Add any initialization after the InitializeComponent() call.

    End Sub

End Class
