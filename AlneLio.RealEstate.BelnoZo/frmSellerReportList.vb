' Lists seller reports, passing a report-list control and an empty SellerReportEntity collection
' to its base form.
Imports AlneLio.RealEstate.Data.EntityClasses
Imports AlneLio.RealEstate.Data.HelperClasses
Public Class frmSellerReportList


    Public Sub New()
        MyBase.New(New uiReportList, New EntityCollection(Of SellerReportEntity))
        InitializeComponent()
        GridLayoutName = "SellerReportList"
    End Sub
End Class
