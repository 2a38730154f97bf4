Partial Class frmPropertyLead
    Inherits AlneLio.RealEstate.BelnoZo.frmDetail

    Friend WithEvents itmCompRemove As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents itmCompImport As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents rpgComparable As DevExpress.XtraBars.Ribbon.RibbonPageGroup
    Friend WithEvents UiPropertyPicture1 As AlneLio.RealEstate.BelnoZo.UIPropertyPicture
    Friend WithEvents rpgPicture As DevExpress.XtraBars.Ribbon.RibbonPageGroup
    Friend WithEvents RibbonPageGroup5 As DevExpress.XtraBars.Ribbon.RibbonPageGroup
    Friend WithEvents itmCompCalculations As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents itmSellerNew As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents itmSellerOpen As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents itmSellerAdd As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents itmSellerDelete As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents rbpOwner As DevExpress.XtraBars.Ribbon.RibbonPageGroup
    Friend WithEvents UiPropertyOwnerList1 As AlneLio.RealEstate.BelnoZo.uiPropertyOwnerList
    Friend WithEvents itmOfferNew As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents itmOfferOpen As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents itmOfferDelete As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents rbpOffers As DevExpress.XtraBars.Ribbon.RibbonPage
    Friend WithEvents rbgOffer As DevExpress.XtraBars.Ribbon.RibbonPageGroup
    Friend WithEvents UiPurchaseOfferList1 As AlneLio.RealEstate.BelnoZo.uiPurchaseOfferList
    Friend WithEvents itmSellerRemove As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents itmCostEstimateNew As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents itmCostEstimateOpen As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents rbpCostEstimate As DevExpress.XtraBars.Ribbon.RibbonPage
    Friend WithEvents rpgEstimate As DevExpress.XtraBars.Ribbon.RibbonPageGroup
    Friend WithEvents itmRepairEstimateNew As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents itmRepairEstimateOpen As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents itmRepairEstimateDelete As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents itmCostEstimateDelete As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents RibbonPage2 As DevExpress.XtraBars.Ribbon.RibbonPage
    Friend WithEvents RibbonPageGroup2 As DevExpress.XtraBars.Ribbon.RibbonPageGroup
    Friend WithEvents UiCostEstimates As AlneLio.RealEstate.BelnoZo.uiPropertyEstimateList
    Friend WithEvents uiRepairEstimate As AlneLio.RealEstate.BelnoZo.uiPropertyEstimateList
    Friend WithEvents itmRepairEstimateAdd As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents itmCostEstimateAdd As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents itmLegal As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents itmDirections As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents ApplicationMenu1 As DevExpress.XtraBars.Ribbon.ApplicationMenu
    Friend WithEvents itmLiens As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents PopupMenu1 As DevExpress.XtraBars.PopupMenu
    Friend WithEvents itmNotes As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents PopupMenu2 As DevExpress.XtraBars.PopupMenu
    Friend WithEvents itmFiles As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents PopupMenu3 As DevExpress.XtraBars.PopupMenu
End Class
