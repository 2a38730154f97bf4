Partial Class frmReport
    Inherits DevExpress.XtraBars.Ribbon.RibbonForm

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponentPart4()
        Dim SuperToolTip37 As DevExpress.Utils.SuperToolTip = New DevExpress.Utils.SuperToolTip()
        Dim ToolTipTitleItem37 As DevExpress.Utils.ToolTipTitleItem = New DevExpress.Utils.ToolTipTitleItem()
        Dim ToolTipItem37 As DevExpress.Utils.ToolTipItem = New DevExpress.Utils.ToolTipItem()
        Dim SuperToolTip38 As DevExpress.Utils.SuperToolTip = New DevExpress.Utils.SuperToolTip()
        Dim ToolTipTitleItem38 As DevExpress.Utils.ToolTipTitleItem = New DevExpress.Utils.ToolTipTitleItem()
        Dim ToolTipItem38 As DevExpress.Utils.ToolTipItem = New DevExpress.Utils.ToolTipItem()
        Dim SuperToolTip39 As DevExpress.Utils.SuperToolTip = New DevExpress.Utils.SuperToolTip()
        Dim ToolTipTitleItem39 As DevExpress.Utils.ToolTipTitleItem = New DevExpress.Utils.ToolTipTitleItem()
        Dim ToolTipItem39 As DevExpress.Utils.ToolTipItem = New DevExpress.Utils.ToolTipItem()
        Dim SuperToolTip40 As DevExpress.Utils.SuperToolTip = New DevExpress.Utils.SuperToolTip()
        Dim ToolTipTitleItem40 As DevExpress.Utils.ToolTipTitleItem = New DevExpress.Utils.ToolTipTitleItem()
        Dim ToolTipItem40 As DevExpress.Utils.ToolTipItem = New DevExpress.Utils.ToolTipItem()
        Dim SuperToolTip41 As DevExpress.Utils.SuperToolTip = New DevExpress.Utils.SuperToolTip()
        Dim ToolTipTitleItem41 As DevExpress.Utils.ToolTipTitleItem = New DevExpress.Utils.ToolTipTitleItem()
        Dim ToolTipItem41 As DevExpress.Utils.ToolTipItem = New DevExpress.Utils.ToolTipItem()
        Dim SuperToolTip42 As DevExpress.Utils.SuperToolTip = New DevExpress.Utils.SuperToolTip()
        Dim ToolTipTitleItem42 As DevExpress.Utils.ToolTipTitleItem = New DevExpress.Utils.ToolTipTitleItem()
        Dim ToolTipItem42 As DevExpress.Utils.ToolTipItem = New DevExpress.Utils.ToolTipItem()
        Dim SuperToolTip43 As DevExpress.Utils.SuperToolTip = New DevExpress.Utils.SuperToolTip()
        Dim ToolTipTitleItem43 As DevExpress.Utils.ToolTipTitleItem = New DevExpress.Utils.ToolTipTitleItem()
        Dim ToolTipItem43 As DevExpress.Utils.ToolTipItem = New DevExpress.Utils.ToolTipItem()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmReport))
        '
        'PrintPreviewBarItem37
        '
        SuperToolTip37.FixedTooltipWidth = True
        ToolTipTitleItem37.Text = "Export to Text"
        ToolTipItem37.LeftIndent = 6
        ToolTipItem37.Text = "Export the document to Text and save it to the file on a disk."
        SuperToolTip37.Items.Add(ToolTipTitleItem37)
        SuperToolTip37.Items.Add(ToolTipItem37)
        SuperToolTip37.MaxWidth = 210
        Me.PrintPreviewBarItem37.SuperTip = SuperToolTip37
        '
        'PrintPreviewBarItem38
        '
        Me.PrintPreviewBarItem38.Caption = "CSV File"
        Me.PrintPreviewBarItem38.Command = DevExpress.XtraPrinting.PrintingSystemCommand.ExportCsv
        Me.PrintPreviewBarItem38.Description = "Comma-Separated Values Text"
        Me.PrintPreviewBarItem38.Enabled = False
        Me.PrintPreviewBarItem38.Glyph = DevExpress.XtraPrinting.Preview.PrintRibbonControllerResources.RibbonPrintPreview_ExportCsv
        Me.PrintPreviewBarItem38.Id = 37
        Me.PrintPreviewBarItem38.LargeGlyph = DevExpress.XtraPrinting.Preview.PrintRibbonControllerResources.RibbonPrintPreview_ExportCsvLarge
        Me.PrintPreviewBarItem38.Name = "PrintPreviewBarItem38"
        SuperToolTip38.FixedTooltipWidth = True
        ToolTipTitleItem38.Text = "Export to CSV"
        ToolTipItem38.LeftIndent = 6
        ToolTipItem38.Text = "Export the document to CSV and save it to the file on a disk."
        SuperToolTip38.Items.Add(ToolTipTitleItem38)
        SuperToolTip38.Items.Add(ToolTipItem38)
        SuperToolTip38.MaxWidth = 210
        Me.PrintPreviewBarItem38.SuperTip = SuperToolTip38
        '
        'PrintPreviewBarItem39
        '
        Me.PrintPreviewBarItem39.Caption = "MHT File"
        Me.PrintPreviewBarItem39.Command = DevExpress.XtraPrinting.PrintingSystemCommand.ExportMht
        Me.PrintPreviewBarItem39.Description = "Single File Web Page"
        Me.PrintPreviewBarItem39.Enabled = False
        Me.PrintPreviewBarItem39.Glyph = DevExpress.XtraPrinting.Preview.PrintRibbonControllerResources.RibbonPrintPreview_ExportMht
        Me.PrintPreviewBarItem39.Id = 38
        Me.PrintPreviewBarItem39.LargeGlyph = DevExpress.XtraPrinting.Preview.PrintRibbonControllerResources.RibbonPrintPreview_ExportMhtLarge
        Me.PrintPreviewBarItem39.Name = "PrintPreviewBarItem39"
        SuperToolTip39.FixedTooltipWidth = True
        ToolTipTitleItem39.Text = "Export to MHT"
        ToolTipItem39.LeftIndent = 6
        ToolTipItem39.Text = "Export the document to MHT and save it to the file on a disk."
        SuperToolTip39.Items.Add(ToolTipTitleItem39)
        SuperToolTip39.Items.Add(ToolTipItem39)
        SuperToolTip39.MaxWidth = 210
        Me.PrintPreviewBarItem39.SuperTip = SuperToolTip39
        '
        'PrintPreviewBarItem40
        '
        Me.PrintPreviewBarItem40.Caption = "Excel File"
        Me.PrintPreviewBarItem40.Command = DevExpress.XtraPrinting.PrintingSystemCommand.ExportXls
        Me.PrintPreviewBarItem40.Description = "Microsoft Excel Workbook"
        Me.PrintPreviewBarItem40.Enabled = False
        Me.PrintPreviewBarItem40.Glyph = DevExpress.XtraPrinting.Preview.PrintRibbonControllerResources.RibbonPrintPreview_ExportXls
        Me.PrintPreviewBarItem40.Id = 39
        Me.PrintPreviewBarItem40.LargeGlyph = DevExpress.XtraPrinting.Preview.PrintRibbonControllerResources.RibbonPrintPreview_ExportXlsLarge
        Me.PrintPreviewBarItem40.Name = "PrintPreviewBarItem40"
        SuperToolTip40.FixedTooltipWidth = True
        ToolTipTitleItem40.Text = "Export to XLS"
        ToolTipItem40.LeftIndent = 6
        ToolTipItem40.Text = "Export the document to XLS and save it to the file on a disk."
        SuperToolTip40.Items.Add(ToolTipTitleItem40)
        SuperToolTip40.Items.Add(ToolTipItem40)
        SuperToolTip40.MaxWidth = 210
        Me.PrintPreviewBarItem40.SuperTip = SuperToolTip40
        '
        'PrintPreviewBarItem41
        '
        Me.PrintPreviewBarItem41.Caption = "RTF File"
        Me.PrintPreviewBarItem41.Command = DevExpress.XtraPrinting.PrintingSystemCommand.ExportRtf
        Me.PrintPreviewBarItem41.Description = "Rich Text Format"
        Me.PrintPreviewBarItem41.Enabled = False
        Me.PrintPreviewBarItem41.Glyph = DevExpress.XtraPrinting.Preview.PrintRibbonControllerResources.RibbonPrintPreview_ExportRtf
        Me.PrintPreviewBarItem41.Id = 40
        Me.PrintPreviewBarItem41.LargeGlyph = DevExpress.XtraPrinting.Preview.PrintRibbonControllerResources.RibbonPrintPreview_ExportRtfLarge
        Me.PrintPreviewBarItem41.Name = "PrintPreviewBarItem41"
        SuperToolTip41.FixedTooltipWidth = True
        ToolTipTitleItem41.Text = "Export to RTF"
        ToolTipItem41.LeftIndent = 6
        ToolTipItem41.Text = "Export the document to RTF and save it to the file on a disk."
        SuperToolTip41.Items.Add(ToolTipTitleItem41)
        SuperToolTip41.Items.Add(ToolTipItem41)
        SuperToolTip41.MaxWidth = 210
        Me.PrintPreviewBarItem41.SuperTip = SuperToolTip41
        '
        'PrintPreviewBarItem42
        '
        Me.PrintPreviewBarItem42.Caption = "Image File"
        Me.PrintPreviewBarItem42.Command = DevExpress.XtraPrinting.PrintingSystemCommand.ExportGraphic
        Me.PrintPreviewBarItem42.Description = "BMP, GIF, JPEG, PNG, TIFF, EMF, WMF"
        Me.PrintPreviewBarItem42.Enabled = False
        Me.PrintPreviewBarItem42.Glyph = DevExpress.XtraPrinting.Preview.PrintRibbonControllerResources.RibbonPrintPreview_ExportGraphic
        Me.PrintPreviewBarItem42.Id = 41
        Me.PrintPreviewBarItem42.LargeGlyph = DevExpress.XtraPrinting.Preview.PrintRibbonControllerResources.RibbonPrintPreview_ExportGraphicLarge
        Me.PrintPreviewBarItem42.Name = "PrintPreviewBarItem42"
        SuperToolTip42.FixedTooltipWidth = True
        ToolTipTitleItem42.Text = "Export to Image"
        ToolTipItem42.LeftIndent = 6
        ToolTipItem42.Text = "Export the document to Image and save it to the file on a disk."
        SuperToolTip42.Items.Add(ToolTipTitleItem42)
        SuperToolTip42.Items.Add(ToolTipItem42)
        SuperToolTip42.MaxWidth = 210
        Me.PrintPreviewBarItem42.SuperTip = SuperToolTip42
        '
        'PrintPreviewStaticItem1
        '
        Me.PrintPreviewStaticItem1.Caption = "Current Page No: none"
        Me.PrintPreviewStaticItem1.Id = 42
        Me.PrintPreviewStaticItem1.LeftIndent = 1
        Me.PrintPreviewStaticItem1.Name = "PrintPreviewStaticItem1"
        Me.PrintPreviewStaticItem1.RightIndent = 1
        Me.PrintPreviewStaticItem1.TextAlignment = System.Drawing.StringAlignment.Near
        Me.PrintPreviewStaticItem1.Type = "CurrentPageNo"
        '
        'PrintPreviewStaticItem2
        '
        Me.PrintPreviewStaticItem2.Caption = "Total Page No: 0"
        Me.PrintPreviewStaticItem2.Id = 43
        Me.PrintPreviewStaticItem2.LeftIndent = 1
        Me.PrintPreviewStaticItem2.Name = "PrintPreviewStaticItem2"
        Me.PrintPreviewStaticItem2.RightIndent = 1
        Me.PrintPreviewStaticItem2.TextAlignment = System.Drawing.StringAlignment.Near
        Me.PrintPreviewStaticItem2.Type = "TotalPageNo"
        '
        'PrintPreviewStaticItem3
        '
        Me.PrintPreviewStaticItem3.Caption = "Zoom Factor: 100%"
        Me.PrintPreviewStaticItem3.Id = 44
        Me.PrintPreviewStaticItem3.LeftIndent = 1
        Me.PrintPreviewStaticItem3.Name = "PrintPreviewStaticItem3"
        Me.PrintPreviewStaticItem3.RightIndent = 1
        Me.PrintPreviewStaticItem3.TextAlignment = System.Drawing.StringAlignment.Near
        Me.PrintPreviewStaticItem3.Type = "ZoomFactor"
        '
        'itmReportDetails
        '
        Me.itmReportDetails.Caption = "Report Details"
        Me.itmReportDetails.Id = 0
        Me.itmReportDetails.LargeGlyph = Global.AlneLio.RealEstate.BelnoZo.My.Resources.Resources.DocProp32
        Me.itmReportDetails.Name = "itmReportDetails"
        '
        'itmNew
        '
        Me.itmNew.Caption = "New"
        Me.itmNew.Glyph = Global.AlneLio.RealEstate.BelnoZo.My.Resources.Resources.New16
        Me.itmNew.Id = 1
        Me.itmNew.LargeGlyph = Global.AlneLio.RealEstate.BelnoZo.My.Resources.Resources.New32
        Me.itmNew.Name = "itmNew"
        '
        'itmSave
        '
        Me.itmSave.Caption = "Save"
        Me.itmSave.Glyph = Global.AlneLio.RealEstate.BelnoZo.My.Resources.Resources.Save16
        Me.itmSave.Id = 3
        Me.itmSave.LargeGlyph = Global.AlneLio.RealEstate.BelnoZo.My.Resources.Resources.Save32
        Me.itmSave.Name = "itmSave"
        Me.itmSave.RibbonStyle = DevExpress.XtraBars.Ribbon.RibbonItemStyles.Large
        '
        'itmDelete
        '
        Me.itmDelete.Caption = "Delete"
        Me.itmDelete.Glyph = Global.AlneLio.RealEstate.BelnoZo.My.Resources.Resources.Delete16
        Me.itmDelete.Id = 4
        Me.itmDelete.LargeGlyph = Global.AlneLio.RealEstate.BelnoZo.My.Resources.Resources.Delete32
        Me.itmDelete.Name = "itmDelete"
        '
        'itmClose
        '
        Me.itmClose.Caption = "Close"
        Me.itmClose.Glyph = Global.AlneLio.RealEstate.BelnoZo.My.Resources.Resources.Close16
        Me.itmClose.Id = 5
        Me.itmClose.LargeGlyph = Global.AlneLio.RealEstate.BelnoZo.My.Resources.Resources.Close32
        Me.itmClose.Name = "itmClose"
        '
        'XrDesignRibbonPage1
        '
        Me.XrDesignRibbonPage1.Groups.AddRange(New DevExpress.XtraBars.Ribbon.RibbonPageGroup() {Me.XrDesignRibbonPageGroup1, Me.XrDesignRibbonPageGroup2, Me.XrDesignRibbonPageGroup3, Me.XrDesignRibbonPageGroup4, Me.XrDesignRibbonPageGroup5, Me.XrDesignRibbonPageGroup6, Me.XrDesignRibbonPageGroup7})
        Me.XrDesignRibbonPage1.KeyTip = ""
        Me.XrDesignRibbonPage1.Name = "XrDesignRibbonPage1"
        Me.XrDesignRibbonPage1.Text = "Report Designer"
        '
        'XrDesignRibbonPageGroup1
        '
        Me.XrDesignRibbonPageGroup1.Glyph = DevExpress.XtraReports.UserDesigner.XRDesignRibbonControllerResources.RibbonUserDesigner_Report
        Me.XrDesignRibbonPageGroup1.ItemLinks.Add(Me.itmReportDetails)
        Me.XrDesignRibbonPageGroup1.ItemLinks.Add(Me.itmNew, True)
        Me.XrDesignRibbonPageGroup1.ItemLinks.Add(Me.itmSave)
        Me.XrDesignRibbonPageGroup1.ItemLinks.Add(Me.itmDelete, True)
        Me.XrDesignRibbonPageGroup1.ItemLinks.Add(Me.itmClose)
        Me.XrDesignRibbonPageGroup1.KeyTip = ""
        Me.XrDesignRibbonPageGroup1.Kind = DevExpress.XtraReports.UserDesigner.XRDesignRibbonPageGroupKind.Report
        Me.XrDesignRibbonPageGroup1.Name = "XrDesignRibbonPageGroup1"
        Me.XrDesignRibbonPageGroup1.ShowCaptionButton = False
        Me.XrDesignRibbonPageGroup1.Text = "Report"
        '
        'XrDesignRibbonPageGroup2
        '
        Me.XrDesignRibbonPageGroup2.Glyph = DevExpress.XtraReports.UserDesigner.XRDesignRibbonControllerResources.RibbonUserDesigner_Edit
        Me.XrDesignRibbonPageGroup2.ItemLinks.Add(Me.CommandBarItem38)
        Me.XrDesignRibbonPageGroup2.ItemLinks.Add(Me.CommandBarItem39)
        Me.XrDesignRibbonPageGroup2.ItemLinks.Add(Me.CommandBarItem40)
        Me.XrDesignRibbonPageGroup2.ItemLinks.Add(Me.CommandBarItem41, True)
        Me.XrDesignRibbonPageGroup2.ItemLinks.Add(Me.CommandBarItem42)
        Me.XrDesignRibbonPageGroup2.KeyTip = ""
        Me.XrDesignRibbonPageGroup2.Kind = DevExpress.XtraReports.UserDesigner.XRDesignRibbonPageGroupKind.Edit
        Me.XrDesignRibbonPageGroup2.Name = "XrDesignRibbonPageGroup2"
        Me.XrDesignRibbonPageGroup2.ShowCaptionButton = False
        Me.XrDesignRibbonPageGroup2.Text = "Edit"
        '
        'XrDesignRibbonPageGroup3
        '
        Me.XrDesignRibbonPageGroup3.Glyph = DevExpress.XtraReports.UserDesigner.XRDesignRibbonControllerResources.RibbonUserDesigner_Font
        Me.XrDesignRibbonPageGroup3.ItemLinks.Add(Me.BarEditItem1)
        Me.XrDesignRibbonPageGroup3.ItemLinks.Add(Me.XrDesignBarButtonGroup1)
        Me.XrDesignRibbonPageGroup3.ItemLinks.Add(Me.BarEditItem2)
        Me.XrDesignRibbonPageGroup3.ItemLinks.Add(Me.XrDesignBarButtonGroup2)
        Me.XrDesignRibbonPageGroup3.ItemLinks.Add(Me.XrDesignBarButtonGroup3)
        Me.XrDesignRibbonPageGroup3.KeyTip = ""
        Me.XrDesignRibbonPageGroup3.Kind = DevExpress.XtraReports.UserDesigner.XRDesignRibbonPageGroupKind.Font
        Me.XrDesignRibbonPageGroup3.Name = "XrDesignRibbonPageGroup3"
        Me.XrDesignRibbonPageGroup3.ShowCaptionButton = False
        Me.XrDesignRibbonPageGroup3.Text = "Font"
        '
        'XrDesignRibbonPageGroup4
        '
        Me.XrDesignRibbonPageGroup4.Glyph = DevExpress.XtraReports.UserDesigner.XRDesignRibbonControllerResources.RibbonUserDesigner_AlignVerticalCenters
        Me.XrDesignRibbonPageGroup4.ItemLinks.Add(Me.XrDesignBarButtonGroup4)
        Me.XrDesignRibbonPageGroup4.ItemLinks.Add(Me.XrDesignBarButtonGroup5)
        Me.XrDesignRibbonPageGroup4.KeyTip = ""
        Me.XrDesignRibbonPageGroup4.Kind = DevExpress.XtraReports.UserDesigner.XRDesignRibbonPageGroupKind.Alignment
        Me.XrDesignRibbonPageGroup4.Name = "XrDesignRibbonPageGroup4"
        Me.XrDesignRibbonPageGroup4.ShowCaptionButton = False
        Me.XrDesignRibbonPageGroup4.Text = "Alignment"
        '
        'XrDesignRibbonPageGroup5
        '
        Me.XrDesignRibbonPageGroup5.Glyph = DevExpress.XtraReports.UserDesigner.XRDesignRibbonControllerResources.RibbonUserDesigner_SizeToControl
        Me.XrDesignRibbonPageGroup5.ItemLinks.Add(Me.XrDesignBarButtonGroup6)
        Me.XrDesignRibbonPageGroup5.ItemLinks.Add(Me.XrDesignBarButtonGroup7)
        Me.XrDesignRibbonPageGroup5.ItemLinks.Add(Me.XrDesignBarButtonGroup8)
        Me.XrDesignRibbonPageGroup5.ItemLinks.Add(Me.XrDesignBarButtonGroup9)
        Me.XrDesignRibbonPageGroup5.KeyTip = ""
        Me.XrDesignRibbonPageGroup5.Kind = DevExpress.XtraReports.UserDesigner.XRDesignRibbonPageGroupKind.SizeAndLayout
        Me.XrDesignRibbonPageGroup5.Name = "XrDesignRibbonPageGroup5"
        Me.XrDesignRibbonPageGroup5.ShowCaptionButton = False
        Me.XrDesignRibbonPageGroup5.Text = "Layout"
        '
        'XrDesignRibbonPageGroup6
        '
        Me.XrDesignRibbonPageGroup6.Glyph = DevExpress.XtraReports.UserDesigner.XRDesignRibbonControllerResources.RibbonUserDesigner_Zoom
        Me.XrDesignRibbonPageGroup6.ItemLinks.Add(Me.CommandBarItem45)
        Me.XrDesignRibbonPageGroup6.ItemLinks.Add(Me.CommandBarItem43)
        Me.XrDesignRibbonPageGroup6.ItemLinks.Add(Me.CommandBarItem44)
        Me.XrDesignRibbonPageGroup6.KeyTip = ""
        Me.XrDesignRibbonPageGroup6.Kind = DevExpress.XtraReports.UserDesigner.XRDesignRibbonPageGroupKind.Zoom
        Me.XrDesignRibbonPageGroup6.Name = "XrDesignRibbonPageGroup6"
        Me.XrDesignRibbonPageGroup6.ShowCaptionButton = False
        Me.XrDesignRibbonPageGroup6.Text = "Zoom"
        '
        'XrDesignRibbonPageGroup7
        '
        Me.XrDesignRibbonPageGroup7.Glyph = DevExpress.XtraReports.UserDesigner.XRDesignRibbonControllerResources.RibbonUserDesigner_Windows
        Me.XrDesignRibbonPageGroup7.ItemLinks.Add(Me.BarDockPanelsListItem1)
        Me.XrDesignRibbonPageGroup7.KeyTip = ""
        Me.XrDesignRibbonPageGroup7.Kind = DevExpress.XtraReports.UserDesigner.XRDesignRibbonPageGroupKind.View
        Me.XrDesignRibbonPageGroup7.Name = "XrDesignRibbonPageGroup7"
        Me.XrDesignRibbonPageGroup7.ShowCaptionButton = False
        Me.XrDesignRibbonPageGroup7.Text = "View"
        '
        'PrintPreviewRibbonPage1
        '
        Me.PrintPreviewRibbonPage1.Groups.AddRange(New DevExpress.XtraBars.Ribbon.RibbonPageGroup() {Me.PrintPreviewRibbonPageGroup1, Me.PrintPreviewRibbonPageGroup2, Me.PrintPreviewRibbonPageGroup3, Me.PrintPreviewRibbonPageGroup4, Me.PrintPreviewRibbonPageGroup5, Me.PrintPreviewRibbonPageGroup6})
        Me.PrintPreviewRibbonPage1.KeyTip = ""
        Me.PrintPreviewRibbonPage1.Name = "PrintPreviewRibbonPage1"
        Me.PrintPreviewRibbonPage1.Text = "Print Preview"
        '
        'PrintPreviewRibbonPageGroup1
        '
        Me.PrintPreviewRibbonPageGroup1.Glyph = DevExpress.XtraPrinting.Preview.PrintRibbonControllerResources.RibbonPrintPreview_PrintDirect
        Me.PrintPreviewRibbonPageGroup1.ItemLinks.Add(Me.PrintPreviewBarItem4)
        Me.PrintPreviewRibbonPageGroup1.ItemLinks.Add(Me.PrintPreviewBarItem5)
        Me.PrintPreviewRibbonPageGroup1.ItemLinks.Add(Me.PrintPreviewBarItem3)
        Me.PrintPreviewRibbonPageGroup1.KeyTip = ""
        Me.PrintPreviewRibbonPageGroup1.Kind = DevExpress.XtraPrinting.Preview.PrintPreviewRibbonPageGroupKind.Print
        Me.PrintPreviewRibbonPageGroup1.Name = "PrintPreviewRibbonPageGroup1"
        Me.PrintPreviewRibbonPageGroup1.ShowCaptionButton = False
        Me.PrintPreviewRibbonPageGroup1.Text = "Print"
        '
        'PrintPreviewRibbonPageGroup2
        '
        Me.PrintPreviewRibbonPageGroup2.Glyph = DevExpress.XtraPrinting.Preview.PrintRibbonControllerResources.RibbonPrintPreview_PageMargins
        Me.PrintPreviewRibbonPageGroup2.ItemLinks.Add(Me.PrintPreviewBarItem7)
        Me.PrintPreviewRibbonPageGroup2.ItemLinks.Add(Me.PrintPreviewBarItem8)
        Me.PrintPreviewRibbonPageGroup2.ItemLinks.Add(Me.PrintPreviewBarItem27)
        Me.PrintPreviewRibbonPageGroup2.ItemLinks.Add(Me.PrintPreviewBarItem25)
        Me.PrintPreviewRibbonPageGroup2.ItemLinks.Add(Me.PrintPreviewBarItem26)
        Me.PrintPreviewRibbonPageGroup2.KeyTip = ""
        Me.PrintPreviewRibbonPageGroup2.Kind = DevExpress.XtraPrinting.Preview.PrintPreviewRibbonPageGroupKind.PageSetup
        Me.PrintPreviewRibbonPageGroup2.Name = "PrintPreviewRibbonPageGroup2"
        SuperToolTip43.FixedTooltipWidth = True
        ToolTipTitleItem43.Text = "Page Setup"
        ToolTipItem43.Appearance.Image = DevExpress.XtraPrinting.Preview.PrintRibbonControllerResources.RibbonPrintPreview_PageSetupDialog
        ToolTipItem43.Appearance.Options.UseImage = True
        ToolTipItem43.Image = DevExpress.XtraPrinting.Preview.PrintRibbonControllerResources.RibbonPrintPreview_PageSetupDialog
        ToolTipItem43.LeftIndent = 6
        ToolTipItem43.Text = "Show the Page Setup dialog."
        SuperToolTip43.Items.Add(ToolTipTitleItem43)
        SuperToolTip43.Items.Add(ToolTipItem43)
        SuperToolTip43.MaxWidth = 318
        Me.PrintPreviewRibbonPageGroup2.SuperTip = SuperToolTip43
        Me.PrintPreviewRibbonPageGroup2.Text = "Page Setup"
        '
        'PrintPreviewRibbonPageGroup3
        '
        Me.PrintPreviewRibbonPageGroup3.Glyph = DevExpress.XtraPrinting.Preview.PrintRibbonControllerResources.RibbonPrintPreview_Find
        Me.PrintPreviewRibbonPageGroup3.ItemLinks.Add(Me.PrintPreviewBarItem2)
        Me.PrintPreviewRibbonPageGroup3.ItemLinks.Add(Me.PrintPreviewBarItem1)
        Me.PrintPreviewRibbonPageGroup3.ItemLinks.Add(Me.PrintPreviewBarItem15, True)
        Me.PrintPreviewRibbonPageGroup3.ItemLinks.Add(Me.PrintPreviewBarItem16)
        Me.PrintPreviewRibbonPageGroup3.ItemLinks.Add(Me.PrintPreviewBarItem17)
        Me.PrintPreviewRibbonPageGroup3.ItemLinks.Add(Me.PrintPreviewBarItem18)
        Me.PrintPreviewRibbonPageGroup3.KeyTip = ""
        Me.PrintPreviewRibbonPageGroup3.Kind = DevExpress.XtraPrinting.Preview.PrintPreviewRibbonPageGroupKind.Navigation
        Me.PrintPreviewRibbonPageGroup3.Name = "PrintPreviewRibbonPageGroup3"
        Me.PrintPreviewRibbonPageGroup3.ShowCaptionButton = False
        Me.PrintPreviewRibbonPageGroup3.Text = "Navigation"
        '
        'PrintPreviewRibbonPageGroup4
        '
        Me.PrintPreviewRibbonPageGroup4.Glyph = DevExpress.XtraPrinting.Preview.PrintRibbonControllerResources.RibbonPrintPreview_Zoom
        Me.PrintPreviewRibbonPageGroup4.ItemLinks.Add(Me.PrintPreviewBarItem9)
        Me.PrintPreviewRibbonPageGroup4.ItemLinks.Add(Me.PrintPreviewBarItem10)
        Me.PrintPreviewRibbonPageGroup4.ItemLinks.Add(Me.PrintPreviewBarItem11)
        Me.PrintPreviewRibbonPageGroup4.ItemLinks.Add(Me.PrintPreviewBarItem19)
        Me.PrintPreviewRibbonPageGroup4.ItemLinks.Add(Me.PrintPreviewBarItem12)
        Me.PrintPreviewRibbonPageGroup4.ItemLinks.Add(Me.PrintPreviewBarItem14)
        Me.PrintPreviewRibbonPageGroup4.ItemLinks.Add(Me.PrintPreviewBarItem13)
        Me.PrintPreviewRibbonPageGroup4.KeyTip = ""
        Me.PrintPreviewRibbonPageGroup4.Kind = DevExpress.XtraPrinting.Preview.PrintPreviewRibbonPageGroupKind.Zoom
        Me.PrintPreviewRibbonPageGroup4.Name = "PrintPreviewRibbonPageGroup4"
        Me.PrintPreviewRibbonPageGroup4.ShowCaptionButton = False
        Me.PrintPreviewRibbonPageGroup4.Text = "Zoom"
        '
        'PrintPreviewRibbonPageGroup5
        '
        Me.PrintPreviewRibbonPageGroup5.Glyph = DevExpress.XtraPrinting.Preview.PrintRibbonControllerResources.RibbonPrintPreview_Watermark
        Me.PrintPreviewRibbonPageGroup5.ItemLinks.Add(Me.PrintPreviewBarItem20)
        Me.PrintPreviewRibbonPageGroup5.ItemLinks.Add(Me.PrintPreviewBarItem21)
        Me.PrintPreviewRibbonPageGroup5.KeyTip = ""
        Me.PrintPreviewRibbonPageGroup5.Kind = DevExpress.XtraPrinting.Preview.PrintPreviewRibbonPageGroupKind.Background
        Me.PrintPreviewRibbonPageGroup5.Name = "PrintPreviewRibbonPageGroup5"
        Me.PrintPreviewRibbonPageGroup5.ShowCaptionButton = False
        Me.PrintPreviewRibbonPageGroup5.Text = "Page Background"
        '
        'PrintPreviewRibbonPageGroup6
        '
        Me.PrintPreviewRibbonPageGroup6.Glyph = DevExpress.XtraPrinting.Preview.PrintRibbonControllerResources.RibbonPrintPreview_ExportFile
        Me.PrintPreviewRibbonPageGroup6.ItemLinks.Add(Me.PrintPreviewBarItem22)
        Me.PrintPreviewRibbonPageGroup6.ItemLinks.Add(Me.PrintPreviewBarItem23)
        Me.PrintPreviewRibbonPageGroup6.ItemLinks.Add(Me.PrintPreviewBarItem24, True)
        Me.PrintPreviewRibbonPageGroup6.KeyTip = ""
        Me.PrintPreviewRibbonPageGroup6.Kind = DevExpress.XtraPrinting.Preview.PrintPreviewRibbonPageGroupKind.Export
        Me.PrintPreviewRibbonPageGroup6.Name = "PrintPreviewRibbonPageGroup6"
        Me.PrintPreviewRibbonPageGroup6.ShowCaptionButton = False
        Me.PrintPreviewRibbonPageGroup6.Text = "Export"
        '
        'XrHtmlRibbonPage1
        '
        Me.XrHtmlRibbonPage1.Groups.AddRange(New DevExpress.XtraBars.Ribbon.RibbonPageGroup() {Me.XrDesignRibbonPageGroup8})
        Me.XrHtmlRibbonPage1.KeyTip = ""
        Me.XrHtmlRibbonPage1.Name = "XrHtmlRibbonPage1"
        Me.XrHtmlRibbonPage1.Text = "HTML View"
        '
        'XrDesignRibbonPageGroup8
        '
        Me.XrDesignRibbonPageGroup8.ItemLinks.Add(Me.CommandBarItem46)
        Me.XrDesignRibbonPageGroup8.ItemLinks.Add(Me.CommandBarItem47)
        Me.XrDesignRibbonPageGroup8.ItemLinks.Add(Me.CommandBarItem48, True)
        Me.XrDesignRibbonPageGroup8.ItemLinks.Add(Me.CommandBarItem49)
        Me.XrDesignRibbonPageGroup8.ItemLinks.Add(Me.CommandBarItem50, True)
        Me.XrDesignRibbonPageGroup8.KeyTip = ""
        Me.XrDesignRibbonPageGroup8.Kind = DevExpress.XtraReports.UserDesigner.XRDesignRibbonPageGroupKind.HtmlNavigation
        Me.XrDesignRibbonPageGroup8.Name = "XrDesignRibbonPageGroup8"
        Me.XrDesignRibbonPageGroup8.ShowCaptionButton = False
        Me.XrDesignRibbonPageGroup8.Text = "Navigation"
        '
        'RibbonStatusBar
        '
        Me.RibbonStatusBar.Location = New System.Drawing.Point(0, 498)
        Me.RibbonStatusBar.Name = "RibbonStatusBar"
        Me.RibbonStatusBar.Ribbon = Me.RibbonControl
        Me.RibbonStatusBar.Size = New System.Drawing.Size(770, 25)
        '
        'ClientPanel
        '
        Me.ClientPanel.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.ClientPanel.Dock = System.Windows.Forms.DockStyle.Fill
        Me.ClientPanel.Location = New System.Drawing.Point(165, 143)
        Me.ClientPanel.Name = "ClientPanel"
        Me.ClientPanel.Size = New System.Drawing.Size(355, 355)
        Me.ClientPanel.TabIndex = 2
        '
        'XrDesignRibbonController1
        '
        Me.XrDesignRibbonController1.RibbonControl = Me.RibbonControl
        Me.XrDesignRibbonController1.RibbonStatusBar = Nothing
        Me.XrDesignRibbonController1.XRDesignDockManager = Me.XrDesignDockManager1
        Me.XrDesignRibbonController1.XRDesignPanel = Me.XrDesignPanel1
        '
        'XrDesignDockManager1
        '
        Me.XrDesignDockManager1.Form = Me
        Me.XrDesignDockManager1.ImageStream = CType(resources.GetObject("XrDesignDockManager1.ImageStream"), DevExpress.Utils.ImageCollectionStreamer)
        Me.XrDesignDockManager1.RootPanels.AddRange(New DevExpress.XtraBars.Docking.DockPanel() {Me.ToolBoxDockPanel1, Me.panelContainer1})
        Me.XrDesignDockManager1.TopZIndexControls.AddRange(New String() {"DevExpress.XtraBars.BarDockControl", "System.Windows.Forms.StatusBar", "DevExpress.XtraBars.Ribbon.RibbonStatusBar", "DevExpress.XtraBars.Ribbon.RibbonControl"})
        Me.XrDesignDockManager1.XRDesignPanel = Me.XrDesignPanel1
        '
        'ToolBoxDockPanel1
        '
        Me.ToolBoxDockPanel1.Controls.Add(Me.ToolBoxDockPanel1_Container)
        Me.ToolBoxDockPanel1.Dock = DevExpress.XtraBars.Docking.DockingStyle.Left
        Me.ToolBoxDockPanel1.ID = New System.Guid("161a5a1a-d9b9-4f06-9ac4-d0c3e507c54f")
        Me.ToolBoxDockPanel1.ImageIndex = 3
        Me.ToolBoxDockPanel1.Location = New System.Drawing.Point(0, 143)
        Me.ToolBoxDockPanel1.Name = "ToolBoxDockPanel1"
        Me.ToolBoxDockPanel1.Size = New System.Drawing.Size(165, 355)
        Me.ToolBoxDockPanel1.Text = "Tool Box"
        Me.ToolBoxDockPanel1.XRDesignPanel = Me.XrDesignPanel1
        '
        'ToolBoxDockPanel1_Container
        '
        Me.ToolBoxDockPanel1_Container.Location = New System.Drawing.Point(3, 25)
        Me.ToolBoxDockPanel1_Container.Name = "ToolBoxDockPanel1_Container"
        Me.ToolBoxDockPanel1_Container.Size = New System.Drawing.Size(159, 327)
        Me.ToolBoxDockPanel1_Container.TabIndex = 0
        '
        'XrDesignPanel1
        '
        Me.XrDesignPanel1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.XrDesignPanel1.Location = New System.Drawing.Point(165, 143)
        Me.XrDesignPanel1.Name = "XrDesignPanel1"
        Me.XrDesignPanel1.Padding = New System.Windows.Forms.Padding(1)
        Me.XrDesignPanel1.Size = New System.Drawing.Size(355, 355)
        Me.XrDesignPanel1.TabIndex = 5
        '
        'panelContainer1
        '
        Me.panelContainer1.Controls.Add(Me.panelContainer2)
        Me.panelContainer1.Controls.Add(Me.PropertyGridDockPanel1)
        Me.panelContainer1.Dock = DevExpress.XtraBars.Docking.DockingStyle.Right
        Me.panelContainer1.ID = New System.Guid("57df528e-c970-4a91-8f6b-6d07a3f7aefc")
        Me.panelContainer1.Location = New System.Drawing.Point(520, 143)
        Me.panelContainer1.Name = "panelContainer1"
        Me.panelContainer1.Size = New System.Drawing.Size(250, 355)
        Me.panelContainer1.Text = "panelContainer1"
        '
        'panelContainer2
        '
        Me.panelContainer2.ActiveChild = Me.FieldListDockPanel1
        Me.panelContainer2.Controls.Add(Me.ReportExplorerDockPanel1)
        Me.panelContainer2.Controls.Add(Me.FieldListDockPanel1)
        Me.panelContainer2.Dock = DevExpress.XtraBars.Docking.DockingStyle.Fill
        Me.panelContainer2.ID = New System.Guid("9fad1049-6441-4489-a099-35339d35221e")
        Me.panelContainer2.Location = New System.Drawing.Point(0, 0)
        Me.panelContainer2.Name = "panelContainer2"
        Me.panelContainer2.Size = New System.Drawing.Size(250, 176)
        Me.panelContainer2.Tabbed = True
        Me.panelContainer2.Text = "panelContainer2"
        '
        'FieldListDockPanel1
        '
        Me.FieldListDockPanel1.Controls.Add(Me.FieldListDockPanel1_Container)
        Me.FieldListDockPanel1.Dock = DevExpress.XtraBars.Docking.DockingStyle.Fill
        Me.FieldListDockPanel1.ID = New System.Guid("faf69838-a93f-4114-83e8-d0d09cc5ce95")
        Me.FieldListDockPanel1.ImageIndex = 0
        Me.FieldListDockPanel1.Location = New System.Drawing.Point(3, 25)
        Me.FieldListDockPanel1.Name = "FieldListDockPanel1"
        Me.FieldListDockPanel1.Size = New System.Drawing.Size(244, 125)
        Me.FieldListDockPanel1.Text = "Field List"
        Me.FieldListDockPanel1.XRDesignPanel = Me.XrDesignPanel1
        '
        'FieldListDockPanel1_Container
        '
        Me.FieldListDockPanel1_Container.Location = New System.Drawing.Point(0, 0)
        Me.FieldListDockPanel1_Container.Name = "FieldListDockPanel1_Container"
        Me.FieldListDockPanel1_Container.Size = New System.Drawing.Size(244, 125)
        Me.FieldListDockPanel1_Container.TabIndex = 0
        '
        'ReportExplorerDockPanel1
        '
        Me.ReportExplorerDockPanel1.Controls.Add(Me.ReportExplorerDockPanel1_Container)
        Me.ReportExplorerDockPanel1.Dock = DevExpress.XtraBars.Docking.DockingStyle.Fill
        Me.ReportExplorerDockPanel1.ID = New System.Guid("fb3ec6cc-3b9b-4b9c-91cf-cff78c1edbf1")
        Me.ReportExplorerDockPanel1.ImageIndex = 2
        Me.ReportExplorerDockPanel1.Location = New System.Drawing.Point(3, 25)
        Me.ReportExplorerDockPanel1.Name = "ReportExplorerDockPanel1"
        Me.ReportExplorerDockPanel1.Size = New System.Drawing.Size(244, 125)
        Me.ReportExplorerDockPanel1.Text = "Report Explorer"
        Me.ReportExplorerDockPanel1.XRDesignPanel = Me.XrDesignPanel1
        '
        'ReportExplorerDockPanel1_Container
        '
        Me.ReportExplorerDockPanel1_Container.Location = New System.Drawing.Point(0, 0)
        Me.ReportExplorerDockPanel1_Container.Name = "ReportExplorerDockPanel1_Container"
        Me.ReportExplorerDockPanel1_Container.Size = New System.Drawing.Size(244, 125)
        Me.ReportExplorerDockPanel1_Container.TabIndex = 0
        '
        'PropertyGridDockPanel1
        '
        Me.PropertyGridDockPanel1.Controls.Add(Me.PropertyGridDockPanel1_Container)
        Me.PropertyGridDockPanel1.Dock = DevExpress.XtraBars.Docking.DockingStyle.Fill
        Me.PropertyGridDockPanel1.ID = New System.Guid("b38d12c3-cd06-4dec-b93d-63a0088e495a")
        Me.PropertyGridDockPanel1.ImageIndex = 1
        Me.PropertyGridDockPanel1.Location = New System.Drawing.Point(0, 176)
        Me.PropertyGridDockPanel1.Name = "PropertyGridDockPanel1"
        Me.PropertyGridDockPanel1.Size = New System.Drawing.Size(250, 179)
        Me.PropertyGridDockPanel1.Text = "Property Grid"
        Me.PropertyGridDockPanel1.XRDesignPanel = Me.XrDesignPanel1
        '
        'PropertyGridDockPanel1_Container
        '
        Me.PropertyGridDockPanel1_Container.Location = New System.Drawing.Point(3, 25)
        Me.PropertyGridDockPanel1_Container.Name = "PropertyGridDockPanel1_Container"
        Me.PropertyGridDockPanel1_Container.Size = New System.Drawing.Size(244, 151)
        Me.PropertyGridDockPanel1_Container.TabIndex = 0
        '
        'frmReport
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(770, 523)
        Me.Controls.Add(Me.XrDesignPanel1)
        Me.Controls.Add(Me.ClientPanel)
        Me.Controls.Add(Me.panelContainer1)
        Me.Controls.Add(Me.ToolBoxDockPanel1)
        Me.Controls.Add(Me.RibbonStatusBar)
        Me.Controls.Add(Me.RibbonControl)
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.Name = "frmReport"
        Me.Ribbon = Me.RibbonControl
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.StatusBar = Me.RibbonStatusBar
        Me.Text = "Report"
        Me.WindowState = System.Windows.Forms.FormWindowState.Maximized
        CType(Me.RecentlyUsedItemsComboBox1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.DesignRepositoryItemComboBox1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ClientPanel, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.XrDesignRibbonController1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.XrDesignDockManager1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ToolBoxDockPanel1.ResumeLayout(False)
        CType(Me.XrDesignPanel1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.panelContainer1.ResumeLayout(False)
        Me.panelContainer2.ResumeLayout(False)
        Me.FieldListDockPanel1.ResumeLayout(False)
        Me.ReportExplorerDockPanel1.ResumeLayout(False)
        Me.PropertyGridDockPanel1.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub
End Class
