' Stocks the passed menu with five template entries and switches its large icons to the template
' images.
Imports System.Windows.Forms
Imports AlneLio.RealEstate
Public Class StandardTemplateMenuBuilder
    Inherits MainMenu

    Sub New(ByVal ListView As uiMenu)
        MyBase.List = ListView
        MyBase.List.ListView1.LargeImageList = MyBase.List.TemplateImages
        ' Entries are appended after any already present, in this order.
        MyBase.List.Listview.Items.Add(New BuyingTemplateItem)
        MyBase.List.Listview.Items.Add(New EnvelopeTemplateItem)
        MyBase.List.Listview.Items.Add(New LetterTemplateItem)
        MyBase.List.Listview.Items.Add(New SellingTemplateItem)
        MyBase.List.Listview.Items.Add(New ShortSaleTemplateItem)

    End Sub

End Class
