Imports DevExpress.XtraBars

<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmDocument
    Inherits DevExpress.XtraBars.Ribbon.RibbonForm

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overloads Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        MyBase.Dispose(disposing)
    End Sub

    Private components As System.ComponentModel.IContainer

    Friend WithEvents RibbonControl As DevExpress.XtraBars.Ribbon.RibbonControl
    Friend WithEvents RibbonStatusBar As DevExpress.XtraBars.Ribbon.RibbonStatusBar
    Friend WithEvents ClientPanel As DevExpress.XtraEditors.PanelControl
    Friend WithEvents rgbiFont As DevExpress.XtraBars.RibbonGalleryBarItem
    Friend WithEvents RibbonPageGroup2 As DevExpress.XtraBars.Ribbon.RibbonPageGroup
    Friend WithEvents gddFont As DevExpress.XtraBars.Ribbon.GalleryDropDown
    Friend WithEvents rbpStyle As DevExpress.XtraBars.Ribbon.RibbonPage
    Friend WithEvents rbpFont As DevExpress.XtraBars.Ribbon.RibbonPageGroup
    Friend WithEvents rbpFontColor As DevExpress.XtraBars.Ribbon.RibbonPageGroup
    Friend WithEvents gddFontColor As DevExpress.XtraBars.Ribbon.GalleryDropDown
    Private WithEvents rgbiFontColor As DevExpress.XtraBars.RibbonGalleryBarItem
    Friend WithEvents itmNewDrop As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents itmSaveDrop As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents itmPrintDrop As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents itmDelete As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents itmPaste As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents itmCut As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents itmCopy As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents itmSelectAll As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents itmFindDrop As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents rpgEdit As DevExpress.XtraBars.Ribbon.RibbonPageGroup
    Friend WithEvents rbpInsert As DevExpress.XtraBars.Ribbon.RibbonPage
    Friend WithEvents itmNew As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents itmNewTemplate As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents itmPrint As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents itmPrintPreview As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents itmSave As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents itmSaveAs As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents pmNew As DevExpress.XtraBars.PopupMenu
    Friend WithEvents pmSave As DevExpress.XtraBars.PopupMenu
    Friend WithEvents pmPrint As DevExpress.XtraBars.PopupMenu
    Friend WithEvents itmRedo As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents itmUndo As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents itmBold As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents itmItalic As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents itmUnderline As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents RibbonPageGroup6 As DevExpress.XtraBars.Ribbon.RibbonPageGroup
    Friend WithEvents itmAlignLeft As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents itmAlignCenter As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents itmAlignRight As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents itmBullets As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents itmBulletsNumber As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents RibbonPageGroup7 As DevExpress.XtraBars.Ribbon.RibbonPageGroup
    Friend WithEvents itmOpen As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents pmFind As DevExpress.XtraBars.PopupMenu
    Friend WithEvents itmFind As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents itmReplace As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents rbpTextBackColor As DevExpress.XtraBars.Ribbon.RibbonPageGroup
    Friend WithEvents RibbonPageGroup8 As DevExpress.XtraBars.Ribbon.RibbonPageGroup
    Friend WithEvents RibbonPageGroup10 As DevExpress.XtraBars.Ribbon.RibbonPageGroup
    Friend WithEvents itmInsertPage As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents itmTableInsertDrop As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents itmHeader As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents itmFooter As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents itmImage As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents itmHyperLink As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents gddFontBackground As DevExpress.XtraBars.Ribbon.GalleryDropDown
    Friend WithEvents itmPageNumbers As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents rpgDocument As DevExpress.XtraBars.Ribbon.RibbonPageGroup
    Friend WithEvents ppcColor As DevExpress.XtraBars.PopupControlContainer
    Private WithEvents rgbiFontBackground As DevExpress.XtraBars.RibbonGalleryBarItem
    Friend WithEvents RepositoryItemSpinEdit1 As DevExpress.XtraEditors.Repository.RepositoryItemSpinEdit
    Friend WithEvents RepositoryItemComboBox1 As DevExpress.XtraEditors.Repository.RepositoryItemComboBox
    Friend WithEvents RepositoryItemImageComboBox1 As DevExpress.XtraEditors.Repository.RepositoryItemImageComboBox
    Friend WithEvents itmDocViewDrop As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents pmDocViews As DevExpress.XtraBars.PopupMenu
    Friend WithEvents itmDocViewPage As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents itmDocViewNormal As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents itmTextFrame As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents itmTableDeleteDrop As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents itmTableSplitDrop As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents itmTableSelectDrop As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents itmTableGridLines As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents itmTableProperties As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents pmTableInsert As DevExpress.XtraBars.PopupMenu
    Friend WithEvents itmTableInsert As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents itmTableColumnLeft As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents pmTableDelete As DevExpress.XtraBars.PopupMenu
    Friend WithEvents pmTableSplit As DevExpress.XtraBars.PopupMenu
    Friend WithEvents pmTableSelect As DevExpress.XtraBars.PopupMenu
    Friend WithEvents itmTableColumnRight As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents itmTableRowAbove As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents itmTableRowBelow As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents itmTableDelete As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents itmDeleteTableColumn As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents itmDeleteTableRows As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents itmTableSplitAbove As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents itmTableSplitBelow As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents itmTableSelect As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents itmTableSelectRow As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents itmTableSelectCell As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents itmParagraphFormat As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents itmTabsFormat As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents RibbonPageGroup3 As DevExpress.XtraBars.Ribbon.RibbonPageGroup
    Friend WithEvents itmHeaderFooterFormat As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents itmImageFormat As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents itmTextFrameFormat As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents itmSpellCheck As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents RibbonPageGroup4 As DevExpress.XtraBars.Ribbon.RibbonPageGroup
    Friend WithEvents SpellCheck As C1.Win.C1Spell.C1Spell
    Friend WithEvents Thesaurus As C1.Win.C1Thesaurus.C1Thesaurus
    Friend WithEvents itmPDF As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents itmClose As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents itmZoom As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents rbpDocument As DevExpress.XtraBars.Ribbon.RibbonPage
    Friend WithEvents pmZoom As DevExpress.XtraBars.PopupMenu
    Friend WithEvents itmZoom25 As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents itmZoom50 As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents itmZoom75 As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents itmZoom100 As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents itmZoom150 As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents itmZoom200 As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents itmZoom300 As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents itmFontProperties As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents HelpProvider1 As System.Windows.Forms.HelpProvider
    Friend WithEvents UiTextControl1 As BelnoZo.uiTextControl
    Friend WithEvents ApplicationMenu1 As DevExpress.XtraBars.Ribbon.ApplicationMenu
End Class
