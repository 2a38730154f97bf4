Partial Class frmOwnerFinance
    Inherits frmDetail

    Friend WithEvents itmSave As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents itmRefresh As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents itmDelete As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents itmClose As DevExpress.XtraBars.BarButtonItem

    Friend WithEvents itmPropertyNew As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents itmPropertyOpen As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents itmPropertyDelete As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents itmNoteNew As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents itmNoteOpen As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents itmNoteDelete As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents itmFileNew As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents itmFileDelete As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents itmFileOpenContent As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents rbpCalls As DevExpress.XtraBars.Ribbon.RibbonPage
    Protected WithEvents itmNew As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents UiNotes1 As AlneLio.RealEstate.BelnoZo.uiNotes
    Friend WithEvents UiFiles1 As AlneLio.RealEstate.BelnoZo.uiFiles
    Friend WithEvents rbpAttachFiles As DevExpress.XtraBars.Ribbon.RibbonPage
    Friend WithEvents rbpNotes As DevExpress.XtraBars.Ribbon.RibbonPage
    Friend WithEvents itmCallNew As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents itmCallOpen As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents itmCallDelete As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents RibbonPageGroup3 As DevExpress.XtraBars.Ribbon.RibbonPageGroup
    Friend WithEvents RibbonPageGroup4 As DevExpress.XtraBars.Ribbon.RibbonPageGroup
    Friend WithEvents itmNotePrint As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents itmNotePrintPreview As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents popPrint As DevExpress.XtraBars.PopupMenu
    Friend WithEvents itmFileSaveAs As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents RibbonPageGroup5 As DevExpress.XtraBars.Ribbon.RibbonPageGroup
    Friend WithEvents RibbonPageGroup2 As DevExpress.XtraBars.Ribbon.RibbonPageGroup
    Friend WithEvents UiCalls1 As AlneLio.RealEstate.BelnoZo.uiCalls
    Friend WithEvents itmLocationAdd As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents itmLocationRemove As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents rpgLoanPacket As DevExpress.XtraBars.Ribbon.RibbonPage
    Friend WithEvents RibbonPageGroup6 As DevExpress.XtraBars.Ribbon.RibbonPageGroup
    Friend WithEvents itmPacketNew As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents itmPacketOpen As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents itmPacketDelete As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents UiLoanPackets1 As AlneLio.RealEstate.BelnoZo.uiLoanPacketList
    Friend WithEvents UiResidenceList1 As AlneLio.RealEstate.BelnoZo.uiResidenceList
    Friend WithEvents UiEmploymentList1 As AlneLio.RealEstate.BelnoZo.uiEmploymentList
    Friend WithEvents RibbonPage1 As DevExpress.XtraBars.Ribbon.RibbonPage
    Friend WithEvents RibbonPage2 As DevExpress.XtraBars.Ribbon.RibbonPage
    Friend WithEvents itmEmploymentNew As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents itmEmploymentOpen As DevExpress.XtraBars.BarButtonItem
End Class
