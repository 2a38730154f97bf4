' Builds the list-view entries of a menu, and each entry opens its own list form. Three base
' classes wrap a ListViewItem around a form reference that is stored through the ListForm
' property. On each of them, NewDetail forwards to that form to start a new record: contact
' entries call NewItem, while list and script entries call NewEntity. Each concrete entry's
' constructor creates its own form instance, sets the caption, sets the ImageKey that picks its
' icon from the owning control's image list, and stores itself in Tag.
Imports DevExpress.XtraEditors
Imports AlneLio.RealEstate.BelnoZo
Imports System.Windows.Forms

''' <summary>
''' Base for entries whose form is a frmContactList. A subclass must assign ListForm before
''' NewDetail runs, because List starts as Nothing and NewDetail dereferences it without a check.
''' </summary>
Public Class MenuItem
 Inherits ListViewItem

 ''' <summary>
 ''' Backing field for ListForm. It is typed as frmContactList so that NewDetail can call NewItem on
 ''' it directly.
 ''' </summary>
 Private List As frmContactList

 ''' <summary>
 ''' Exposed as Form, so callers can show or host the form without knowing its concrete type. The
 ''' setter converts the value to frmContactList, so only a frmContactList or a type derived from it
 ''' can be stored.
 ''' </summary>
 Public Overridable Property ListForm() As Form
  Get
   Return List
  End Get
  Set(ByVal value As Form)
   List = value
  End Set
 End Property

 ''' <summary>
 ''' Overridable so that a subclass such as TemplateItem can send the request to a different form
 ''' type. Here it asks the contact list form to begin a new entry.
 ''' </summary>
 Public Overridable Sub NewDetail()
  List.NewItem()
 End Sub

End Class


''' <summary>
''' Same shape as MenuItem, but it holds a frmList and starts new records through NewEntity. The
''' chart and report entries derive from it.
''' </summary>
Public Class MenuListItem
 Inherits ListViewItem

 Private List As frmList

 Public Overridable Property ListForm() As Form
  Get
   Return List
  End Get
  Set(ByVal value As Form)
   List = value
  End Set
 End Property

 Public Overridable Sub NewDetail()
  List.NewEntity()
 End Sub

End Class


''' <summary>
''' Same pattern for script lists: the stored form must be a frmBaseScriptList, and NewDetail calls
''' its NewEntity.
''' </summary>
Public Class MenuScriptItem
 Inherits ListViewItem

 Private List As frmBaseScriptList

 Public Overridable Property ListForm() As Form
  Get
   Return List
  End Get
  Set(ByVal value As Form)
   List = value
  End Set
 End Property

 Public Overridable Sub NewDetail()
  List.NewEntity()
 End Sub

End Class

Public Class AgentItem
 Inherits MenuItem

 ''' <summary>
 ''' Every concrete entry follows this sequence. It creates a fresh form, so each entry owns a
 ''' separate form instance. It sets the caption and the ImageKey, which names an image in the list
 ''' the menu builder assigns. It puts the entry itself in Tag, so code holding only the Tag can get
 ''' back to the entry and its ListForm.
 ''' </summary>
 Public Sub New()
  ListForm = New frmAgentList
  Text = "Real Estate Agent"
  ImageKey = "Agent"
  Tag = Me
 End Sub

End Class

Public Class PropertyOwnerItem
 Inherits MenuItem

 Public Sub New()
  ' Creates the same form type as ForeclosureOwnerItem but leaves SellerModule at the form's own
  ' default.
  ListForm = New frmSellerList
  Text = "Property Owner"
  ImageKey = "Seller"
  Tag = Me
 End Sub


End Class

''' <summary>
''' Differs from PropertyOwnerItem only in the SellerModule value set on its form, its caption and
''' its image key.
''' </summary>
Public Class ForeclosureOwnerItem
 Inherits MenuItem

 Public Sub New()
  ' Uses the same form type as PropertyOwnerItem, but its own instance lists foreclosure sellers.
  ListForm = New frmSellerList With {.SellerModule = AlneLio.RealEstate.Data.Builder.SellerModuleTypes.SellerModules.Foreclosure}
  Text = "Foreclosure Owner"
  ImageKey = "ForeclosureSeller"
  Tag = Me
 End Sub


End Class

Public Class RetailBuyerItem
 Inherits MenuItem

 Public Sub New()
  ListForm = New frmRetailList
  Text = "Retail Buyer"
  ImageKey = "RetailBuyer"
  Tag = Me
 End Sub

End Class

Public Class RehabBuyerItem
 Inherits MenuItem

 Public Sub New()
  ListForm = New frmRehabBuyersList
  Text = "Rehab Buyer"
  ImageKey = "RehabBuyer"
  Tag = Me
 End Sub

End Class

Public Class OwnerFinanceItem
 Inherits MenuItem

 Public Sub New()
  ListForm = New frmOwnerFinanceList
  Text = "Owner Finance Buyer"
  ImageKey = "OwnerFinanceBuyer"
  Tag = Me
 End Sub

End Class

Public Class WorkEquityBuyerItem
 Inherits MenuItem

 Public Sub New()
  ListForm = New frmWorkEquityBuyersList
  Text = "Work Equity Buyer"
  ImageKey = "WorkEquityBuyer"
  Tag = Me
 End Sub

End Class

Public Class NoteBuyerItem
 Inherits MenuItem

 Public Sub New()
  ListForm = New frmNotebuyerList
  Text = "Note Buyer"
  ImageKey = "Notebuyer"
  Tag = Me
 End Sub

End Class

Public Class HardmoneyItem
 Inherits MenuItem

 Public Sub New()
  ListForm = New frmHardMoneyList
  Text = "Hard Money Lender"
  ImageKey = "Hardmoney"
  Tag = Me
 End Sub

End Class

Public Class BankItem
 Inherits MenuItem

 Public Sub New()
  ListForm = New frmBankList
  Text = "Bank"
  ImageKey = "Bank"
  Tag = Me
 End Sub

End Class

''' <summary>
''' Uses the same caption and image key as BankItem, so in the view the two look alike. They differ
''' only in the list form each creates.
''' </summary>
Public Class ForeclosureBankItem
 Inherits MenuItem

 Public Sub New()
  ListForm = New frmBankForeclosureList
  Text = "Bank"
  ImageKey = "Bank"
  Tag = Me
 End Sub

End Class

Public Class PrivateLenderItem
 Inherits MenuItem

 Public Sub New()
  ListForm = New frmPrivateLenderList
  Text = "Private Lender"
  ImageKey = "PrivateLender"
  Tag = Me
 End Sub

End Class

Public Class SupplierItem
 Inherits MenuItem

 Public Sub New()
  ListForm = New frmSupplierList
  Text = "Supplier"
  ImageKey = "Supplier"
  Tag = Me
 End Sub

End Class

Public Class ContractorItem
 Inherits MenuItem

 Public Sub New()
  ListForm = New frmContractorList
  Text = "Contractor"
  ImageKey = "Contractor"
  Tag = Me
 End Sub

End Class

Public Class BirdogItem
 Inherits MenuItem

 Public Sub New()
  ListForm = New frmBirdogList
  Text = "Birdog"
  ImageKey = "Birdog"
  Tag = Me
 End Sub

End Class

Public Class DoorknockerItem
 Inherits MenuItem

 Public Sub New()
  ListForm = New frmDoorknockerList
  Text = "Doorknocker"
  ImageKey = "Doorknocker"
  Tag = Me
 End Sub

End Class

Public Class TeamMemberItem
 Inherits MenuItem

 Public Sub New()
  ListForm = New frmTeamList
  Text = "Team Member"
  ImageKey = "Team"
  Tag = Me
 End Sub

End Class

Public Class LandlordItem
 Inherits MenuItem

 Public Sub New()
  ListForm = New frmLandlordList
  Text = "Landlord"
  ImageKey = "Landlord"
  Tag = Me
 End Sub

End Class

Public Class ForeclosureLeadItem
 Inherits MenuItem

 Public Sub New()
  ListForm = New frmForeclosurePropertyList
  Text = "Foreclosure Lead"
  ImageKey = "ForeclosureLead"
  Tag = Me
 End Sub

End Class

Public Class PropertyLeadItem
 Inherits MenuItem

 Public Sub New()
  ListForm = New frmPropertyLeadList
  Text = "Property Lead"
  ImageKey = "PropertyLead"
  Tag = Me
 End Sub

End Class

Public Class PropertyComparableItem
 Inherits MenuItem

 Public Sub New()
  ListForm = New frmComparableList
  Text = "Comparables"
  ImageKey = "Comparable"
  Tag = Me
 End Sub

End Class

Public Class MLSPropertyItem
 Inherits MenuItem

 Public Sub New()
  ListForm = New frmMLSPropertyList
  Text = "MLS Property"
  ImageKey = "MLSProperty"
  Tag = Me
 End Sub

End Class

Public Class RehabInventoryItem
 Inherits MenuItem

 Public Sub New()
  ListForm = New frmRehabPropertyList
  Text = "Rehab Inventory"
  ImageKey = "RehabInventory"
  Tag = Me
 End Sub

End Class

Public Class WorkEquityInventoryItem
 Inherits MenuItem

 Public Sub New()
  ListForm = New frmWorkEquityInventoryList
  Text = "Work Equity Inventory"
  ImageKey = "WorkEquityInventory"
  Tag = Me
 End Sub

End Class

Public Class OwnerFinanceInventoryItem
 Inherits MenuItem

 Public Sub New()
  ListForm = New frmOwnerFinanceInventoryList
  Text = "Owner Finance Inventory"
  ImageKey = "OwnerFinanceInventory"
  Tag = Me
 End Sub

End Class

Public Class RetailInventoryItem
 Inherits MenuItem

 Public Sub New()
  ListForm = New frmRetailInventoryList
  Text = "Retail Inventory"
  ImageKey = "RetailInventory"
  Tag = Me
 End Sub

End Class

Public Class WholesaleInventoryItem
 Inherits MenuItem

 Public Sub New()
  ListForm = New frmWholesaleInventoryList
  Text = "Wholesale Inventory"
  ImageKey = "WholesaleInventory"
  Tag = Me
 End Sub

End Class


''' <summary>
''' Chart entries derive from MenuListItem, so each form assigned here must be compatible with
''' frmList, and NewDetail calls NewEntity on it.
''' </summary>
Public Class BuyerChartItem
 Inherits MenuListItem

 Public Sub New()
  ListForm = New frmBuyerChartList
  Text = "Buyer Charts"
  ImageKey = "BuyerChart"
  Tag = Me
 End Sub


End Class

Public Class LenderChartItem
 Inherits MenuListItem

 Public Sub New()
  ListForm = New frmLenderChartList
  Text = "Lender Charts"
  ImageKey = "LenderChart"
  Tag = Me
 End Sub

End Class

Public Class SellerChartItem
 Inherits MenuListItem

 Public Sub New()
  ListForm = New frmSellerChartList
  Text = "Seller Charts"
  ImageKey = "SellerChart"
  Tag = Me
 End Sub


End Class

Public Class PropertyChartItem
 Inherits MenuListItem

 Public Sub New()
  ListForm = New frmPropertyChartList
  Text = "Property Charts"
  ImageKey = "PropertyChart"
  Tag = Me
 End Sub


End Class

Public Class ComparableChartItem
 Inherits MenuListItem

 Public Sub New()
  ListForm = New frmComparableChartList
  Text = "Comparables Charts"
  ImageKey = "ComparableChart"
  Tag = Me
 End Sub


End Class


''' <summary>
''' Report entries follow the same MenuListItem pattern as the chart entries above.
''' </summary>
Public Class BuyerReportItem
 Inherits MenuListItem

 Public Sub New()
  ListForm = New frmBuyerReportList
  Text = "Buyer Reports"
  ImageKey = "BuyerReport"
  Tag = Me
 End Sub


