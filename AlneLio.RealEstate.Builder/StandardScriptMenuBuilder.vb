' Adds six script entries to the given menu, with the seller script last, and uses the script icon
' set for large icons.
Imports System.Windows.Forms
Imports AlneLio.RealEstate
Public Class StandardScriptMenuBuilder
    Inherits MainMenu

    Sub New(ByVal ListView As uiMenu)
        ' Must come first, since each later line reaches the list through MyBase.List.
        MyBase.List = ListView

        MyBase.List.ListView1.LargeImageList = MyBase.List.ScriptImages
        MyBase.List.Listview.Items.Add(New LandlordScriptItem)
        MyBase.List.Listview.Items.Add(New OwnerfinanceScriptItem)
        MyBase.List.Listview.Items.Add(New RehabBuyerScriptItem)
        MyBase.List.Listview.Items.Add(New RetailBuyerScriptItem)
        MyBase.List.Listview.Items.Add(New WorkEquityBuyerScriptItem)
        MyBase.List.Listview.Items.Add(New SellerScriptItem)
    End Sub

End Class
