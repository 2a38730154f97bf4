' Loads four report entries into the passed menu and sets its large-icon list to the report
' images, all through the base class's List member.
Imports System.Windows.Forms
Imports AlneLio.RealEstate
Public Class StandardReportMenuBuilder
    Inherits MainMenu

    Sub New(ByVal ListView As uiMenu)
        MyBase.List = ListView
        MyBase.List.Listview.LargeImageList = MyBase.List.ReportImages
        MyBase.List.Listview.Items.Add(New ComparableReportItem)
        MyBase.List.Listview.Items.Add(New BuyerReportItem)
        MyBase.List.Listview.Items.Add(New SellerReportItem)
        MyBase.List.Listview.Items.Add(New PropertyReportItem)

    End Sub

End Class
