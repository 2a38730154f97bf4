' Fills the given menu with eight property entries and selects the property icon set for its
' large-icon view.
Imports System.Windows.Forms
Imports AlneLio.RealEstate
Public Class StandardPropertyMenuBuilder
    Inherits MainMenu

    Sub New(ByVal ListView As uiMenu)
        MyBase.List = ListView
        MyBase.List.ListView1.LargeImageList = MyBase.List.PropertyImages

        ' Items.Add appends without clearing, so building twice over one menu repeats entries;
        ' they show in the order added here.
        MyBase.List.Listview.Items.Add(New PropertyComparableItem)
        MyBase.List.Listview.Items.Add(New ForeclosureLeadItem)
        MyBase.List.Listview.Items.Add(New MLSPropertyItem)
        MyBase.List.Listview.Items.Add(New OwnerFinanceInventoryItem)
        MyBase.List.Listview.Items.Add(New PropertyLeadItem)
        MyBase.List.Listview.Items.Add(New RetailInventoryItem)
        MyBase.List.Listview.Items.Add(New WholesaleInventoryItem)
        MyBase.List.Listview.Items.Add(New WorkEquityInventoryItem)
    End Sub


End Class
