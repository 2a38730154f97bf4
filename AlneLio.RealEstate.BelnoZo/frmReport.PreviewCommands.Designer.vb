Partial Class frmReport
    Inherits DevExpress.XtraBars.Ribbon.RibbonForm

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponentPart3()
        Dim SuperToolTip11 As DevExpress.Utils.SuperToolTip = New DevExpress.Utils.SuperToolTip
        Dim ToolTipTitleItem11 As DevExpress.Utils.ToolTipTitleItem = New DevExpress.Utils.ToolTipTitleItem
        Dim ToolTipItem11 As DevExpress.Utils.ToolTipItem = New DevExpress.Utils.ToolTipItem
        Dim SuperToolTip12 As DevExpress.Utils.SuperToolTip = New DevExpress.Utils.SuperToolTip
        Dim ToolTipTitleItem12 As DevExpress.Utils.ToolTipTitleItem = New DevExpress.Utils.ToolTipTitleItem
        Dim ToolTipItem12 As DevExpress.Utils.ToolTipItem = New DevExpress.Utils.ToolTipItem
        Dim SuperToolTip13 As DevExpress.Utils.SuperToolTip = New DevExpress.Utils.SuperToolTip
        Dim ToolTipTitleItem13 As DevExpress.Utils.ToolTipTitleItem = New DevExpress.Utils.ToolTipTitleItem
        Dim ToolTipItem13 As DevExpress.Utils.ToolTipItem = New DevExpress.Utils.ToolTipItem
        Dim SuperToolTip14 As DevExpress.Utils.SuperToolTip = New DevExpress.Utils.SuperToolTip
        Dim ToolTipTitleItem14 As DevExpress.Utils.ToolTipTitleItem = New DevExpress.Utils.ToolTipTitleItem
        Dim ToolTipItem14 As DevExpress.Utils.ToolTipItem = New DevExpress.Utils.ToolTipItem
        Dim SuperToolTip15 As DevExpress.Utils.SuperToolTip = New DevExpress.Utils.SuperToolTip
        Dim ToolTipTitleItem15 As DevExpress.Utils.ToolTipTitleItem = New DevExpress.Utils.ToolTipTitleItem
        Dim ToolTipItem15 As DevExpress.Utils.ToolTipItem = New DevExpress.Utils.ToolTipItem
        Dim SuperToolTip16 As DevExpress.Utils.SuperToolTip = New DevExpress.Utils.SuperToolTip
        Dim ToolTipTitleItem16 As DevExpress.Utils.ToolTipTitleItem = New DevExpress.Utils.ToolTipTitleItem
        Dim ToolTipItem16 As DevExpress.Utils.ToolTipItem = New DevExpress.Utils.ToolTipItem
        Dim SuperToolTip17 As DevExpress.Utils.SuperToolTip = New DevExpress.Utils.SuperToolTip
        Dim ToolTipTitleItem17 As DevExpress.Utils.ToolTipTitleItem = New DevExpress.Utils.ToolTipTitleItem
        Dim ToolTipItem17 As DevExpress.Utils.ToolTipItem = New DevExpress.Utils.ToolTipItem
        Dim SuperToolTip18 As DevExpress.Utils.SuperToolTip = New DevExpress.Utils.SuperToolTip
        Dim ToolTipTitleItem18 As DevExpress.Utils.ToolTipTitleItem = New DevExpress.Utils.ToolTipTitleItem
        Dim ToolTipItem18 As DevExpress.Utils.ToolTipItem = New DevExpress.Utils.ToolTipItem
        Dim SuperToolTip19 As DevExpress.Utils.SuperToolTip = New DevExpress.Utils.SuperToolTip
        Dim ToolTipTitleItem19 As DevExpress.Utils.ToolTipTitleItem = New DevExpress.Utils.ToolTipTitleItem
        Dim ToolTipItem19 As DevExpress.Utils.ToolTipItem = New DevExpress.Utils.ToolTipItem
        Dim SuperToolTip20 As DevExpress.Utils.SuperToolTip = New DevExpress.Utils.SuperToolTip
        Dim ToolTipTitleItem20 As DevExpress.Utils.ToolTipTitleItem = New DevExpress.Utils.ToolTipTitleItem
        Dim ToolTipItem20 As DevExpress.Utils.ToolTipItem = New DevExpress.Utils.ToolTipItem
        Dim SuperToolTip21 As DevExpress.Utils.SuperToolTip = New DevExpress.Utils.SuperToolTip
        Dim ToolTipTitleItem21 As DevExpress.Utils.ToolTipTitleItem = New DevExpress.Utils.ToolTipTitleItem
        Dim ToolTipItem21 As DevExpress.Utils.ToolTipItem = New DevExpress.Utils.ToolTipItem
        Dim SuperToolTip22 As DevExpress.Utils.SuperToolTip = New DevExpress.Utils.SuperToolTip
        Dim ToolTipTitleItem22 As DevExpress.Utils.ToolTipTitleItem = New DevExpress.Utils.ToolTipTitleItem
        Dim ToolTipItem22 As DevExpress.Utils.ToolTipItem = New DevExpress.Utils.ToolTipItem
        Dim SuperToolTip23 As DevExpress.Utils.SuperToolTip = New DevExpress.Utils.SuperToolTip
        Dim ToolTipTitleItem23 As DevExpress.Utils.ToolTipTitleItem = New DevExpress.Utils.ToolTipTitleItem
        Dim ToolTipItem23 As DevExpress.Utils.ToolTipItem = New DevExpress.Utils.ToolTipItem
        Dim SuperToolTip24 As DevExpress.Utils.SuperToolTip = New DevExpress.Utils.SuperToolTip
        Dim ToolTipTitleItem24 As DevExpress.Utils.ToolTipTitleItem = New DevExpress.Utils.ToolTipTitleItem
        Dim ToolTipItem24 As DevExpress.Utils.ToolTipItem = New DevExpress.Utils.ToolTipItem
        Dim SuperToolTip25 As DevExpress.Utils.SuperToolTip = New DevExpress.Utils.SuperToolTip
        Dim ToolTipTitleItem25 As DevExpress.Utils.ToolTipTitleItem = New DevExpress.Utils.ToolTipTitleItem
        Dim ToolTipItem25 As DevExpress.Utils.ToolTipItem = New DevExpress.Utils.ToolTipItem
        Dim SuperToolTip26 As DevExpress.Utils.SuperToolTip = New DevExpress.Utils.SuperToolTip
        Dim ToolTipTitleItem26 As DevExpress.Utils.ToolTipTitleItem = New DevExpress.Utils.ToolTipTitleItem
        Dim ToolTipItem26 As DevExpress.Utils.ToolTipItem = New DevExpress.Utils.ToolTipItem
        Dim SuperToolTip27 As DevExpress.Utils.SuperToolTip = New DevExpress.Utils.SuperToolTip
        Dim ToolTipTitleItem27 As DevExpress.Utils.ToolTipTitleItem = New DevExpress.Utils.ToolTipTitleItem
        Dim ToolTipItem27 As DevExpress.Utils.ToolTipItem = New DevExpress.Utils.ToolTipItem
        Dim SuperToolTip28 As DevExpress.Utils.SuperToolTip = New DevExpress.Utils.SuperToolTip
        Dim ToolTipTitleItem28 As DevExpress.Utils.ToolTipTitleItem = New DevExpress.Utils.ToolTipTitleItem
        Dim ToolTipItem28 As DevExpress.Utils.ToolTipItem = New DevExpress.Utils.ToolTipItem
        Dim SuperToolTip29 As DevExpress.Utils.SuperToolTip = New DevExpress.Utils.SuperToolTip
        Dim ToolTipTitleItem29 As DevExpress.Utils.ToolTipTitleItem = New DevExpress.Utils.ToolTipTitleItem
        Dim ToolTipItem29 As DevExpress.Utils.ToolTipItem = New DevExpress.Utils.ToolTipItem
        Dim SuperToolTip30 As DevExpress.Utils.SuperToolTip = New DevExpress.Utils.SuperToolTip
        Dim ToolTipTitleItem30 As DevExpress.Utils.ToolTipTitleItem = New DevExpress.Utils.ToolTipTitleItem
        Dim ToolTipItem30 As DevExpress.Utils.ToolTipItem = New DevExpress.Utils.ToolTipItem
        Dim SuperToolTip31 As DevExpress.Utils.SuperToolTip = New DevExpress.Utils.SuperToolTip
        Dim ToolTipTitleItem31 As DevExpress.Utils.ToolTipTitleItem = New DevExpress.Utils.ToolTipTitleItem
        Dim ToolTipItem31 As DevExpress.Utils.ToolTipItem = New DevExpress.Utils.ToolTipItem
        Dim SuperToolTip32 As DevExpress.Utils.SuperToolTip = New DevExpress.Utils.SuperToolTip
        Dim ToolTipTitleItem32 As DevExpress.Utils.ToolTipTitleItem = New DevExpress.Utils.ToolTipTitleItem
        Dim ToolTipItem32 As DevExpress.Utils.ToolTipItem = New DevExpress.Utils.ToolTipItem
        Dim SuperToolTip33 As DevExpress.Utils.SuperToolTip = New DevExpress.Utils.SuperToolTip
        Dim ToolTipTitleItem33 As DevExpress.Utils.ToolTipTitleItem = New DevExpress.Utils.ToolTipTitleItem
        Dim ToolTipItem33 As DevExpress.Utils.ToolTipItem = New DevExpress.Utils.ToolTipItem
        Dim SuperToolTip34 As DevExpress.Utils.SuperToolTip = New DevExpress.Utils.SuperToolTip
        Dim ToolTipTitleItem34 As DevExpress.Utils.ToolTipTitleItem = New DevExpress.Utils.ToolTipTitleItem
        Dim ToolTipItem34 As DevExpress.Utils.ToolTipItem = New DevExpress.Utils.ToolTipItem
        Dim SuperToolTip35 As DevExpress.Utils.SuperToolTip = New DevExpress.Utils.SuperToolTip
        Dim ToolTipTitleItem35 As DevExpress.Utils.ToolTipTitleItem = New DevExpress.Utils.ToolTipTitleItem
        Dim ToolTipItem35 As DevExpress.Utils.ToolTipItem = New DevExpress.Utils.ToolTipItem
        Dim SuperToolTip36 As DevExpress.Utils.SuperToolTip = New DevExpress.Utils.SuperToolTip
        Dim ToolTipTitleItem36 As DevExpress.Utils.ToolTipTitleItem = New DevExpress.Utils.ToolTipTitleItem
        Dim ToolTipItem36 As DevExpress.Utils.ToolTipItem = New DevExpress.Utils.ToolTipItem
        Dim SuperToolTip37 As DevExpress.Utils.SuperToolTip = New DevExpress.Utils.SuperToolTip
        Dim ToolTipTitleItem37 As DevExpress.Utils.ToolTipTitleItem = New DevExpress.Utils.ToolTipTitleItem
        Dim ToolTipItem37 As DevExpress.Utils.ToolTipItem = New DevExpress.Utils.ToolTipItem
        Dim SuperToolTip38 As DevExpress.Utils.SuperToolTip = New DevExpress.Utils.SuperToolTip
        Dim ToolTipTitleItem38 As DevExpress.Utils.ToolTipTitleItem = New DevExpress.Utils.ToolTipTitleItem
        Dim ToolTipItem38 As DevExpress.Utils.ToolTipItem = New DevExpress.Utils.ToolTipItem
        Dim SuperToolTip39 As DevExpress.Utils.SuperToolTip = New DevExpress.Utils.SuperToolTip
        Dim ToolTipTitleItem39 As DevExpress.Utils.ToolTipTitleItem = New DevExpress.Utils.ToolTipTitleItem
        Dim ToolTipItem39 As DevExpress.Utils.ToolTipItem = New DevExpress.Utils.ToolTipItem
        Dim SuperToolTip40 As DevExpress.Utils.SuperToolTip = New DevExpress.Utils.SuperToolTip
        Dim ToolTipTitleItem40 As DevExpress.Utils.ToolTipTitleItem = New DevExpress.Utils.ToolTipTitleItem
        Dim ToolTipItem40 As DevExpress.Utils.ToolTipItem = New DevExpress.Utils.ToolTipItem
        Dim SuperToolTip41 As DevExpress.Utils.SuperToolTip = New DevExpress.Utils.SuperToolTip
        Dim ToolTipTitleItem41 As DevExpress.Utils.ToolTipTitleItem = New DevExpress.Utils.ToolTipTitleItem
        Dim ToolTipItem41 As DevExpress.Utils.ToolTipItem = New DevExpress.Utils.ToolTipItem
        Dim SuperToolTip42 As DevExpress.Utils.SuperToolTip = New DevExpress.Utils.SuperToolTip
        Dim ToolTipTitleItem42 As DevExpress.Utils.ToolTipTitleItem = New DevExpress.Utils.ToolTipTitleItem
        Dim ToolTipItem42 As DevExpress.Utils.ToolTipItem = New DevExpress.Utils.ToolTipItem
        Dim SuperToolTip43 As DevExpress.Utils.SuperToolTip = New DevExpress.Utils.SuperToolTip
        Dim ToolTipTitleItem43 As DevExpress.Utils.ToolTipTitleItem = New DevExpress.Utils.ToolTipTitleItem
        Dim ToolTipItem43 As DevExpress.Utils.ToolTipItem = New DevExpress.Utils.ToolTipItem
        Dim SuperToolTip44 As DevExpress.Utils.SuperToolTip = New DevExpress.Utils.SuperToolTip
        Dim ToolTipTitleItem44 As DevExpress.Utils.ToolTipTitleItem = New DevExpress.Utils.ToolTipTitleItem
        Dim ToolTipItem44 As DevExpress.Utils.ToolTipItem = New DevExpress.Utils.ToolTipItem
        '
        'PrintPreviewBarItem3
        '
        Me.PrintPreviewBarItem3.Caption = "Options"
        Me.PrintPreviewBarItem3.Command = DevExpress.XtraPrinting.PrintingSystemCommand.Customize
        Me.PrintPreviewBarItem3.Description = Nothing
        Me.PrintPreviewBarItem3.Enabled = False
        Me.PrintPreviewBarItem3.Glyph = PrintRibbonControllerResources.RibbonPrintPreview_Customize
        Me.PrintPreviewBarItem3.Id = 2
        Me.PrintPreviewBarItem3.LargeGlyph = PrintRibbonControllerResources.RibbonPrintPreview_CustomizeLarge
        Me.PrintPreviewBarItem3.Name = "PrintPreviewBarItem3"
        SuperToolTip11.FixedTooltipWidth = True
        ToolTipTitleItem11.Text = "Options"
        ToolTipItem11.LeftIndent = 6
        ToolTipItem11.Text = "Open the Printable Component Editor dialog, in which you can change printing opti" & _
            "ons."
        SuperToolTip11.Items.Add(ToolTipTitleItem11)
        SuperToolTip11.Items.Add(ToolTipItem11)
        SuperToolTip11.MaxWidth = 210
        Me.PrintPreviewBarItem3.SuperTip = SuperToolTip11
        '
        'PrintPreviewBarItem4
        '
        Me.PrintPreviewBarItem4.ButtonStyle = DevExpress.XtraBars.BarButtonStyle.Check
        Me.PrintPreviewBarItem4.Caption = "Print"
        Me.PrintPreviewBarItem4.Command = DevExpress.XtraPrinting.PrintingSystemCommand.Print
        Me.PrintPreviewBarItem4.Description = Nothing
        Me.PrintPreviewBarItem4.Enabled = False
        Me.PrintPreviewBarItem4.Glyph = PrintRibbonControllerResources.RibbonPrintPreview_Print
        Me.PrintPreviewBarItem4.Id = 3
        Me.PrintPreviewBarItem4.LargeGlyph = PrintRibbonControllerResources.RibbonPrintPreview_PrintLarge
        Me.PrintPreviewBarItem4.Name = "PrintPreviewBarItem4"
        SuperToolTip12.FixedTooltipWidth = True
        ToolTipTitleItem12.Text = "Print (Ctrl+P)"
        ToolTipItem12.LeftIndent = 6
        ToolTipItem12.Text = "Select a printer, number of copies and other printing options before printing."
        SuperToolTip12.Items.Add(ToolTipTitleItem12)
        SuperToolTip12.Items.Add(ToolTipItem12)
        SuperToolTip12.MaxWidth = 210
        Me.PrintPreviewBarItem4.SuperTip = SuperToolTip12
        '
        'PrintPreviewBarItem5
        '
        Me.PrintPreviewBarItem5.Caption = "Quick Print"
        Me.PrintPreviewBarItem5.Command = DevExpress.XtraPrinting.PrintingSystemCommand.PrintDirect
        Me.PrintPreviewBarItem5.Description = Nothing
        Me.PrintPreviewBarItem5.Enabled = False
        Me.PrintPreviewBarItem5.Glyph = PrintRibbonControllerResources.RibbonPrintPreview_PrintDirect
        Me.PrintPreviewBarItem5.Id = 4
        Me.PrintPreviewBarItem5.LargeGlyph = PrintRibbonControllerResources.RibbonPrintPreview_PrintDirectLarge
        Me.PrintPreviewBarItem5.Name = "PrintPreviewBarItem5"
        SuperToolTip13.FixedTooltipWidth = True
        ToolTipTitleItem13.Text = "Quick Print"
        ToolTipItem13.LeftIndent = 6
        ToolTipItem13.Text = "Send the document directly to the default printer without making changes."
        SuperToolTip13.Items.Add(ToolTipTitleItem13)
        SuperToolTip13.Items.Add(ToolTipItem13)
        SuperToolTip13.MaxWidth = 210
        Me.PrintPreviewBarItem5.SuperTip = SuperToolTip13
        '
        'PrintPreviewBarItem6
        '
        Me.PrintPreviewBarItem6.ButtonStyle = DevExpress.XtraBars.BarButtonStyle.Check
        Me.PrintPreviewBarItem6.Caption = "Custom Margins..."
        Me.PrintPreviewBarItem6.Command = DevExpress.XtraPrinting.PrintingSystemCommand.PageSetup
        Me.PrintPreviewBarItem6.Description = Nothing
        Me.PrintPreviewBarItem6.Enabled = False
        Me.PrintPreviewBarItem6.Id = 5
        Me.PrintPreviewBarItem6.Name = "PrintPreviewBarItem6"
        SuperToolTip14.FixedTooltipWidth = True
        ToolTipTitleItem14.Text = "Page Setup"
        ToolTipItem14.LeftIndent = 6
        ToolTipItem14.Text = "Show the Page Setup dialog."
        SuperToolTip14.Items.Add(ToolTipTitleItem14)
        SuperToolTip14.Items.Add(ToolTipItem14)
        SuperToolTip14.MaxWidth = 210
        Me.PrintPreviewBarItem6.SuperTip = SuperToolTip14
        '
        'PrintPreviewBarItem7
        '
        Me.PrintPreviewBarItem7.Caption = "Header/Footer"
        Me.PrintPreviewBarItem7.Command = DevExpress.XtraPrinting.PrintingSystemCommand.EditPageHF
        Me.PrintPreviewBarItem7.Description = Nothing
        Me.PrintPreviewBarItem7.Enabled = False
        Me.PrintPreviewBarItem7.Glyph = PrintRibbonControllerResources.RibbonPrintPreview_EditPageHF
        Me.PrintPreviewBarItem7.Id = 6
        Me.PrintPreviewBarItem7.LargeGlyph = PrintRibbonControllerResources.RibbonPrintPreview_EditPageHFLarge
        Me.PrintPreviewBarItem7.Name = "PrintPreviewBarItem7"
        SuperToolTip15.FixedTooltipWidth = True
        ToolTipTitleItem15.Text = "Header and Footer"
        ToolTipItem15.LeftIndent = 6
        ToolTipItem15.Text = "Edit the header and footer of the document."
        SuperToolTip15.Items.Add(ToolTipTitleItem15)
        SuperToolTip15.Items.Add(ToolTipItem15)
        SuperToolTip15.MaxWidth = 210
        Me.PrintPreviewBarItem7.SuperTip = SuperToolTip15
        '
        'PrintPreviewBarItem8
        '
        Me.PrintPreviewBarItem8.ButtonStyle = DevExpress.XtraBars.BarButtonStyle.DropDown
        Me.PrintPreviewBarItem8.Caption = "Scale"
        Me.PrintPreviewBarItem8.Command = DevExpress.XtraPrinting.PrintingSystemCommand.Scale
        Me.PrintPreviewBarItem8.Description = Nothing
        Me.PrintPreviewBarItem8.Enabled = False
        Me.PrintPreviewBarItem8.Glyph = PrintRibbonControllerResources.RibbonPrintPreview_Scale
        Me.PrintPreviewBarItem8.Id = 7
        Me.PrintPreviewBarItem8.LargeGlyph = PrintRibbonControllerResources.RibbonPrintPreview_ScaleLarge
        Me.PrintPreviewBarItem8.Name = "PrintPreviewBarItem8"
        SuperToolTip16.FixedTooltipWidth = True
        ToolTipTitleItem16.Text = "Scale"
        ToolTipItem16.LeftIndent = 6
        ToolTipItem16.Text = "Stretch or shrink the printed output to a percentage of its actual size."
        SuperToolTip16.Items.Add(ToolTipTitleItem16)
        SuperToolTip16.Items.Add(ToolTipItem16)
        SuperToolTip16.MaxWidth = 210
        Me.PrintPreviewBarItem8.SuperTip = SuperToolTip16
        '
        'PrintPreviewBarItem9
        '
        Me.PrintPreviewBarItem9.ButtonStyle = DevExpress.XtraBars.BarButtonStyle.Check
        Me.PrintPreviewBarItem9.Caption = "Pointer"
        Me.PrintPreviewBarItem9.Command = DevExpress.XtraPrinting.PrintingSystemCommand.Pointer
        Me.PrintPreviewBarItem9.Description = Nothing
        Me.PrintPreviewBarItem9.Enabled = False
        Me.PrintPreviewBarItem9.Glyph = PrintRibbonControllerResources.RibbonPrintPreview_Pointer
        Me.PrintPreviewBarItem9.GroupIndex = 1
        Me.PrintPreviewBarItem9.Id = 8
        Me.PrintPreviewBarItem9.Name = "PrintPreviewBarItem9"
        Me.PrintPreviewBarItem9.RibbonStyle = DevExpress.XtraBars.Ribbon.RibbonItemStyles.SmallWithoutText
        SuperToolTip17.FixedTooltipWidth = True
        ToolTipTitleItem17.Text = "Mouse Pointer"
        ToolTipItem17.LeftIndent = 6
        ToolTipItem17.Text = "Show the mouse pointer."
        SuperToolTip17.Items.Add(ToolTipTitleItem17)
        SuperToolTip17.Items.Add(ToolTipItem17)
        SuperToolTip17.MaxWidth = 210
        Me.PrintPreviewBarItem9.SuperTip = SuperToolTip17
        '
        'PrintPreviewBarItem10
        '
        Me.PrintPreviewBarItem10.ButtonStyle = DevExpress.XtraBars.BarButtonStyle.Check
        Me.PrintPreviewBarItem10.Caption = "Hand Tool"
        Me.PrintPreviewBarItem10.Command = DevExpress.XtraPrinting.PrintingSystemCommand.HandTool
        Me.PrintPreviewBarItem10.Description = Nothing
        Me.PrintPreviewBarItem10.Enabled = False
        Me.PrintPreviewBarItem10.Glyph = PrintRibbonControllerResources.RibbonPrintPreview_HandTool
        Me.PrintPreviewBarItem10.GroupIndex = 1
        Me.PrintPreviewBarItem10.Id = 9
        Me.PrintPreviewBarItem10.Name = "PrintPreviewBarItem10"
        Me.PrintPreviewBarItem10.RibbonStyle = DevExpress.XtraBars.Ribbon.RibbonItemStyles.SmallWithoutText
        SuperToolTip18.FixedTooltipWidth = True
        ToolTipTitleItem18.Text = "Hand Tool"
        ToolTipItem18.LeftIndent = 6
        ToolTipItem18.Text = "Invoke the Hand tool to manually scroll through pages."
        SuperToolTip18.Items.Add(ToolTipTitleItem18)
        SuperToolTip18.Items.Add(ToolTipItem18)
        SuperToolTip18.MaxWidth = 210
        Me.PrintPreviewBarItem10.SuperTip = SuperToolTip18
        '
        'PrintPreviewBarItem11
        '
        Me.PrintPreviewBarItem11.ButtonStyle = DevExpress.XtraBars.BarButtonStyle.Check
        Me.PrintPreviewBarItem11.Caption = "Magnifier"
        Me.PrintPreviewBarItem11.Command = DevExpress.XtraPrinting.PrintingSystemCommand.Magnifier
        Me.PrintPreviewBarItem11.Description = Nothing
        Me.PrintPreviewBarItem11.Enabled = False
        Me.PrintPreviewBarItem11.Glyph = PrintRibbonControllerResources.RibbonPrintPreview_Magnifier
        Me.PrintPreviewBarItem11.GroupIndex = 1
        Me.PrintPreviewBarItem11.Id = 10
        Me.PrintPreviewBarItem11.Name = "PrintPreviewBarItem11"
        Me.PrintPreviewBarItem11.RibbonStyle = DevExpress.XtraBars.Ribbon.RibbonItemStyles.SmallWithoutText
        SuperToolTip19.FixedTooltipWidth = True
        ToolTipTitleItem19.Text = "Magnifier"
        ToolTipItem19.LeftIndent = 6
        ToolTipItem19.Text = "Invoke the Magnifier tool." & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "Clicking onc" & _
            "e on a document zooms it so that a single page becomes entirely visible, while cl" & _
            "icking another time zooms it to 100% of the normal size."
        SuperToolTip19.Items.Add(ToolTipTitleItem19)
        SuperToolTip19.Items.Add(ToolTipItem19)
        SuperToolTip19.MaxWidth = 210
        Me.PrintPreviewBarItem11.SuperTip = SuperToolTip19
        '
        'PrintPreviewBarItem12
        '
        Me.PrintPreviewBarItem12.Caption = "Zoom Out"
        Me.PrintPreviewBarItem12.Command = DevExpress.XtraPrinting.PrintingSystemCommand.ZoomOut
        Me.PrintPreviewBarItem12.Description = Nothing
        Me.PrintPreviewBarItem12.Enabled = False
        Me.PrintPreviewBarItem12.Glyph = PrintRibbonControllerResources.RibbonPrintPreview_ZoomOut
        Me.PrintPreviewBarItem12.Id = 11
        Me.PrintPreviewBarItem12.LargeGlyph = PrintRibbonControllerResources.RibbonPrintPreview_ZoomOutLarge
        Me.PrintPreviewBarItem12.Name = "PrintPreviewBarItem12"
        SuperToolTip20.FixedTooltipWidth = True
        ToolTipTitleItem20.Text = "Zoom Out"
        ToolTipItem20.LeftIndent = 6
        ToolTipItem20.Text = "Zoom out to see more of the page at a reduced size."
        SuperToolTip20.Items.Add(ToolTipTitleItem20)
        SuperToolTip20.Items.Add(ToolTipItem20)
        SuperToolTip20.MaxWidth = 210
        Me.PrintPreviewBarItem12.SuperTip = SuperToolTip20
        '
        'PrintPreviewBarItem13
        '
        Me.PrintPreviewBarItem13.Caption = "Zoom In"
        Me.PrintPreviewBarItem13.Command = DevExpress.XtraPrinting.PrintingSystemCommand.ZoomIn
        Me.PrintPreviewBarItem13.Description = Nothing
        Me.PrintPreviewBarItem13.Enabled = False
        Me.PrintPreviewBarItem13.Glyph = PrintRibbonControllerResources.RibbonPrintPreview_ZoomIn
        Me.PrintPreviewBarItem13.Id = 12
        Me.PrintPreviewBarItem13.LargeGlyph = PrintRibbonControllerResources.RibbonPrintPreview_ZoomInLarge
        Me.PrintPreviewBarItem13.Name = "PrintPreviewBarItem13"
        SuperToolTip21.FixedTooltipWidth = True
        ToolTipTitleItem21.Text = "Zoom In"
        ToolTipItem21.LeftIndent = 6
        ToolTipItem21.Text = "Zoom in to get a close-up view of the document."
        SuperToolTip21.Items.Add(ToolTipTitleItem21)
        SuperToolTip21.Items.Add(ToolTipItem21)
        SuperToolTip21.MaxWidth = 210
        Me.PrintPreviewBarItem13.SuperTip = SuperToolTip21
        '
        'PrintPreviewBarItem14
        '
        Me.PrintPreviewBarItem14.ButtonStyle = DevExpress.XtraBars.BarButtonStyle.DropDown
        Me.PrintPreviewBarItem14.Caption = "Zoom"
        Me.PrintPreviewBarItem14.Command = DevExpress.XtraPrinting.PrintingSystemCommand.Zoom
        Me.PrintPreviewBarItem14.Description = Nothing
        Me.PrintPreviewBarItem14.Enabled = False
        Me.PrintPreviewBarItem14.Glyph = PrintRibbonControllerResources.RibbonPrintPreview_Zoom
        Me.PrintPreviewBarItem14.Id = 13
        Me.PrintPreviewBarItem14.LargeGlyph = PrintRibbonControllerResources.RibbonPrintPreview_ZoomLarge
        Me.PrintPreviewBarItem14.Name = "PrintPreviewBarItem14"
        SuperToolTip22.FixedTooltipWidth = True
        ToolTipTitleItem22.Text = "Zoom"
        ToolTipItem22.LeftIndent = 6
        ToolTipItem22.Text = "Change the zoom level of the document preview."
        SuperToolTip22.Items.Add(ToolTipTitleItem22)
        SuperToolTip22.Items.Add(ToolTipItem22)
        SuperToolTip22.MaxWidth = 210
        Me.PrintPreviewBarItem14.SuperTip = SuperToolTip22
        '
        'PrintPreviewBarItem15
        '
        Me.PrintPreviewBarItem15.Caption = "First Page"
        Me.PrintPreviewBarItem15.Command = DevExpress.XtraPrinting.PrintingSystemCommand.ShowFirstPage
        Me.PrintPreviewBarItem15.Description = Nothing
        Me.PrintPreviewBarItem15.Enabled = False
        Me.PrintPreviewBarItem15.Glyph = PrintRibbonControllerResources.RibbonPrintPreview_ShowFirstPage
        Me.PrintPreviewBarItem15.Id = 14
        Me.PrintPreviewBarItem15.LargeGlyph = PrintRibbonControllerResources.RibbonPrintPreview_ShowFirstPageLarge
        Me.PrintPreviewBarItem15.Name = "PrintPreviewBarItem15"
        SuperToolTip23.FixedTooltipWidth = True
        ToolTipTitleItem23.Text = "First Page (Ctrl+Home)"
        ToolTipItem23.LeftIndent = 6
        ToolTipItem23.Text = "Navigate to the first page of the document."
        SuperToolTip23.Items.Add(ToolTipTitleItem23)
        SuperToolTip23.Items.Add(ToolTipItem23)
        SuperToolTip23.MaxWidth = 210
        Me.PrintPreviewBarItem15.SuperTip = SuperToolTip23
        '
        'PrintPreviewBarItem16
        '
        Me.PrintPreviewBarItem16.Caption = "Previous Page"
        Me.PrintPreviewBarItem16.Command = DevExpress.XtraPrinting.PrintingSystemCommand.ShowPrevPage
        Me.PrintPreviewBarItem16.Description = Nothing
        Me.PrintPreviewBarItem16.Enabled = False
        Me.PrintPreviewBarItem16.Glyph = PrintRibbonControllerResources.RibbonPrintPreview_ShowPrevPage
        Me.PrintPreviewBarItem16.Id = 15
        Me.PrintPreviewBarItem16.LargeGlyph = PrintRibbonControllerResources.RibbonPrintPreview_ShowPrevPageLarge
        Me.PrintPreviewBarItem16.Name = "PrintPreviewBarItem16"
        SuperToolTip24.FixedTooltipWidth = True
        ToolTipTitleItem24.Text = "Previous Page (PageUp)"
        ToolTipItem24.LeftIndent = 6
        ToolTipItem24.Text = "Navigate to the previous page of the document."
        SuperToolTip24.Items.Add(ToolTipTitleItem24)
        SuperToolTip24.Items.Add(ToolTipItem24)
        SuperToolTip24.MaxWidth = 210
        Me.PrintPreviewBarItem16.SuperTip = SuperToolTip24
        '
        'PrintPreviewBarItem17
        '
        Me.PrintPreviewBarItem17.Caption = "Next  Page "
        Me.PrintPreviewBarItem17.Command = DevExpress.XtraPrinting.PrintingSystemCommand.ShowNextPage
        Me.PrintPreviewBarItem17.Description = Nothing
        Me.PrintPreviewBarItem17.Enabled = False
        Me.PrintPreviewBarItem17.Glyph = PrintRibbonControllerResources.RibbonPrintPreview_ShowNextPage
        Me.PrintPreviewBarItem17.Id = 16
        Me.PrintPreviewBarItem17.LargeGlyph = PrintRibbonControllerResources.RibbonPrintPreview_ShowNextPageLarge
        Me.PrintPreviewBarItem17.Name = "PrintPreviewBarItem17"
        SuperToolTip25.FixedTooltipWidth = True
        ToolTipTitleItem25.Text = "Next Page (PageDown)"
        ToolTipItem25.LeftIndent = 6
        ToolTipItem25.Text = "Navigate to the next page of the document."
        SuperToolTip25.Items.Add(ToolTipTitleItem25)
        SuperToolTip25.Items.Add(ToolTipItem25)
        SuperToolTip25.MaxWidth = 210
        Me.PrintPreviewBarItem17.SuperTip = SuperToolTip25
        '
        'PrintPreviewBarItem18
        '
        Me.PrintPreviewBarItem18.Caption = "Last  Page "
        Me.PrintPreviewBarItem18.Command = DevExpress.XtraPrinting.PrintingSystemCommand.ShowLastPage
        Me.PrintPreviewBarItem18.Description = Nothing
        Me.PrintPreviewBarItem18.Enabled = False
        Me.PrintPreviewBarItem18.Glyph = PrintRibbonControllerResources.RibbonPrintPreview_ShowLastPage
        Me.PrintPreviewBarItem18.Id = 17
        Me.PrintPreviewBarItem18.LargeGlyph = PrintRibbonControllerResources.RibbonPrintPreview_ShowLastPageLarge
        Me.PrintPreviewBarItem18.Name = "PrintPreviewBarItem18"
        SuperToolTip26.FixedTooltipWidth = True
        ToolTipTitleItem26.Text = "Last Page (Ctrl+End)"
        ToolTipItem26.LeftIndent = 6
        ToolTipItem26.Text = "Navigate to the last page of the document."
        SuperToolTip26.Items.Add(ToolTipTitleItem26)
        SuperToolTip26.Items.Add(ToolTipItem26)
        SuperToolTip26.MaxWidth = 210
        Me.PrintPreviewBarItem18.SuperTip = SuperToolTip26
        '
        'PrintPreviewBarItem19
        '
        Me.PrintPreviewBarItem19.ButtonStyle = DevExpress.XtraBars.BarButtonStyle.DropDown
        Me.PrintPreviewBarItem19.Caption = "Many Pages"
        Me.PrintPreviewBarItem19.Command = DevExpress.XtraPrinting.PrintingSystemCommand.MultiplePages
        Me.PrintPreviewBarItem19.Description = Nothing
        Me.PrintPreviewBarItem19.Enabled = False
        Me.PrintPreviewBarItem19.Glyph = PrintRibbonControllerResources.RibbonPrintPreview_MultiplePages
        Me.PrintPreviewBarItem19.Id = 18
        Me.PrintPreviewBarItem19.LargeGlyph = PrintRibbonControllerResources.RibbonPrintPreview_MultiplePagesLarge
        Me.PrintPreviewBarItem19.Name = "PrintPreviewBarItem19"
        SuperToolTip27.FixedTooltipWidth = True
        ToolTipTitleItem27.Text = "View Many Pages"
        ToolTipItem27.LeftIndent = 6
        ToolTipItem27.Text = "Choose the page layout to arrange the document pages in preview."
        SuperToolTip27.Items.Add(ToolTipTitleItem27)
        SuperToolTip27.Items.Add(ToolTipItem27)
        SuperToolTip27.MaxWidth = 210
        Me.PrintPreviewBarItem19.SuperTip = SuperToolTip27
        '
        'PrintPreviewBarItem20
        '
        Me.PrintPreviewBarItem20.ButtonStyle = DevExpress.XtraBars.BarButtonStyle.DropDown
        Me.PrintPreviewBarItem20.Caption = "Page Color"
        Me.PrintPreviewBarItem20.Command = DevExpress.XtraPrinting.PrintingSystemCommand.FillBackground
        Me.PrintPreviewBarItem20.Description = Nothing
        Me.PrintPreviewBarItem20.Enabled = False
        Me.PrintPreviewBarItem20.Glyph = PrintRibbonControllerResources.RibbonPrintPreview_FillBackground
        Me.PrintPreviewBarItem20.Id = 19
        Me.PrintPreviewBarItem20.LargeGlyph = PrintRibbonControllerResources.RibbonPrintPreview_FillBackgroundLarge
        Me.PrintPreviewBarItem20.Name = "PrintPreviewBarItem20"
        SuperToolTip28.FixedTooltipWidth = True
        ToolTipTitleItem28.Text = "Background Color"
        ToolTipItem28.LeftIndent = 6
        ToolTipItem28.Text = "Choose a color for the background of the document pages."
        SuperToolTip28.Items.Add(ToolTipTitleItem28)
        SuperToolTip28.Items.Add(ToolTipItem28)
        SuperToolTip28.MaxWidth = 210
        Me.PrintPreviewBarItem20.SuperTip = SuperToolTip28
        '
        'PrintPreviewBarItem21
        '
        Me.PrintPreviewBarItem21.Caption = "Watermark"
        Me.PrintPreviewBarItem21.Command = DevExpress.XtraPrinting.PrintingSystemCommand.Watermark
        Me.PrintPreviewBarItem21.Description = Nothing
        Me.PrintPreviewBarItem21.Enabled = False
        Me.PrintPreviewBarItem21.Glyph = PrintRibbonControllerResources.RibbonPrintPreview_Watermark
        Me.PrintPreviewBarItem21.Id = 20
        Me.PrintPreviewBarItem21.LargeGlyph = PrintRibbonControllerResources.RibbonPrintPreview_WatermarkLarge
        Me.PrintPreviewBarItem21.Name = "PrintPreviewBarItem21"
        SuperToolTip29.FixedTooltipWidth = True
        ToolTipTitleItem29.Text = "Watermark"
        ToolTipItem29.LeftIndent = 6
        ToolTipItem29.Text = "Insert ghosted text or image behind the content of a page." & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "This is often " & _
            "used to indicate that a document is to be treated specially."
        SuperToolTip29.Items.Add(ToolTipTitleItem29)
        SuperToolTip29.Items.Add(ToolTipItem29)
        SuperToolTip29.MaxWidth = 210
        Me.PrintPreviewBarItem21.SuperTip = SuperToolTip29
        '
        'PrintPreviewBarItem22
        '
        Me.PrintPreviewBarItem22.ButtonStyle = DevExpress.XtraBars.BarButtonStyle.DropDown
        Me.PrintPreviewBarItem22.Caption = "Export To"
        Me.PrintPreviewBarItem22.Command = DevExpress.XtraPrinting.PrintingSystemCommand.ExportFile
        Me.PrintPreviewBarItem22.Description = Nothing
        Me.PrintPreviewBarItem22.Enabled = False
        Me.PrintPreviewBarItem22.Glyph = PrintRibbonControllerResources.RibbonPrintPreview_ExportFile
        Me.PrintPreviewBarItem22.Id = 21
        Me.PrintPreviewBarItem22.LargeGlyph = PrintRibbonControllerResources.RibbonPrintPreview_ExportFileLarge
        Me.PrintPreviewBarItem22.Name = "PrintPreviewBarItem22"
        SuperToolTip30.FixedTooltipWidth = True
        ToolTipTitleItem30.Text = "Export To..."
        ToolTipItem30.LeftIndent = 6
        ToolTipItem30.Text = "Export the current document in one of the available formats, and save it to the f" & _
            "ile on a disk."
        SuperToolTip30.Items.Add(ToolTipTitleItem30)
        SuperToolTip30.Items.Add(ToolTipItem30)
        SuperToolTip30.MaxWidth = 210
        Me.PrintPreviewBarItem22.SuperTip = SuperToolTip30
        '
        'PrintPreviewBarItem23
        '
        Me.PrintPreviewBarItem23.ButtonStyle = DevExpress.XtraBars.BarButtonStyle.DropDown
        Me.PrintPreviewBarItem23.Caption = "E-Mail As"
        Me.PrintPreviewBarItem23.Command = DevExpress.XtraPrinting.PrintingSystemCommand.SendFile
        Me.PrintPreviewBarItem23.Description = Nothing
        Me.PrintPreviewBarItem23.Enabled = False
        Me.PrintPreviewBarItem23.Glyph = PrintRibbonControllerResources.RibbonPrintPreview_SendFile
        Me.PrintPreviewBarItem23.Id = 22
        Me.PrintPreviewBarItem23.LargeGlyph = PrintRibbonControllerResources.RibbonPrintPreview_SendFileLarge
        Me.PrintPreviewBarItem23.Name = "PrintPreviewBarItem23"
        SuperToolTip31.FixedTooltipWidth = True
        ToolTipTitleItem31.Text = "E-Mail As..."
        ToolTipItem31.LeftIndent = 6
        ToolTipItem31.Text = "Export the current document in one of the available formats, and attach it to the" & _
            " e-mail."
        SuperToolTip31.Items.Add(ToolTipTitleItem31)
        SuperToolTip31.Items.Add(ToolTipItem31)
        SuperToolTip31.MaxWidth = 210
        Me.PrintPreviewBarItem23.SuperTip = SuperToolTip31
        '
        'PrintPreviewBarItem24
        '
        Me.PrintPreviewBarItem24.Caption = "Close Print Preview"
        Me.PrintPreviewBarItem24.Command = DevExpress.XtraPrinting.PrintingSystemCommand.ClosePreview
        Me.PrintPreviewBarItem24.Description = Nothing
        Me.PrintPreviewBarItem24.Glyph = PrintRibbonControllerResources.RibbonPrintPreview_ClosePreview
        Me.PrintPreviewBarItem24.Id = 23
        Me.PrintPreviewBarItem24.LargeGlyph = PrintRibbonControllerResources.RibbonPrintPreview_ClosePreviewLarge
        Me.PrintPreviewBarItem24.Name = "PrintPreviewBarItem24"
        SuperToolTip32.FixedTooltipWidth = True
        ToolTipTitleItem32.Text = "Close Print Preview"
        ToolTipItem32.LeftIndent = 6
        ToolTipItem32.Text = "Close Print Preview of the document."
        SuperToolTip32.Items.Add(ToolTipTitleItem32)
        SuperToolTip32.Items.Add(ToolTipItem32)
        SuperToolTip32.MaxWidth = 210
        Me.PrintPreviewBarItem24.SuperTip = SuperToolTip32
        '
        'PrintPreviewBarItem25
        '
        Me.PrintPreviewBarItem25.ButtonStyle = DevExpress.XtraBars.BarButtonStyle.DropDown
        Me.PrintPreviewBarItem25.Caption = "Orientation"
        Me.PrintPreviewBarItem25.Command = DevExpress.XtraPrinting.PrintingSystemCommand.PageOrientation
        Me.PrintPreviewBarItem25.Description = Nothing
        Me.PrintPreviewBarItem25.Enabled = False
        Me.PrintPreviewBarItem25.Glyph = PrintRibbonControllerResources.RibbonPrintPreview_PageOrientation
        Me.PrintPreviewBarItem25.Id = 24
        Me.PrintPreviewBarItem25.LargeGlyph = PrintRibbonControllerResources.RibbonPrintPreview_PageOrientationLarge
        Me.PrintPreviewBarItem25.Name = "PrintPreviewBarItem25"
        SuperToolTip33.FixedTooltipWidth = True
        ToolTipTitleItem33.Text = "Page Orientation"
        ToolTipItem33.LeftIndent = 6
        ToolTipItem33.Text = "Switch the pages between portrait and landscape layouts."
        SuperToolTip33.Items.Add(ToolTipTitleItem33)
        SuperToolTip33.Items.Add(ToolTipItem33)
        SuperToolTip33.MaxWidth = 210
        Me.PrintPreviewBarItem25.SuperTip = SuperToolTip33
        '
        'PrintPreviewBarItem26
        '
        Me.PrintPreviewBarItem26.ButtonStyle = DevExpress.XtraBars.BarButtonStyle.DropDown
        Me.PrintPreviewBarItem26.Caption = "Size"
        Me.PrintPreviewBarItem26.Command = DevExpress.XtraPrinting.PrintingSystemCommand.PaperSize
        Me.PrintPreviewBarItem26.Description = Nothing
        Me.PrintPreviewBarItem26.Enabled = False
        Me.PrintPreviewBarItem26.Glyph = PrintRibbonControllerResources.RibbonPrintPreview_PaperSize
        Me.PrintPreviewBarItem26.Id = 25
        Me.PrintPreviewBarItem26.LargeGlyph = PrintRibbonControllerResources.RibbonPrintPreview_PaperSizeLarge
        Me.PrintPreviewBarItem26.Name = "PrintPreviewBarItem26"
        SuperToolTip34.FixedTooltipWidth = True
        ToolTipTitleItem34.Text = "Page Size"
        ToolTipItem34.LeftIndent = 6
        ToolTipItem34.Text = "Choose the paper size of the document."
        SuperToolTip34.Items.Add(ToolTipTitleItem34)
        SuperToolTip34.Items.Add(ToolTipItem34)
        SuperToolTip34.MaxWidth = 210
        Me.PrintPreviewBarItem26.SuperTip = SuperToolTip34
        '
        'PrintPreviewBarItem27
        '
        Me.PrintPreviewBarItem27.ButtonStyle = DevExpress.XtraBars.BarButtonStyle.DropDown
        Me.PrintPreviewBarItem27.Caption = "Margins"
        Me.PrintPreviewBarItem27.Command = DevExpress.XtraPrinting.PrintingSystemCommand.PageMargins
        Me.PrintPreviewBarItem27.Description = Nothing
        Me.PrintPreviewBarItem27.Enabled = False
        Me.PrintPreviewBarItem27.Glyph = PrintRibbonControllerResources.RibbonPrintPreview_PageMargins
        Me.PrintPreviewBarItem27.Id = 26
        Me.PrintPreviewBarItem27.LargeGlyph = PrintRibbonControllerResources.RibbonPrintPreview_PageMarginsLarge
        Me.PrintPreviewBarItem27.Name = "PrintPreviewBarItem27"
        SuperToolTip35.FixedTooltipWidth = True
        ToolTipTitleItem35.Text = "Page Margins"
        ToolTipItem35.LeftIndent = 6
        ToolTipItem35.Text = "Select the margin sizes for the entire document." & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "To apply specific" & _
            " margin sizes to the document, click Custom Margins."
        SuperToolTip35.Items.Add(ToolTipTitleItem35)
        SuperToolTip35.Items.Add(ToolTipItem35)
        SuperToolTip35.MaxWidth = 210
        Me.PrintPreviewBarItem27.SuperTip = SuperToolTip35
        '
        'PrintPreviewBarItem28
        '
        Me.PrintPreviewBarItem28.Caption = "PDF File"
        Me.PrintPreviewBarItem28.Command = DevExpress.XtraPrinting.PrintingSystemCommand.SendPdf
        Me.PrintPreviewBarItem28.Description = "Adobe Portable Document Format"
        Me.PrintPreviewBarItem28.Enabled = False
        Me.PrintPreviewBarItem28.Glyph = PrintRibbonControllerResources.RibbonPrintPreview_SendPdf
        Me.PrintPreviewBarItem28.Id = 27
        Me.PrintPreviewBarItem28.LargeGlyph = PrintRibbonControllerResources.RibbonPrintPreview_SendPdfLarge
        Me.PrintPreviewBarItem28.Name = "PrintPreviewBarItem28"
        SuperToolTip36.FixedTooltipWidth = True
        ToolTipTitleItem36.Text = "E-Mail As PDF"
        ToolTipItem36.LeftIndent = 6
        ToolTipItem36.Text = "Export the document to PDF and attach it to the e-mail."
        SuperToolTip36.Items.Add(ToolTipTitleItem36)
        SuperToolTip36.Items.Add(ToolTipItem36)
        SuperToolTip36.MaxWidth = 210
        Me.PrintPreviewBarItem28.SuperTip = SuperToolTip36
        '
        'PrintPreviewBarItem29
        '
        Me.PrintPreviewBarItem29.Caption = "Text File"
        Me.PrintPreviewBarItem29.Command = DevExpress.XtraPrinting.PrintingSystemCommand.SendTxt
        Me.PrintPreviewBarItem29.Description = "Plain Text"
        Me.PrintPreviewBarItem29.Enabled = False
        Me.PrintPreviewBarItem29.Glyph = PrintRibbonControllerResources.RibbonPrintPreview_SendTxt
        Me.PrintPreviewBarItem29.Id = 28
        Me.PrintPreviewBarItem29.LargeGlyph = PrintRibbonControllerResources.RibbonPrintPreview_SendTxtLarge
        Me.PrintPreviewBarItem29.Name = "PrintPreviewBarItem29"
        SuperToolTip37.FixedTooltipWidth = True
        ToolTipTitleItem37.Text = "E-Mail As Text"
        ToolTipItem37.LeftIndent = 6
        ToolTipItem37.Text = "Export the document to Text and attach it to the e-mail."
        SuperToolTip37.Items.Add(ToolTipTitleItem37)
        SuperToolTip37.Items.Add(ToolTipItem37)
        SuperToolTip37.MaxWidth = 210
        Me.PrintPreviewBarItem29.SuperTip = SuperToolTip37
        '
        'PrintPreviewBarItem30
        '
        Me.PrintPreviewBarItem30.Caption = "CSV File"
        Me.PrintPreviewBarItem30.Command = DevExpress.XtraPrinting.PrintingSystemCommand.SendCsv
        Me.PrintPreviewBarItem30.Description = "Comma-Separated Values Text"
        Me.PrintPreviewBarItem30.Enabled = False
        Me.PrintPreviewBarItem30.Glyph = PrintRibbonControllerResources.RibbonPrintPreview_SendCsv
        Me.PrintPreviewBarItem30.Id = 29
        Me.PrintPreviewBarItem30.LargeGlyph = PrintRibbonControllerResources.RibbonPrintPreview_SendCsvLarge
        Me.PrintPreviewBarItem30.Name = "PrintPreviewBarItem30"
        SuperToolTip38.FixedTooltipWidth = True
        ToolTipTitleItem38.Text = "E-Mail As CSV"
        ToolTipItem38.LeftIndent = 6
        ToolTipItem38.Text = "Export the document to CSV and attach it to the e-mail."
        SuperToolTip38.Items.Add(ToolTipTitleItem38)
        SuperToolTip38.Items.Add(ToolTipItem38)
        SuperToolTip38.MaxWidth = 210
        Me.PrintPreviewBarItem30.SuperTip = SuperToolTip38
        '
        'PrintPreviewBarItem31
        '
        Me.PrintPreviewBarItem31.Caption = "MHT File"
        Me.PrintPreviewBarItem31.Command = DevExpress.XtraPrinting.PrintingSystemCommand.SendMht
        Me.PrintPreviewBarItem31.Description = "Single File Web Page"
        Me.PrintPreviewBarItem31.Enabled = False
        Me.PrintPreviewBarItem31.Glyph = PrintRibbonControllerResources.RibbonPrintPreview_SendMht
        Me.PrintPreviewBarItem31.Id = 30
        Me.PrintPreviewBarItem31.LargeGlyph = PrintRibbonControllerResources.RibbonPrintPreview_SendMhtLarge
        Me.PrintPreviewBarItem31.Name = "PrintPreviewBarItem31"
        SuperToolTip39.FixedTooltipWidth = True
        ToolTipTitleItem39.Text = "E-Mail As MHT"
        ToolTipItem39.LeftIndent = 6
        ToolTipItem39.Text = "Export the document to MHT and attach it to the e-mail."
        SuperToolTip39.Items.Add(ToolTipTitleItem39)
        SuperToolTip39.Items.Add(ToolTipItem39)
        SuperToolTip39.MaxWidth = 210
        Me.PrintPreviewBarItem31.SuperTip = SuperToolTip39
        '
        'PrintPreviewBarItem32
        '
        Me.PrintPreviewBarItem32.Caption = "Excel File"
        Me.PrintPreviewBarItem32.Command = DevExpress.XtraPrinting.PrintingSystemCommand.SendXls
        Me.PrintPreviewBarItem32.Description = "Microsoft Excel Workbook"
        Me.PrintPreviewBarItem32.Enabled = False
        Me.PrintPreviewBarItem32.Glyph = PrintRibbonControllerResources.RibbonPrintPreview_SendXls
        Me.PrintPreviewBarItem32.Id = 31
        Me.PrintPreviewBarItem32.LargeGlyph = PrintRibbonControllerResources.RibbonPrintPreview_SendXlsLarge
        Me.PrintPreviewBarItem32.Name = "PrintPreviewBarItem32"
        SuperToolTip40.FixedTooltipWidth = True
        ToolTipTitleItem40.Text = "E-Mail As XLS"
        ToolTipItem40.LeftIndent = 6
        ToolTipItem40.Text = "Export the document to XLS and attach it to the e-mail."
        SuperToolTip40.Items.Add(ToolTipTitleItem40)
        SuperToolTip40.Items.Add(ToolTipItem40)
        SuperToolTip40.MaxWidth = 210
        Me.PrintPreviewBarItem32.SuperTip = SuperToolTip40
        '
        'PrintPreviewBarItem33
        '
        Me.PrintPreviewBarItem33.Caption = "RTF File"
        Me.PrintPreviewBarItem33.Command = DevExpress.XtraPrinting.PrintingSystemCommand.SendRtf
        Me.PrintPreviewBarItem33.Description = "Rich Text Format"
        Me.PrintPreviewBarItem33.Enabled = False
        Me.PrintPreviewBarItem33.Glyph = PrintRibbonControllerResources.RibbonPrintPreview_SendRtf
        Me.PrintPreviewBarItem33.Id = 32
        Me.PrintPreviewBarItem33.LargeGlyph = PrintRibbonControllerResources.RibbonPrintPreview_SendRtfLarge
        Me.PrintPreviewBarItem33.Name = "PrintPreviewBarItem33"
        SuperToolTip41.FixedTooltipWidth = True
        ToolTipTitleItem41.Text = "E-Mail As RTF"
        ToolTipItem41.LeftIndent = 6
        ToolTipItem41.Text = "Export the document to RTF and attach it to the e-mail."
        SuperToolTip41.Items.Add(ToolTipTitleItem41)
        SuperToolTip41.Items.Add(ToolTipItem41)
        SuperToolTip41.MaxWidth = 210
        Me.PrintPreviewBarItem33.SuperTip = SuperToolTip41
        '
        'PrintPreviewBarItem34
        '
        Me.PrintPreviewBarItem34.Caption = "Image File"
        Me.PrintPreviewBarItem34.Command = DevExpress.XtraPrinting.PrintingSystemCommand.SendGraphic
        Me.PrintPreviewBarItem34.Description = "BMP, GIF, JPEG, PNG, TIFF, EMF, WMF"
        Me.PrintPreviewBarItem34.Enabled = False
        Me.PrintPreviewBarItem34.Glyph = PrintRibbonControllerResources.RibbonPrintPreview_SendGraphic
        Me.PrintPreviewBarItem34.Id = 33
        Me.PrintPreviewBarItem34.LargeGlyph = PrintRibbonControllerResources.RibbonPrintPreview_SendGraphicLarge
        Me.PrintPreviewBarItem34.Name = "PrintPreviewBarItem34"
        SuperToolTip42.FixedTooltipWidth = True
        ToolTipTitleItem42.Text = "E-Mail As Image"
        ToolTipItem42.LeftIndent = 6
        ToolTipItem42.Text = "Export the document to Image and attach it to the e-mail."
        SuperToolTip42.Items.Add(ToolTipTitleItem42)
        SuperToolTip42.Items.Add(ToolTipItem42)
        SuperToolTip42.MaxWidth = 210
        Me.PrintPreviewBarItem34.SuperTip = SuperToolTip42
        '
        'PrintPreviewBarItem35
        '
        Me.PrintPreviewBarItem35.Caption = "PDF File"
        Me.PrintPreviewBarItem35.Command = DevExpress.XtraPrinting.PrintingSystemCommand.ExportPdf
        Me.PrintPreviewBarItem35.Description = "Adobe Portable Document Format"
        Me.PrintPreviewBarItem35.Enabled = False
        Me.PrintPreviewBarItem35.Glyph = PrintRibbonControllerResources.RibbonPrintPreview_ExportPdf
        Me.PrintPreviewBarItem35.Id = 34
        Me.PrintPreviewBarItem35.LargeGlyph = PrintRibbonControllerResources.RibbonPrintPreview_ExportPdfLarge
        Me.PrintPreviewBarItem35.Name = "PrintPreviewBarItem35"
        SuperToolTip43.FixedTooltipWidth = True
        ToolTipTitleItem43.Text = "Export to PDF"
        ToolTipItem43.LeftIndent = 6
        ToolTipItem43.Text = "Export the document to PDF and save it to the file on a disk."
        SuperToolTip43.Items.Add(ToolTipTitleItem43)
        SuperToolTip43.Items.Add(ToolTipItem43)
        SuperToolTip43.MaxWidth = 210
        Me.PrintPreviewBarItem35.SuperTip = SuperToolTip43
        '
        'PrintPreviewBarItem36
        '
        Me.PrintPreviewBarItem36.Caption = "HTML File"
        Me.PrintPreviewBarItem36.Command = DevExpress.XtraPrinting.PrintingSystemCommand.ExportHtm
        Me.PrintPreviewBarItem36.Description = "Web Page"
        Me.PrintPreviewBarItem36.Enabled = False
        Me.PrintPreviewBarItem36.Glyph = PrintRibbonControllerResources.RibbonPrintPreview_ExportHtm
        Me.PrintPreviewBarItem36.Id = 35
        Me.PrintPreviewBarItem36.LargeGlyph = PrintRibbonControllerResources.RibbonPrintPreview_ExportHtmLarge
        Me.PrintPreviewBarItem36.Name = "PrintPreviewBarItem36"
        SuperToolTip44.FixedTooltipWidth = True
        ToolTipTitleItem44.Text = "Export to HTML"
        ToolTipItem44.LeftIndent = 6
        ToolTipItem44.Text = "Export the document to HTML and save it to the file on a disk."
        SuperToolTip44.Items.Add(ToolTipTitleItem44)
        SuperToolTip44.Items.Add(ToolTipItem44)
        SuperToolTip44.MaxWidth = 210
        Me.PrintPreviewBarItem36.SuperTip = SuperToolTip44
        '
        'PrintPreviewBarItem37
        '
        Me.PrintPreviewBarItem37.Caption = "Text File"
        Me.PrintPreviewBarItem37.Command = DevExpress.XtraPrinting.PrintingSystemCommand.ExportTxt
        Me.PrintPreviewBarItem37.Description = "Plain Text"
        Me.PrintPreviewBarItem37.Enabled = False
        Me.PrintPreviewBarItem37.Glyph = PrintRibbonControllerResources.RibbonPrintPreview_ExportTxt
        Me.PrintPreviewBarItem37.Id = 36
        Me.PrintPreviewBarItem37.LargeGlyph = PrintRibbonControllerResources.RibbonPrintPreview_ExportTxtLarge
        Me.PrintPreviewBarItem37.Name = "PrintPreviewBarItem37"

    End Sub

End Class