End Class

Public Class LenderReportItem
 Inherits MenuListItem

 Public Sub New()
  ListForm = New frmLenderReportList
  Text = "Lender Reports"
  ImageKey = "LenderReport"
  Tag = Me
 End Sub


End Class

Public Class SellerReportItem
 Inherits MenuListItem

 Public Sub New()
  ListForm = New frmSellerReportList
  Text = "Seller Reports"
  ImageKey = "SellerReport"
  Tag = Me
 End Sub

End Class

Public Class PropertyReportItem
 Inherits MenuListItem

 Public Sub New()
  ListForm = New frmPropertyReportList
  Text = "Property Reports"
  ImageKey = "PropertyReport"
  Tag = Me
 End Sub

End Class

Public Class ComparableReportItem
 Inherits MenuListItem

 Public Sub New()
  ListForm = New frmComparableReportList
  Text = "Comparable Reports"
  ImageKey = "ComparableReport"
  Tag = Me
 End Sub

End Class


''' <summary>
''' Script entries derive from MenuScriptItem, so each form assigned must be a frmBaseScriptList.
''' </summary>
Public Class HardMoneyScriptItem
 Inherits MenuScriptItem

 Public Sub New()
  ListForm = New frmHardMoneyScriptList
  Text = "Hard Money Lender Scripts"
  ImageKey = "HardMoneyScript"
  Tag = Me
 End Sub


End Class

Public Class LandlordScriptItem
 Inherits MenuScriptItem

 Public Sub New()
  ListForm = New frmLandlordBuyerScriptList
  Text = "Landlord Buyer Scripts"
  ImageKey = "LandlordScript"
  Tag = Me
 End Sub


End Class

Public Class NotebuyerScriptItem
 Inherits MenuScriptItem

 Public Sub New()
  ListForm = New frmNotebuyerScriptList
  Text = "Note Buyer Scripts"
  ImageKey = "NotebuyerScript"
  Tag = Me
 End Sub

End Class

Public Class OwnerfinanceScriptItem
 Inherits MenuScriptItem

 Public Sub New()
  ListForm = New frmOwnerFinanceBuyerScriptList
  Text = "Owner Finance Buyer Scripts"
  ImageKey = "OwnerFinanceScript"
  Tag = Me
 End Sub

End Class

Public Class PrivatLenderScriptItem
 Inherits MenuScriptItem

 Public Sub New()
  ListForm = New frmPrivateLenderScriptList
  Text = "Private Lender Scripts"
  ImageKey = "PrivatelenderScript"
  Tag = Me
 End Sub


End Class

Public Class RehabBuyerScriptItem
 Inherits MenuScriptItem

 Public Sub New()
  ListForm = New frmRehabBuyerScriptList
  Text = "Rehab Buyer Scripts"
  ImageKey = "RehabbuyerScript"
  Tag = Me
 End Sub


End Class

Public Class RetailBuyerScriptItem
 Inherits MenuScriptItem

 Public Sub New()
  ListForm = New frmRetailBuyerScriptList
  Text = "Retail Buyer Scripts"
  ImageKey = "RetailScript"
  Tag = Me
 End Sub

End Class

Public Class WorkEquityBuyerScriptItem
 Inherits MenuScriptItem

 Public Sub New()
  ListForm = New frmWorkEquityScriptList
  Text = "Work Equity Buyer Scripts"
  ImageKey = "WorkEquityScript"
  Tag = Me
 End Sub

End Class

''' <summary>
''' Like every script entry, NewDetail on this item calls NewEntity on the frmSellerScriptList
''' created here.
''' </summary>
Public Class SellerScriptItem
 Inherits MenuScriptItem

 Public Sub New()
  ListForm = New frmSellerScriptList
  Text = "Seller Scripts"
  ImageKey = "SellerScript"
  Tag = Me
 End Sub

End Class
