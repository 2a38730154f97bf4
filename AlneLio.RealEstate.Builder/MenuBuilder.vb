' Fills a shared uiMenu control with one category of menu entries. MainMenu holds the uiMenu and
' offers lookup by key. Each builder subclass does its work in its constructor: it takes the
' caller's uiMenu, points the view at the matching image list, and appends that category's
' entries. The builders never clear existing items, so running two of them on the same uiMenu
' leaves both sets in the view. The standard and professional contact builders differ only in
' which contact entries they add.
Imports DevExpress.XtraEditors
Imports AlneLio.RealEstate.BelnoZo
Imports System.Windows.Forms

''' <summary>
''' Base for the builders, holding the target control and the lookup shared by all of them.
''' </summary>
Public MustInherit Class MainMenu

 ''' <summary>
 ''' Starts as a new uiMenu, but every builder constructor replaces it with the one passed in, so
 ''' the entries land in the caller's control.
 ''' </summary>
 Protected List As uiMenu = New uiMenu

#Region "Methods "

 ''' <summary>
 ''' Finds an entry by its collection key, which is the item's Name. The ListView string indexer
 ''' returns Nothing when no item has that key, so callers need to check the result.
 ''' </summary>
 Public Function GetItem(ByVal name As String) As System.Windows.Forms.ListViewItem
  Return List.Listview.Items(name)
 End Function

#End Region

End Class


Public Class ProfessionalContactMenuBuilder
 Inherits MainMenu

 ''' <summary>
 ''' Adds seventeen contact entries in the order listed. Each entry constructs its own list form, so
 ''' building this menu creates all of those forms at once.
 ''' </summary>
 Public Sub New(ByVal ListView As uiMenu)
  List = ListView
  List.ListView1.LargeImageList = List.ContactImages
  List.Listview.Items.Add(New AgentItem)
  List.Listview.Items.Add(New BirdogItem)
  List.Listview.Items.Add(New ContractorItem)
  List.Listview.Items.Add(New DoorknockerItem)
  List.Listview.Items.Add(New ForeclosureBankItem)
  List.Listview.Items.Add(New ForeclosureOwnerItem)
  List.Listview.Items.Add(New HardmoneyItem)
  List.Listview.Items.Add(New LandlordItem)
  List.Listview.Items.Add(New NoteBuyerItem)
  List.Listview.Items.Add(New OwnerFinanceItem)
  List.Listview.Items.Add(New PrivateLenderItem)
  List.Listview.Items.Add(New PropertyOwnerItem)
  List.Listview.Items.Add(New RetailBuyerItem)
  List.Listview.Items.Add(New RehabBuyerItem)
  List.Listview.Items.Add(New SupplierItem)
  List.Listview.Items.Add(New TeamMemberItem)
  List.Listview.Items.Add(New WorkEquityBuyerItem)


 End Sub

End Class

Public Class ProfessionalPropertyMenuBuilder
 Inherits MainMenu

 ''' <summary>
 ''' Uses the PropertyImages list with the same append-only pattern as the contact builder.
 ''' </summary>
 Public Sub New(ByVal ListView As uiMenu)
  List = ListView
  List.ListView1.LargeImageList = List.PropertyImages
  List.Listview.Items.Add(New PropertyComparableItem)
  List.Listview.Items.Add(New ForeclosureLeadItem)
  List.Listview.Items.Add(New MLSPropertyItem)
  List.Listview.Items.Add(New OwnerFinanceInventoryItem)
  List.Listview.Items.Add(New PropertyLeadItem)
  List.Listview.Items.Add(New RehabInventoryItem)
  List.Listview.Items.Add(New RetailInventoryItem)
  List.Listview.Items.Add(New WholesaleInventoryItem)
  List.Listview.Items.Add(New WorkEquityInventoryItem)
 End Sub

End Class

Public Class ProfessionalScriptMenuBuilder
 Inherits MainMenu

 Public Sub New(ByVal ListView As uiMenu)
  List = ListView
  List.ListView1.LargeImageList = List.ScriptImages
  List.Listview.Items.Add(New HardMoneyScriptItem)
  List.Listview.Items.Add(New LandlordScriptItem)
  List.Listview.Items.Add(New NotebuyerScriptItem)
  List.Listview.Items.Add(New PrivatLenderScriptItem)
  List.Listview.Items.Add(New OwnerfinanceScriptItem)
  List.Listview.Items.Add(New RehabBuyerScriptItem)
  List.Listview.Items.Add(New RetailBuyerScriptItem)
  List.Listview.Items.Add(New WorkEquityBuyerScriptItem)
  List.Listview.Items.Add(New SellerScriptItem)
 End Sub

End Class

Public Class ProfessionalReportMenuBuilder
 Inherits MainMenu

 Public Sub New(ByVal ListView As uiMenu)
  List = ListView
  List.Listview.LargeImageList = List.ReportImages
  List.Listview.Items.Add(New ComparableReportItem)
  List.Listview.Items.Add(New BuyerReportItem)
  List.Listview.Items.Add(New LenderReportItem)
  List.Listview.Items.Add(New SellerReportItem)
  List.Listview.Items.Add(New PropertyReportItem)
 End Sub
End Class

Public Class ProfessionalChartMenuBuilder
 Inherits MainMenu

 Public Sub New(ByVal ListView As uiMenu)
  List = ListView
  List.ListView1.LargeImageList = List.ChartImages
  List.Listview.Items.Add(New ComparableChartItem)
  List.Listview.Items.Add(New BuyerChartItem)
  List.Listview.Items.Add(New LenderChartItem)
  List.Listview.Items.Add(New SellerChartItem)
  List.Listview.Items.Add(New PropertyChartItem)
 End Sub
End Class

Public Class ProfessionalTemplateMenuBuilder
 Inherits MainMenu

 ''' <summary>
 ''' Template entries derive from TemplateItem, so NewDetail on them reaches the template's frmList
 ''' rather than a contact form.
 ''' </summary>
 Public Sub New(ByVal ListView As uiMenu)
  List = ListView
  List.ListView1.LargeImageList = List.TemplateImages
  List.Listview.Items.Add(New BuyingTemplateItem)
  List.Listview.Items.Add(New EnvelopeTemplateItem)
  List.Listview.Items.Add(New LetterTemplateItem)
  List.Listview.Items.Add(New SellingTemplateItem)
  List.Listview.Items.Add(New ShortSaleTemplateItem)

 End Sub
End Class

Public Class StandardContactMenuBuilder
 Inherits MainMenu

 ''' <summary>
 ''' Reduced contact menu that adds ten of the seventeen entries added by the professional builder,
 ''' using the same contact image list.
 ''' </summary>
 Public Sub New(ByVal ListView As uiMenu)
  List = ListView
  List.ListView1.LargeImageList = List.ContactImages
  List.Listview.Items.Add(New AgentItem)
  List.Listview.Items.Add(New ForeclosureBankItem)
  List.Listview.Items.Add(New ForeclosureOwnerItem)
  List.Listview.Items.Add(New LandlordItem)
  List.Listview.Items.Add(New OwnerFinanceItem)
  List.Listview.Items.Add(New PropertyOwnerItem)
  List.Listview.Items.Add(New RetailBuyerItem)
  List.Listview.Items.Add(New RehabBuyerItem)
  List.Listview.Items.Add(New TeamMemberItem)
  List.Listview.Items.Add(New WorkEquityBuyerItem)

 End Sub
End Class
