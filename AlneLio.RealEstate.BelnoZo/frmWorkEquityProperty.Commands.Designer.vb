Partial Class frmWorkEquityProperty
    Inherits frmDetail

    Friend WithEvents itmPropertySave As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents itmPropertyRefresh As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents itmPropertyDelete As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents itmPropertyClose As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents itmLienNew As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents itmLienOpen As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents rbpLiens As DevExpress.XtraBars.Ribbon.RibbonPage
    Friend WithEvents rpgLiens As DevExpress.XtraBars.Ribbon.RibbonPageGroup
    Friend WithEvents itmLienDelete As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents itmNoteNew As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents itmNoteOpen As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents itmNoteDelete As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents rbpPictures As DevExpress.XtraBars.Ribbon.RibbonPage
    Friend WithEvents itmFileNew As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents itmFileDelete As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents itmImageLoad As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents itmImagePrev As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents itmImageNext As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents itmImageDelete As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents itmFileOpenContent As DevExpress.XtraBars.BarButtonItem
    Protected WithEvents itmPropertyNew As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents UiPropertyInformation1 As uiPropertyDetail
    Friend WithEvents UiPropertyComparableList1 As uiPropertyComparableList
    Friend WithEvents UiLienList1 As uiLienList
    Friend WithEvents rbpComparables As DevExpress.XtraBars.Ribbon.RibbonPage
    Friend WithEvents UiNotes1 As uiNotes
    Friend WithEvents UiFiles1 As uiFiles
    Friend WithEvents rbpAttachFiles As DevExpress.XtraBars.Ribbon.RibbonPage
    Friend WithEvents rbpNotes As DevExpress.XtraBars.Ribbon.RibbonPage
    Friend WithEvents rpgFile As DevExpress.XtraBars.Ribbon.RibbonPageGroup
    Friend WithEvents rpgNote As DevExpress.XtraBars.Ribbon.RibbonPageGroup
    Friend WithEvents itmNotePrint As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents itmNotePrintPreview As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents popPrint As DevExpress.XtraBars.PopupMenu
    Friend WithEvents itmFileSaveAs As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents itmCompAdd As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents itmCompRemove As DevExpress.XtraBars.BarButtonItem
End Class
