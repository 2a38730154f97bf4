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

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Dim GalleryItemGroup1 As DevExpress.XtraBars.Ribbon.GalleryItemGroup = New DevExpress.XtraBars.Ribbon.GalleryItemGroup()
        Dim GalleryItemGroup2 As DevExpress.XtraBars.Ribbon.GalleryItemGroup = New DevExpress.XtraBars.Ribbon.GalleryItemGroup()
        Dim GalleryItemGroup3 As DevExpress.XtraBars.Ribbon.GalleryItemGroup = New DevExpress.XtraBars.Ribbon.GalleryItemGroup()
        Dim GalleryItemGroup4 As DevExpress.XtraBars.Ribbon.GalleryItemGroup = New DevExpress.XtraBars.Ribbon.GalleryItemGroup()
        Dim GalleryItemGroup5 As DevExpress.XtraBars.Ribbon.GalleryItemGroup = New DevExpress.XtraBars.Ribbon.GalleryItemGroup()
        Dim GalleryItemGroup6 As DevExpress.XtraBars.Ribbon.GalleryItemGroup = New DevExpress.XtraBars.Ribbon.GalleryItemGroup()
        Dim GalleryItemGroup7 As DevExpress.XtraBars.Ribbon.GalleryItemGroup = New DevExpress.XtraBars.Ribbon.GalleryItemGroup()
        Dim GalleryItemGroup8 As DevExpress.XtraBars.Ribbon.GalleryItemGroup = New DevExpress.XtraBars.Ribbon.GalleryItemGroup()
        Me.RibbonControl = New DevExpress.XtraBars.Ribbon.RibbonControl()
        Me.ApplicationMenu1 = New DevExpress.XtraBars.Ribbon.ApplicationMenu(Me.components)
        Me.itmNewDrop = New DevExpress.XtraBars.BarButtonItem()
        Me.itmOpen = New DevExpress.XtraBars.BarButtonItem()
        Me.itmSaveDrop = New DevExpress.XtraBars.BarButtonItem()
        Me.itmPrintDrop = New DevExpress.XtraBars.BarButtonItem()
        Me.itmPDF = New DevExpress.XtraBars.BarButtonItem()
        Me.itmDelete = New DevExpress.XtraBars.BarButtonItem()
        Me.itmClose = New DevExpress.XtraBars.BarButtonItem()
        Me.itmNew = New DevExpress.XtraBars.BarButtonItem()
        Me.itmNewTemplate = New DevExpress.XtraBars.BarButtonItem()
        Me.itmSave = New DevExpress.XtraBars.BarButtonItem()
        Me.itmSaveAs = New DevExpress.XtraBars.BarButtonItem()
        Me.itmPrint = New DevExpress.XtraBars.BarButtonItem()
        Me.itmPrintPreview = New DevExpress.XtraBars.BarButtonItem()
        Me.itmPaste = New DevExpress.XtraBars.BarButtonItem()
        Me.itmCut = New DevExpress.XtraBars.BarButtonItem()
        Me.itmCopy = New DevExpress.XtraBars.BarButtonItem()
        Me.itmSelectAll = New DevExpress.XtraBars.BarButtonItem()
        Me.itmUndo = New DevExpress.XtraBars.BarButtonItem()
        Me.itmRedo = New DevExpress.XtraBars.BarButtonItem()
        Me.itmFindDrop = New DevExpress.XtraBars.BarButtonItem()
        Me.itmFind = New DevExpress.XtraBars.BarButtonItem()
        Me.itmReplace = New DevExpress.XtraBars.BarButtonItem()
        Me.itmSpellCheck = New DevExpress.XtraBars.BarButtonItem()
        Me.itmDocViewDrop = New DevExpress.XtraBars.BarButtonItem()
        Me.itmDocViewPage = New DevExpress.XtraBars.BarButtonItem()
        Me.itmDocViewNormal = New DevExpress.XtraBars.BarButtonItem()
        Me.itmZoom = New DevExpress.XtraBars.BarButtonItem()
        Me.itmZoom25 = New DevExpress.XtraBars.BarButtonItem()
        Me.itmZoom50 = New DevExpress.XtraBars.BarButtonItem()
        Me.itmZoom75 = New DevExpress.XtraBars.BarButtonItem()
        Me.itmZoom100 = New DevExpress.XtraBars.BarButtonItem()
        Me.itmZoom150 = New DevExpress.XtraBars.BarButtonItem()
        Me.itmZoom200 = New DevExpress.XtraBars.BarButtonItem()
        Me.itmZoom300 = New DevExpress.XtraBars.BarButtonItem()
        Me.rgbiFont = New DevExpress.XtraBars.RibbonGalleryBarItem()
        Me.itmBold = New DevExpress.XtraBars.BarButtonItem()
        Me.itmItalic = New DevExpress.XtraBars.BarButtonItem()
        Me.itmUnderline = New DevExpress.XtraBars.BarButtonItem()
        Me.itmFontProperties = New DevExpress.XtraBars.BarButtonItem()
        Me.rgbiFontColor = New DevExpress.XtraBars.RibbonGalleryBarItem()
        Me.rgbiFontBackground = New DevExpress.XtraBars.RibbonGalleryBarItem()
        Me.itmAlignLeft = New DevExpress.XtraBars.BarButtonItem()
        Me.itmAlignCenter = New DevExpress.XtraBars.BarButtonItem()
        Me.itmAlignRight = New DevExpress.XtraBars.BarButtonItem()
        Me.itmBullets = New DevExpress.XtraBars.BarButtonItem()
        Me.itmBulletsNumber = New DevExpress.XtraBars.BarButtonItem()
        Me.itmParagraphFormat = New DevExpress.XtraBars.BarButtonItem()
        Me.itmTabsFormat = New DevExpress.XtraBars.BarButtonItem()
        Me.itmHeaderFooterFormat = New DevExpress.XtraBars.BarButtonItem()
        Me.itmImageFormat = New DevExpress.XtraBars.BarButtonItem()
        Me.itmTextFrameFormat = New DevExpress.XtraBars.BarButtonItem()
        Me.itmInsertPage = New DevExpress.XtraBars.BarButtonItem()
        Me.itmHeader = New DevExpress.XtraBars.BarButtonItem()
        Me.itmFooter = New DevExpress.XtraBars.BarButtonItem()
        Me.itmPageNumbers = New DevExpress.XtraBars.BarButtonItem()
        Me.itmImage = New DevExpress.XtraBars.BarButtonItem()
        Me.itmTextFrame = New DevExpress.XtraBars.BarButtonItem()
        Me.itmHyperLink = New DevExpress.XtraBars.BarButtonItem()
        Me.itmTableInsertDrop = New DevExpress.XtraBars.BarButtonItem()
        Me.itmTableInsert = New DevExpress.XtraBars.BarButtonItem()
        Me.itmTableColumnLeft = New DevExpress.XtraBars.BarButtonItem()
        Me.itmTableColumnRight = New DevExpress.XtraBars.BarButtonItem()
        Me.itmTableRowAbove = New DevExpress.XtraBars.BarButtonItem()
        Me.itmTableRowBelow = New DevExpress.XtraBars.BarButtonItem()
        Me.itmTableDeleteDrop = New DevExpress.XtraBars.BarButtonItem()
        Me.itmTableDelete = New DevExpress.XtraBars.BarButtonItem()
        Me.itmDeleteTableColumn = New DevExpress.XtraBars.BarButtonItem()
        Me.itmDeleteTableRows = New DevExpress.XtraBars.BarButtonItem()
        Me.itmTableSplitDrop = New DevExpress.XtraBars.BarButtonItem()
        Me.itmTableSplitAbove = New DevExpress.XtraBars.BarButtonItem()
        Me.itmTableSplitBelow = New DevExpress.XtraBars.BarButtonItem()
        Me.itmTableSelectDrop = New DevExpress.XtraBars.BarButtonItem()
        Me.itmTableSelect = New DevExpress.XtraBars.BarButtonItem()
        Me.itmTableSelectRow = New DevExpress.XtraBars.BarButtonItem()
        Me.itmTableSelectCell = New DevExpress.XtraBars.BarButtonItem()
        Me.itmTableGridLines = New DevExpress.XtraBars.BarButtonItem()
        Me.itmTableProperties = New DevExpress.XtraBars.BarButtonItem()
        Me.pmNew = New DevExpress.XtraBars.PopupMenu(Me.components)
        Me.pmSave = New DevExpress.XtraBars.PopupMenu(Me.components)
        Me.pmPrint = New DevExpress.XtraBars.PopupMenu(Me.components)
        Me.pmFind = New DevExpress.XtraBars.PopupMenu(Me.components)
        Me.pmDocViews = New DevExpress.XtraBars.PopupMenu(Me.components)
        Me.pmZoom = New DevExpress.XtraBars.PopupMenu(Me.components)
        Me.pmTableInsert = New DevExpress.XtraBars.PopupMenu(Me.components)
        Me.pmTableDelete = New DevExpress.XtraBars.PopupMenu(Me.components)
        Me.pmTableSplit = New DevExpress.XtraBars.PopupMenu(Me.components)
        Me.pmTableSelect = New DevExpress.XtraBars.PopupMenu(Me.components)
        Me.gddFont = New DevExpress.XtraBars.Ribbon.GalleryDropDown(Me.components)
        Me.gddFontColor = New DevExpress.XtraBars.Ribbon.GalleryDropDown(Me.components)
        Me.gddFontBackground = New DevExpress.XtraBars.Ribbon.GalleryDropDown(Me.components)
        Me.rbpDocument = New DevExpress.XtraBars.Ribbon.RibbonPage()
        Me.rpgDocument = New DevExpress.XtraBars.Ribbon.RibbonPageGroup()
        Me.rpgEdit = New DevExpress.XtraBars.Ribbon.RibbonPageGroup()
        Me.RibbonPageGroup4 = New DevExpress.XtraBars.Ribbon.RibbonPageGroup()
        Me.RibbonPageGroup10 = New DevExpress.XtraBars.Ribbon.RibbonPageGroup()
        Me.rbpStyle = New DevExpress.XtraBars.Ribbon.RibbonPage()
        Me.rbpFont = New DevExpress.XtraBars.Ribbon.RibbonPageGroup()
        Me.rbpFontColor = New DevExpress.XtraBars.Ribbon.RibbonPageGroup()
        Me.rbpTextBackColor = New DevExpress.XtraBars.Ribbon.RibbonPageGroup()
        Me.RibbonPageGroup6 = New DevExpress.XtraBars.Ribbon.RibbonPageGroup()
        Me.RibbonPageGroup3 = New DevExpress.XtraBars.Ribbon.RibbonPageGroup()
        Me.rbpInsert = New DevExpress.XtraBars.Ribbon.RibbonPage()
        Me.RibbonPageGroup7 = New DevExpress.XtraBars.Ribbon.RibbonPageGroup()
        Me.RibbonPageGroup2 = New DevExpress.XtraBars.Ribbon.RibbonPageGroup()
        Me.RibbonPageGroup8 = New DevExpress.XtraBars.Ribbon.RibbonPageGroup()
        Me.RibbonStatusBar = New DevExpress.XtraBars.Ribbon.RibbonStatusBar()
        Me.ppcColor = New DevExpress.XtraBars.PopupControlContainer()
        Me.RepositoryItemSpinEdit1 = New DevExpress.XtraEditors.Repository.RepositoryItemSpinEdit()
        Me.RepositoryItemComboBox1 = New DevExpress.XtraEditors.Repository.RepositoryItemComboBox()
        Me.RepositoryItemImageComboBox1 = New DevExpress.XtraEditors.Repository.RepositoryItemImageComboBox()
        Me.ClientPanel = New DevExpress.XtraEditors.PanelControl()
        Me.UiTextControl1 = New BelnoZo.uiTextControl()
        Me.SpellCheck = New C1.Win.C1Spell.C1Spell(Me.components)
        Me.Thesaurus = New C1.Win.C1Thesaurus.C1Thesaurus(Me.components)
        Me.HelpProvider1 = New System.Windows.Forms.HelpProvider()
        CType(Me.RibbonControl, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ApplicationMenu1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.pmNew, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.pmSave, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.pmPrint, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.pmFind, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.pmDocViews, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.pmZoom, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.pmTableInsert, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.pmTableDelete, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.pmTableSplit, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.pmTableSelect, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.gddFont, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.gddFontColor, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.gddFontBackground, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ClientPanel, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.ClientPanel.SuspendLayout()
        Me.SuspendLayout()
        '
        'RibbonControl
        '
        Me.RibbonControl.ApplicationButtonDropDownControl = Me.ApplicationMenu1
        Me.RibbonControl.ApplicationButtonKeyTip = ""
        Me.RibbonControl.ApplicationIcon = Global.AlneLio.RealEstate.BelnoZo.My.Resources.Resources.TigerBlue32
        Me.RibbonControl.Items.AddRange(New DevExpress.XtraBars.BarItem() {Me.itmNewDrop, Me.itmOpen, Me.itmSaveDrop, Me.itmPrintDrop, Me.itmPDF, Me.itmDelete, Me.itmClose, Me.itmNew, Me.itmNewTemplate, Me.itmSave, Me.itmSaveAs, Me.itmPrint, Me.itmPrintPreview, Me.itmPaste, Me.itmCut, Me.itmCopy, Me.itmSelectAll, Me.itmUndo, Me.itmRedo, Me.itmFindDrop, Me.itmFind, Me.itmReplace, Me.itmSpellCheck, Me.itmDocViewDrop, Me.itmDocViewPage, Me.itmDocViewNormal, Me.itmZoom, Me.itmZoom25, Me.itmZoom50, Me.itmZoom75, Me.itmZoom100, Me.itmZoom150, Me.itmZoom200, Me.itmZoom300, Me.rgbiFont, Me.itmBold, Me.itmItalic, Me.itmUnderline, Me.itmFontProperties, Me.rgbiFontColor, Me.rgbiFontBackground, Me.itmAlignLeft, Me.itmAlignCenter, Me.itmAlignRight, Me.itmBullets, Me.itmBulletsNumber, Me.itmParagraphFormat, Me.itmTabsFormat, Me.itmHeaderFooterFormat, Me.itmImageFormat, Me.itmTextFrameFormat, Me.itmInsertPage, Me.itmHeader, Me.itmFooter, Me.itmPageNumbers, Me.itmImage, Me.itmTextFrame, Me.itmHyperLink, Me.itmTableInsertDrop, Me.itmTableInsert, Me.itmTableColumnLeft, Me.itmTableColumnRight, Me.itmTableRowAbove, Me.itmTableRowBelow, Me.itmTableDeleteDrop, Me.itmTableDelete, Me.itmDeleteTableColumn, Me.itmDeleteTableRows, Me.itmTableSplitDrop, Me.itmTableSplitAbove, Me.itmTableSplitBelow, Me.itmTableSelectDrop, Me.itmTableSelect, Me.itmTableSelectRow, Me.itmTableSelectCell, Me.itmTableGridLines, Me.itmTableProperties})
        Me.RibbonControl.Location = New System.Drawing.Point(0, 0)
        Me.RibbonControl.MaxItemId = 77
        Me.RibbonControl.Name = "RibbonControl"
        Me.RibbonControl.Pages.AddRange(New DevExpress.XtraBars.Ribbon.RibbonPage() {Me.rbpDocument, Me.rbpStyle, Me.rbpInsert})
        Me.RibbonControl.SelectedPage = Me.rbpDocument
        Me.RibbonControl.Size = New System.Drawing.Size(912, 143)
        Me.RibbonControl.Toolbar.ItemLinks.Add(Me.itmNew)
        Me.RibbonControl.Toolbar.ItemLinks.Add(Me.itmSave)
        Me.RibbonControl.Toolbar.ItemLinks.Add(Me.itmPrint)
        Me.RibbonControl.Toolbar.ItemLinks.Add(Me.itmClose)
        '
        'ApplicationMenu1
        '
        Me.ApplicationMenu1.BottomPaneControlContainer = Nothing
        Me.ApplicationMenu1.ItemLinks.Add(Me.itmNew)
        Me.ApplicationMenu1.ItemLinks.Add(Me.itmOpen)
        Me.ApplicationMenu1.ItemLinks.Add(Me.itmSave)
        Me.ApplicationMenu1.ItemLinks.Add(Me.itmSaveAs)
        Me.ApplicationMenu1.ItemLinks.Add(Me.itmPrint, True)
        Me.ApplicationMenu1.ItemLinks.Add(Me.itmPrintPreview)
        Me.ApplicationMenu1.ItemLinks.Add(Me.itmPDF)
        Me.ApplicationMenu1.ItemLinks.Add(Me.itmDelete, True)
        Me.ApplicationMenu1.ItemLinks.Add(Me.itmClose, True)
        Me.ApplicationMenu1.MenuDrawMode = DevExpress.XtraBars.MenuDrawMode.LargeImagesTextDescription
        Me.ApplicationMenu1.Name = "ApplicationMenu1"
        Me.ApplicationMenu1.Ribbon = Me.RibbonControl
        Me.ApplicationMenu1.RightPaneControlContainer = Nothing
        Me.ApplicationMenu1.RightPaneWidth = 240
        '
        'itmNewDrop
        '
        Me.itmNewDrop.ActAsDropDown = True
        Me.itmNewDrop.ButtonStyle = DevExpress.XtraBars.BarButtonStyle.DropDown
        Me.itmNewDrop.Caption = "New"
        Me.itmNewDrop.Description = "Creates a new document"
        Me.itmNewDrop.DropDownControl = Me.pmNew
        Me.itmNewDrop.Glyph = Global.AlneLio.RealEstate.BelnoZo.My.Resources.Resources.New16
        Me.itmNewDrop.Id = 0
        Me.itmNewDrop.LargeGlyph = Global.AlneLio.RealEstate.BelnoZo.My.Resources.Resources.New32
        Me.itmNewDrop.Name = "itmNewDrop"
        '
        'itmOpen
        '
        Me.itmOpen.Caption = "Open"
        Me.itmOpen.Description = "Opens a document file"
        Me.itmOpen.Glyph = Global.AlneLio.RealEstate.BelnoZo.My.Resources.Resources.Open16
        Me.itmOpen.Id = 1
        Me.itmOpen.LargeGlyph = Global.AlneLio.RealEstate.BelnoZo.My.Resources.Resources.Open32
        Me.itmOpen.Name = "itmOpen"
        '
        'itmSaveDrop
        '
        Me.itmSaveDrop.ActAsDropDown = True
        Me.itmSaveDrop.ButtonStyle = DevExpress.XtraBars.BarButtonStyle.DropDown
        Me.itmSaveDrop.Caption = "Save"
        Me.itmSaveDrop.Description = "Saves the document"
        Me.itmSaveDrop.DropDownControl = Me.pmSave
        Me.itmSaveDrop.Glyph = Global.AlneLio.RealEstate.BelnoZo.My.Resources.Resources.Save16
        Me.itmSaveDrop.Id = 2
        Me.itmSaveDrop.LargeGlyph = Global.AlneLio.RealEstate.BelnoZo.My.Resources.Resources.Save32
        Me.itmSaveDrop.Name = "itmSaveDrop"
        '
        'itmPrintDrop
        '
        Me.itmPrintDrop.ActAsDropDown = True
        Me.itmPrintDrop.ButtonStyle = DevExpress.XtraBars.BarButtonStyle.DropDown
        Me.itmPrintDrop.Caption = "Print"
        Me.itmPrintDrop.Description = "Prints the document"
        Me.itmPrintDrop.DropDownControl = Me.pmPrint
        Me.itmPrintDrop.Glyph = Global.AlneLio.RealEstate.BelnoZo.My.Resources.Resources.Print16
        Me.itmPrintDrop.Id = 3
        Me.itmPrintDrop.LargeGlyph = Global.AlneLio.RealEstate.BelnoZo.My.Resources.Resources.Print32
        Me.itmPrintDrop.Name = "itmPrintDrop"
        '
        'itmPDF
        '
        Me.itmPDF.Caption = "PDF"
        Me.itmPDF.Description = "Saves the document as a PDF file"
        Me.itmPDF.Id = 4
        Me.itmPDF.LargeGlyph = Global.AlneLio.RealEstate.BelnoZo.My.Resources.Resources.PDFFile32
        Me.itmPDF.Name = "itmPDF"
        '
        'itmDelete
        '
        Me.itmDelete.Caption = "Delete"
        Me.itmDelete.Description = "Deletes the document"
        Me.itmDelete.Glyph = Global.AlneLio.RealEstate.BelnoZo.My.Resources.Resources.Delete16
        Me.itmDelete.Id = 5
        Me.itmDelete.LargeGlyph = Global.AlneLio.RealEstate.BelnoZo.My.Resources.Resources.Delete32
        Me.itmDelete.Name = "itmDelete"
        '
        'itmClose
        '
        Me.itmClose.Caption = "Close"
        Me.itmClose.Description = "Closes the form"
        Me.itmClose.Glyph = Global.AlneLio.RealEstate.BelnoZo.My.Resources.Resources.Close16
        Me.itmClose.Id = 6
        Me.itmClose.LargeGlyph = Global.AlneLio.RealEstate.BelnoZo.My.Resources.Resources.Close32
        Me.itmClose.Name = "itmClose"
        '
        'itmNew
        '
        Me.itmNew.Caption = "New"
        Me.itmNew.Description = "Creates a new document"
        Me.itmNew.Glyph = Global.AlneLio.RealEstate.BelnoZo.My.Resources.Resources.New16
        Me.itmNew.Id = 7
        Me.itmNew.LargeGlyph = Global.AlneLio.RealEstate.BelnoZo.My.Resources.Resources.New32
        Me.itmNew.Name = "itmNew"
        '
        'itmNewTemplate
        '
        Me.itmNewTemplate.Caption = "New Template"
        Me.itmNewTemplate.Description = "Creates a new template"
        Me.itmNewTemplate.Id = 8
        Me.itmNewTemplate.Name = "itmNewTemplate"
        '
        'itmSave
        '
        Me.itmSave.Caption = "Save"
        Me.itmSave.Description = "Saves the document"
        Me.itmSave.Glyph = Global.AlneLio.RealEstate.BelnoZo.My.Resources.Resources.Save16
        Me.itmSave.Id = 9
        Me.itmSave.LargeGlyph = Global.AlneLio.RealEstate.BelnoZo.My.Resources.Resources.Save32
        Me.itmSave.Name = "itmSave"
        '
        'itmSaveAs
        '
        Me.itmSaveAs.Caption = "Save As"
        Me.itmSaveAs.Description = "Saves the document to a file"
        Me.itmSaveAs.Id = 10
        Me.itmSaveAs.LargeGlyph = Global.AlneLio.RealEstate.BelnoZo.My.Resources.Resources.SaveAs32
        Me.itmSaveAs.Name = "itmSaveAs"
        '
        'itmPrint
        '
        Me.itmPrint.Caption = "Print"
        Me.itmPrint.Description = "Prints the document"
        Me.itmPrint.Glyph = Global.AlneLio.RealEstate.BelnoZo.My.Resources.Resources.Print16
        Me.itmPrint.Id = 11
        Me.itmPrint.LargeGlyph = Global.AlneLio.RealEstate.BelnoZo.My.Resources.Resources.Print32
        Me.itmPrint.Name = "itmPrint"
        '
        'itmPrintPreview
        '
        Me.itmPrintPreview.Caption = "Print Preview"
        Me.itmPrintPreview.Description = "Shows the printed pages"
        Me.itmPrintPreview.Id = 12
        Me.itmPrintPreview.LargeGlyph = Global.AlneLio.RealEstate.BelnoZo.My.Resources.Resources.PrintPreview32
        Me.itmPrintPreview.Name = "itmPrintPreview"
        '
        'itmPaste
        '
        Me.itmPaste.Caption = "Paste"
        Me.itmPaste.Id = 13
        Me.itmPaste.Name = "itmPaste"
        '
        'itmCut
        '
        Me.itmCut.Caption = "Cut"
        Me.itmCut.Id = 14
        Me.itmCut.Name = "itmCut"
        '
        'itmCopy
        '
        Me.itmCopy.Caption = "Copy"
        Me.itmCopy.Id = 15
        Me.itmCopy.Name = "itmCopy"
        '
        'itmSelectAll
        '
        Me.itmSelectAll.Caption = "Select All"
        Me.itmSelectAll.Id = 16
        Me.itmSelectAll.Name = "itmSelectAll"
        '
        'itmUndo
        '
        Me.itmUndo.Caption = "Undo"
        Me.itmUndo.Id = 17
        Me.itmUndo.Name = "itmUndo"
        '
        'itmRedo
        '
        Me.itmRedo.Caption = "Redo"
        Me.itmRedo.Id = 18
        Me.itmRedo.Name = "itmRedo"
        '
        'itmFindDrop
        '
        Me.itmFindDrop.ActAsDropDown = True
        Me.itmFindDrop.ButtonStyle = DevExpress.XtraBars.BarButtonStyle.DropDown
        Me.itmFindDrop.Caption = "Find"
        Me.itmFindDrop.Description = "Finds or replaces text"
        Me.itmFindDrop.DropDownControl = Me.pmFind
        Me.itmFindDrop.Id = 19
        Me.itmFindDrop.LargeGlyph = Global.AlneLio.RealEstate.BelnoZo.My.Resources.Resources.Search32
        Me.itmFindDrop.Name = "itmFindDrop"
        '
        'itmFind
        '
        Me.itmFind.Caption = "Find"
        Me.itmFind.Id = 20
        Me.itmFind.Name = "itmFind"
        '
        'itmReplace
        '
        Me.itmReplace.Caption = "Replace"
        Me.itmReplace.Id = 21
        Me.itmReplace.Name = "itmReplace"
        '
        'itmSpellCheck
        '
        Me.itmSpellCheck.Caption = "Spelling"
        Me.itmSpellCheck.Description = "Checks the spelling of the document"
        Me.itmSpellCheck.Id = 22
        Me.itmSpellCheck.Name = "itmSpellCheck"
        '
        'itmDocViewDrop
        '
        Me.itmDocViewDrop.ActAsDropDown = True
        Me.itmDocViewDrop.ButtonStyle = DevExpress.XtraBars.BarButtonStyle.DropDown
        Me.itmDocViewDrop.Caption = "View"
        Me.itmDocViewDrop.Description = "Page or normal view"
        Me.itmDocViewDrop.DropDownControl = Me.pmDocViews
        Me.itmDocViewDrop.Id = 23
        Me.itmDocViewDrop.LargeGlyph = Global.AlneLio.RealEstate.BelnoZo.My.Resources.Resources.View32
        Me.itmDocViewDrop.Name = "itmDocViewDrop"
        '
        'itmDocViewPage
        '
        Me.itmDocViewPage.Caption = "Page View"
        Me.itmDocViewPage.Id = 24
        Me.itmDocViewPage.Name = "itmDocViewPage"
        '
        'itmDocViewNormal
        '
        Me.itmDocViewNormal.Caption = "Normal View"
        Me.itmDocViewNormal.Id = 25
        Me.itmDocViewNormal.Name = "itmDocViewNormal"
        '
        'itmZoom
        '
        Me.itmZoom.ActAsDropDown = True
        Me.itmZoom.ButtonStyle = DevExpress.XtraBars.BarButtonStyle.DropDown
        Me.itmZoom.Caption = "Zoom"
        Me.itmZoom.DropDownControl = Me.pmZoom
        Me.itmZoom.Id = 26
        Me.itmZoom.Name = "itmZoom"
        '
        'itmZoom25
        '
        Me.itmZoom25.Caption = "25%"
        Me.itmZoom25.Id = 27
        Me.itmZoom25.Name = "itmZoom25"
        '
        'itmZoom50
        '
        Me.itmZoom50.Caption = "50%"
        Me.itmZoom50.Id = 28
        Me.itmZoom50.Name = "itmZoom50"
        '
        'itmZoom75
        '
        Me.itmZoom75.Caption = "75%"
        Me.itmZoom75.Id = 29
        Me.itmZoom75.Name = "itmZoom75"
        '
        'itmZoom100
        '
        Me.itmZoom100.Caption = "100%"
        Me.itmZoom100.Id = 30
        Me.itmZoom100.Name = "itmZoom100"
        '
        'itmZoom150
        '
        Me.itmZoom150.Caption = "150%"
        Me.itmZoom150.Id = 31
        Me.itmZoom150.Name = "itmZoom150"
        '
        'itmZoom200
        '
        Me.itmZoom200.Caption = "200%"
        Me.itmZoom200.Id = 32
        Me.itmZoom200.Name = "itmZoom200"
        '
        'itmZoom300
        '
        Me.itmZoom300.Caption = "300%"
        Me.itmZoom300.Id = 33
        Me.itmZoom300.Name = "itmZoom300"
        '
        'rgbiFont
        '
        Me.rgbiFont.Caption = "Font"
        Me.rgbiFont.Gallery.ColumnCount = 3
        Me.rgbiFont.Gallery.Groups.AddRange(New DevExpress.XtraBars.Ribbon.GalleryItemGroup() {GalleryItemGroup6})
        Me.rgbiFont.Gallery.ImageSize = New System.Drawing.Size(32, 28)
        Me.rgbiFont.Id = 34
        Me.rgbiFont.Name = "rgbiFont"
        '
        'itmBold
        '
        Me.itmBold.Caption = "Bold"
        Me.itmBold.Id = 35
        Me.itmBold.Name = "itmBold"
        '
        'itmItalic
        '
        Me.itmItalic.Caption = "Italic"
        Me.itmItalic.Id = 36
        Me.itmItalic.Name = "itmItalic"
        '
        'itmUnderline
        '
        Me.itmUnderline.Caption = "Underline"
        Me.itmUnderline.Id = 37
        Me.itmUnderline.Name = "itmUnderline"
        '
        'itmFontProperties
        '
        Me.itmFontProperties.Caption = "Font Properties"
        Me.itmFontProperties.Id = 38
        Me.itmFontProperties.Name = "itmFontProperties"
        '
        'rgbiFontColor
        '
        Me.rgbiFontColor.Caption = "Font Color"
        Me.rgbiFontColor.Gallery.ColumnCount = 6
        Me.rgbiFontColor.Gallery.Groups.AddRange(New DevExpress.XtraBars.Ribbon.GalleryItemGroup() {GalleryItemGroup7})
        Me.rgbiFontColor.Gallery.ImageSize = New System.Drawing.Size(16, 16)
        Me.rgbiFontColor.Id = 39
        Me.rgbiFontColor.Name = "rgbiFontColor"
        '
        'rgbiFontBackground
        '
        Me.rgbiFontBackground.Caption = "Text Back Color"
        Me.rgbiFontBackground.Gallery.ColumnCount = 6
        Me.rgbiFontBackground.Gallery.Groups.AddRange(New DevExpress.XtraBars.Ribbon.GalleryItemGroup() {GalleryItemGroup8})
        Me.rgbiFontBackground.Gallery.ImageSize = New System.Drawing.Size(16, 16)
        Me.rgbiFontBackground.Id = 40
        Me.rgbiFontBackground.Name = "rgbiFontBackground"
        '
        'itmAlignLeft
        '
        Me.itmAlignLeft.Caption = "Align Left"
        Me.itmAlignLeft.Id = 41
        Me.itmAlignLeft.Name = "itmAlignLeft"
        '
        'itmAlignCenter
        '
        Me.itmAlignCenter.Caption = "Center"
        Me.itmAlignCenter.Id = 42
        Me.itmAlignCenter.Name = "itmAlignCenter"
        '
        'itmAlignRight
        '
        Me.itmAlignRight.Caption = "Align Right"
        Me.itmAlignRight.Id = 43
        Me.itmAlignRight.Name = "itmAlignRight"
        '
        'itmBullets
        '
        Me.itmBullets.Caption = "Bullets"
        Me.itmBullets.Id = 44
        Me.itmBullets.Name = "itmBullets"
        '
        'itmBulletsNumber
        '
        Me.itmBulletsNumber.Caption = "Numbering"
        Me.itmBulletsNumber.Id = 45
        Me.itmBulletsNumber.Name = "itmBulletsNumber"
        '
        'itmParagraphFormat
        '
        Me.itmParagraphFormat.Caption = "Paragraph"
        Me.itmParagraphFormat.Id = 46
        Me.itmParagraphFormat.Name = "itmParagraphFormat"
        '
        'itmTabsFormat
        '
        Me.itmTabsFormat.Caption = "Tabs"
        Me.itmTabsFormat.Id = 47
        Me.itmTabsFormat.Name = "itmTabsFormat"
        '
        'itmHeaderFooterFormat
        '
        Me.itmHeaderFooterFormat.Caption = "Header and Footer"
        Me.itmHeaderFooterFormat.Id = 48
        Me.itmHeaderFooterFormat.Name = "itmHeaderFooterFormat"
        '
        'itmImageFormat
        '
        Me.itmImageFormat.Caption = "Image"
        Me.itmImageFormat.Id = 49
        Me.itmImageFormat.Name = "itmImageFormat"
        '
        'itmTextFrameFormat
        '
        Me.itmTextFrameFormat.Caption = "Text Frame"
        Me.itmTextFrameFormat.Id = 50
        Me.itmTextFrameFormat.Name = "itmTextFrameFormat"
        '
        'itmInsertPage
        '
        Me.itmInsertPage.Caption = "Page Break"
        Me.itmInsertPage.Id = 51
        Me.itmInsertPage.Name = "itmInsertPage"
        '
        'itmHeader
        '
        Me.itmHeader.Caption = "Header"
        Me.itmHeader.Id = 52
        Me.itmHeader.Name = "itmHeader"
        '
        'itmFooter
        '
        Me.itmFooter.Caption = "Footer"
        Me.itmFooter.Id = 53
        Me.itmFooter.Name = "itmFooter"
        '
        'itmPageNumbers
        '
        Me.itmPageNumbers.Caption = "Page Numbers"
        Me.itmPageNumbers.Id = 54
        Me.itmPageNumbers.Name = "itmPageNumbers"
        '
        'itmImage
        '
        Me.itmImage.Caption = "Image"
        Me.itmImage.Id = 55
        Me.itmImage.Name = "itmImage"
        '
        'itmTextFrame
        '
        Me.itmTextFrame.Caption = "Text Frame"
        Me.itmTextFrame.Id = 56
        Me.itmTextFrame.Name = "itmTextFrame"
        '
        'itmHyperLink
        '
        Me.itmHyperLink.Caption = "Hyperlink"
        Me.itmHyperLink.Id = 57
        Me.itmHyperLink.Name = "itmHyperLink"
        '
        'itmTableInsertDrop
        '
        Me.itmTableInsertDrop.ActAsDropDown = True
        Me.itmTableInsertDrop.ButtonStyle = DevExpress.XtraBars.BarButtonStyle.DropDown
        Me.itmTableInsertDrop.Caption = "Insert"
        Me.itmTableInsertDrop.Description = "Inserts a table, columns or rows"
        Me.itmTableInsertDrop.DropDownControl = Me.pmTableInsert
        Me.itmTableInsertDrop.Id = 58
        Me.itmTableInsertDrop.Name = "itmTableInsertDrop"
        '
        'itmTableInsert
        '
        Me.itmTableInsert.Caption = "Table"
        Me.itmTableInsert.Id = 59
        Me.itmTableInsert.Name = "itmTableInsert"
        '
        'itmTableColumnLeft
        '
        Me.itmTableColumnLeft.Caption = "Column Left"
        Me.itmTableColumnLeft.Id = 60
        Me.itmTableColumnLeft.Name = "itmTableColumnLeft"
        '
        'itmTableColumnRight
        '
        Me.itmTableColumnRight.Caption = "Column Right"
        Me.itmTableColumnRight.Id = 61
        Me.itmTableColumnRight.Name = "itmTableColumnRight"
        '
        'itmTableRowAbove
        '
        Me.itmTableRowAbove.Caption = "Row Above"
        Me.itmTableRowAbove.Id = 62
        Me.itmTableRowAbove.Name = "itmTableRowAbove"
        '
        'itmTableRowBelow
        '
        Me.itmTableRowBelow.Caption = "Row Below"
        Me.itmTableRowBelow.Id = 63
        Me.itmTableRowBelow.Name = "itmTableRowBelow"
        '
        'itmTableDeleteDrop
        '
        Me.itmTableDeleteDrop.ActAsDropDown = True
        Me.itmTableDeleteDrop.ButtonStyle = DevExpress.XtraBars.BarButtonStyle.DropDown
        Me.itmTableDeleteDrop.Caption = "Delete"
        Me.itmTableDeleteDrop.Description = "Deletes the table, columns or rows"
        Me.itmTableDeleteDrop.DropDownControl = Me.pmTableDelete
        Me.itmTableDeleteDrop.Id = 64
        Me.itmTableDeleteDrop.Name = "itmTableDeleteDrop"
        '
        'itmTableDelete
        '
        Me.itmTableDelete.Caption = "Table"
        Me.itmTableDelete.Id = 65
        Me.itmTableDelete.Name = "itmTableDelete"
        '
        'itmDeleteTableColumn
        '
        Me.itmDeleteTableColumn.Caption = "Columns"
        Me.itmDeleteTableColumn.Id = 66
        Me.itmDeleteTableColumn.Name = "itmDeleteTableColumn"
        '
        'itmDeleteTableRows
        '
        Me.itmDeleteTableRows.Caption = "Rows"
        Me.itmDeleteTableRows.Id = 67
        Me.itmDeleteTableRows.Name = "itmDeleteTableRows"
        '
        'itmTableSplitDrop
        '
        Me.itmTableSplitDrop.ActAsDropDown = True
        Me.itmTableSplitDrop.ButtonStyle = DevExpress.XtraBars.BarButtonStyle.DropDown
        Me.itmTableSplitDrop.Caption = "Split"
        Me.itmTableSplitDrop.Description = "Splits the table"
        Me.itmTableSplitDrop.DropDownControl = Me.pmTableSplit
        Me.itmTableSplitDrop.Id = 68
        Me.itmTableSplitDrop.Name = "itmTableSplitDrop"
        '
        'itmTableSplitAbove
        '
        Me.itmTableSplitAbove.Caption = "Split Above"
        Me.itmTableSplitAbove.Id = 69
        Me.itmTableSplitAbove.Name = "itmTableSplitAbove"
        '
        'itmTableSplitBelow
        '
        Me.itmTableSplitBelow.Caption = "Split Below"
        Me.itmTableSplitBelow.Id = 70
        Me.itmTableSplitBelow.Name = "itmTableSplitBelow"
        '
        'itmTableSelectDrop
        '
        Me.itmTableSelectDrop.ActAsDropDown = True
        Me.itmTableSelectDrop.ButtonStyle = DevExpress.XtraBars.BarButtonStyle.DropDown
        Me.itmTableSelectDrop.Caption = "Select"
        Me.itmTableSelectDrop.Description = "Selects the table, a row or a cell"
        Me.itmTableSelectDrop.DropDownControl = Me.pmTableSelect
        Me.itmTableSelectDrop.Id = 71
        Me.itmTableSelectDrop.Name = "itmTableSelectDrop"
        '
        'itmTableSelect
        '
        Me.itmTableSelect.Caption = "Table"
        Me.itmTableSelect.Id = 72
        Me.itmTableSelect.Name = "itmTableSelect"
        '
        'itmTableSelectRow
        '
        Me.itmTableSelectRow.Caption = "Row"
        Me.itmTableSelectRow.Id = 73
        Me.itmTableSelectRow.Name = "itmTableSelectRow"
        '
        'itmTableSelectCell
        '
        Me.itmTableSelectCell.Caption = "Cell"
        Me.itmTableSelectCell.Id = 74
        Me.itmTableSelectCell.Name = "itmTableSelectCell"
        '
        'itmTableGridLines
        '
        Me.itmTableGridLines.Caption = "Grid Lines"
        Me.itmTableGridLines.Id = 75
        Me.itmTableGridLines.Name = "itmTableGridLines"
        '
        'itmTableProperties
        '
        Me.itmTableProperties.Caption = "Properties"
        Me.itmTableProperties.Id = 76
        Me.itmTableProperties.Name = "itmTableProperties"
        '
        'pmNew
        '
        Me.pmNew.ItemLinks.Add(Me.itmNew)
        Me.pmNew.Name = "pmNew"
        Me.pmNew.Ribbon = Me.RibbonControl
        '
        'pmSave
        '
        Me.pmSave.ItemLinks.Add(Me.itmSave)
        Me.pmSave.ItemLinks.Add(Me.itmSaveAs)
        Me.pmSave.Name = "pmSave"
        Me.pmSave.Ribbon = Me.RibbonControl
        '
        'pmPrint
        '
        Me.pmPrint.ItemLinks.Add(Me.itmPrint)
        Me.pmPrint.ItemLinks.Add(Me.itmPrintPreview)
        Me.pmPrint.Name = "pmPrint"
        Me.pmPrint.Ribbon = Me.RibbonControl
        '
        'pmFind
        '
        Me.pmFind.ItemLinks.Add(Me.itmFind)
        Me.pmFind.ItemLinks.Add(Me.itmReplace)
        Me.pmFind.Name = "pmFind"
        Me.pmFind.Ribbon = Me.RibbonControl
        '
        'pmDocViews
        '
        Me.pmDocViews.ItemLinks.Add(Me.itmDocViewPage)
        Me.pmDocViews.ItemLinks.Add(Me.itmDocViewNormal)
        Me.pmDocViews.Name = "pmDocViews"
        Me.pmDocViews.Ribbon = Me.RibbonControl
        '
        'pmZoom
        '
        Me.pmZoom.ItemLinks.Add(Me.itmZoom25)
        Me.pmZoom.ItemLinks.Add(Me.itmZoom50)
        Me.pmZoom.ItemLinks.Add(Me.itmZoom75)
        Me.pmZoom.ItemLinks.Add(Me.itmZoom100)
        Me.pmZoom.ItemLinks.Add(Me.itmZoom150)
        Me.pmZoom.ItemLinks.Add(Me.itmZoom200)
        Me.pmZoom.ItemLinks.Add(Me.itmZoom300)
        Me.pmZoom.Name = "pmZoom"
        Me.pmZoom.Ribbon = Me.RibbonControl
        '
        'pmTableInsert
        '
        Me.pmTableInsert.ItemLinks.Add(Me.itmTableInsert)
        Me.pmTableInsert.ItemLinks.Add(Me.itmTableColumnLeft)
        Me.pmTableInsert.ItemLinks.Add(Me.itmTableColumnRight)
        Me.pmTableInsert.ItemLinks.Add(Me.itmTableRowAbove)
        Me.pmTableInsert.ItemLinks.Add(Me.itmTableRowBelow)
        Me.pmTableInsert.Name = "pmTableInsert"
        Me.pmTableInsert.Ribbon = Me.RibbonControl
        '
        'pmTableDelete
        '
        Me.pmTableDelete.ItemLinks.Add(Me.itmTableDelete)
        Me.pmTableDelete.ItemLinks.Add(Me.itmDeleteTableColumn)
        Me.pmTableDelete.ItemLinks.Add(Me.itmDeleteTableRows)
        Me.pmTableDelete.Name = "pmTableDelete"
        Me.pmTableDelete.Ribbon = Me.RibbonControl
        '
        'pmTableSplit
        '
        Me.pmTableSplit.ItemLinks.Add(Me.itmTableSplitAbove)
        Me.pmTableSplit.ItemLinks.Add(Me.itmTableSplitBelow)
        Me.pmTableSplit.Name = "pmTableSplit"
        Me.pmTableSplit.Ribbon = Me.RibbonControl
        '
        'pmTableSelect
        '
        Me.pmTableSelect.ItemLinks.Add(Me.itmTableSelect)
        Me.pmTableSelect.ItemLinks.Add(Me.itmTableSelectRow)
        Me.pmTableSelect.ItemLinks.Add(Me.itmTableSelectCell)
        Me.pmTableSelect.Name = "pmTableSelect"
        Me.pmTableSelect.Ribbon = Me.RibbonControl
        '
        'GalleryItemGroup1
        '
        GalleryItemGroup1.Caption = "Fonts"
        '
        'GalleryItemGroup2
        '
        GalleryItemGroup2.Caption = "Web Colors"
        '
        'GalleryItemGroup3
        '
        GalleryItemGroup3.Caption = "System Colors"
        '
        'GalleryItemGroup4
        '
        GalleryItemGroup4.Caption = "Web Colors"
        '
        'GalleryItemGroup5
        '
        GalleryItemGroup5.Caption = "System Colors"
        '
        'GalleryItemGroup6
        '
        GalleryItemGroup6.Caption = "Fonts"
        '
        'GalleryItemGroup7
        '
        GalleryItemGroup7.Caption = "Web Colors"
        '
        'GalleryItemGroup8
        '
        GalleryItemGroup8.Caption = "Web Colors"
        '
        'gddFont
        '
        Me.gddFont.Gallery.ColumnCount = 1
        Me.gddFont.Gallery.Groups.AddRange(New DevExpress.XtraBars.Ribbon.GalleryItemGroup() {GalleryItemGroup1})
        Me.gddFont.Gallery.ImageSize = New System.Drawing.Size(32, 28)
        Me.gddFont.Gallery.ShowGroupCaption = True
        Me.gddFont.Name = "gddFont"
        Me.gddFont.Ribbon = Me.RibbonControl
        '
        'gddFontColor
        '
        Me.gddFontColor.Gallery.ColumnCount = 10
        Me.gddFontColor.Gallery.Groups.AddRange(New DevExpress.XtraBars.Ribbon.GalleryItemGroup() {GalleryItemGroup2, GalleryItemGroup3})
        Me.gddFontColor.Gallery.ImageSize = New System.Drawing.Size(16, 16)
        Me.gddFontColor.Gallery.ShowGroupCaption = True
        Me.gddFontColor.Name = "gddFontColor"
        Me.gddFontColor.Ribbon = Me.RibbonControl
        '
        'gddFontBackground
        '
        Me.gddFontBackground.Gallery.ColumnCount = 10
        Me.gddFontBackground.Gallery.Groups.AddRange(New DevExpress.XtraBars.Ribbon.GalleryItemGroup() {GalleryItemGroup4, GalleryItemGroup5})
        Me.gddFontBackground.Gallery.ImageSize = New System.Drawing.Size(16, 16)
        Me.gddFontBackground.Gallery.ShowGroupCaption = True
        Me.gddFontBackground.Name = "gddFontBackground"
        Me.gddFontBackground.Ribbon = Me.RibbonControl
        '
        'rbpDocument
        '
        Me.rbpDocument.Groups.AddRange(New DevExpress.XtraBars.Ribbon.RibbonPageGroup() {Me.rpgDocument, Me.rpgEdit, Me.RibbonPageGroup4, Me.RibbonPageGroup10})
        Me.rbpDocument.Name = "rbpDocument"
        Me.rbpDocument.Text = "Home"
        '
        'rpgDocument
        '
        Me.rpgDocument.ItemLinks.Add(Me.itmNewDrop)
        Me.rpgDocument.ItemLinks.Add(Me.itmOpen)
        Me.rpgDocument.ItemLinks.Add(Me.itmSaveDrop)
        Me.rpgDocument.ItemLinks.Add(Me.itmPrintDrop)
        Me.rpgDocument.ItemLinks.Add(Me.itmPDF)
        Me.rpgDocument.ItemLinks.Add(Me.itmDelete)
        Me.rpgDocument.ItemLinks.Add(Me.itmClose)
        Me.rpgDocument.Name = "rpgDocument"
        Me.rpgDocument.ShowCaptionButton = False
        Me.rpgDocument.Text = "Document"
        '
        'rpgEdit
        '
        Me.rpgEdit.ItemLinks.Add(Me.itmPaste)
        Me.rpgEdit.ItemLinks.Add(Me.itmCut)
        Me.rpgEdit.ItemLinks.Add(Me.itmCopy)
        Me.rpgEdit.ItemLinks.Add(Me.itmSelectAll)
        Me.rpgEdit.ItemLinks.Add(Me.itmUndo)
        Me.rpgEdit.ItemLinks.Add(Me.itmRedo)
        Me.rpgEdit.ItemLinks.Add(Me.itmFindDrop)
        Me.rpgEdit.Name = "rpgEdit"
        Me.rpgEdit.Text = "Edit"
        '
        'RibbonPageGroup4
        '
        Me.RibbonPageGroup4.ItemLinks.Add(Me.itmSpellCheck)
        Me.RibbonPageGroup4.Name = "RibbonPageGroup4"
        Me.RibbonPageGroup4.ShowCaptionButton = False
        Me.RibbonPageGroup4.Text = "Proofing"
        '
        'RibbonPageGroup10
        '
        Me.RibbonPageGroup10.ItemLinks.Add(Me.itmDocViewDrop)
        Me.RibbonPageGroup10.ItemLinks.Add(Me.itmZoom)
        Me.RibbonPageGroup10.Name = "RibbonPageGroup10"
        Me.RibbonPageGroup10.ShowCaptionButton = False
        Me.RibbonPageGroup10.Text = "View"
        '
        'rbpStyle
        '
        Me.rbpStyle.Groups.AddRange(New DevExpress.XtraBars.Ribbon.RibbonPageGroup() {Me.rbpFont, Me.rbpFontColor, Me.rbpTextBackColor, Me.RibbonPageGroup6, Me.RibbonPageGroup3})
        Me.rbpStyle.Name = "rbpStyle"
        Me.rbpStyle.Text = "Format"
        '
        'rbpFont
        '
        Me.rbpFont.ItemLinks.Add(Me.rgbiFont)
        Me.rbpFont.ItemLinks.Add(Me.itmBold)
        Me.rbpFont.ItemLinks.Add(Me.itmItalic)
        Me.rbpFont.ItemLinks.Add(Me.itmUnderline)
        Me.rbpFont.ItemLinks.Add(Me.itmFontProperties)
        Me.rbpFont.Name = "rbpFont"
        Me.rbpFont.Text = "Font"
        '
        'rbpFontColor
        '
        Me.rbpFontColor.ItemLinks.Add(Me.rgbiFontColor)
        Me.rbpFontColor.Name = "rbpFontColor"
        Me.rbpFontColor.Text = "Font Color"
        '
        'rbpTextBackColor
        '
        Me.rbpTextBackColor.ItemLinks.Add(Me.rgbiFontBackground)
        Me.rbpTextBackColor.Name = "rbpTextBackColor"
        Me.rbpTextBackColor.Text = "Text Back Color"
        '
        'RibbonPageGroup6
        '
        Me.RibbonPageGroup6.ItemLinks.Add(Me.itmAlignLeft)
        Me.RibbonPageGroup6.ItemLinks.Add(Me.itmAlignCenter)
        Me.RibbonPageGroup6.ItemLinks.Add(Me.itmAlignRight)
        Me.RibbonPageGroup6.ItemLinks.Add(Me.itmBullets)
        Me.RibbonPageGroup6.ItemLinks.Add(Me.itmBulletsNumber)
        Me.RibbonPageGroup6.ItemLinks.Add(Me.itmParagraphFormat)
        Me.RibbonPageGroup6.ItemLinks.Add(Me.itmTabsFormat)
        Me.RibbonPageGroup6.Name = "RibbonPageGroup6"
        Me.RibbonPageGroup6.ShowCaptionButton = False
        Me.RibbonPageGroup6.Text = "Paragraph"
        '
        'RibbonPageGroup3
        '
        Me.RibbonPageGroup3.ItemLinks.Add(Me.itmHeaderFooterFormat)
        Me.RibbonPageGroup3.ItemLinks.Add(Me.itmImageFormat)
        Me.RibbonPageGroup3.ItemLinks.Add(Me.itmTextFrameFormat)
        Me.RibbonPageGroup3.Name = "RibbonPageGroup3"
        Me.RibbonPageGroup3.ShowCaptionButton = False
        Me.RibbonPageGroup3.Text = "Properties"
        '
        'rbpInsert
        '
        Me.rbpInsert.Groups.AddRange(New DevExpress.XtraBars.Ribbon.RibbonPageGroup() {Me.RibbonPageGroup7, Me.RibbonPageGroup2, Me.RibbonPageGroup8})
        Me.rbpInsert.Name = "rbpInsert"
        Me.rbpInsert.Text = "Insert"
        '
        'RibbonPageGroup7
        '
        Me.RibbonPageGroup7.ItemLinks.Add(Me.itmInsertPage)
        Me.RibbonPageGroup7.ItemLinks.Add(Me.itmHeader)
        Me.RibbonPageGroup7.ItemLinks.Add(Me.itmFooter)
        Me.RibbonPageGroup7.ItemLinks.Add(Me.itmPageNumbers)
        Me.RibbonPageGroup7.Name = "RibbonPageGroup7"
        Me.RibbonPageGroup7.ShowCaptionButton = False
        Me.RibbonPageGroup7.Text = "Pages"
        '
        'RibbonPageGroup2
        '
        Me.RibbonPageGroup2.ItemLinks.Add(Me.itmImage)
        Me.RibbonPageGroup2.ItemLinks.Add(Me.itmTextFrame)
        Me.RibbonPageGroup2.ItemLinks.Add(Me.itmHyperLink)
        Me.RibbonPageGroup2.Name = "RibbonPageGroup2"
        Me.RibbonPageGroup2.ShowCaptionButton = False
        Me.RibbonPageGroup2.Text = "Objects"
        '
        'RibbonPageGroup8
        '
        Me.RibbonPageGroup8.ItemLinks.Add(Me.itmTableInsertDrop)
        Me.RibbonPageGroup8.ItemLinks.Add(Me.itmTableDeleteDrop)
        Me.RibbonPageGroup8.ItemLinks.Add(Me.itmTableSplitDrop)
        Me.RibbonPageGroup8.ItemLinks.Add(Me.itmTableSelectDrop)
        Me.RibbonPageGroup8.ItemLinks.Add(Me.itmTableGridLines)
        Me.RibbonPageGroup8.ItemLinks.Add(Me.itmTableProperties)
        Me.RibbonPageGroup8.Name = "RibbonPageGroup8"
        Me.RibbonPageGroup8.ShowCaptionButton = False
        Me.RibbonPageGroup8.Text = "Table"
        '
        'RibbonStatusBar
        '
        Me.RibbonStatusBar.Location = New System.Drawing.Point(0, 606)
        Me.RibbonStatusBar.Name = "RibbonStatusBar"
        Me.RibbonStatusBar.Ribbon = Me.RibbonControl
        Me.RibbonStatusBar.Size = New System.Drawing.Size(912, 25)
        '
        'ppcColor
        '
        Me.ppcColor.Location = New System.Drawing.Point(0, 0)
        Me.ppcColor.Name = "ppcColor"
        Me.ppcColor.Ribbon = Me.RibbonControl
        Me.ppcColor.Size = New System.Drawing.Size(180, 120)
        Me.ppcColor.TabIndex = 4
        Me.ppcColor.Visible = False
        '
        'RepositoryItemSpinEdit1
        '
        Me.RepositoryItemSpinEdit1.Name = "RepositoryItemSpinEdit1"
        '
        'RepositoryItemComboBox1
        '
        Me.RepositoryItemComboBox1.Name = "RepositoryItemComboBox1"
        '
        'RepositoryItemImageComboBox1
        '
        Me.RepositoryItemImageComboBox1.Name = "RepositoryItemImageComboBox1"
        '
        'ClientPanel
        '
        Me.ClientPanel.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.ClientPanel.Controls.Add(Me.UiTextControl1)
        Me.ClientPanel.Dock = System.Windows.Forms.DockStyle.Fill
        Me.ClientPanel.Location = New System.Drawing.Point(0, 143)
        Me.ClientPanel.Name = "ClientPanel"
        Me.ClientPanel.Size = New System.Drawing.Size(912, 463)
        Me.ClientPanel.TabIndex = 2
        '
        'UiTextControl1
        '
        Me.UiTextControl1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.UiTextControl1.Location = New System.Drawing.Point(0, 0)
        Me.UiTextControl1.Name = "UiTextControl1"
        Me.UiTextControl1.Size = New System.Drawing.Size(912, 463)
        Me.UiTextControl1.TabIndex = 0
        '
        'frmDocument
        '
        Me.ClientSize = New System.Drawing.Size(912, 631)
        Me.Controls.Add(Me.ClientPanel)
        Me.Controls.Add(Me.ppcColor)
        Me.Controls.Add(Me.RibbonStatusBar)
        Me.Controls.Add(Me.RibbonControl)
        Me.Name = "frmDocument"
        Me.Ribbon = Me.RibbonControl
        Me.StatusBar = Me.RibbonStatusBar
        Me.Text = "Document"
        CType(Me.RibbonControl, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ApplicationMenu1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.pmNew, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.pmSave, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.pmPrint, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.pmFind, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.pmDocViews, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.pmZoom, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.pmTableInsert, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.pmTableDelete, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.pmTableSplit, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.pmTableSelect, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.gddFont, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.gddFontColor, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.gddFontBackground, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ClientPanel, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ClientPanel.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub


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
