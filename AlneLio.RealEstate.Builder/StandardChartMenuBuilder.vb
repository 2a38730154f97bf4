' Fills the passed menu's list with four chart entries and gives it the chart icon set.
Imports System.Windows.Forms
Imports AlneLio.RealEstate
Public Class StandardChartMenuBuilder
    Inherits MainMenu

    Sub New(ByVal ListView As uiMenu)
        ' Stored first because every later line goes through MyBase.List; a Nothing argument
        ' throws on the next line.
        MyBase.List = ListView
        MyBase.List.ListView1.LargeImageList = MyBase.List.ChartImages
        MyBase.List.Listview.Items.Add(New ComparableChartItem)
        MyBase.List.Listview.Items.Add(New BuyerChartItem)
        MyBase.List.Listview.Items.Add(New SellerChartItem)
        MyBase.List.Listview.Items.Add(New PropertyChartItem)


    End Sub


End Class
